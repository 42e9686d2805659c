' Draws custom visuals on a Graphics canvas: bevelled borders and boxes, plain or outlined text
' rendered as glyph paths, gradient-filled round lights, and segment-style digits. Bevel colours
' come from AdjustColorBrightness, which lightens one side and darkens the other. DrawBevelBox
' paints the border first and then fills the area inside it. Digits pass from string to character
' index, then to a segment mask, then to polygons filled as one path. Each routine sets the canvas
' SmoothingMode and leaves it changed for later drawing on the same Graphics.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Drawing.Drawing2D

Module modGraphics

	''' <summary>
	''' Adds the same amount to red, green and blue, clamps each to 0..255 and keeps alpha. For
	''' example, (200, 250, 10) with +20 gives (220, 255, 30), and with -30 gives (170, 220, 0).
	''' </summary>
	Friend Function AdjustColorBrightness(ByVal cColor As Color, ByVal intBrightnessModifier As Integer) As Color
		Dim intArgb As Int32 = cColor.ToArgb()
		Dim intBlue, intGreen, intRed, intAlpha As Int32
		' ToArgb is negative when alpha is 128 or more, and >> on Int32 copies the sign bit. Each
		' channel is therefore masked with 255 after shifting.
		intBlue = intArgb And 255
		intGreen = (intArgb >> 8) And 255
		intRed = (intArgb >> 16) And 255
		intAlpha = (intArgb >> 24) And 255

		intBlue = Math.Max(Math.Min(intBlue + intBrightnessModifier, 255), 0)
		intGreen = Math.Max(Math.Min(intGreen + intBrightnessModifier, 255), 0)
		intRed = Math.Max(Math.Min(intRed + intBrightnessModifier, 255), 0)
		intArgb = intBlue Or intGreen << 8 Or intRed << 16 Or intAlpha << 24
		Return Color.FromArgb(intArgb)
	End Function

	''' <summary>
	''' Draws intWidth nested one-pixel outlines inside rRect. Top and left use a gradient lightened
	''' by intBrightnessModifier, and right and bottom use one darkened by it. A positive modifier
	''' looks raised and a negative one looks sunken.
	''' </summary>
	Friend Sub DrawBorder(ByVal gCanvas As Graphics, ByVal rRect As Rectangle, ByVal intWidth As Integer, ByVal cBackColorTop As Color, ByVal cBackColorBottom As Color, ByVal intBrightnessModifier As Integer, ByVal intControlHeight As Integer)
		' Antialiasing is turned off so each line lands on whole pixels and the nested outlines do
		' not blur together.
		gCanvas.SmoothingMode = SmoothingMode.None
		Dim intWidthCounter As Integer
		Dim brushTop, brushBottom As Brush
		Dim penTop, penBottom As Pen
		Dim ptTopLeft, ptTopRight, ptBottomRight, ptBottomLeft As Point
		' The gradient runs from y = 0 to intControlHeight in canvas coordinates, not across
		' rRect, so the shade at a point depends on its height in the control.
		brushTop = New LinearGradientBrush(New Point(0, 0), New Point(0, intControlHeight), AdjustColorBrightness(cBackColorTop, intBrightnessModifier), AdjustColorBrightness(cBackColorBottom, intBrightnessModifier))
		Try
			brushBottom = New LinearGradientBrush(New Point(0, 0), New Point(0, intControlHeight), AdjustColorBrightness(cBackColorTop, -intBrightnessModifier), AdjustColorBrightness(cBackColorBottom, -intBrightnessModifier))
			Try
				penTop = New Pen(brushTop)
				Try
					penBottom = New Pen(brushBottom)
					Try
						For intWidthCounter = 0 To intWidth - 1
							ptTopLeft = New Point(rRect.Left + intWidthCounter, rRect.Top + intWidthCounter)
							' Right and Bottom lie one pixel past the rectangle, which is why -1
							' is used. Each step of intWidthCounter moves every corner one pixel
							' inward.
							ptTopRight = New Point(rRect.Right - 1 - intWidthCounter, rRect.Top + intWidthCounter)
							ptBottomRight = New Point(rRect.Right - 1 - intWidthCounter, rRect.Bottom - 1 - intWidthCounter)
							ptBottomLeft = New Point(rRect.Left + intWidthCounter, rRect.Bottom - 1 - intWidthCounter)
							gCanvas.DrawLine(penTop, ptTopLeft, ptTopRight)
							gCanvas.DrawLine(penBottom, ptTopRight, ptBottomRight)
							gCanvas.DrawLine(penBottom, ptBottomRight, ptBottomLeft)
							gCanvas.DrawLine(penTop, ptBottomLeft, ptTopLeft)
						Next
					Finally
						If penBottom IsNot Nothing Then penBottom.Dispose()
					End Try
				Finally
					If penTop IsNot Nothing Then penTop.Dispose()
				End Try
			Finally
				If brushBottom IsNot Nothing Then brushBottom.Dispose()
			End Try
		Finally
			If brushTop IsNot Nothing Then brushTop.Dispose()
		End Try
	End Sub

	Friend Sub DrawText(ByVal gCanvas As Graphics, ByVal rRect As Rectangle, ByVal strText As String, ByVal saHAlignment As StringAlignment, ByVal saVAlignment As StringAlignment, ByVal fFont As Font, ByVal cTextColor As Color)
		gCanvas.SmoothingMode = SmoothingMode.HighQuality
		Using gpTextPath As New GraphicsPath
			Using brush As New SolidBrush(cTextColor)
				Using sf As New StringFormat
					sf.Alignment = saHAlignment
					sf.LineAlignment = saVAlignment
					sf.Trimming = StringTrimming.EllipsisCharacter
					sf.FormatFlags = StringFormatFlags.NoWrap
					' The em size must be in device units: points / 72 * DpiX, so a 12 pt font at
					' 96 DPI becomes 16 px. NoWrap with EllipsisCharacter keeps the text on one
					' line and trims it with an ellipsis when it is wider than rRect.
					gpTextPath.AddString(strText, fFont.FontFamily, fFont.Style, (fFont.SizeInPoints / 72) * gCanvas.DpiX, rRect, sf)
					gCanvas.FillPath(brush, gpTextPath)
				End Using
			End Using
		End Using
	End Sub


	Friend Sub DrawOutlinedText(ByVal gCanvas As Graphics, ByVal rRect As Rectangle, ByVal strText As String, ByVal saHAlignment As StringAlignment, ByVal saVAlignment As StringAlignment, ByVal fFont As Font, ByVal cTextColor As Color, ByVal cOutlineColor As Color, ByVal intOutlineWidth As Integer)
		gCanvas.SmoothingMode = SmoothingMode.HighQuality
		Using gpTextPath As New GraphicsPath
			Using fBrush As New SolidBrush(cTextColor)
				' The pen is centred on the glyph outline, and the fill drawn afterwards covers
				' its inner half. Doubling the width therefore leaves about intOutlineWidth
				' visible outside the letters.
				Using pOutline As New Pen(cOutlineColor, intOutlineWidth * 2)
					' Round joins stop the thick stroke from spiking out at sharp glyph corners.
					pOutline.LineJoin = Drawing2D.LineJoin.Round
					Using sf As New StringFormat
						sf.Alignment = saHAlignment
						sf.LineAlignment = saVAlignment
						sf.Trimming = StringTrimming.EllipsisCharacter
						sf.FormatFlags = StringFormatFlags.NoWrap
						gpTextPath.AddString(strText, fFont.FontFamily, fFont.Style, (fFont.SizeInPoints / 72) * gCanvas.DpiX, rRect, sf)
						' The stroke must come before the fill, or the inner half of the outline
						' would be painted over the letters.
						gCanvas.DrawPath(pOutline, gpTextPath)
						gCanvas.FillPath(fBrush, gpTextPath)
					End Using
				End Using
			End Using
		End Using
	End Sub

	''' <summary>
	''' rRect is ByRef, so after the call the caller's rectangle is shrunk by intBorderWidth on
	''' every side to the area inside the border. For example, 100x40 at (0, 0) with width 2 becomes
	''' 96x36 at (2, 2).
	''' </summary>
	Friend Sub DrawBevelBox(ByVal gCanvas As Graphics, ByRef rRect As Rectangle, ByVal intBorderWidth As Integer, ByVal cBackColorTop As Color, ByVal cBackColorBottom As Color, ByVal intBorderBrightnessModifier As Integer, ByVal intControlHeight As Integer)
		DrawBorder(gCanvas, rRect, intBorderWidth, cBackColorTop, cBackColorBottom, intBorderBrightnessModifier, intControlHeight)
		' The fill uses the unmodified colours over the same 0..intControlHeight span as the
		' border. This places the face between the lightened and darkened edges.
		Dim brsBackground As Brush = New LinearGradientBrush(New Point(0, 0), New Point(0, intControlHeight), cBackColorTop, cBackColorBottom)
		Try
			rRect.Inflate(-intBorderWidth, -intBorderWidth)
			gCanvas.FillRectangle(brsBackground, rRect)
		Finally
			If brsBackground IsNot Nothing Then brsBackground.Dispose()
		End Try
	End Sub

	Friend Sub DrawLight(ByVal gCanvas As Graphics, ByVal rRect As Rectangle, ByVal intBorderWidth As Integer, ByVal cColorTop As Color, ByVal cColorBottom As Color, ByVal cColorBorder As Color)
		' Width and height are reduced by one so the ellipse ends on the last pixel column and row
		' of rRect rather than one pixel past them.
		Dim gepBorderRect As New RectangleF(rRect.X, rRect.Y, rRect.Width - 1, rRect.Height - 1)
		Dim gepClientRect As New RectangleF(rRect.X, rRect.Y, rRect.Width - 1, rRect.Height - 1)
		gCanvas.SmoothingMode = SmoothingMode.HighQuality
		Using brClientBrush As Brush = New LinearGradientBrush(New Point(0, 0), New Point(0, rRect.Height), cColorTop, cColorBottom)
			Using pBorder As New Pen(cColorBorder, intBorderWidth)
				gCanvas.FillEllipse(brClientBrush, gepClientRect)
				gCanvas.DrawEllipse(pBorder, gepBorderRect)
			End Using
		End Using
	End Sub

	Friend Sub DrawDigitalString(ByVal gCanvas As Graphics, ByVal pPoint As PointF, ByVal sSize As SizeF, ByVal sngKerning As Single, ByVal cColor As Color, ByVal strText As String)
		' Position in this list is the index passed to DrawDigitalDigit: digits map to their own
		' value, ':' maps to 10 and '-' maps to 11.
		Dim liValid As New List(Of Char)(New Char() {"0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c, ":"c, "-"c})
		Dim cSign As Char
		Dim bBrush As New SolidBrush(cColor)
		Dim intCharacter As Integer

		Try
			For intCharacter = 0 To strText.Length - 1
				cSign = strText(intCharacter)
				' Characters outside the list draw nothing but still take up a cell, so a space
				' leaves a gap one digit wide.
				If liValid.Contains(cSign) Then DrawDigitalDigit(gCanvas, pPoint, sSize, bBrush, liValid.IndexOf(cSign))
				' pPoint is a copy, so moving it leaves the caller's point unchanged. With width
				' 10 and kerning 2, cells start at X, X + 12 and X + 24.
				pPoint.X += sSize.Width + sngKerning
			Next
		Finally
			If bBrush IsNot Nothing Then bBrush.Dispose()
		End Try
	End Sub

	''' <summary>
	''' Maps an index from DrawDigitalString to a segment mask in the bit layout listed below. An
	''' index outside 0..11 draws nothing.
	''' </summary>
	Friend Sub DrawDigitalDigit(ByVal gCanvas As Graphics, ByVal pPoint As PointF, ByVal sSize As SizeF, ByVal bBrush As Brush, ByVal intDigit As Integer)
		Select Case intDigit
			Case 0
				DrawDigitalSegments(gCanvas, pPoint, sSize, bBrush, &H77)
			Case 1
				DrawDigitalSegments(gCanvas, pPoint, sSize, bBrush, &H24)
			Case 2
				DrawDigitalSegments(gCanvas, pPoint, sSize, bBrush, &H5D)
			Case 3
				DrawDigitalSegments(gCanvas, pPoint, sSize, bBrush, &H6D)
			Case 4
				DrawDigitalSegments(gCanvas, pPoint, sSize, bBrush, &H2E)
			Case 5
				DrawDigitalSegments(gCanvas, pPoint, sSize, bBrush, &H6B)
			Case 6
				DrawDigitalSegments(gCanvas, pPoint, sSize, bBrush, &H7B)
			Case 7
				DrawDigitalSegments(gCanvas, pPoint, sSize, bBrush, &H25)
			Case 8
				DrawDigitalSegments(gCanvas, pPoint, sSize, bBrush, &H7F)
			Case 9
				DrawDigitalSegments(gCanvas, pPoint, sSize, bBrush, &H6F)
			Case 10
				' The colon uses only the dot bit, which draws two small ellipses, one above the
				' middle and one below it.
				DrawDigitalSegments(gCanvas, pPoint, sSize, bBrush, &H80)
			Case 11
				DrawDigitalSegments(gCanvas, pPoint, sSize, bBrush, &H8)
		End Select
	End Sub
	'bit 1 - top
	'bit 2 - top left
	'bit 4 - top right
	'bit 8 - middle
	'bit 10 - bottom left
	'bit 20 - bottom right
	'bit 40 - Bottom
	'bit 80 - Dot
	Friend Sub DrawDigitalSegments(ByVal gCanvas As Graphics, ByVal pPoint As PointF, ByVal sSize As SizeF, ByVal bBrush As Brush, ByVal intSegments As Integer)
		Dim gpPath As New GraphicsPath
		Try
			' Each vertex is a fraction of sSize offset by pPoint, so the digit scales to any cell
			' size. A nonzero And result counts as True.
			If (intSegments And &H1) Then gpPath.AddPolygon(New PointF() {New PointF(0.034482758620689655 * sSize.Width + pPoint.X, 0 * sSize.Height + pPoint.Y), New PointF(0.9655172413793104 * sSize.Width + pPoint.X, 0 * sSize.Height + pPoint.Y), New PointF(0.896551724137931 * sSize.Width + pPoint.X, 0.034482758620689655 * sSize.Height + pPoint.Y), New PointF(0.10344827586206896 * sSize.Width + pPoint.X, 0.034482758620689655 * sSize.Height + pPoint.Y)})
			If (intSegments And &H2) Then gpPath.AddPolygon(New PointF() {New PointF(0 * sSize.Width + pPoint.X, 0.017241379310344827 * sSize.Height + pPoint.Y), New PointF(0 * sSize.Width + pPoint.X, 0.4827586206896552 * sSize.Height + pPoint.Y), New PointF(0.06896551724137931 * sSize.Width + pPoint.X, 0.4482758620689655 * sSize.Height + pPoint.Y), New PointF(0.06896551724137931 * sSize.Width + pPoint.X, 0.05172413793103448 * sSize.Height + pPoint.Y)})
			If (intSegments And &H4) Then gpPath.AddPolygon(New PointF() {New PointF(1 * sSize.Width + pPoint.X, 0.017241379310344827 * sSize.Height + pPoint.Y), New PointF(1 * sSize.Width + pPoint.X, 0.4827586206896552 * sSize.Height + pPoint.Y), New PointF(0.9310344827586207 * sSize.Width + pPoint.X, 0.4482758620689655 * sSize.Height + pPoint.Y), New PointF(0.9310344827586207 * sSize.Width + pPoint.X, 0.05172413793103448 * sSize.Height + pPoint.Y)})
			If (intSegments And &H8) Then gpPath.AddPolygon(New PointF() {New PointF(0.034482758620689655 * sSize.Width + pPoint.X, 0.5 * sSize.Height + pPoint.Y), New PointF(0.06896551724137931 * sSize.Width + pPoint.X, 0.4827586206896552 * sSize.Height + pPoint.Y), New PointF(0.9310344827586207 * sSize.Width + pPoint.X, 0.4827586206896552 * sSize.Height + pPoint.Y), New PointF(0.9655172413793104 * sSize.Width + pPoint.X, 0.5 * sSize.Height + pPoint.Y), New PointF(0.9310344827586207 * sSize.Width + pPoint.X, 0.5172413793103449 * sSize.Height + pPoint.Y), New PointF(0.06896551724137931 * sSize.Width + pPoint.X, 0.5172413793103449 * sSize.Height + pPoint.Y)})
			If (intSegments And &H10) Then gpPath.AddPolygon(New PointF() {New PointF(0 * sSize.Width + pPoint.X, 0.9827586206896551 * sSize.Height + pPoint.Y), New PointF(0 * sSize.Width + pPoint.X, 0.5172413793103449 * sSize.Height + pPoint.Y), New PointF(0.06896551724137931 * sSize.Width + pPoint.X, 0.5517241379310345 * sSize.Height + pPoint.Y), New PointF(0.06896551724137931 * sSize.Width + pPoint.X, 0.9482758620689655 * sSize.Height + pPoint.Y)})
			If (intSegments And &H20) Then gpPath.AddPolygon(New PointF() {New PointF(1 * sSize.Width + pPoint.X, 0.9827586206896551 * sSize.Height + pPoint.Y), New PointF(1 * sSize.Width + pPoint.X, 0.5172413793103449 * sSize.Height + pPoint.Y), New PointF(0.9310344827586207 * sSize.Width + pPoint.X, 0.5517241379310345 * sSize.Height + pPoint.Y), New PointF(0.9310344827586207 * sSize.Width + pPoint.X, 0.9482758620689655 * sSize.Height + pPoint.Y)})
			If (intSegments And &H40) Then gpPath.AddPolygon(New PointF() {New PointF(0.034482758620689655 * sSize.Width + pPoint.X, 1 * sSize.Height + pPoint.Y), New PointF(0.9655172413793104 * sSize.Width + pPoint.X, 1 * sSize.Height + pPoint.Y), New PointF(0.896551724137931 * sSize.Width + pPoint.X, 0.9655172413793104 * sSize.Height + pPoint.Y), New PointF(0.10344827586206896 * sSize.Width + pPoint.X, 0.9655172413793104 * sSize.Height + pPoint.Y)})
			' A single-line If applies to every statement after Then. Both ellipses after the
			' colon separator are therefore added only when bit &H80 is set.
			If (intSegments And &H80) Then gpPath.AddEllipse(New RectangleF(0.41379310344827586 * sSize.Width + pPoint.X, 0.20689655172413793 * sSize.Height + pPoint.Y, 0.1724137931034483 * sSize.Width, 0.08620689655172414 * sSize.Height)) : gpPath.AddEllipse(New RectangleF(0.41379310344827586 * sSize.Width + pPoint.X, 0.7068965517241379 * sSize.Height + pPoint.Y, 0.1724137931034483 * sSize.Width, 0.08620689655172414 * sSize.Height))
			gCanvas.SmoothingMode = SmoothingMode.HighQuality
			' All lit segments were collected into one path, so the whole digit is filled in this
			' single call.
			gCanvas.FillPath(bBrush, gpPath)
		Finally
			If gpPath IsNot Nothing Then gpPath.Dispose()
		End Try
	End Sub

End Module
