Imports System.Data.SqlClient

''' <summary>
''' Data access for table pClubs.
''' </summary>
Public Class clspClubs

    ''' <summary>
    ''' The clubs matching every parameter (WHERE col = @col AND ...), all clubs with none.
    ''' </summary>
    Public Shared Function GetDataSet(ByVal ParamArray params() As SqlParameter) As DataSet
        Dim strSQL As String = "SELECT * FROM pClubs"
        Dim dsData As New DataSet
        Using scnConn As New SqlConnection(gConnectionString)
            Dim scdComm As New SqlCommand("", scnConn)
            For Each p As SqlParameter In params
                Dim strCol As String = p.ParameterName.TrimStart("@"c)
                strSQL &= If(scdComm.Parameters.Count = 0, " WHERE ", " AND ") & strCol & " = @" & strCol
                scdComm.Parameters.AddWithValue("@" & strCol, If(p.Value, DBNull.Value))
            Next
            scdComm.CommandText = strSQL
            Dim dadData As New SqlDataAdapter(scdComm)
            dadData.Fill(dsData, "pClubs")
        End Using
        Return dsData
    End Function

    ''' <summary>
    ''' The club's name, or "" for an unknown club (Guid.Empty included).
    ''' </summary>
    Public Shared Function GetClubName(ByVal guidClubID As Guid) As String
        Using scnConn As New SqlConnection(gConnectionString)
            Dim scdComm As New SqlCommand("SELECT ClubName FROM pClubs WHERE ClubID = @ClubID", scnConn)
            scdComm.Parameters.AddWithValue("@ClubID", guidClubID)
            scnConn.Open()
            Dim objName As Object = scdComm.ExecuteScalar()
            If objName Is Nothing OrElse objName Is DBNull.Value Then Return ""
            Return CStr(objName)
        End Using
    End Function

    ''' <summary>
    ''' Sets only the columns the parameters name (SET col = @col, ...) on the club with this ID.
    ''' </summary>
    Public Shared Sub Update(ByVal guidClubID As Guid, ByVal ParamArray params() As SqlParameter)
        If params.Length = 0 Then Exit Sub
        Using scnConn As New SqlConnection(gConnectionString)
            Dim scdComm As New SqlCommand("", scnConn)
            Dim strSet As New List(Of String)
            For Each p As SqlParameter In params
                Dim strCol As String = p.ParameterName.TrimStart("@"c)
                strSet.Add(strCol & " = @" & strCol)
                scdComm.Parameters.AddWithValue("@" & strCol, If(p.Value, DBNull.Value))
            Next
            scdComm.CommandText = "UPDATE pClubs SET " & String.Join(", ", strSet) & " WHERE ClubID = @ClubID"
            scdComm.Parameters.AddWithValue("@ClubID", guidClubID)
            scnConn.Open()
            scdComm.ExecuteNonQuery()
        End Using
    End Sub

End Class
