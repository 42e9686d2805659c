' Clears the images from the PictureBox controls in one of six column containers, chosen by an
' integer code. Afterward it pauses briefly and then processes pending window messages, so the
' emptied boxes can repaint before the caller goes on.
Imports System.Threading

Partial Public Class frmRotationSetup
    Inherits System.Windows.Forms.Form

#Region " Private Methods "

    ''' <summary>
    ''' Codes 99 and 0 through 4 each select one column container. Any other value matches no case
    ''' and goes straight to the pause. Only direct children of the container are checked, so a
    ''' PictureBox nested inside another control keeps its image.
    ''' </summary>
    Private Sub ClearPictureboxes(ByVal intColumn As Integer)
        Select Case intColumn
            Case 99
                For Each ctlPictureBox As Control In Column99.Controls
                    If TypeOf (ctlPictureBox) Is PictureBox Then
                        ' The Nothing check means only boxes that currently hold an image are
                        ' reassigned.
                        If DirectCast(ctlPictureBox, PictureBox).Image IsNot Nothing Then DirectCast(ctlPictureBox, PictureBox).Image = Nothing
                    End If
                Next
            Case 0
                For Each ctlPictureBox As Control In Column0.Controls
                    If TypeOf (ctlPictureBox) Is PictureBox Then
                        If DirectCast(ctlPictureBox, PictureBox).Image IsNot Nothing Then DirectCast(ctlPictureBox, PictureBox).Image = Nothing
                    End If
                Next
            Case 1
                For Each ctlPictureBox As Control In Column1.Controls
                    If TypeOf (ctlPictureBox) Is PictureBox Then
                        If DirectCast(ctlPictureBox, PictureBox).Image IsNot Nothing Then DirectCast(ctlPictureBox, PictureBox).Image = Nothing
                    End If
                Next
            Case 2
                For Each ctlPictureBox As Control In Column2.Controls
                    If TypeOf (ctlPictureBox) Is PictureBox Then
                        If DirectCast(ctlPictureBox, PictureBox).Image IsNot Nothing Then DirectCast(ctlPictureBox, PictureBox).Image = Nothing
                    End If
                Next
            Case 3
                For Each ctlPictureBox As Control In Column3.Controls
                    If TypeOf (ctlPictureBox) Is PictureBox Then
                        If DirectCast(ctlPictureBox, PictureBox).Image IsNot Nothing Then DirectCast(ctlPictureBox, PictureBox).Image = Nothing
                    End If
                Next
            Case 4
                For Each ctlPictureBox As Control In Column4.Controls
                    If TypeOf (ctlPictureBox) Is PictureBox Then
                        If DirectCast(ctlPictureBox, PictureBox).Image IsNot Nothing Then DirectCast(ctlPictureBox, PictureBox).Image = Nothing
                    End If
                Next
        End Select
        ' The pause and DoEvents run on every call, whichever case matched. The calling thread is
        ' blocked for 100 milliseconds first.
        Thread.Sleep(100)
        Application.DoEvents()
    End Sub

#End Region

End Class
