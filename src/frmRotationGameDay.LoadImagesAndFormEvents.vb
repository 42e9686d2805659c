' Loads player name images into the rotation board's picture-box columns while keeping the
' rotation setup table in step, stores a player's move between cells, and handles the form's load,
' closing, menu and checkbox events. Load reads the configuration to show or hide columns 0 to 3,
' builds the image paths, calls InitialisePictureImages and sets every timer's interval and
' starting state. LoadImagesToTempDataBase relies on ClearPictureboxes emptying a column first and
' on each picture box's Tag holding its 1-based slot number. UpdateLocation writes a move to the
' database, then hands the two column numbers to tmrReloadImage through intFrom and intTo. The
' column checkboxes save their state through clspConfigurations, and Load reads it back.
Imports System.Data
Imports System.Data.SqlClient


Partial Public Class frmRotationGameDay
    Inherits System.Windows.Forms.Form

#Region "Constants"


#End Region

#Region "Variables"


#End Region

#Region "Structures"


#End Region

#Region "Methods"

    ''' <summary>
    ''' Draws one image per player into the slots of a column and writes each player's slot into the
    ''' rotation setup table for intQuarter. If column 99 has no rows yet for the quarter, column 99
    ''' is seeded from the home team's players, whatever intColumn is. Otherwise only the requested
    ''' column is redrawn: 99 from the players list again, and 0 to 3 from their stored rotation
    ''' rows.
    ''' </summary>
    Private Sub LoadImagesToTempDataBase(ByVal intColumn As Integer)

        Dim lp As Integer
        Dim ds As DataSet
        ' The next slot to fill, matched against picture box Tags. It only advances when a box is
        ' filled, so the slots are filled 1, 2, 3 and so on, in the order the rows arrive.
        Dim intImageCount As Integer = 1
        Dim strNameLine0 As String
        Dim strColour As String
        Dim strTag As String

        Try

            ' Only column 99 is tested here. A quarter with rows in column 99 always takes the
            ' Else branch, even when columns 0 to 3 are empty.
            If clspRotationSetup.CheckDataInTable(intQuarter, 99) = False Then

                ' no player in rotation setup, take it from the players list.
                ClearPictureboxes(99)
                ds = clspPlayers.GetDataSet(mdlVariables.gguidHomeTeamID, True)

                For lp = 0 To ds.Tables(0).Rows.Count - 1
                    strNameLine0 = ds.Tables(0).Rows(lp)("PlayerGuernseyNum") & " " & ds.Tables(0).Rows(lp)("PlayerAbbrName")
                    ' The boxes are searched rather than indexed, because the order of the control
                    ' collection need not follow the Tags. Each player takes the empty box whose
                    ' Tag equals intImageCount. If there are more players than boxes, no box
                    ' matches, intImageCount stops advancing, and every later player gets no image
                    ' and no row.
                    For Each ctrl As Control In Column99.Controls
                        If TypeOf ctrl Is PictureBox Then
                            If CType(ctrl, PictureBox).Image Is Nothing Then
                                strTag = ctrl.Tag
                                ' CInt throws if a Tag is not numeric. The Catch below then
                                ' reports it, and the boxes already drawn and rows already
                                ' inserted stay as they are.
                                If CInt(strTag) = intImageCount Then
                                    intImageCount += 1
                                    ' A null colour in the players table is drawn as Black.
                                    If ds.Tables(0).Rows(lp)("PlayerColour") Is System.DBNull.Value Then
                                        strColour = "Black"
                                    Else
                                        strColour = ds.Tables(0).Rows(lp)("PlayerColour")
                                    End If
                                    ' Every seeded box is drawn in the Substitution style.
                                    ' intColumn is passed through as it came in, even though the
                                    ' box belongs to Column99.
                                    CType(ctrl, PictureBox).Image = DrawText(strNameLine0, 14, strColour, enumcolour.Substitution, intColumn)
                                    ' No need to check whether in the table or not, just insert the details.
                                    clspRotationSetup.Insert(intQuarter, ds.Tables(0).Rows(lp)("PlayerID"), CInt(strTag), 99, "")
                                    ' Stops the scan once the slot is filled, so a player never
                                    ' takes two boxes. The box now has an Image, so later players
                                    ' skip it.
                                    Exit For
                                End If
                            End If
                        End If
                    Next
                Next

            Else

                ' Only 99 and 0 to 3 are handled. Any other intColumn leaves the form and the
                ' table unchanged in this branch.
                Select Case intColumn

                    Case 99
                        ClearPictureboxes(intColumn)
                        ds = clspPlayers.GetDataSet(mdlVariables.gguidHomeTeamID, True)
                        For lp = 0 To ds.Tables(0).Rows.Count - 1
                            strNameLine0 = ds.Tables(0).Rows(lp)("PlayerGuernseyNum") & " " & ds.Tables(0).Rows(lp)("PlayerAbbrName")
                            For Each ctrl As Control In Column99.Controls
                                If TypeOf ctrl Is PictureBox Then
                                    If CType(ctrl, PictureBox).Image Is Nothing Then
                                        strTag = ctrl.Tag
                                        If CInt(strTag) = intImageCount Then
                                            intImageCount += 1
                                            If ds.Tables(0).Rows(lp)("PlayerColour") Is System.DBNull.Value Then
                                                strColour = "Black"
                                            Else
                                                strColour = ds.Tables(0).Rows(lp)("PlayerColour")
                                            End If
                                            CType(ctrl, PictureBox).Image = DrawText(strNameLine0, 14, strColour, enumcolour.Substitution, intColumn)
                                            ' Unlike the seeding path, the insert is guarded, so
                                            ' redrawing column 99 does not add a second row for a
                                            ' player already there this quarter. A player who
                                            ' already has a row keeps its stored row number, even
                                            ' though the box it is drawn in depends only on list
                                            ' order.
                                            If clspRotationSetup.CheckPlayerOnTeam(intQuarter, 99, ds.Tables(0).Rows(lp)("PlayerID")) = False Then
                                                clspRotationSetup.Insert(intQuarter, ds.Tables(0).Rows(lp)("PlayerID"), CInt(strTag), 99, "")
                                            End If
                                            Exit For
                                        End If
                                    End If
                                End If
                            Next
                        Next

                    ' Redraws column 0 from its stored rows and renumbers them. For example, rows
                    ' stored at 1, 3 and 4 fill slots 1, 2 and 3, and are written back as rows 1,
                    ' 2 and 3, drawn in the Grey, Colour and Substitution styles.
                    Case 0
                        ClearPictureboxes(intColumn)
                        intImageCount = 1
                        ds = clspRotationSetup.GetDataSet(intQuarter, intColumn)
                        For lp = 0 To ds.Tables(0).Rows.Count - 1
                            strNameLine0 = ds.Tables(0).Rows(lp)("PlayerGuernseyNum") & " " & ds.Tables(0).Rows(lp)("PlayerAbbrName")
                            If ds.Tables(0).Rows(lp)("RotationNote") Is System.DBNull.Value Then
                                strPlayerNote = ""
                            Else
                                strPlayerNote = ds.Tables(0).Rows(lp)("RotationNote")
                            End If
                            For Each ctrl As Control In Column0.Controls
                                If TypeOf ctrl Is PictureBox Then
                                    If CType(ctrl, PictureBox).Image Is Nothing Then
                                        strTag = ctrl.Tag
                                        If CInt(strTag) = intImageCount Then
                                            intImageCount += 1
                                            If ds.Tables(0).Rows(lp)("PlayerColour") Is System.DBNull.Value Then
                                                strColour = "Black"
                                            Else
                                                strColour = ds.Tables(0).Rows(lp)("PlayerColour")
                                            End If
                                            ' The style depends only on the slot. Slot 1 is Grey,
                                            ' slot 2 is Colour and every later slot is
                                            ' Substitution. Cases 1 to 3 use the same rule.
                                            If CInt(strTag) = 1 Then
                                                CType(ctrl, PictureBox).Image = DrawText(strNameLine0, 14, strColour, enumcolour.Grey, intColumn)
                                            ElseIf CInt(strTag) = 2 Then
                                                CType(ctrl, PictureBox).Image = DrawText(strNameLine0, 14, strColour, enumcolour.Colour, intColumn)
                                            Else
                                                CType(ctrl, PictureBox).Image = DrawText(strNameLine0, 14, strColour, enumcolour.Substitution, intColumn)
                                            End If
                                            ' No need to check whether in the table or not, just update the details.
                                            If ds.Tables(0).Rows(lp)("RotationNote") Is System.DBNull.Value Then
                                                ' The slot number is written as the row, so the rows
                                                ' in the column are closed up from 1 with no gaps. A
                                                ' null note is written back as an empty string.
                                                clspRotationSetup.Update(CType(ds.Tables(0).Rows(lp)("RotationSetupID"), Guid), intQuarter, CType(ds.Tables(0).Rows(lp)("PlayerID"), Guid), CInt(strTag), intColumn, "")
                                            Else
                                                clspRotationSetup.Update(CType(ds.Tables(0).Rows(lp)("RotationSetupID"), Guid), intQuarter, CType(ds.Tables(0).Rows(lp)("PlayerID"), Guid), CInt(strTag), intColumn, ds.Tables(0).Rows(lp)("RotationNote"))
                                            End If
                                            Exit For
                                        End If
                                    End If
                                End If
                            Next
                        Next

                    ' Same as case 0, but for Column1 and the rows stored in column 1.
                    Case 1
                        ClearPictureboxes(intColumn)
                        intImageCount = 1
                        ds = clspRotationSetup.GetDataSet(intQuarter, intColumn)
                        For lp = 0 To ds.Tables(0).Rows.Count - 1
                            strNameLine0 = ds.Tables(0).Rows(lp)("PlayerGuernseyNum") & " " & ds.Tables(0).Rows(lp)("PlayerAbbrName")
                            If ds.Tables(0).Rows(lp)("RotationNote") Is System.DBNull.Value Then
                                strPlayerNote = ""
                            Else
                                strPlayerNote = ds.Tables(0).Rows(lp)("RotationNote")
                            End If
                            For Each ctrl As Control In Column1.Controls
                                If TypeOf ctrl Is PictureBox Then
                                    If CType(ctrl, PictureBox).Image Is Nothing Then
                                        strTag = ctrl.Tag
                                        If CInt(strTag) = intImageCount Then
                                            intImageCount += 1
                                            If ds.Tables(0).Rows(lp)("PlayerColour") Is System.DBNull.Value Then
                                                strColour = "Black"
                                            Else
                                                strColour = ds.Tables(0).Rows(lp)("PlayerColour")
                                            End If
                                            If CInt(strTag) = 1 Then
                                                CType(ctrl, PictureBox).Image = DrawText(strNameLine0, 14, strColour, enumcolour.Grey, intColumn)
                                            ElseIf CInt(strTag) = 2 Then
                                                CType(ctrl, PictureBox).Image = DrawText(strNameLine0, 14, strColour, enumcolour.Colour, intColumn)
                                            Else
                                                CType(ctrl, PictureBox).Image = DrawText(strNameLine0, 14, strColour, enumcolour.Substitution, intColumn)
                                            End If
                                            ' No need to check whether in the table or not, just update the details.
                                            If ds.Tables(0).Rows(lp)("RotationNote") Is System.DBNull.Value Then
                                                clspRotationSetup.Update(CType(ds.Tables(0).Rows(lp)("RotationSetupID"), Guid), intQuarter, CType(ds.Tables(0).Rows(lp)("PlayerID"), Guid), CInt(strTag), intColumn, "")
                                            Else
                                                clspRotationSetup.Update(CType(ds.Tables(0).Rows(lp)("RotationSetupID"), Guid), intQuarter, CType(ds.Tables(0).Rows(lp)("PlayerID"), Guid), CInt(strTag), intColumn, ds.Tables(0).Rows(lp)("RotationNote"))
                                            End If
                                            Exit For
                                        End If
                                    End If
                                End If
                            Next
                        Next

                    ' Same as case 0, but for Column2 and the rows stored in column 2.
                    Case 2
                        ClearPictureboxes(intColumn)
                        intImageCount = 1
                        ds = clspRotationSetup.GetDataSet(intQuarter, intColumn)
                        For lp = 0 To ds.Tables(0).Rows.Count - 1
                            strNameLine0 = ds.Tables(0).Rows(lp)("PlayerGuernseyNum") & " " & ds.Tables(0).Rows(lp)("PlayerAbbrName")
                            If ds.Tables(0).Rows(lp)("RotationNote") Is System.DBNull.Value Then
                                strPlayerNote = ""
                            Else
                                strPlayerNote = ds.Tables(0).Rows(lp)("RotationNote")
                            End If
                            For Each ctrl As Control In Column2.Controls
                                If TypeOf ctrl Is PictureBox Then
                                    If CType(ctrl, PictureBox).Image Is Nothing Then
                                        strTag = ctrl.Tag
                                        If CInt(strTag) = intImageCount Then
                                            intImageCount += 1
                                            If ds.Tables(0).Rows(lp)("PlayerColour") Is System.DBNull.Value Then
                                                strColour = "Black"
                                            Else
                                                strColour = ds.Tables(0).Rows(lp)("PlayerColour")
                                            End If
                                            If CInt(strTag) = 1 Then
                                                CType(ctrl, PictureBox).Image = DrawText(strNameLine0, 14, strColour, enumcolour.Grey, intColumn)
                                            ElseIf CInt(strTag) = 2 Then
                                                CType(ctrl, PictureBox).Image = DrawText(strNameLine0, 14, strColour, enumcolour.Colour, intColumn)
                                            Else
                                                CType(ctrl, PictureBox).Image = DrawText(strNameLine0, 14, strColour, enumcolour.Substitution, intColumn)
                                            End If
                                            ' No need to check whether in the table or not, just update the details.
                                            If ds.Tables(0).Rows(lp)("RotationNote") Is System.DBNull.Value Then
                                                clspRotationSetup.Update(CType(ds.Tables(0).Rows(lp)("RotationSetupID"), Guid), intQuarter, CType(ds.Tables(0).Rows(lp)("PlayerID"), Guid), CInt(strTag), intColumn, "")
                                            Else
                                                clspRotationSetup.Update(CType(ds.Tables(0).Rows(lp)("RotationSetupID"), Guid), intQuarter, CType(ds.Tables(0).Rows(lp)("PlayerID"), Guid), CInt(strTag), intColumn, ds.Tables(0).Rows(lp)("RotationNote"))
                                            End If
                                            Exit For
                                        End If
                                    End If
                                End If
                            Next
                        Next

                    ' Same as case 0, but for Column3 and the rows stored in column 3.
                    Case 3
                        ClearPictureboxes(intColumn)
                        intImageCount = 1
                        ds = clspRotationSetup.GetDataSet(intQuarter, intColumn)
                        For lp = 0 To ds.Tables(0).Rows.Count - 1
                            strNameLine0 = ds.Tables(0).Rows(lp)("PlayerGuernseyNum") & " " & ds.Tables(0).Rows(lp)("PlayerAbbrName")
                            If ds.Tables(0).Rows(lp)("RotationNote") Is System.DBNull.Value Then
                                strPlayerNote = ""
                            Else
                                strPlayerNote = ds.Tables(0).Rows(lp)("RotationNote")
                            End If
                            For Each ctrl As Control In Column3.Controls
                                If TypeOf ctrl Is PictureBox Then
                                    If CType(ctrl, PictureBox).Image Is Nothing Then
                                        strTag = ctrl.Tag
                                        If CInt(strTag) = intImageCount Then
                                            intImageCount += 1
                                            If ds.Tables(0).Rows(lp)("PlayerColour") Is System.DBNull.Value Then
                                                strColour = "Black"
                                            Else
                                                strColour = ds.Tables(0).Rows(lp)("PlayerColour")
                                            End If
                                            If CInt(strTag) = 1 Then
                                                CType(ctrl, PictureBox).Image = DrawText(strNameLine0, 14, strColour, enumcolour.Grey, intColumn)
                                            ElseIf CInt(strTag) = 2 Then
                                                CType(ctrl, PictureBox).Image = DrawText(strNameLine0, 14, strColour, enumcolour.Colour, intColumn)
                                            Else
                                                CType(ctrl, PictureBox).Image = DrawText(strNameLine0, 14, strColour, enumcolour.Substitution, intColumn)
                                            End If
                                            ' No need to check whether in the table or not, just update the details.
                                            If ds.Tables(0).Rows(lp)("RotationNote") Is System.DBNull.Value Then
                                                clspRotationSetup.Update(CType(ds.Tables(0).Rows(lp)("RotationSetupID"), Guid), intQuarter, CType(ds.Tables(0).Rows(lp)("PlayerID"), Guid), CInt(strTag), intColumn, "")
                                            Else
                                                clspRotationSetup.Update(CType(ds.Tables(0).Rows(lp)("RotationSetupID"), Guid), intQuarter, CType(ds.Tables(0).Rows(lp)("PlayerID"), Guid), CInt(strTag), intColumn, ds.Tables(0).Rows(lp)("RotationNote"))
                                            End If
                                            Exit For
                                        End If
                                    End If
                                End If
                            Next
                        Next

                End Select

            End If

        Catch ex As Exception

            ' Any failure stops the method at that point and is only reported. Images and database
            ' writes made before the failure are not undone.
            MessageBox.Show("LoadImagesToTempDataBase - " & ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Moves the record in the from cell to the to cell for the current quarter, then starts
    ''' tmrReloadImage so both affected columns are redrawn.
    ''' </summary>
    Private Sub UpdateLocation(ByVal intFromRow As Integer, ByVal intFromColumn As Integer, _
                                ByVal intToRow As Integer, ByVal intToColumn As Integer)

        ' tmrClick is stopped before the database writes begin. There is no Try in this method, so
        ' a failing write leaves the wait cursor showing and tmrReloadImage never started.
        tmrClick.Stop()
        Cursor.Current = Cursors.WaitCursor

        Dim gdIDFrom As New Guid

        ' The record's ID is looked up by its old cell before the update. After the update, that
        ' cell would no longer find it.
        gdIDFrom = clspRotationSetup.GetIDFromLocation(intQuarter, intFromRow, intFromColumn)
        clspRotationSetup.Update(gdIDFrom, _
                                 New SqlParameter("RotationSetupRow", intToRow), _
                                 New SqlParameter("RotationSetupColumn", intToColumn))
        ' Called after the move is stored, with the moved record's ID and both row numbers. Only
        ' the target column is passed, not the source column.
        clspRotationSetup.SortOrder(intQuarter, intToColumn, gdIDFrom, intFromRow, intToRow)

        ' Restores the cursor set by the wait cursor above, once all three database calls have
        ' returned.
        Cursor.Current = Cursors.Default

        ' Set before tmrReloadImage starts, so its tick sees the columns of this move.
        intFrom = intFromColumn
        intTo = intToColumn

        ' tmrReloadImage stays disabled from load until a move starts it here.
        tmrReloadImage.Start()

    End Sub

#End Region

#Region "Custom and Overridden Events"


#End Region

#Region "Control Events"


#End Region

#Region "Form Events"

    ''' <summary>
    ''' Stops both game clocks before the timers that drive the screen are turned off.
    ''' </summary>
    Private Sub frmRotationGameDay_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        GameTimeRemainingClockStop()
        TotalTimePlayedClockStop()

        ' The timers are not in the components container, so they would keep ticking after the
        ' form is gone when it was opened from the main window (Change Screen).
        tmrRotation.Enabled = False
        tmrPlayCall.Enabled = False
        tmrRefresh.Enabled = False

    End Sub

    ''' <summary>
    ''' Sets the form up before it is shown: image paths, labels, column visibility from the
    ''' configuration, the opposition name, the initial images and the timers.
    ''' </summary>
    Private Sub frmRotationGameDay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim strStartUpPath As String = Application.StartupPath

        ' The three image paths are built from the folder the program started in. Images are found
        ' relative to the executable, not to the current directory.
        gstrImageGreen = strStartUpPath & "/Images/GreenLrg.bmp"
        gstrImageRed = strStartUpPath & "/Images/RedLrg.bmp"
        gstrImageBlue = strStartUpPath & "/Images/BlueLrg.bmp"

        Me.Text = "Rotational Bench"

        lblColumn0.Text = ""
        lblColumn1.Text = ""
        lblColumn2.Text = ""
        lblColumn3.Text = ""
        lblQuarter.Text = ""
        lblPlay.Text = ""

        PopulateLabel()
        ' The caption and the collapsed panel must agree, because the menu handler decides which
        ' way to toggle from the caption text.
        HidePlayersListToolStripMenuItem.Text = "Show Players List"
        SplitContainer1.Panel1Collapsed = True

        ' Lets the form paint the cleared labels and the collapsed panel before the configuration
        ' reads and the image loading below.
        Application.DoEvents()

        ' enable column 0
        If clspConfigurations.GetValue("RotationEnableColumn0") = True Then
            ' Setting Checked raises chkEnableColumn0_CheckedChanged if it changes the box's
            ' state. That handler sets the same visibility and writes the same value back to the
            ' configuration. The same holds for columns 1 to 3 below.
            chkEnableColumn0.Checked = True
            Column0.Enabled = True
            Column0.Visible = True
        Else
            chkEnableColumn0.Checked = False
            Column0.Enabled = False
            Column0.Visible = False
        End If

        ' enable column 1
        If clspConfigurations.GetValue("RotationEnableColumn1") = True Then
            chkEnableColumn1.Checked = True
            Column1.Enabled = True
            Column1.Visible = True
        Else
            chkEnableColumn1.Checked = False
            Column1.Enabled = False
            Column1.Visible = False
        End If

        ' enable column 2
        If clspConfigurations.GetValue("RotationEnableColumn2") = True Then
            chkEnableColumn2.Checked = True
            Column2.Enabled = True
            Column2.Visible = True
        Else
            chkEnableColumn2.Checked = False
            Column2.Enabled = False
            Column2.Visible = False
        End If

        ' enable column 3
        If clspConfigurations.GetValue("RotationEnableColumn3") = True Then
            chkEnableColumn3.Checked = True
            Column3.Enabled = True
            Column3.Visible = True
        Else
            chkEnableColumn3.Checked = False
            Column3.Enabled = False
            Column3.Visible = False
        End If

        ' Load the opposition name.
        strOppoTeam = clspClubs.GetClubName(clspGameDay.GetOppositionID(mdlVariables.gguidHomeTeamID))

        ' Shows the wait cursor only for the length of the InitialisePictureImages call.
        Cursor.Current = Cursors.WaitCursor

        InitialisePictureImages()

        Cursor.Current = Cursors.Default

        ' 50 ms ticks once a move has started tmrReloadImage.
        tmrReloadImage.Interval = 50
        tmrReloadImage.Enabled = False

        ' tmrClick starts disabled, and UpdateLocation stops it before each move is written.
        tmrClick.Interval = 500
        tmrClick.Enabled = False

        ' tmrPlayCall ticks every second from the moment the form has loaded.
        tmrPlayCall.Interval = 1000
        tmrPlayCall.Enabled = True

        ' tmrRotation ticks every half second from load.
        tmrRotation.Interval = 500
        tmrRotation.Enabled = True

        ' tmrFlashing is set to one second but stays disabled at load.
        tmrFlashing.Interval = 1000
        tmrFlashing.Enabled = False

        ' 300000 ms is five minutes. tmrRefresh is disabled at load.
        tmrRefresh.Interval = 300000
        tmrRefresh.Enabled = False

    End Sub

    Private Sub btnRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefresh.Click

        RefreshPictures()

    End Sub

    ''' <summary>
    ''' Shows or hides column 0 and saves the choice as "True" or "False" through CStr. Load
    ''' compares that saved value with True on the next start.
    ''' </summary>
    Private Sub chkEnableColumn0_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkEnableColumn0.CheckedChanged
        If chkEnableColumn0.Checked = True Then
            Column0.Enabled = True
            Column0.Visible = True
        Else
            Column0.Enabled = False
            Column0.Visible = False
        End If
        clspConfigurations.Update("RotationEnableColumn0", CStr(chkEnableColumn0.Checked), "Enable column 0 rotation screen")
    End Sub

    ''' <summary>
    ''' Same as column 0, for column 1 and the RotationEnableColumn1 setting.
    ''' </summary>
    Private Sub chkEnableColumn1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkEnableColumn1.CheckedChanged
        If chkEnableColumn1.Checked = True Then
            Column1.Enabled = True
            Column1.Visible = True
        Else
            Column1.Enabled = False
            Column1.Visible = False
        End If
        clspConfigurations.Update("RotationEnableColumn1", CStr(chkEnableColumn1.Checked), "Enable column 1 rotation screen")
    End Sub

    ''' <summary>
    ''' Same as column 0, for column 2 and the RotationEnableColumn2 setting.
    ''' </summary>
    Private Sub chkEnableColumn2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkEnableColumn2.CheckedChanged
        If chkEnableColumn2.Checked = True Then
            Column2.Enabled = True
            Column2.Visible = True
        Else
            Column2.Enabled = False
            Column2.Visible = False
        End If
        clspConfigurations.Update("RotationEnableColumn2", CStr(chkEnableColumn2.Checked), "Enable column 2 rotation screen")
    End Sub

    ''' <summary>
    ''' Same as column 0, for column 3 and the RotationEnableColumn3 setting.
    ''' </summary>
    Private Sub chkEnableColumn3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkEnableColumn3.CheckedChanged
        If chkEnableColumn3.Checked = True Then
            Column3.Enabled = True
            Column3.Visible = True
        Else
            Column3.Enabled = False
            Column3.Visible = False
        End If
        clspConfigurations.Update("RotationEnableColumn3", CStr(chkEnableColumn3.Checked), "Enable column 3 rotation screen")
    End Sub

    Private Sub HidePlayersListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HidePlayersListToolStripMenuItem.Click

        ' The caption doubles as the toggle state. Load starts the list collapsed with "Show
        ' Players List".
        If HidePlayersListToolStripMenuItem.Text = "Show Players List" Then
            Me.HidePlayersListToolStripMenuItem.Text = "Hide Players List"
            Me.SplitContainer1.Panel1Collapsed = False
            ' Lets the split container lay itself out again straight away, so the list appears
            ' before the handler returns.
            System.Windows.Forms.Application.DoEvents()
        Else
            Me.HidePlayersListToolStripMenuItem.Text = "Show Players List"
            Me.SplitContainer1.Panel1Collapsed = True
            System.Windows.Forms.Application.DoEvents()
        End If

    End Sub

    Private Sub AdminToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdminToolStripMenuItem.Click

        ' The mirror of frmParent's Viewer item: the mode is saved and, on a viewer running by
        ' itself, gblnRestart is set before Close, so Sub Main starts the main window again. A
        ' viewer opened from the main window (Change Screen) only closes.
        Call clsAppConfigSettings.WriteSetting("Mode", "Admin")

        ' A form with no FormParent is taken to be a viewer running by itself. Only then is
        ' gblnRestart set.
        If FormParent Is Nothing Then gblnRestart = True
        Me.Close()

    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click

        Me.Close()

    End Sub

#End Region

End Class
