Imports pelnodexModCommon

Public Interface IHerbsCd
    Sub SetController(controller As HerbsCdController)
    Sub Clear()
    ''' <summary>
    ''' Callers read the active tab as a HerbsCdSelectedTabKind value.
    ''' </summary>
    ReadOnly Property SelectedTabKind As HerbsCdSelectedTabKind
    Sub LoadUserList()
    Sub LoadPresList()
    Sub LoadData(rx As HerbsRxModel)
End Interface
