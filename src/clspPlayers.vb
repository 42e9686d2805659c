Imports System.Data.SqlClient

''' <summary>
''' Data access for table pPlayers.
''' </summary>
Public Class clspPlayers

    ''' <summary>
    ''' The club's players whose PlayerActive equals blnActive, in guernsey-number order.
    ''' </summary>
    Public Shared Function GetDataSet(ByVal guidClubID As Guid, ByVal blnActive As Boolean) As DataSet
        Dim dsData As New DataSet
        Using scnConn As New SqlConnection(gConnectionString)
            Dim scdComm As New SqlCommand("SELECT PlayerID, PlayerGuernseyNum, PlayerAbbrName, PlayerColour FROM pPlayers " &
                                          "WHERE ClubID = @ClubID AND PlayerActive = @PlayerActive ORDER BY PlayerGuernseyNum", scnConn)
            scdComm.Parameters.AddWithValue("@ClubID", guidClubID)
            scdComm.Parameters.AddWithValue("@PlayerActive", blnActive)
            Dim dadData As New SqlDataAdapter(scdComm)
            dadData.Fill(dsData, "pPlayers")
        End Using
        Return dsData
    End Function

    ''' <summary>
    ''' All the club's players, active or not, in guernsey-number order.
    ''' </summary>
    Public Shared Function GetDataSet(ByVal guidClubID As Guid) As DataSet
        Dim dsData As New DataSet
        Using scnConn As New SqlConnection(gConnectionString)
            Dim scdComm As New SqlCommand("SELECT PlayerID, PlayerGuernseyNum, PlayerFullName, PlayerAbbrName, PlayerColour, PlayerIsInjured, PlayerActive " &
                                          "FROM pPlayers WHERE ClubID = @ClubID ORDER BY PlayerGuernseyNum", scnConn)
            scdComm.Parameters.AddWithValue("@ClubID", guidClubID)
            Dim dadData As New SqlDataAdapter(scdComm)
            dadData.Fill(dsData, "pPlayers")
        End Using
        Return dsData
    End Function

    ''' <summary>
    ''' Adds a player to the club with the columns the parameters name; returns the new PlayerID.
    ''' </summary>
    Public Shared Function Insert(ByVal guidClubID As Guid, ByVal ParamArray params() As SqlParameter) As Guid
        Dim guidPlayerID As Guid = Guid.NewGuid()
        Using scnConn As New SqlConnection(gConnectionString)
            Dim scdComm As New SqlCommand("", scnConn)
            Dim strCols As String = "PlayerID, ClubID"
            Dim strValues As String = "@PlayerID, @ClubID"
            scdComm.Parameters.AddWithValue("@PlayerID", guidPlayerID)
            scdComm.Parameters.AddWithValue("@ClubID", guidClubID)
            For Each p As SqlParameter In params
                Dim strCol As String = p.ParameterName.TrimStart("@"c)
                strCols &= ", " & strCol
                strValues &= ", @" & strCol
                scdComm.Parameters.AddWithValue("@" & strCol, If(p.Value, DBNull.Value))
            Next
            scdComm.CommandText = "INSERT INTO pPlayers (" & strCols & ") VALUES (" & strValues & ")"
            scnConn.Open()
            scdComm.ExecuteNonQuery()
        End Using
        Return guidPlayerID
    End Function

    ''' <summary>
    ''' Sets only the columns the parameters name (SET col = @col, ...) on the player with this ID.
    ''' </summary>
    Public Shared Sub Update(ByVal guidPlayerID As Guid, ByVal ParamArray params() As SqlParameter)
        UpdateColumns("pPlayers", "PlayerID", guidPlayerID, params)
    End Sub

End Class
