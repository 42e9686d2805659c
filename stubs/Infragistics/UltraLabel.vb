' Stands in for the Infragistics controls: UltraLabel is a Label that shows its Appearance
' (fore/back colour, text alignment, font size), draws its own text clipped to its bounds and
' never treats "&" as a mnemonic.
Namespace Infragistics.Win.Misc

    Public Class UltraLabel
        Inherits Label

        Private m_appearance As Infragistics.Win.Appearance
        Private m_applying As Boolean

        Public Sub New()
            UseMnemonic = False
        End Sub

        Public Property Appearance As Infragistics.Win.Appearance
            Get
                Return m_appearance
            End Get
            Set(value As Infragistics.Win.Appearance)
                m_appearance = value
                ApplyAppearance()
            End Set
        End Property

        ' The designers assign Appearance before Font, so the size is applied again on every font change.
        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            If Not m_applying Then ApplyAppearance()
        End Sub

        ' Mono's Label draws only whole lines, so a line taller than the label would not show at
        ' all: the text is drawn here, clipped to the client area, as the control does.
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            ' ContentAlignment flags: right &H444, centre &H222, bottom &H700, middle &H70.
            Dim a As Integer = CInt(TextAlign)
            Using br As New SolidBrush(ForeColor), sf As New StringFormat()
                sf.HotkeyPrefix = Drawing.Text.HotkeyPrefix.None
                sf.Alignment = If((a And &H444) <> 0, StringAlignment.Far, If((a And &H222) <> 0, StringAlignment.Center, StringAlignment.Near))
                sf.LineAlignment = If((a And &H700) <> 0, StringAlignment.Far, If((a And &H70) <> 0, StringAlignment.Center, StringAlignment.Near))
                e.Graphics.DrawString(Text, Font, br, ClientRectangle, sf)
            End Using
        End Sub

        Private Sub ApplyAppearance()
            Dim ap As Infragistics.Win.Appearance = m_appearance
            If ap Is Nothing Then Return
            m_applying = True
            Try
                If Not ap.ForeColor.IsEmpty Then ForeColor = ap.ForeColor
                If Not ap.BackColor.IsEmpty Then BackColor = ap.BackColor
                TextAlign = ToContentAlignment(ap.TextHAlignAsString, ap.TextVAlignAsString)
                Dim size As Single = ap.FontData.SizeInPoints
                If size > 0 AndAlso Math.Abs(Font.SizeInPoints - size) > 0.01 Then
                    Font = New Font(Font.FontFamily, size, Font.Style, GraphicsUnit.Point)
                End If
            Finally
                m_applying = False
            End Try
        End Sub

        Friend Shared Function ToContentAlignment(h As String, v As String) As ContentAlignment
            Dim col As Integer = 0 ' 0 left, 1 centre, 2 right
            Select Case If(h, "").Trim().ToLowerInvariant()
                Case "center", "centre" : col = 1
                Case "right" : col = 2
            End Select
            Dim row As Integer = 0 ' 0 top, 1 middle, 2 bottom
            Select Case If(v, "").Trim().ToLowerInvariant()
                Case "middle", "center", "centre" : row = 1
                Case "bottom" : row = 2
            End Select
            Dim table As ContentAlignment() = {
                ContentAlignment.TopLeft, ContentAlignment.TopCenter, ContentAlignment.TopRight,
                ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter, ContentAlignment.MiddleRight,
                ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight}
            Return table(row * 3 + col)
        End Function

    End Class

End Namespace
