Imports pelnodexModCommon
Imports pelnodexModComSpread

''' <summary>
''' Records herb stock receipts. On load it clears the panels, then fills the receipt history and
''' the base herb list. A search is remembered so the base list can be reloaded with the same
''' criteria. Picking a herb adds a line for its Ycode. Picking a history row loads receipts by
''' date, or by code when the date is empty. Picking a line shows that herb's own history.
''' </summary>
Public Class frmHerbsIn
    Implements IHerbsIn

    Private cont As HerbsInController
    ''' <summary>
    ''' Before any search this is Nothing, so the LoadBase call during Load passes Nothing to
    ''' herbsList.LoadData.
    ''' </summary>
    Private lastSearch As HerbsSearchDTO

    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        modComSpread.SpreadSetCursor(Me)
    End Sub

#Region "Events"
    Private Sub frmHerbsIn_Load(sender As Object, e As EventArgs) Handles Me.Load
        cont.Clear()
        cont.LoadHistory()
        cont.LoadBase()
    End Sub

    Private Sub searchControl_Searched(search As HerbsSearchDTO) Handles searchControl.Searched
        lastSearch = search
        herbsList.LoadData(search)
    End Sub

    Private Sub herbsList_DataSelected(hmb As HerbsMedBasisModel) Handles herbsList.DataSelected
        If hmb IsNot Nothing Then herbsInAdd.AddNewLine(hmb.Ycode)
    End Sub

    Private Sub herbsInHistory_DataSelected(ymd As String, code As String) Handles herbsInHistory.DataSelected
        ' A history row with an empty date is loaded by herb code instead of by date.
        If ymd <> "" Then
            herbsInAdd.LoadData(ymd)
        Else
            herbsInAdd.LoadDataFromYCode(code)
        End If
    End Sub

    Private Sub herbsInAdd_DataSelected(hi As HerbsInModel) Handles herbsInAdd.DataSelected
        ' The code history is filtered by both herb code and receipt date of the picked line.
        herbsInCodeHistory.LoadData(hi.Ycode, hi.Ymd)
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim saveDatas As IEnumerable(Of HerbsInModel) = Nothing
        Dim deleteDatas As IEnumerable(Of HerbsInModel) = Nothing
        ' Both collections must come back before anything runs. Saves go first, then deletes, then
        ' the history reloads.
        If herbsInAdd.TryGetDatasForSave(saveDatas, deleteDatas) Then
            cont.Save(saveDatas)
            cont.Delete(deleteDatas)
            cont.Clear()
            cont.LoadHistory()
        End If
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Dim deleteDatas As IEnumerable(Of HerbsInModel) = Nothing
        ' Delete uses a separate check from save, so it can run while the other lines are not
        ' valid for saving.
        If herbsInAdd.TryGetDatasForDelete(deleteDatas) Then
            cont.Delete(deleteDatas)
            cont.Clear()
            cont.LoadHistory()
        End If
    End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        cont.Clear()
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
#End Region

    Public Sub SetController(controller As HerbsInController) Implements IHerbsIn.SetController
        cont = controller
    End Sub

    Public Sub Clear() Implements IHerbsIn.Clear
        ' All three panels are emptied. The base herb list is left as it is.
        herbsInAdd.Clear()
        herbsInCodeHistory.Clear()
        herbsInHistory.Clear()
    End Sub

    Public Sub LoadHistory() Implements IHerbsIn.LoadHistory
        herbsInHistory.LoadData()
    End Sub

    Public Sub LoadBase() Implements IHerbsIn.LoadBase
        herbsList.LoadData(lastSearch)
    End Sub
End Class
