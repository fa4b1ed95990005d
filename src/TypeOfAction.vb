''' <summary>
''' The kind of a planned sync step.
''' </summary>
Friend Enum TypeOfAction
    Copy
    Delete
End Enum
