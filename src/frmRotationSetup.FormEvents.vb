' Runs the rotation setup screen for one quarter, intQuarter. At load it picks a view-only or edit
' layout, restores which of five columns are shown from stored configuration, records the current
' quarter and draws the player pictures. The five column checkboxes write their state back under
' the same configuration keys that load reads, so the choice lasts to the next opening. The
' numbered player boxes act as drag sources and drop targets. MouseDown records the source as a
' "row,column" string in strFromLocation, MouseMove starts the drag, and the target's DragDrop
' splits that string and passes both locations to UpdateLocation. UpdateLocation finds the record
' at the source location, moves it to the target, calls SortOrder for the destination column and
' reloads the squad, with tmrReloadImage paused while it works.
Partial Public Class frmRotationSetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moves one rotation record of the current quarter from a source cell to a target cell and
    ''' refreshes the view. Example: dragging box 3 onto box 5 calls this with 3, 99, 5, 99. The
    ''' record found at row 3, column 99 is rewritten to row 5, column 99, and SortOrder then runs
    ''' for column 99 with rows 3 and 5.
    ''' </summary>
    Private Sub UpdateLocation(ByVal intFromRow As Integer, ByVal intFromColumn As Integer, ByVal intToRow As Integer, ByVal intToColumn As Integer)

        ' The reload timer is held off for the whole move and turned back on only at the last
        ' line. If a database call throws, the exception goes back to the calling DragDrop
        ' handler's message box and the timer stays disabled.
        tmrReloadImage.Enabled = False
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Dim guidSetupID As Guid
        ' An upper bound of 1 gives a two-element array, one parameter for the new row and one for
        ' the new column.
        Dim sqlParameters(1) As SqlClient.SqlParameter

        ' The ID must be looked up by the old location before Update runs, because afterwards the
        ' record no longer sits at intFromRow, intFromColumn.
        guidSetupID = clspRotationSetup.GetIDFromLocation(intQuarter, intFromRow, intFromColumn)
        sqlParameters(0) = New SqlClient.SqlParameter("RotationSetupRow", intToRow)
        sqlParameters(1) = New SqlClient.SqlParameter("RotationSetupColumn", intToColumn)
        ' Only the row and column carried in sqlParameters are written, for the record with this
        ' ID.
        clspRotationSetup.Update(guidSetupID, sqlParameters)

        ' SortOrder runs only after the record has moved, and it gets the destination column, the
        ' moved record's ID, and both the old and the new row.
        clspRotationSetup.SortOrder(intQuarter, intToColumn, guidSetupID, intFromRow, intToRow)

        System.Windows.Forms.Cursor.Current = Cursors.Default
        ' The source and destination column numbers are stored in intFrom and intTo before
        ' ReloadSquad runs; for moves between the player boxes both are 99.
        intFrom = intFromColumn
        intTo = intToColumn
        ReloadSquad()

        tmrReloadImage.Enabled = True

    End Sub

    ''' <summary>
    ''' This handler does no work when the form closes, so the configuration values written in Load
    ''' and by the checkboxes stay as last set.
    ''' </summary>
    Private Sub frmRotationSetup_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    ''' <summary>
    ''' The view-mode layout, column settings and quarter label are all fixed here before the first
    ''' pictures are drawn.
    ''' </summary>
    Private Sub frmRotationSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strAppFolder As String
        Dim guidOppositionID As Guid

        ' Image paths are built from the executable's folder with forward slashes and stored in
        ' the shared gstrImage fields; only the paths are set here, and no file is opened.
        strAppFolder = System.Windows.Forms.Application.StartupPath
        gstrImageGreen = strAppFolder & "/Images/Green.bmp"
        gstrImageRed = strAppFolder & "/Images/Red.bmp"
        gstrImageBlue = strAppFolder & "/Images/Blue.bmp"

        'Populate labels
        PopulateLabel()
        PopulatecmbPlayCall()

        ' View-only mode starts with the player list collapsed and the Clear button hidden; edit
        ' mode shows both.
        If blnViewOnly Then
            HidePlayersListToolStripMenuItem.Text = "Show Players List"
            Me.SplitContainer1.Panel1Collapsed = True
            Me.btnClear.Visible = False
        Else
            HidePlayersListToolStripMenuItem.Text = "Hide Players List"
            Me.SplitContainer1.Panel1Collapsed = False
            Me.btnClear.Visible = True
        End If

        ' DoEvents lets the split container repaint in its new state before the configuration
        ' reads and picture loading below.
        System.Windows.Forms.Application.DoEvents()

        'Initialise Columns enabled
        If CBool(clspConfigurations.GetValue("RotationEnableColumn0")) = True Then
            ' Each stored value goes through CBool, so it must be a Boolean string such as the
            ' "True" or "False" the checkbox handlers write, or a number, where 0 means off. If
            ' setting Checked changes the box's current state, CheckedChanged fires and writes the
            ' same value straight back to the configuration.
            Me.chkEnableColumn0.Checked = True
            Me.Column0.Enabled = True
            Me.Column0.Visible = True
        Else
            Me.chkEnableColumn0.Checked = False
            Me.Column0.Enabled = False
            Me.Column0.Visible = False
        End If

        ' Columns 1 to 4 repeat the pattern, each under its own RotationEnableColumn key, so a
        ' column turned off stays hidden and disabled at the next load.
        If CBool(clspConfigurations.GetValue("RotationEnableColumn1")) = True Then
            Me.chkEnableColumn1.Checked = True
            Me.Column1.Enabled = True
            Me.Column1.Visible = True
        Else
            Me.chkEnableColumn1.Checked = False
            Me.Column1.Enabled = False
            Me.Column1.Visible = False
        End If

        If CBool(clspConfigurations.GetValue("RotationEnableColumn2")) = True Then
            Me.chkEnableColumn2.Checked = True
            Me.Column2.Enabled = True
            Me.Column2.Visible = True
        Else
            Me.chkEnableColumn2.Checked = False
            Me.Column2.Enabled = False
            Me.Column2.Visible = False
        End If

        If CBool(clspConfigurations.GetValue("RotationEnableColumn3")) = True Then
            Me.chkEnableColumn3.Checked = True
            Me.Column3.Enabled = True
            Me.Column3.Visible = True
        Else
            Me.chkEnableColumn3.Checked = False
            Me.Column3.Enabled = False
            Me.Column3.Visible = False
        End If

        If CBool(clspConfigurations.GetValue("RotationEnableColumn4")) = True Then
            Me.chkEnableColumn4.Checked = True
            Me.Column4.Enabled = True
            Me.Column4.Visible = True
        Else
            Me.chkEnableColumn4.Checked = False
            Me.Column4.Enabled = False
            Me.Column4.Visible = False
        End If

        ' The wait cursor covers the database reads and picture drawing that follow, until it is
        ' reset after RefreshPictures.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ' In view-only mode the heading names the opposing club, found through the game-day
        ' opposition for gguidHomeTeamID; in edit mode it names only the quarter. Example: quarter
        ' 2 in edit mode gives "Setup Rotation for Q2".
        If blnViewOnly Then
            guidOppositionID = clspGameDay.GetOppositionID(gguidHomeTeamID)
            lblQuarter.Text = "Q " & intQuarter & " Vs " & clspClubs.GetClubName(guidOppositionID)
        Else
            lblQuarter.Text = "Setup Rotation for Q" & intQuarter
        End If

        ' Both configuration writes run on every load, in view-only and edit mode alike.
        clspConfigurations.Update("Quarter", intQuarter, "Current Quarter")
        clspConfigurations.Update("Synch", "22", "Synch bit") 'Quarter is being used

        ' InitialisePictureImages runs once before the first RefreshPictures, which is the same
        ' refresh btnRefresh triggers later.
        InitialisePictureImages()
        RefreshPictures()

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        ' The timer intervals, 50 ms for reloading images and 500 ms for mouse clicks, are set
        ' only here. Load leaves their Enabled state unchanged, while UpdateLocation turns
        ' tmrReloadImage off and on around each move.
        Me.tmrReloadImage.Interval = 50
        Me.tmrMouseClick.Interval = 500

    End Sub

    ''' <summary>
    ''' Each click flips the player list panel and the menu caption together, so they keep matching.
    ''' </summary>
    Private Sub HidePlayersListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HidePlayersListToolStripMenuItem.Click

        ' The caption doubles as the toggle state, as Load sets it for view and edit mode.
        If HidePlayersListToolStripMenuItem.Text = "Show Players List" Then
            Me.HidePlayersListToolStripMenuItem.Text = "Hide Players List"
            Me.SplitContainer1.Panel1Collapsed = False
            ' DoEvents repaints the split container at once rather than after the handler returns.
            System.Windows.Forms.Application.DoEvents()
        Else
            Me.HidePlayersListToolStripMenuItem.Text = "Show Players List"
            Me.SplitContainer1.Panel1Collapsed = True
            System.Windows.Forms.Application.DoEvents()
        End If

    End Sub

    ''' <summary>
    ''' Shows and enables column 0 when checked, and hides and disables it otherwise. This handler
    ''' also runs when Load changes the box, and the stored value is then rewritten unchanged.
    ''' </summary>
    Private Sub chkEnableColumn0_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkEnableColumn0.CheckedChanged
        If Me.chkEnableColumn0.Checked = True Then
            Me.Column0.Enabled = True
            Me.Column0.Visible = True
        Else
            Me.Column0.Enabled = False
            Me.Column0.Visible = False
        End If
        ' CStr(Checked) stores "True" or "False", the form Load reads back with CBool.
        clspConfigurations.Update("RotationEnableColumn0", CStr(Me.chkEnableColumn0.Checked), "Enable column 0 rotation screen")
    End Sub

    ''' <summary>
    ''' Same as column 0, under the key RotationEnableColumn1. The key text must match the one Load
    ''' reads, or the setting is not restored.
    ''' </summary>
    Private Sub chkEnableColumn1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkEnableColumn1.CheckedChanged
        If Me.chkEnableColumn1.Checked = True Then
            Me.Column1.Enabled = True
            Me.Column1.Visible = True
        Else
            Me.Column1.Enabled = False
            Me.Column1.Visible = False
        End If
        clspConfigurations.Update("RotationEnableColumn1", CStr(Me.chkEnableColumn1.Checked), "Enable column 1 rotation screen")
    End Sub

    ''' <summary>
    ''' Column 2 follows the same rule; its key RotationEnableColumn2 pairs with the third check in
    ''' Load.
    ''' </summary>
    Private Sub chkEnableColumn2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkEnableColumn2.CheckedChanged
        If Me.chkEnableColumn2.Checked = True Then
            Me.Column2.Enabled = True
            Me.Column2.Visible = True
        Else
            Me.Column2.Enabled = False
            Me.Column2.Visible = False
        End If
        clspConfigurations.Update("RotationEnableColumn2", CStr(Me.chkEnableColumn2.Checked), "Enable column 2 rotation screen")
    End Sub

    ''' <summary>
    ''' Column 3 follows the same rule; a cleared box both hides the column and stops it taking
    ''' input.
    ''' </summary>
    Private Sub chkEnableColumn3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkEnableColumn3.CheckedChanged
        If Me.chkEnableColumn3.Checked = True Then
            Me.Column3.Enabled = True
            Me.Column3.Visible = True
        Else
            Me.Column3.Enabled = False
            Me.Column3.Visible = False
        End If
        clspConfigurations.Update("RotationEnableColumn3", CStr(Me.chkEnableColumn3.Checked), "Enable column 3 rotation screen")
    End Sub

    ''' <summary>
    ''' Column 4 follows the same rule and is stored under RotationEnableColumn4.
    ''' </summary>
    Private Sub chkEnableColumn4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkEnableColumn4.CheckedChanged
        If Me.chkEnableColumn4.Checked = True Then
            Me.Column4.Enabled = True
            Me.Column4.Visible = True
        Else
            Me.Column4.Enabled = False
            Me.Column4.Visible = False
        End If
        clspConfigurations.Update("RotationEnableColumn4", CStr(Me.chkEnableColumn4.Checked), "Enable column 4 rotation screen")
    End Sub

    ''' <summary>
    ''' Redraws the pictures on demand with the same RefreshPictures call that ends Load's setup.
    ''' </summary>
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        RefreshPictures()
    End Sub

    ''' <summary>
    ''' A press on a box that shows an image arms a drag and records this box as the source "1,99",
    ''' row 1 of column 99. A press on an empty box records nothing, so strFromLocation keeps its
    ''' previous value.
    ''' </summary>
    Private Sub picTeamPlayer01_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer01.MouseDown
        Try
            ' A right-button press returns before arming, so it never starts a drag from this box.
            If e.Button = Windows.Forms.MouseButtons.Right Then Exit Sub
            If Me.picTeamPlayer01.Image IsNot Nothing Then
                m_MouseIsDown = True
                strFromLocation = "1,99"
                ' Among these handlers, only this one sets the hand cursor to show the drag is
                ' armed.
                System.Windows.Forms.Cursor.Current = Cursors.Hand
            End If
        Catch ex As Exception
            ' Errors are shown in a message box with the handler's name in front, and are not
            ' rethrown; every handler in this drag group does the same.
            MessageBox.Show("picTeamPlayer01_MouseDown -" & ex.Message)
        End Try
    End Sub

    Private Sub picTeamPlayer01_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer01.MouseMove
        Try
            If Me.picTeamPlayer01.Image IsNot Nothing Then
                ' The image is passed as the drag data, but the drop handlers never read e.Data;
                ' they rely on strFromLocation instead.
                If m_MouseIsDown Then
                    ' DoDragDrop blocks until the drop ends, so the target's DragDrop handler, and
                    ' with it the database update, runs before the next line. The flag is cleared
                    ' first because Mono's drag loop passes MouseMove on to this box, which would
                    ' otherwise start a second drag inside the first.
                    m_MouseIsDown = False
                    Me.picTeamPlayer01.DoDragDrop(Me.picTeamPlayer01.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            ' Any move clears the flag, so a press on an empty box, or a move after the drag has
            ' ended, leaves nothing armed.
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer01_MouseMove -" & ex.Message)
        End Try
    End Sub 'picTeamPlayer01_MouseMove

    ''' <summary>
    ''' Moves whatever record strFromLocation names to row 1, column 99. Split gives two strings, so
    ''' "4,99" becomes "4" and "99", which convert implicitly to UpdateLocation's Integer
    ''' parameters.
    ''' </summary>
    Private Sub picTeamPlayer01_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer01.DragDrop
        Dim strArray() As String
        Try
            ' KeyState 8 is the Ctrl key flag, so a drop reported with Ctrl as its only key or
            ' button state returns without moving anything.
            If e.KeyState = 8 Then Exit Sub
            strArray = Split(strFromLocation, ",")
            ' Dropping a box onto itself still calls UpdateLocation, with equal source and target
            ' such as 1, 99, 1, 99.
            UpdateLocation(strArray(0), strArray(1), 1, 99)
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer01_DragDrop -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Arms a drag from box 2 with source "2,99". This handler has no button filter and does not
    ''' change the cursor.
    ''' </summary>
    Private Sub picTeamPlayer02_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer02.MouseDown
        Try
            If Me.picTeamPlayer02.Image IsNot Nothing Then
                m_MouseIsDown = True
                strFromLocation = "2,99"
            End If
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer02_MouseDown -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Starts the drag from box 2 on the first move after an armed press, clearing the flag before
    ''' DoDragDrop blocks.
    ''' </summary>
    Private Sub picTeamPlayer02_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer02.MouseMove
        Try
            If Me.picTeamPlayer02.Image IsNot Nothing Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    Me.picTeamPlayer02.DoDragDrop(Me.picTeamPlayer02.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer02_MouseMove -" & ex.Message)
        End Try
    End Sub 'picTeamPlayer02_MouseMove

    ''' <summary>
    ''' Target row 2 in column 99; a drag from box 5 gives UpdateLocation(5, 99, 2, 99).
    ''' </summary>
    Private Sub picTeamPlayer02_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer02.DragDrop
        Dim strArray() As String
        Try
            ' Ctrl-only drops are ignored here, as in box 1.
            If e.KeyState = 8 Then Exit Sub
            strArray = Split(strFromLocation, ",")
            UpdateLocation(strArray(0), strArray(1), 2, 99)
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer02_DragDrop -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Box 3 records "3,99", so any later drop moves the record in row 3 of column 99.
    ''' </summary>
    Private Sub picTeamPlayer03_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer03.MouseDown
        Try
            If Me.picTeamPlayer03.Image IsNot Nothing Then
                m_MouseIsDown = True
                strFromLocation = "3,99"
            End If
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer03_MouseDown -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The same one-drag-per-press rule as the other boxes: the flag is cleared whether or not a
    ''' drag starts.
    ''' </summary>
    Private Sub picTeamPlayer03_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer03.MouseMove
        Try
            If Me.picTeamPlayer03.Image IsNot Nothing Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    Me.picTeamPlayer03.DoDragDrop(Me.picTeamPlayer03.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer03_MouseMove -" & ex.Message)
        End Try
    End Sub 'picTeamPlayer03_MouseMove

    ''' <summary>
    ''' Target row 3; example: from box 1 this calls UpdateLocation(1, 99, 3, 99) and then SortOrder
    ''' with rows 1 and 3.
    ''' </summary>
    Private Sub picTeamPlayer03_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer03.DragDrop
        Dim strArray() As String
        Try
            If e.KeyState = 8 Then Exit Sub
            strArray = Split(strFromLocation, ",")
            UpdateLocation(strArray(0), strArray(1), 3, 99)
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer03_DragDrop -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Box 4 records "4,99" only when it shows an image.
    ''' </summary>
    Private Sub picTeamPlayer04_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer04.MouseDown
        Try
            If Me.picTeamPlayer04.Image IsNot Nothing Then
                m_MouseIsDown = True
                strFromLocation = "4,99"
            End If
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer04_MouseDown -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Starts the drag from box 4; control returns here only after the drop target's handler has
    ''' finished.
    ''' </summary>
    Private Sub picTeamPlayer04_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer04.MouseMove
        Try
            If Me.picTeamPlayer04.Image IsNot Nothing Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    Me.picTeamPlayer04.DoDragDrop(Me.picTeamPlayer04.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer04_MouseMove -" & ex.Message)
        End Try
    End Sub 'picTeamPlayer04_MouseMove
    ''' <summary>
    ''' Target row 4; a Ctrl-only drop exits before strFromLocation is split.
    ''' </summary>
    Private Sub picTeamPlayer04_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer04.DragDrop
        Dim strArray() As String
        Try
            If e.KeyState = 8 Then Exit Sub
            strArray = Split(strFromLocation, ",")
            UpdateLocation(strArray(0), strArray(1), 4, 99)
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer04_DragDrop -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Box 5 records "5,99" as the drag source.
    ''' </summary>
    Private Sub picTeamPlayer05_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer05.MouseDown
        Try
            If Me.picTeamPlayer05.Image IsNot Nothing Then
                m_MouseIsDown = True
                strFromLocation = "5,99"
            End If
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer05_MouseDown -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drag start for box 5, with the image offered for copy or move.
    ''' </summary>
    Private Sub picTeamPlayer05_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer05.MouseMove
        Try
            If Me.picTeamPlayer05.Image IsNot Nothing Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    Me.picTeamPlayer05.DoDragDrop(Me.picTeamPlayer05.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer05_MouseMove -" & ex.Message)
        End Try
    End Sub 'picTeamPlayer05_MouseMove
    ''' <summary>
    ''' Target row 5; example: from box 2, strFromLocation "2,99" gives UpdateLocation(2, 99, 5,
    ''' 99).
    ''' </summary>
    Private Sub picTeamPlayer05_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer05.DragDrop
        Dim strArray() As String
        Try
            If e.KeyState = 8 Then Exit Sub
            strArray = Split(strFromLocation, ",")
            UpdateLocation(strArray(0), strArray(1), 5, 99)
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer05_DragDrop -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Box 6 records "6,99" as the drag source.
    ''' </summary>
    Private Sub picTeamPlayer06_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer06.MouseDown
        Try
            If Me.picTeamPlayer06.Image IsNot Nothing Then
                m_MouseIsDown = True
                strFromLocation = "6,99"
            End If
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer06_MouseDown -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drag start for box 6 on the first move after an armed press.
    ''' </summary>
    Private Sub picTeamPlayer06_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer06.MouseMove
        Try
            If Me.picTeamPlayer06.Image IsNot Nothing Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    Me.picTeamPlayer06.DoDragDrop(Me.picTeamPlayer06.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer06_MouseMove -" & ex.Message)
        End Try
    End Sub 'picTeamPlayer06_MouseMove
    ''' <summary>
    ''' Target row 6; an exception from the database calls inside UpdateLocation ends up in this
    ''' handler's message box.
    ''' </summary>
    Private Sub picTeamPlayer06_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer06.DragDrop
        Dim strArray() As String
        Try
            If e.KeyState = 8 Then Exit Sub
            strArray = Split(strFromLocation, ",")
            UpdateLocation(strArray(0), strArray(1), 6, 99)
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer06_DragDrop -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Box 7 records "7,99" as the drag source.
    ''' </summary>
    Private Sub picTeamPlayer07_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer07.MouseDown
        Try
            If Me.picTeamPlayer07.Image IsNot Nothing Then
                m_MouseIsDown = True
                strFromLocation = "7,99"
            End If
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer07_MouseDown -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drag start for box 7; a move without a prior press only clears the flag.
    ''' </summary>
    Private Sub picTeamPlayer07_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer07.MouseMove
        Try
            If Me.picTeamPlayer07.Image IsNot Nothing Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    Me.picTeamPlayer07.DoDragDrop(Me.picTeamPlayer07.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer07_MouseMove -" & ex.Message)
        End Try
    End Sub 'picTeamPlayer07_MouseMove
    ''' <summary>
    ''' Target row 7; the sender is ignored because the row is fixed in the call.
    ''' </summary>
    Private Sub picTeamPlayer07_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer07.DragDrop
        Dim strArray() As String
        Try
            If e.KeyState = 8 Then Exit Sub
            strArray = Split(strFromLocation, ",")
            UpdateLocation(strArray(0), strArray(1), 7, 99)
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer07_DragDrop -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Box 8 records "8,99" as the drag source.
    ''' </summary>
    Private Sub picTeamPlayer08_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer08.MouseDown
        Try
            If Me.picTeamPlayer08.Image IsNot Nothing Then
                m_MouseIsDown = True
                strFromLocation = "8,99"
            End If
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer08_MouseDown -" & ex.Message)
        End Try
    End Sub 'picTeamPlayer08_MouseDown

    ''' <summary>
    ''' Drag start for box 8, following the same pattern as box 1.
    ''' </summary>
    Private Sub picTeamPlayer08_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer08.MouseMove
        Try
            If Me.picTeamPlayer08.Image IsNot Nothing Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    Me.picTeamPlayer08.DoDragDrop(Me.picTeamPlayer08.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer08_MouseMove -" & ex.Message)
        End Try
    End Sub 'picTeamPlayer08_MouseMove
    ''' <summary>
    ''' Target row 8; example: from box 9 this gives UpdateLocation(9, 99, 8, 99).
    ''' </summary>
    Private Sub picTeamPlayer08_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer08.DragDrop
        Dim strArray() As String
        Try
            If e.KeyState = 8 Then Exit Sub
            strArray = Split(strFromLocation, ",")
            UpdateLocation(strArray(0), strArray(1), 8, 99)
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer08_DragDrop -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Box 9 records "9,99" as the drag source.
    ''' </summary>
    Private Sub picTeamPlayer09_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer09.MouseDown
        Try
            If Me.picTeamPlayer09.Image IsNot Nothing Then
                m_MouseIsDown = True
                strFromLocation = "9,99"
            End If
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer09_MouseDown -" & ex.Message)
        End Try
    End Sub 'picTeamPlayer09_MouseDown

    ''' <summary>
    ''' Drag start for box 9.
    ''' </summary>
    Private Sub picTeamPlayer09_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer09.MouseMove
        Try
            If Me.picTeamPlayer09.Image IsNot Nothing Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    Me.picTeamPlayer09.DoDragDrop(Me.picTeamPlayer09.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer09_MouseMove -" & ex.Message)
        End Try
    End Sub 'picTeamPlayer09_MouseMove
    ''' <summary>
    ''' Target row 9 in column 99.
    ''' </summary>
    Private Sub picTeamPlayer09_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer09.DragDrop
        Dim strArray() As String
        Try
            If e.KeyState = 8 Then Exit Sub
            strArray = Split(strFromLocation, ",")
            UpdateLocation(strArray(0), strArray(1), 9, 99)
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer09_DragDrop -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Box 10's source string has a two-digit row, "10,99". Split on the comma still gives "10" and
    ''' "99", so rows above 9 need no special handling.
    ''' </summary>
    Private Sub picTeamPlayer010_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer010.MouseDown
        Try
            If Me.picTeamPlayer010.Image IsNot Nothing Then
                m_MouseIsDown = True
                strFromLocation = "10,99"
            End If
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer010_MouseDown -" & ex.Message)
        End Try
    End Sub 'picTeamPlayer010_MouseDown

    ''' <summary>
    ''' Drag start for box 10; the flag is cleared before DoDragDrop, as in the other boxes.
    ''' </summary>
    Private Sub picTeamPlayer010_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer010.MouseMove
        Try
            If Me.picTeamPlayer010.Image IsNot Nothing Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    Me.picTeamPlayer010.DoDragDrop(Me.picTeamPlayer010.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer010_MouseMove -" & ex.Message)
        End Try
    End Sub 'picTeamPlayer010_MouseMove
    ''' <summary>
    ''' Target row 10; example: from box 11, strFromLocation "11,99" gives UpdateLocation(11, 99,
    ''' 10, 99).
    ''' </summary>
    Private Sub picTeamPlayer010_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer010.DragDrop
        Dim strArray() As String
        Try
            If e.KeyState = 8 Then Exit Sub
            strArray = Split(strFromLocation, ",")
            UpdateLocation(strArray(0), strArray(1), 10, 99)
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer010_DragDrop -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Box 11 records "11,99" as the drag source.
    ''' </summary>
    Private Sub picTeamPlayer011_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer011.MouseDown
        Try
            If Me.picTeamPlayer011.Image IsNot Nothing Then
                m_MouseIsDown = True
                strFromLocation = "11,99"
            End If
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer011_MouseDown -" & ex.Message)
        End Try
    End Sub 'picTeamPlayer011_MouseDown

    ''' <summary>
    ''' Drag start for box 11.
    ''' </summary>
    Private Sub picTeamPlayer011_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer011.MouseMove
        Try
            If Me.picTeamPlayer011.Image IsNot Nothing Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    Me.picTeamPlayer011.DoDragDrop(Me.picTeamPlayer011.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer011_MouseMove -" & ex.Message)
        End Try
    End Sub 'picTeamPlayer011_MouseMove
    ''' <summary>
    ''' Target row 11; dropping box 11 onto itself gives UpdateLocation(11, 99, 11, 99).
    ''' </summary>
    Private Sub picTeamPlayer011_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer011.DragDrop
        Dim strArray() As String
        Try
            If e.KeyState = 8 Then Exit Sub
            strArray = Split(strFromLocation, ",")
            UpdateLocation(strArray(0), strArray(1), 11, 99)
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer011_DragDrop -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Box 12 records "12,99" as the drag source when it shows an image.
    ''' </summary>
    Private Sub picTeamPlayer012_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer012.MouseDown
        Try
            If Me.picTeamPlayer012.Image IsNot Nothing Then
                m_MouseIsDown = True
                strFromLocation = "12,99"
            End If
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer012_MouseDown -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Box 12 starts drags like the others; the move is carried out by whichever box's DragDrop
    ''' handler receives the drop.
    ''' </summary>
    Private Sub picTeamPlayer012_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer012.MouseMove
        Try
            If Me.picTeamPlayer012.Image IsNot Nothing Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    Me.picTeamPlayer012.DoDragDrop(Me.picTeamPlayer012.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer012_MouseMove -" & ex.Message)
        End Try
    End Sub

End Class
