Imports pelnodexCalculateStructure.clsCalculateStructure
Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports pelnodexVarSetup.clsVarSetup

''' <summary>
''' Button and list events are forwarded to the HerbsRxController held in cont. The IHerbsRx members
''' expose the disease text, the user and patient records, and the child controls to any holder of
''' the interface.
''' </summary>
Public Class frmHerbsRx
    Implements IHerbsRx

    ''' <summary>
    ''' Set only by SetController. Every handler below and the MUsrR and Jr properties dereference
    ''' it, so SetController must run before any of them is used.
    ''' </summary>
    Private cont As HerbsRxController
    ''' <summary>
    ''' The prescription last picked in the history, which 반복 repeats.
    ''' </summary>
    Private pickedRx As HerbsRxModel

    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        modComSpread.SpreadSetCursor(Me)
    End Sub

#Region "Events"
    ''' <summary>
    ''' Only rx.Auto is used: the full prescription with its lines is fetched again. The result
    ''' becomes pickedRx even when the lookup gives Nothing, and then the add control is simply
    ''' cleared, as with btnNew.
    ''' </summary>
    Private Sub herbsRxHistory_Selected(rx As HerbsRxModel) Handles herbsRxHistory.Selected
        If rx Is Nothing Then Return
        pickedRx = HerbsRxRepository.GetModelWithRxl(rx.Auto)
        ' The False flag loads the prescription as it is; only btnRepeat passes True for the same
        ' pickedRx.
        cont.LoadDataIntoAddControl(pickedRx, False)
    End Sub

    Private Sub herbsCdList_Selected(hc As HerbsCdModel) Handles herbsCdList.Selected
        cont.LoadDataIntoAddControl(hc)
    End Sub

    Private Sub herbsPresList_Selected(hp As HerbsPresModel) Handles herbsPresList.Selected
        cont.LoadDataIntoAddControl(hp)
    End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        ' Nothing with isRepeat False goes through the clearing overload, so this just empties the
        ' add control for a new prescription.
        cont.LoadDataIntoAddControl(Nothing, False)
    End Sub

    Private Sub btnRepeat_Click(sender As Object, e As EventArgs) Handles btnRepeat.Click
        ' Does nothing until a history entry has been picked, and it reuses that same loaded model
        ' each time it is pressed.
        If pickedRx IsNot Nothing Then cont.LoadDataIntoAddControl(pickedRx, True)
    End Sub

    Private Sub btnInput_Click(sender As Object, e As EventArgs) Handles btnInput.Click
        ' The two input buttons differ only in the flag handed to the controller's Input.
        cont.Input(False)
    End Sub

    Private Sub btnInputPrint_Click(sender As Object, e As EventArgs) Handles btnInputPrint.Click
        cont.Input(True)
    End Sub

    Private Sub btnPres_Click(sender As Object, e As EventArgs) Handles btnPres.Click
        cont.ShowForm(HerbsForm.기준처방등록)
    End Sub

    Private Sub btnIn_Click(sender As Object, e As EventArgs) Handles btnIn.Click
        cont.ShowForm(HerbsForm.약재구입등록)
    End Sub

    Private Sub btnCalc_Click(sender As Object, e As EventArgs) Handles btnCalc.Click
        cont.ShowForm(HerbsForm.약재단가등록)
    End Sub

    Private Sub btnRoom_Click(sender As Object, e As EventArgs) Handles btnRoom.Click
        cont.ShowForm(HerbsForm.조제탕전등록)
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
#End Region

    Public ReadOnly Property Disease As String Implements IHerbsRx.Disease
        Get
            ' Read live from the add control's text box, so it returns whatever is typed there at
            ' the moment of the call.
            Return herbsRxAdd.txtDisease.Text
        End Get
    End Property

    Public ReadOnly Property MUsrR As userRecord Implements IHerbsRx.MUsrR
        Get
            Return cont.MUsrR
        End Get
    End Property

    Public ReadOnly Property Jr As jrRecord Implements IHerbsRx.Jr
        Get
            Return cont.Jr
        End Get
    End Property

    Public Sub SetController(controller As HerbsRxController) Implements IHerbsRx.SetController
        cont = controller
    End Sub

    ''' <summary>
    ''' jr must not be Nothing, since jr.Ymd is read directly. The add control gets this form as its
    ''' view before any data is loaded into it. LoadSk runs after the add control is filled, because
    ''' it takes Disease from the add control's text box.
    ''' </summary>
    Public Sub LoadDataAll(jr As jrRecord, rx As HerbsRxModel) Implements IHerbsRx.LoadDataAll
        herbsRxPatientInfo.LoadData(jr)
        herbsRxHistory.LoadData(jr)
        herbsCdList.Display()
        herbsPresList.LoadList(jr.Ymd)
        herbsRxAdd.SetView(Me)
        LoadDataIntoAddControl(rx, False)
        LoadSk(Disease, jr.Ymd)
        LoadBigup(jr.Ymd)
    End Sub

    Public Sub LoadSk(disease As String, ymd As String) Implements IHerbsRx.LoadSk
        herbsRxSk.LoadList(disease, ymd)
    End Sub

    Public Sub LoadBigup(ymd As String) Implements IHerbsRx.LoadBigup
        herbsRxBigup.LoadList(ymd)
    End Sub

    Public Sub LoadDataIntoAddControl(hc As HerbsCdModel) Implements IHerbsRx.LoadDataIntoAddControl
        herbsRxAdd.LoadData(hc)
    End Sub

    Public Sub LoadDataIntoAddControl(rx As HerbsRxModel, isRepeat As Boolean) Implements IHerbsRx.LoadDataIntoAddControl
        ' Only this overload clears the add control first; the herb-code and base-prescription
        ' overloads load on top of its current contents.
        herbsRxAdd.Clear()
        herbsRxAdd.LoadData(rx, isRepeat)
    End Sub

    Public Sub LoadDataIntoAddControl(hp As HerbsPresModel) Implements IHerbsRx.LoadDataIntoAddControl
        herbsRxAdd.LoadData(hp)
    End Sub

    Public Sub Input(rxs As IEnumerable(Of HerbsRxModel), willPrint As Boolean, checkListSubmit As String) Implements IHerbsRx.Input
        Dim rx As HerbsRxModel = Nothing
        ' TryGetDatasForSaving fills rx by reference. On False the method returns at once, so
        ' nothing is sent, printed or closed and the form stays open.
        If Not herbsRxAdd.TryGetDatasForSaving(rx, rxs) Then Return
        ' Check and Skcode are stamped on rx before Response, so the controller receives them on
        ' the model as well as Skcode separately.
        rx.Check = checkListSubmit
        rx.Skcode = herbsRxSk.GetSelectedSkCode()
        cont.Response(rx, rx.Skcode, herbsRxBigup.GetYsCodes())
        If willPrint Then
            ' Printing runs after Response and uses the same rx object that was sent.
            Call New clsHerbs().PrintRxPub(rx)
        End If
        ' The form closes whether or not it printed.
        Me.Close()
    End Sub
End Class
