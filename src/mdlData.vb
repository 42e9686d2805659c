Imports System.Data.SqlClient

''' <summary>
''' The SQL the data classes share: the columns a ParamArray of SqlParameter names ("@" optional)
''' as a WHERE filter or a SET list, each value passed as a parameter and Nothing written as DBNull.
''' </summary>
Module mdlData

    ''' <summary>
    ''' Fills table strTable of a new DataSet from strSelect, filtered on every parameter
    ''' (WHERE col = @col AND ...), then strOrderBy.
    ''' </summary>
    Friend Function GetFiltered(ByVal strSelect As String, ByVal strOrderBy As String, ByVal strTable As String, ByVal params() As SqlParameter) As DataSet
        Dim dsData As New DataSet
        Using scnConn As New SqlConnection(gConnectionString)
            Dim scdComm As New SqlCommand("", scnConn)
            Dim lstWhere As New List(Of String)
            For Each p As SqlParameter In params
                lstWhere.Add(AddColumn(scdComm, p))
            Next
            scdComm.CommandText = strSelect & If(lstWhere.Count = 0, "", " WHERE " & String.Join(" AND ", lstWhere)) & strOrderBy
            Dim dadData As New SqlDataAdapter(scdComm)
            dadData.Fill(dsData, strTable)
        End Using
        Return dsData
    End Function

    ''' <summary>
    ''' Sets only the columns the parameters name (SET col = @col, ...) on the row whose strKey
    ''' column holds objKey.
    ''' </summary>
    Friend Sub UpdateColumns(ByVal strTable As String, ByVal strKey As String, ByVal objKey As Object, ByVal params() As SqlParameter)
        If params.Length = 0 Then Exit Sub
        Using scnConn As New SqlConnection(gConnectionString)
            Dim scdComm As New SqlCommand("", scnConn)
            Dim lstSet As New List(Of String)
            For Each p As SqlParameter In params
                lstSet.Add(AddColumn(scdComm, p))
            Next
            scdComm.CommandText = "UPDATE " & strTable & " SET " & String.Join(", ", lstSet) & " WHERE " & strKey & " = @" & strKey
            scdComm.Parameters.AddWithValue("@" & strKey, objKey)
            scnConn.Open()
            scdComm.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Adds the parameter's value as "@" and its column name, and returns "col = @col".
    ''' </summary>
    Private Function AddColumn(ByVal scdComm As SqlCommand, ByVal p As SqlParameter) As String
        Dim strCol As String = p.ParameterName.TrimStart("@"c)
        scdComm.Parameters.AddWithValue("@" & strCol, If(p.Value, DBNull.Value))
        Return strCol & " = @" & strCol
    End Function

End Module
