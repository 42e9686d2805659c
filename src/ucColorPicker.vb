' A user control that wraps an owner-drawn combo box and keeps it in step with a chosen Color and
' an "unspecified" flag. The list holds "Unspecified", then every non-system KnownColor, then
' "Custom...". Setting Value or ValueUnspecified reselects the matching entry through
' SelectChosenColor, which raises m_blnIgnoreEvents so the selection handler skips those changes.
' User picks flow the other way: they update the fields and raise Click. The height is pinned to
' the combo box height, and the designer class allows only horizontal resizing and adds a text
' baseline snap line.
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Windows.Forms.Design
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms.Design.Behavior

<Designer(GetType(ucColorPickerDesigner)), DefaultEvent("Click")> _
Public Class ucColorPicker

#Region " Constants "

    ''' <summary>
    ''' Each item reserves this many pixels on its left for the colour swatch, and the text starts
    ''' after it plus BOX_TEXT_MARGIN.
    ''' </summary>
    Private Const COLOR_BOX_WIDTH As Integer = 26
    Private Const COLOR_BOX_MARGIN As Integer = 2
    Private Const BOX_TEXT_MARGIN As Integer = 0

#End Region

#Region " Member variables "

    Private m_cPropValue As Color = Color.Transparent
    Private m_blnPropValueUnspecified As Boolean = True
    ''' <summary>
    ''' True only inside SelectChosenColor, so that its own SelectedIndex changes raise no Click and
    ''' never open the colour dialog.
    ''' </summary>
    Private m_blnIgnoreEvents As Boolean = False

#End Region

#Region " Common Events "

    ''' <summary>
    ''' Raised only from cmbColors_SelectedIndexChanged, after the user has changed the colour
    ''' through the list.
    ''' </summary>
    Public Shadows Event Click As EventHandler

#End Region

#Region " Properties "

    <DefaultValue(GetType(Color), "Transparent")> _
    <Description("The chosen color."), Category("Data"), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible), Browsable(True), EditorBrowsable(EditorBrowsableState.Always)> _
    Public Property Value() As Color
        Get
            Return Me.m_cPropValue
        End Get
        Set(ByVal value As Color)
            ' Setting Value does not clear ValueUnspecified, so while that flag is True the list
            ' stays on "Unspecified".
            Me.m_cPropValue = value
            Me.SelectChosenColor()
        End Set
    End Property
    <Category("Data"), Browsable(True), EditorBrowsable(EditorBrowsableState.Always), DefaultValue(True), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)> _
    Public Property ValueUnspecified() As Boolean
        Get
            Return Me.m_blnPropValueUnspecified
        End Get
        Set(ByVal value As Boolean)
            Me.m_blnPropValueUnspecified = value
            Me.SelectChosenColor()
        End Set
    End Property

#End Region

#Region " Methods "

    Private Sub ucColorPicker_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.PopulateKnownColors()
        Me.SelectChosenColor()
        ' Done after loading, because the combo box height depends on its font and is only final
        ' once it exists.
        Me.Height = Me.cmbColors.Height
    End Sub
    Private Sub PopulateKnownColors()
        ' Define unspecified value
        Me.cmbColors.Items.Add("Unspecified")

        ' Add KnownColors
        For Each val As KnownColor In [Enum].GetValues(GetType(KnownColor))
            Dim cColor As Color = Color.FromKnownColor(val)
            ' System colours are left out. The enum value itself is added rather than a string,
            ' and its ToString gives the name shown in DrawItem.
            If (Not cColor.IsSystemColor) Then Me.cmbColors.Items.Add(val)
        Next
        ' Add custom value
        Me.cmbColors.Items.Add("Custom...")
    End Sub
    Private Sub SelectChosenColor()
        Me.m_blnIgnoreEvents = True
        If (Me.cmbColors.Items.Count = 0) Then
            ' Load has not filled the list yet, and selects the value itself once it has.
        ElseIf (Me.m_blnPropValueUnspecified) Then
            Me.cmbColors.SelectedIndex = 0
        Else
            Me.cmbColors.SelectedIndex = -1 ' To allow the for loop
            For i As Integer = 0 To Me.cmbColors.Items.Count - 1
                If (CStr(Me.cmbColors.Items.Item(i)) <> "Custom..." And CStr(Me.cmbColors.Items.Item(i)) <> "Unspecified") Then
                    Dim cColor As Color = Color.FromKnownColor(Me.cmbColors.Items.Item(i))
                    ' Matching is by ARGB, so the first known colour in enum order wins when
                    ' several share a value. For example, a Value of Cyan selects Aqua, which
                    ' comes earlier.
                    If (cColor.ToArgb() = Me.m_cPropValue.ToArgb()) Then
                        Me.cmbColors.SelectedIndex = i
                        ' The flag must be cleared before the early Return, or every later user
                        ' selection would be ignored.
                        Me.m_blnIgnoreEvents = False
                        Return
                    End If
                End If
            Next
            ' With no match the last entry, "Custom...", is selected, and DrawItem paints its
            ' swatch with m_cPropValue.
            Me.cmbColors.SelectedIndex = Me.cmbColors.Items.Count - 1
        End If
        Me.m_blnIgnoreEvents = False
    End Sub
    Private Sub cmbColors_DrawItem(ByVal sender As Object, ByVal e As DrawItemEventArgs) Handles cmbColors.DrawItem
        ' Index is -1 when the combo box draws with nothing selected, and then nothing is painted.
        If (e.Index <> -1) Then    ' Nothing selected
            e.DrawBackground()
            If (CStr(Me.cmbColors.Items.Item(e.Index)) <> "Unspecified") Then
                ' Draw rectangle
                Dim cColor As Color
                If (CStr(Me.cmbColors.Items.Item(e.Index)) = "Custom...") Then
                    cColor = Me.m_cPropValue
                Else
                    cColor = Color.FromKnownColor(Me.cmbColors.Items.Item(e.Index))
                End If
                Using pBorder As New Pen(Color.Black)
                    Using bBrush As New SolidBrush(cColor)
                        ' With margin 2 and box width 26, the border starts at X+2 with width 21,
                        ' covering pixels X+2 to X+23. The fill starts at X+3 with width 20, so it
                        ' sits inside the border.
                        e.Graphics.FillRectangle(bBrush, New Rectangle((e.Bounds.X + COLOR_BOX_MARGIN + 1), (e.Bounds.Y + COLOR_BOX_MARGIN + 1), (COLOR_BOX_WIDTH - 2 * COLOR_BOX_MARGIN - 2), (e.Bounds.Height - 2 * COLOR_BOX_MARGIN - 1)))
                        e.Graphics.DrawRectangle(pBorder, New Rectangle((e.Bounds.X + COLOR_BOX_MARGIN), (e.Bounds.Y + COLOR_BOX_MARGIN), (COLOR_BOX_WIDTH - 2 * COLOR_BOX_MARGIN - 1), (e.Bounds.Height - 2 * COLOR_BOX_MARGIN - 1)))
                    End Using
                End Using
            End If
            ' Draw the text
            Using sFormat As StringFormat = New StringFormat(StringFormatFlags.NoWrap Or StringFormatFlags.LineLimit)
                sFormat.Alignment = StringAlignment.Near
                sFormat.LineAlignment = StringAlignment.Center
                sFormat.Trimming = StringTrimming.EllipsisCharacter
                Using bFore As SolidBrush = New SolidBrush(e.ForeColor)
                    ' The text always starts at COLOR_BOX_WIDTH, even for "Unspecified", which has
                    ' no swatch, so the names line up across rows.
                    e.Graphics.DrawString(Me.cmbColors.Items(e.Index).ToString(), e.Font, bFore, New RectangleF((e.Bounds.X + COLOR_BOX_WIDTH + BOX_TEXT_MARGIN), e.Bounds.Y, (e.Bounds.Width - COLOR_BOX_WIDTH - BOX_TEXT_MARGIN), e.Bounds.Height), sFormat)
                End Using
            End Using
            e.DrawFocusRectangle()
        End If
    End Sub
    Private Sub cmbColors_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbColors.SelectedIndexChanged
        ' A negative index, meaning nothing selected, is skipped along with changes made while
        ' events are ignored.
        If (Me.cmbColors.SelectedIndex >= 0 And Not (Me.m_blnIgnoreEvents)) Then
            If (CStr(Me.cmbColors.SelectedItem) = "Custom...") Then
                Using cd As New ColorDialog()
                    cd.Color = Me.m_cPropValue
                    ' Cancelling leaves Value and ValueUnspecified as they were, reselects their
                    ' entry, and Click is not raised.
                    If (cd.ShowDialog() = DialogResult.OK) Then
                        ' The list stays on "Custom...", now showing the picked colour, even if
                        ' that colour equals a known one. SelectChosenColor is not called here.
                        Me.m_blnPropValueUnspecified = False
                        Me.m_cPropValue = cd.Color
                        RaiseEvent Click(Me, EventArgs.Empty)
                    Else
                        Me.SelectChosenColor()
                    End If
                End Using
            ElseIf (CStr(Me.cmbColors.SelectedItem) = "Unspecified") Then
                Me.m_blnPropValueUnspecified = True
                ' Going back to Unspecified also resets Value to Transparent, its declared
                ' default.
                Me.m_cPropValue = Color.Transparent
                RaiseEvent Click(Me, EventArgs.Empty)
            Else
                Me.m_blnPropValueUnspecified = False
                Me.m_cPropValue = Color.FromKnownColor(Me.cmbColors.SelectedItem)
                RaiseEvent Click(Me, EventArgs.Empty)
            End If
        End If
    End Sub
    Protected Overrides Sub OnResize(ByVal e As EventArgs)
        MyBase.OnResize(e)
        Me.Height = Me.cmbColors.Height
    End Sub
    Protected Overrides Sub OnFontChanged(ByVal e As EventArgs)
        MyBase.OnFontChanged(e)
        Me.Height = Me.cmbColors.Height
    End Sub
    Protected Overrides Sub SetBoundsCore(ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal specified As BoundsSpecified)
        ' The requested height is always replaced by the combo box height. OnResize and
        ' OnFontChanged reapply it after layout or font changes.
        MyBase.SetBoundsCore(x, y, width, Me.cmbColors.Height, specified)
    End Sub

#End Region

End Class

Public Class ucColorPickerDesigner
    Inherits ControlDesigner

    Public Sub New()
        MyBase.New()
        MyBase.AutoResizeHandles = True
    End Sub

    Public Overrides ReadOnly Property SelectionRules() As System.Windows.Forms.Design.SelectionRules
        Get
            ' Top and bottom sizing are left out, so the designer shows only horizontal resize
            ' handles.
            Return System.Windows.Forms.Design.SelectionRules.LeftSizeable Or System.Windows.Forms.Design.SelectionRules.Moveable Or System.Windows.Forms.Design.SelectionRules.RightSizeable Or System.Windows.Forms.Design.SelectionRules.Visible
        End Get
    End Property

    Public Overrides ReadOnly Property SnapLines() As System.Collections.IList
        Get
            If (TypeOf (MyBase.Control) Is ucColorPicker) Then
                Dim oBase As ucColorPicker = MyBase.Control
                Dim iHeight As Integer = CInt(oBase.Font.Size)
                ' Places the baseline below the vertically centred text. For a font of Size 8.25
                ' (iHeight 8) and a combo box 21 pixels high, (21-8)/2+8+1 = 15.5, which CInt
                ' rounds to 16.
                Dim iTextTop As Integer = CInt(((oBase.cmbColors.Height - iHeight) / 2) + iHeight + 1)
                Dim lstSnapLines As IList = MyBase.SnapLines
                lstSnapLines.Add(New SnapLine(SnapLineType.Baseline, iTextTop))
                Return lstSnapLines
            Else
                Return MyBase.SnapLines
            End If
        End Get
    End Property

End Class
