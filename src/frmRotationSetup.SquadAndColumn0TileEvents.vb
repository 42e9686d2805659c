Option Strict Off
Option Explicit On

Imports System.Drawing
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Partial Public Class frmRotationSetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts a drag from team pool slot 35 on the first move after a press has set m_MouseIsDown.
    ''' The image is only the drag payload. The slot that receives the drop reads the source from
    ''' strFromLocation, which the arming press wrote as "row,column".
    ''' </summary>
    Private Sub picTeamPlayer035_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer035.MouseMove
        Try
            ' An empty slot never starts a drag, so a picture with no image can't become the
            ' source of a move.
            If picTeamPlayer035.Image IsNot Nothing Then
                If m_MouseIsDown Then
                    ' DoDragDrop blocks until the drop ends, so the target's DragDrop handler and
                    ' UpdateLocation have already run when the flag is cleared below.
                    m_MouseIsDown = False
                    ' Both Copy and Move are allowed, so either effect picked by the target's
                    ' DragEnter is accepted. If the target picks None instead, the drop is refused
                    ' and its DragDrop handler does not run.
                    picTeamPlayer035.DoDragDrop(picTeamPlayer035.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            ' Cleared on every move, whether or not a drag started. So only the first move after a
            ' press can start a drag. A press followed by any move is no longer counted as a click
            ' by the MouseUp handlers.
            m_MouseIsDown = False
        Catch Ex As Exception
            ' The handler name is put in front of the exception text, so the message shows which
            ' slot and which event failed.
            MessageBox.Show("picTeamPlayer035_MouseMove -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when a drag enters slot 35 and sets the cursor from the data type and the keys held at
    ''' that moment.
    ''' </summary>
    Private Sub picTeamPlayer035_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer035.DragEnter
        Try
            ' Only bitmap data is accepted, and drags started here carry the slot's Image. The
            ' move itself is read from strFromLocation, not from this data.
            If e.Data.GetDataPresent(GetType(Bitmap)) = True Then
                ' KeyState 9 is the left button bit (1) plus the Ctrl bit (8), so a Ctrl-drag
                ' shows the copy cursor. Any other key combination shows a move.
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            Else
                ' Any non-bitmap data gets None, for example files dragged in from outside the
                ' form. No drop is allowed for it, so UpdateLocation is never reached with such
                ' data.
                e.Effect = DragDropEffects.None
            End If

        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer035_DragEnter -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Moves whichever player was picked up onto team pool slot 35. The effect chosen in DragEnter
    ''' is not read here. The decision is made again from KeyState at the moment of the drop.
    ''' </summary>
    Private Sub picTeamPlayer035_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer035.DragDrop
        Try

            ' KeyState 8 is the Ctrl bit with no mouse button bit, as it is when the button is
            ' released with Ctrl held. Such a drop changes nothing; any other drop moves the
            ' player.
            If e.KeyState <> 8 Then
                ' Example: a player picked up from picNext001 left strFromLocation as "2,0". This
                ' splits into "2" and "0", which are passed on as strings with the target 35, 99.
                Dim arrItem As String()
                ' The source slot comes from the last MouseDown, not from the dropped data. If no
                ' slot has been picked up, strFromLocation is empty and Split returns one element.
                ' arrItem(1) then throws and the Catch shows the message.
                arrItem = Split(strFromLocation, ",")

                ' Arguments run source row, source column, target row, target column. Team pool
                ' slots use rows 35 to 38 with column 99. Dropping a slot onto itself passes the
                ' same pair twice.
                UpdateLocation(arrItem(0), arrItem(1), 35, 99)
            End If

        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer035_DragDrop -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the bench, next-up and playing slots, this handler does not check the button, so a
    ''' right press on a team pool image also arms a drag.
    ''' </summary>
    Private Sub picTeamPlayer036_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer036.MouseDown
        ' Arms a drag from team pool slot 36 and records it as the source for whichever slot's
        ' DragDrop handler receives the drop.
        Try
            If picTeamPlayer036.Image IsNot Nothing Then
                ' Read and cleared by the next MouseMove, which turns this press into a drag.
                m_MouseIsDown = True
                ' The "row,column" text form matches what every DragDrop handler here splits on
                ' the comma. A press on an empty slot leaves the previous value in place.
                strFromLocation = "36,99"
            End If
        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer036_MouseDown -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same drag start as slot 35. With strFromLocation set to "36,99" by the press, a drop on
    ''' another slot moves this player there.
    ''' </summary>
    Private Sub picTeamPlayer036_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer036.MouseMove
        Try
            If picTeamPlayer036.Image IsNot Nothing Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    ' The call blocks until the drop ends, and the target's UpdateLocation call
                    ' runs inside it.
                    picTeamPlayer036.DoDragDrop(picTeamPlayer036.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer036_MouseMove -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same Bitmap check and Ctrl test as slot 35, so every slot in this form shows the same cursor
    ''' for the same keys.
    ''' </summary>
    Private Sub picTeamPlayer036_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer036.DragEnter
        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) = True Then
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            Else
                e.Effect = DragDropEffects.None
            End If

        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer036_DragEnter -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drop onto team pool slot 36. Example: a player picked up from picPlayer002 has
    ''' strFromLocation "4,0", so this calls UpdateLocation with "4", "0", 36, 99.
    ''' </summary>
    Private Sub picTeamPlayer036_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer036.DragDrop
        Try
            If e.KeyState <> 8 Then
                Dim arrItem As String()
                ' The source is whatever slot was pressed last with an image. It may be a team
                ' pool slot, so moves between two pool rows pass column 99 on both sides.
                arrItem = Split(strFromLocation, ",")

                UpdateLocation(arrItem(0), arrItem(1), 36, 99)
            End If
        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer036_DragDrop -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Arms a drag from team pool slot 37. As for slot 36, any mouse button arms it.
    ''' </summary>
    Private Sub picTeamPlayer037_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer037.MouseDown
        Try
            If picTeamPlayer037.Image IsNot Nothing Then
                m_MouseIsDown = True
                ' Source pair for slot 37. DragDrop handlers split it into "37" and "99".
                strFromLocation = "37,99"
            End If
        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer037_MouseDown -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Starts the drag from slot 37 on the first move after the press, then clears the press flag
    ''' so the move is not counted as a click.
    ''' </summary>
    Private Sub picTeamPlayer037_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer037.MouseMove
        Try
            If picTeamPlayer037.Image IsNot Nothing Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    picTeamPlayer037.DoDragDrop(picTeamPlayer037.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer037_MouseMove -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Cursor choice for drags over slot 37, with the same rule as the other slots.
    ''' </summary>
    Private Sub picTeamPlayer037_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer037.DragEnter
        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) = True Then
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            Else
                e.Effect = DragDropEffects.None
            End If
        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer037_DragEnter -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drop onto team pool slot 37. A Ctrl-drop, with KeyState 8, is ignored as on the other slots.
    ''' </summary>
    Private Sub picTeamPlayer037_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer037.DragDrop
        Try
            If e.KeyState <> 8 Then
                Dim arrItem As String()
                arrItem = Split(strFromLocation, ",")

                ' Example: dragging slot 38 onto slot 37 calls UpdateLocation with "38", "99", 37,
                ' 99.
                UpdateLocation(arrItem(0), arrItem(1), 37, 99)
            End If

        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer037_DragDrop -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Arms a drag from team pool slot 38, the last of the four pool rows 35 to 38.
    ''' </summary>
    Private Sub picTeamPlayer038_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer038.MouseDown
        Try
            If picTeamPlayer038.Image IsNot Nothing Then
                m_MouseIsDown = True
                strFromLocation = "38,99"
            End If
        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer038_MouseDown -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drag start for slot 38. As elsewhere, m_MouseIsDown is cleared both before the drag and
    ''' after it returns.
    ''' </summary>
    Private Sub picTeamPlayer038_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer038.MouseMove
        Try
            If picTeamPlayer038.Image IsNot Nothing Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    picTeamPlayer038.DoDragDrop(picTeamPlayer038.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer038_MouseMove -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Cursor choice for drags over slot 38.
    ''' </summary>
    Private Sub picTeamPlayer038_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer038.DragEnter
        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) = True Then
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            Else
                e.Effect = DragDropEffects.None
            End If
        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer038_DragEnter -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drop onto team pool slot 38.
    ''' </summary>
    Private Sub picTeamPlayer038_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer038.DragDrop
        Try
            If e.KeyState <> 8 Then
                Dim arrItem As String()
                arrItem = Split(strFromLocation, ",")

                ' Target row 38, column 99, the highest team pool row handled here.
                UpdateLocation(arrItem(0), arrItem(1), 38, 99)
            End If

        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer038_DragDrop -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A right press opens the note for the player now on the bench. Any other button arms a drag,
    ''' but only when the slot shows an image.
    ''' </summary>
    Private Sub picBench001_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picBench001.MouseDown
        Try

            ' A right press only opens the note and never starts a drag, because m_MouseIsDown is
            ' set only in the Else branch.
            If e.Button = Windows.Forms.MouseButtons.Right Then

                Dim intRow As Integer = 1
                Dim intColumn As Integer = 0
                Dim guidID As Guid
                ' Row 1, column 0 is the bench slot, the same pair the bench writes into
                ' strFromLocation.
                guidID = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)

                ' For a Guid, Nothing is Guid.Empty, so an empty slot opens no note.
                If guidID <> Nothing Then

                    ' The note form is built with the Guid found for this slot, not with the
                    ' picture.
                    Dim frmPlayerNote = New frmPlayerNote(guidID)

                    ' ShowDialog is modal. The synch update and the Dispose below wait until the
                    ' user closes the note.
                    frmPlayerNote.ShowDialog()
                    ' ShowDialog does not dispose the form when it closes, so it is disposed here
                    ' once the note is closed.
                    frmPlayerNote.Dispose()
                    ' intColumn is 0 here, so CStr writes "0".
                    clspConfigurations.Update("Synch", CStr(intColumn), "Synch bit")

                End If
            Else
                ' Only an occupied bench slot records a source, so pressing an empty bench leaves
                ' strFromLocation as it was.
                If picBench001.Image IsNot Nothing Then
                    m_MouseIsDown = True
                    ' The bench's own DragDrop uses this same pair as its target, so dropping the
                    ' bench player back on the bench passes (1,0) twice.
                    strFromLocation = "1,0"
                End If
            End If

        Catch Ex As Exception
            ' Bench errors refresh the pictures instead of showing a message, so a failed note or
            ' move on the bench gives the user no error text.
            RefreshPictures()
        End Try
    End Sub

    ''' <summary>
    ''' Same drag start as the other slots. On error it only refreshes the pictures.
    ''' </summary>
    Private Sub picBench001_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picBench001.MouseMove
        Try
            If picBench001.Image IsNot Nothing Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    picBench001.DoDragDrop(picBench001.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch Ex As Exception
            RefreshPictures()
        End Try
    End Sub

    ''' <summary>
    ''' Cursor choice for drags over the bench, with the same Bitmap and Ctrl rules.
    ''' </summary>
    Private Sub picBench001_DragEnter(ByVal sender As Object, ByVal e As Windows.Forms.DragEventArgs) Handles picBench001.DragEnter
        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) = True Then
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            Else
                e.Effect = DragDropEffects.None
            End If
        Catch Ex As Exception
            RefreshPictures()
        End Try
    End Sub

    ''' <summary>
    ''' Moves the picked-up player onto the bench at row 1, column 0, the same target the next-up
    ''' double-click sends its player to.
    ''' </summary>
    Private Sub picBench001_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picBench001.DragDrop
        Try
            If e.KeyState <> 8 Then
                Dim arrItem As String()
                arrItem = Split(strFromLocation, ",")

                UpdateLocation(arrItem(0), arrItem(1), 1, 0)
            End If

        Catch Ex As Exception
            RefreshPictures()
        End Try
    End Sub

    ''' <summary>
    ''' Click handling for the next-up slot. It counts plain clicks and, once two have been counted,
    ''' moves the player. Unlike the other handlers it has no Try, so an exception from
    ''' UpdateLocation is not caught here.
    ''' </summary>
    Private Sub picNext001_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picNext001.MouseUp
        ' This branch runs on any release while the count is at least 2, without checking
        ' m_MouseIsDown or the button.
        If m_MouseCount >= 2 Then
            ' Source (2,0) is the next-up slot and target (1,0) is the bench, in the same order
            ' the drop handlers use.
            UpdateLocation(2, 0, 1, 0)
            ' Cleared so the release that caused the move can't also be counted as a click.
            m_MouseIsDown = False
            ' The count goes back to 1, not 0. Example: after a move, one more counted click
            ' raises it to 2. The next release on any slot with this MouseUp logic then moves that
            ' slot's player.
            m_MouseCount = 1
        ElseIf m_MouseIsDown Then
            ' m_MouseCount is shared by next-up and the three playing slots, so clicks on
            ' different slots add to the same count. Example: at 1, a click on picPlayer001 makes
            ' it 2, and the next release on picPlayer002 moves picPlayer002's player to row 2.
            m_MouseCount = m_MouseCount + 1
            ' tmrMouseClick is enabled only on a counted click. The move branch leaves it as it
            ' is.
            tmrMouseClick.Enabled = True
            m_MouseIsDown = False
        End If
    End Sub

    ''' <summary>
    ''' Same right-press note and left-press arming as the bench, for row 2, column 0. Unlike the
    ''' bench, errors are shown in a message.
    ''' </summary>
    Private Sub picNext001_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picNext001.MouseDown
        Try

            If e.Button = Windows.Forms.MouseButtons.Right Then

                Dim intRow As Integer = 2
                Dim intColumn As Integer = 0
                Dim guidID As Guid
                ' intRow 2 with column 0 is the same pair that picNext001 writes to
                ' strFromLocation and uses as its drop target.
                guidID = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)

                If guidID <> Nothing Then

                    Dim frmPlayerNote = New frmPlayerNote(guidID)

                    frmPlayerNote.ShowDialog()
                    frmPlayerNote.Dispose()
                    ' CStr(intColumn) is "0" here as well.
                    clspConfigurations.Update("Synch", CStr(intColumn), "Synch bit")

                    ' Only the next-up slot calls LoadImagesToTempDataBase after its note closes;
                    ' the bench and playing slots do not.
                    LoadImagesToTempDataBase(intColumn)
                End If
            Else
                If picNext001.Image IsNot Nothing Then
                    m_MouseIsDown = True
                    ' A left press with an image is needed both to arm a drag and for the MouseUp
                    ' handler to count a click.
                    strFromLocation = "2,0"
                End If
            End If

        Catch Ex As Exception
            MessageBox.Show("picNext001_MouseDown -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drag start for the next-up slot. Because it clears m_MouseIsDown, a press followed by a move
    ''' before release is never counted toward the double-click move.
    ''' </summary>
    Private Sub picNext001_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picNext001.MouseMove
        Try
            If picNext001.Image IsNot Nothing Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    picNext001.DoDragDrop(picNext001.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch Ex As Exception
            MessageBox.Show("picNext001_MouseMove -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Cursor choice for drags over the next-up slot.
    ''' </summary>
    Private Sub picNext001_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picNext001.DragEnter
        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) = True Then
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            Else
                e.Effect = DragDropEffects.None
            End If
        Catch Ex As Exception
            MessageBox.Show("picNext001_DragEnter -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Moves the picked-up player into the next-up slot.
    ''' </summary>
    Private Sub picNext001_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picNext001.DragDrop
        Try
            If e.KeyState <> 8 Then
                Dim arrItem As String()
                arrItem = Split(strFromLocation, ",")

                ' Example: a player dragged from team pool slot 36 gives "36", "99", 2, 0.
                UpdateLocation(arrItem(0), arrItem(1), 2, 0)
            End If

        Catch Ex As Exception
            MessageBox.Show("picNext001_DragDrop -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Release on the first playing slot. After enough counted clicks its player is sent to
    ''' next-up. Otherwise the release is counted when a left press armed it.
    ''' </summary>
    Private Sub picPlayer001_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer001.MouseUp
        If m_MouseCount >= 2 Then
            ' Source row 3 (picPlayer001) to target row 2 (picNext001).
            UpdateLocation(3, 0, 2, 0)
            m_MouseIsDown = False
            m_MouseCount = 1
        ElseIf m_MouseIsDown Then
            ' The count is raised only when the press was not followed by a move.
            m_MouseCount = m_MouseCount + 1
            tmrMouseClick.Enabled = True
            m_MouseIsDown = False
        End If
    End Sub

    ''' <summary>
    ''' Right press opens the note for the player in the first playing slot, row 3, column 0. Any
    ''' other press arms a drag.
    ''' </summary>
    Private Sub picPlayer001_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer001.MouseDown
        Try

            If e.Button = Windows.Forms.MouseButtons.Right Then

                Dim intRow As Integer = 3
                Dim intColumn As Integer = 0
                Dim guidID As Guid
                ' Looks up the player at row 3 for the current quarter. Guid.Empty means no player
                ' there.
                guidID = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)

                If guidID <> Nothing Then

                    Dim frmPlayerNote = New frmPlayerNote(guidID)

                    frmPlayerNote.ShowDialog()
                    frmPlayerNote.Dispose()
                    ' Written after the note closes, as on the bench and next-up slots. This slot
                    ' does not reload images afterward.
                    clspConfigurations.Update("Synch", CStr(intColumn), "Synch bit")

                End If
            Else
                If picPlayer001.Image IsNot Nothing Then
                    m_MouseIsDown = True
                    ' Source pair for the first playing slot, the same pair its DragDrop uses as a
                    ' target.
                    strFromLocation = "3,0"
                End If
            End If

        Catch Ex As Exception
            MessageBox.Show("picPlayer001_MouseDown -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drag start for the first playing slot.
    ''' </summary>
    Private Sub picPlayer001_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer001.MouseMove
        Try
            If picPlayer001.Image IsNot Nothing Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    picPlayer001.DoDragDrop(picPlayer001.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch Ex As Exception
            MessageBox.Show("picPlayer001_MouseMove -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Cursor choice for drags over the first playing slot.
    ''' </summary>
    Private Sub picPlayer001_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer001.DragEnter
        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) = True Then
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            Else
                e.Effect = DragDropEffects.None
            End If
        Catch Ex As Exception
            MessageBox.Show("picPlayer001_DragEnter -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drop onto the first playing slot at row 3. Example: from "2,0" this calls UpdateLocation
    ''' with "2", "0", 3, 0.
    ''' </summary>
    Private Sub picPlayer001_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer001.DragDrop
        Try
            If e.KeyState <> 8 Then
                Dim arrItem As String()
                arrItem = Split(strFromLocation, ",")

                UpdateLocation(arrItem(0), arrItem(1), 3, 0)
            End If

        Catch Ex As Exception
            MessageBox.Show("picPlayer001_DragDrop -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Release on the second playing slot. The counting works the same way and reads the same
    ''' shared m_MouseCount as the other playing slots.
    ''' </summary>
    Private Sub picPlayer002_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer002.MouseUp
        If m_MouseCount >= 2 Then
            ' Source row 4 (picPlayer002) to target row 2, the same target picPlayer001 uses.
            UpdateLocation(4, 0, 2, 0)
            m_MouseIsDown = False
            m_MouseCount = 1
        ElseIf m_MouseIsDown Then
            m_MouseCount = m_MouseCount + 1
            tmrMouseClick.Enabled = True
            m_MouseIsDown = False
        End If
    End Sub

    ''' <summary>
    ''' Right press opens the note for row 4. Any other press arms a drag from it.
    ''' </summary>
    Private Sub picPlayer002_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer002.MouseDown
        Try

            If e.Button = Windows.Forms.MouseButtons.Right Then

                Dim intRow As Integer = 4
                Dim intColumn As Integer = 0
                Dim guidID As Guid
                ' Row 4, column 0 matches the "4,0" pair written below and the target used by
                ' picPlayer002_DragDrop.
                guidID = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)

                If guidID <> Nothing Then

                    Dim frmPlayerNote = New frmPlayerNote(guidID)

                    frmPlayerNote.ShowDialog()
                    frmPlayerNote.Dispose()
                    clspConfigurations.Update("Synch", CStr(intColumn), "Synch bit")

                End If
            Else
                If picPlayer002.Image IsNot Nothing Then
                    m_MouseIsDown = True
                    ' Source pair for the second playing slot.
                    strFromLocation = "4,0"
                End If
            End If

        Catch Ex As Exception
            MessageBox.Show("picPlayer002_MouseDown -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drag start for the second playing slot.
    ''' </summary>
    Private Sub picPlayer002_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer002.MouseMove
        Try
            If picPlayer002.Image IsNot Nothing Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    picPlayer002.DoDragDrop(picPlayer002.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch Ex As Exception
            MessageBox.Show("picPlayer002_MouseMove -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Cursor choice for drags over the second playing slot.
    ''' </summary>
    Private Sub picPlayer002_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer002.DragEnter
        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) = True Then
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            Else
                e.Effect = DragDropEffects.None
            End If

        Catch Ex As Exception
            MessageBox.Show("picPlayer002_DragEnter -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drop onto the second playing slot at row 4.
    ''' </summary>
    Private Sub picPlayer002_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer002.DragDrop
        Try
            If e.KeyState <> 8 Then
                Dim arrItem As String()
                arrItem = Split(strFromLocation, ",")

                ' Example: from team pool slot 35 ("35,99") this calls UpdateLocation with "35",
                ' "99", 4, 0.
                UpdateLocation(arrItem(0), arrItem(1), 4, 0)
            End If
        Catch Ex As Exception
            MessageBox.Show("picPlayer002_DragDrop -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Release on the third playing slot. Its double-click move also goes to row 2, so all three
    ''' playing slots send their player to next-up.
    ''' </summary>
    Private Sub picPlayer003_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer003.MouseUp
        If m_MouseCount >= 2 Then
            ' Source row 5 (picPlayer003) to target row 2, the same target picPlayer001 uses.
            UpdateLocation(5, 0, 2, 0)
            m_MouseIsDown = False
            m_MouseCount = 1
        ElseIf m_MouseIsDown Then
            m_MouseCount = m_MouseCount + 1
            tmrMouseClick.Enabled = True
            m_MouseIsDown = False
        End If
    End Sub

    ''' <summary>
    ''' Right press opens the note for row 5. Any other press arms a drag from it.
    ''' </summary>
    Private Sub picPlayer003_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer003.MouseDown

        Try

            If e.Button = Windows.Forms.MouseButtons.Right Then

                Dim intRow As Integer = 5
                Dim intColumn As Integer = 0
                Dim guidID As Guid
                ' Row 5 is the last playing row handled here, and column 0 is shared by the bench,
                ' next-up and playing slots.
                guidID = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)

                If guidID <> Nothing Then

                    Dim frmPlayerNote = New frmPlayerNote(guidID)

                    frmPlayerNote.ShowDialog()
                    frmPlayerNote.Dispose()
                    clspConfigurations.Update("Synch", CStr(intColumn), "Synch bit")

                End If
            Else
                If picPlayer003.Image IsNot Nothing Then
                    m_MouseIsDown = True
                    ' Source pair for the third playing slot.
                    strFromLocation = "5,0"
                End If
            End If

        Catch Ex As Exception
            MessageBox.Show("picPlayer003_MouseDown -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drag start for the third playing slot.
    ''' </summary>
    Private Sub picPlayer003_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer003.MouseMove
        Try
            If picPlayer003.Image IsNot Nothing Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    picPlayer003.DoDragDrop(picPlayer003.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch Ex As Exception
            MessageBox.Show("picPlayer003_MouseMove -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Cursor choice for drags over the third playing slot.
    ''' </summary>
    Private Sub picPlayer003_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer003.DragEnter
        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) = True Then
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            Else
                e.Effect = DragDropEffects.None
            End If
        Catch Ex As Exception
            MessageBox.Show("picPlayer003_DragEnter -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drop onto the third playing slot at row 5.
    ''' </summary>
    Private Sub picPlayer003_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer003.DragDrop
        Try
            If e.KeyState <> 8 Then
                Dim arrItem As String()
                arrItem = Split(strFromLocation, ",")

                ' Example: from the bench ("1,0") this calls UpdateLocation with "1", "0", 5, 0.
                UpdateLocation(arrItem(0), arrItem(1), 5, 0)
            End If

        Catch Ex As Exception
            MessageBox.Show("picPlayer003_DragDrop -" & Ex.Message)
        End Try
    End Sub


End Class
