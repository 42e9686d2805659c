Imports System.Data.OleDb
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports System.Drawing.Printing
Partial Public Class frmRotationSetup
    Inherits System.Windows.Forms.Form

#Region "BOX 004 to 011"

    ''' <summary>
    ''' Counts clicks toward the double-click move to the bench. The bench is slot 2,0.
    ''' </summary>
    Private Sub picPlayer004_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer004.MouseUp

        ' m_MouseCount is one field for the whole form. A first click on one picture and a second
        ' click on another count as a double click and bench this picture. This test runs before
        ' any check of the image or the button, so an empty picture or a right-button release can
        ' also trigger it.
        If m_MouseCount >= 2 Then
            ' Moves from this picture's slot 6,0 to 2,0. Here UpdateLocation takes the source row
            ' and column first, then the target.
            UpdateLocation(6, 0, 2, 0) 'Save double clicked to the bench
            m_MouseIsDown = False    ' Disable mouse clicks
            m_MouseCount = 1        ' Reset double click count
        ElseIf m_MouseIsDown Then
            m_MouseCount += 1           ' Increment our mouse click count so far
            tmrMouseClick.Enabled = True ' Enable our timer
            m_MouseIsDown = False       ' Disable any more clicks until timer has hit
        End If

    End Sub

    ''' <summary>
    ''' The right button opens the note for slot 6,0 in the current quarter. Any other button arms a
    ''' drag when the picture has an image.
    ''' </summary>
    Private Sub picPlayer004_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer004.MouseDown

        Dim intRow As Integer, intColumn As Integer, guidID As Guid, frmNote As frmPlayerNote
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                intRow = 6
                intColumn = 0
                ' Passes the current quarter together with the slot, so the result depends on
                ' intQuarter at the time of the click.
                guidID = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                ' When the lookup returns the default Guid value, no note opens and the synch
                ' setting is not written.
                If guidID <> Nothing Then
                    frmNote = New frmPlayerNote(guidID)
                    frmNote.ShowDialog()
                    ' ShowDialog does not dispose the form when it closes, so it is disposed here.
                    ' ShowDialog blocks, so the synch setting below is written only after the note
                    ' is closed.
                    frmNote.Dispose()
                    ' The value written is CStr(intColumn), which is "0" for every picture on this
                    ' row.
                    clspConfigurations.Update("Synch", CStr(intColumn), "Synch bit")
                End If
                ' A right click leaves here, so it never arms a drag.
                Exit Sub
            Else
                ' Only a picture with an image arms a drag. An empty slot cannot be a drag source.
                If Not Me.picPlayer004.Image Is Nothing Then
                    ' Specify the mouse is down because the user did click on a control and is performing a drag-drop
                    m_MouseIsDown = True
                    ' Source slot in the "x,y" form that DragDrop splits. It must match this
                    ' picture's own slot, 6,0.
                    strFromLocation = "6,0"
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer004_MouseDown -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Starts the drag on the first move after an armed MouseDown.
    ''' </summary>
    Private Sub picPlayer004_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer004.MouseMove

        Try
            If Not Me.picPlayer004.Image Is Nothing Then
                If Me.m_MouseIsDown Then
                    ' The dragged data is the picture's Image, and DragEnter on the targets
                    ' accepts only Bitmap data. The source slot travels separately in
                    ' strFromLocation.
                    m_MouseIsDown = False
                    Me.picPlayer004.DoDragDrop(Me.picPlayer004.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            ' This runs after every move, whether or not a drag started. DoDragDrop returns only
            ' once the drop is done or cancelled, so the flag is cleared after the drag ends.
            ' Later moves from the same press then cannot start a second drag.
            Me.m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picPlayer004_MouseMove -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Sets the effect shown while a drag is over slot 6,0.
    ''' </summary>
    Private Sub picPlayer004_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer004.DragEnter

        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) Then
                ' KeyState is a bit set: 1 left button, 4 Shift, 8 Ctrl, 32 Alt. Exactly 9 is left
                ' button plus Ctrl and nothing else. Adding Shift (13) or Alt (41) falls back to
                ' Move.
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            Else
                ' Non-bitmap data gets None, so this slot never takes a drop of it.
                e.Effect = DragDropEffects.None
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer004_DragEnter -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Moves the player from the slot in strFromLocation to slot 6,0.
    ''' </summary>
    Private Sub picPlayer004_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer004.DragDrop

        Try
            ' At drop time the mouse button is already up, so KeyState 8 means Ctrl alone. A Ctrl
            ' drop, which DragEnter offered as Copy, saves nothing. Ctrl with Shift (12) or no key
            ' at all (0) still moves the player.
            If e.KeyState <> 8 Then
                ' strFromLocation must be "x,y" with integer parts. It is not cleared after a
                ' drop, so a drop uses the source armed by the last MouseDown. With no earlier
                ' MouseDown the parse throws and the Catch below handles it.
                Dim arrPositions() As String = Split(strFromLocation, ",")
                UpdateLocation(CInt(arrPositions(0)), CInt(arrPositions(1)), 6, 0)
            End If
        Catch ex As Exception
            ' A failed drop onto this position reloads the squad without a message. The other
            ' positions show the error instead.
            ReloadSquad()
        End Try

    End Sub

    ''' <summary>
    ''' The picPlayer005 handlers repeat those of picPlayer004 for slot 7,0. The slot must agree in
    ''' UpdateLocation, intRow and strFromLocation.
    ''' </summary>
    Private Sub picPlayer005_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer005.MouseUp

        If m_MouseCount >= 2 Then
            UpdateLocation(7, 0, 2, 0) 'Save double clicked to the bench
            m_MouseIsDown = False    ' Disable mouse clicks
            m_MouseCount = 1        ' Reset double click count
        ElseIf m_MouseIsDown Then
            m_MouseCount += 1           ' Increment our mouse click count so far
            tmrMouseClick.Enabled = True ' Enable our timer
            m_MouseIsDown = False       ' Disable any more clicks until timer has hit
        End If

    End Sub

    Private Sub picPlayer005_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer005.MouseDown

        Dim intRow As Integer, intColumn As Integer, guidID As Guid, frmNote As frmPlayerNote
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                intRow = 7
                intColumn = 0
                guidID = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    frmNote = New frmPlayerNote(guidID)
                    frmNote.ShowDialog()
                    frmNote.Dispose()
                    clspConfigurations.Update("Synch", CStr(intColumn), "Synch bit")
                End If
                Exit Sub
            Else
                If Not Me.picPlayer005.Image Is Nothing Then
                    ' Specify the mouse is down because the user did click on a control and is performing a drag-drop
                    m_MouseIsDown = True
                    strFromLocation = "7,0"
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer005_MouseDown -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer005_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer005.MouseMove

        Try
            If Not Me.picPlayer005.Image Is Nothing Then
                If Me.m_MouseIsDown Then
                    m_MouseIsDown = False
                    Me.picPlayer005.DoDragDrop(Me.picPlayer005.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            Me.m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picPlayer005_MouseMove -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer005_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer005.DragEnter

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
            MessageBox.Show("picPlayer005_DragEnter -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer005_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer005.DragDrop

        Try
            ' A Ctrl-only drop (KeyState 8) skips the move, the same as on picPlayer004.
            If e.KeyState <> 8 Then
                Dim arrPositions() As String = Split(strFromLocation, ",")
                UpdateLocation(CInt(arrPositions(0)), CInt(arrPositions(1)), 7, 0)
            End If
        Catch ex As Exception
            ' Unlike picPlayer004, a failed drop here shows the message and does not reload the
            ' squad.
            MessageBox.Show("picPlayer005_DragDrop -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The picPlayer006 handlers repeat those of picPlayer004 for slot 8,0. The slot must agree in
    ''' UpdateLocation, intRow and strFromLocation.
    ''' </summary>
    Private Sub picPlayer006_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer006.MouseUp

        If m_MouseCount >= 2 Then
            UpdateLocation(8, 0, 2, 0) 'Save double clicked to the bench
            m_MouseIsDown = False    ' Disable mouse clicks
            m_MouseCount = 1        ' Reset double click count
        ElseIf m_MouseIsDown Then
            m_MouseCount += 1           ' Increment our mouse click count so far
            tmrMouseClick.Enabled = True ' Enable our timer
            m_MouseIsDown = False       ' Disable any more clicks until timer has hit
        End If

    End Sub

    Private Sub picPlayer006_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer006.MouseDown

        Dim intRow As Integer, intColumn As Integer, guidID As Guid, frmNote As frmPlayerNote
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                intRow = 8
                intColumn = 0
                guidID = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    frmNote = New frmPlayerNote(guidID)
                    frmNote.ShowDialog()
                    frmNote.Dispose()
                    clspConfigurations.Update("Synch", CStr(intColumn), "Synch bit")
                End If
                Exit Sub
            Else
                If Not Me.picPlayer006.Image Is Nothing Then
                    ' Specify the mouse is down because the user did click on a control and is performing a drag-drop
                    m_MouseIsDown = True
                    strFromLocation = "8,0"
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer006_MouseDown -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer006_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer006.MouseMove

        Try
            If Not Me.picPlayer006.Image Is Nothing Then
                If Me.m_MouseIsDown Then
                    m_MouseIsDown = False
                    Me.picPlayer006.DoDragDrop(Me.picPlayer006.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            Me.m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picPlayer006_MouseMove -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer006_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer006.DragEnter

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
            MessageBox.Show("picPlayer006_DragEnter -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer006_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer006.DragDrop

        Try
            If e.KeyState <> 8 Then
                Dim arrPositions() As String = Split(strFromLocation, ",")
                UpdateLocation(CInt(arrPositions(0)), CInt(arrPositions(1)), 8, 0)
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer006_DragDrop -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The picPlayer007 handlers repeat those of picPlayer004 for slot 9,0. The slot must agree in
    ''' UpdateLocation, intRow and strFromLocation.
    ''' </summary>
    Private Sub picPlayer007_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer007.MouseUp

        If m_MouseCount >= 2 Then
            UpdateLocation(9, 0, 2, 0) 'Save double clicked to the bench
            m_MouseIsDown = False    ' Disable mouse clicks
            m_MouseCount = 1        ' Reset double click count
        ElseIf m_MouseIsDown Then
            m_MouseCount += 1           ' Increment our mouse click count so far
            tmrMouseClick.Enabled = True ' Enable our timer
            m_MouseIsDown = False       ' Disable any more clicks until timer has hit
        End If

    End Sub

    Private Sub picPlayer007_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer007.MouseDown

        Dim intRow As Integer, intColumn As Integer, guidID As Guid, frmNote As frmPlayerNote
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                intRow = 9
                intColumn = 0
                guidID = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    frmNote = New frmPlayerNote(guidID)
                    frmNote.ShowDialog()
                    frmNote.Dispose()
                    clspConfigurations.Update("Synch", CStr(intColumn), "Synch bit")
                End If
                Exit Sub
            Else
                If Not Me.picPlayer007.Image Is Nothing Then
                    ' Specify the mouse is down because the user did click on a control and is performing a drag-drop
                    m_MouseIsDown = True
                    strFromLocation = "9,0"
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer007_MouseDown -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer007_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer007.MouseMove

        Try
            If Not Me.picPlayer007.Image Is Nothing Then
                If Me.m_MouseIsDown Then
                    m_MouseIsDown = False
                    Me.picPlayer007.DoDragDrop(Me.picPlayer007.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            Me.m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picPlayer007_MouseMove -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer007_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer007.DragEnter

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
            MessageBox.Show("picPlayer007_DragEnter -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer007_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer007.DragDrop

        Try
            If e.KeyState <> 8 Then
                Dim arrPositions() As String = Split(strFromLocation, ",")
                UpdateLocation(CInt(arrPositions(0)), CInt(arrPositions(1)), 9, 0)
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer007_DragDrop -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The picPlayer008 handlers repeat those of picPlayer004 for slot 10,0. The slot must agree in
    ''' UpdateLocation, intRow and strFromLocation.
    ''' </summary>
    Private Sub picPlayer008_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer008.MouseUp

        If m_MouseCount >= 2 Then
            UpdateLocation(10, 0, 2, 0) 'Save double clicked to the bench
            m_MouseIsDown = False    ' Disable mouse clicks
            m_MouseCount = 1        ' Reset double click count
        ElseIf m_MouseIsDown Then
            m_MouseCount += 1           ' Increment our mouse click count so far
            tmrMouseClick.Enabled = True ' Enable our timer
            m_MouseIsDown = False       ' Disable any more clicks until timer has hit
        End If

    End Sub

    Private Sub picPlayer008_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer008.MouseDown

        Dim intRow As Integer, intColumn As Integer, guidID As Guid, frmNote As frmPlayerNote
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                intRow = 10
                intColumn = 0
                guidID = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    frmNote = New frmPlayerNote(guidID)
                    frmNote.ShowDialog()
                    frmNote.Dispose()
                    clspConfigurations.Update("Synch", CStr(intColumn), "Synch bit")
                End If
                Exit Sub
            Else
                If Not Me.picPlayer008.Image Is Nothing Then
                    ' Specify the mouse is down because the user did click on a control and is performing a drag-drop
                    m_MouseIsDown = True
                    strFromLocation = "10,0"
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer008_MouseDown -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer008_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer008.MouseMove

        Try
            If Not Me.picPlayer008.Image Is Nothing Then
                If Me.m_MouseIsDown Then
                    m_MouseIsDown = False
                    Me.picPlayer008.DoDragDrop(Me.picPlayer008.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            Me.m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picPlayer008_MouseMove -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer008_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer008.DragEnter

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
            MessageBox.Show("picPlayer008_DragEnter -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer008_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer008.DragDrop

        Try
            If e.KeyState <> 8 Then
                Dim arrPositions() As String = Split(strFromLocation, ",")
                UpdateLocation(CInt(arrPositions(0)), CInt(arrPositions(1)), 10, 0)
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer008_DragDrop -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The picPlayer009 handlers repeat those of picPlayer004 for slot 11,0. The slot must agree in
    ''' UpdateLocation, intRow and strFromLocation.
    ''' </summary>
    Private Sub picPlayer009_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer009.MouseUp

        If m_MouseCount >= 2 Then
            UpdateLocation(11, 0, 2, 0) 'Save double clicked to the bench
            m_MouseIsDown = False    ' Disable mouse clicks
            m_MouseCount = 1        ' Reset double click count
        ElseIf m_MouseIsDown Then
            m_MouseCount += 1           ' Increment our mouse click count so far
            tmrMouseClick.Enabled = True ' Enable our timer
            m_MouseIsDown = False       ' Disable any more clicks until timer has hit
        End If

    End Sub

    Private Sub picPlayer009_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer009.MouseDown

        Dim intRow As Integer, intColumn As Integer, guidID As Guid, frmNote As frmPlayerNote
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                intRow = 11
                intColumn = 0
                guidID = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    frmNote = New frmPlayerNote(guidID)
                    frmNote.ShowDialog()
                    frmNote.Dispose()
                    clspConfigurations.Update("Synch", CStr(intColumn), "Synch bit")
                End If
                Exit Sub
            Else
                If Not Me.picPlayer009.Image Is Nothing Then
                    ' Specify the mouse is down because the user did click on a control and is performing a drag-drop
                    m_MouseIsDown = True
                    strFromLocation = "11,0"
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer009_MouseDown -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer009_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer009.MouseMove

        Try
            If Not Me.picPlayer009.Image Is Nothing Then
                If Me.m_MouseIsDown Then
                    m_MouseIsDown = False
                    Me.picPlayer009.DoDragDrop(Me.picPlayer009.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            Me.m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picPlayer009_MouseMove -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer009_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer009.DragEnter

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
            MessageBox.Show("picPlayer009_DragEnter -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer009_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer009.DragDrop

        Try
            If e.KeyState <> 8 Then
                Dim arrPositions() As String = Split(strFromLocation, ",")
                UpdateLocation(CInt(arrPositions(0)), CInt(arrPositions(1)), 11, 0)
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer009_DragDrop -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The picPlayer010 handlers repeat those of picPlayer004 for slot 12,0. The slot must agree in
    ''' UpdateLocation, intRow and strFromLocation.
    ''' </summary>
    Private Sub picPlayer010_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer010.MouseUp

        If m_MouseCount >= 2 Then
            UpdateLocation(12, 0, 2, 0) 'Save double clicked to the bench
            m_MouseIsDown = False    ' Disable mouse clicks
            m_MouseCount = 1        ' Reset double click count
        ElseIf m_MouseIsDown Then
            m_MouseCount += 1           ' Increment our mouse click count so far
            tmrMouseClick.Enabled = True ' Enable our timer
            m_MouseIsDown = False       ' Disable any more clicks until timer has hit
        End If

    End Sub

    Private Sub picPlayer010_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer010.MouseDown

        Dim intRow As Integer, intColumn As Integer, guidID As Guid, frmNote As frmPlayerNote
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                intRow = 12
                intColumn = 0
                guidID = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    frmNote = New frmPlayerNote(guidID)
                    frmNote.ShowDialog()
                    frmNote.Dispose()
                    clspConfigurations.Update("Synch", CStr(intColumn), "Synch bit")
                End If
                Exit Sub
            Else
                If Not Me.picPlayer010.Image Is Nothing Then
                    ' Specify the mouse is down because the user did click on a control and is performing a drag-drop
                    m_MouseIsDown = True
                    strFromLocation = "12,0"
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer010_MouseDown -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer010_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer010.MouseMove

        Try
            If Not Me.picPlayer010.Image Is Nothing Then
                If Me.m_MouseIsDown Then
                    m_MouseIsDown = False
                    Me.picPlayer010.DoDragDrop(Me.picPlayer010.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            Me.m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picPlayer010_MouseMove -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer010_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer010.DragEnter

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
            MessageBox.Show("picPlayer010_DragEnter -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer010_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer010.DragDrop

        Try
            If e.KeyState <> 8 Then
                Dim arrPositions() As String = Split(strFromLocation, ",")
                UpdateLocation(CInt(arrPositions(0)), CInt(arrPositions(1)), 12, 0)
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer010_DragDrop -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The picPlayer011 handlers repeat those of picPlayer004 for slot 13,0. The slot must agree in
    ''' UpdateLocation, intRow and strFromLocation.
    ''' </summary>
    Private Sub picPlayer011_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer011.MouseUp

        If m_MouseCount >= 2 Then
            UpdateLocation(13, 0, 2, 0) 'Save double clicked to the bench
            m_MouseIsDown = False    ' Disable mouse clicks
            m_MouseCount = 1        ' Reset double click count
        ElseIf m_MouseIsDown Then
            m_MouseCount += 1           ' Increment our mouse click count so far
            tmrMouseClick.Enabled = True ' Enable our timer
            m_MouseIsDown = False       ' Disable any more clicks until timer has hit
        End If

    End Sub

    Private Sub picPlayer011_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer011.MouseDown

        Dim intRow As Integer, intColumn As Integer, guidID As Guid, frmNote As frmPlayerNote
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                intRow = 13
                intColumn = 0
                guidID = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    frmNote = New frmPlayerNote(guidID)
                    frmNote.ShowDialog()
                    frmNote.Dispose()
                    clspConfigurations.Update("Synch", CStr(intColumn), "Synch bit")
                End If
                Exit Sub
            Else
                If Not Me.picPlayer011.Image Is Nothing Then
                    ' Specify the mouse is down because the user did click on a control and is performing a drag-drop
                    m_MouseIsDown = True
                    strFromLocation = "13,0"
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer011_MouseDown -" & ex.Message)
        End Try

    End Sub

    Private Sub picPlayer011_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer011.MouseMove

        Try
            If Not Me.picPlayer011.Image Is Nothing Then
                If Me.m_MouseIsDown Then
                    m_MouseIsDown = False
                    Me.picPlayer011.DoDragDrop(Me.picPlayer011.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            Me.m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picPlayer011_MouseMove -" & ex.Message)
        End Try

    End Sub

#End Region


End Class
