Imports System.Data.SqlClient

''' <summary>
''' Data access for table pConfigurations: settings as key, value text and description.
''' </summary>
Public Class clspConfigurations

    ''' <summary>
    ''' Key, value and description (in that order) of the rows matching every parameter, by key.
    ''' </summary>
    Public Shared Function GetDataSet(ByVal ParamArray params() As SqlParameter) As DataSet
        Return GetFiltered("SELECT pConfiurationKey, pConfigurtionValue, pConfigurationDescription FROM pConfigurations", " ORDER BY pConfiurationKey", "pConfigurations", params)
    End Function

    ''' <summary>
    ''' The stored value text, or Nothing for a missing key or a NULL value (CBool and CDbl of
    ''' Nothing give False and 0).
    ''' </summary>
    Public Shared Function GetValue(ByVal strKey As String) As Object
        Using scnConn As New SqlConnection(gConnectionString)
            Dim scdComm As New SqlCommand("SELECT pConfigurtionValue FROM pConfigurations WHERE pConfiurationKey = @pConfiurationKey", scnConn)
            scdComm.Parameters.AddWithValue("@pConfiurationKey", strKey)
            scnConn.Open()
            Dim objValue As Object = scdComm.ExecuteScalar()
            If objValue Is DBNull.Value Then Return Nothing
            Return objValue
        End Using
    End Function

    ''' <summary>
    ''' Sets the value and description of the key, adding the row when the key is new.
    ''' </summary>
    Public Shared Sub Update(ByVal strKey As String, ByVal strValue As String, ByVal strDescription As String)
        Using scnConn As New SqlConnection(gConnectionString)
            Dim scdComm As New SqlCommand("UPDATE pConfigurations SET pConfigurtionValue = @pConfigurtionValue, pConfigurationDescription = @pConfigurationDescription " &
                                          "WHERE pConfiurationKey = @pConfiurationKey", scnConn)
            With scdComm.Parameters
                .AddWithValue("@pConfiurationKey", strKey)
                .AddWithValue("@pConfigurtionValue", If(CObj(strValue), DBNull.Value))
                .AddWithValue("@pConfigurationDescription", If(CObj(strDescription), DBNull.Value))
            End With
            scnConn.Open()
            If scdComm.ExecuteNonQuery() = 0 Then
                scdComm.CommandText = "INSERT INTO pConfigurations (pConfiurationKey, pConfigurtionValue, pConfigurationDescription) " &
                                      "VALUES (@pConfiurationKey, @pConfigurtionValue, @pConfigurationDescription)"
                scdComm.ExecuteNonQuery()
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Sets only the columns the parameters name (SET col = @col, ...) on the key's row.
    ''' </summary>
    Public Shared Sub Update(ByVal strKey As String, ByVal ParamArray params() As SqlParameter)
        UpdateColumns("pConfigurations", "pConfiurationKey", strKey, params)
    End Sub

End Class
