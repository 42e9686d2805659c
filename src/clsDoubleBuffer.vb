Imports System.Drawing

''' <summary>
''' Owns one Bitmap and the Graphics drawing on it. Dispose frees both.
''' </summary>
Public Class clsDoubleBuffer
    Implements IDisposable

    ' Graphic Object for GDI+
    Private m_bmpBackBuffer As Bitmap
    ' The surface for the BackBuffer
    Private m_gCanvas As Graphics
    ' Set when dispose sequence is completed
    Private m_blnDisposed As Boolean

    Public ReadOnly Property Canvas() As System.Drawing.Graphics
        Get
            ' Returns the surface where to draw on
            Return (m_gCanvas)
        End Get
    End Property

    '
    ' Purpose     : Constructor
    ' Arguments   : Width, Height of the surface
    ' Returns     : None
    '
    Public Sub New(ByVal intWidth As Integer, ByVal intHeight As Integer)
        ' Create graphic objects on memory (equivalent to create 
        ' dimentionless device context API)
        m_bmpBackBuffer = New System.Drawing.Bitmap(intWidth, intHeight)
        ' Load on a Graphics class
        m_gCanvas = Graphics.FromImage(m_bmpBackBuffer)
        ' Clear surface
        m_gCanvas.Clear(Color.Black)
    End Sub
    '
    ' Purpose     : Adjust sizes of the working surfaces
    ' Arguments   : Width, Height of the surface
    ' Returns     : None
    '
    Public Sub Resize(ByVal intWidth As Integer, ByVal intHeight As Integer)
        ' Dispose the Graphics before the Bitmap it draws on. Any Canvas reference taken earlier
        ' is invalid after this, so callers must read Canvas again.
        m_gCanvas.Dispose()
        m_bmpBackBuffer.Dispose()
        ' The old picture is not carried over, and unlike New this surface is not cleared to
        ' black.
        m_bmpBackBuffer = New System.Drawing.Bitmap(intWidth, intHeight)
        m_gCanvas = Graphics.FromImage(m_bmpBackBuffer)
    End Sub
    '
    ' Purpose     : Put the info from the back to front
    ' Arguments   : The surface where to draw the image
    ' Returns     : None
    '
    Public Sub Flip(ByVal gCanvas As Graphics)
        ' Draw Backbuffer on the front
        gCanvas.DrawImageUnscaled(m_bmpBackBuffer, 0, 0)
    End Sub

    Private Sub Destructor()
        ' Dispose of the Graphics objects - like API Delete DC
        m_gCanvas.Dispose()
        m_bmpBackBuffer.Dispose()
    End Sub
    ' Clean up or shut down when quitting
    Public Sub Dispose() Implements System.IDisposable.Dispose
        ' The flag makes repeated Dispose calls do nothing.
        If m_blnDisposed = False Then
            ' Only dispose once!
            m_blnDisposed = True
            Call Destructor()
        End If
        GC.SuppressFinalize(Me)
    End Sub
End Class
