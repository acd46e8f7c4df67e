''' <summary>
''' Prescription list view contract; HerbsRxListController is handed in through SetController.
''' </summary>
Public Interface IHerbsRxList
    Sub SetController(controller As HerbsRxListController)
    ''' <summary>
    ''' Each list entry pairs a prescription with its WjModel record.
    ''' </summary>
    Sub LoadList(infos As List(Of ValueTuple(Of pelnodexModCommon.HerbsRxModel, pelnodexModCommon.WjModel)))
    Sub SetYmd(ymd As String)
    Sub SetVisiblity()
End Interface
