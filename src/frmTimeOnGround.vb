Imports System.Data.SqlClient
''' <summary>
''' One ucFieldRotationPlayer for each home-club player of the active game day, each backed by its
''' pTimeOnGround row: the control's Tag is the row's ID and its Name contains "Active" when the
''' player is on the ground (row 1), which is how the control's own click moves the player to the
''' bench (99) or onto the ground. The click also sets TimeOnFieldSynch to 1, which the timer
''' answers by reloading the players.
''' </summary>
Public Class frmTimeOnGround

    Private Sub frmTimeOnGround_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            PopulatePlayers()
        Catch ex As Exception
            MessageBox.Show("Time On Ground - " & ex.Message)
        End Try
        tmrSynch.Enabled = True
    End Sub

    Private Sub PopulatePlayers()
        Dim ds As DataSet = clspTimeOnGround.GetDataSet(gguidHomeTeamID)
        Dim blnAdded As Boolean = False

        ' A player without a pTimeOnGround row gets one on the bench.
        For Each dr As DataRow In ds.Tables(0).Rows
            If dr("TimeOnGroundID") Is DBNull.Value Then
                clspTimeOnGround.Insert(dr("PlayerID"), 99)
                blnAdded = True
            End If
        Next
        If blnAdded Then ds = clspTimeOnGround.GetDataSet(gguidHomeTeamID)

        flpPlayers.SuspendLayout()
        Do While flpPlayers.Controls.Count > 0
            flpPlayers.Controls(0).Dispose()
        Loop
        For Each dr As DataRow In ds.Tables(0).Rows
            Dim blnOnGround As Boolean = Not dr("TimeOnGroundRow") Is DBNull.Value AndAlso CInt(dr("TimeOnGroundRow")) = 1
            Dim strName As String = dr("PlayerAbbrName").ToString
            If strName = "" Then strName = dr("PlayerFullName").ToString

            Dim ucPlayer As New ucFieldRotationPlayer
            ucPlayer.Tag = dr("TimeOnGroundID")
            ucPlayer.Name = If(blnOnGround, "ucPlayerActive", "ucPlayerBench") & flpPlayers.Controls.Count
            ucPlayer.PlayerName = strName
            ' A light plain guernsey, so that the button's text (the name) shows on it.
            Using bmpPlain As New Bitmap(ucPlayer.btnPlayer.Width, ucPlayer.btnPlayer.Height)
                Using g As Graphics = Graphics.FromImage(bmpPlain)
                    g.Clear(Color.DarkGray)
                End Using
                ucPlayer.PlayerNumber = clsHelpers.BuildGuernsey(bmpPlain, dr("PlayerGuernseyNum").ToString, "")
            End Using
            ucPlayer.PlayerStatus = If(blnOnGround, "On Ground", "Bench")
            ucPlayer.PlayerActive = True
            flpPlayers.Controls.Add(ucPlayer)
        Next
        flpPlayers.ResumeLayout()
    End Sub

    Private Sub tmrSynch_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrSynch.Tick
        ' Errors are swallowed here so that a lost connection does not raise a message every tick.
        Try
            If CStr(clspConfigurations.GetValue("TimeOnFieldSynch")) = "1" Then
                clspConfigurations.Update("TimeOnFieldSynch", New SqlParameter("@pConfigurtionValue", "0"))
                PopulatePlayers()
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
