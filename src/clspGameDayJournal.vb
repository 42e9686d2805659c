Imports System.Data.SqlClient

''' <summary>
''' Data access for table pGameDayJournal: the record of the players picked for each game day.
''' </summary>
Public Class clspGameDayJournal

    ''' <summary>
    ''' Each call adds a new row under a fresh GameDayJournalID, so repeating a call for the same
    ''' GameDayID gives two journal rows. GameDayID is stored as given, with no check here that it
    ''' exists in pGameDay.
    ''' </summary>
    Public Shared Sub Insert(ByVal guidGameDayID As Guid, ByVal guidClubID As Guid, ByVal guidPlayerID As Guid, ByVal dtGameDayDate As Date, ByVal strNote As String, ByVal blnActive As Boolean)
        Using scnConn As New SqlConnection(gConnectionString)
            Dim scdComm As New SqlCommand("INSERT INTO pGameDayJournal (GameDayJournalID, GameDayID, ClubID, PlayerID, GameDayDate, GameDayNote, GameDayIsActive) " &
                                          "VALUES (@GameDayJournalID, @GameDayID, @ClubID, @PlayerID, @GameDayDate, @GameDayNote, @GameDayIsActive)", scnConn)
            With scdComm.Parameters
                .AddWithValue("@GameDayJournalID", Guid.NewGuid())
                .AddWithValue("@GameDayID", guidGameDayID)
                .AddWithValue("@ClubID", guidClubID)
                .AddWithValue("@PlayerID", guidPlayerID)
                .AddWithValue("@GameDayDate", dtGameDayDate)
                ' A Nothing note becomes NULL; CObj lets the If operator take Object as the common
                ' type of a String and DBNull. An empty string is stored as an empty string.
                .AddWithValue("@GameDayNote", If(CObj(strNote), DBNull.Value))
                .AddWithValue("@GameDayIsActive", blnActive)
            End With
            scnConn.Open()
            scdComm.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Deletes by GameDayID rather than by the journal row's own key, so every journal row for that
    ''' game day goes. No match is not an error, since the affected count is ignored.
    ''' </summary>
    Public Shared Sub Delete(ByVal guidGameDayID As Guid)
        Using scnConn As New SqlConnection(gConnectionString)
            Dim scdComm As New SqlCommand("DELETE FROM pGameDayJournal WHERE GameDayID = @GameDayID", scnConn)
            scdComm.Parameters.AddWithValue("@GameDayID", guidGameDayID)
            scnConn.Open()
            scdComm.ExecuteNonQuery()
        End Using
    End Sub

End Class
