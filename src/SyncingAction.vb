''' <summary>
''' Describes one sync step: its action, source side and both paths.
''' </summary>
Friend Structure SyncingAction
    Public Action As TypeOfAction
    Public Source As SideOfSource
    Public SourcePath As String
    Public DestinationPath As String

End Structure
