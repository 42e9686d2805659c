Imports VB = Microsoft.VisualBasic

Partial Public Class frmRotationSetup
    Inherits System.Windows.Forms.Form

#Region " Rotation Boxes "

#Region " Column 0, rows 13 and 14 "
#Region " picPlayer011 "
    ''' <summary>
    ''' Only sets the cursor effect; the move itself happens in DragDrop. A bitmap is accepted
    ''' whatever box it came from, because the source position is read from strFromLocation and not
    ''' from the dragged data.
    ''' </summary>
    Private Sub picPlayer011_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer011.DragEnter
        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) Then
                ' KeyState 9 is the left button (1) plus Ctrl (8), which shows Copy. With Shift
                ' also held the value is 13, so that case, like a plain left drag (1), shows Move.
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            Else
                ' With no allowed effect the box refuses the drop, so DragDrop never runs for data
                ' that isn't a bitmap.
                e.Effect = DragDropEffects.None
            End If
        Catch ex As Exception
            ' The handler name in the message shows which box and event failed, because every box
            ' shares the same body.
            MessageBox.Show("picPlayer011_DragEnter -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drop target for row 13, column 0; the source is whichever box last armed strFromLocation in
    ''' its MouseDown.
    ''' </summary>
    Private Sub picPlayer011_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer011.DragDrop
        Try
            ' Check for the control button 
            If e.KeyState <> 8 Then
                ' Reached only when KeyState isn't 8. At drop time the button is already up, so 8
                ' means Ctrl alone, the copy gesture from DragEnter, and such a drop changes
                ' nothing. A strFromLocation with no comma leaves index 1 out of range, and the
                ' Catch reports it.
                Dim FromLocation() As String = Split(strFromLocation, ",")
                ' The pieces stay text, so "5,1" passes "5" and "1" as the source, with row 13,
                ' column 0 as the target.
                UpdateLocation(FromLocation(0), FromLocation(1), 13, 0)
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer011_DragDrop -" & ex.Message)
        End Try
    End Sub

#End Region

#Region " picPlayer012 "
    ''' <summary>
    ''' Click counting for row 14, column 0. With m_MouseCount at 1, the first clean release raises
    ''' it to 2 and starts tmrMouseClick, and the next release takes the first branch.
    ''' </summary>
    Private Sub picPlayer012_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer012.MouseUp
        ' This branch doesn't check m_MouseIsDown, so the second release counts even if the press
        ' before it was on a different box or had no image.
        If m_MouseCount >= 2 Then
            ' Double-click target is row 2 of column 0, from this box at row 14.
            UpdateLocation(14, 0, 2, 0)
            m_MouseIsDown = False
            ' The counter goes back to 1, not 0, because the else branch treats 1 as "no click
            ' yet" and needs one increment to reach 2.
            m_MouseCount = 1
        Else
            ' True only when MouseDown armed a box with an image and no MouseMove has cleared the
            ' flag since, so a press that turned into a drag is not counted.
            If m_MouseIsDown Then
                m_MouseCount += 1
                tmrMouseClick.Enabled = True
                m_MouseIsDown = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' The right button opens the notes for the player at row 14, column 0; any other button arms a
    ''' drag or click, but only when the box shows an image.
    ''' </summary>
    Private Sub picPlayer012_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer012.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                Dim intRow As Integer = 14 'picPlayer012
                Dim intColumn As Integer = 0
                ' The same row and column can hold a different player in each quarter, so the
                ' lookup is keyed by the form's current intQuarter as well.
                Dim guidID As Guid = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                ' In VB, comparing a Guid with Nothing compares it with Guid.Empty, so a spot with
                ' no ID opens no dialog and writes no flag.
                If guidID <> Nothing Then
                    Dim frmPlrNote As New frmPlayerNote(guidID)
                    ' ShowDialog blocks until the notes form closes. A form shown this way is not
                    ' disposed when it closes, hence the explicit Dispose after it.
                    frmPlrNote.ShowDialog()
                    frmPlrNote.Dispose()
                    ' The flag is written every time the notes dialog closes, whether or not
                    ' anything was edited. The value written is intColumn, which is 0 for this box
                    ' and 1 for the others.
                    clspConfigurations.Update("Synch", intColumn, "Synch bit")
                End If
            Else
                ' Reads as "the image is not Nothing"; a box without an image never becomes a drag
                ' or click source.
                If picPlayer012.Image Is Nothing = False Then
                    m_MouseIsDown = True
                    ' Text in "row,column" form, split by whichever DragDrop handler receives the
                    ' drop.
                    strFromLocation = "14,0"
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer012_MouseDown -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The first move after an armed press starts the drag, so no distance threshold applies.
    ''' </summary>
    Private Sub picPlayer012_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer012.MouseMove
        Try
            If picPlayer012.Image Is Nothing = False Then
                If m_MouseIsDown Then
                    ' Cleared before DoDragDrop, which does not return until the drop ends;
                    ' otherwise the release could still be counted as a click.
                    m_MouseIsDown = False
                    ' The image itself is the drag data; offering both Copy and Move lets the
                    ' target's DragEnter pick one. The effect the drag returns is not used.
                    picPlayer012.DoDragDrop(picPlayer012.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            ' Cleared on every move, even when no drag started. The flag is shared, so moving over
            ' this box also disarms a press made on another box.
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picPlayer012_MouseMove -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same acceptance rule as the other boxes: bitmaps only, with Ctrl plus left button (KeyState
    ''' 9) shown as Copy.
    ''' </summary>
    Private Sub picPlayer012_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer012.DragEnter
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
            MessageBox.Show("picPlayer012_DragEnter -" & ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Drop target for row 14, column 0, the box that a double-click moves out of.
    ''' </summary>
    Private Sub picPlayer012_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer012.DragDrop
        Try
            ' Check for the control button 
            If e.KeyState <> 8 Then
                ' Source coordinates come from the last armed MouseDown, as text pieces; a
                ' Ctrl-only drop (KeyState 8) skips this.
                Dim FromLocation() As String = Split(strFromLocation, ",")
                UpdateLocation(FromLocation(0), FromLocation(1), 14, 0)
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer012_DragDrop -" & ex.Message)
        End Try
    End Sub
#End Region

#End Region

#Region " Column 1, row 1 "
#Region " picBench101 "
    ''' <summary>
    ''' Bench box at row 1, column 1. Here and in this box's other handlers, an exception redraws
    ''' the pictures through RefreshPictures instead of showing a message.
    ''' </summary>
    Private Sub picBench101_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picBench101.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                Dim intRow As Integer = 1 'picBench
                Dim intColumn As Integer = 1
                ' The lookup key is intQuarter with row 1, column 1; an empty Guid skips the
                ' dialog.
                Dim guidID As Guid = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    Dim frmPlrNote As New frmPlayerNote(guidID)
                    frmPlrNote.ShowDialog()
                    frmPlrNote.Dispose()
                    ' Writes intColumn, which is 1 here, as the "Synch" value once the dialog has
                    ' closed.
                    clspConfigurations.Update("Synch", intColumn, "Synch bit")
                End If
            Else
                If picBench101.Image Is Nothing = False Then
                    m_MouseIsDown = True
                    ' Marks row 1, column 1 as the source for a later drop.
                    strFromLocation = "1,1"
                End If
            End If
        Catch ex As Exception
            ' Any failure is swallowed; redrawing the pictures puts the boxes back in step with
            ' the stored positions.
            RefreshPictures()
        End Try
    End Sub

    ''' <summary>
    ''' Starts a drag on the first move after an armed press, clearing the shared flag before and
    ''' after, as in the other boxes.
    ''' </summary>
    Private Sub picBench101_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picBench101.MouseMove
        Try
            If picBench101.Image Is Nothing = False Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    ' The image is offered for Copy or Move; the returned effect is ignored.
                    picBench101.DoDragDrop(picBench101.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch ex As Exception
            ' Failures here also only trigger a redraw, with no message.
            RefreshPictures()
        End Try
    End Sub

    ''' <summary>
    ''' Same bitmap-only, Ctrl-for-Copy rule as the other boxes, but errors are handled by
    ''' redrawing.
    ''' </summary>
    Private Sub picBench101_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picBench101.DragEnter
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
            RefreshPictures()
        End Try

    End Sub


    ''' <summary>
    ''' Drop target for row 1, column 1; a drop with only Ctrl held (KeyState 8) is ignored.
    ''' </summary>
    Private Sub picBench101_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picBench101.DragDrop
        Try
            ' Check for the control button 
            If e.KeyState <> 8 Then
                Dim FromLocation() As String = Split(strFromLocation, ",")
                ' For example, dragging from row 2 sends "2","1" as the source and 1, 1 as the
                ' target, the same move a double-click on row 2 makes.
                UpdateLocation(FromLocation(0), FromLocation(1), 1, 1)
            End If
        Catch ex As Exception
            ' A bad or missing strFromLocation ends up here, and the grid is only redrawn.
            RefreshPictures()
        End Try
    End Sub

#End Region

#End Region

#Region " Column 1, row 2 "
#Region " picNext101 "

    ''' <summary>
    ''' A double-click on row 2, column 1 moves that player to row 1 of the same column. The
    ''' counting works as for the other boxes: 1 to 2 on the first clean release, then the move and
    ''' a reset to 1.
    ''' </summary>
    Private Sub picNext101_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picNext101.MouseUp
        If m_MouseCount >= 2 Then
            UpdateLocation(2, 1, 1, 1)
            m_MouseIsDown = False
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
    ''' The right button opens notes for row 2, column 1; a left press on a box with an image arms
    ''' it as source "2,1".
    ''' </summary>
    Private Sub picNext101_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picNext101.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                Dim intRow As Integer = 2 'picNext
                Dim intColumn As Integer = 1
                ' Looks up the ID at row 2, column 1 for the current intQuarter; an empty Guid
                ' skips the dialog and the writes after it.
                Dim guidID As Guid = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    Dim frmPlrNote As New frmPlayerNote(guidID)
                    frmPlrNote.ShowDialog()
                    frmPlrNote.Dispose()
                    clspConfigurations.Update("Synch", intColumn, "Synch bit")

                    ' Among the boxes here, only this one reloads the temporary image store after
                    ' the notes dialog, passing column 1.
                    LoadImagesToTempDataBase(intColumn)
                End If
            Else
                If picNext101.Image Is Nothing = False Then
                    m_MouseIsDown = True
                    strFromLocation = "2,1"
                End If
            End If
        Catch ex As Exception
            ' Unlike the bench box, errors here are shown with the handler name instead of being
            ' hidden by a redraw.
            MessageBox.Show("picNext101_MouseDown -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The first move after an armed press starts the drag; the shared flag is cleared either way.
    ''' </summary>
    Private Sub picNext101_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picNext101.MouseMove
        Try
            If picNext101.Image Is Nothing = False Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    picNext101.DoDragDrop(picNext101.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picNext101_MouseMove -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Bitmap data is required; KeyState 9 (left button plus Ctrl) shows Copy, anything else shows
    ''' Move.
    ''' </summary>
    Private Sub picNext101_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picNext101.DragEnter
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
            MessageBox.Show("picNext101_DragEnter -" & ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Drop target for row 2, column 1; the source is read from strFromLocation, and a Ctrl-only
    ''' drop does nothing.
    ''' </summary>
    Private Sub picNext101_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picNext101.DragDrop
        Try
            ' Check for the control button 
            If e.KeyState <> 8 Then
                Dim FromLocation() As String = Split(strFromLocation, ",")
                ' For example, a drag from row 5 passes "5","1" as the source and 2, 1 as the
                ' target, the same move a double-click on row 5 makes.
                UpdateLocation(FromLocation(0), FromLocation(1), 2, 1)
            End If
        Catch ex As Exception
            MessageBox.Show("picNext101_DragDrop -" & ex.Message)
        End Try
    End Sub
#End Region
#End Region

#Region " Column 1, row 3 "
#Region " picPlayer101 "

    ''' <summary>
    ''' A double-click on row 3, column 1 moves that player to row 2 of the same column.
    ''' </summary>
    Private Sub picPlayer101_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer101.MouseUp
        If m_MouseCount >= 2 Then
            ' Source row 3, column 1; target row 2, column 1.
            UpdateLocation(3, 1, 2, 1)
            m_MouseIsDown = False
            m_MouseCount = 1
        Else
            If m_MouseIsDown Then
                m_MouseCount += 1
                tmrMouseClick.Enabled = True
                m_MouseIsDown = False
            End If
        End If
    End Sub

    Private Sub picPlayer101_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer101.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                ' Row 3 and column 1 key the ID lookup together with intQuarter.
                Dim intRow As Integer = 3 'picPlayer101
                Dim intColumn As Integer = 1
                Dim guidID As Guid = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    Dim frmPlrNote As New frmPlayerNote(guidID)
                    frmPlrNote.ShowDialog()
                    frmPlrNote.Dispose()
                    clspConfigurations.Update("Synch", intColumn, "Synch bit")
                End If
            Else
                If picPlayer101.Image Is Nothing = False Then
                    m_MouseIsDown = True
                    ' Arms row 3, column 1 as the drag source or the first click.
                    strFromLocation = "3,1"
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer101_MouseDown -" & ex.Message)
        End Try
    End Sub

    Private Sub picPlayer101_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer101.MouseMove
        Try
            If picPlayer101.Image Is Nothing = False Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    ' The drag carries the image; any drop target reads the source position from
                    ' strFromLocation.
                    picPlayer101.DoDragDrop(picPlayer101.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picPlayer101_MouseMove -" & ex.Message)
        End Try
    End Sub

    Private Sub picPlayer101_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer101.DragEnter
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
            MessageBox.Show("picPlayer101_DragEnter -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer101_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer101.DragDrop
        Try
            ' Check for the control button 
            If e.KeyState <> 8 Then
                Dim FromLocation() As String = Split(strFromLocation, ",")
                ' Drop target for row 3, column 1.
                UpdateLocation(FromLocation(0), FromLocation(1), 3, 1)
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer101_DragDrop -" & ex.Message)
        End Try
    End Sub
#End Region
#End Region

#Region " Column 1, row 4 "
#Region " picPlayer102 "

    ''' <summary>
    ''' A double-click on row 4, column 1 also sends the player to row 2, column 1.
    ''' </summary>
    Private Sub picPlayer102_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer102.MouseUp
        If m_MouseCount >= 2 Then
            UpdateLocation(4, 1, 2, 1)
            m_MouseIsDown = False
            m_MouseCount = 1
        Else
            If m_MouseIsDown Then
                m_MouseCount += 1
                tmrMouseClick.Enabled = True
                m_MouseIsDown = False
            End If
        End If
    End Sub

    Private Sub picPlayer102_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer102.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                ' Lookup key is row 4, column 1 with the current intQuarter.
                Dim intRow As Integer = 4 'picPlayer102
                Dim intColumn As Integer = 1
                Dim guidID As Guid = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    Dim frmPlrNote As New frmPlayerNote(guidID)
                    frmPlrNote.ShowDialog()
                    frmPlrNote.Dispose()
                    clspConfigurations.Update("Synch", intColumn, "Synch bit")
                End If
            Else
                If picPlayer102.Image Is Nothing = False Then
                    m_MouseIsDown = True
                    ' Source text "4,1", read by the box that receives the drop.
                    strFromLocation = "4,1"
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer102_MouseDown -" & ex.Message)
        End Try
    End Sub

    Private Sub picPlayer102_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer102.MouseMove
        Try
            If picPlayer102.Image Is Nothing = False Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    picPlayer102.DoDragDrop(picPlayer102.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picPlayer102_MouseMove -" & ex.Message)
        End Try
    End Sub

    Private Sub picPlayer102_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer102.DragEnter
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
            MessageBox.Show("picPlayer102_DragEnter -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer102_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer102.DragDrop
        Try
            ' Check for the control button 
            If e.KeyState <> 8 Then
                Dim FromLocation() As String = Split(strFromLocation, ",")
                ' Drop target for row 4, column 1.
                UpdateLocation(FromLocation(0), FromLocation(1), 4, 1)
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer102_DragDrop -" & ex.Message)
        End Try
    End Sub
#End Region
#End Region

#Region " Column 1, row 5 "
#Region " picPlayer103 "

    ''' <summary>
    ''' A double-click on row 5, column 1 sends the player to row 2, column 1.
    ''' </summary>
    Private Sub picPlayer103_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer103.MouseUp
        If m_MouseCount >= 2 Then
            UpdateLocation(5, 1, 2, 1)
            m_MouseIsDown = False
            m_MouseCount = 1
        Else
            If m_MouseIsDown Then
                m_MouseCount += 1
                tmrMouseClick.Enabled = True
                m_MouseIsDown = False
            End If
        End If
    End Sub

    Private Sub picPlayer103_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer103.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                ' Lookup key is row 5, column 1 with the current intQuarter.
                Dim intRow As Integer = 5 'picPlayer103
                Dim intColumn As Integer = 1
                Dim guidID As Guid = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    Dim frmPlrNote As New frmPlayerNote(guidID)
                    frmPlrNote.ShowDialog()
                    frmPlrNote.Dispose()
                    clspConfigurations.Update("Synch", intColumn, "Synch bit")
                End If
            Else
                If picPlayer103.Image Is Nothing = False Then
                    m_MouseIsDown = True
                    ' Source text "5,1", read by the box that receives the drop.
                    strFromLocation = "5,1"
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer103_MouseDown -" & ex.Message)
        End Try
    End Sub

    Private Sub picPlayer103_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer103.MouseMove
        Try
            If picPlayer103.Image Is Nothing = False Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    picPlayer103.DoDragDrop(picPlayer103.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picPlayer103_MouseMove -" & ex.Message)
        End Try
    End Sub

    Private Sub picPlayer103_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer103.DragEnter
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
            MessageBox.Show("picPlayer103_DragEnter -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer103_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer103.DragDrop
        Try
            ' Check for the control button 
            If e.KeyState <> 8 Then
                Dim FromLocation() As String = Split(strFromLocation, ",")
                ' Drop target for row 5, column 1.
                UpdateLocation(FromLocation(0), FromLocation(1), 5, 1)
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer103_DragDrop -" & ex.Message)
        End Try
    End Sub
#End Region
#End Region

#Region " Column 1, row 6 "
#Region " picPlayer104 "
    ''' <summary>
    ''' A double-click on row 6, column 1 sends the player to row 2, column 1.
    ''' </summary>
    Private Sub picPlayer104_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer104.MouseUp
        If m_MouseCount >= 2 Then
            UpdateLocation(6, 1, 2, 1)
            m_MouseIsDown = False
            m_MouseCount = 1
        Else
            If m_MouseIsDown Then
                m_MouseCount += 1
                tmrMouseClick.Enabled = True
                m_MouseIsDown = False
            End If
        End If
    End Sub

    Private Sub picPlayer104_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer104.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                ' Lookup key is row 6, column 1 with the current intQuarter.
                Dim intRow As Integer = 6 'picPlayer104
                Dim intColumn As Integer = 1
                Dim guidID As Guid = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    Dim frmPlrNote As New frmPlayerNote(guidID)
                    frmPlrNote.ShowDialog()
                    frmPlrNote.Dispose()
                    clspConfigurations.Update("Synch", intColumn, "Synch bit")
                End If
            Else
                If picPlayer104.Image Is Nothing = False Then
                    m_MouseIsDown = True
                    ' Source text "6,1", read by the box that receives the drop.
                    strFromLocation = "6,1"
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer104_MouseDown -" & ex.Message)
        End Try
    End Sub

    Private Sub picPlayer104_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer104.MouseMove
        Try
            If picPlayer104.Image Is Nothing = False Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    picPlayer104.DoDragDrop(picPlayer104.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picPlayer104_MouseMove -" & ex.Message)
        End Try
    End Sub

    Private Sub picPlayer104_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer104.DragEnter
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
            MessageBox.Show("picPlayer104_DragEnter -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer104_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer104.DragDrop
        Try
            ' Check for the control button 
            If e.KeyState <> 8 Then
                Dim FromLocation() As String = Split(strFromLocation, ",")
                ' Drop target for row 6, column 1.
                UpdateLocation(FromLocation(0), FromLocation(1), 6, 1)
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer104_DragDrop -" & ex.Message)
        End Try
    End Sub

#End Region
#End Region

#Region " Column 1, row 7 "
#Region " picPlayer105 "
    ''' <summary>
    ''' A double-click on row 7, column 1 sends the player to row 2, column 1, the same target as
    ''' rows 3 to 6.
    ''' </summary>
    Private Sub picPlayer105_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer105.MouseUp
        If m_MouseCount >= 2 Then
            UpdateLocation(7, 1, 2, 1)
            m_MouseIsDown = False
            m_MouseCount = 1
        Else
            If m_MouseIsDown Then
                m_MouseCount += 1
                tmrMouseClick.Enabled = True
                m_MouseIsDown = False
            End If
        End If
    End Sub

    Private Sub picPlayer105_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer105.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                ' Lookup key is row 7, column 1 with the current intQuarter.
                Dim intRow As Integer = 7 'picPlayer105
                Dim intColumn As Integer = 1
                Dim guidID As Guid = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    Dim frmPlrNote As New frmPlayerNote(guidID)
                    frmPlrNote.ShowDialog()
                    frmPlrNote.Dispose()
                    ' As in every notes handler here, the write follows any closing of the dialog,
                    ' with the value 1 for this column.
                    clspConfigurations.Update("Synch", intColumn, "Synch bit")
                End If
            Else
                If picPlayer105.Image Is Nothing = False Then
                    m_MouseIsDown = True
                    ' Source text "7,1", read by the box that receives the drop.
                    strFromLocation = "7,1"
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer105_MouseDown -" & ex.Message)
        End Try
    End Sub

    Private Sub picPlayer105_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer105.MouseMove
        Try
            If picPlayer105.Image Is Nothing = False Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    ' The drag carries the image, and both Copy and Move are offered.
                    picPlayer105.DoDragDrop(picPlayer105.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picPlayer105_MouseMove -" & ex.Message)
        End Try
    End Sub

    Private Sub picPlayer105_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer105.DragEnter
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
            MessageBox.Show("picPlayer105_DragEnter -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer105_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer105.DragDrop
        Try
            ' Check for the control button 
            If e.KeyState <> 8 Then
                Dim FromLocation() As String = Split(strFromLocation, ",")
                ' Drop target for row 7, column 1; for example, a drag from row 3 passes "3","1"
                ' with target 7, 1.
                UpdateLocation(FromLocation(0), FromLocation(1), 7, 1)
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer105_DragDrop -" & ex.Message)
        End Try
    End Sub

#End Region
#End Region
#End Region

End Class
