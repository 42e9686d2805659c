''' <summary>
''' How DrawText paints a tile: the value callers pass as intBackgroundColour.
''' </summary>
Public Enum enumcolour
    Grey = 1
    Colour = 2
    Substitution = 3
End Enum
