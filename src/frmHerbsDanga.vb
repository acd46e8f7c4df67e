' Edits herb calc entries through the herbsAdd control, while loading, clearing, saving, deleting
' and redisplay go through a shared HerbsCalcController. SetController must be called before
' firstSetting or before the form loads, because both use the controller at once.
Imports pelnodexModCommon
Imports pelnodexModComSpread

Public Class frmHerbsDanga
  Implements IHerbs

#Region "Fields"
  Private cont As HerbsCalcController
  Private isLoaded As Boolean
#End Region

  Public Sub New()

    ' 이 호출은 디자이너에 필요합니다.
    InitializeComponent()

    ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
    modComSpread.SpreadSetCursor(Me)
  End Sub

  ''' <summary>
  ''' 설정 후 화면을 로딩한다.
  ''' </summary>
  Public Function firstSetting(hmbM As HerbsMedBasisModel) As Boolean
    ' Resets the controller before handing it hmbM. The result is always True.
    cont.Clear()
    cont.SetData(hmbM)
    Return True
  End Function

#Region "Events"
  Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
    Dim saveDatas As IEnumerable(Of HerbsCalcModel) = Nothing
    Dim deleteDatas As IEnumerable(Of HerbsCalcModel) = Nothing
    ' Rows are saved and deleted only when herbsAdd yields data for saving. The controller is then
    ' cleared and redisplayed before the form closes; otherwise the form stays open.
    If herbsAdd.TryGetDatasForSave(saveDatas, deleteDatas) Then
      cont.Save(saveDatas)
      cont.Delete(deleteDatas)
      ' 초기화 
      cont.Clear()
      ' 화면 다시 조정
      cont.Display()
      Me.Close()
    End If
  End Sub

  Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
    cont.Clear()
  End Sub

  Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
    ' Clears and redisplays only when the controller reports the delete as done.
    If (cont.Delete()) Then
      cont.Clear()
      ' 화면 다시 조정
      cont.Display()
    End If
  End Sub

  Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
    Me.Close()
  End Sub
#End Region

  Private Sub frmHerbsDanga_Load(sender As Object, e As EventArgs) Handles Me.Load
    cont.Display()

    Me.isLoaded = True
  End Sub

  Public Sub SetController(controller As HerbsCalcController) Implements IHerbs.SetController
    cont = controller
  End Sub

  Private Sub SetData(hmb As HerbsMedBasisModel) Implements IHerbs.SetData
    Me.herbsAdd.SetData(hmb)
  End Sub

  Private Sub Clear() Implements IHerbs.Clear
    Me.herbsAdd.Clear()
  End Sub

  Public Sub Display() Implements IHerbs.Display
  End Sub

  Private Sub frmHerbsDanga_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
    MyBase.Dispose()
  End Sub
End Class
