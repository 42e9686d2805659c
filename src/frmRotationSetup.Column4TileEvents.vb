' Lets the user rearrange eleven player pictures, picPlayer402 to picPlayer412, which sit at rows
' 4 to 14 of column 4 in a rotation grid. A right press on a picture looks up that slot's player
' ID for the quarter held in intQuarter, opens a note dialog and then records a synch update. Any
' other press on a picture that holds an image sets m_MouseIsDown and stores "row,4" in
' strFromLocation. If the mouse then moves, the image is dragged, and dropping it on any of these
' slots calls UpdateLocation with the stored source and the target slot. If the mouse is released
' without moving, the release adds to m_MouseCount, which all slots share, and enables
' tmrMouseClick. Once that count reaches 2, the next release sends that slot's player to row 2,
' column 4.
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports System.Security

Partial Public Class frmRotationSetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The handler never checks e.Button, so a right-button release also goes through the count
    ''' test. Every slot in this file sends its player to the same target, row 2, column 4.
    ''' </summary>
    Private Sub picPlayer402_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer402.MouseUp

        ' The send to row 2, column 4 fires on a release once m_MouseCount has already reached
        ' 2. Below that, a release only counts if m_MouseIsDown survived from the press, which
        ' needs no MouseMove in between. Starting from 0, the third counted release moves the
        ' player. The count is shared by every picture, so releases on different slots add up
        ' together.
        If m_MouseCount >= 2 Then
            ' The source row and column come first, then the target, in the same order DragDrop
            ' uses. Here the player at (4,4) goes to (2,4).
            UpdateLocation(4, 4, 2, 4)
            m_MouseIsDown = False
            ' The count is reset to 1, not 0. One more counted release brings it to 2, and the
            ' release after that sends again, so later sends take two releases instead of three.
            m_MouseCount = 1
        Else
            If m_MouseIsDown = True Then
                m_MouseCount += 1
                ' The timer is enabled only when a release is counted, never after a send.
                tmrMouseClick.Enabled = True
                ' Cleared so that a second release without a new MouseDown is not counted twice.
                m_MouseIsDown = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' A right press is handled entirely inside the first branch and returns. Any other button,
    ''' including the middle one, on a picture that holds an image prepares this slot as a drag
    ''' source.
    ''' </summary>
    Private Sub picPlayer402_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer402.MouseDown

        Dim intRow as Integer
        Dim intColumn as Integer
        Dim guidID as System.Guid

        Try
            'Bring up player note if this is the right button
            If e.Button = Windows.Forms.MouseButtons.Right Then

                'Get the rotation setups
                intRow = 4
                ' Row and column here must match the "4,4" stored below and the pair used in
                ' DragDrop and MouseUp. Otherwise the note opened would belong to a different slot
                ' than the one dragged.
                intColumn = 4
                ' Besides the slot, the result depends on the value intQuarter holds when the
                ' click happens.
                guidID = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                ' Nothing for a Guid is its default value, so the dialog and the synch update run
                ' only when the lookup returned some other ID.
                If guidID <> Nothing Then
                    'Bring up player note dialog box
                    Dim frmPlayerNote As New frmPlayerNote(guidID)
                    frmPlayerNote.ShowDialog()
                    ' A form shown with ShowDialog is hidden rather than disposed when it closes,
                    ' so it is released here. The synch update below runs after the dialog closes,
                    ' whatever the dialog returned, and passes intColumn (4 here) as its second
                    ' argument.
                    frmPlayerNote.Dispose()

                    'Put into synch bit
                    clspConfigurations.Update("Synch", intColumn, "Synch bit")
                End If
                ' Because this returns early, a right press never sets m_MouseIsDown or
                ' strFromLocation and so can never begin a drag from this slot.
                Exit Sub
            End If

            ' A press on an empty picture prepares nothing and leaves strFromLocation holding
            ' whichever slot was last pressed while it had an image.
            If picPlayer402.Image IsNot Nothing Then
                m_MouseIsDown = True
                ' The source is stored as "row,column". picPlayer402 is row 4, column 4. Each
                ' later picture is one row higher, up to picPlayer409 at 11.
                strFromLocation = "4,4"
            End If

        Catch ex As Exception
            ' The exception is shown with the handler name in front and is not rethrown, so a
            ' failed lookup or dialog leaves the form running.
            MessageBox.Show("picPlayer402_MouseDown -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' MouseMove also fires while no button is held, so hovering keeps clearing m_MouseIsDown. A
    ''' drag starts only when a prepared press is followed by movement over this picture.
    ''' </summary>
    Private Sub picPlayer402_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer402.MouseMove

        Try
            If picPlayer402.Image IsNot Nothing Then
                If m_MouseIsDown = True Then
                    ' Cleared before the call so that the same press starts at most one drag.
                    m_MouseIsDown = False
                    ' DoDragDrop does not return until the drop or cancel, so the target's
                    ' DragEnter and DragDrop handlers run inside this call. The Image object
                    ' itself is the payload, offered for either Move or Copy.
                    picPlayer402.DoDragDrop(picPlayer402.Image, DragDropEffects.Move Or DragDropEffects.Copy)
                End If
            End If
            ' This runs on every move and after the drag returns. A press that moves by even one
            ' pixel therefore reaches MouseUp with the flag already false and is not counted.
            m_MouseIsDown = False

        Catch ex As Exception
            MessageBox.Show("picPlayer402_MouseMove -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Only data holding a Bitmap is accepted. The effect set here decides whether DragDrop is
    ''' raised on this picture at all.
    ''' </summary>
    Private Sub picPlayer402_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer402.DragEnter

        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) = True Then
                ' KeyState is a bit set in which 1 is the left button and 8 is Ctrl. A value of
                ' exactly 9 therefore means a left-button drag with only Ctrl held. Adding Shift
                ' gives 13, which falls through to Move.
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            Else
                ' With None the drop is refused, so DragDrop never receives non-bitmap data.
                e.Effect = DragDropEffects.None
            End If

        Catch ex As Exception
            MessageBox.Show("picPlayer402_DragEnter -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The bitmap carried in e.Data is never read. The source slot comes only from strFromLocation,
    ''' written by the most recent MouseDown that found an image.
    ''' </summary>
    Private Sub picPlayer402_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer402.DragDrop

        Dim strValues() as string

        Try
            'Only if move - not copy
            If e.KeyState = 8 Then
                ' The button is already up when the drop happens, so 8 means Ctrl alone and a Ctrl
                ' drop changes nothing. Ctrl with Shift gives 12, which is not 8, so that drop
                ' still goes ahead as a move.
                Exit Sub
            End If

            ' For example, "10,4" from picPlayer408 splits into "10" and "4", so two-digit
            ' rows work. UpdateLocation takes the source pair first and this slot second. If
            ' strFromLocation was never set, Split returns a single element, strValues(1) throws,
            ' and the Catch below reports it.
            strValues = Split(strFromLocation,",")
            ' A drag started on this same picture gives the call 4,4,4,4. No check for a same-slot
            ' drop is made before UpdateLocation.
            UpdateLocation(strValues(0), strValues(1), 4, 4)

        Catch ex As Exception
            MessageBox.Show("picPlayer402_DragDrop -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' m_MouseCount is shared with the other slots, so a send moves whichever slot's release meets
    ''' the count. For example, from 0, one counted release on picPlayer402, one here and a third
    ''' here send row 5's player.
    ''' </summary>
    Private Sub picPlayer403_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer403.MouseUp

        If m_MouseCount >= 2 Then
            ' picPlayer403 is row 5, column 4. A double-send moves that slot's player to
            ' row 2, column 4, like the other slots.
            UpdateLocation(5, 4, 2, 4)
            m_MouseIsDown = False
            ' As in every MouseUp here, the count drops to 1, ready for the shorter two-release
            ' cycle.
            m_MouseCount = 1
        Else
            If m_MouseIsDown = True Then
                m_MouseCount += 1
                tmrMouseClick.Enabled = True
                ' Without this, a second release on this picture could be counted without a fresh
                ' press.
                m_MouseIsDown = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' A right press reads the player at row 5, column 4 for the note dialog. Other presses prepare
    ''' this slot as a drag source from "5,4".
    ''' </summary>
    Private Sub picPlayer403_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer403.MouseDown

        Dim intRow as Integer
        Dim intColumn as Integer
        Dim guidID as System.Guid

        Try
            'Bring up player note if this is the right button
            If e.Button = Windows.Forms.MouseButtons.Right Then

                'Get the rotation setups
                intRow = 5
                intColumn = 4
                ' The key is (intQuarter, 5, 4). The 5 matches the row stored below and the row
                ' used by this slot's MouseUp and DragDrop.
                guidID = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    'Bring up player note dialog box
                    Dim frmPlayerNote As New frmPlayerNote(guidID)
                    frmPlayerNote.ShowDialog()
                    ' ShowDialog is modal, so the disposal and the synch update wait until the
                    ' user closes the note.
                    frmPlayerNote.Dispose()

                    'Put into synch bit
                    clspConfigurations.Update("Synch", intColumn, "Synch bit")
                End If
                Exit Sub
            End If

            If picPlayer403.Image IsNot Nothing Then
                m_MouseIsDown = True
                ' Any DragDrop handler in this file splits this into "5" and "4" and passes them
                ' as the source.
                strFromLocation = "5,4"
            End If

        Catch ex As Exception
            MessageBox.Show("picPlayer403_MouseDown -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer403_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer403.MouseMove

        Try
            If picPlayer403.Image IsNot Nothing Then
                If m_MouseIsDown = True Then
                    m_MouseIsDown = False
                    ' The drag carries the picture's current Image. When the drop is a move, the
                    ' target slot then reads its source from "5,4", not from the image.
                    picPlayer403.DoDragDrop(picPlayer403.Image, DragDropEffects.Move Or DragDropEffects.Copy)
                End If
            End If
            m_MouseIsDown = False

        Catch ex As Exception
            MessageBox.Show("picPlayer403_MouseMove -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer403_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer403.DragEnter

        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) = True Then
                ' Same rule as every slot: Copy only for left button plus Ctrl and nothing else.
                ' Every other key combination shows Move.
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            Else
                e.Effect = DragDropEffects.None
            End If

        Catch ex As Exception
            MessageBox.Show("picPlayer403_DragEnter -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Drop target for row 5, column 4. A drag from any slot in this file, this one included, can
    ''' land here.
    ''' </summary>
    Private Sub picPlayer403_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer403.DragDrop

        Dim strValues() as string

        Try
            'Only if move - not copy
            If e.KeyState = 8 Then
                Exit Sub
            End If

            strValues = Split(strFromLocation,",")
            ' For example, a drag from picPlayer402 stored "4,4", so this call becomes
            ' UpdateLocation("4", "4", 5, 4), with the first two arguments still the strings
            ' produced by Split.
            UpdateLocation(strValues(0), strValues(1), 5, 4)

        Catch ex As Exception
            MessageBox.Show("picPlayer403_DragDrop -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' If earlier releases on other slots left m_MouseCount at 2, the first release here sends row
    ''' 6's player straight away. No press on this picture is needed, because m_MouseIsDown is
    ''' tested only in the Else branch.
    ''' </summary>
    Private Sub picPlayer404_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer404.MouseUp

        If m_MouseCount >= 2 Then
            ' Row 6, column 4 goes to row 2, column 4.
            UpdateLocation(6, 4, 2, 4)
            m_MouseIsDown = False
            m_MouseCount = 1
        Else
            If m_MouseIsDown = True Then
                m_MouseCount += 1
                tmrMouseClick.Enabled = True
                m_MouseIsDown = False
            End If
        End If
    End Sub

    Private Sub picPlayer404_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer404.MouseDown

        Dim intRow as Integer
        Dim intColumn as Integer
        Dim guidID as System.Guid

        Try
            'Bring up player note if this is the right button
            If e.Button = Windows.Forms.MouseButtons.Right Then

                'Get the rotation setups
                intRow = 6
                intColumn = 4
                ' The lookup key is (intQuarter, 6, 4). If the same player sits elsewhere in
                ' another quarter, it is not found through this slot.
                guidID = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    'Bring up player note dialog box
                    Dim frmPlayerNote As New frmPlayerNote(guidID)
                    frmPlayerNote.ShowDialog()
                    frmPlayerNote.Dispose()

                    'Put into synch bit
                    clspConfigurations.Update("Synch", intColumn, "Synch bit")
                End If
                ' The synch update above is skipped when no ID was found, but this return still
                ' happens, so a right press on an unassigned slot does nothing further.
                Exit Sub
            End If

            If picPlayer404.Image IsNot Nothing Then
                m_MouseIsDown = True
                ' "6,4" stays in strFromLocation until another press on a picture with an image
                ' replaces it. A later drop relies on whatever value was stored last.
                strFromLocation = "6,4"
            End If

        Catch ex As Exception
            MessageBox.Show("picPlayer404_MouseDown -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer404_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer404.MouseMove

        Try
            If picPlayer404.Image IsNot Nothing Then
                If m_MouseIsDown = True Then
                    m_MouseIsDown = False
                    ' Only this handler's own picture is dragged. The target decides the move
                    ' through strFromLocation.
                    picPlayer404.DoDragDrop(picPlayer404.Image, DragDropEffects.Move Or DragDropEffects.Copy)
                End If
            End If
            m_MouseIsDown = False

        Catch ex As Exception
            MessageBox.Show("picPlayer404_MouseMove -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer404_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer404.DragEnter

        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) = True Then
                ' The effect is chosen once, when the drag enters this picture.
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            Else
                e.Effect = DragDropEffects.None
            End If

        Catch ex As Exception
            MessageBox.Show("picPlayer404_DragEnter -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer404_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer404.DragDrop

        Dim strValues() as string

        Try
            'Only if move - not copy
            If e.KeyState = 8 Then
                ' A copy-style drop ends here, before strFromLocation is read, so it changes
                ' nothing.
                Exit Sub
            End If

            strValues = Split(strFromLocation,",")
            ' Dragging picPlayer404 onto itself passes 6, 4, 6, 4 through unchanged.
            UpdateLocation(strValues(0), strValues(1), 6, 4)

        Catch ex As Exception
            MessageBox.Show("picPlayer404_DragDrop -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer405_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer405.MouseUp

        If m_MouseCount >= 2 Then
            ' This runs for row 7 once the count reaches 2, whether or not m_MouseIsDown is set.
            UpdateLocation(7, 4, 2, 4)
            m_MouseIsDown = False
            m_MouseCount = 1
        Else
            If m_MouseIsDown = True Then
                m_MouseCount += 1
                tmrMouseClick.Enabled = True
                ' Cleared on the counted branch only. The send branch above clears it too, so both
                ' branches leave the flag false.
                m_MouseIsDown = False
            End If
        End If
    End Sub

    Private Sub picPlayer405_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer405.MouseDown

        Dim intRow as Integer
        Dim intColumn as Integer
        Dim guidID as System.Guid

        Try
            'Bring up player note if this is the right button
            If e.Button = Windows.Forms.MouseButtons.Right Then

                'Get the rotation setups
                intRow = 7
                intColumn = 4
                ' The key is (intQuarter, 7, 4). The 7 must stay in step with the "7,4" stored
                ' below.
                guidID = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    'Bring up player note dialog box
                    Dim frmPlayerNote As New frmPlayerNote(guidID)
                    frmPlayerNote.ShowDialog()
                    frmPlayerNote.Dispose()

                    'Put into synch bit
                    clspConfigurations.Update("Synch", intColumn, "Synch bit")
                End If
                ' Return before the drag setup, as in every right-button path in this file.
                Exit Sub
            End If

            If picPlayer405.Image IsNot Nothing Then
                m_MouseIsDown = True
                ' With this value stored, a drop on picPlayer412, for example, calls
                ' UpdateLocation("7", "4", 14, 4).
                strFromLocation = "7,4"
            End If

        Catch ex As Exception
            MessageBox.Show("picPlayer405_MouseDown -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer405_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer405.MouseMove

        Try
            If picPlayer405.Image IsNot Nothing Then
                If m_MouseIsDown = True Then
                    m_MouseIsDown = False
                    ' Clearing the flag first keeps the drag loop from being started again by
                    ' further moves during the same press.
                    picPlayer405.DoDragDrop(picPlayer405.Image, DragDropEffects.Move Or DragDropEffects.Copy)
                End If
            End If
            m_MouseIsDown = False

        Catch ex As Exception
            MessageBox.Show("picPlayer405_MouseMove -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer405_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer405.DragEnter

        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) = True Then
                ' A right-button drag cannot start here, because only non-right presses set
                ' m_MouseIsDown. KeyState therefore holds the left or middle button bit.
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            Else
                e.Effect = DragDropEffects.None
            End If

        Catch ex As Exception
            MessageBox.Show("picPlayer405_DragEnter -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer405_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer405.DragDrop

        Dim strValues() as string

        Try
            'Only if move - not copy
            If e.KeyState = 8 Then
                ' The drop is refused only for exactly 8. Any other drop on this slot moves the
                ' player.
                Exit Sub
            End If

            strValues = Split(strFromLocation,",")
            ' For example, from picPlayer412 the stored "14,4" becomes UpdateLocation("14", "4",
            ' 7, 4). Two-digit rows survive because the string is split on the comma, not cut at a
            ' fixed position.
            UpdateLocation(strValues(0), strValues(1), 7, 4)

        Catch ex As Exception
            MessageBox.Show("picPlayer405_DragDrop -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Row 8's send to row 2 follows the same shared count as the other slots.
    ''' </summary>
    Private Sub picPlayer406_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer406.MouseUp

        If m_MouseCount >= 2 Then
            ' Source (8,4), target (2,4).
            UpdateLocation(8, 4, 2, 4)
            m_MouseIsDown = False
            m_MouseCount = 1
        Else
            If m_MouseIsDown = True Then
                m_MouseCount += 1
                tmrMouseClick.Enabled = True
                ' This clears the flag even though tmrMouseClick is now enabled. Only a new
                ' MouseDown can make the next release count.
                m_MouseIsDown = False
            End If
        End If
    End Sub

    Private Sub picPlayer406_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer406.MouseDown

        Dim intRow as Integer
        Dim intColumn as Integer
        Dim guidID as System.Guid

        Try
            'Bring up player note if this is the right button
            If e.Button = Windows.Forms.MouseButtons.Right Then

                'Get the rotation setups
                intRow = 8
                intColumn = 4
                guidID = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                ' A non-default ID is needed for both the dialog and the synch write.
                If guidID <> Nothing Then
                    'Bring up player note dialog box
                    Dim frmPlayerNote As New frmPlayerNote(guidID)
                    frmPlayerNote.ShowDialog()
                    frmPlayerNote.Dispose()

                    'Put into synch bit
                    clspConfigurations.Update("Synch", intColumn, "Synch bit")
                End If
                Exit Sub
            End If

            If picPlayer406.Image IsNot Nothing Then
                m_MouseIsDown = True
                ' Row 8 is stored as "8,4". Its single digit makes no difference to the DragDrop
                ' split.
                strFromLocation = "8,4"
            End If

        Catch ex As Exception
            MessageBox.Show("picPlayer406_MouseDown -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer406_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer406.MouseMove

        Try
            If picPlayer406.Image IsNot Nothing Then
                If m_MouseIsDown = True Then
                    m_MouseIsDown = False
                    ' The drop target receives the same Image reference that picPlayer406 shows.
                    picPlayer406.DoDragDrop(picPlayer406.Image, DragDropEffects.Move Or DragDropEffects.Copy)
                End If
            End If
            m_MouseIsDown = False

        Catch ex As Exception
            MessageBox.Show("picPlayer406_MouseMove -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer406_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer406.DragEnter

        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) = True Then
                ' KeyState 9 is the only value that gives Copy.
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            Else
                e.Effect = DragDropEffects.None
            End If

        Catch ex As Exception
            MessageBox.Show("picPlayer406_DragEnter -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer406_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer406.DragDrop

        Dim strValues() as string

        Try
            'Only if move - not copy
            If e.KeyState = 8 Then
                ' Returns without touching strFromLocation, so a later move-drop still sees the
                ' same source.
                Exit Sub
            End If

            strValues = Split(strFromLocation,",")
            ' A stale strFromLocation from an earlier drag is still used here if the current drag
            ' did not start with a MouseDown on one of these pictures.
            UpdateLocation(strValues(0), strValues(1), 8, 4)

        Catch ex As Exception
            MessageBox.Show("picPlayer406_DragDrop -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Row 9's handler. Like all MouseUp handlers here, it raises no error dialog because it has no
    ''' Try block.
    ''' </summary>
    Private Sub picPlayer407_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer407.MouseUp

        If m_MouseCount >= 2 Then
            ' Sends (9,4) to (2,4). Any exception from UpdateLocation here is not caught in this
            ' handler.
            UpdateLocation(9, 4, 2, 4)
            m_MouseIsDown = False
            m_MouseCount = 1
        Else
            If m_MouseIsDown = True Then
                m_MouseCount += 1
                tmrMouseClick.Enabled = True
                m_MouseIsDown = False
            End If
        End If
    End Sub

    Private Sub picPlayer407_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer407.MouseDown

        Dim intRow as Integer
        Dim intColumn as Integer
        Dim guidID as System.Guid

        Try
            'Bring up player note if this is the right button
            If e.Button = Windows.Forms.MouseButtons.Right Then

                'Get the rotation setups
                intRow = 9
                intColumn = 4
                ' The key is (intQuarter, 9, 4).
                guidID = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    'Bring up player note dialog box
                    Dim frmPlayerNote As New frmPlayerNote(guidID)
                    frmPlayerNote.ShowDialog()
                    ' The form is disposed before the synch update, so the update never runs while
                    ' the dialog is still open.
                    frmPlayerNote.Dispose()

                    'Put into synch bit
                    clspConfigurations.Update("Synch", intColumn, "Synch bit")
                End If
                Exit Sub
            End If

            If picPlayer407.Image IsNot Nothing Then
                m_MouseIsDown = True
                ' Stored only when the picture has an image, so an empty row 9 slot can never
                ' become a drag source.
                strFromLocation = "9,4"
            End If

        Catch ex As Exception
            MessageBox.Show("picPlayer407_MouseDown -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer407_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer407.MouseMove

        Try
            If picPlayer407.Image IsNot Nothing Then
                If m_MouseIsDown = True Then
                    m_MouseIsDown = False
                    ' The drag is offered for both effects. The target's DragEnter then narrows it
                    ' to Copy or Move.
                    picPlayer407.DoDragDrop(picPlayer407.Image, DragDropEffects.Move Or DragDropEffects.Copy)
                End If
            End If
            m_MouseIsDown = False

        Catch ex As Exception
            MessageBox.Show("picPlayer407_MouseMove -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer407_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer407.DragEnter

        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) = True Then
                ' With left button and Ctrl the cursor shows Copy, and the later DragDrop, seeing
                ' KeyState 8, leaves the grid unchanged.
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            Else
                e.Effect = DragDropEffects.None
            End If

        Catch ex As Exception
            MessageBox.Show("picPlayer407_DragEnter -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer407_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer407.DragDrop

        Dim strValues() as string

        Try
            'Only if move - not copy
            If e.KeyState = 8 Then
                Exit Sub
            End If

            strValues = Split(strFromLocation,",")
            ' For example, "11,4" from picPlayer409 gives UpdateLocation("11", "4", 9, 4).
            UpdateLocation(strValues(0), strValues(1), 9, 4)

        Catch ex As Exception
            MessageBox.Show("picPlayer407_DragDrop -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer408_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer408.MouseUp

        If m_MouseCount >= 2 Then
            ' Row 10 is passed here as the number 10. A drag from this slot passes the string "10"
            ' instead.
            UpdateLocation(10, 4, 2, 4)
            m_MouseIsDown = False
            m_MouseCount = 1
        Else
            If m_MouseIsDown = True Then
                m_MouseCount += 1
                tmrMouseClick.Enabled = True
                m_MouseIsDown = False
            End If
        End If
    End Sub

    Private Sub picPlayer408_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer408.MouseDown

        Dim intRow as Integer
        Dim intColumn as Integer
        Dim guidID as System.Guid

        Try
            'Bring up player note if this is the right button
            If e.Button = Windows.Forms.MouseButtons.Right Then

                'Get the rotation setups
                intRow = 10
                intColumn = 4
                ' The key is (intQuarter, 10, 4), the first two-digit row in this file.
                guidID = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    'Bring up player note dialog box
                    Dim frmPlayerNote As New frmPlayerNote(guidID)
                    frmPlayerNote.ShowDialog()
                    frmPlayerNote.Dispose()

                    'Put into synch bit
                    clspConfigurations.Update("Synch", intColumn, "Synch bit")
                End If
                Exit Sub
            End If

            If picPlayer408.Image IsNot Nothing Then
                m_MouseIsDown = True
                ' "10,4" splits into two fields the same way single-digit rows do.
                strFromLocation = "10,4"
            End If

        Catch ex As Exception
            MessageBox.Show("picPlayer408_MouseDown -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer408_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer408.MouseMove

        Try
            If picPlayer408.Image IsNot Nothing Then
                If m_MouseIsDown = True Then
                    m_MouseIsDown = False
                    ' DoDragDrop returns only after the drop handler on the target has finished,
                    ' including its UpdateLocation call.
                    picPlayer408.DoDragDrop(picPlayer408.Image, DragDropEffects.Move Or DragDropEffects.Copy)
                End If
            End If
            m_MouseIsDown = False

        Catch ex As Exception
            MessageBox.Show("picPlayer408_MouseMove -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer408_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer408.DragEnter

        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) = True Then
                ' The Bitmap check comes first, so key state never matters for data that is not an
                ' image.
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            Else
                e.Effect = DragDropEffects.None
            End If

        Catch ex As Exception
            MessageBox.Show("picPlayer408_DragEnter -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer408_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer408.DragDrop

        Dim strValues() as string

        Try
            'Only if move - not copy
            If e.KeyState = 8 Then
                Exit Sub
            End If

            strValues = Split(strFromLocation,",")
            ' Dropping this slot on itself passes 10, 4, 10, 4.
            UpdateLocation(strValues(0), strValues(1), 10, 4)

        Catch ex As Exception
            MessageBox.Show("picPlayer408_DragDrop -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer409_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer409.MouseUp

        ' Release logic for row 11, the same as every slot in this column.
        If m_MouseCount >= 2 Then
            ' picPlayer409 is row 11, column 4, the highest row sent to row 2.
            UpdateLocation(11, 4, 2, 4)
            m_MouseIsDown = False
            m_MouseCount = 1
        Else
            If m_MouseIsDown = True Then
                m_MouseCount += 1
                tmrMouseClick.Enabled = True
                m_MouseIsDown = False
            End If
        End If
    End Sub

    Private Sub picPlayer409_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer409.MouseDown

        Dim intRow as Integer
        Dim intColumn as Integer
        Dim guidID as System.Guid

        Try
            'Bring up player note if this is the right button
            If e.Button = Windows.Forms.MouseButtons.Right Then

                'Get the rotation setups
                intRow = 11
                intColumn = 4
                ' The key is (intQuarter, 11, 4).
                guidID = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    'Bring up player note dialog box
                    Dim frmPlayerNote As New frmPlayerNote(guidID)
                    frmPlayerNote.ShowDialog()
                    frmPlayerNote.Dispose()

                    'Put into synch bit
                    clspConfigurations.Update("Synch", intColumn, "Synch bit")
                End If
                Exit Sub
            End If

            If picPlayer409.Image IsNot Nothing Then
                m_MouseIsDown = True
                ' "11,4" splits into "11" and "4".
                strFromLocation = "11,4"
            End If

        Catch ex As Exception
            MessageBox.Show("picPlayer409_MouseDown -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer409_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer409.MouseMove

        Try
            If picPlayer409.Image IsNot Nothing Then
                If m_MouseIsDown = True Then
                    m_MouseIsDown = False
                    ' Dragging begins on the first move after a prepared press, however small the
                    ' move is.
                    picPlayer409.DoDragDrop(picPlayer409.Image, DragDropEffects.Move Or DragDropEffects.Copy)
                End If
            End If
            m_MouseIsDown = False

        Catch ex As Exception
            MessageBox.Show("picPlayer409_MouseMove -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer409_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer409.DragEnter

        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) = True Then
                ' Same Copy or Move rule as every other slot.
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            Else
                e.Effect = DragDropEffects.None
            End If

        Catch ex As Exception
            MessageBox.Show("picPlayer409_DragEnter -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer409_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer409.DragDrop

        Dim strValues() as string

        Try
            'Only if move - not copy
            If e.KeyState = 8 Then
                Exit Sub
            End If

            strValues = Split(strFromLocation,",")
            ' Drop target row 11. For example, a drag from picPlayer403 gives UpdateLocation("5",
            ' "4", 11, 4).
            UpdateLocation(strValues(0), strValues(1), 11, 4)

        Catch ex As Exception
            MessageBox.Show("picPlayer409_DragDrop -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer410_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer410.MouseUp

        If m_MouseCount >= 2 Then
            ' picPlayer410 is row 12. The rows in this file continue past 11 up to 14 at
            ' picPlayer412.
            UpdateLocation(12, 4, 2, 4)
            m_MouseIsDown = False
            m_MouseCount = 1
        Else
            If m_MouseIsDown = True Then
                m_MouseCount += 1
                tmrMouseClick.Enabled = True
                m_MouseIsDown = False
            End If
        End If
    End Sub

    Private Sub picPlayer410_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer410.MouseDown

        Dim intRow as Integer
        Dim intColumn as Integer
        Dim guidID as System.Guid

        Try
            'Bring up player note if this is the right button
            If e.Button = Windows.Forms.MouseButtons.Right Then

                'Get the rotation setups
                intRow = 12
                intColumn = 4
                ' The key is (intQuarter, 12, 4). The row must match the 12 used in this slot's
                ' MouseUp and DragDrop.
                guidID = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    'Bring up player note dialog box
                    Dim frmPlayerNote As New frmPlayerNote(guidID)
                    frmPlayerNote.ShowDialog()
                    frmPlayerNote.Dispose()

                    'Put into synch bit
                    clspConfigurations.Update("Synch", intColumn, "Synch bit")
                End If
                Exit Sub
            End If

            If picPlayer410.Image IsNot Nothing Then
                m_MouseIsDown = True
                ' Stored as "12,4" for the DragDrop handlers.
                strFromLocation = "12,4"
            End If

        Catch ex As Exception
            MessageBox.Show("picPlayer410_MouseDown -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer410_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer410.MouseMove

        Try
            If picPlayer410.Image IsNot Nothing Then
                If m_MouseIsDown = True Then
                    m_MouseIsDown = False
                    ' Shares the one m_MouseIsDown flag with every picture, so a press prepared on
                    ' another picture and a move over this one would also reach this test.
                    picPlayer410.DoDragDrop(picPlayer410.Image, DragDropEffects.Move Or DragDropEffects.Copy)
                End If
            End If
            m_MouseIsDown = False

        Catch ex As Exception
            MessageBox.Show("picPlayer410_MouseMove -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer410_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer410.DragEnter

        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) = True Then
                ' The effect is fixed at entry and is not updated here if keys change while the
                ' cursor stays over the picture.
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            Else
                e.Effect = DragDropEffects.None
            End If

        Catch ex As Exception
            MessageBox.Show("picPlayer410_DragEnter -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer410_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer410.DragDrop

        Dim strValues() as string

        Try
            'Only if move - not copy
            If e.KeyState = 8 Then
                Exit Sub
            End If

            strValues = Split(strFromLocation,",")
            ' For example, from picPlayer402 this is UpdateLocation("4", "4", 12, 4).
            UpdateLocation(strValues(0), strValues(1), 12, 4)

        Catch ex As Exception
            MessageBox.Show("picPlayer410_DragDrop -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer411_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer411.MouseUp

        If m_MouseCount >= 2 Then
            ' Row 13 sends to row 2, column 4.
            UpdateLocation(13, 4, 2, 4)
            m_MouseIsDown = False
            m_MouseCount = 1
        Else
            If m_MouseIsDown = True Then
                m_MouseCount += 1
                tmrMouseClick.Enabled = True
                m_MouseIsDown = False
            End If
        End If
    End Sub

    Private Sub picPlayer411_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer411.MouseDown

        Dim intRow as Integer
        Dim intColumn as Integer
        Dim guidID as System.Guid

        Try
            'Bring up player note if this is the right button
            If e.Button = Windows.Forms.MouseButtons.Right Then

                'Get the rotation setups
                intRow = 13
                intColumn = 4
                ' The key is (intQuarter, 13, 4).
                guidID = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    'Bring up player note dialog box
                    Dim frmPlayerNote As New frmPlayerNote(guidID)
                    frmPlayerNote.ShowDialog()
                    frmPlayerNote.Dispose()

                    'Put into synch bit
                    clspConfigurations.Update("Synch", intColumn, "Synch bit")
                End If
                Exit Sub
            End If

            If picPlayer411.Image IsNot Nothing Then
                m_MouseIsDown = True
                ' Row 13, column 4 as the drag source.
                strFromLocation = "13,4"
            End If

        Catch ex As Exception
            MessageBox.Show("picPlayer411_MouseDown -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer411_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer411.MouseMove

        Try
            If picPlayer411.Image IsNot Nothing Then
                If m_MouseIsDown = True Then
                    m_MouseIsDown = False
                    ' The same pattern as the other MouseMove handlers, bound to picPlayer411.
                    picPlayer411.DoDragDrop(picPlayer411.Image, DragDropEffects.Move Or DragDropEffects.Copy)
                End If
            End If
            m_MouseIsDown = False

        Catch ex As Exception
            MessageBox.Show("picPlayer411_MouseMove -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer411_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer411.DragEnter

        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) = True Then
                ' KeyState 9 gives Copy, and any other key state gives Move.
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            Else
                e.Effect = DragDropEffects.None
            End If

        Catch ex As Exception
            MessageBox.Show("picPlayer411_DragEnter -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer411_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer411.DragDrop

        Dim strValues() as string

        Try
            'Only if move - not copy
            If e.KeyState = 8 Then
                Exit Sub
            End If

            strValues = Split(strFromLocation,",")
            ' For example, from "6,4" this becomes UpdateLocation("6", "4", 13, 4).
            UpdateLocation(strValues(0), strValues(1), 13, 4)

        Catch ex As Exception
            MessageBox.Show("picPlayer411_DragDrop -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' picPlayer412 is row 14, the last row in this file that MouseUp sends to row 2.
    ''' </summary>
    Private Sub picPlayer412_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer412.MouseUp

        If m_MouseCount >= 2 Then
            ' Source (14,4), target (2,4). After this, the count stays at 1 until the next counted
            ' release.
            UpdateLocation(14, 4, 2, 4)
            m_MouseIsDown = False
            m_MouseCount = 1
        Else
            If m_MouseIsDown = True Then
                m_MouseCount += 1
                tmrMouseClick.Enabled = True
                m_MouseIsDown = False
            End If
        End If
    End Sub

    Private Sub picPlayer412_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer412.MouseDown

        Dim intRow as Integer
        Dim intColumn as Integer
        Dim guidID as System.Guid

        Try
            'Bring up player note if this is the right button
            If e.Button = Windows.Forms.MouseButtons.Right Then

                'Get the rotation setups
                intRow = 14
                intColumn = 4
                ' The key is (intQuarter, 14, 4), the highest row looked up in this file.
                guidID = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    'Bring up player note dialog box
                    Dim frmPlayerNote As New frmPlayerNote(guidID)
                    frmPlayerNote.ShowDialog()
                    ' The dialog is disposed here after it closes, as in every slot.
                    frmPlayerNote.Dispose()

                    'Put into synch bit
                    clspConfigurations.Update("Synch", intColumn, "Synch bit")
                End If
                Exit Sub
            End If

            If picPlayer412.Image IsNot Nothing Then
                m_MouseIsDown = True
                ' "14,4" is the largest source row a drag from this column can store.
                strFromLocation = "14,4"
            End If

        Catch ex As Exception
            MessageBox.Show("picPlayer412_MouseDown -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer412_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer412.MouseMove

        Try
            If picPlayer412.Image IsNot Nothing Then
                If m_MouseIsDown = True Then
                    m_MouseIsDown = False
                    ' The drag of row 14's image returns here only after the drop or cancel.
                    picPlayer412.DoDragDrop(picPlayer412.Image, DragDropEffects.Move Or DragDropEffects.Copy)
                End If
            End If
            m_MouseIsDown = False

        Catch ex As Exception
            MessageBox.Show("picPlayer412_MouseMove -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer412_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer412.DragEnter

        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) = True Then
                ' Same Copy rule: only exactly left button plus Ctrl.
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            Else
                e.Effect = DragDropEffects.None
            End If

        Catch ex As Exception
            MessageBox.Show("picPlayer412_DragEnter -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer412_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer412.DragDrop

        Dim strValues() as string

        Try
            'Only if move - not copy
            If e.KeyState = 8 Then
                ' A Ctrl-only drop on row 14 ends here with no change.
                Exit Sub
            End If

            strValues = Split(strFromLocation,",")
            ' Drop target row 14. For example, a drag from picPlayer402 gives UpdateLocation("4",
            ' "4", 14, 4), and a drag from this slot onto itself gives 14, 4, 14, 4.
            UpdateLocation(strValues(0), strValues(1), 14, 4)

        Catch ex As Exception
            MessageBox.Show("picPlayer412_DragDrop -" & ex.Message)
        End Try

    End Sub

End Class
