Imports System.Data.SqlClient

''' <summary>
''' Data access for table pJournal: a log of game-day events such as play changes.
''' </summary>
Public Class clspJournal

    ''' <summary>
    ''' Adds an entry. The player and play call IDs may be Nothing (written as NULL).
    ''' </summary>
    Public Shared Sub Insert(ByVal guidJournalTypeID As Guid, ByVal dtStart As Date, ByVal dtEnd As Date, ByVal objPlayerID As Object, ByVal objPlayCallID As Object)
        Using scnConn As New SqlConnection(gConnectionString)
            Dim scdComm As New SqlCommand("INSERT INTO pJournal (JournalID, JournalTypeID, JournalStart, JournalEnd, PlayerID, PlayCallID) " &
                                          "VALUES (@JournalID, @JournalTypeID, @JournalStart, @JournalEnd, @PlayerID, @PlayCallID)", scnConn)
            With scdComm.Parameters
                .AddWithValue("@JournalID", Guid.NewGuid())
                .AddWithValue("@JournalTypeID", guidJournalTypeID)
                .AddWithValue("@JournalStart", dtStart)
                .AddWithValue("@JournalEnd", dtEnd)
                .Add("@PlayerID", SqlDbType.UniqueIdentifier).Value = If(objPlayerID, DBNull.Value)
                .Add("@PlayCallID", SqlDbType.UniqueIdentifier).Value = If(objPlayCallID, DBNull.Value)
            End With
            scnConn.Open()
            scdComm.ExecuteNonQuery()
        End Using
    End Sub

End Class
