Imports System.Data.SqlClient

''' <summary>
''' Data access for table pGameDay: one row per player picked for the game day.
''' </summary>
Public Class clspGameDay

    ''' <summary>
    ''' Adds a player to the game day and returns the new GameDayID.
    ''' </summary>
    Public Shared Function Insert(ByVal guidClubID As Guid, ByVal guidPlayerID As Guid, ByVal dtGameDayDate As Date, ByVal strNote As String, ByVal blnActive As Boolean) As Guid
        Dim guidGameDayID As Guid = Guid.NewGuid()
        Using scnConn As New SqlConnection(gConnectionString)
            Dim scdComm As New SqlCommand("INSERT INTO pGameDay (GameDayID, ClubID, PlayerID, GameDayDate, GameDayNote, GameDayIsActive) " &
                                          "VALUES (@GameDayID, @ClubID, @PlayerID, @GameDayDate, @GameDayNote, @GameDayIsActive)", scnConn)
            With scdComm.Parameters
                .AddWithValue("@GameDayID", guidGameDayID)
                .AddWithValue("@ClubID", guidClubID)
                .AddWithValue("@PlayerID", guidPlayerID)
                .AddWithValue("@GameDayDate", dtGameDayDate)
                .AddWithValue("@GameDayNote", If(CObj(strNote), DBNull.Value))
                .AddWithValue("@GameDayIsActive", blnActive)
            End With
            scnConn.Open()
            scdComm.ExecuteNonQuery()
        End Using
        Return guidGameDayID
    End Function

    Public Shared Sub Delete(ByVal guidGameDayID As Guid)
        Using scnConn As New SqlConnection(gConnectionString)
            Dim scdComm As New SqlCommand("DELETE FROM pGameDay WHERE GameDayID = @GameDayID", scnConn)
            scdComm.Parameters.AddWithValue("@GameDayID", guidGameDayID)
            scnConn.Open()
            scdComm.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' The club of the active game day other than the home club, Guid.Empty when there is none.
    ''' </summary>
    Public Shared Function GetOppositionID(ByVal guidHomeClubID As Guid) As Guid
        Using scnConn As New SqlConnection(gConnectionString)
            Dim scdComm As New SqlCommand("SELECT ClubID FROM pGameDay WHERE ClubID <> @ClubID AND GameDayIsActive = @GameDayIsActive", scnConn)
            scdComm.Parameters.AddWithValue("@ClubID", guidHomeClubID)
            scdComm.Parameters.AddWithValue("@GameDayIsActive", True)
            scnConn.Open()
            ' The first row only.
            Dim objID As Object = scdComm.ExecuteScalar()
            If objID Is Nothing OrElse objID Is DBNull.Value Then Return Guid.Empty
            Return CType(objID, Guid)
        End Using
    End Function

    ''' <summary>
    ''' The game day rows matching every parameter (WHERE col = @col AND ...).
    ''' </summary>
    Public Shared Function GetRecord(ByVal ParamArray params() As SqlParameter) As DataSet
        Return GetFiltered("SELECT * FROM pGameDay", "", "pGameDay", params)
    End Function

End Class
