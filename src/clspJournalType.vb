Imports System.Data.SqlClient

''' <summary>
''' Data access for table pJournalType: the kinds of pJournal entry, found by name.
''' </summary>
Public Class clspJournalType

    ''' <summary>
    ''' The ID of the journal type with this name, Guid.Empty when there is none.
    ''' </summary>
    Public Shared Function GetID(ByVal strName As String) As Guid
        Using scnConn As New SqlConnection(gConnectionString)
            Dim scdComm As New SqlCommand("SELECT JournalTypeID FROM pJournalType WHERE JournalTypeDescription = @JournalTypeDescription", scnConn)
            scdComm.Parameters.AddWithValue("@JournalTypeDescription", strName)
            scnConn.Open()
            Dim objID As Object = scdComm.ExecuteScalar()
            If objID Is Nothing OrElse objID Is DBNull.Value Then Return Guid.Empty
            Return CType(objID, Guid)
        End Using
    End Function

End Class
