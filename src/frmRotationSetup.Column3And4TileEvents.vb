Option Strict Off
Option Explicit On

Imports System.Runtime.InteropServices
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors

Partial Public Class frmRotationSetup
    Inherits System.Windows.Forms.Form

#Region "BOX 308"

    ''When the user presses down the mouse button on Picture Box 1,
    ''set the drag variable to true.
    ''Denotes that the mouse is down over the element
    Private Sub picPlayer308_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer308.MouseDown

        ' Slot 10,3 has no MouseUp handler, so unlike slots 11 to 14 a double click here does not
        ' send the player to 2,3.
        Dim guidID As Guid
        Dim intColumn As Integer
        Dim intRow As Integer
        Dim Note As frmPlayerNote

        Try

            ' The right button opens the note for the player in slot 10,3. Any other button,
            ' middle included, arms a drag.
            If e.Button = Windows.Forms.MouseButtons.Right Then

                intRow = 10
                intColumn = 3
                ' intRow and intColumn repeat this slot's own location, the same pair that is written
                ' to strFromLocation below.
                guidID = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                ' Comparing a Guid with Nothing tests against Guid.Empty, so an empty slot opens
                ' no note and writes no setting.
                If guidID <> Nothing Then
                    Note = New frmPlayerNote(guidID)
                    Note.ShowDialog()
                    ' A form shown with ShowDialog is not disposed when it closes, hence the
                    ' explicit Dispose.
                    Note.Dispose()

                    ' Runs only after the note dialog has closed, and writes this slot's quarter
                    ' as text, "3" here.
                    clspConfigurations.Update("Synch", CStr(intColumn), "Synch bit")

                End If

            Else
                ' Only a filled slot starts a drag. Pressing an empty slot leaves strFromLocation
                ' at the last filled slot pressed.
                If picPlayer308.Image IsNot Nothing Then
                    m_MouseIsDown = True
                    strFromLocation = "10,3"
                End If

            End If

        Catch ex As Exception
            MessageBox.Show("picPlayer308_MouseDown -" & ex.Message)
        End Try

    End Sub

    ''Checks if the left mouse button is pressed and if so,
    ''checks to see if the element exists. When the mouse is
    ''moved an element will be dragged if it exists.
    Private Sub picPlayer308_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer308.MouseMove
        Try

            'IDENTIFY THE PERSON...
            If picPlayer308.Image IsNot Nothing Then

                'DO IT!
                If m_MouseIsDown Then
                    ' DoDragDrop blocks until the drop ends, so the target's DragDrop runs before
                    ' the flag is cleared below.
                    m_MouseIsDown = False
                    picPlayer308.DoDragDrop(picPlayer308.Image, DragDropEffects.Move Or DragDropEffects.Copy)
                End If

            End If
            ' The flag is cleared on every move, so a drag starts only on the first move after a
            ' press. A press that moves at all is never counted as a click by MouseUp.
            m_MouseIsDown = False

        Catch ex As Exception
            MessageBox.Show("picPlayer308_MouseMove -" & ex.Message)
        End Try
    End Sub

    Private Sub picPlayer308_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer308.DragEnter
        Try
            ' Drags from these slots carry the PictureBox image, which is offered in Bitmap
            ' format. Any other data shows no drop effect.
            If e.Data.GetDataPresent(GetType(Bitmap)) Then

                ' KeyState 9 is exactly the left button (1) plus Ctrl (8). Ctrl with Shift, or any
                ' other mix, falls through to Move.
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If

            Else

                e.Effect = DragDropEffects.None

            End If
        Catch ex As Exception
            MessageBox.Show("picPlayer308_DragEnter -" & ex.Message)
        End Try
    End Sub

    Private Sub picPlayer308_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer308.DragDrop
        Try
            ' By the time of the drop the button is released, so KeyState 8 means Ctrl alone was
            ' held. Such a drop returns without moving anything, even though DragEnter showed it
            ' as Copy.
            If e.KeyState = 8 Then
                'allow the user to cancel the drop
                Exit Sub
            Else
                'ALLOW THE USER PUT IT BACK TO WHERE IT BELONGS...
                Dim strArray() As String = Split(strFromLocation, ",")
                ' The source comes from strFromLocation and never from e.Data, so an outside
                ' bitmap dropped here moves whichever slot was pressed last. Dropping a player
                ' back on its own slot passes the same location twice. Option Strict Off lets the
                ' two string parts go to UpdateLocation as they are. If no slot has been pressed
                ' yet, strFromLocation is Nothing, Split returns a single element, and strArray(1)
                ' throws into the Catch.
                UpdateLocation(strArray(0), strArray(1), 10, 3)
            End If

        Catch ex As Exception
            MessageBox.Show("picPlayer308_DragDrop -" & ex.Message)
        End Try
    End Sub

#End Region

#Region "BOX 309"
    ''' <summary>
    ''' Same count rules as picPlayer309_MouseUp below, for slot 11,3 moving to 2,3.
    ''' </summary>
    Private Sub picPlayer309_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer309.MouseUp

        ' The move runs only on the MouseUp that finds the count already at 2, and the count then
        ' drops to 1, not 0. Starting from 0, the first and second clicks raise it to 1 and 2, and
        ' the third moves slot 11,3 to 2,3 and leaves 1.
        If m_MouseCount >= 2 Then
            ' This branch checks neither m_MouseIsDown nor the image, so it also runs for an empty
            ' slot or after a drag.
            UpdateLocation(11, 3, 2, 3)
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

    ''When the user presses down the mouse button on Picture Box 1,
    ''set the drag variable to true.
    ''Denotes that the mouse is down over the element
    Private Sub picPlayer309_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer309.MouseDown

        Dim guidID As Guid
        Dim intColumn As Integer
        Dim intRow As Integer
        Dim Note As frmPlayerNote

        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then

                intRow = 11
                intColumn = 3
                guidID = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    Note = New frmPlayerNote(guidID)
                    Note.ShowDialog()
                    Note.Dispose()

                    clspConfigurations.Update("Synch", CStr(intColumn), "Synch bit")

                End If

            Else
                If picPlayer309.Image IsNot Nothing Then
                    m_MouseIsDown = True
                    strFromLocation = "11,3"
                End If

            End If

        Catch ex As Exception
            MessageBox.Show("picPlayer309_MouseDown -" & ex.Message)
        End Try

    End Sub

    ''Checks if the left mouse button is pressed and if so,
    ''checks to see if the element exists. When the mouse is
    ''moved an element will be dragged if it exists.
    Private Sub picPlayer309_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer309.MouseMove
        Try

            'IDENTIFY THE PERSON...
            If picPlayer309.Image IsNot Nothing Then

                'DO IT!
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    picPlayer309.DoDragDrop(picPlayer309.Image, DragDropEffects.Move Or DragDropEffects.Copy)
                End If

            End If
            m_MouseIsDown = False

        Catch ex As Exception
            MessageBox.Show("picPlayer309_MouseMove -" & ex.Message)
        End Try
    End Sub

    Private Sub picPlayer309_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer309.DragEnter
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
            MessageBox.Show("picPlayer309_DragEnter -" & ex.Message)
        End Try
    End Sub

    Private Sub picPlayer309_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer309.DragDrop
        Try
            If e.KeyState = 8 Then
                'allow the user to cancel the drop
                Exit Sub
            Else
                'ALLOW THE USER PUT IT BACK TO WHERE IT BELONGS...
                Dim strArray() As String = Split(strFromLocation, ",")
                ' Same source rules as the drop on slot 10,3.
                UpdateLocation(strArray(0), strArray(1), 11, 3)
            End If

        Catch ex As Exception
            MessageBox.Show("picPlayer309_DragDrop -" & ex.Message)
        End Try
    End Sub

#End Region

#Region "BOX 310"
    Private Sub picPlayer310_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer310.MouseUp

        If m_MouseCount >= 2 Then
            ' A counted double-click moves slot 12,3 to 2,3, under the rules of
            ' picPlayer309_MouseUp.
            UpdateLocation(12, 3, 2, 3)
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

    ''When the user presses down the mouse button on Picture Box 1,
    ''set the drag variable to true.
    ''Denotes that the mouse is down over the element
    Private Sub picPlayer310_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer310.MouseDown

        Dim guidID As Guid
        Dim intColumn As Integer
        Dim intRow As Integer
        Dim Note As frmPlayerNote

        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then

                intRow = 12
                intColumn = 3
                ' Right-click rules as for slot 10,3, for slot 12,3.
                guidID = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    Note = New frmPlayerNote(guidID)
                    Note.ShowDialog()
                    Note.Dispose()

                    clspConfigurations.Update("Synch", CStr(intColumn), "Synch bit")

                End If

            Else
                If picPlayer310.Image IsNot Nothing Then
                    m_MouseIsDown = True
                    strFromLocation = "12,3"
                End If

            End If

        Catch ex As Exception
            MessageBox.Show("picPlayer310_MouseDown -" & ex.Message)
        End Try

    End Sub

    ''Checks if the left mouse button is pressed and if so,
    ''checks to see if the element exists. When the mouse is
    ''moved an element will be dragged if it exists.
    Private Sub picPlayer310_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer310.MouseMove
        Try

            'IDENTIFY THE PERSON...
            If picPlayer310.Image IsNot Nothing Then

                'DO IT!
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    picPlayer310.DoDragDrop(picPlayer310.Image, DragDropEffects.Move Or DragDropEffects.Copy)
                End If

            End If
            m_MouseIsDown = False

        Catch ex As Exception
            MessageBox.Show("picPlayer310_MouseMove -" & ex.Message)
        End Try
    End Sub

    Private Sub picPlayer310_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer310.DragEnter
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
            MessageBox.Show("picPlayer310_DragEnter -" & ex.Message)
        End Try
    End Sub

    Private Sub picPlayer310_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer310.DragDrop
        Try
            If e.KeyState = 8 Then
                'allow the user to cancel the drop
                Exit Sub
            Else
                'ALLOW THE USER PUT IT BACK TO WHERE IT BELONGS...
                Dim strArray() As String = Split(strFromLocation, ",")
                ' Same source rules as the drop on slot 10,3.
                UpdateLocation(strArray(0), strArray(1), 12, 3)
            End If

        Catch ex As Exception
            MessageBox.Show("picPlayer310_DragDrop -" & ex.Message)
        End Try
    End Sub

#End Region

#Region "BOX 311"
    Private Sub picPlayer311_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer311.MouseUp

        If m_MouseCount >= 2 Then
            ' A counted double-click moves slot 13,3 to 2,3, under the rules of
            ' picPlayer309_MouseUp.
            UpdateLocation(13, 3, 2, 3)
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

    ''When the user presses down the mouse button on Picture Box 1,
    ''set the drag variable to true.
    ''Denotes that the mouse is down over the element
    Private Sub picPlayer311_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer311.MouseDown

        Dim guidID As Guid
        Dim intColumn As Integer
        Dim intRow As Integer
        Dim Note As frmPlayerNote

        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then

                intRow = 13
                intColumn = 3
                ' Right-click rules as for slot 10,3, for slot 13,3.
                guidID = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    Note = New frmPlayerNote(guidID)
                    Note.ShowDialog()
                    Note.Dispose()

                    clspConfigurations.Update("Synch", CStr(intColumn), "Synch bit")

                End If

            Else
                If picPlayer311.Image IsNot Nothing Then
                    m_MouseIsDown = True
                    strFromLocation = "13,3"
                End If

            End If

        Catch ex As Exception
            MessageBox.Show("picPlayer311_MouseDown -" & ex.Message)
        End Try

    End Sub

    ''Checks if the left mouse button is pressed and if so,
    ''checks to see if the element exists. When the mouse is
    ''moved an element will be dragged if it exists.
    Private Sub picPlayer311_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer311.MouseMove
        Try

            'IDENTIFY THE PERSON...
            If picPlayer311.Image IsNot Nothing Then

                'DO IT!
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    picPlayer311.DoDragDrop(picPlayer311.Image, DragDropEffects.Move Or DragDropEffects.Copy)
                End If

            End If
            m_MouseIsDown = False

        Catch ex As Exception
            MessageBox.Show("picPlayer311_MouseMove -" & ex.Message)
        End Try
    End Sub

    Private Sub picPlayer311_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer311.DragEnter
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
            MessageBox.Show("picPlayer311_DragEnter -" & ex.Message)
        End Try
    End Sub

    Private Sub picPlayer311_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer311.DragDrop
        Try
            If e.KeyState = 8 Then
                'allow the user to cancel the drop
                Exit Sub
            Else
                'ALLOW THE USER PUT IT BACK TO WHERE IT BELONGS...
                Dim strArray() As String = Split(strFromLocation, ",")
                ' Same source rules as the drop on slot 10,3.
                UpdateLocation(strArray(0), strArray(1), 13, 3)
            End If

        Catch ex As Exception
            MessageBox.Show("picPlayer311_DragDrop -" & ex.Message)
        End Try
    End Sub

#End Region

#Region "BOX 312"

    Private Sub picPlayer312_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer312.MouseUp

        If m_MouseCount >= 2 Then
            ' A counted double-click moves slot 14,3 to 2,3, under the rules of
            ' picPlayer309_MouseUp.
            UpdateLocation(14, 3, 2, 3)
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

    ''When the user presses down the mouse button on Picture Box 1,
    ''set the drag variable to true.
    ''Denotes that the mouse is down over the element
    Private Sub picPlayer312_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer312.MouseDown

        Dim guidID As Guid
        Dim intColumn As Integer
        Dim intRow As Integer
        Dim Note As frmPlayerNote

        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then

                intRow = 14
                intColumn = 3
                ' Right-click rules as for slot 10,3, for slot 14,3.
                guidID = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    Note = New frmPlayerNote(guidID)
                    Note.ShowDialog()
                    Note.Dispose()

                    clspConfigurations.Update("Synch", CStr(intColumn), "Synch bit")

                End If

            Else
                If picPlayer312.Image IsNot Nothing Then
                    m_MouseIsDown = True
                    strFromLocation = "14,3"
                End If

            End If

        Catch ex As Exception
            MessageBox.Show("picPlayer312_MouseDown -" & ex.Message)
        End Try

    End Sub

    ''Checks if the left mouse button is pressed and if so,
    ''checks to see if the element exists. When the mouse is
    ''moved an element will be dragged if it exists.
    Private Sub picPlayer312_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer312.MouseMove
        Try

            'IDENTIFY THE PERSON...
            If picPlayer312.Image IsNot Nothing Then

                'DO IT!
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    picPlayer312.DoDragDrop(picPlayer312.Image, DragDropEffects.Move Or DragDropEffects.Copy)
                End If

            End If
            m_MouseIsDown = False

        Catch ex As Exception
            MessageBox.Show("picPlayer312_MouseMove -" & ex.Message)
        End Try
    End Sub

    Private Sub picPlayer312_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer312.DragEnter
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
            MessageBox.Show("picPlayer312_DragEnter -" & ex.Message)
        End Try
    End Sub

    Private Sub picPlayer312_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer312.DragDrop
        Try
            If e.KeyState = 8 Then
                'allow the user to cancel the drop
                Exit Sub
            Else
                'ALLOW THE USER PUT IT BACK TO WHERE IT BELONGS...
                Dim strArray() As String = Split(strFromLocation, ",")
                ' Same source rules as the drop on slot 10,3.
                UpdateLocation(strArray(0), strArray(1), 14, 3)
            End If

        Catch ex As Exception
            MessageBox.Show("picPlayer312_DragDrop -" & ex.Message)
        End Try
    End Sub

#End Region

#Region "BENCH 401, NEXT 401 AND BOX 401"


    ''When the user presses down the mouse button on Picture Box 1,
    ''set the drag variable to true.
    ''Denotes that the mouse is down over the element
    Private Sub picBench401_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picBench401.MouseDown

        Dim guidID As Guid
        Dim intColumn As Integer
        Dim intRow As Integer
        Dim Note As frmPlayerNote

        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then

                ' In quarter 4 the bench slot is level 1, the next slot level 2 and the player
                ' slot level 3.
                intRow = 1
                intColumn = 4
                guidID = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    Note = New frmPlayerNote(guidID)
                    Note.ShowDialog()
                    Note.Dispose()

                    clspConfigurations.Update("Synch", CStr(intColumn), "Synch bit")

                End If

            Else
                If picBench401.Image IsNot Nothing Then
                    m_MouseIsDown = True
                    strFromLocation = "1,4"
                End If

            End If

        Catch ex As Exception
            ' Errors in the bench handlers show no message; the pictures are redrawn instead.
            RefreshPictures()
        End Try

    End Sub

    ''Checks if the left mouse button is pressed and if so,
    ''checks to see if the element exists. When the mouse is
    ''moved an element will be dragged if it exists.
    Private Sub picBench401_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picBench401.MouseMove
        Try

            'IDENTIFY THE PERSON...
            If picBench401.Image IsNot Nothing Then

                'DO IT!
                If m_MouseIsDown Then
                    ' Same drag start rules as slot 10,3. The bench slot has no MouseUp handler,
                    ' so it never takes part in a double-click move.
                    m_MouseIsDown = False
                    picBench401.DoDragDrop(picBench401.Image, DragDropEffects.Move Or DragDropEffects.Copy)
                End If

            End If
            m_MouseIsDown = False

        Catch ex As Exception
            RefreshPictures()
        End Try
    End Sub

    Private Sub picBench401_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picBench401.DragEnter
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

    Private Sub picBench401_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picBench401.DragDrop
        Try
            If e.KeyState = 8 Then
                'allow the user to cancel the drop
                Exit Sub
            Else
                'ALLOW THE USER PUT IT BACK TO WHERE IT BELONGS...
                Dim strArray() As String = Split(strFromLocation, ",")
                ' The bench is the last stop in quarter 4. A drop here moves the pressed slot to
                ' 1,4 under the same source rules as slot 10,3.
                UpdateLocation(strArray(0), strArray(1), 1, 4)
            End If

        Catch ex As Exception
            RefreshPictures()
        End Try
    End Sub
    Private Sub picNext401_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picNext401.MouseUp

        If m_MouseCount >= 2 Then
            ' A counted double-click moves the next slot 2,4 up to the bench slot 1,4, under the
            ' count rules of picPlayer309_MouseUp.
            UpdateLocation(2, 4, 1, 4)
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

    ''When the user presses down the mouse button on Picture Box 1,
    ''set the drag variable to true.
    ''Denotes that the mouse is down over the element
    Private Sub picNext401_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picNext401.MouseDown

        Dim guidID As Guid
        Dim intColumn As Integer
        Dim intRow As Integer
        Dim Note As frmPlayerNote

        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then

                intRow = 2
                intColumn = 4
                ' Right-click rules as for slot 10,3, for slot 2,4.
                guidID = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    Note = New frmPlayerNote(guidID)
                    Note.ShowDialog()
                    Note.Dispose()

                    clspConfigurations.Update("Synch", CStr(intColumn), "Synch bit")

                End If

            Else
                If picNext401.Image IsNot Nothing Then
                    m_MouseIsDown = True
                    strFromLocation = "2,4"
                End If

            End If

        Catch ex As Exception
            MessageBox.Show("picNext101_MouseDown -" & ex.Message)
        End Try

    End Sub

    ''Checks if the left mouse button is pressed and if so,
    ''checks to see if the element exists. When the mouse is
    ''moved an element will be dragged if it exists.
    Private Sub picNext401_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picNext401.MouseMove
        Try

            'IDENTIFY THE PERSON...
            If picNext401.Image IsNot Nothing Then

                'DO IT!
                If m_MouseIsDown Then
                    ' Same drag start and flag rules as slot 10,3.
                    m_MouseIsDown = False
                    picNext401.DoDragDrop(picNext401.Image, DragDropEffects.Move Or DragDropEffects.Copy)
                End If

            End If
            m_MouseIsDown = False

        Catch ex As Exception
            MessageBox.Show("picNext101_MouseMove -" & ex.Message)
        End Try
    End Sub

    Private Sub picNext401_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picNext401.DragEnter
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

    Private Sub picNext401_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picNext401.DragDrop
        Try
            If e.KeyState = 8 Then
                'allow the user to cancel the drop
                Exit Sub
            Else
                'ALLOW THE USER PUT IT BACK TO WHERE IT BELONGS...
                Dim strArray() As String = Split(strFromLocation, ",")
                ' Same source rules as the drop on slot 10,3, with 2,4 as target.
                UpdateLocation(strArray(0), strArray(1), 2, 4)
            End If

        Catch ex As Exception
            MessageBox.Show("picNext101_DragDrop -" & ex.Message)
        End Try
    End Sub
    Private Sub picPlayer401_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer401.MouseUp

        If m_MouseCount >= 2 Then
            ' A counted double-click moves the player slot 3,4 up to the next slot 2,4. It takes
            ' two separate double-clicks to reach the bench.
            UpdateLocation(3, 4, 2, 4)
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

    ''When the user presses down the mouse button on Picture Box 1,
    ''set the drag variable to true.
    ''Denotes that the mouse is down over the element
    Private Sub picPlayer401_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer401.MouseDown

        Dim guidID As Guid
        Dim intColumn As Integer
        Dim intRow As Integer
        Dim Note As frmPlayerNote

        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then

                intRow = 3
                intColumn = 4
                ' Right-click rules as for slot 10,3, for slot 3,4.
                guidID = clspRotationSetup.GetIDFromLocation(intQuarter, intRow, intColumn)
                If guidID <> Nothing Then
                    Note = New frmPlayerNote(guidID)
                    Note.ShowDialog()
                    Note.Dispose()

                    clspConfigurations.Update("Synch", CStr(intColumn), "Synch bit")

                End If

            Else
                If picPlayer401.Image IsNot Nothing Then
                    m_MouseIsDown = True
                    strFromLocation = "3,4"
                End If

            End If

        Catch ex As Exception
            MessageBox.Show("picPlayer401_MouseDown -" & ex.Message)
        End Try

    End Sub

    ''Checks if the left mouse button is pressed and if so,
    ''checks to see if the element exists. When the mouse is
    ''moved an element will be dragged if it exists.
    Private Sub picPlayer401_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayer401.MouseMove
        Try

            'IDENTIFY THE PERSON...
            If picPlayer401.Image IsNot Nothing Then

                'DO IT!
                If m_MouseIsDown Then
                    ' Same drag start and flag rules as slot 10,3.
                    m_MouseIsDown = False
                    picPlayer401.DoDragDrop(picPlayer401.Image, DragDropEffects.Move Or DragDropEffects.Copy)
                End If

            End If
            m_MouseIsDown = False

        Catch ex As Exception
            MessageBox.Show("picPlayer401_MouseMove -" & ex.Message)
        End Try
    End Sub

    Private Sub picPlayer401_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer401.DragEnter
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
            MessageBox.Show("picPlayer401_DragEnter -" & ex.Message)
        End Try
    End Sub

    Private Sub picPlayer401_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picPlayer401.DragDrop
        Try
            If e.KeyState = 8 Then
                'allow the user to cancel the drop
                Exit Sub
            Else
                'ALLOW THE USER PUT IT BACK TO WHERE IT BELONGS...
                Dim strArray() As String = Split(strFromLocation, ",")
                ' Same source rules as the drop on slot 10,3, with 3,4 as target.
                UpdateLocation(strArray(0), strArray(1), 3, 4)
            End If

        Catch ex As Exception
            MessageBox.Show("picPlayer401_DragDrop -" & ex.Message)
        End Try
    End Sub

#End Region

End Class
