' Drives a game-day display form from timers that poll shared stores. tmrRotation reads the
' "Synch" and "Quarter" configuration values to reload a whole quarter or one column, tmrRefresh
' reloads columns 0 to 3 on its own schedule, and tmrPlayCall puts a newly flagged play on
' lblPlay. A new play starts a BackgroundWorker chain: each run sleeps one second, and each
' completion toggles lblPlay and restarts the worker until intFlashCount passes intFlashDuration.
' DrawText builds the white-lettered tile bitmaps. ClearPictureboxes empties a column and then
' pumps messages, and the reload paths keep their own timer off while they run.
Imports System.ComponentModel
Imports System.Threading
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Data.SqlClient

Partial Public Class frmRotationGameDay
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Expects a non-negative total. Minutes are not wrapped at 60, so 125 gives "02:05" and 1500
    ''' gives "25:00".
    ''' </summary>
    Private Function FormatMinutesSeconds(ByVal intTotalSeconds As Integer) As String
        ' Integer division and Mod split the total. For example, 65 gives minutes 1 and seconds 5,
        ' which are padded below to "01" and ":05".
        Dim minutes As Integer = intTotalSeconds \ 60
        Dim seconds As Integer = intTotalSeconds Mod 60

        Dim strMinutes As String

        If (minutes < 10) Then
            strMinutes = "0" & minutes
        Else
            strMinutes = CStr(minutes)
        End If

        If (seconds < 10) Then
            Return strMinutes & ":0" & seconds
        Else
            Return strMinutes & ":" & seconds
        End If
    End Function


#Region "NewPlayChange"

    Private Sub NewPlayChangeStart()
        ' RunWorkerAsync throws while the worker is still busy, and the Catch drops that. A play
        ' that changes during a flash therefore joins the running cycle, and intFlashCount is not
        ' reset.
        Try
            Application.DoEvents()
            NewPlayChange.RunWorkerAsync()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub NewPlayChangeStop()
        NewPlayChange.Dispose()
    End Sub

    ' This event handler is where the actual work is done.
    Private Sub NewPlayChange_DoWork(ByVal sender As Object, e As DoWorkEventArgs) Handles NewPlayChange.DoWork
        ' Get the Backgroundworker object from the sender
        Dim Worker As BackgroundWorker = DirectCast(sender, BackgroundWorker)

        ' This runs on a pool thread. e.Argument is Nothing because NewPlayChangeStart passes
        ' none, and CStr turns it into "". The completion handler never reads the empty result.
        e.Result = NewPlayChangeWait(CStr(e.Argument), Worker, e)
    End Sub

    ''' <summary>
    ''' BackgroundWorker raises this on the UI thread that started it, so lblPlay can be changed
    ''' directly here.
    ''' </summary>
    Private Sub NewPlayChange_RunWorkerCompleted(ByVal sender As Object, e As RunWorkerCompletedEventArgs) Handles NewPlayChange.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.Message)
        ElseIf e.Cancelled Then
            ' Operation cancelled.
        Else
            If lblPlay.Visible = True Then
                lblPlay.Visible = False
            Else
                lblPlay.Visible = True
            End If

            ' With intFlashDuration 3, the runs leave intFlashCount at 1, 2 and 3, and each
            ' restarts the worker. The fourth run leaves 4, so the chain stops after four toggles
            ' (about four seconds), resets the count to 0 and forces the label visible whatever
            ' the last toggle left. A duration of 0 or less stops after the first toggle.
            If intFlashDuration >= intFlashCount Then
                NewPlayChangeStart()
            Else
                intFlashCount = 0
                lblPlay.Visible = True
            End If
        End If
    End Sub

    Private Function NewPlayChangeWait(ByVal strArgument As String, ByVal Worker As BackgroundWorker, ByVal e As DoWorkEventArgs) As String
        ' The count is raised on the worker thread and reset to 0 on the UI thread in the
        ' completion handler. Only one run is in flight at a time, because a busy worker refuses
        ' RunWorkerAsync.
        intFlashCount += 1

        ' The sleep sets the one-second flash rate and blocks only the worker thread.
        Thread.Sleep(1000)

        Return ""
    End Function

#End Region

    Private Sub RefreshPictures()

        ' tmrRefresh stays off until all four loads return, so one of its ticks can't start a
        ' second reload during this one. Any call that returns normally leaves tmrRefresh running,
        ' even a call made from tmrRotation. An exception from a load leaves it off.
        tmrRefresh.Enabled = False

        ' Only columns 0 to 3 are reloaded here, not the squad (99) or column 4.
        LoadImagesToTempDataBase(0)
        LoadImagesToTempDataBase(1)
        LoadImagesToTempDataBase(2)
        LoadImagesToTempDataBase(3)

        tmrRefresh.Enabled = True

    End Sub

    Private Sub tmrReloadImage_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrReloadImage.Tick

        ' The timer stops itself, so each Start elsewhere gives one reload.
        tmrReloadImage.Stop()

        ' When intFrom equals intTo, the column is loaded once rather than twice.
        If intTo = intFrom Then
            LoadImagesToTempDataBase(intTo)
        Else
            LoadImagesToTempDataBase(intFrom)
            LoadImagesToTempDataBase(intTo)
        End If

    End Sub

    Private Sub tmrClick_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrClick.Tick

        tmrClick.Stop()
        ' The timer is one-shot: one interval after it starts, m_MouseCount goes back to 1.
        m_MouseCount = 1

    End Sub

    Private Sub tmrRotation_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrRotation.Tick

        Dim intSynch As Integer

        ' Stopped while a reload runs: ClearPictureboxes pumps messages, which could start a
        ' second reload inside this one.
        tmrRotation.Enabled = False

        ' Any failure below is swallowed, including a non-numeric "Synch" or "Quarter", and the
        ' timer is still re-enabled so the next tick tries again. A failure after the reset to -1
        ' drops that change.
        Try

            ' The first tick loads the quarter the viewer was opened with, or else the one the
            ' setup screen last opened, at once and without taking "Synch".
            If blnRestart Then
                blnRestart = False
                ' intQuarter is 0 when no quarter was given to the viewer, so the stored "Quarter"
                ' value is used.
                If intQuarter = 0 Then intQuarter = CInt(clspConfigurations.GetValue("Quarter"))
                ' The squad column (99) loads first, and then RefreshPictures loads columns 0 to
                ' 3.
                LoadImagesToTempDataBase(99)
                RefreshPictures()
                ' Quarter 2 against a strOppoTeam of "Reds" shows "Q 2 Vs Reds".
                lblQuarter.Text = "Q " & intQuarter & " Vs " & strOppoTeam
            Else
                ' The setup screen writes "Synch" = 22 when it opens a quarter and the column it
                ' reloaded (0 to 4, 99 the squad) after a change. -1, which the setup screen never
                ' writes, goes back before the reload, so each change reloads once and a change
                ' made during the reload is kept for the next tick.
                intSynch = CInt(clspConfigurations.GetValue("Synch"))

                ' Any other value, including the -1 written here, falls through with no reload, so
                ' an idle tick only reads one setting. Synch = 3 reloads column 3 alone.
                Select Case intSynch
                    Case 22
                        clspConfigurations.Update("Synch", "-1", "Synch bit")
                        intQuarter = CInt(clspConfigurations.GetValue("Quarter"))
                        LoadImagesToTempDataBase(99)
                        RefreshPictures()
                        lblQuarter.Text = "Q " & intQuarter & " Vs " & strOppoTeam
                    Case 0 To 4, 99
                        clspConfigurations.Update("Synch", "-1", "Synch bit")
                        LoadImagesToTempDataBase(intSynch)
                End Select
            End If

        Catch ex As Exception

        End Try

        ' Not restarted once the form has closed during the reload.
        If Not Me.IsDisposed Then
            tmrRotation.Enabled = True
        End If

    End Sub

    Private Sub tmrPlayCall_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrPlayCall.Tick

        Dim guidPlayCallID As Guid
        Dim ds As DataSet
        Dim strPlayCall As String

        Try

            ' The setup screen's play call combo flags the current play. Only a description other
            ' than the one shown is put on lblPlay and flashed.
            guidPlayCallID = clspPlayCall.GetCurrentPlayID
            ' Guid.Empty means no play is flagged, and the label is left as it is.
            If guidPlayCallID <> Guid.Empty Then
                ds = clspPlayCall.GetDataSet(New SqlParameter("@PlayCallID", guidPlayCallID))
                ' An unknown ID returns no rows and changes nothing. A DBNull description makes
                ' CStr throw, which the Catch swallows. Comparing with lblPlay.Text means a play
                ' seen on every tick flashes only once.
                If ds.Tables(0).Rows.Count > 0 Then
                    strPlayCall = CStr(ds.Tables(0).Rows(0)("PlayCallDescription"))
                    If lblPlay.Text <> strPlayCall Then
                        lblPlay.Text = strPlayCall
                        NewPlayChangeStart()
                    End If
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub tmrRefresh_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrRefresh.Tick

        ' A tick that arrives while the reload pumps messages can't start a second reload, because
        ' RefreshPictures turns this timer off first.
        RefreshPictures()

    End Sub

    Private Sub PopulateLabel()

        Dim dsLabels As DataSet

        Try

            Dim params(0) As SqlParameter

            ' The single parameter limits the configuration rows to those described as "Rotation
            ' Label".
            params(0) = New SqlParameter("@pConfigurationDescription", "Rotation Label")

            dsLabels = clspConfigurations.GetDataSet(params)
            ' Rows map in the order returned to lbl1 through lbl8. With fewer than eight rows, the
            ' first missing index throws: earlier labels keep their new text and later ones keep
            ' their old text.
            lbl1.Text = CStr(dsLabels.Tables(0).Rows(0)("pConfigurtionValue"))
            lbl2.Text = CStr(dsLabels.Tables(0).Rows(1)("pConfigurtionValue"))
            lbl3.Text = CStr(dsLabels.Tables(0).Rows(2)("pConfigurtionValue"))
            lbl4.Text = CStr(dsLabels.Tables(0).Rows(3)("pConfigurtionValue"))
            lbl5.Text = CStr(dsLabels.Tables(0).Rows(4)("pConfigurtionValue"))
            lbl6.Text = CStr(dsLabels.Tables(0).Rows(5)("pConfigurtionValue"))
            lbl7.Text = CStr(dsLabels.Tables(0).Rows(6)("pConfigurtionValue"))
            lbl8.Text = CStr(dsLabels.Tables(0).Rows(7)("pConfigurtionValue"))

        Catch ex As Exception

        End Try

    End Sub

    Private Function DrawText(ByVal strText As String, intFontSize As Integer, ByVal strColor As String, ByVal intBackgroundColour As Integer, ByVal intColumn As Integer) As Bitmap

        Dim objGraphics As Graphics
        Dim b As Bitmap

        ' Grey and Substitution have no effect in this first Select.
        Select Case intBackgroundColour
            Case enumcolour.Grey
            Case enumcolour.Colour
                ' Only enumcolour.Colour touches the column note labels. Columns other than 0 to 3 get
                ' no note.
                If Not String.IsNullOrEmpty(strPlayerNote) Then

                    Select Case intColumn
                        Case 0
                            lblColumn0.Text = strPlayerNote
                        Case 1
                            lblColumn1.Text = strPlayerNote
                        Case 2
                            lblColumn2.Text = strPlayerNote
                        Case 3
                            lblColumn3.Text = strPlayerNote
                    End Select

                Else

                    ' A null or empty strPlayerNote blanks the column's note label, so an earlier
                    ' player's note doesn't stay shown.
                    Select Case intColumn
                        Case 0
                            lblColumn0.Text = ""
                        Case 1
                            lblColumn1.Text = ""
                        Case 2
                            lblColumn2.Text = ""
                        Case 3
                            lblColumn3.Text = ""
                    End Select

                End If

            Case enumcolour.Substitution
            Case Else
                b = New Bitmap(150, 150)
        End Select

        ' The tile is loaded from the image file whose path is in gstrImageBlue, gstrImageRed or
        ' gstrImageGreen. Any name other than "Red" or "Green", including Nothing, uses the blue
        ' image.
        Select Case strColor
            Case "Blue"
                b = New Bitmap(gstrImageBlue, True)
            Case "Red"
                b = New Bitmap(gstrImageRed, True)
            Case "Green"
                b = New Bitmap(gstrImageGreen, True)
            Case Else
                b = New Bitmap(gstrImageBlue, True)
        End Select

        Dim objbrush As SolidBrush = New SolidBrush(Color.White)

        ' Text is drawn in white 22-point bold Arial, 10 pixels in from the tile's left edge and
        ' 20 down from its top.
        Dim objFontSize As Integer = 22
        Dim objFont As Font = New Font("Arial", objFontSize, FontStyle.Bold)

        Dim strTileText As String = strText

        ' strPlayerNote must hold this tile's note when DrawText is called, since it is read both
        ' here and above. A non-empty note turns "7" into "7 * ".
        If Not String.IsNullOrEmpty(strPlayerNote) Then
            strTileText = strTileText & " * "
        End If

        objGraphics = Graphics.FromImage(b)
        Try
            objGraphics.DrawString(strTileText, objFont, objbrush, 10, 20)
        Finally
            ' The Finally frees the Graphics, font and brush even if DrawString throws. The
            ' returned bitmap is not disposed and belongs to the caller.
            If Not (objGraphics Is Nothing) Then
                objGraphics.Dispose()
            End If
            objFont.Dispose()
            objbrush.Dispose()
        End Try

        DrawText = b

    End Function


    Private Sub InitialisePictureImages()

        Dim picControl As Control

        ' Controls lists only direct children, so only PictureBoxes placed directly in Column99
        ' and Column0 to Column3 accept drops.
        For Each picControl In Column99.Controls
            If TypeOf picControl Is PictureBox Then
                picControl.AllowDrop = True
            End If
        Next

        For Each picControl In Column0.Controls
            If TypeOf picControl Is PictureBox Then
                picControl.AllowDrop = True
            End If
        Next

        For Each picControl In Column1.Controls
            If TypeOf picControl Is PictureBox Then
                picControl.AllowDrop = True
            End If
        Next

        For Each picControl In Column2.Controls
            If TypeOf picControl Is PictureBox Then
                picControl.AllowDrop = True
            End If
        Next

        For Each picControl In Column3.Controls
            If TypeOf picControl Is PictureBox Then
                picControl.AllowDrop = True
            End If
        Next

    End Sub

    Private Sub ClearPictureboxes(ByVal intColumn As Integer)

        Dim picControl As Control

        ' A column number other than 99 or 0 to 3 clears nothing, but the method still sleeps and
        ' pumps messages.
        Select Case intColumn
            Case 99
                For Each picControl In Column99.Controls
                    If TypeOf picControl Is PictureBox Then
                        If CType(picControl, PictureBox).Image IsNot Nothing Then
                            CType(picControl, PictureBox).Image = Nothing
                        End If
                    End If
                Next

            Case 0
                For Each picControl In Column0.Controls
                    If TypeOf picControl Is PictureBox Then
                        If CType(picControl, PictureBox).Image IsNot Nothing Then
                            CType(picControl, PictureBox).Image = Nothing
                        End If
                    End If
                Next
            Case 1
                For Each picControl In Column1.Controls
                    If TypeOf picControl Is PictureBox Then
                        If CType(picControl, PictureBox).Image IsNot Nothing Then
                            CType(picControl, PictureBox).Image = Nothing
                        End If
                    End If
                Next
            Case 2
                For Each picControl In Column2.Controls
                    If TypeOf picControl Is PictureBox Then
                        If CType(picControl, PictureBox).Image IsNot Nothing Then
                            CType(picControl, PictureBox).Image = Nothing
                        End If
                    End If
                Next
            Case 3
                For Each picControl In Column3.Controls
                    If TypeOf picControl Is PictureBox Then
                        If CType(picControl, PictureBox).Image IsNot Nothing Then
                            CType(picControl, PictureBox).Image = Nothing
                        End If
                    End If
                Next
        End Select

        ' The 100 ms pause blocks the UI thread. DoEvents then processes queued messages,
        ' including repaints of the emptied boxes and any pending timer ticks, which can run other
        ' handlers in the middle of the caller's reload.
        Thread.Sleep(100)
        Application.DoEvents()

    End Sub

End Class
