''' <summary>
''' The side that a planned sync step comes from.
''' </summary>
Friend Enum SideOfSource
    Left
    Right
End Enum
