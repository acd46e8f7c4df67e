' Shows herbal prescriptions in a Spread grid for HerbsRxListController, which talks to this form
' only through the IHerbsRxList members. SetController must run before any handler, because most
' handlers read _cont.CallPlace or delegate to it. The controller pushes rows in through LoadList,
' which stores each HerbsRxModel in the Tag of column 0 so that later handlers can read the model
' back by row index. Checkbox column "C" marks rows for bulk print and Chk updates, while the "전송"
' button column submits or cancels one prescription. After a successful submit, cancel or Chk
' update, and after any print, the list is reloaded through the controller.
Imports pelnodexModels
Imports pelnodexModCommon
Imports pelnodexModCommon.HerbsRxModel
Imports pelnodexModComSpread
Imports FarPoint.Win.Spread

Public Class frmHerbsRxList
    Implements IHerbsRxList

    Private _cont As HerbsRxListController
    ''' <summary>
    ''' Both button cell types are created once on first use and shared by every row, so LoadList
    ''' does not allocate one per row.
    ''' </summary>
    Private _submitButtonCellType As CellType.ButtonCellType
    Private _cancelButtonCellType As CellType.ButtonCellType
    ''' <summary>
    ''' Set only at the end of the constructor, so radio-group changes raised during
    ''' InitializeComponent do not start a search before a controller exists.
    ''' </summary>
    Private _isLoaded As Boolean

    Private ReadOnly Property SubmitButtonCellType As CellType.ButtonCellType
        Get
            If _submitButtonCellType Is Nothing Then
                _submitButtonCellType = New CellType.ButtonCellType With {
                    .Picture = My.Resources.button_01re
                }
            End If

            Return _submitButtonCellType
        End Get
    End Property

    Private ReadOnly Property CancelButtonCellType As CellType.ButtonCellType
        Get
            If _cancelButtonCellType Is Nothing Then
                _cancelButtonCellType = New CellType.ButtonCellType With {
                    .Picture = My.Resources.button_02
                }
            End If

            Return _cancelButtonCellType
        End Get
    End Property

    Private ReadOnly Property Sv As SheetView
        Get
            Return spr.Sheets(0)
        End Get
    End Property

    ''' <summary>
    ''' 그리드의 선택된 행을 Model로 반환
    ''' </summary>
    Private Function GetSelectedRxs() As List(Of HerbsRxModel)
        Dim result As New List(Of HerbsRxModel)
        ' Here "selected" means the "C" checkbox is ticked, not grid highlighting; results keep
        ' row order, and an empty cell converts to False.
        For i As Integer = 0 To Sv.RowCount - 1
            If CellX(Sv, i, "C").Value Then
                result.Add(GetRxByRow(i))
            End If
        Next

        Return result
    End Function

    ''' <summary>
    ''' Spread의 Tag에서 처방 데이터를 반환
    ''' </summary>
    Private Function GetRxByRow(row As Integer) As HerbsRxModel
        ' The Tag holds the model that LoadList placed in column 0 for this row.
        Return Sv.Cells(row, 0).Tag
    End Function

    Private Sub CheckSelectedRows(setting As Boolean)
        For i As Integer = 0 To Sv.RowCount - 1
            ' Unlike GetSelectedRxs, this looks at highlighted cells in the active column and
            ' copies that selection into the "C" checkboxes.
            If Sv.IsSelected(i, Sv.ActiveColumnIndex) Then
                CellX(Sv, i, "C").Value = setting
            End If
        Next
    End Sub

    Private Function GetAutos(chk As String) As IEnumerable(Of Long)
        Dim rxs = GetSelectedRxs()

        ' Only rows whose Chk would actually change are kept. For example, if checked rows have
        ' Chk "1", "" and "1" and chk is "", the two "1" rows are returned.
        If chk = "1" Then
            rxs = rxs.FindAll(Function(x) x.Chk <> "1")
        Else
            rxs = rxs.FindAll(Function(x) x.Chk = "1")
        End If

        Return rxs.Select(Function(x) x.Auto)
    End Function

    Private Function UpdateChk(chk As String) As Boolean
        Dim autos = GetAutos(chk)

        ' The controller's success flag is returned, and btnSave and btnCancel reload the list
        ' only when it is True.
        Return _cont.UpdateChk(autos, chk)
    End Function

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        ' 진료실 filters by rgState and other places filter by rgChk, matching SetVisiblity, which
        ' hides the unused group.
        Dim state As String = If(_cont.CallPlace = CallPlace.진료실,
            rgState.EditValue,
            rgChk.EditValue)


        ' Both dates go to the controller as eight-digit yyyyMMdd strings.
        _cont.LoadList(String.Format("{0:yyyyMMdd}", dteSymd.DateTime), String.Format("{0:yyyyMMdd}", dteEymd.DateTime), state)
    End Sub

    Private Sub btnExcel_Click(sender As Object, e As EventArgs) Handles btnExcel.Click
        _cont.SaveExcel(spr)
    End Sub

    Private Sub btnListPrint_Click(sender As Object, e As EventArgs) Handles btnListPrint.Click
        _cont.PrintSheet(Sv)
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub rgStateAndChk_EditValueChanged(sender As Object, e As EventArgs) Handles rgState.Properties.EditValueChanged, rgChk.Properties.EditValueChanged
        If Not _isLoaded Then
            Return
        End If

        ' Reuses the search handler so that a new filter choice takes effect at once.
        btnSearch.PerformClick()
    End Sub

    Private Sub spr_ButtonClicked(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles spr.ButtonClicked
        '전송
        If e.Column = Sv.Columns("전송").Index Then
            Dim rx = GetRxByRow(e.Row)

            Dim isSuccess As Boolean

            ' Send "1" marks an already submitted prescription, so the same button cancels it;
            ' this matches the picture chosen in LoadList.
            If rx.Send = "1" Then
                If MsgBox("건강보험 첩약시범사업 첩약제출내역을 취소하시겠습니까?", vbYesNo, "예 시 회 사 (주)") = vbNo Then
                    Return
                End If

                isSuccess = _cont.Cancel(rx.Auto)
            Else
                If MsgBox("건강보험 첩약시범사업 첩약내역을 제출하시겠습니까?", vbYesNo, "예 시 회 사 (주)") = vbNo Then
                    Return
                End If

                isSuccess = _cont.Submit(rx.Auto)
            End If

            If isSuccess Then
                ' Reloading refreshes Send, so the button picture flips between submit and cancel.
                _cont.LoadList()
            End If
        End If
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Dim rxs = GetSelectedRxs()
        ' Only checked rows are passed, so the list may be empty when nothing is ticked.
        _cont.PrintAll(rxs)

        ' The list is reloaded after printing.
        _cont.LoadList()
    End Sub

    Private Sub bBtn출력_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bBtn출력.ItemClick
        btnPrint.PerformClick()
    End Sub

    Private Sub bBtn선택_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bBtn선택.ItemClick
        CheckSelectedRows(True)
    End Sub

    Private Sub bBtn선택취소_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bBtn선택취소.ItemClick
        CheckSelectedRows(False)
    End Sub

    Private Sub bBtn표준진단체크리스트_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bBtn표준진단체크리스트.ItemClick

        Dim rx As HerbsRxModel
        ' The active row is the one the right-click moved to in spr_CellClick before the popup
        ' opened.
        rx = GetRxByRow(Sv.ActiveRowIndex)

        If rx IsNot Nothing Then

            Dim wj = WjData.GetModel(rx.Chart, $"wj_csuname, {Decryptsql("wj_jumin", "wj_jumin")}", Nothing, False)

            Dim db As String = WSREC.MisDir & rx.Saup

            ' One table per month is named "jr" plus the first six characters of Ymd; a yyyyMMdd
            ' Ymd gives jryyyyMM.
            Dim tableName As String = "jr" & Strings.Left(rx.Ymd, 6)

            ' Finds the record matching this prescription's Jrauto, excludes jr_dc = '1', and
            ' LIMIT 1 returns at most one row.
            Dim jr = JrData.GetModel(db, tableName, "*",
                                   " AND jr_auto = " & rx.Jrauto &
                                   " AND jr_dc <> '1' LIMIT 1 ")

            ' The patient name and decrypted jumin come from the wj query, and the Jinchal text
            ' comes from the jr record.
            Common.herbsSelectLink("BZ00000024", WKSREC(rx.Saup).Yoyangno, wj.jumin, rx.Ymd, wj.csuname, jr.Jinchal)
        End If
    End Sub

    Private Sub spr_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr.CellClick
        Select Case e.Button
            Case MouseButtons.Left
                ' A left click on the "C" header toggles every checkbox at once.
                If e.ColumnHeader AndAlso e.Column = Sv.Columns("C").Index Then
                    CheckAll_SpreadHeader(spr, e)
                End If
            Case MouseButtons.Right
                ' The active cell moves first so that popup actions such as the checklist use the
                ' clicked row.
                SetActiveCell_RClick(spr, e)
                popRightClick.ShowPopup(Cursor.Position)
        End Select
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If UpdateChk("1") Then
            _cont.LoadList()
        End If
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        If UpdateChk("") Then
            _cont.LoadList()
        End If
    End Sub

    Public Sub New()
        InitializeComponent()

        SpreadSetCursor(Me)

        ' From here on, radio-group changes trigger searches.
        _isLoaded = True
    End Sub

    Public Sub SetController(controller As HerbsRxListController) Implements IHerbsRxList.SetController
        Me._cont = controller
    End Sub

    Public Sub LoadList(infos As List(Of (HerbsRxModel, WjModel))) Implements IHerbsRxList.LoadList
        ' Resetting to 0 before resizing drops old rows' tags and cell types, and an empty list
        ' leaves the grid empty.
        Sv.RowCount = 0
        Sv.RowCount = infos.Count

        If infos.Count = 0 Then
            Return
        End If

        Dim i As Integer = 0

        ' i follows list order, so row i holds the i-th tuple.
        For Each info As (rx As HerbsRxModel, wj As WjModel) In infos
            Dim rx = info.rx
            Dim wj = info.wj

            CellX(Sv, i, 0).Tag = rx

            CellX(Sv, i, "전송").CellType = If(rx.Send = "1", CancelButtonCellType, SubmitButtonCellType)

            ' The 완 mark is only set for 탕제실, since SetVisiblity hides that column in 진료실.
            If _cont.CallPlace = CallPlace.탕제실 AndAlso rx.Chk = "1" Then
                CellX(Sv, i, "완").Value = My.Resources.Check_Hoon
            End If

            ' A yyyyMMdd Ymd is shown with dashes through the "0000-00-00" mask.
            CellX(Sv, i, "처방일자").Value = sFormat(rx.Ymd, "0000-00-00")
            CellX(Sv, i, "차트번호").Value = rx.Chart
            CellX(Sv, i, "수진자명").Value = wj.suname
            CellX(Sv, i, "유형").Value = rx.Yuhyung
            CellX(Sv, i, "성").Value = wj.sex
            CellX(Sv, i, "나이").Value = AgeCalculate2(rx.Ymd, wj.birthday)
            CellX(Sv, i, "탕전코드").Value = rx.Code
            CellX(Sv, i, "탕전명칭").Value = rx.Name
            CellX(Sv, i, "1일복용팩수").Value = rx.Pack
            CellX(Sv, i, "총투약일수").Value = rx.Chongto
            CellX(Sv, i, "총팩수").Value = rx.Packs
            CellX(Sv, i, "팩당용량").Value = rx.Packcc
            ' "Y" and "1" flags become Booleans for the checkbox columns.
            CellX(Sv, i, "심층변증방제기술료").Value = rx.Sim = "Y"
            CellX(Sv, i, "출력여부").Value = rx.Print = "1"
            ' Gu "3" is shown as "100%", and any other value as "급여".
            CellX(Sv, i, "본인부담").Value = If(rx.Gu = "3", "100%", "급여")
            CellX(Sv, i, "체크리스트제출여부").Value = rx.Check = "1"
            CellX(Sv, i, "탕전구분").Value = ConvertHerbsUtils.HerbsRoomGubunToText(rx.Gubun)
            ' The code is followed by its label: "3" gives "3 한의사", and any other code gives
            ' "<code> 한약사".
            CellX(Sv, i, "조제면허종류").Value = $"{rx.Pr_doctype} {If(rx.Pr_doctype = "3", "한의사", "한약사")}"
            CellX(Sv, i, "조제면허번호").Value = rx.Pr_meonheo
            CellX(Sv, i, "조제담당자").Value = rx.Pr_name
            CellX(Sv, i, "공동요양기관기호").Value = rx.Pub_yoyangkiho
            CellX(Sv, i, "공동이름").Value = rx.Pub_name

            i += 1
        Next
    End Sub

    Public Sub SetYmd(ymd As String) Implements IHerbsRxList.SetYmd
        ' getDate falls back to Date.MinValue, and the end date copies the start date, so the
        ' range covers a single day.
        dteSymd.EditValue = getDate(ymd, Date.MinValue)
        dteEymd.EditValue = dteSymd.EditValue
    End Sub

    Public Sub SetVisiblity() Implements IHerbsRxList.SetVisiblity
        ' Reads _cont, so it must run after SetController.
        If _cont.CallPlace = CallPlace.진료실 Then
            btnSave.Visible = False
            btnCancel.Visible = False
            rgChk.Visible = False
            Sv.Columns("완").Visible = False
        Else
            rgState.Visible = False
            Sv.Columns("전송").Visible = False
        End If
    End Sub
End Class
