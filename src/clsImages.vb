Imports System.Runtime.InteropServices
Imports System.Drawing
Imports System.Windows.Forms
Imports System.IO
Imports System.Drawing.Imaging


Public Class clsImages

	#Region "Conversion Functions"

	#Region "Convert images to Byte array"

	Public Shared Function ConvertToByteArray(ByVal value As Bitmap) As Byte()
		Using target As System.IO.MemoryStream = New System.IO.MemoryStream
			' Keeps the bitmap's own encoding, unlike BitmapToByteArray, which always writes PNG. A
			' bitmap made in memory has no encoding of its own and is written as PNG.
			' Exceptions are not caught here.
			value.Save(target, If(value.RawFormat.Equals(ImageFormat.MemoryBmp), ImageFormat.Png, value.RawFormat))
			Return target.ToArray
		End Using
	End Function

	#End Region

	#Region "Convert byte array to image"

	''' <summary>
	''' On failure shows a message box and returns Nothing.
	''' </summary>
	Public Shared Function GetImageFromByteArray(ByVal bytePicture As Byte()) As Image
		Dim imPlayerPhoto As Image
		Dim msPlayerPhoto As MemoryStream

		Try
			msPlayerPhoto = New MemoryStream(bytePicture)
			' The image reads from its stream for as long as it lives, so the stream is only closed
			' when no image was made.
			imPlayerPhoto = Image.FromStream(msPlayerPhoto)
		Catch ex As Exception
			MessageBox.Show("GetImageFromByteArray :" & ex.Message)
		Finally
			If msPlayerPhoto IsNot Nothing AndAlso imPlayerPhoto Is Nothing Then
				msPlayerPhoto.Close()
				msPlayerPhoto.Dispose()
			End If
		End Try
		Return imPlayerPhoto
	End Function

	#End Region

	#Region "Save Image file to byte array"

	''' <summary>
	''' intSize receives the file length in bytes. On any error a message box is shown, and if the
	''' error happens before ReDim the result is Nothing.
	''' </summary>
	Public Shared Function ReadImageToByteArray(ByVal strFileName As String, Optional ByRef intSize As Integer = 0) As Byte()
		Dim myFileStream As System.IO.FileStream = Nothing
		Dim bytData() As Byte
		Dim lngFileSize As Long

		Try
			myFileStream = New System.IO.FileStream(strFileName, FileMode.Open, FileAccess.Read)
			lngFileSize = New FileInfo(strFileName).Length
			' Files of 2 GB or more overflow the Integer here and take the error path.
			intSize = lngFileSize
			Dim nBytes As Long = lngFileSize
			ReDim bytData(nBytes - 1)
			myFileStream.Read(bytData, 0, nBytes)
		Catch ex As Exception
			MessageBox.Show("Error reading image to array :" & ex.Message)
		Finally
			If myFileStream IsNot Nothing Then myFileStream.Close()
		End Try
		Return bytData
	End Function

	#End Region

	#End Region
End Class
