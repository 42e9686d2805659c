Imports System.Data.SqlClient

''' <summary>
''' Data access for table pClubs.
''' </summary>
Public Class clspClubs

    ''' <summary>
    ''' The clubs matching every parameter (WHERE col = @col AND ...), all clubs with none.
    ''' </summary>
    Public Shared Function GetDataSet(ByVal ParamArray params() As SqlParameter) As DataSet
        Return GetFiltered("SELECT * FROM pClubs", "", "pClubs", params)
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
        UpdateColumns("pClubs", "ClubID", guidClubID, params)
    End Sub

End Class
