Public Interface IHerbsRoom
    Sub LoadList(hrs As List(Of pelnodexModCommon.HerbsRoomModel))
    Sub SetController(controller As HerbsRoomController)
    Sub Clear()
    ''' <summary>
    ''' GetModel and LoadData exchange one HerbsRoomModel; LoadList takes many.
    ''' </summary>
    Function GetModel() As pelnodexModCommon.HerbsRoomModel
    Sub LoadData(hr As pelnodexModCommon.HerbsRoomModel)
End Interface
