Imports pelnodexCalculateStructure.clsCalculateStructure
Imports pelnodexModCommon
Imports pelnodexVarSetup.clsVarSetup

Public Interface IHerbsRx
    ReadOnly Property Disease as String
    ReadOnly Property MUsrR as UserRecord
    Sub SetController(controller As HerbsRxController)
    Sub LoadDataAll(jr As JrRecord  , rx as HerbsRxModel)
    ReadOnly Property Jr as JrRecord
    Sub LoadSk(disease As String, ymd as String)
    ''' <summary>
    ''' Overloads pick by model type: HerbsCdModel, HerbsRxModel or HerbsPresModel.
    ''' </summary>
    Sub LoadDataIntoAddControl(hc As HerbsCdModel)
    Sub LoadDataIntoAddControl(rx as HerbsRxModel , isRepeat as Boolean)
    ''' <summary>
    ''' One call takes the whole batch of prescriptions; willPrint and checkListSubmit apply to all
    ''' of them.
    ''' </summary>
    Sub Input(rxs As  IEnumerable(of HerbsRxModel), willPrint as Boolean , checkListSubmit as String)
    Sub LoadDataIntoAddControl(hp As HerbsPresModel )
    Sub LoadBigup(ymd As String)
End Interface
