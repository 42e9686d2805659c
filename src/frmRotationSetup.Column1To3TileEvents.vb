Partial Public Class frmRotationSetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Treats two releases on this tile as a double-click. The first release after a press raises
    ''' m_MouseCount and enables tmrMouseClick. A later release that finds the count at 2 or more
    ''' moves the occupant of row 8, column 1 up to row 2 of the same column.
    ''' </summary>
    Private Sub picPlayer106_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer106.MouseUp
        If m_MouseCount >= 2 Then
            ' UpdateLocation takes the source row and column and then the destination row and
            ' column, the same order the drop handlers use. Here the tile at (8,1) is sent to
            ' (2,1).
            UpdateLocation(8, 1, 2, 1)
            m_MouseIsDown = False
            ' The count goes back to 1 rather than 0. From 1, the next release after a press
            ' raises it to 2, and the release after that triggers the move, so two more clicks
            ' make another double-click.
            m_MouseCount = 1
        Else
            If m_MouseIsDown Then
                m_MouseCount += 1
                ' The timer is enabled only on the counting release, not on the release that
                ' performs the move.
                tmrMouseClick.Enabled = True
                ' Clearing the flag means a second release without a fresh MouseDown cannot raise
                ' the count again.
                m_MouseIsDown = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' A right-click opens the note dialog for whoever sits at row 8, column 1 in the current
    ''' quarter. Any other button arms a drag from this tile, but only while it shows an image, so
    ''' an empty tile never becomes a drag source.
    ''' </summary>
    Private Sub picPlayer106_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer106.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                Dim intRow As Integer = 8 'picPlayer106
                Dim intColumn As Integer = 1
                ' The occupant is looked up from intQuarter plus the tile's fixed row and column.
                ' Changing quarters changes which record this tile resolves to.
                Dim guidID As Guid = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                ' Comparing a Guid with Nothing compares it against Guid.Empty. An unoccupied slot
                ' therefore skips both the dialog and the configuration write.
                If guidID <> Nothing Then
                    Dim frmPlrNote As New frmPlayerNote(guidID)
                    ' ShowDialog blocks until the note window closes, so Dispose and the update
                    ' below run only after the user has finished with it.
                    frmPlrNote.ShowDialog()
                    frmPlrNote.Dispose()
                    ' After each note edit, the column number (1 here) is handed to
                    ' clspConfigurations.Update together with the "Synch" and "Synch bit"
                    ' arguments.
                    clspConfigurations.Update("Synch", intColumn, "Synch bit")
                End If
            Else
                If picPlayer106.Image Is Nothing = False Then
                    m_MouseIsDown = True
                    ' This "row,col" text is how the drop handlers learn where a drag came from.
                    ' "8,1" later splits into "8" and "1".
                    strFromLocation = "8,1"
                End If
            End If
        Catch ex As Exception
            ' The handler name is prefixed to the exception text so the failing tile can be told
            ' apart from the many identical handlers.
            MessageBox.Show("picPlayer106_MouseDown -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Turns a press followed by movement into a drag of this tile's image. MouseDown's flag is
    ''' used up on the first move, so one press starts at most one drag.
    ''' </summary>
    Private Sub picPlayer106_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer106.MouseMove
        Try
            If picPlayer106.Image Is Nothing = False Then
                If m_MouseIsDown Then
                    ' The flag is cleared before DoDragDrop because that call does not return
                    ' until the drop has finished, and the drop handlers run in the meantime.
                    m_MouseIsDown = False
                    ' Both Copy and Move are offered, and the target's DragEnter chooses between
                    ' them from the key state.
                    picPlayer106.DoDragDrop(picPlayer106.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            ' Any move, whether or not it started a drag, disarms the press. A release after
            ' moving therefore does not count toward a double-click.
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picPlayer106_MouseMove -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Only bitmap data is accepted. KeyState 9 is the left button (1) plus Ctrl (8) and asks for a
    ''' copy. Any other combination becomes a move, for example left button alone (1) or left plus
    ''' Shift (5).
    ''' </summary>
    Private Sub picPlayer106_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer106.DragEnter
        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) Then
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            Else
                ' Non-bitmap data gets None, so the cursor shows the tile as no drop target and
                ' DragDrop is not raised for it.
                e.Effect = DragDropEffects.None
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer106_DragEnter -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Completes a drag onto row 8, column 1, using the source that the most recent MouseDown
    ''' stored in strFromLocation. At drop time the button is already up, so KeyState 8 means only
    ''' Ctrl is held, and in that case nothing is moved.
    ''' </summary>
    Private Sub picPlayer106_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer106.DragDrop
        Try
            ' Check for the control button 
            If e.KeyState <> 8 Then
                ' The stored source is split on the comma. A drag that began on picPlayer201
                ' stored "3,2", which becomes the array {"3", "2"}.
                Dim FromLocation() As String = Split(strFromLocation, ",")
                ' The split strings are passed straight through as the source row and column, so
                ' that drag ends as UpdateLocation("3", "2", 8, 1). If the stored text has no
                ' comma, index 1 raises and the catch reports it.
                UpdateLocation(FromLocation(0), FromLocation(1), 8, 1)
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer106_DragDrop -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' This tile is row 9, column 1 (picPlayer107, two rows below its player number). A
    ''' double-click sends its occupant to row 2 of column 1.
    ''' </summary>
    Private Sub picPlayer107_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer107.MouseUp
        If m_MouseCount >= 2 Then
            ' Source (9,1) goes to destination (2,1), in the same argument order as the drop
            ' calls.
            UpdateLocation(9, 1, 2, 1)
            m_MouseIsDown = False
            ' The reset to 1 keeps the two-release rhythm: the next counted release reaches 2 and
            ' the one after it moves the tile.
            m_MouseCount = 1
        Else
            If m_MouseIsDown Then
                m_MouseCount += 1
                ' Each single counted release re-enables tmrMouseClick.
                tmrMouseClick.Enabled = True
                m_MouseIsDown = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' A right-click edits the note of the occupant at row 9, column 1. A left or other press arms
    ''' a drag if the tile has an image.
    ''' </summary>
    Private Sub picPlayer107_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer107.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                Dim intRow As Integer = 9 'picPlayer107
                Dim intColumn As Integer = 1
                ' The lookup uses the shared intQuarter field, so the same tile shows different
                ' people per quarter.
                Dim guidID As Guid = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                ' Guid.Empty, which is what Nothing means for a Guid, marks an empty slot, and
                ' nothing further happens for it.
                If guidID <> Nothing Then
                    Dim frmPlrNote As New frmPlayerNote(guidID)
                    frmPlrNote.ShowDialog()
                    frmPlrNote.Dispose()
                    ' The column number 1 goes to the "Synch" update only when a note dialog was
                    ' actually shown.
                    clspConfigurations.Update("Synch", intColumn, "Synch bit")
                End If
            Else
                If picPlayer107.Image Is Nothing = False Then
                    m_MouseIsDown = True
                    ' Records "9,1" as the drag source. It stays in place until another tile's
                    ' MouseDown overwrites it.
                    strFromLocation = "9,1"
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer107_MouseDown -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Starts a drag of picPlayer107's image on the first move after an armed press.
    ''' </summary>
    Private Sub picPlayer107_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer107.MouseMove
        Try
            If picPlayer107.Image Is Nothing = False Then
                If m_MouseIsDown Then
                    ' Cleared before the blocking DoDragDrop call so the flag is not left set
                    ' while the drop is handled.
                    m_MouseIsDown = False
                    picPlayer107.DoDragDrop(picPlayer107.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            ' Disarms the press even when no image is present, so stale presses never start a drag
            ' later.
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picPlayer107_MouseMove -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Chooses Copy only for the exact key state 9 (left button plus Ctrl). Left plus Ctrl plus
    ''' Shift is 13 and still gets Move.
    ''' </summary>
    Private Sub picPlayer107_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer107.DragEnter
        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) Then
                ' Equality, not a bit test, is used, so any extra key or button held alongside
                ' Ctrl turns the effect back into Move.
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            Else
                e.Effect = DragDropEffects.None
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer107_DragEnter -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The drop target here is row 9, column 1. The source comes from strFromLocation rather than
    ''' from the dragged data, which is only the bitmap.
    ''' </summary>
    Private Sub picPlayer107_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer107.DragDrop
        Try
            ' Check for the control button 
            If e.KeyState <> 8 Then
                ' A source of "14,2" from picPlayer212 splits into "14" and "2".
                Dim FromLocation() As String = Split(strFromLocation, ",")
                ' That example becomes UpdateLocation("14", "2", 9, 1).
                UpdateLocation(FromLocation(0), FromLocation(1), 9, 1)
            End If
        Catch ex As Exception
            ' Any failure in the split or the update is reported with this handler's name.
            MessageBox.Show("picPlayer107_DragDrop -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The double-click handler for row 10, column 1 (picPlayer108). Its occupant goes to row 2 of
    ''' column 1.
    ''' </summary>
    Private Sub picPlayer108_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer108.MouseUp
        If m_MouseCount >= 2 Then
            ' (10,1) to (2,1).
            UpdateLocation(10, 1, 2, 1)
            m_MouseIsDown = False
            ' Back to 1, ready for the next pair of releases.
            m_MouseCount = 1
        Else
            If m_MouseIsDown Then
                m_MouseCount += 1
                tmrMouseClick.Enabled = True
                m_MouseIsDown = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' A right-click opens the note for row 10, column 1. Other buttons arm a drag when there is an
    ''' image.
    ''' </summary>
    Private Sub picPlayer108_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer108.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                Dim intRow As Integer = 10 'picPlayer108
                Dim intColumn As Integer = 1
                Dim guidID As Guid = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                ' An empty slot (Guid.Empty) skips the note dialog.
                If guidID <> Nothing Then
                    Dim frmPlrNote As New frmPlayerNote(guidID)
                    frmPlrNote.ShowDialog()
                    ' The dialog is disposed as soon as it closes, so each right-click builds a
                    ' fresh frmPlayerNote.
                    frmPlrNote.Dispose()
                    clspConfigurations.Update("Synch", intColumn, "Synch bit")
                End If
            Else
                If picPlayer108.Image Is Nothing = False Then
                    m_MouseIsDown = True
                    ' "10,1" has a two-digit row. Splitting on the comma handles it the same way
                    ' as single-digit rows.
                    strFromLocation = "10,1"
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer108_MouseDown -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The drag starter for picPlayer108. It needs both an image and a press armed by MouseDown.
    ''' </summary>
    Private Sub picPlayer108_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer108.MouseMove
        Try
            If picPlayer108.Image Is Nothing = False Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    ' DoDragDrop blocks here until the drop completes on some target, possibly
                    ' this same tile.
                    picPlayer108.DoDragDrop(picPlayer108.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picPlayer108_MouseMove -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drag feedback for row 10, column 1. Only bitmaps are accepted, and Ctrl with the left button
    ''' means copy.
    ''' </summary>
    Private Sub picPlayer108_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer108.DragEnter
        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) Then
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            Else
                ' Anything that is not a bitmap is refused with None.
                e.Effect = DragDropEffects.None
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer108_DragEnter -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' A drop onto row 10, column 1. A drop made with Ctrl alone held (KeyState 8) does nothing.
    ''' </summary>
    Private Sub picPlayer108_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer108.DragDrop
        Try
            ' Check for the control button 
            If e.KeyState <> 8 Then
                ' Dragging from the bench tile picBench201 stored "1,2", which splits into "1" and
                ' "2".
                Dim FromLocation() As String = Split(strFromLocation, ",")
                ' That drag becomes UpdateLocation("1", "2", 10, 1), moving the bench occupant
                ' into this slot.
                UpdateLocation(FromLocation(0), FromLocation(1), 10, 1)
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer108_DragDrop -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The double-click handler for row 11, column 1 (picPlayer109). The occupant moves to row 2 of
    ''' column 1.
    ''' </summary>
    Private Sub picPlayer109_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer109.MouseUp
        If m_MouseCount >= 2 Then
            ' (11,1) to (2,1).
            UpdateLocation(11, 1, 2, 1)
            m_MouseIsDown = False
            m_MouseCount = 1
        Else
            If m_MouseIsDown Then
                m_MouseCount += 1
                ' Arms the timer after the first counted release.
                tmrMouseClick.Enabled = True
                m_MouseIsDown = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' A right-click shows the note for row 11, column 1, and any other button prepares a drag.
    ''' </summary>
    Private Sub picPlayer109_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer109.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                Dim intRow As Integer = 11 'picPlayer109
                Dim intColumn As Integer = 1
                ' Looks up the occupant for the current quarter at row 11, column 1.
                Dim guidID As Guid = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    Dim frmPlrNote As New frmPlayerNote(guidID)
                    frmPlrNote.ShowDialog()
                    frmPlrNote.Dispose()
                    ' Reports column 1 to the "Synch" configuration after the dialog closes.
                    clspConfigurations.Update("Synch", intColumn, "Synch bit")
                End If
            Else
                If picPlayer109.Image Is Nothing = False Then
                    m_MouseIsDown = True
                    ' Stores "11,1" as the pending drag source.
                    strFromLocation = "11,1"
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer109_MouseDown -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Starts dragging picPlayer109's image on the first move after an armed press.
    ''' </summary>
    Private Sub picPlayer109_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer109.MouseMove
        Try
            If picPlayer109.Image Is Nothing = False Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    picPlayer109.DoDragDrop(picPlayer109.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            ' An unconditional reset, so a press never stays armed across moves.
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picPlayer109_MouseMove -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Feedback for drags over row 11, column 1. Only the exact state 9 copies.
    ''' </summary>
    Private Sub picPlayer109_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer109.DragEnter
        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) Then
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            Else
                e.Effect = DragDropEffects.None
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer109_DragEnter -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Finishes a drop onto row 11, column 1 unless only Ctrl is held.
    ''' </summary>
    Private Sub picPlayer109_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer109.DragDrop
        Try
            ' Check for the control button 
            If e.KeyState <> 8 Then
                ' A source of "2,2" from the next tile picNext201 splits into "2" and "2".
                Dim FromLocation() As String = Split(strFromLocation, ",")
                ' That example calls UpdateLocation("2", "2", 11, 1).
                UpdateLocation(FromLocation(0), FromLocation(1), 11, 1)
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer109_DragDrop -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The double-click handler for row 12, column 1 (picPlayer110). It sends the occupant to row 2
    ''' of column 1.
    ''' </summary>
    Private Sub picPlayer110_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer110.MouseUp
        If m_MouseCount >= 2 Then
            ' (12,1) to (2,1).
            UpdateLocation(12, 1, 2, 1)
            m_MouseIsDown = False
            ' The count restarts at 1 after the move.
            m_MouseCount = 1
        Else
            If m_MouseIsDown Then
                m_MouseCount += 1
                tmrMouseClick.Enabled = True
                m_MouseIsDown = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' A right-click edits the note for row 12, column 1. Other buttons arm a drag when an image is
    ''' shown.
    ''' </summary>
    Private Sub picPlayer110_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer110.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                Dim intRow As Integer = 12 'picPlayer110
                Dim intColumn As Integer = 1
                Dim guidID As Guid = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                ' Skips everything for an unoccupied slot.
                If guidID <> Nothing Then
                    Dim frmPlrNote As New frmPlayerNote(guidID)
                    frmPlrNote.ShowDialog()
                    frmPlrNote.Dispose()
                    ' Column 1 is passed to the "Synch" update.
                    clspConfigurations.Update("Synch", intColumn, "Synch bit")
                End If
            Else
                If picPlayer110.Image Is Nothing = False Then
                    m_MouseIsDown = True
                    ' Marks "12,1" as where the next drag starts.
                    strFromLocation = "12,1"
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer110_MouseDown -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The drag source logic for picPlayer110.
    ''' </summary>
    Private Sub picPlayer110_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer110.MouseMove
        Try
            If picPlayer110.Image Is Nothing = False Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    ' Offers Copy or Move. The target decides which applies.
                    picPlayer110.DoDragDrop(picPlayer110.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picPlayer110_MouseMove -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Accepts bitmap drags over row 12, column 1, copying on state 9 and moving otherwise.
    ''' </summary>
    Private Sub picPlayer110_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer110.DragEnter
        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) Then
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            Else
                e.Effect = DragDropEffects.None
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer110_DragEnter -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' A drop onto row 12, column 1.
    ''' </summary>
    Private Sub picPlayer110_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer110.DragDrop
        Try
            ' Check for the control button 
            If e.KeyState <> 8 Then
                ' For example "5,2" from picPlayer203 becomes {"5", "2"}.
                Dim FromLocation() As String = Split(strFromLocation, ",")
                ' That gives UpdateLocation("5", "2", 12, 1).
                UpdateLocation(FromLocation(0), FromLocation(1), 12, 1)
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer110_DragDrop -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The double-click handler for row 13, column 1 (picPlayer111). It moves the occupant to row 2
    ''' of column 1.
    ''' </summary>
    Private Sub picPlayer111_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer111.MouseUp
        If m_MouseCount >= 2 Then
            ' (13,1) to (2,1).
            UpdateLocation(13, 1, 2, 1)
            m_MouseIsDown = False
            m_MouseCount = 1
        Else
            If m_MouseIsDown Then
                ' The first counted release takes the count up by one.
                m_MouseCount += 1
                tmrMouseClick.Enabled = True
                m_MouseIsDown = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' A right-click shows the note for row 13, column 1. Otherwise a drag is armed if there is an
    ''' image.
    ''' </summary>
    Private Sub picPlayer111_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer111.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                Dim intRow As Integer = 13 'picPlayer111
                Dim intColumn As Integer = 1
                ' Occupant lookup by quarter, row 13 and column 1.
                Dim guidID As Guid = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    Dim frmPlrNote As New frmPlayerNote(guidID)
                    frmPlrNote.ShowDialog()
                    frmPlrNote.Dispose()
                    ' Column 1 is reported under "Synch" once the note is closed.
                    clspConfigurations.Update("Synch", intColumn, "Synch bit")
                End If
            Else
                If picPlayer111.Image Is Nothing = False Then
                    m_MouseIsDown = True
                    ' Stores "13,1" as the drag origin.
                    strFromLocation = "13,1"
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer111_MouseDown -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The drag starter for picPlayer111.
    ''' </summary>
    Private Sub picPlayer111_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer111.MouseMove
        Try
            If picPlayer111.Image Is Nothing = False Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    picPlayer111.DoDragDrop(picPlayer111.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            ' Disarms the press on every move.
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picPlayer111_MouseMove -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drag feedback for row 13, column 1.
    ''' </summary>
    Private Sub picPlayer111_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer111.DragEnter
        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) Then
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            Else
                e.Effect = DragDropEffects.None
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer111_DragEnter -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' A drop onto row 13, column 1. Ctrl alone (8) at release leaves everything as it was.
    ''' </summary>
    Private Sub picPlayer111_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer111.DragDrop
        Try
            ' Check for the control button 
            If e.KeyState <> 8 Then
                ' "8,1" from picPlayer106 splits into "8" and "1".
                Dim FromLocation() As String = Split(strFromLocation, ",")
                ' That yields UpdateLocation("8", "1", 13, 1), a move within column 1.
                UpdateLocation(FromLocation(0), FromLocation(1), 13, 1)
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer111_DragDrop -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The double-click handler for row 14, column 1 (picPlayer112), the last player row in this
    ''' column. Its occupant goes to row 2 of column 1.
    ''' </summary>
    Private Sub picPlayer112_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer112.MouseUp
        If m_MouseCount >= 2 Then
            ' (14,1) to (2,1).
            UpdateLocation(14, 1, 2, 1)
            m_MouseIsDown = False
            ' Resets the count to 1 after the move.
            m_MouseCount = 1
        Else
            If m_MouseIsDown Then
                m_MouseCount += 1
                tmrMouseClick.Enabled = True
                m_MouseIsDown = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' A right-click edits the note for row 14, column 1. Other buttons arm a drag.
    ''' </summary>
    Private Sub picPlayer112_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer112.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                Dim intRow As Integer = 14 'picPlayer112
                Dim intColumn As Integer = 1
                ' Looks up whoever holds row 14, column 1 this quarter.
                Dim guidID As Guid = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    Dim frmPlrNote As New frmPlayerNote(guidID)
                    frmPlrNote.ShowDialog()
                    frmPlrNote.Dispose()
                    ' Sends column 1 to the "Synch" update.
                    clspConfigurations.Update("Synch", intColumn, "Synch bit")
                End If
            Else
                If picPlayer112.Image Is Nothing = False Then
                    m_MouseIsDown = True
                    ' Stores "14,1" as the drag source.
                    strFromLocation = "14,1"
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer112_MouseDown -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The drag starter for picPlayer112.
    ''' </summary>
    Private Sub picPlayer112_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer112.MouseMove
        Try
            If picPlayer112.Image Is Nothing = False Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    ' Blocks until the drop ends. The flag was already cleared above.
                    picPlayer112.DoDragDrop(picPlayer112.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picPlayer112_MouseMove -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Bitmap drags over row 14, column 1 copy on state 9 and move otherwise.
    ''' </summary>
    Private Sub picPlayer112_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer112.DragEnter
        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) Then
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            Else
                e.Effect = DragDropEffects.None
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer112_DragEnter -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' A drop onto row 14, column 1.
    ''' </summary>
    Private Sub picPlayer112_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer112.DragDrop
        Try
            ' Check for the control button 
            If e.KeyState <> 8 Then
                ' For example "1,3" from picBench301 splits into "1" and "3".
                Dim FromLocation() As String = Split(strFromLocation, ",")
                ' That becomes UpdateLocation("1", "3", 14, 1), moving a tile across columns.
                UpdateLocation(FromLocation(0), FromLocation(1), 14, 1)
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer112_DragDrop -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The bench tile for column 2 (row 1). A right-click opens its occupant's note, and other
    ''' buttons arm a drag. Unlike the player tiles, failures are recovered by calling
    ''' RefreshPictures instead of showing a message.
    ''' </summary>
    Private Sub picBench201_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picBench201.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                Dim intRow As Integer = 1 'picBench
                Dim intColumn As Integer = 2
                ' Bench lookups use row 1 of column 2 in the current quarter.
                Dim guidID As Guid = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                ' An empty bench slot (Guid.Empty) skips the dialog.
                If guidID <> Nothing Then
                    Dim frmPlrNote As New frmPlayerNote(guidID)
                    frmPlrNote.ShowDialog()
                    frmPlrNote.Dispose()
                    ' Column 2 is reported to the "Synch" configuration after the note closes.
                    clspConfigurations.Update("Synch", intColumn, "Synch bit")
                End If
            Else
                If picBench201.Image Is Nothing = False Then
                    m_MouseIsDown = True
                    ' "1,2" is stored as the drag source, so drops elsewhere pass row 1, column 2
                    ' as the origin.
                    strFromLocation = "1,2"
                End If
            End If
        Catch ex As Exception
            ' Any exception here results in a RefreshPictures call, with no message shown.
            RefreshPictures()
        End Try
    End Sub

    ''' <summary>
    ''' Drags the bench image after an armed press, in the same way as the player tiles.
    ''' </summary>
    Private Sub picBench201_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picBench201.MouseMove
        Try
            If picBench201.Image Is Nothing = False Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    ' DoDragDrop blocks until the drop is handled.
                    picBench201.DoDragDrop(picBench201.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            ' Disarms any press on every move.
            m_MouseIsDown = False
        Catch ex As Exception
            ' Errors lead to a RefreshPictures call.
            RefreshPictures()
        End Try
    End Sub

    ''' <summary>
    ''' Bench drag feedback: bitmaps only, state 9 copies and everything else moves.
    ''' </summary>
    Private Sub picBench201_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picBench201.DragEnter
        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) Then
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            Else
                e.Effect = DragDropEffects.None
            End If
        Catch ex As Exception
            ' Errors during feedback also call RefreshPictures.
            RefreshPictures()
        End Try

    End Sub

    ''' <summary>
    ''' A drop onto the bench at row 1, column 2. Ctrl alone held at release (KeyState 8) cancels.
    ''' </summary>
    Private Sub picBench201_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picBench201.DragDrop
        Try
            ' Check for the control button 
            If e.KeyState <> 8 Then
                ' For example "3,2" from picPlayer201 splits into "3" and "2".
                Dim FromLocation() As String = Split(strFromLocation, ",")
                ' That drag calls UpdateLocation("3", "2", 1, 2), moving the row 3 occupant onto
                ' the bench.
                UpdateLocation(FromLocation(0), FromLocation(1), 1, 2)
            End If
        Catch ex As Exception
            ' A malformed source or a failing update leads to a RefreshPictures call.
            RefreshPictures()
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the player tiles, a double-click here sends the row 2 occupant down to row 1 (the
    ''' bench) of column 2.
    ''' </summary>
    Private Sub picNext201_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picNext201.MouseUp
        If m_MouseCount >= 2 Then
            ' Source (2,2), destination (1,2). This is the reverse direction of the player tiles'
            ' double-click target.
            UpdateLocation(2, 2, 1, 2)
            m_MouseIsDown = False
            ' The count returns to 1 after the move.
            m_MouseCount = 1
        Else
            If m_MouseIsDown Then
                m_MouseCount += 1
                ' The first counted release enables the timer, as on the other tiles.
                tmrMouseClick.Enabled = True
                m_MouseIsDown = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' A right-click opens the note for row 2, column 2. This is the only tile shown here that also
    ''' reloads images afterwards. Other buttons arm a drag.
    ''' </summary>
    Private Sub picNext201_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picNext201.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                Dim intRow As Integer = 2 'picNext
                Dim intColumn As Integer = 2
                ' Looks up the occupant of row 2, column 2 for the current quarter.
                Dim guidID As Guid = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    Dim frmPlrNote As New frmPlayerNote(guidID)
                    frmPlrNote.ShowDialog()
                    frmPlrNote.Dispose()
                    ' The column number 2 goes to the "Synch" update first.
                    clspConfigurations.Update("Synch", intColumn, "Synch bit")

                    ' Then LoadImagesToTempDataBase runs for column 2, so it sees any change just
                    ' saved by the note dialog.
                    LoadImagesToTempDataBase(intColumn)
                End If
            Else
                If picNext201.Image Is Nothing = False Then
                    m_MouseIsDown = True
                    ' Stores "2,2" as the drag source.
                    strFromLocation = "2,2"
                End If
            End If
        Catch ex As Exception
            ' Errors are reported with this handler's name.
            MessageBox.Show("picNext201_MouseDown -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The drag starter for picNext201.
    ''' </summary>
    Private Sub picNext201_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picNext201.MouseMove
        Try
            If picNext201.Image Is Nothing = False Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    ' Blocks until the drop is complete.
                    picNext201.DoDragDrop(picNext201.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            ' Any move disarms the press.
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picNext201_MouseMove -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Feedback for drags over row 2, column 2.
    ''' </summary>
    Private Sub picNext201_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picNext201.DragEnter
        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) Then
                ' Ctrl plus left button (1 + 8 = 9) selects Copy.
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            Else
                e.Effect = DragDropEffects.None
            End If
        Catch ex As Exception
            MessageBox.Show("picNext201_DragEnter -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' A drop onto row 2, column 2.
    ''' </summary>
    Private Sub picNext201_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picNext201.DragDrop
        Try
            ' Check for the control button 
            If e.KeyState <> 8 Then
                ' For example "4,2" from picPlayer202 splits into "4" and "2".
                Dim FromLocation() As String = Split(strFromLocation, ",")
                ' That gives UpdateLocation("4", "2", 2, 2), which has the same effect as
                ' double-clicking picPlayer202.
                UpdateLocation(FromLocation(0), FromLocation(1), 2, 2)
            End If
        Catch ex As Exception
            MessageBox.Show("picNext201_DragDrop -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The double-click handler for row 3, column 2 (picPlayer201). It sends the occupant to row 2
    ''' of column 2.
    ''' </summary>
    Private Sub picPlayer201_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer201.MouseUp
        If m_MouseCount >= 2 Then
            ' (3,2) to (2,2).
            UpdateLocation(3, 2, 2, 2)
            m_MouseIsDown = False
            ' The count resets to 1 after the move.
            m_MouseCount = 1
        Else
            If m_MouseIsDown Then
                m_MouseCount += 1
                ' Arms the timer on the first counted release.
                tmrMouseClick.Enabled = True
                m_MouseIsDown = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' A right-click shows the note for row 3, column 2. Other buttons arm a drag when an image is
    ''' present.
    ''' </summary>
    Private Sub picPlayer201_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer201.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                Dim intRow As Integer = 3 'picPlayer201
                Dim intColumn As Integer = 2
                ' Looks up the occupant at row 3, column 2 for the current quarter.
                Dim guidID As Guid = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                ' Skips everything when the slot is empty.
                If guidID <> Nothing Then
                    Dim frmPlrNote As New frmPlayerNote(guidID)
                    frmPlrNote.ShowDialog()
                    frmPlrNote.Dispose()
                    ' Reports column 2 to the "Synch" update.
                    clspConfigurations.Update("Synch", intColumn, "Synch bit")
                End If
            Else
                If picPlayer201.Image Is Nothing = False Then
                    m_MouseIsDown = True
                    ' Stores "3,2" as the drag origin.
                    strFromLocation = "3,2"
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer201_MouseDown -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The drag starter for picPlayer201.
    ''' </summary>
    Private Sub picPlayer201_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer201.MouseMove
        Try
            If picPlayer201.Image Is Nothing = False Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    ' The flag was cleared just above, before this blocking call.
                    picPlayer201.DoDragDrop(picPlayer201.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            ' Disarms the press whether or not a drag started.
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picPlayer201_MouseMove -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Feedback for drags over row 3, column 2.
    ''' </summary>
    Private Sub picPlayer201_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer201.DragEnter
        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) Then
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            Else
                e.Effect = DragDropEffects.None
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer201_DragEnter -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' A drop onto row 3, column 2.
    ''' </summary>
    Private Sub picPlayer201_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer201.DragDrop
        Try
            ' Check for the control button 
            If e.KeyState <> 8 Then
                ' For example "2,2" from picNext201 splits into "2" and "2".
                Dim FromLocation() As String = Split(strFromLocation, ",")
                ' That yields UpdateLocation("2", "2", 3, 2), sending the next tile's occupant
                ' into this slot.
                UpdateLocation(FromLocation(0), FromLocation(1), 3, 2)
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer201_DragDrop -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The double-click handler for row 4, column 2 (picPlayer202). The occupant moves to row 2.
    ''' </summary>
    Private Sub picPlayer202_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer202.MouseUp
        If m_MouseCount >= 2 Then
            ' (4,2) to (2,2).
            UpdateLocation(4, 2, 2, 2)
            m_MouseIsDown = False
            ' The count restarts at 1.
            m_MouseCount = 1
        Else
            If m_MouseIsDown Then
                m_MouseCount += 1
                tmrMouseClick.Enabled = True
                m_MouseIsDown = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' A right-click edits the note for row 4, column 2. Other buttons arm a drag.
    ''' </summary>
    Private Sub picPlayer202_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer202.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                Dim intRow As Integer = 4 'picPlayer202
                Dim intColumn As Integer = 2
                ' Occupant lookup for row 4, column 2.
                Dim guidID As Guid = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    Dim frmPlrNote As New frmPlayerNote(guidID)
                    frmPlrNote.ShowDialog()
                    frmPlrNote.Dispose()
                    ' Reports column 2 once the dialog has closed.
                    clspConfigurations.Update("Synch", intColumn, "Synch bit")
                End If
            Else
                If picPlayer202.Image Is Nothing = False Then
                    m_MouseIsDown = True
                    ' Stores "4,2" as the drag source.
                    strFromLocation = "4,2"
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer202_MouseDown -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The drag starter for picPlayer202.
    ''' </summary>
    Private Sub picPlayer202_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer202.MouseMove
        Try
            If picPlayer202.Image Is Nothing = False Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    picPlayer202.DoDragDrop(picPlayer202.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            ' Always disarms the press.
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picPlayer202_MouseMove -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Bitmap-only feedback for row 4, column 2.
    ''' </summary>
    Private Sub picPlayer202_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer202.DragEnter
        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) Then
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            Else
                e.Effect = DragDropEffects.None
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer202_DragEnter -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' A drop onto row 4, column 2.
    ''' </summary>
    Private Sub picPlayer202_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer202.DragDrop
        Try
            ' Check for the control button 
            If e.KeyState <> 8 Then
                ' For example "1,2" from picBench201 splits into "1" and "2".
                Dim FromLocation() As String = Split(strFromLocation, ",")
                ' That calls UpdateLocation("1", "2", 4, 2), bringing the bench occupant onto the
                ' court row.
                UpdateLocation(FromLocation(0), FromLocation(1), 4, 2)
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer202_DragDrop -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The double-click handler for row 5, column 2 (picPlayer203), moving the occupant to row 2.
    ''' </summary>
    Private Sub picPlayer203_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer203.MouseUp
        If m_MouseCount >= 2 Then
            ' (5,2) to (2,2).
            UpdateLocation(5, 2, 2, 2)
            m_MouseIsDown = False
            ' Resets the count to 1.
            m_MouseCount = 1
        Else
            If m_MouseIsDown Then
                m_MouseCount += 1
                tmrMouseClick.Enabled = True
                m_MouseIsDown = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' A right-click shows the note for row 5, column 2. Other buttons arm a drag.
    ''' </summary>
    Private Sub picPlayer203_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer203.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                Dim intRow As Integer = 5 'picPlayer203
                Dim intColumn As Integer = 2
                ' Looks up row 5, column 2 for the current quarter.
                Dim guidID As Guid = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    Dim frmPlrNote As New frmPlayerNote(guidID)
                    frmPlrNote.ShowDialog()
                    frmPlrNote.Dispose()
                    ' Column 2 goes to the "Synch" update.
                    clspConfigurations.Update("Synch", intColumn, "Synch bit")
                End If
            Else
                If picPlayer203.Image Is Nothing = False Then
                    m_MouseIsDown = True
                    ' Stores "5,2" as the drag origin.
                    strFromLocation = "5,2"
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer203_MouseDown -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The drag starter for picPlayer203.
    ''' </summary>
    Private Sub picPlayer203_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer203.MouseMove
        Try
            If picPlayer203.Image Is Nothing = False Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    picPlayer203.DoDragDrop(picPlayer203.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            ' Disarms the press on every move.
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picPlayer203_MouseMove -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drag feedback for row 5, column 2.
    ''' </summary>
    Private Sub picPlayer203_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer203.DragEnter
        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) Then
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            Else
                e.Effect = DragDropEffects.None
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer203_DragEnter -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' A drop onto row 5, column 2.
    ''' </summary>
    Private Sub picPlayer203_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer203.DragDrop
        Try
            ' Check for the control button 
            If e.KeyState <> 8 Then
                ' For example "6,2" from picPlayer204 splits into "6" and "2".
                Dim FromLocation() As String = Split(strFromLocation, ",")
                ' That gives UpdateLocation("6", "2", 5, 2).
                UpdateLocation(FromLocation(0), FromLocation(1), 5, 2)
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer203_DragDrop -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The double-click handler for row 6, column 2 (picPlayer204), moving the occupant to row 2.
    ''' </summary>
    Private Sub picPlayer204_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer204.MouseUp
        If m_MouseCount >= 2 Then
            ' (6,2) to (2,2).
            UpdateLocation(6, 2, 2, 2)
            m_MouseIsDown = False
            ' The count returns to 1.
            m_MouseCount = 1
        Else
            If m_MouseIsDown Then
                m_MouseCount += 1
                tmrMouseClick.Enabled = True
                m_MouseIsDown = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' A right-click edits the note for row 6, column 2. Other buttons arm a drag.
    ''' </summary>
    Private Sub picPlayer204_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer204.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                Dim intRow As Integer = 6 'picPlayer204
                Dim intColumn As Integer = 2
                ' Occupant lookup for row 6, column 2.
                Dim guidID As Guid = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    Dim frmPlrNote As New frmPlayerNote(guidID)
                    frmPlrNote.ShowDialog()
                    frmPlrNote.Dispose()
                    ' Reports column 2 after the note closes.
                    clspConfigurations.Update("Synch", intColumn, "Synch bit")
                End If
            Else
                If picPlayer204.Image Is Nothing = False Then
                    m_MouseIsDown = True
                    ' Stores "6,2" as the drag source.
                    strFromLocation = "6,2"
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer204_MouseDown -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The drag starter for picPlayer204.
    ''' </summary>
    Private Sub picPlayer204_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer204.MouseMove
        Try
            If picPlayer204.Image Is Nothing = False Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    picPlayer204.DoDragDrop(picPlayer204.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            ' Always disarms the press.
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picPlayer204_MouseMove -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Feedback for drags over row 6, column 2.
    ''' </summary>
    Private Sub picPlayer204_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer204.DragEnter
        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) Then
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            Else
                e.Effect = DragDropEffects.None
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer204_DragEnter -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' A drop onto row 6, column 2.
    ''' </summary>
    Private Sub picPlayer204_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer204.DragDrop
        Try
            ' Check for the control button 
            If e.KeyState <> 8 Then
                ' For example "9,1" from picPlayer107 splits into "9" and "1".
                Dim FromLocation() As String = Split(strFromLocation, ",")
                ' That becomes UpdateLocation("9", "1", 6, 2), moving a tile from column 1 into
                ' column 2.
                UpdateLocation(FromLocation(0), FromLocation(1), 6, 2)
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer204_DragDrop -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The double-click handler for row 7, column 2 (picPlayer205), sending the occupant to row 2.
    ''' </summary>
    Private Sub picPlayer205_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer205.MouseUp
        If m_MouseCount >= 2 Then
            ' (7,2) to (2,2).
            UpdateLocation(7, 2, 2, 2)
            m_MouseIsDown = False
            ' Resets the count to 1.
            m_MouseCount = 1
        Else
            If m_MouseIsDown Then
                m_MouseCount += 1
                tmrMouseClick.Enabled = True
                m_MouseIsDown = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' A right-click shows the note for row 7, column 2. Other buttons arm a drag.
    ''' </summary>
    Private Sub picPlayer205_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer205.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                Dim intRow As Integer = 7 'picPlayer205
                Dim intColumn As Integer = 2
                ' Looks up row 7, column 2 for the current quarter.
                Dim guidID As Guid = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    Dim frmPlrNote As New frmPlayerNote(guidID)
                    frmPlrNote.ShowDialog()
                    frmPlrNote.Dispose()
                    ' Column 2 is reported to the "Synch" update.
                    clspConfigurations.Update("Synch", intColumn, "Synch bit")
                End If
            Else
                If picPlayer205.Image Is Nothing = False Then
                    m_MouseIsDown = True
                    ' Stores "7,2" as the drag origin.
                    strFromLocation = "7,2"
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer205_MouseDown -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The drag starter for picPlayer205.
    ''' </summary>
    Private Sub picPlayer205_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer205.MouseMove
        Try
            If picPlayer205.Image Is Nothing = False Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    picPlayer205.DoDragDrop(picPlayer205.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            ' Disarms the press on every move.
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picPlayer205_MouseMove -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drag feedback for row 7, column 2.
    ''' </summary>
    Private Sub picPlayer205_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer205.DragEnter
        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) Then
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            Else
                e.Effect = DragDropEffects.None
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer205_DragEnter -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' A drop onto row 7, column 2.
    ''' </summary>
    Private Sub picPlayer205_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer205.DragDrop
        Try
            ' Check for the control button 
            If e.KeyState <> 8 Then
                ' For example "7,2" dropped back onto this same tile splits into "7" and "2".
                Dim FromLocation() As String = Split(strFromLocation, ",")
                ' That calls UpdateLocation("7", "2", 7, 2), with the same source and destination.
                UpdateLocation(FromLocation(0), FromLocation(1), 7, 2)
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer205_DragDrop -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The double-click handler for row 8, column 2 (picPlayer206), moving the occupant to row 2.
    ''' </summary>
    Private Sub picPlayer206_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer206.MouseUp
        If m_MouseCount >= 2 Then
            ' (8,2) to (2,2).
            UpdateLocation(8, 2, 2, 2)
            m_MouseIsDown = False
            ' The count restarts at 1.
            m_MouseCount = 1
        Else
            If m_MouseIsDown Then
                m_MouseCount += 1
                tmrMouseClick.Enabled = True
                m_MouseIsDown = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' A right-click edits the note for row 8, column 2. Other buttons arm a drag.
    ''' </summary>
    Private Sub picPlayer206_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer206.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                Dim intRow As Integer = 8 'picPlayer206
                Dim intColumn As Integer = 2
                ' Occupant lookup for row 8, column 2.
                Dim guidID As Guid = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    Dim frmPlrNote As New frmPlayerNote(guidID)
                    frmPlrNote.ShowDialog()
                    frmPlrNote.Dispose()
                    ' Reports column 2 once the dialog is closed.
                    clspConfigurations.Update("Synch", intColumn, "Synch bit")
                End If
            Else
                If picPlayer206.Image Is Nothing = False Then
                    m_MouseIsDown = True
                    ' Stores "8,2" as the drag source.
                    strFromLocation = "8,2"
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer206_MouseDown -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The drag starter for picPlayer206.
    ''' </summary>
    Private Sub picPlayer206_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer206.MouseMove
        Try
            If picPlayer206.Image Is Nothing = False Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    picPlayer206.DoDragDrop(picPlayer206.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            ' Always disarms the press.
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picPlayer206_MouseMove -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Feedback for drags over row 8, column 2.
    ''' </summary>
    Private Sub picPlayer206_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer206.DragEnter
        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) Then
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            Else
                e.Effect = DragDropEffects.None
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer206_DragEnter -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' A drop onto row 8, column 2.
    ''' </summary>
    Private Sub picPlayer206_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer206.DragDrop
        Try
            ' Check for the control button 
            If e.KeyState <> 8 Then
                ' For example "10,2" from picPlayer208 splits into "10" and "2".
                Dim FromLocation() As String = Split(strFromLocation, ",")
                ' That gives UpdateLocation("10", "2", 8, 2).
                UpdateLocation(FromLocation(0), FromLocation(1), 8, 2)
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer206_DragDrop -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The double-click handler for row 9, column 2 (picPlayer207), sending the occupant to row 2.
    ''' </summary>
    Private Sub picPlayer207_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer207.MouseUp
        If m_MouseCount >= 2 Then
            ' (9,2) to (2,2).
            UpdateLocation(9, 2, 2, 2)
            m_MouseIsDown = False
            ' Resets the count to 1.
            m_MouseCount = 1
        Else
            If m_MouseIsDown Then
                m_MouseCount += 1
                tmrMouseClick.Enabled = True
                m_MouseIsDown = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' A right-click shows the note for row 9, column 2. Other buttons arm a drag.
    ''' </summary>
    Private Sub picPlayer207_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer207.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                Dim intRow As Integer = 9 'picPlayer207
                Dim intColumn As Integer = 2
                ' Looks up row 9, column 2 for the current quarter.
                Dim guidID As Guid = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    Dim frmPlrNote As New frmPlayerNote(guidID)
                    frmPlrNote.ShowDialog()
                    frmPlrNote.Dispose()
                    ' Column 2 goes to the "Synch" update.
                    clspConfigurations.Update("Synch", intColumn, "Synch bit")
                End If
            Else
                If picPlayer207.Image Is Nothing = False Then
                    m_MouseIsDown = True
                    ' Stores "9,2" as the drag origin.
                    strFromLocation = "9,2"
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer207_MouseDown -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The drag starter for picPlayer207.
    ''' </summary>
    Private Sub picPlayer207_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer207.MouseMove
        Try
            If picPlayer207.Image Is Nothing = False Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    picPlayer207.DoDragDrop(picPlayer207.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            ' Disarms the press on every move.
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picPlayer207_MouseMove -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drag feedback for row 9, column 2.
    ''' </summary>
    Private Sub picPlayer207_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer207.DragEnter
        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) Then
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            Else
                e.Effect = DragDropEffects.None
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer207_DragEnter -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' A drop onto row 9, column 2.
    ''' </summary>
    Private Sub picPlayer207_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer207.DragDrop
        Try
            ' Check for the control button 
            If e.KeyState <> 8 Then
                ' For example "9,3" from picPlayer307 splits into "9" and "3".
                Dim FromLocation() As String = Split(strFromLocation, ",")
                ' That becomes UpdateLocation("9", "3", 9, 2).
                UpdateLocation(FromLocation(0), FromLocation(1), 9, 2)
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer207_DragDrop -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The double-click handler for row 10, column 2 (picPlayer208), moving the occupant to row 2.
    ''' </summary>
    Private Sub picPlayer208_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer208.MouseUp
        If m_MouseCount >= 2 Then
            ' (10,2) to (2,2).
            UpdateLocation(10, 2, 2, 2)
            m_MouseIsDown = False
            ' The count returns to 1.
            m_MouseCount = 1
        Else
            If m_MouseIsDown Then
                m_MouseCount += 1
                tmrMouseClick.Enabled = True
                m_MouseIsDown = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' A right-click edits the note for row 10, column 2. Other buttons arm a drag.
    ''' </summary>
    Private Sub picPlayer208_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer208.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                Dim intRow As Integer = 10 'picPlayer208
                Dim intColumn As Integer = 2
                ' Occupant lookup for row 10, column 2.
                Dim guidID As Guid = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    Dim frmPlrNote As New frmPlayerNote(guidID)
                    frmPlrNote.ShowDialog()
                    frmPlrNote.Dispose()
                    ' Reports column 2 after the note closes.
                    clspConfigurations.Update("Synch", intColumn, "Synch bit")
                End If
            Else
                If picPlayer208.Image Is Nothing = False Then
                    m_MouseIsDown = True
                    ' Stores "10,2" as the drag source.
                    strFromLocation = "10,2"
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer208_MouseDown -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The drag starter for picPlayer208.
    ''' </summary>
    Private Sub picPlayer208_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer208.MouseMove
        Try
            If picPlayer208.Image Is Nothing = False Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    picPlayer208.DoDragDrop(picPlayer208.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            ' Always disarms the press.
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picPlayer208_MouseMove -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Feedback for drags over row 10, column 2.
    ''' </summary>
    Private Sub picPlayer208_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer208.DragEnter
        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) Then
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            Else
                e.Effect = DragDropEffects.None
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer208_DragEnter -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' A drop onto row 10, column 2.
    ''' </summary>
    Private Sub picPlayer208_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer208.DragDrop
        Try
            ' Check for the control button 
            If e.KeyState <> 8 Then
                ' For example "11,2" from picPlayer209 splits into "11" and "2".
                Dim FromLocation() As String = Split(strFromLocation, ",")
                ' That gives UpdateLocation("11", "2", 10, 2).
                UpdateLocation(FromLocation(0), FromLocation(1), 10, 2)
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer208_DragDrop -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The double-click handler for row 11, column 2 (picPlayer209), sending the occupant to row 2.
    ''' </summary>
    Private Sub picPlayer209_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer209.MouseUp
        If m_MouseCount >= 2 Then
            ' (11,2) to (2,2).
            UpdateLocation(11, 2, 2, 2)
            m_MouseIsDown = False
            ' Resets the count to 1.
            m_MouseCount = 1
        Else
            If m_MouseIsDown Then
                m_MouseCount += 1
                tmrMouseClick.Enabled = True
                m_MouseIsDown = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' A right-click shows the note for row 11, column 2. Other buttons arm a drag.
    ''' </summary>
    Private Sub picPlayer209_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer209.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                Dim intRow As Integer = 11 'picPlayer209
                Dim intColumn As Integer = 2
                ' Looks up row 11, column 2 for the current quarter.
                Dim guidID As Guid = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    Dim frmPlrNote As New frmPlayerNote(guidID)
                    frmPlrNote.ShowDialog()
                    frmPlrNote.Dispose()
                    ' Column 2 is reported to the "Synch" update.
                    clspConfigurations.Update("Synch", intColumn, "Synch bit")
                End If
            Else
                If picPlayer209.Image Is Nothing = False Then
                    m_MouseIsDown = True
                    ' Stores "11,2" as the drag origin.
                    strFromLocation = "11,2"
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer209_MouseDown -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The drag starter for picPlayer209.
    ''' </summary>
    Private Sub picPlayer209_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer209.MouseMove
        Try
            If picPlayer209.Image Is Nothing = False Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    picPlayer209.DoDragDrop(picPlayer209.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            ' Disarms the press on every move.
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picPlayer209_MouseMove -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drag feedback for row 11, column 2.
    ''' </summary>
    Private Sub picPlayer209_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer209.DragEnter
        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) Then
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            Else
                e.Effect = DragDropEffects.None
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer209_DragEnter -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' A drop onto row 11, column 2.
    ''' </summary>
    Private Sub picPlayer209_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer209.DragDrop
        Try
            ' Check for the control button 
            If e.KeyState <> 8 Then
                ' For example "12,2" from picPlayer210 splits into "12" and "2".
                Dim FromLocation() As String = Split(strFromLocation, ",")
                ' That calls UpdateLocation("12", "2", 11, 2).
                UpdateLocation(FromLocation(0), FromLocation(1), 11, 2)
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer209_DragDrop -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The double-click handler for row 12, column 2 (picPlayer210), moving the occupant to row 2.
    ''' </summary>
    Private Sub picPlayer210_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer210.MouseUp
        If m_MouseCount >= 2 Then
            ' (12,2) to (2,2).
            UpdateLocation(12, 2, 2, 2)
            m_MouseIsDown = False
            ' The count restarts at 1.
            m_MouseCount = 1
        Else
            If m_MouseIsDown Then
                m_MouseCount += 1
                tmrMouseClick.Enabled = True
                m_MouseIsDown = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' A right-click edits the note for row 12, column 2. Other buttons arm a drag.
    ''' </summary>
    Private Sub picPlayer210_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer210.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                Dim intRow As Integer = 12 'picPlayer210
                Dim intColumn As Integer = 2
                ' Occupant lookup for row 12, column 2.
                Dim guidID As Guid = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    Dim frmPlrNote As New frmPlayerNote(guidID)
                    frmPlrNote.ShowDialog()
                    frmPlrNote.Dispose()
                    ' Reports column 2 once the dialog closes.
                    clspConfigurations.Update("Synch", intColumn, "Synch bit")
                End If
            Else
                If picPlayer210.Image Is Nothing = False Then
                    m_MouseIsDown = True
                    ' Stores "12,2" as the drag source.
                    strFromLocation = "12,2"
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer210_MouseDown -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The drag starter for picPlayer210.
    ''' </summary>
    Private Sub picPlayer210_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer210.MouseMove
        Try
            If picPlayer210.Image Is Nothing = False Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    picPlayer210.DoDragDrop(picPlayer210.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            ' Always disarms the press.
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picPlayer210_MouseMove -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Feedback for drags over row 12, column 2.
    ''' </summary>
    Private Sub picPlayer210_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer210.DragEnter
        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) Then
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            Else
                e.Effect = DragDropEffects.None
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer210_DragEnter -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' A drop onto row 12, column 2.
    ''' </summary>
    Private Sub picPlayer210_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer210.DragDrop
        Try
            ' Check for the control button 
            If e.KeyState <> 8 Then
                ' For example "13,2" from picPlayer211 splits into "13" and "2".
                Dim FromLocation() As String = Split(strFromLocation, ",")
                ' That gives UpdateLocation("13", "2", 12, 2).
                UpdateLocation(FromLocation(0), FromLocation(1), 12, 2)
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer210_DragDrop -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The double-click handler for row 13, column 2 (picPlayer211), sending the occupant to row 2.
    ''' </summary>
    Private Sub picPlayer211_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer211.MouseUp
        If m_MouseCount >= 2 Then
            ' (13,2) to (2,2).
            UpdateLocation(13, 2, 2, 2)
            m_MouseIsDown = False
            ' Resets the count to 1.
            m_MouseCount = 1
        Else
            If m_MouseIsDown Then
                m_MouseCount += 1
                tmrMouseClick.Enabled = True
                m_MouseIsDown = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' A right-click shows the note for row 13, column 2. Other buttons arm a drag.
    ''' </summary>
    Private Sub picPlayer211_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer211.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                Dim intRow As Integer = 13 'picPlayer211
                Dim intColumn As Integer = 2
                ' Looks up row 13, column 2 for the current quarter.
                Dim guidID As Guid = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    Dim frmPlrNote As New frmPlayerNote(guidID)
                    frmPlrNote.ShowDialog()
                    frmPlrNote.Dispose()
                    ' Column 2 goes to the "Synch" update.
                    clspConfigurations.Update("Synch", intColumn, "Synch bit")
                End If
            Else
                If picPlayer211.Image Is Nothing = False Then
                    m_MouseIsDown = True
                    ' Stores "13,2" as the drag origin.
                    strFromLocation = "13,2"
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer211_MouseDown -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The drag starter for picPlayer211.
    ''' </summary>
    Private Sub picPlayer211_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer211.MouseMove
        Try
            If picPlayer211.Image Is Nothing = False Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    picPlayer211.DoDragDrop(picPlayer211.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            ' Disarms the press on every move.
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picPlayer211_MouseMove -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drag feedback for row 13, column 2.
    ''' </summary>
    Private Sub picPlayer211_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer211.DragEnter
        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) Then
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            Else
                e.Effect = DragDropEffects.None
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer211_DragEnter -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' A drop onto row 13, column 2.
    ''' </summary>
    Private Sub picPlayer211_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer211.DragDrop
        Try
            ' Check for the control button 
            If e.KeyState <> 8 Then
                ' For example "14,2" from picPlayer212 splits into "14" and "2".
                Dim FromLocation() As String = Split(strFromLocation, ",")
                ' That becomes UpdateLocation("14", "2", 13, 2).
                UpdateLocation(FromLocation(0), FromLocation(1), 13, 2)
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer211_DragDrop -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The double-click handler for row 14, column 2 (picPlayer212), the last player row shown for
    ''' this column. Its occupant goes to row 2.
    ''' </summary>
    Private Sub picPlayer212_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer212.MouseUp
        If m_MouseCount >= 2 Then
            ' (14,2) to (2,2).
            UpdateLocation(14, 2, 2, 2)
            m_MouseIsDown = False
            ' The count returns to 1.
            m_MouseCount = 1
        Else
            If m_MouseIsDown Then
                m_MouseCount += 1
                tmrMouseClick.Enabled = True
                m_MouseIsDown = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' A right-click edits the note for row 14, column 2. Other buttons arm a drag.
    ''' </summary>
    Private Sub picPlayer212_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer212.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                Dim intRow As Integer = 14 'picPlayer212
                Dim intColumn As Integer = 2
                ' Occupant lookup for row 14, column 2.
                Dim guidID As Guid = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    Dim frmPlrNote As New frmPlayerNote(guidID)
                    frmPlrNote.ShowDialog()
                    frmPlrNote.Dispose()
                    ' Reports column 2 after the note closes.
                    clspConfigurations.Update("Synch", intColumn, "Synch bit")
                End If
            Else
                If picPlayer212.Image Is Nothing = False Then
                    m_MouseIsDown = True
                    ' Stores "14,2" as the drag source.
                    strFromLocation = "14,2"
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer212_MouseDown -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The drag starter for picPlayer212.
    ''' </summary>
    Private Sub picPlayer212_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer212.MouseMove
        Try
            If picPlayer212.Image Is Nothing = False Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    picPlayer212.DoDragDrop(picPlayer212.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            ' Always disarms the press.
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picPlayer212_MouseMove -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Feedback for drags over row 14, column 2.
    ''' </summary>
    Private Sub picPlayer212_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer212.DragEnter
        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) Then
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            Else
                e.Effect = DragDropEffects.None
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer212_DragEnter -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' A drop onto row 14, column 2.
    ''' </summary>
    Private Sub picPlayer212_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer212.DragDrop
        Try
            ' Check for the control button 
            If e.KeyState <> 8 Then
                ' For example "3,2" from picPlayer201 splits into "3" and "2".
                Dim FromLocation() As String = Split(strFromLocation, ",")
                ' That gives UpdateLocation("3", "2", 14, 2).
                UpdateLocation(FromLocation(0), FromLocation(1), 14, 2)
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer212_DragDrop -" & ex.Message)
        End Try
    End Sub

    ''When the user presses down the mouse button on Picture Box 1,
    ''set the drag variable to true.
    ''Denotes that the mouse is down over the element
    Private Sub picBench301_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picBench301.MouseDown

        ' The locals are declared up front here, but they play the same roles as the inline
        ' declarations in the column 1 and 2 handlers.
        Dim guidID As Guid
        Dim intColumn As Integer
        Dim intRow As Integer
        Dim Note As frmPlayerNote

        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then

                ' The bench for column 3 is row 1.
                intRow = 1
                intColumn = 3
                ' Looks up the occupant for the current quarter at row 1, column 3.
                guidID = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                ' Guid.Empty (Nothing) means nobody is on this bench slot, so no dialog is shown.
                If guidID <> Nothing Then
                    Note = New frmPlayerNote(guidID)
                    ' Blocks until the note window closes.
                    Note.ShowDialog()
                    Note.Dispose()

                    ' Passes the column explicitly as the text "3". The other tiles pass the
                    ' integer and leave the conversion implicit.
                    clspConfigurations.Update("Synch", CStr(intColumn), "Synch bit")

                End If

            Else
                If picBench301.Image IsNot Nothing Then
                    ' Only a tile showing an image can arm a drag.
                    m_MouseIsDown = True
                    ' Stores "1,3" as the origin used by every drop handler.
                    strFromLocation = "1,3"
                End If

            End If

        Catch ex As Exception
            ' Like the column 2 bench, errors here lead to a RefreshPictures call instead of a
            ' message.
            RefreshPictures()
        End Try

    End Sub

    ''Checks if the left mouse button is pressed and if so,
    ''checks to see if the element exists. When the mouse is
    ''moved an element will be dragged if it exists.
    Private Sub picBench301_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picBench301.MouseMove
        ' Offers Move and Copy in the reverse order written elsewhere. The flags combine the same
        ' way, so the effect is identical.
        Try

            'IDENTIFY THE PERSON...
            If picBench301.Image IsNot Nothing Then

                'DO IT!
                If m_MouseIsDown Then
                    ' Cleared before the blocking drag call, as on the other tiles.
                    m_MouseIsDown = False
                    picBench301.DoDragDrop(picBench301.Image, DragDropEffects.Move Or DragDropEffects.Copy)
                End If

            End If
            ' Disarms the press on every move, even when no drag started.
            m_MouseIsDown = False

        Catch ex As Exception
            ' Errors lead to a RefreshPictures call.
            RefreshPictures()
        End Try
    End Sub

    ''' <summary>
    ''' Bench feedback for column 3: bitmaps only, state 9 (left plus Ctrl) copies, and other states
    ''' move.
    ''' </summary>
    Private Sub picBench301_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picBench301.DragEnter
        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) Then

                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If

            Else

                e.Effect = DragDropEffects.None

            End If
        Catch ex As Exception
            ' Errors here also call RefreshPictures.
            RefreshPictures()
        End Try
    End Sub

    Private Sub picBench301_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picBench301.DragDrop
        Try
            ' The same rule as the other drop handlers, written as an early exit: with the button
            ' up, KeyState 8 means only Ctrl is held.
            If e.KeyState = 8 Then
                'allow the user to cancel the drop
                Exit Sub
            Else
                'ALLOW THE USER PUT IT BACK TO WHERE IT BELONGS...
                Dim strArray() As String = Split(strFromLocation, ",")
                ' For example "9,3" from picPlayer307 gives UpdateLocation("9", "3", 1, 3), moving
                ' that player to the column 3 bench.
                UpdateLocation(strArray(0), strArray(1), 1, 3)
            End If

        Catch ex As Exception
            ' A malformed source or a failing update leads to a RefreshPictures call.
            RefreshPictures()
        End Try
    End Sub

    ''' <summary>
    ''' The double-click handler for row 9, column 3 (picPlayer307), sending the occupant to row 2
    ''' of column 3.
    ''' </summary>
    Private Sub picPlayer307_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer307.MouseUp

        If m_MouseCount >= 2 Then
            ' (9,3) to (2,3).
            UpdateLocation(9, 3, 2, 3)
            m_MouseIsDown = False
            ' The count resets to 1 so the next two counted releases trigger again.
            m_MouseCount = 1
        Else
            If m_MouseIsDown Then
                m_MouseCount += 1
                ' The first counted release enables tmrMouseClick.
                tmrMouseClick.Enabled = True
                m_MouseIsDown = False
            End If

        End If

    End Sub

    ''When the user presses down the mouse button on Picture Box 1,
    ''set the drag variable to true.
    ''Denotes that the mouse is down over the element
    Private Sub picPlayer307_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer307.MouseDown

        Dim guidID As Guid
        Dim intColumn As Integer
        Dim intRow As Integer
        Dim Note As frmPlayerNote

        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then

                ' Row 9 of column 3, the same row the MouseUp handler moves from.
                intRow = 9
                intColumn = 3
                ' Looks up the occupant for the current quarter.
                guidID = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    Note = New frmPlayerNote(guidID)
                    ' Waits here while the note is edited.
                    Note.ShowDialog()
                    Note.Dispose()

                    ' Sends the column as the text "3" to the "Synch" update.
                    clspConfigurations.Update("Synch", CStr(intColumn), "Synch bit")

                End If

            Else
                If picPlayer307.Image IsNot Nothing Then
                    m_MouseIsDown = True
                    ' Stores "9,3" as the drag source.
                    strFromLocation = "9,3"
                End If

            End If

        Catch ex As Exception
            ' Unlike the column 3 bench, errors here are shown with the handler name.
            MessageBox.Show("picPlayer307_MouseDown -" & ex.Message)
        End Try

    End Sub

    ''Checks if the left mouse button is pressed and if so,
    ''checks to see if the element exists. When the mouse is
    ''moved an element will be dragged if it exists.
    Private Sub picPlayer307_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer307.MouseMove
        Try

            'IDENTIFY THE PERSON...
            If picPlayer307.Image IsNot Nothing Then

                'DO IT!
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    ' Blocks until the drop is complete. The flag was cleared just before.
                    picPlayer307.DoDragDrop(picPlayer307.Image, DragDropEffects.Move Or DragDropEffects.Copy)
                End If

            End If
            ' Disarms the press on every move.
            m_MouseIsDown = False

        Catch ex As Exception
            MessageBox.Show("picPlayer307_MouseMove -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Feedback for drags over row 9, column 3.
    ''' </summary>
    Private Sub picPlayer307_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer307.DragEnter
        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) Then

                ' Only the exact state 9 (1 + 8) copies, and anything else that carries a bitmap
                ' moves.
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If

            Else

                e.Effect = DragDropEffects.None

            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer307_DragEnter -" & ex.Message)
        End Try
    End Sub

    Private Sub picPlayer307_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer307.DragDrop
        Try
            ' A release with only Ctrl held (KeyState 8) leaves the tiles unchanged.
            If e.KeyState = 8 Then
                'allow the user to cancel the drop
                Exit Sub
            Else
                'ALLOW THE USER PUT IT BACK TO WHERE IT BELONGS...
                Dim strArray() As String = Split(strFromLocation, ",")
                ' For example "1,3" from picBench301 gives UpdateLocation("1", "3", 9, 3), moving
                ' the bench occupant into this slot.
                UpdateLocation(strArray(0), strArray(1), 9, 3)
            End If

        Catch ex As Exception
            ' Errors are reported with this handler's name.
            MessageBox.Show("picPlayer307_DragDrop -" & ex.Message)
        End Try
    End Sub

End Class
