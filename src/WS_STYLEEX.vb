''' <summary>
''' Nine placement values: Normal (0), four edges and four corners.
''' </summary>
Public Enum WS_STYLEEX
    Normal
    Left
    Right
    Top
    Bottom
    TopLeft
    BottomLeft
    TopRight
    BottomRight
End Enum
