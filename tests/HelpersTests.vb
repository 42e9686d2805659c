Imports System.IO
Imports System.Drawing.Imaging

''' <summary>
''' The picture rules of clsHelpers, clsImages and modGraphics that the tiles, logos and
''' guernseys rest on.
''' </summary>
Public Class HelpersTests

    <Fact>
    Public Sub ResizeBitmap_KeepsAspectRatioAndCentres()
        Using bmpWide As New Bitmap(200, 100)
            Using g As Graphics = Graphics.FromImage(bmpWide)
                g.Clear(Color.Red)
            End Using
            Using bmpResized As Bitmap = clsHelpers.ResizeBitmap(bmpWide, 100, 100)
                Assert.Equal(New Size(100, 100), bmpResized.Size)
                ' Drawn at 100x50 with a Y offset of 25: transparent bands above and below.
                Assert.Equal(0, bmpResized.GetPixel(50, 10).A)
                Assert.Equal(0, bmpResized.GetPixel(50, 90).A)
                Assert.Equal(Color.Red.ToArgb(), bmpResized.GetPixel(50, 50).ToArgb())
            End Using
        End Using
        ' A picture with indexed colours, such as a GIF logo, is resized too.
        Using bmpIndexed As New Bitmap(20, 10, PixelFormat.Format8bppIndexed)
            Using bmpResized As Bitmap = clsHelpers.ResizeBitmap(bmpIndexed, 10, 10)
                Assert.Equal(New Size(10, 10), bmpResized.Size)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ByteArray_RoundTripAndBadBytes()
        Using bmp As New Bitmap(3, 2)
            bmp.SetPixel(2, 1, Color.Blue)
            Dim abyt() As Byte = clsHelpers.BitmapToByteArray(bmp)
            Using bmpBack As Bitmap = clsHelpers.ByteArrayToBitmap(abyt)
                Assert.Equal(bmp.Size, bmpBack.Size)
                Assert.Equal(Color.Blue.ToArgb(), bmpBack.GetPixel(2, 1).ToArgb())
            End Using
        End Using
        Assert.Null(clsHelpers.BitmapToByteArray(Nothing))
        Assert.Null(clsHelpers.ByteArrayToBitmap(New Byte() {1, 2, 3}))
    End Sub

    <Fact>
    Public Sub AdjustColorBrightness_ClampsEachChannelAndKeepsAlpha()
        Dim c As Color = Color.FromArgb(200, 200, 100, 10)
        Assert.Equal(Color.FromArgb(200, 255, 180, 90).ToArgb(), AdjustColorBrightness(c, 80).ToArgb())
        Assert.Equal(Color.FromArgb(200, 180, 80, 0).ToArgb(), AdjustColorBrightness(c, -20).ToArgb())
    End Sub

    <Fact>
    Public Sub Images_FileToBytesToImage()
        Dim strFile As String = Path.GetTempFileName()
        Try
            Using bmp As New Bitmap(4, 3)
                bmp.Save(strFile, ImageFormat.Bmp)
            End Using
            Dim intSize As Integer
            Dim abyt() As Byte
            ' The file is read even while another program has it open for reading.
            Using fsOther As New FileStream(strFile, FileMode.Open, FileAccess.Read, FileShare.Read), watcher As New MessageBoxWatcher
                abyt = clsImages.ReadImageToByteArray(strFile, intSize)
                Assert.Equal(0, watcher.Count)
            End Using
            Assert.Equal(CInt(New FileInfo(strFile).Length), intSize)
            Assert.Equal(intSize, abyt.Length)
            Using img As Image = clsImages.GetImageFromByteArray(abyt)
                Assert.Equal(New Size(4, 3), img.Size)
                ' ConvertToByteArray keeps the bitmap's own encoding, here BMP ("BM").
                Dim abytAgain() As Byte = clsImages.ConvertToByteArray(CType(img, Bitmap))
                Assert.Equal(AscW("B"c), CInt(abytAgain(0)))
                Assert.Equal(AscW("M"c), CInt(abytAgain(1)))
            End Using
        Finally
            File.Delete(strFile)
        End Try
    End Sub

End Class
