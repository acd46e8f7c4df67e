Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports pelnodexModComSpread.modComSpread
Imports DevExpressLib.ComboBoxEditL.Extensions

''' <summary>
''' Maintains shared decoction room records. The list spread keeps each row's HerbsRoomModel in the
''' Tag of column 0, so a click can recover the record's Gubun and Code and ask the controller to
''' load it. GetModel builds a model from the edit fields, trimming each text. LoadData writes a
''' model back into those same fields. The Def flag is stored as "1" or an empty string and shown as
''' a checkbox. Save, delete and list loading all go through the HerbsRoomController.
''' </summary>
Public Class frmHerbsRoom
    Implements IHerbsRoom

    Private cont As HerbsRoomController

    Private ReadOnly Property Sv As FarPoint.Win.Spread.SheetView
        Get
            Return spr.Sheets(0)
        End Get
    End Property

    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        SpreadSetCursor(Me)
        ' The combos are filled here, so Clear can set SelectedIndex to 0 on a populated list.
        ComboUtils.AddRoomGubun(cmbGubun)
        ComboUtils.AddDocKind(cmbPrDocType)
    End Sub

#Region "Events"
    Private Sub frmHerbsRoom_Load(sender As Object, e As EventArgs) Handles Me.Load
        cont.Clear()
        cont.LoadList()
    End Sub

    Private Sub spr_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr.CellClick
        ' Header clicks and clicks on an empty sheet are ignored.
        If e.ColumnHeader OrElse Sv.RowCount = 0 Then Return
        ' The Tag was set by LoadList. The record is fetched again by Gubun and Code rather than
        ' shown from the Tag.
        Dim hr = CType(Sv.Cells(e.Row, 0).Tag, HerbsRoomModel)
        cont.LoadData(hr.Gubun, hr.Code)
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim errorMessage As String = Nothing
        ' On failure the controller's message is shown. On success only the list reloads, and the
        ' edit fields keep their values.
        If cont.Save(errorMessage) Then
            cont.LoadList()
        Else
            modCommon.Msg(errorMessage)
        End If
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        ' The key comes from the edit fields, not from the selected row. Gubun plus trimmed code
        ' identify the record.
        If cont.Delete(cmbGubun.GetValue, txtCode.Text?.Trim) Then
            cont.Clear()
            cont.LoadList()
        End If
    End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        cont.Clear()
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
#End Region

    Public Sub SetController(controller As HerbsRoomController) Implements IHerbsRoom.SetController
        cont = controller
    End Sub

    Public Sub LoadList(hrs As List(Of HerbsRoomModel)) Implements IHerbsRoom.LoadList
        ' Setting the count to 0 first drops the old rows and their cell values before the list is
        ' resized.
        Sv.RowCount = 0
        Sv.RowCount = hrs.Count
        For i = 0 To hrs.Count - 1
            Dim hr = hrs(i)
            CellX(Sv, i, 0).Tag = hr
            CellX(Sv, i, "구분").Value = ConvertHerbsUtils.HerbsRoomGubunToText(hr.Gubun)
            CellX(Sv, i, "코드").Value = hr.Code
            CellX(Sv, i, "탕전실연번").Value = hr.Num
            CellX(Sv, i, "담당자명").Value = hr.Pr_name
            CellX(Sv, i, "기관기호").Value = hr.Pub_yoyangkiho
            CellX(Sv, i, "이름").Value = hr.Pub_name
            ' The checkbox column is ticked only when Def is exactly "1".
            CellX(Sv, i, "기본").Value = hr.Def = "1"
        Next
    End Sub

    Public Sub Clear() Implements IHerbsRoom.Clear
        cmbGubun.SelectedIndex = 0
        cmbPrDocType.SelectedIndex = 0
        For Each txt In {txtCode, txtNum, txtPrMeonheo, txtPrName, txtPubYoyangkiho, txtPubName, txtPubTel, txtPubLocation}
            txt.Text = Nothing
        Next
        chkDef.Checked = False
    End Sub

    Public Function GetModel() As HerbsRoomModel Implements IHerbsRoom.GetModel
        ' ?.Trim returns Nothing for a Nothing text instead of throwing. Def becomes "1" when
        ' checked and an empty string otherwise.
        Return New HerbsRoomModel With {
            .Gubun = cmbGubun.GetValue,
            .Code = txtCode.Text?.Trim,
            .Num = txtNum.Text?.Trim,
            .Pr_doctype = cmbPrDocType.GetValue,
            .Pr_meonheo = txtPrMeonheo.Text?.Trim,
            .Pr_name = txtPrName.Text?.Trim,
            .Pub_yoyangkiho = txtPubYoyangkiho.Text?.Trim,
            .Pub_name = txtPubName.Text?.Trim,
            .Pub_tel = txtPubTel.Text?.Trim,
            .Pub_location = txtPubLocation.Text?.Trim,
            .Def = If(chkDef.Checked, "1", "")
        }
    End Function

    Public Sub LoadData(hr As HerbsRoomModel) Implements IHerbsRoom.LoadData
        cmbGubun.SetValue(hr.Gubun)
        txtCode.Text = hr.Code
        txtNum.Text = hr.Num
        cmbPrDocType.SetValue(hr.Pr_doctype)
        txtPrMeonheo.Text = hr.Pr_meonheo
        txtPrName.Text = hr.Pr_name
        txtPubYoyangkiho.Text = hr.Pub_yoyangkiho
        txtPubName.Text = hr.Pub_name
        txtPubTel.Text = hr.Pub_tel
        txtPubLocation.Text = hr.Pub_location
        ' Any Def value other than "1" leaves the box unchecked, so saving again writes an empty
        ' string.
        chkDef.Checked = hr.Def = "1"
    End Sub
End Class
