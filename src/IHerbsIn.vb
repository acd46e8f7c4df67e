''' <summary>
''' View contract driven by HerbsInController, received through SetController.
''' </summary>
Public Interface IHerbsIn
    Sub SetController(controller As HerbsInController)
    Sub Clear()
    Sub LoadHistory()
    Sub LoadBase()
End Interface
