Imports pelnodexModCommon

''' <summary>
''' View contract for HerbsCalcController; data arrives through SetData as HerbsMedBasisModel.
''' </summary>
Public Interface IHerbs
    Sub SetController(controller As HerbsCalcController)
    Sub SetData(hmb As HerbsMedBasisModel)
    Sub Clear()
    Sub Display()

End Interface
