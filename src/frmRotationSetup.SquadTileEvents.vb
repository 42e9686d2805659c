Partial Public Class frmRotationSetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Completes a drag onto tile 12. It reads the source that the dragged tile's MouseDown stored
    ''' in strFromLocation earlier in the same gesture, then hands that source and the fixed pair
    ''' (12, 99) as the destination to UpdateLocation.
    ''' </summary>
    Private Sub picTeamPlayer012_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer012.DragDrop
        Dim strArray() As String
        Try
            ' KeyState bit 8 is the Ctrl key. By the time of the drop the mouse button has been
            ' released, so a value of exactly 8 means Ctrl alone was held at release, and the drop
            ' is dropped without any update. The test is an exact match, so Ctrl plus Shift (8 + 4
            ' = 12) still goes on to UpdateLocation.
            If e.KeyState = 8 Then Exit Sub
            ' For example, "17,99" splits into ("17", "99"). A value without a comma leaves a
            ' single element, so the index 1 below throws and the Catch handles it.
            strArray = Split(strFromLocation, ",")
            ' The two source parts are passed as the split strings, while the destination is this
            ' tile's own constant pair. Dropping a tile on itself therefore passes equal source
            ' and target numbers.
            UpdateLocation(strArray(0), strArray(1), 12, 99)
        Catch ex As Exception
            ' Every exception in this handler is shown in a box prefixed with the handler's name,
            ' including those raised inside UpdateLocation. None is rethrown, so the drag
            ' operation itself still ends normally.
            MessageBox.Show("picTeamPlayer012_DragDrop -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Arms a drag from tile 13, but only when it currently shows an image. Pressing on an empty
    ''' tile changes neither m_MouseIsDown nor strFromLocation, so any value left from an earlier
    ''' press stays in place.
    ''' </summary>
    Private Sub picTeamPlayer013_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer013.MouseDown
        Try
            If Me.picTeamPlayer013.Image IsNot Nothing Then
                m_MouseIsDown = True
                ' The "tile,99" text is the contract with every DragDrop handler, which splits it
                ' on the comma. Changing the separator or dropping the second part breaks all the
                ' drop targets at once.
                strFromLocation = "13,99"
            End If
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer013_MouseDown -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Starts the drag on the first mouse move after an armed MouseDown. There is no minimum
    ''' distance, so even a one-pixel move while pressing an image begins a drag.
    ''' </summary>
    Private Sub picTeamPlayer013_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer013.MouseMove
        Try
            If Me.picTeamPlayer013.Image IsNot Nothing Then
                If m_MouseIsDown Then
                    ' The flag is cleared before DoDragDrop because DoDragDrop runs a modal loop
                    ' until the drop completes. Mouse moves delivered during that loop must not
                    ' see the flag set and start a second, nested drag.
                    m_MouseIsDown = False
                    ' The tile's Image object itself is the drag data, and the DragEnter handlers
                    ' accept it as a Bitmap. Both Copy and Move are offered so that the target can
                    ' choose either one. The target's DragDrop handler runs inside this call,
                    ' before it returns.
                    Me.picTeamPlayer013.DoDragDrop(Me.picTeamPlayer013.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            ' Runs on every move, so the flag is also reset when the tile lost its image between
            ' press and move. A later move therefore cannot start a drag from a stale press.
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer013_MouseMove -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drop handler for tile 13, with the destination (13, 99). It depends on strFromLocation
    ''' having been set by the source tile's MouseDown in the same gesture; it does not look at
    ''' e.Data.
    ''' </summary>
    Private Sub picTeamPlayer013_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer013.DragDrop
        Dim strArray() As String
        Try
            ' A drop made while Ctrl alone is down, which is the case the DragEnter handlers show
            ' as Copy, ends here. Only drops without that exact key state move anything.
            If e.KeyState = 8 Then Exit Sub
            ' If the source is tile 13 itself, the split gives ("13", "99"), so UpdateLocation
            ' receives matching source and destination.
            strArray = Split(strFromLocation, ",")
            UpdateLocation(strArray(0), strArray(1), 13, 99)
        Catch ex As Exception
            ' The prefix names this handler so that a message can be traced to tile 13's drop.
            MessageBox.Show("picTeamPlayer013_DragDrop -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same arming rule for tile 14: a press records "14,99" as the pending source only when an
    ''' image is present. The shared fields are overwritten by whichever tile was pressed last.
    ''' </summary>
    Private Sub picTeamPlayer014_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer014.MouseDown
        Try
            If Me.picTeamPlayer014.Image IsNot Nothing Then
                m_MouseIsDown = True
                ' Written here and read by whichever tile's DragDrop receives the drop, so the
                ' pressed tile and the drop target communicate only through this field.
                strFromLocation = "14,99"
            End If
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer014_MouseDown -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drag start for tile 14. A move with the button up still passes through, because the flag is
    ''' false unless a MouseDown armed it.
    ''' </summary>
    Private Sub picTeamPlayer014_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer014.MouseMove
        Try
            If Me.picTeamPlayer014.Image IsNot Nothing Then
                If m_MouseIsDown Then
                    ' This reset must stay ahead of DoDragDrop, since the call does not return
                    ' until the user drops or cancels.
                    m_MouseIsDown = False
                    ' If the drop is cancelled, for example with Esc, DoDragDrop returns without
                    ' any DragDrop handler running, so UpdateLocation is not called and
                    ' strFromLocation keeps "14,99".
                    Me.picTeamPlayer014.DoDragDrop(Me.picTeamPlayer014.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            ' After DoDragDrop returns, the flag is already false; this line matters for the path
            ' where the image check failed.
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer014_MouseMove -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drop handler for tile 14. When the source string is "20,99", it calls UpdateLocation with
    ''' ("20", "99") as source and (14, 99) as destination.
    ''' </summary>
    Private Sub picTeamPlayer014_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer014.DragDrop
        Dim strArray() As String
        Try
            ' Exits before the split, so a Ctrl-only drop neither parses strFromLocation nor
            ' reports a bad value.
            If e.KeyState = 8 Then Exit Sub
            ' Microsoft.VisualBasic Split keeps empty pieces, so a value such as ",99" gives ("",
            ' "99"), and an empty first argument reaches UpdateLocation.
            strArray = Split(strFromLocation, ",")
            UpdateLocation(strArray(0), strArray(1), 14, 99)
        Catch ex As Exception
            ' Errors are reported and swallowed, so the form stays open and later drags keep
            ' working.
            MessageBox.Show("picTeamPlayer014_DragDrop -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Arms tile 15. Only the press records the source; the image is not copied or removed here.
    ''' </summary>
    Private Sub picTeamPlayer015_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer015.MouseDown
        Try
            If Me.picTeamPlayer015.Image IsNot Nothing Then
                m_MouseIsDown = True
                ' Every tile in this file writes 99 as the second part, so the first number is
                ' what tells the sources apart.
                strFromLocation = "15,99"
            End If
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer015_MouseDown -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Tile 15's move handler follows the same two-step gesture: press to arm, then the first move
    ''' to start the drag.
    ''' </summary>
    Private Sub picTeamPlayer015_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer015.MouseMove
        Try
            If Me.picTeamPlayer015.Image IsNot Nothing Then
                If m_MouseIsDown Then
                    ' Clearing here also means one press starts at most one drag; starting another
                    ' needs a new MouseDown.
                    m_MouseIsDown = False
                    ' The effects passed here limit what a target may choose. A target setting an
                    ' effect outside Copy or Move would produce no drop.
                    Me.picTeamPlayer015.DoDragDrop(Me.picTeamPlayer015.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            ' Final reset, whatever path was taken above.
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer015_MouseMove -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drop handler for tile 15, with the destination pair (15, 99).
    ''' </summary>
    Private Sub picTeamPlayer015_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer015.DragDrop
        Dim strArray() As String
        Try
            ' At release the left-button bit (1) is already clear. So a move drop normally arrives
            ' with KeyState 0, and only the Ctrl bit distinguishes the skipped case.
            If e.KeyState = 8 Then Exit Sub
            ' Parses the source recorded at the most recent armed MouseDown. If the drag came from
            ' somewhere that never set the field, an older value is used.
            strArray = Split(strFromLocation, ",")
            ' Source first, then destination. Swapping the argument order would reverse the
            ' direction of every move.
            UpdateLocation(strArray(0), strArray(1), 15, 99)
        Catch ex As Exception
            ' The prefix names this tile's drop handler.
            MessageBox.Show("picTeamPlayer015_DragDrop -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Tile 16 sets both shared fields together, so the flag and the source always refer to the
    ''' same press.
    ''' </summary>
    Private Sub picTeamPlayer016_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer016.MouseDown
        Try
            If Me.picTeamPlayer016.Image IsNot Nothing Then
                m_MouseIsDown = True
                ' This value has the same shape as every other tile's, so a handler only needs to
                ' split it on the comma.
                strFromLocation = "16,99"
            End If
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer016_MouseDown -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Tile 16's move handler. Reading the Image again here means a tile emptied after the press
    ''' cannot start a drag.
    ''' </summary>
    Private Sub picTeamPlayer016_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer016.MouseMove
        Try
            If Me.picTeamPlayer016.Image IsNot Nothing Then
                If m_MouseIsDown Then
                    ' Prevents reentry while the modal drag loop is running.
                    m_MouseIsDown = False
                    ' Passing the Image reference means the target receives the same object the
                    ' source tile shows.
                    Me.picTeamPlayer016.DoDragDrop(Me.picTeamPlayer016.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            ' Clears any leftover arming.
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer016_MouseMove -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drop handler for tile 16, with the destination (16, 99). The dragged data is not read; the
    ''' source comes only from strFromLocation.
    ''' </summary>
    Private Sub picTeamPlayer016_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer016.DragDrop
        Dim strArray() As String
        Try
            ' The Ctrl-only drop is ignored.
            If e.KeyState = 8 Then Exit Sub
            ' For "33,99" the split yields ("33", "99").
            strArray = Split(strFromLocation, ",")
            ' Passes the source pair and this tile's destination to UpdateLocation.
            UpdateLocation(strArray(0), strArray(1), 16, 99)
        Catch ex As Exception
            ' Catches index errors from the split as well as failures inside UpdateLocation.
            MessageBox.Show("picTeamPlayer016_DragDrop -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Arms tile 17.
    ''' </summary>
    Private Sub picTeamPlayer017_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer017.MouseDown
        Try
            If Me.picTeamPlayer017.Image IsNot Nothing Then
                m_MouseIsDown = True
                ' "17,99" is consumed by the drop handler of whichever tile receives the drag.
                strFromLocation = "17,99"
            End If
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer017_MouseDown -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Tile 17's move handler. It only starts a drag while its own image is present and the shared
    ''' flag is set.
    ''' </summary>
    Private Sub picTeamPlayer017_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer017.MouseMove
        Try
            If Me.picTeamPlayer017.Image IsNot Nothing Then
                If m_MouseIsDown Then
                    ' Reset before the blocking DoDragDrop call.
                    m_MouseIsDown = False
                    ' Drop handlers run during this call, so UpdateLocation has finished before it
                    ' returns.
                    Me.picTeamPlayer017.DoDragDrop(Me.picTeamPlayer017.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer017_MouseMove -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drop handler for tile 17, with the destination (17, 99).
    ''' </summary>
    Private Sub picTeamPlayer017_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer017.DragDrop
        Dim strArray() As String
        Try
            ' KeyState values are bit sums: 1 is left button, 2 right, 4 Shift, 8 Ctrl, 16 middle,
            ' 32 Alt. Only the single value 8 returns early.
            If e.KeyState = 8 Then Exit Sub
            strArray = Split(strFromLocation, ",")
            ' For example, dragging tile 18 here passes ("18", "99", 17, 99).
            UpdateLocation(strArray(0), strArray(1), 17, 99)
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer017_DragDrop -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Arms tile 18.
    ''' </summary>
    Private Sub picTeamPlayer018_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer018.MouseDown
        Try
            If Me.picTeamPlayer018.Image IsNot Nothing Then
                m_MouseIsDown = True
                ' Overwrites any source left by an earlier press on another tile.
                strFromLocation = "18,99"
            End If
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer018_MouseDown -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Tile 18's drag start.
    ''' </summary>
    Private Sub picTeamPlayer018_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer018.MouseMove
        Try
            If Me.picTeamPlayer018.Image IsNot Nothing Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    ' Copy or Move are both permitted, and the target's DragEnter decides which.
                    Me.picTeamPlayer018.DoDragDrop(Me.picTeamPlayer018.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer018_MouseMove -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drop handler for tile 18, with the destination (18, 99).
    ''' </summary>
    Private Sub picTeamPlayer018_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer018.DragDrop
        Dim strArray() As String
        Try
            ' A drop made while holding Ctrl is not processed.
            If e.KeyState = 8 Then Exit Sub
            strArray = Split(strFromLocation, ",")
            ' The source halves come straight from the split, and the destination is fixed at (18,
            ' 99).
            UpdateLocation(strArray(0), strArray(1), 18, 99)
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer018_DragDrop -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Arms tile 19.
    ''' </summary>
    Private Sub picTeamPlayer019_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer019.MouseDown
        Try
            If Me.picTeamPlayer019.Image IsNot Nothing Then
                m_MouseIsDown = True
                strFromLocation = "19,99"
            End If
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer019_MouseDown -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Tile 19's drag start, using the same flag-then-DoDragDrop order as the other tiles.
    ''' </summary>
    Private Sub picTeamPlayer019_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer019.MouseMove
        Try
            If Me.picTeamPlayer019.Image IsNot Nothing Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    Me.picTeamPlayer019.DoDragDrop(Me.picTeamPlayer019.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer019_MouseMove -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drop handler for tile 19, with the destination (19, 99).
    ''' </summary>
    Private Sub picTeamPlayer019_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer019.DragDrop
        Dim strArray() As String
        Try
            If e.KeyState = 8 Then Exit Sub
            strArray = Split(strFromLocation, ",")
            ' For example, "25,99" produces the call UpdateLocation("25", "99", 19, 99).
            UpdateLocation(strArray(0), strArray(1), 19, 99)
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer019_DragDrop -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Arms tile 20.
    ''' </summary>
    Private Sub picTeamPlayer020_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer020.MouseDown
        Try
            If Me.picTeamPlayer020.Image IsNot Nothing Then
                m_MouseIsDown = True
                strFromLocation = "20,99"
            End If
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer020_MouseDown -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Tile 20's drag start.
    ''' </summary>
    Private Sub picTeamPlayer020_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer020.MouseMove
        Try
            If Me.picTeamPlayer020.Image IsNot Nothing Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    Me.picTeamPlayer020.DoDragDrop(Me.picTeamPlayer020.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer020_MouseMove -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drop handler for tile 20, with the destination (20, 99).
    ''' </summary>
    Private Sub picTeamPlayer020_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer020.DragDrop
        Dim strArray() As String
        Try
            If e.KeyState = 8 Then Exit Sub
            strArray = Split(strFromLocation, ",")
            ' Passes the parsed source and this tile's fixed destination.
            UpdateLocation(strArray(0), strArray(1), 20, 99)
        Catch ex As Exception
            MessageBox.Show("picTeamPlayer020_DragDrop -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Arms tile 21. An empty tile cannot become a drag source.
    ''' </summary>
    Private Sub picTeamPlayer021_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer021.MouseDown
        Try
            If picTeamPlayer021.Image IsNot Nothing Then
                m_MouseIsDown = True
                strFromLocation = "21,99"
            End If
        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer021_MouseDown -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Tile 21's drag start, with the same reentry guard before DoDragDrop.
    ''' </summary>
    Private Sub picTeamPlayer021_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer021.MouseMove
        Try
            If picTeamPlayer021.Image IsNot Nothing Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    picTeamPlayer021.DoDragDrop(picTeamPlayer021.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer021_MouseMove -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Decides the effect shown when a drag enters tile 21. It accepts only data that can be read
    ''' as a Bitmap, which the Image passed by the MouseMove handlers satisfies when it is a Bitmap.
    ''' </summary>
    Private Sub picTeamPlayer021_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer021.DragEnter
        Try
            ' Other data, such as files dragged from outside the form, falls to None. The control
            ' then refuses the drop, so its DragDrop handler never runs for that data.
            If e.Data.GetDataPresent(GetType(Bitmap)) = True Then
                ' The value 9 is left button (1) plus Ctrl (8), and only that exact combination
                ' shows Copy. A right-button drag (2) or Ctrl+Shift+left (13) shows Move.
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    ' Move is the default for any other key state. Move drops are the ones that
                    ' reach UpdateLocation.
                    e.Effect = DragDropEffects.Move
                End If
            Else
                e.Effect = DragDropEffects.None
            End If
        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer021_DragEnter -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drop handler for tile 21, with the destination (21, 99). The If block has the same effect as
    ''' the early exit used in the handlers above.
    ''' </summary>
    Private Sub picTeamPlayer021_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer021.DragDrop
        Try
            ' A drop shown as Copy (Ctrl plus left button on entry) arrives with KeyState 8 once
            ' the button is released, so it skips the update. This only holds if Ctrl is still
            ' held at release.
            If e.KeyState <> 8 Then
                Dim arrItem As String()
                ' For "21,99" from a self-drop, the split gives ("21", "99").
                arrItem = Split(strFromLocation, ",")

                ' Source comes from the shared field, and the destination is fixed at (21, 99).
                UpdateLocation(arrItem(0), arrItem(1), 21, 99)
            End If

        Catch Ex As Exception
            ' Reports and swallows any failure in this drop.
            MessageBox.Show("picTeamPlayer021_DragDrop -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Arms tile 22.
    ''' </summary>
    Private Sub picTeamPlayer022_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer022.MouseDown
        Try
            If picTeamPlayer022.Image IsNot Nothing Then
                m_MouseIsDown = True
                ' The pending source that every drop handler will read.
                strFromLocation = "22,99"
            End If
        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer022_MouseDown -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Tile 22's drag start.
    ''' </summary>
    Private Sub picTeamPlayer022_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer022.MouseMove
        Try
            If picTeamPlayer022.Image IsNot Nothing Then
                If m_MouseIsDown Then
                    ' Cleared before the modal DoDragDrop so the loop cannot start a second drag.
                    m_MouseIsDown = False
                    picTeamPlayer022.DoDragDrop(picTeamPlayer022.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer022_MouseMove -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Tile 22's DragEnter: a Bitmap payload with Ctrl plus left button gives Copy, any other
    ''' Bitmap drag gives Move, and other formats give None.
    ''' </summary>
    Private Sub picTeamPlayer022_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer022.DragEnter
        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) = True Then
                ' Exact comparison: Ctrl plus middle button (8 + 16 = 24) gets Move here.
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            Else
                ' With None the drop is not accepted, so the DragDrop handler below never runs for
                ' unrelated data.
                e.Effect = DragDropEffects.None
            End If
        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer022_DragEnter -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drop handler for tile 22, with the destination (22, 99).
    ''' </summary>
    Private Sub picTeamPlayer022_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer022.DragDrop
        Try
            If e.KeyState <> 8 Then
                Dim arrItem As String()
                ' A value without a comma makes arrItem(1) throw, and the Catch reports it.
                arrItem = Split(strFromLocation, ",")

                ' For example, a drag from tile 30 passes ("30", "99", 22, 99).
                UpdateLocation(arrItem(0), arrItem(1), 22, 99)
            End If

        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer022_DragDrop -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Arms tile 23.
    ''' </summary>
    Private Sub picTeamPlayer023_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer023.MouseDown
        Try
            If picTeamPlayer023.Image IsNot Nothing Then
                m_MouseIsDown = True
                strFromLocation = "23,99"
            End If
        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer023_MouseDown -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Tile 23's drag start.
    ''' </summary>
    Private Sub picTeamPlayer023_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer023.MouseMove
        Try
            If picTeamPlayer023.Image IsNot Nothing Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    ' The source tile's image is offered as the data, with Copy or Move allowed.
                    picTeamPlayer023.DoDragDrop(picTeamPlayer023.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer023_MouseMove -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Tile 23's DragEnter. The effect is chosen once, on entry, from the key state at that moment.
    ''' </summary>
    Private Sub picTeamPlayer023_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer023.DragEnter
        Try
            If e.Data.GetDataPresent(GetType(Bitmap)) = True Then
                ' Left button plus Ctrl only.
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            Else
                e.Effect = DragDropEffects.None
            End If
        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer023_DragEnter -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drop handler for tile 23, with the destination (23, 99).
    ''' </summary>
    Private Sub picTeamPlayer023_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer023.DragDrop
        Try
            ' Skips the update when only Ctrl is down at release.
            If e.KeyState <> 8 Then
                Dim arrItem As String()
                arrItem = Split(strFromLocation, ",")

                ' UpdateLocation receives the source strings and (23, 99).
                UpdateLocation(arrItem(0), arrItem(1), 23, 99)
            End If

        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer023_DragDrop -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Arms tile 24.
    ''' </summary>
    Private Sub picTeamPlayer024_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer024.MouseDown
        Try
            If picTeamPlayer024.Image IsNot Nothing Then
                m_MouseIsDown = True
                strFromLocation = "24,99"
            End If
        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer024_MouseDown -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Tile 24's drag start.
    ''' </summary>
    Private Sub picTeamPlayer024_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer024.MouseMove
        Try
            If picTeamPlayer024.Image IsNot Nothing Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    picTeamPlayer024.DoDragDrop(picTeamPlayer024.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer024_MouseMove -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Tile 24's DragEnter, using the same Bitmap test and Copy/Move choice.
    ''' </summary>
    Private Sub picTeamPlayer024_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer024.DragEnter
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
            MessageBox.Show("picTeamPlayer024_DragEnter -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drop handler for tile 24, with the destination (24, 99).
    ''' </summary>
    Private Sub picTeamPlayer024_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer024.DragDrop
        Try
            If e.KeyState <> 8 Then
                Dim arrItem As String()
                arrItem = Split(strFromLocation, ",")

                ' For "12,99" the call becomes UpdateLocation("12", "99", 24, 99).
                UpdateLocation(arrItem(0), arrItem(1), 24, 99)
            End If

        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer024_DragDrop -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Arms tile 25.
    ''' </summary>
    Private Sub picTeamPlayer025_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer025.MouseDown
        Try
            If picTeamPlayer025.Image IsNot Nothing Then
                m_MouseIsDown = True
                strFromLocation = "25,99"
            End If
        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer025_MouseDown -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Tile 25's drag start.
    ''' </summary>
    Private Sub picTeamPlayer025_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer025.MouseMove
        Try
            If picTeamPlayer025.Image IsNot Nothing Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    picTeamPlayer025.DoDragDrop(picTeamPlayer025.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer025_MouseMove -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Tile 25's DragEnter.
    ''' </summary>
    Private Sub picTeamPlayer025_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer025.DragEnter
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
            MessageBox.Show("picTeamPlayer025_DragEnter -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drop handler for tile 25, with the destination (25, 99).
    ''' </summary>
    Private Sub picTeamPlayer025_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer025.DragDrop
        Try
            If e.KeyState <> 8 Then
                Dim arrItem As String()
                arrItem = Split(strFromLocation, ",")

                ' Passes the source and this tile's destination.
                UpdateLocation(arrItem(0), arrItem(1), 25, 99)
            End If

        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer025_DragDrop -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Arms tile 26.
    ''' </summary>
    Private Sub picTeamPlayer026_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer026.MouseDown
        Try
            If picTeamPlayer026.Image IsNot Nothing Then
                m_MouseIsDown = True
                strFromLocation = "26,99"
            End If
        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer026_MouseDown -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Tile 26's drag start.
    ''' </summary>
    Private Sub picTeamPlayer026_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer026.MouseMove
        Try
            If picTeamPlayer026.Image IsNot Nothing Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    picTeamPlayer026.DoDragDrop(picTeamPlayer026.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer026_MouseMove -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Tile 26's DragEnter.
    ''' </summary>
    Private Sub picTeamPlayer026_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer026.DragEnter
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
            MessageBox.Show("picTeamPlayer026_DragEnter -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drop handler for tile 26, with the destination (26, 99).
    ''' </summary>
    Private Sub picTeamPlayer026_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer026.DragDrop
        Try
            If e.KeyState <> 8 Then
                Dim arrItem As String()
                arrItem = Split(strFromLocation, ",")

                ' Tile 26's fixed destination is passed with the parsed source.
                UpdateLocation(arrItem(0), arrItem(1), 26, 99)
            End If

        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer026_DragDrop -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Arms tile 27.
    ''' </summary>
    Private Sub picTeamPlayer027_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer027.MouseDown
        Try
            If picTeamPlayer027.Image IsNot Nothing Then
                m_MouseIsDown = True
                strFromLocation = "27,99"
            End If
        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer027_MouseDown -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Tile 27's drag start.
    ''' </summary>
    Private Sub picTeamPlayer027_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer027.MouseMove
        Try
            If picTeamPlayer027.Image IsNot Nothing Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    picTeamPlayer027.DoDragDrop(picTeamPlayer027.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer027_MouseMove -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Tile 27's DragEnter.
    ''' </summary>
    Private Sub picTeamPlayer027_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer027.DragEnter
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
            MessageBox.Show("picTeamPlayer027_DragEnter -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drop handler for tile 27, with the destination (27, 99).
    ''' </summary>
    Private Sub picTeamPlayer027_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer027.DragDrop
        Try
            If e.KeyState <> 8 Then
                Dim arrItem As String()
                arrItem = Split(strFromLocation, ",")

                ' For a drag from tile 35, the call is ("35", "99", 27, 99).
                UpdateLocation(arrItem(0), arrItem(1), 27, 99)
            End If

        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer027_DragDrop -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Arms tile 28.
    ''' </summary>
    Private Sub picTeamPlayer028_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer028.MouseDown
        Try
            If picTeamPlayer028.Image IsNot Nothing Then
                m_MouseIsDown = True
                strFromLocation = "28,99"
            End If
        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer028_MouseDown -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Tile 28's drag start.
    ''' </summary>
    Private Sub picTeamPlayer028_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer028.MouseMove
        Try
            If picTeamPlayer028.Image IsNot Nothing Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    picTeamPlayer028.DoDragDrop(picTeamPlayer028.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer028_MouseMove -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Tile 28's DragEnter.
    ''' </summary>
    Private Sub picTeamPlayer028_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer028.DragEnter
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
            MessageBox.Show("picTeamPlayer028_DragEnter -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drop handler for tile 28, with the destination (28, 99).
    ''' </summary>
    Private Sub picTeamPlayer028_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer028.DragDrop
        Try
            If e.KeyState <> 8 Then
                Dim arrItem As String()
                arrItem = Split(strFromLocation, ",")

                UpdateLocation(arrItem(0), arrItem(1), 28, 99)
            End If

        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer028_DragDrop -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Arms tile 29.
    ''' </summary>
    Private Sub picTeamPlayer029_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer029.MouseDown
        Try
            If picTeamPlayer029.Image IsNot Nothing Then
                m_MouseIsDown = True
                strFromLocation = "29,99"
            End If
        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer029_MouseDown -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Tile 29's drag start.
    ''' </summary>
    Private Sub picTeamPlayer029_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer029.MouseMove
        Try
            If picTeamPlayer029.Image IsNot Nothing Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    picTeamPlayer029.DoDragDrop(picTeamPlayer029.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer029_MouseMove -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Tile 29's DragEnter.
    ''' </summary>
    Private Sub picTeamPlayer029_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer029.DragEnter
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
            MessageBox.Show("picTeamPlayer029_DragEnter -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drop handler for tile 29, with the destination (29, 99).
    ''' </summary>
    Private Sub picTeamPlayer029_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer029.DragDrop
        Try
            If e.KeyState <> 8 Then
                Dim arrItem As String()
                arrItem = Split(strFromLocation, ",")

                UpdateLocation(arrItem(0), arrItem(1), 29, 99)
            End If

        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer029_DragDrop -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Arms tile 30.
    ''' </summary>
    Private Sub picTeamPlayer030_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer030.MouseDown
        Try
            If picTeamPlayer030.Image IsNot Nothing Then
                m_MouseIsDown = True
                strFromLocation = "30,99"
            End If
        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer030_MouseDown -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Tile 30's drag start.
    ''' </summary>
    Private Sub picTeamPlayer030_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer030.MouseMove
        Try
            If picTeamPlayer030.Image IsNot Nothing Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    picTeamPlayer030.DoDragDrop(picTeamPlayer030.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer030_MouseMove -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Tile 30's DragEnter.
    ''' </summary>
    Private Sub picTeamPlayer030_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer030.DragEnter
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
            MessageBox.Show("picTeamPlayer030_DragEnter -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drop handler for tile 30, with the destination (30, 99).
    ''' </summary>
    Private Sub picTeamPlayer030_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer030.DragDrop
        Try
            If e.KeyState <> 8 Then
                Dim arrItem As String()
                arrItem = Split(strFromLocation, ",")

                UpdateLocation(arrItem(0), arrItem(1), 30, 99)
            End If

        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer030_DragDrop -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Arms tile 31.
    ''' </summary>
    Private Sub picTeamPlayer031_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer031.MouseDown
        Try
            If picTeamPlayer031.Image IsNot Nothing Then
                m_MouseIsDown = True
                strFromLocation = "31,99"
            End If
        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer031_MouseDown -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Tile 31's drag start.
    ''' </summary>
    Private Sub picTeamPlayer031_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer031.MouseMove
        Try
            If picTeamPlayer031.Image IsNot Nothing Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    picTeamPlayer031.DoDragDrop(picTeamPlayer031.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer031_MouseMove -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Tile 31's DragEnter.
    ''' </summary>
    Private Sub picTeamPlayer031_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer031.DragEnter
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
            MessageBox.Show("picTeamPlayer031_DragEnter -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drop handler for tile 31, with the destination (31, 99).
    ''' </summary>
    Private Sub picTeamPlayer031_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer031.DragDrop
        Try
            If e.KeyState <> 8 Then
                Dim arrItem As String()
                arrItem = Split(strFromLocation, ",")

                UpdateLocation(arrItem(0), arrItem(1), 31, 99)
            End If

        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer031_DragDrop -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Arms tile 32.
    ''' </summary>
    Private Sub picTeamPlayer032_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer032.MouseDown
        Try
            If picTeamPlayer032.Image IsNot Nothing Then
                m_MouseIsDown = True
                strFromLocation = "32,99"
            End If
        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer032_MouseDown -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Tile 32's drag start.
    ''' </summary>
    Private Sub picTeamPlayer032_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer032.MouseMove
        Try
            If picTeamPlayer032.Image IsNot Nothing Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    picTeamPlayer032.DoDragDrop(picTeamPlayer032.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer032_MouseMove -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Tile 32's DragEnter.
    ''' </summary>
    Private Sub picTeamPlayer032_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer032.DragEnter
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
            MessageBox.Show("picTeamPlayer032_DragEnter -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drop handler for tile 32, with the destination (32, 99).
    ''' </summary>
    Private Sub picTeamPlayer032_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer032.DragDrop
        Try
            If e.KeyState <> 8 Then
                Dim arrItem As String()
                arrItem = Split(strFromLocation, ",")

                UpdateLocation(arrItem(0), arrItem(1), 32, 99)
            End If

        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer032_DragDrop -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Arms tile 33.
    ''' </summary>
    Private Sub picTeamPlayer033_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer033.MouseDown
        Try
            If picTeamPlayer033.Image IsNot Nothing Then
                m_MouseIsDown = True
                strFromLocation = "33,99"
            End If
        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer033_MouseDown -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Tile 33's drag start.
    ''' </summary>
    Private Sub picTeamPlayer033_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer033.MouseMove
        Try
            If picTeamPlayer033.Image IsNot Nothing Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    picTeamPlayer033.DoDragDrop(picTeamPlayer033.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer033_MouseMove -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Tile 33's DragEnter.
    ''' </summary>
    Private Sub picTeamPlayer033_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer033.DragEnter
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
            MessageBox.Show("picTeamPlayer033_DragEnter -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drop handler for tile 33, with the destination (33, 99).
    ''' </summary>
    Private Sub picTeamPlayer033_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer033.DragDrop
        Try
            If e.KeyState <> 8 Then
                Dim arrItem As String()
                arrItem = Split(strFromLocation, ",")

                UpdateLocation(arrItem(0), arrItem(1), 33, 99)
            End If

        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer033_DragDrop -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Arms tile 34.
    ''' </summary>
    Private Sub picTeamPlayer034_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer034.MouseDown
        Try
            If picTeamPlayer034.Image IsNot Nothing Then
                m_MouseIsDown = True
                strFromLocation = "34,99"
            End If
        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer034_MouseDown -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Tile 34's drag start.
    ''' </summary>
    Private Sub picTeamPlayer034_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer034.MouseMove
        Try
            If picTeamPlayer034.Image IsNot Nothing Then
                If m_MouseIsDown Then
                    m_MouseIsDown = False
                    picTeamPlayer034.DoDragDrop(picTeamPlayer034.Image, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
            m_MouseIsDown = False
        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer034_MouseMove -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Tile 34's DragEnter.
    ''' </summary>
    Private Sub picTeamPlayer034_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer034.DragEnter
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
            MessageBox.Show("picTeamPlayer034_DragEnter -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drop handler for tile 34, with the destination (34, 99).
    ''' </summary>
    Private Sub picTeamPlayer034_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picTeamPlayer034.DragDrop
        Try
            If e.KeyState <> 8 Then
                Dim arrItem As String()
                arrItem = Split(strFromLocation, ",")

                ' For "19,99" the call is UpdateLocation("19", "99", 34, 99).
                UpdateLocation(arrItem(0), arrItem(1), 34, 99)
            End If

        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer034_DragDrop -" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Arms tile 35 by setting the shared flag and the source "35,99", but only while it shows an
    ''' image. Any tile's drop handler can then consume that source.
    ''' </summary>
    Private Sub picTeamPlayer035_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTeamPlayer035.MouseDown
        Try
            If picTeamPlayer035.Image IsNot Nothing Then
                m_MouseIsDown = True
                ' This source value is what drop handlers split when tile 35 is dragged.
                strFromLocation = "35,99"
            End If
        Catch Ex As Exception
            MessageBox.Show("picTeamPlayer035_MouseDown -" & Ex.Message)
        End Try
    End Sub

End Class
