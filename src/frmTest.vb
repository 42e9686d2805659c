''' <summary>
''' Three buttons share one drag-and-drop pattern. A mouse press arms a shared flag and records a
''' source string, and the next mouse move over the same button starts a drag carrying that button's
''' text. DragEnter picks the drop effect from the data format and the keys held. DragDrop splits
''' the recorded string when Ctrl alone is not the key state. The flag and source string are fields
''' shared by all three buttons, so the last button pressed or moved sets them.
''' </summary>
Public Class frmTest

    ''' <summary>
    ''' Set by any button's MouseDown and cleared by any button's MouseMove.
    ''' </summary>
    Private m_MouseIsDown As Boolean                     ' Is the mouse down?
    Private m_MouseCount As Integer = 1

    ''' <summary>
    ''' Each MouseDown sets this to "1,99". DragDrop splits it at the comma.
    ''' </summary>
    Dim strFromLocation As String
    Dim intFrom As Integer
    Dim intTo As Integer

#Region "Methods"

    ''' <summary>
    ''' Arms the drag, so the next MouseMove over this button calls DoDragDrop.
    ''' </summary>
    Private Sub Button1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button1.MouseDown

        Try


            If Not Me.Button1 Is Nothing Then
                m_MouseIsDown = True
                strFromLocation = "1,99"
            End If

        Catch ex As Exception
            MessageBox.Show("picTeamPlayer01_MouseDown -" & ex.Message)
        End Try

    End Sub

    Private Sub Button1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button1.MouseMove

        Try

            ' DoDragDrop does not return until the drag ends, so the flag is cleared only after
            ' the drop or cancel.
            If m_MouseIsDown Then
                Button1.DoDragDrop(Button1.Text, DragDropEffects.Move)
            End If

            ' Cleared on every move, so one press starts at most one drag. Later moves without a
            ' new press do nothing.
            m_MouseIsDown = False

        Catch ex As Exception
            MessageBox.Show("picTeamPlayer01_MouseMove -" & ex.Message)
        End Try

    End Sub

    Private Sub Button1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Button1.DragEnter

        Try

            ' Only bitmap data is accepted. Any other format, including plain text, gets None, and
            ' the cursor shows no drop.
            If e.Data.GetDataPresent(DataFormats.Bitmap) Then
                ' KeyState bits are 1 for the left button and 8 for Ctrl, so 9 means exactly left
                ' button plus Ctrl. Adding Shift (4) gives 13, which falls to Move.
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If

            Else
                e.Effect = DragDropEffects.None
            End If

        Catch ex As Exception
            MessageBox.Show("picTeamPlayer01_DragEnter -" & ex.Message)
        End Try

    End Sub

    Private Sub Button1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Button1.DragDrop

        Try


            ' At drop time the mouse button is usually released, so holding only Ctrl gives 8 and
            ' skips the split. For example, a state of 0 runs it and turns "1,99" into {"1",
            ' "99"}.
            If Not e.KeyState = 8 Then

                Dim strTo As String() = Split(strFromLocation, ",")

            End If

        Catch ex As Exception
            MessageBox.Show("picTeamPlayer01_DragDrop -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Same as Button1_MouseDown, sharing the same flag and source string.
    ''' </summary>
    Private Sub Button2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button2.MouseDown

        Try


            If Not Me.Button2 Is Nothing Then
                m_MouseIsDown = True
                strFromLocation = "1,99"
            End If

        Catch ex As Exception
            MessageBox.Show("picTeamPlayer01_MouseDown -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Same drag start as Button1, carrying Button2's text.
    ''' </summary>
    Private Sub Button2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button2.MouseMove

        Try

            If m_MouseIsDown Then
                Button2.DoDragDrop(Button2.Text, DragDropEffects.Move)
            End If

            m_MouseIsDown = False

        Catch ex As Exception
            MessageBox.Show("picTeamPlayer01_MouseMove -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Same effect rules as Button1_DragEnter.
    ''' </summary>
    Private Sub Button2_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Button2.DragEnter

        Try

            If e.Data.GetDataPresent(DataFormats.Bitmap) Then
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If

            Else
                e.Effect = DragDropEffects.None
            End If

        Catch ex As Exception
            MessageBox.Show("picTeamPlayer01_DragEnter -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Same key test and split as Button1_DragDrop.
    ''' </summary>
    Private Sub Button2_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Button2.DragDrop

        Try


            If Not e.KeyState = 8 Then

                Dim strTo As String() = Split(strFromLocation, ",")

            End If

        Catch ex As Exception
            MessageBox.Show("picTeamPlayer01_DragDrop -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Same as Button1_MouseDown for Button3.
    ''' </summary>
    Private Sub Button3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button3.MouseDown

        Try


            If Not Me.Button3 Is Nothing Then
                m_MouseIsDown = True
                strFromLocation = "1,99"
            End If

        Catch ex As Exception
            MessageBox.Show("picTeamPlayer01_MouseDown -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Same drag start as Button1, carrying Button3's text.
    ''' </summary>
    Private Sub Button3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button3.MouseMove

        Try

            If m_MouseIsDown Then
                Button3.DoDragDrop(Button3.Text, DragDropEffects.Move)
            End If

            m_MouseIsDown = False

        Catch ex As Exception
            MessageBox.Show("picTeamPlayer01_MouseMove -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Same effect rules as Button1_DragEnter.
    ''' </summary>
    Private Sub Button3_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Button3.DragEnter

        Try

            If e.Data.GetDataPresent(DataFormats.Bitmap) Then
                If e.KeyState = 9 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If

            Else
                e.Effect = DragDropEffects.None
            End If

        Catch ex As Exception
            MessageBox.Show("picTeamPlayer01_DragEnter -" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Same key test and split as Button1_DragDrop.
    ''' </summary>
    Private Sub Button3_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Button3.DragDrop

        Try


            If Not e.KeyState = 8 Then

                Dim strTo As String() = Split(strFromLocation, ",")

            End If

        Catch ex As Exception
            MessageBox.Show("picTeamPlayer01_DragDrop -" & ex.Message)
        End Try

    End Sub

#End Region

End Class
