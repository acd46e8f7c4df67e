Imports pelnodexModCommon
Imports pelnodexModComSpread

''' <summary>
''' Maintains user-defined herb codes and shows standard prescriptions on two tabs. The tab index is
''' read as a HerbsCdSelectedTabKind. A pick from either list loads into the herbsAdd editor, which
''' gets this form as its view in the constructor. Save and delete go through the HerbsCdController
''' and, on success, refresh the user list.
''' </summary>
Public Class frmHerbsCd
    Implements IHerbsCd

    Private cont As HerbsCdController

    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        modComSpread.SpreadSetCursor(Me)
        herbsAdd.SetView(Me)
    End Sub

#Region "Events"
    Private Sub tabList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tabList.SelectedIndexChanged
        ' Raised while the designer adds the pages, before a controller is attached.
        If cont Is Nothing Then Return
        ' Any tab other than 사용자 is treated as the prescription tab.
        If SelectedTabKind = HerbsCdSelectedTabKind.사용자 Then
            cont.LoadUserList()
        Else
            cont.LoadPresList()
        End If
    End Sub

    Private Sub herbsCdList_Selected(hc As HerbsCdModel) Handles herbsCdList.Selected
        herbsAdd.LoadDataFromCode(hc.Code)
    End Sub

    Private Sub herbsPresList_Selected(hp As HerbsPresModel) Handles herbsPresList.Selected
        herbsAdd.LoadData(hp)
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim saveModel As HerbsCdSavingModel = Nothing
        ' AndAlso keeps cont.Save from running when herbsAdd can't build a model. The list reloads
        ' only after a successful save.
        If herbsAdd.TryGetDatasForSaving(saveModel) AndAlso cont.Save(saveModel) Then
            cont.Clear()
            herbsCdList.Display()
        End If
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        ' The code comes from the editor, so the delete acts on whatever code it currently shows.
        If cont.Delete(herbsAdd.Code) Then
            cont.Clear()
            herbsCdList.Display()
        End If
    End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        cont.Clear()
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
#End Region

    Public Sub SetController(controller As HerbsCdController) Implements IHerbsCd.SetController
        cont = controller
    End Sub

    Public Sub Clear() Implements IHerbsCd.Clear
        herbsAdd.Clear(False, False)
    End Sub

    Public ReadOnly Property SelectedTabKind As HerbsCdSelectedTabKind Implements IHerbsCd.SelectedTabKind
        Get
            ' The index is cast directly, so the tab page order must match the enum values.
            Return CType(tabList.SelectedIndex, HerbsCdSelectedTabKind)
        End Get
    End Property

    Public Sub LoadUserList() Implements IHerbsCd.LoadUserList
        ' When the index actually changes, setting it raises SelectedIndexChanged, which calls the
        ' controller again before the list is displayed here.
        tabList.SelectedIndex = HerbsCdSelectedTabKind.사용자
        herbsCdList.Display()
    End Sub

    Public Sub LoadPresList() Implements IHerbsCd.LoadPresList
        tabList.SelectedIndex = HerbsCdSelectedTabKind.기준처방
        herbsPresList.LoadList()
    End Sub

    Public Sub LoadData(rx As HerbsRxModel) Implements IHerbsCd.LoadData
        herbsAdd.LoadData(rx)
    End Sub
End Class
