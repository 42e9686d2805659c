#Region "Imports"
'**********************
'*** IMPORTS 
'**********************
Imports System.Drawing.Drawing2D
Imports System.ComponentModel
Imports System.Windows.Forms.VisualStyles
#End Region

''' <summary>
''' Draws a player tile for a match-up display: a beveled box holding the jersey number and player
''' name, plus an optional second box on the right holding the bench count. Each appearance or data
''' property setter stores its value, raises a dirty flag and calls Invalidate. OnPaint then redraws
''' the whole image into an off-screen buffer only while that flag is set, and copies the buffer to
''' the screen on every paint. The buffer is created lazily by whichever of Load, OnResize or
''' OnPaint runs first, and OnResize keeps it matched to the client size. Background erasing is
''' suppressed because the drawn boxes span the client area.
''' </summary>
Public Class ucMatchUpPlayer

#Region "Member Variables"
    '**********************
    '*** MEMBER VARIABLES
    '**********************

    '*** CONTROL MEMBER VARIABLES
    Private m_strPropJerseyNumber As String = "00"
    Private m_intPropBenchCount As Integer = 0
    Private m_strPropPlayerName As String = ""
    Private m_blnPropDisplayBenchCount As Boolean = True

    ''' <summary>
    ''' These initial values must agree with the DefaultValue attributes on the matching properties,
    ''' or the designer treats them as changed values and serializes them.
    ''' </summary>
    Private m_cPropBackColor As Color = Color.Blue
    Private m_cPropBackColor2 As Color = Color.DarkBlue
    Private m_intPropBorderBrightness As Integer = 64
    Private m_intPropBorderWidth As Integer = 3
    Private m_cPropForeColor As Color = Color.White
    Private m_cPropForeColorOutline As Color = Color.Transparent
    Private m_intPropForeOutlineWidth As Integer = 3

    ''' <summary>
    ''' Dirty flag: True means the buffer no longer matches the property values and DrawControl must
    ''' rebuild it before the next Flip; only OnPaint clears it.
    ''' </summary>
    Private m_blnInvalidated As Boolean = False
    ''' <summary>
    ''' Off-screen image sized to the client area; stays Nothing until Load, OnResize or OnPaint
    ''' creates it.
    ''' </summary>
    Private m_dbBackBuffer As clsDoubleBuffer
#End Region

#Region "Constructor"
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
    End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' Every setter follows the same pattern: store the value, set m_blnInvalidated so OnPaint
    ''' rebuilds the buffer, then Invalidate to request that paint. Setting the flag without
    ''' Invalidate would leave the old image on screen until some other repaint.
    ''' </summary>
    <CategoryAttribute("Appearance"), Browsable(True), EditorBrowsable(EditorBrowsableState.Always), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible), DefaultValue(GetType(Color), "Blue"), Description("The background color of the component.")> _
      Public Overloads Overrides Property BackColor() As Color
        Get
            Return m_cPropBackColor
        End Get
        Set(ByVal Value As Color)
            m_cPropBackColor = Value

            m_blnInvalidated = True
            Me.Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Passed together with BackColor to DrawBevelBox for both the main box and the bench box.
    ''' </summary>
    <CategoryAttribute("Appearance"), Browsable(True), EditorBrowsable(EditorBrowsableState.Always), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible), DefaultValue(GetType(Color), "DarkBlue"), Description("The background color of the component.")> _
      Public Property BackColor2() As Color
        Get
            Return m_cPropBackColor2
        End Get
        Set(ByVal Value As Color)
            m_cPropBackColor2 = Value

            m_blnInvalidated = True
            Me.Invalidate()
        End Set
    End Property

    <CategoryAttribute("Appearance"), Browsable(True), EditorBrowsable(EditorBrowsableState.Always), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible), DefaultValue(GetType(Color), "White"), Description("The foreground color of this component, which is used to display text.")> _
      Public Overloads Overrides Property ForeColor() As Color
        Get
            Return m_cPropForeColor
        End Get
        Set(ByVal Value As Color)
            m_cPropForeColor = Value

            m_blnInvalidated = True
            Me.Invalidate()
        End Set
    End Property

    <CategoryAttribute("Appearance"), Browsable(True), EditorBrowsable(EditorBrowsableState.Always), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible), DefaultValue(GetType(Color), "Transparent"), Description("The foreground outline color of this component, which is used to display text.")> _
      Public Property ForeColorOutline() As Color
        Get
            Return m_cPropForeColorOutline
        End Get
        Set(ByVal Value As Color)
            m_cPropForeColorOutline = Value

            m_blnInvalidated = True
            Me.Invalidate()
        End Set
    End Property

    <CategoryAttribute("Appearance"), Browsable(True), EditorBrowsable(EditorBrowsableState.Always), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible), DefaultValue(3), Description("Width of text outline in pixels.")> _
      Public Property ForeOutlineWidth() As Integer
        Get
            Return m_intPropForeOutlineWidth
        End Get
        Set(ByVal Value As Integer)
            m_intPropForeOutlineWidth = Value

            m_blnInvalidated = True
            Me.Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Besides going to DrawBevelBox, this width is added twice to the bench box, so raising it by
    ''' one narrows the main box by two pixels when the bench count is shown.
    ''' </summary>
    <CategoryAttribute("Appearance"), Browsable(True), EditorBrowsable(EditorBrowsableState.Always), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible), DefaultValue(3), Description("Width of border in pixels.")> _
      Public Property BorderWidth() As Integer
        Get
            Return m_intPropBorderWidth
        End Get
        Set(ByVal Value As Integer)
            m_intPropBorderWidth = Value

            m_blnInvalidated = True
            Me.Invalidate()
        End Set
    End Property

    <CategoryAttribute("Appearance"), Browsable(True), EditorBrowsable(EditorBrowsableState.Always), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible), DefaultValue(64), Description("The brightness modifier for border highlights/shadows.")> _
      Public Property BorderBrightness() As Integer
        Get
            Return m_intPropBorderBrightness
        End Get
        Set(ByVal Value As Integer)
            m_intPropBorderBrightness = Value

            m_blnInvalidated = True
            Me.Invalidate()
        End Set
    End Property

    <CategoryAttribute("Data"), Browsable(True), EditorBrowsable(EditorBrowsableState.Always), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible), DefaultValue(""), Description("Player name to display.")> _
      Public Property PlayerName() As String
        Get
            Return m_strPropPlayerName
        End Get
        Set(ByVal Value As String)
            m_strPropPlayerName = Value

            m_blnInvalidated = True
            Me.Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Shown only while DisplayBenchCount is True, and formatted with N0 in DrawControl.
    ''' </summary>
    <CategoryAttribute("Data"), Browsable(True), EditorBrowsable(EditorBrowsableState.Always), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible), DefaultValue(0), Description("Number of times player has been on bench.")> _
          Public Property BenchCount() As Integer
        Get
            Return m_intPropBenchCount
        End Get
        Set(ByVal Value As Integer)
            m_intPropBenchCount = Value

            m_blnInvalidated = True
            Me.Invalidate()
        End Set
    End Property

    <CategoryAttribute("Data"), Browsable(True), EditorBrowsable(EditorBrowsableState.Always), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible), DefaultValue("00"), Description("Number on the back of the player jersey.")> _
    Public Property JerseyNumber() As String
        Get
            Return m_strPropJerseyNumber
        End Get
        Set(ByVal Value As String)
            m_strPropJerseyNumber = Value

            m_blnInvalidated = True
            Me.Invalidate()
        End Set
    End Property

    <CategoryAttribute("Appearance"), Browsable(True), EditorBrowsable(EditorBrowsableState.Always), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible), DefaultValue(True), Description("Whether or not to display the bench counter.")> _
      Public Property DisplayBenchCount() As Boolean
        Get
            Return m_blnPropDisplayBenchCount
        End Get
        Set(ByVal Value As Boolean)
            m_blnPropDisplayBenchCount = Value

            m_blnInvalidated = True
            Me.Invalidate()
        End Set
    End Property

    Private Sub ucMatchUpPlayer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '*********************************************
        '*** LOCAL VARIABLES
        '*********************************************

        '*********************************************
        '*** CODE
        '*********************************************
        Me.SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.ResizeRedraw, True)

        '*** Setup the image buffer
        If (m_dbBackBuffer Is Nothing) Then
            ' Guarded because OnResize may already have created the buffer before Load runs.
            m_dbBackBuffer = New clsDoubleBuffer(Me.ClientSize.Width, Me.ClientSize.Height)
        End If
    End Sub

    Protected Overrides Sub OnResize(ByVal e As System.EventArgs)
        '*********************************************
        '*** LOCAL VARIABLES
        '*********************************************

        '*********************************************
        '*** CODE
        '*********************************************
        MyBase.OnResize(e)

        '*** CREATE DOUBLE-BUFFER IMAGES
        If (m_dbBackBuffer Is Nothing) Then
            m_dbBackBuffer = New clsDoubleBuffer(Me.ClientSize.Width, Me.ClientSize.Height)
        Else
            ' An existing buffer is resized to the new client size instead of being replaced.
            m_dbBackBuffer.Resize(Me.ClientSize.Width, Me.ClientSize.Height)
        End If

        ' The ResizeRedraw style set in Load repaints after a resize; this flag makes that paint
        ' rebuild the image at the new size instead of flipping the old one.
        m_blnInvalidated = True
    End Sub

    Protected Overrides Sub OnFontChanged(ByVal e As System.EventArgs)
        ' The buffer is drawn with the control's font, so it must be redrawn.
        m_blnInvalidated = True
        ' The flag is set before the base call so any repaint that follows it already rebuilds the
        ' buffer.
        MyBase.OnFontChanged(e)
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        '*********************************************
        '*** LOCAL VARIABLES
        '*********************************************

        '*********************************************
        '*** CODE
        '*********************************************
        If (m_dbBackBuffer Is Nothing) Then
            ' Lazy creation covers a paint that arrives before Load or OnResize has made the
            ' buffer.
            m_dbBackBuffer = New clsDoubleBuffer(Me.ClientSize.Width, Me.ClientSize.Height)
        End If

        ' Redraw only when something changed; ordinary repaints, such as after the control is
        ' uncovered, just copy the existing image.
        If (m_blnInvalidated) Then
            DrawControl(m_dbBackBuffer.Canvas)
            m_blnInvalidated = False
        End If
        ' Flip runs on every paint, whether or not the buffer was rebuilt.
        m_dbBackBuffer.Flip(e.Graphics)
    End Sub


    ''' <summary>
    ''' The empty override skips the base class erase, so the surface is not cleared to a background
    ''' color before OnPaint flips the buffer over it, which would show as a flash.
    ''' </summary>
    Protected Overrides Sub OnPaintBackground(ByVal e As System.Windows.Forms.PaintEventArgs)
        '*********************************************
        '*** LOCAL VARIABLES
        '*********************************************

        '*********************************************
        '*** CODE
        '*********************************************

        '*** DON'T DRAW THE BACKGROUND, WE ALREADY DID


    End Sub

    Private Sub DrawControl(ByVal gCanvas As System.Drawing.Graphics)
        '*********************************************
        '*** LOCAL VARIABLES
        '*********************************************
        Dim rClient As Rectangle = Me.ClientRectangle
        Dim rElement As Rectangle
        Dim rText As Rectangle
        ' Font size in device pixels, used as the unit for column widths: a 12 pt font on a 96 DPI
        ' canvas gives 12 / 72 * 96 = 16. Int truncates, so 11 pt at 96 DPI gives 14 rather than
        ' 14.67.
        Dim fLineHeight As Single = Int(Me.Font.SizeInPoints / 72 * gCanvas.DpiX)

        '*********************************************
        '*** CODE
        '*********************************************

        '*** DRAW THE CONTROL BOX
        If (m_blnPropDisplayBenchCount) Then
            ' The main box leaves room on the right for the bench box: two line heights plus both
            ' border widths. Example: width 200, line height 16, border 3 gives 200 - 32 - 6 =
            ' 162. The Single result is converted to Integer for the Rectangle.
            rElement = New Rectangle(0, 0, (rClient.Width - (fLineHeight * 2) - m_intPropBorderWidth * 2), rClient.Height)
        Else
            rElement = New Rectangle(0, 0, rClient.Width, rClient.Height)
        End If
        ' Me.Height is passed rather than the element height; both boxes receive the same value.
        DrawBevelBox(gCanvas, rElement, m_intPropBorderWidth, m_cPropBackColor, m_cPropBackColor2, m_intPropBorderBrightness, Me.Height)

        '*** DRAW THE HORIZONTAL PLAYER NUMBER
        rText = New Rectangle(rElement.X, rElement.Y, fLineHeight * 2, rElement.Height)
        ' The jersey number gets a fixed column two line heights wide at the left edge of the main
        ' box, 32 pixels in the example above.
        DrawOutlinedText(gCanvas, rText, m_strPropJerseyNumber, StringAlignment.Far, StringAlignment.Near, Me.Font, m_cPropForeColor, m_cPropForeColorOutline, m_intPropForeOutlineWidth)

        '*** DRAW THE PLAYER NAME
        rText = New Rectangle(rElement.X + (fLineHeight * 2), rElement.Y, rElement.Width - (fLineHeight * 2), rElement.Height)
        ' The name takes the rest of the main box after the number column; in the example, X = 32
        ' and width = 162 - 32 = 130.
        DrawOutlinedText(gCanvas, rText, m_strPropPlayerName, StringAlignment.Near, StringAlignment.Near, Me.Font, m_cPropForeColor, m_cPropForeColorOutline, m_intPropForeOutlineWidth)

        '*** DRAW THE BENCH COUNT
        If (m_blnPropDisplayBenchCount) Then
            ' The bench box starts where the main box ends and is exactly as wide as the space it
            ' left: X = 162 and width 32 + 6 = 38 in the example, so the two boxes together span
            ' the full client width.
            rElement = New Rectangle((rClient.Width - (fLineHeight * 2) - (m_intPropBorderWidth * 2)), 0, (fLineHeight * 2) + (m_intPropBorderWidth * 2), (rClient.Height))
            DrawBevelBox(gCanvas, rElement, m_intPropBorderWidth, m_cPropBackColor, m_cPropBackColor2, m_intPropBorderBrightness, Me.Height)

            ' The count text uses the whole bench box, borders included, with Center as its first
            ' alignment.
            rText = rElement
            ' N0 formats with the current culture's group separator and no decimals, so 1234
            ' becomes 1,234 under an English culture.
            DrawOutlinedText(gCanvas, rText, m_intPropBenchCount.ToString("N0"), StringAlignment.Center, StringAlignment.Near, Me.Font, m_cPropForeColor, m_cPropForeColorOutline, m_intPropForeOutlineWidth)
        End If

    End Sub


#End Region

End Class
