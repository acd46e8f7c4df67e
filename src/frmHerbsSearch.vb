Imports pelnodexModCommon

''' <summary>
''' Opens with a search already run for the given kind and text. The first row the user picks goes
''' to the callback and the form closes.
''' </summary>
Public Class frmHerbsSearch
    Private ReadOnly _searchKind As HerbsSearchKind
    Private ReadOnly _searchText As String
    Private ReadOnly _dataSelectedAction As Action(Of HerbsMedBasisModel)

    Public Sub New(searchKind As HerbsSearchKind, searchText As String, dataSelectedAction As Action(Of HerbsMedBasisModel))

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        _searchKind = searchKind
        _searchText = searchText
        _dataSelectedAction = dataSelectedAction
    End Sub

    Private Sub frmHerbsSearch_Load(sender As Object, e As EventArgs) Handles Me.Load
        searchControl.SetSearch(_searchKind, _searchText)
        ' The search runs on Load, so the list fills without user action; herbsList is loaded in
        ' searchControl_Searched.
        searchControl.RaiseSearch()
    End Sub

    Private Sub searchControl_Searched(search As HerbsSearchDTO) Handles searchControl.Searched
        herbsList.LoadData(search)
    End Sub

    Private Sub herbsList_DataSelected(hmb As HerbsMedBasisModel) Handles herbsList.DataSelected
        ' A Nothing pick is ignored and keeps the form open. The callback itself may be Nothing,
        ' and the form still closes.
        If hmb Is Nothing Then Return
        _dataSelectedAction?.Invoke(hmb)
        Me.Close()
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
