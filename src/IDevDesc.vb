''' <summary>
''' Contract for a view that builds a tree from an id, selects topics, toggles all its controls and
''' sets limits to a temperature unit.
''' </summary>
Public Interface IDevDesc
    Function AssembleTreeView(ByVal id As Integer) As Boolean
    Function AddUserControls() As Boolean
    Function SelectTopic(ByVal t As TreeView) As Boolean
    Sub DisableAllControls()
    Sub EnableAllControls()
    Sub SetAllLimitsToTemperatureUnit()
End Interface
