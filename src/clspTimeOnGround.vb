Imports System.Data.SqlClient

''' <summary>
''' Data access for table pTimeOnGround.
''' </summary>
Public Class clspTimeOnGround

    ''' <summary>
    ''' Sets only the columns the parameters name (SET col = @col, ...) on the record with this ID.
    ''' </summary>
    Public Shared Sub Update(ByVal guidTimeOnGroundID As Guid, ByVal ParamArray params() As SqlParameter)
        UpdateColumns("pTimeOnGround", "TimeOnGroundID", guidTimeOnGroundID, params)
    End Sub

    ''' <summary>
    ''' The club's players on the active game day in guernsey-number order, each with its
    ''' pTimeOnGround row (TimeOnGroundID and TimeOnGroundRow are NULL while it has none).
    ''' </summary>
    Public Shared Function GetDataSet(ByVal guidClubID As Guid) As DataSet
        Dim dsData As New DataSet
        Using scnConn As New SqlConnection(gConnectionString)
            Dim scdComm As New SqlCommand("SELECT pTimeOnGround.TimeOnGroundID, pPlayers.PlayerID, pPlayers.PlayerGuernseyNum, pPlayers.PlayerFullName, pPlayers.PlayerAbbrName, pTimeOnGround.TimeOnGroundRow " &
                                          "FROM pGameDay INNER JOIN pPlayers ON pGameDay.PlayerID = pPlayers.PlayerID " &
                                          "LEFT OUTER JOIN pTimeOnGround ON pPlayers.PlayerID = pTimeOnGround.PlayerID " &
                                          "WHERE pGameDay.ClubID = @ClubID AND pGameDay.GameDayIsActive = @GameDayIsActive ORDER BY pPlayers.PlayerGuernseyNum", scnConn)
            scdComm.Parameters.AddWithValue("@ClubID", guidClubID)
            scdComm.Parameters.AddWithValue("@GameDayIsActive", True)
            Dim dadData As New SqlDataAdapter(scdComm)
            dadData.Fill(dsData, "pTimeOnGround")
        End Using
        Return dsData
    End Function

    ''' <summary>
    ''' Adds the player's row at TimeOnGroundRow intRow (1 on the ground, 99 the bench); returns its ID.
    ''' </summary>
    Public Shared Function Insert(ByVal guidPlayerID As Guid, ByVal intRow As Integer) As Guid
        Dim guidTimeOnGroundID As Guid = Guid.NewGuid()
        Using scnConn As New SqlConnection(gConnectionString)
            Dim scdComm As New SqlCommand("INSERT INTO pTimeOnGround (TimeOnGroundID, PlayerID, TimeOnGroundRow) VALUES (@TimeOnGroundID, @PlayerID, @TimeOnGroundRow)", scnConn)
            scdComm.Parameters.AddWithValue("@TimeOnGroundID", guidTimeOnGroundID)
            scdComm.Parameters.AddWithValue("@PlayerID", guidPlayerID)
            scdComm.Parameters.AddWithValue("@TimeOnGroundRow", intRow)
            scnConn.Open()
            scdComm.ExecuteNonQuery()
        End Using
        Return guidTimeOnGroundID
    End Function

End Class
