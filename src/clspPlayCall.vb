Imports System.Data.SqlClient

''' <summary>
''' Data access for table pPlayCall. One play call at a time is flagged current.
''' </summary>
Public Class clspPlayCall

    ''' <summary>
    ''' PlayCallID, PlayCallDescription, PlayCallIsActive, PlayCallIsCurrent (in that order) of the
    ''' play calls matching every parameter, all with none.
    ''' </summary>
    Public Shared Function GetDataSet(ByVal ParamArray params() As SqlParameter) As DataSet
        Return GetFiltered("SELECT PlayCallID, PlayCallDescription, PlayCallIsActive, PlayCallIsCurrent FROM pPlayCall", " ORDER BY PlayCallDescription", "pPlayCall", params)
    End Function

    ''' <summary>
    ''' A new play call always starts with PlayCallIsCurrent False, so adding one never changes
    ''' which play is current. Its ID is made here but not returned; a caller that needs it finds
    ''' the row through GetDataSet. A Nothing description is stored as NULL.
    ''' </summary>
    Public Shared Sub Insert(ByVal strDescription As String, ByVal blnActive As Boolean)
        Using scnConn As New SqlConnection(gConnectionString)
            Dim scdComm As New SqlCommand("INSERT INTO pPlayCall (PlayCallID, PlayCallDescription, PlayCallIsActive, PlayCallIsCurrent) " &
                                          "VALUES (@PlayCallID, @PlayCallDescription, @PlayCallIsActive, @PlayCallIsCurrent)", scnConn)
            With scdComm.Parameters
                .AddWithValue("@PlayCallID", Guid.NewGuid())
                .AddWithValue("@PlayCallDescription", If(CObj(strDescription), DBNull.Value))
                .AddWithValue("@PlayCallIsActive", blnActive)
                .AddWithValue("@PlayCallIsCurrent", False)
            End With
            scnConn.Open()
            scdComm.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' PlayCallIsCurrent is left untouched here; SetAllCurrentPlayFalse and SetCurrentPlay own that
    ''' flag. An unknown ID updates no row and raises no error.
    ''' </summary>
    Public Shared Sub Update(ByVal guidPlayCallID As Guid, ByVal strDescription As String, ByVal blnActive As Boolean)
        Using scnConn As New SqlConnection(gConnectionString)
            Dim scdComm As New SqlCommand("UPDATE pPlayCall SET PlayCallDescription = @PlayCallDescription, PlayCallIsActive = @PlayCallIsActive WHERE PlayCallID = @PlayCallID", scnConn)
            With scdComm.Parameters
                .AddWithValue("@PlayCallDescription", If(CObj(strDescription), DBNull.Value))
                .AddWithValue("@PlayCallIsActive", blnActive)
                .AddWithValue("@PlayCallID", guidPlayCallID)
            End With
            scnConn.Open()
            scdComm.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' The current play call's ID, Guid.Empty when none is current.
    ''' </summary>
    Public Shared Function GetCurrentPlayID() As Guid
        Using scnConn As New SqlConnection(gConnectionString)
            ' If more than one row is flagged, which one comes back depends on the order the
            ' server returns them. Keeping at most one flagged rests on callers running
            ' SetAllCurrentPlayFalse before SetCurrentPlay.
            Dim scdComm As New SqlCommand("SELECT PlayCallID FROM pPlayCall WHERE PlayCallIsCurrent = @PlayCallIsCurrent", scnConn)
            scdComm.Parameters.AddWithValue("@PlayCallIsCurrent", True)
            scnConn.Open()
            ' The first row only.
            Dim objID As Object = scdComm.ExecuteScalar()
            If objID Is Nothing OrElse objID Is DBNull.Value Then Return Guid.Empty
            Return CType(objID, Guid)
        End Using
    End Function

    ''' <summary>
    ''' Every row is written, already-false ones included. This is the first half of changing the
    ''' current play; afterwards no play is current until SetCurrentPlay runs.
    ''' </summary>
    Public Shared Sub SetAllCurrentPlayFalse()
        Using scnConn As New SqlConnection(gConnectionString)
            Dim scdComm As New SqlCommand("UPDATE pPlayCall SET PlayCallIsCurrent = @PlayCallIsCurrent", scnConn)
            scdComm.Parameters.AddWithValue("@PlayCallIsCurrent", False)
            scnConn.Open()
            scdComm.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Flags only this row and clears no other, so it is called after SetAllCurrentPlayFalse; the
    ''' two run on separate connections with no shared transaction. After the clear, an unknown ID
    ''' flags nothing and GetCurrentPlayID returns Guid.Empty.
    ''' </summary>
    Public Shared Sub SetCurrentPlay(ByVal guidPlayCallID As Guid)
        Using scnConn As New SqlConnection(gConnectionString)
            Dim scdComm As New SqlCommand("UPDATE pPlayCall SET PlayCallIsCurrent = @PlayCallIsCurrent WHERE PlayCallID = @PlayCallID", scnConn)
            scdComm.Parameters.AddWithValue("@PlayCallIsCurrent", True)
            scdComm.Parameters.AddWithValue("@PlayCallID", guidPlayCallID)
            scnConn.Open()
            scdComm.ExecuteNonQuery()
        End Using
    End Sub

End Class
