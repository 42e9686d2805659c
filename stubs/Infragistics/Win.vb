' Stands in for the Infragistics controls: the shared Infragistics.Win types the designers set.
' Appearance is a plain bag of look settings; the controls read what they can show.
Namespace Infragistics.Win

    Public Class Appearance
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property BackGradientStyle As GradientStyle
        Public Property BackGradientAlignment As GradientAlignment
        Public Property BorderColor As Color
        Public Property ForeColor As Color
        Public Property TextHAlignAsString As String = ""
        Public Property TextVAlignAsString As String = ""
        Public Property TextTrimming As TextTrimming
        Public ReadOnly Property FontData As New FontData()
        Public Property Image As Object
    End Class

    Public Class FontData
        ''' <summary>0 = not set.</summary>
        Public Property SizeInPoints As Single
    End Class

    ' Value 0 of each enum below means "not set".
    Public Enum DefaultableBoolean
        [True] = 1
        [False] = 2
    End Enum

    Public Enum UIElementBorderStyle
        Solid = 1
        Dotted = 2
        Rounded1Etched = 3
    End Enum

    Public Enum GradientStyle
        Vertical = 1
        Horizontal = 2
        Elliptical = 3
        ForwardDiagonal = 4
    End Enum

    Public Enum GradientAlignment
        Element = 1
    End Enum

    Public Enum TextTrimming
        EllipsisCharacter = 1
    End Enum

    Public Enum HeaderStyle
        WindowsXPCommand = 1
    End Enum

End Namespace
