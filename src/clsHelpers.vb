' Converts bitmaps to and from byte arrays, scales a bitmap into a new size while keeping its
' aspect ratio, and stamps a player number and name onto a copy of a guernsey image. The methods
' are Shared and keep no state, and each returns a new bitmap or array without changing its input.
' The guernsey text is drawn through DrawOutlinedText in modGraphics. The two conversion methods
' return Nothing on failure instead of throwing.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports System.IO
Imports System.Drawing.Imaging

Public Class clsHelpers

    ''' <summary>
    ''' Convert a bytearray to a bitmap
    ''' </summary>
    Public Shared Function ByteArrayToBitmap(ByVal abytData() As Byte) As Bitmap
        Dim bmpBitmap As Bitmap

        Try
            Using msData As New MemoryStream(abytData)
                ' Copying into a new Bitmap detaches the result from the stream that the Using
                ' block closes. Null or undecodable data is caught and returns Nothing.
                bmpBitmap = New Bitmap(Bitmap.FromStream(msData))
            End Using
        Catch ex As Exception
            bmpBitmap = Nothing
        End Try

        Return bmpBitmap
    End Function

    ''' <summary>
    ''' Converts a bitmap to a byte array
    ''' </summary>
    Public Shared Function BitmapToByteArray(ByVal bmpBitmap As Bitmap) As Byte()
        Dim abytData() As Byte
        Try
            If Not bmpBitmap Is Nothing Then
                Using msData As New MemoryStream
                    bmpBitmap.Save(msData, ImageFormat.Png)
                    ReDim abytData(msData.Length - 1)
                    ' GetBuffer returns the stream's whole internal buffer, which can be longer
                    ' than the data, so only Length bytes are copied.
                    Array.Copy(msData.GetBuffer, abytData, msData.Length)
                End Using
            Else
                abytData = Nothing
            End If

        Catch ex As Exception
            Return Nothing
        End Try

        Return abytData
    End Function

    Public Shared Function ResizeBitmap(ByVal bmpInput As Bitmap, ByVal intNewWidth As Integer, ByVal intNewHeight As Integer) As Bitmap

        ' This is the scale factor that fits the whole image inside the target. For 200x100 into
        ' 100x100 it is Min(0.5, 1) = 0.5, so the image is drawn at 100x50.
        Dim Multiplier As Single = Math.Min(intNewWidth / bmpInput.Width, intNewHeight / bmpInput.Height)
        ' This centres the scaled image. In that example the X offset is 0 and the Y offset is
        ' (100 - 50) / 2 = 25, leaving transparent bands above and below.
        Dim ResizeOffsetX As Integer = (intNewWidth - bmpInput.Width * Multiplier) / 2
        Dim ResizeOffsetY As Integer = (intNewHeight - bmpInput.Height * Multiplier) / 2

        Dim Resized As New Bitmap(intNewWidth, intNewHeight, Imaging.PixelFormat.Format32bppArgb)

        Using r As Graphics = Graphics.FromImage(Resized)
            r.Clear(Color.Transparent)
            r.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.HighQuality
            r.CompositingQuality = System.Drawing.Drawing2D.CompositingQuality.HighQuality
            r.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
            r.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.HighQuality
            r.DrawImage(bmpInput, New Rectangle(ResizeOffsetX, ResizeOffsetY, bmpInput.Width * Multiplier, bmpInput.Height * Multiplier))
        End Using

        Return Resized

    End Function

    Public Shared Function BuildGuernsey(bmpGuernsey As Bitmap, strPlayerNum As String, strPlayerName As String) As Bitmap

        Dim bmpReturnValue As Bitmap = Nothing
        Dim intNumberSize, intNameSize As Integer

        If Not bmpGuernsey Is Nothing Then
            bmpReturnValue = New Bitmap(bmpGuernsey)
            ' Text sizes follow the image height. For a 200-pixel-high image the number is 60 px
            ' from y = 42 and the name is 12 px from y = 102, with outline widths 3 and 1 (0.6
            ' rounded when passed as Integer).
            intNumberSize = (bmpGuernsey.Height * 0.3)
            intNameSize = (bmpGuernsey.Height * 0.06)

            Using g As Graphics = Graphics.FromImage(bmpReturnValue)

                Dim rText As New Rectangle(0, intNumberSize * 0.7, bmpReturnValue.Width, bmpReturnValue.Height - (intNumberSize * 0.7))
                Using fBigFont As Font = New Font(FontFamily.GenericSansSerif, intNumberSize, GraphicsUnit.Pixel)
                    DrawOutlinedText(g, rText, strPlayerNum, StringAlignment.Center, StringAlignment.Near, fBigFont, Color.White, Color.Black, intNumberSize / 20)
                End Using
                rText = New Rectangle(0, intNumberSize * 1.7, bmpReturnValue.Width, bmpReturnValue.Height - (intNumberSize * 1.7))
                Using fNameFont As Font = New Font(FontFamily.GenericSansSerif, intNameSize, GraphicsUnit.Pixel)
                    DrawOutlinedText(g, rText, strPlayerName, StringAlignment.Center, StringAlignment.Near, fNameFont, Color.White, Color.Black, intNameSize / 20)
                End Using

            End Using
        End If
        Return bmpReturnValue
    End Function

End Class
