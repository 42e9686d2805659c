' Redraws one column of the rotation setup grid from stored data and writes each player's slot
' back, so the screen and the rotation table agree. The first call for a quarter always seeds
' column 99 from the home team's player list and inserts one rotation row per placed player. Later
' calls rebuild the column asked for: 99 comes from the player list again, and 0 to 4 come from
' the rows already stored for that column. Each player is matched to the empty picture box whose
' numeric Tag equals a running slot counter, drawn as an image by DrawText, and saved with that
' slot. Afterwards the Synch configuration value is set to the column number unless it holds 22,
' and any exception is shown in a message box.
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports System.Drawing
Imports System.Drawing.Drawing2D

Partial Public Class frmRotationSetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' intColumn picks the column to rebuild, but only when column 99 already has data for
    ''' intQuarter; otherwise column 99 is seeded whatever intColumn is. Values other than 99 and 0
    ''' to 4 redraw nothing yet still reach the Synch update. The method depends on form-level
    ''' intQuarter, gguidHomeTeamID and strPlayerNote, and on the panels Column99 and Column0 to
    ''' Column4 holding picture boxes whose Tag holds a whole slot number.
    ''' </summary>
    Private Sub LoadImagesToTempDataBase(ByVal intColumn As Integer)

        ' Running slot number. Each placed player takes the picture box tagged with this value and
        ' then moves the counter on, so slots fill in tag order no matter how many rows the data
        ' set holds.
        Dim intRow As Integer = 1
        ' Reused by every branch: the player list for column 99, or that column's stored rotation
        ' rows for 0 to 4.
        Dim dsData As DataSet
        Dim intLoop As Integer
        Dim strNameLine0 As String
        Dim strColour As String
        Dim strTag As String
        Dim ctl As Control
        ' Filled from CheckRowTwo in columns 0 to 4. While it is False, the counter jumps over
        ' slot 2.
        Dim bolRowTwo As Boolean = False

        Try

            ' No column 99 data exists for this quarter yet, so the seeding path runs instead of
            ' the Select Case.
            If clspRotationSetup.CheckDataInTable(intQuarter, 99) = False Then

                Call ClearPictureboxes(99)

                ' Rows are read through the columns PlayerGuernseyNum, PlayerAbbrName,
                ' PlayerColour and PlayerID.
                dsData = clspPlayers.GetDataSet(gguidHomeTeamID, True)

                For intLoop = 0 To dsData.Tables(0).Rows.Count() - 1

                    ' The label is the guernsey number, one space, and the abbreviated name; for
                    ' example 7 and "Ab" give "7 Ab".
                    strNameLine0 = dsData.Tables(0).Rows(intLoop).Item("PlayerGuernseyNum") & " " & dsData.Tables(0).Rows(intLoop).Item("PlayerAbbrName")

                    ' A box is chosen only when its Tag equals intRow, so the order of the
                    ' Controls collection does not decide the slot. If no box carries that tag,
                    ' the counter does not move, so this player and every later one is neither
                    ' drawn nor inserted.
                    For Each ctl In Me.Column99.Controls
                        If TypeOf (ctl) Is PictureBox Then
                            'If found player then...
                            If DirectCast(ctl, PictureBox).Image Is Nothing Then
                                'Set the picture name
                                strTag = DirectCast(ctl, PictureBox).Tag
                                'Now loop through looking for a guernsey no match
                                If CInt(strTag) = intRow Then
                                    ' The counter is advanced before drawing so that the next
                                    ' player looks for the next tag. Three players land in tags 1,
                                    ' 2 and 3.
                                    intRow = intRow + 1

                                    ' A null colour falls back to the text "Black", so DrawText
                                    ' always gets a colour name.
                                    If dsData.Tables(0).Rows(intLoop).Item("PlayerColour") Is DBNull.Value Then
                                        strColour = "Black"
                                    Else
                                        strColour = dsData.Tables(0).Rows(intLoop).Item("PlayerColour")
                                    End If

                                    ' Every seeded name is drawn in the Substitution style with
                                    ' False as the fifth argument, while columns 0 to 4 pass True.
                                    ' The column number passed in is intColumn, not 99.
                                    DirectCast(ctl, PictureBox).Image = DrawText(strNameLine0, 12, strColour, enumcolour.Substitution, False, intColumn)

                                    ' Creates one rotation row for this quarter in column 99 with
                                    ' the player's slot and an empty note. These are the rows the
                                    ' Else branch later checks through CheckPlayerOnTeam.
                                    Call clspRotationSetup.Insert(intQuarter, dsData.Tables(0).Rows(intLoop).Item("PlayerID"), CInt(strTag), 99, "")

                                    ' Leaves only the inner control scan, so one player fills
                                    ' exactly one slot and the outer loop moves on to the next
                                    ' player.
                                    Exit For

                                End If
                            End If
                        End If
                    Next

                Next

            Else

                ' Only 99 and 0 through 4 have cases. Any other value skips straight to the Synch
                ' update.
                Select Case intColumn

                    Case 99

                        ' Rebuilds column 99 from the full player list with the same matching as
                        ' the seeding path, so its slots follow the player list order, not stored
                        ' positions.
                        Call ClearPictureboxes(intColumn)

                        dsData = clspPlayers.GetDataSet(gguidHomeTeamID, True)

                        For intLoop = 0 To dsData.Tables(0).Rows.Count() - 1

                            strNameLine0 = dsData.Tables(0).Rows(intLoop).Item("PlayerGuernseyNum") & " " & dsData.Tables(0).Rows(intLoop).Item("PlayerAbbrName")

                            For Each ctl In Me.Column99.Controls
                                If TypeOf (ctl) Is PictureBox Then
                                    'If found player then...
                                    If DirectCast(ctl, PictureBox).Image Is Nothing Then
                                        'Set the picture name
                                        strTag = DirectCast(ctl, PictureBox).Tag
                                        'Now loop through looking for a guernsey no match
                                        If CInt(strTag) = intRow Then
                                            ' The counter steps by one, so seeding and reloading
                                            ' column 99 give identical tags for the same player
                                            ' list.
                                            intRow = intRow + 1

                                            If dsData.Tables(0).Rows(intLoop).Item("PlayerColour") Is DBNull.Value Then
                                                strColour = "Black"
                                            Else
                                                strColour = dsData.Tables(0).Rows(intLoop).Item("PlayerColour")
                                            End If

                                            DirectCast(ctl, PictureBox).Image = DrawText(strNameLine0, 12, strColour, enumcolour.Substitution, False, intColumn)

                                            ' Unlike the seeding path, a player already stored in
                                            ' column 99 for this quarter is not inserted again, so
                                            ' repeated loads do not add duplicate rows. The
                                            ' existing row's slot is not rewritten either.
                                            If clspRotationSetup.CheckPlayerOnTeam(intQuarter, 99, dsData.Tables(0).Rows(intLoop).Item("PlayerID")) = False Then
                                                Call clspRotationSetup.Insert(intQuarter, dsData.Tables(0).Rows(intLoop).Item("PlayerID"), CInt(strTag), 99, "")
                                            End If

                                            Exit For

                                        End If
                                    End If
                                End If
                            Next

                        Next

                    ' Columns 0 to 4 are rebuilt from their own stored rotation rows instead of
                    ' the player list. Each row is renumbered to the slot where it lands, which
                    ' closes gaps left in the stored slot numbers.
                    Case 0
                        Call ClearPictureboxes(intColumn)
                        intRow = 1
                        ' Asked per load, so whether slot 2 is open can change between calls for
                        ' the same column.
                        bolRowTwo = CheckRowTwo(0)

                        ' These rows also carry RotationSetupID and RotationNote, which the Update
                        ' call below needs alongside the player fields.
                        dsData = clspRotationSetup.GetDataSet(intQuarter, intColumn)

                        For intLoop = 0 To dsData.Tables(0).Rows.Count() - 1

                            'Set the first name line up
                            strNameLine0 = dsData.Tables(0).Rows(intLoop).Item("PlayerGuernseyNum") & " " & dsData.Tables(0).Rows(intLoop).Item("PlayerAbbrName")
                            ' strPlayerNote is form-level and is overwritten for every row. After
                            ' the loop it holds the last row's note, or an empty string if that
                            ' note was null.
                            If dsData.Tables(0).Rows(intLoop).Item("RotationNote") Is DBNull.Value Then
                                strPlayerNote = ""
                            Else
                                strPlayerNote = dsData.Tables(0).Rows(intLoop).Item("RotationNote")
                            End If

                            ' Only the Column0 panel is scanned; other panels keep their images.
                            For Each ctl In Me.Column0.Controls
                                If TypeOf (ctl) Is PictureBox Then
                                    'If found player then...
                                    If DirectCast(ctl, PictureBox).Image Is Nothing Then
                                        'Set the picture name
                                        strTag = DirectCast(ctl, PictureBox).Tag
                                        'Now loop through looking for a guernsey no match
                                        If CInt(strTag) = intRow Then

                                            ' Slot step. With row two allowed, the counter goes 1,
                                            ' 2, 3. Otherwise it jumps from 1 to 3, so three rows
                                            ' land in tags 1, 3 and 4 and the box tagged 2 stays
                                            ' empty.
                                            If bolRowTwo = True Then

                                                intRow = intRow + 1

                                            Else

                                                ' Only the first step jumps by two; every later step
                                                ' is one, so only slot 2 is ever skipped.
                                                If intRow = 1 Then
                                                    intRow = intRow + 2
                                                Else
                                                    intRow = intRow + 1
                                                End If

                                            End If

                                            If dsData.Tables(0).Rows(intLoop).Item("PlayerColour") Is DBNull.Value Then
                                                strColour = "Black"
                                            Else
                                                strColour = dsData.Tables(0).Rows(intLoop).Item("PlayerColour")
                                            End If

                                            ' The style comes from the slot, not the player: tag 1
                                            ' is drawn Grey, tag 2 Colour, and every other tag
                                            ' Substitution. A player moved into slot 1 therefore
                                            ' changes appearance.
                                            If CInt(strTag) = 1 Then
                                                DirectCast(ctl, PictureBox).Image = DrawText(strNameLine0, 12, strColour, enumcolour.Grey, True, intColumn)
                                            ElseIf CInt(strTag) = 2 Then
                                                DirectCast(ctl, PictureBox).Image = DrawText(strNameLine0, 12, strColour, enumcolour.Colour, True, intColumn)
                                            Else
                                                DirectCast(ctl, PictureBox).Image = DrawText(strNameLine0, 12, strColour, enumcolour.Substitution, True, intColumn)
                                            End If

                                            ' Writes the new slot back to the existing row by its
                                            ' RotationSetupID. A null note is stored as an empty
                                            ' string and any other note is passed back unchanged.
                                            If dsData.Tables(0).Rows(intLoop).Item("RotationNote") Is DBNull.Value Then
                                                Call clspRotationSetup.Update(dsData.Tables(0).Rows(intLoop).Item("RotationSetupID"), intQuarter, dsData.Tables(0).Rows(intLoop).Item("PlayerID"), CInt(strTag), intColumn, "")
                                            Else
                                                Call clspRotationSetup.Update(dsData.Tables(0).Rows(intLoop).Item("RotationSetupID"), intQuarter, dsData.Tables(0).Rows(intLoop).Item("PlayerID"), CInt(strTag), intColumn, dsData.Tables(0).Rows(intLoop).Item("RotationNote"))
                                            End If

                                            ' Stops the control scan once the row is placed, so
                                            ' the next row searches for the next tag.
                                            Exit For

                                        End If
                                    End If
                                End If
                            Next

                        Next

                    ' Column 1 repeats the column 0 steps against the Column1 panel and its own
                    ' stored rows. A change to the slot or style rules has to be made in every one
                    ' of the five cases to keep them alike.
                    Case 1
                        Call ClearPictureboxes(intColumn)
                        intRow = 1
                        ' Each column asks CheckRowTwo separately, so slot 2 may be open in one
                        ' column and skipped in another.
                        bolRowTwo = CheckRowTwo(1)

                        dsData = clspRotationSetup.GetDataSet(intQuarter, intColumn)

                        For intLoop = 0 To dsData.Tables(0).Rows.Count() - 1

                            'Set the first name line up
                            strNameLine0 = dsData.Tables(0).Rows(intLoop).Item("PlayerGuernseyNum") & " " & dsData.Tables(0).Rows(intLoop).Item("PlayerAbbrName")
                            If dsData.Tables(0).Rows(intLoop).Item("RotationNote") Is DBNull.Value Then
                                strPlayerNote = ""
                            Else
                                strPlayerNote = dsData.Tables(0).Rows(intLoop).Item("RotationNote")
                            End If

                            ' The search covers only Column1; a missing tag there leaves the
                            ' remaining rows of this column unplaced and unsaved.
                            For Each ctl In Me.Column1.Controls
                                If TypeOf (ctl) Is PictureBox Then
                                    'If found player then...
                                    If DirectCast(ctl, PictureBox).Image Is Nothing Then
                                        'Set the picture name
                                        strTag = DirectCast(ctl, PictureBox).Tag
                                        'Now loop through looking for a guernsey no match
                                        If CInt(strTag) = intRow Then

                                            If bolRowTwo = True Then

                                                intRow = intRow + 1

                                            Else

                                                If intRow = 1 Then
                                                    ' With row two blocked, the first row in tag 1 moves
                                                    ' the counter to 3; the second row then takes tag 3.
                                                    intRow = intRow + 2
                                                Else
                                                    intRow = intRow + 1
                                                End If

                                            End If

                                            If dsData.Tables(0).Rows(intLoop).Item("PlayerColour") Is DBNull.Value Then
                                                strColour = "Black"
                                            Else
                                                strColour = dsData.Tables(0).Rows(intLoop).Item("PlayerColour")
                                            End If

                                            If CInt(strTag) = 1 Then
                                                DirectCast(ctl, PictureBox).Image = DrawText(strNameLine0, 12, strColour, enumcolour.Grey, True, intColumn)
                                            ElseIf CInt(strTag) = 2 Then
                                                DirectCast(ctl, PictureBox).Image = DrawText(strNameLine0, 12, strColour, enumcolour.Colour, True, intColumn)
                                            Else
                                                DirectCast(ctl, PictureBox).Image = DrawText(strNameLine0, 12, strColour, enumcolour.Substitution, True, intColumn)
                                            End If

                                            ' The row keeps its RotationSetupID, quarter, player
                                            ' and note; only the slot and column values come from
                                            ' this pass.
                                            If dsData.Tables(0).Rows(intLoop).Item("RotationNote") Is DBNull.Value Then
                                                Call clspRotationSetup.Update(dsData.Tables(0).Rows(intLoop).Item("RotationSetupID"), intQuarter, dsData.Tables(0).Rows(intLoop).Item("PlayerID"), CInt(strTag), intColumn, "")
                                            Else
                                                Call clspRotationSetup.Update(dsData.Tables(0).Rows(intLoop).Item("RotationSetupID"), intQuarter, dsData.Tables(0).Rows(intLoop).Item("PlayerID"), CInt(strTag), intColumn, dsData.Tables(0).Rows(intLoop).Item("RotationNote"))
                                            End If

                                            Exit For

                                        End If
                                    End If
                                End If
                            Next

                        Next

                    ' Column 2 follows the same steps with the Column2 panel.
                    Case 2
                        Call ClearPictureboxes(intColumn)
                        intRow = 1
                        bolRowTwo = CheckRowTwo(2)

                        ' An empty data set leaves the column cleared and writes nothing back.
                        dsData = clspRotationSetup.GetDataSet(intQuarter, intColumn)

                        For intLoop = 0 To dsData.Tables(0).Rows.Count() - 1

                            'Set the first name line up
                            strNameLine0 = dsData.Tables(0).Rows(intLoop).Item("PlayerGuernseyNum") & " " & dsData.Tables(0).Rows(intLoop).Item("PlayerAbbrName")
                            If dsData.Tables(0).Rows(intLoop).Item("RotationNote") Is DBNull.Value Then
                                strPlayerNote = ""
                            Else
                                strPlayerNote = dsData.Tables(0).Rows(intLoop).Item("RotationNote")
                            End If

                            ' Only picture boxes are considered; other controls in the panel are
                            ' passed over.
                            For Each ctl In Me.Column2.Controls
                                If TypeOf (ctl) Is PictureBox Then
                                    'If found player then...
                                    If DirectCast(ctl, PictureBox).Image Is Nothing Then
                                        'Set the picture name
                                        strTag = DirectCast(ctl, PictureBox).Tag
                                        'Now loop through looking for a guernsey no match
                                        If CInt(strTag) = intRow Then

                                            If bolRowTwo = True Then

                                                intRow = intRow + 1

                                            Else

                                                If intRow = 1 Then
                                                    intRow = intRow + 2
                                                Else
                                                    intRow = intRow + 1
                                                End If

                                            End If

                                            If dsData.Tables(0).Rows(intLoop).Item("PlayerColour") Is DBNull.Value Then
                                                strColour = "Black"
                                            Else
                                                strColour = dsData.Tables(0).Rows(intLoop).Item("PlayerColour")
                                            End If

                                            ' The same slot-to-style mapping as the other columns,
                                            ' so tags 1 and 2 look alike across all five.
                                            If CInt(strTag) = 1 Then
                                                DirectCast(ctl, PictureBox).Image = DrawText(strNameLine0, 12, strColour, enumcolour.Grey, True, intColumn)
                                            ElseIf CInt(strTag) = 2 Then
                                                DirectCast(ctl, PictureBox).Image = DrawText(strNameLine0, 12, strColour, enumcolour.Colour, True, intColumn)
                                            Else
                                                DirectCast(ctl, PictureBox).Image = DrawText(strNameLine0, 12, strColour, enumcolour.Substitution, True, intColumn)
                                            End If

                                            If dsData.Tables(0).Rows(intLoop).Item("RotationNote") Is DBNull.Value Then
                                                Call clspRotationSetup.Update(dsData.Tables(0).Rows(intLoop).Item("RotationSetupID"), intQuarter, dsData.Tables(0).Rows(intLoop).Item("PlayerID"), CInt(strTag), intColumn, "")
                                            Else
                                                Call clspRotationSetup.Update(dsData.Tables(0).Rows(intLoop).Item("RotationSetupID"), intQuarter, dsData.Tables(0).Rows(intLoop).Item("PlayerID"), CInt(strTag), intColumn, dsData.Tables(0).Rows(intLoop).Item("RotationNote"))
                                            End If

                                            Exit For

                                        End If
                                    End If
                                End If
                            Next

                        Next

                    ' Column 3 follows the same steps with the Column3 panel.
                    Case 3
                        Call ClearPictureboxes(intColumn)
                        intRow = 1
                        bolRowTwo = CheckRowTwo(3)

                        dsData = clspRotationSetup.GetDataSet(intQuarter, intColumn)

                        For intLoop = 0 To dsData.Tables(0).Rows.Count() - 1

                            'Set the first name line up
                            strNameLine0 = dsData.Tables(0).Rows(intLoop).Item("PlayerGuernseyNum") & " " & dsData.Tables(0).Rows(intLoop).Item("PlayerAbbrName")
                            If dsData.Tables(0).Rows(intLoop).Item("RotationNote") Is DBNull.Value Then
                                strPlayerNote = ""
                            Else
                                strPlayerNote = dsData.Tables(0).Rows(intLoop).Item("RotationNote")
                            End If

                            ' Only boxes still without an image are candidates, so a box filled
                            ' earlier in this pass is never given a second player.
                            For Each ctl In Me.Column3.Controls
                                If TypeOf (ctl) Is PictureBox Then
                                    'If found player then...
                                    If DirectCast(ctl, PictureBox).Image Is Nothing Then
                                        'Set the picture name
                                        strTag = DirectCast(ctl, PictureBox).Tag
                                        'Now loop through looking for a guernsey no match
                                        If CInt(strTag) = intRow Then

                                            If bolRowTwo = True Then

                                                intRow = intRow + 1

                                            Else

                                                If intRow = 1 Then
                                                    intRow = intRow + 2
                                                Else
                                                    intRow = intRow + 1
                                                End If

                                            End If

                                            ' A null colour again defaults to "Black", so rows
                                            ' without a colour still draw.
                                            If dsData.Tables(0).Rows(intLoop).Item("PlayerColour") Is DBNull.Value Then
                                                strColour = "Black"
                                            Else
                                                strColour = dsData.Tables(0).Rows(intLoop).Item("PlayerColour")
                                            End If

                                            If CInt(strTag) = 1 Then
                                                DirectCast(ctl, PictureBox).Image = DrawText(strNameLine0, 12, strColour, enumcolour.Grey, True, intColumn)
                                            ElseIf CInt(strTag) = 2 Then
                                                DirectCast(ctl, PictureBox).Image = DrawText(strNameLine0, 12, strColour, enumcolour.Colour, True, intColumn)
                                            Else
                                                DirectCast(ctl, PictureBox).Image = DrawText(strNameLine0, 12, strColour, enumcolour.Substitution, True, intColumn)
                                            End If

                                            If dsData.Tables(0).Rows(intLoop).Item("RotationNote") Is DBNull.Value Then
                                                Call clspRotationSetup.Update(dsData.Tables(0).Rows(intLoop).Item("RotationSetupID"), intQuarter, dsData.Tables(0).Rows(intLoop).Item("PlayerID"), CInt(strTag), intColumn, "")
                                            Else
                                                Call clspRotationSetup.Update(dsData.Tables(0).Rows(intLoop).Item("RotationSetupID"), intQuarter, dsData.Tables(0).Rows(intLoop).Item("PlayerID"), CInt(strTag), intColumn, dsData.Tables(0).Rows(intLoop).Item("RotationNote"))
                                            End If

                                            Exit For

                                        End If
                                    End If
                                End If
                            Next

                        Next

                    ' Column 4 follows the same steps with the Column4 panel and is the last
                    ' column with a case.
                    Case 4
                        Call ClearPictureboxes(intColumn)
                        intRow = 1
                        bolRowTwo = CheckRowTwo(4)

                        dsData = clspRotationSetup.GetDataSet(intQuarter, intColumn)

                        For intLoop = 0 To dsData.Tables(0).Rows.Count() - 1

                            'Set the first name line up
                            strNameLine0 = dsData.Tables(0).Rows(intLoop).Item("PlayerGuernseyNum") & " " & dsData.Tables(0).Rows(intLoop).Item("PlayerAbbrName")
                            If dsData.Tables(0).Rows(intLoop).Item("RotationNote") Is DBNull.Value Then
                                strPlayerNote = ""
                            Else
                                strPlayerNote = dsData.Tables(0).Rows(intLoop).Item("RotationNote")
                            End If

                            For Each ctl In Me.Column4.Controls
                                If TypeOf (ctl) Is PictureBox Then
                                    'If found player then...
                                    If DirectCast(ctl, PictureBox).Image Is Nothing Then
                                        'Set the picture name
                                        strTag = DirectCast(ctl, PictureBox).Tag
                                        'Now loop through looking for a guernsey no match
                                        If CInt(strTag) = intRow Then

                                            ' Same step rule as the other columns: a blocked row
                                            ' two sends the first step from 1 to 3.
                                            If bolRowTwo = True Then

                                                intRow = intRow + 1

                                            Else

                                                If intRow = 1 Then
                                                    intRow = intRow + 2
                                                Else
                                                    intRow = intRow + 1
                                                End If

                                            End If

                                            If dsData.Tables(0).Rows(intLoop).Item("PlayerColour") Is DBNull.Value Then
                                                strColour = "Black"
                                            Else
                                                strColour = dsData.Tables(0).Rows(intLoop).Item("PlayerColour")
                                            End If

                                            If CInt(strTag) = 1 Then
                                                DirectCast(ctl, PictureBox).Image = DrawText(strNameLine0, 12, strColour, enumcolour.Grey, True, intColumn)
                                            ElseIf CInt(strTag) = 2 Then
                                                DirectCast(ctl, PictureBox).Image = DrawText(strNameLine0, 12, strColour, enumcolour.Colour, True, intColumn)
                                            Else
                                                DirectCast(ctl, PictureBox).Image = DrawText(strNameLine0, 12, strColour, enumcolour.Substitution, True, intColumn)
                                            End If

                                            ' Even a row whose slot is unchanged is written back,
                                            ' so every placed row is updated on every load.
                                            If dsData.Tables(0).Rows(intLoop).Item("RotationNote") Is DBNull.Value Then
                                                Call clspRotationSetup.Update(dsData.Tables(0).Rows(intLoop).Item("RotationSetupID"), intQuarter, dsData.Tables(0).Rows(intLoop).Item("PlayerID"), CInt(strTag), intColumn, "")
                                            Else
                                                Call clspRotationSetup.Update(dsData.Tables(0).Rows(intLoop).Item("RotationSetupID"), intQuarter, dsData.Tables(0).Rows(intLoop).Item("PlayerID"), CInt(strTag), intColumn, dsData.Tables(0).Rows(intLoop).Item("RotationNote"))
                                            End If

                                            Exit For

                                        End If
                                    End If
                                End If
                            Next

                        Next

                End Select

            End If

            ' Stores the column just loaded as text unless the stored value is 22, in which case
            ' it is left alone; for example, loading column 3 with a stored value of 0 writes "3".
            ' A stored value that CDbl cannot convert raises an error, which the handler below
            ' reports.
            If CDbl(clspConfigurations.GetValue("Synch")) <> 22 Then
                Call clspConfigurations.Update("Synch", CStr(intColumn), "Synch bit")
            End If

        Catch ex As Exception
            ' Any failure, whether in data access, a non-numeric Tag in CInt, or drawing, ends the
            ' load at that point and is reported with the method name as a prefix. Images and rows
            ' handled before the failure are not undone here.
            MessageBox.Show("LoadImagesToTempDataBase - " & ex.Message)
        End Try

    End Sub

End Class
