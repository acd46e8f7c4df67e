Imports pelnodexModCommon
Imports pelnodexModComSpread

''' <summary>
''' Screen for herb calc records that passes every action to a HerbsCalcController, which must be
''' attached through SetController before the form loads, because the Load handler calls it without
''' a check. The search control feeds the herb list, and a herb picked there goes to the controller.
''' The herbsAdd control supplies the rows to save or delete. After each change the list is
''' refreshed through Display, which runs a fresh search.
''' </summary>
Public Class frmHerbsCalc
    Implements IHerbs

    Private cont As HerbsCalcController

    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        modComSpread.SpreadSetCursor(Me)
    End Sub

#Region "Events"
    Private Sub searchControl_Searched(search As HerbsSearchDTO) Handles searchControl.Searched
        herbsList.LoadData(search)
    End Sub

    Private Sub herbsList_DataSelected(hmb As HerbsMedBasisModel) Handles herbsList.DataSelected
        ' An empty pick returns at once, so the editor keeps what it already shows.
        If hmb Is Nothing Then Return
        cont.Clear()
        cont.SetData(hmb)
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim saveDatas As IEnumerable(Of HerbsCalcModel) = Nothing
        Dim deleteDatas As IEnumerable(Of HerbsCalcModel) = Nothing
        ' Nothing is saved or deleted unless herbsAdd hands back both collections. Saves run
        ' before deletes.
        If herbsAdd.TryGetDatasForSave(saveDatas, deleteDatas) Then
            cont.Save(saveDatas)
            cont.Delete(deleteDatas)
            cont.Clear()
            cont.Display()
        End If
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        cont.Clear()
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If cont.Delete() Then
            cont.Clear()
            cont.Display()
        End If
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frmHerbsCalc_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' cont is used here with no null check, so SetController has to run before the form is
        ' shown.
        cont.Clear()
        cont.Display()
    End Sub
#End Region

    Public Sub SetController(controller As HerbsCalcController) Implements IHerbs.SetController
        cont = controller
    End Sub

    Private Sub SetData(hmb As HerbsMedBasisModel) Implements IHerbs.SetData
        herbsAdd.SetData(hmb)
    End Sub

    Private Sub Clear() Implements IHerbs.Clear
        herbsAdd.Clear()
    End Sub

    Public Sub Display() Implements IHerbs.Display
        ' A new search from the search control: the list's own search object has been paged on by scrolling.
        searchControl.RaiseSearch()
    End Sub
End Class
