Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports pelnodexModComSpread.modComSpread

''' <summary>
''' Shows one saved prescription's header line and its herb lines in the grid's first sheet.
''' isHistory must be set before LoadData, which applies it as the sheet's protection.
''' </summary>
Public Class frmHerbsRxHistory
    ''' <summary>
    ''' True shows the prescription read-only, as the history list opens it.
    ''' </summary>
    Public isHistory As Boolean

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
    End Sub

    Public Sub LoadData(rxAuto As Long)
        Dim rx = HerbsRxRepository.GetModelWithRxl(rxAuto)
        ' Protection and the emptying of the grid happen before the lookup result is checked. An
        ' unknown rxAuto therefore leaves an empty grid and lblInfo still showing its previous
        ' text.
        Sv.Protect = isHistory
        Sv.RowCount = 0
        If rx Is Nothing Then Return
        lblInfo.Text = $"{sFormat(rx.Ymd, "0000-00-00")}  {rx.Code} {HerbsPresRepository.GetName(rx.Code, rx.Ymd)}  1일 {rx.Pack}팩 / {rx.Chongto}일 / 총 {rx.Packs}팩"
        Sv.RowCount = rx.Rxls.Count
        Dim row = 0
        ' Rows are written in ascending Dup order, so row 0 holds the line with the smallest Dup
        ' whatever order Rxls has.
        For Each rxl In rx.Rxls.OrderBy(Function(x) x.Dup)
            CellX(Sv, row, "약재코드").Value = rxl.Code
            ' The grid shows Item2 of the name pair looked up for the herb code.
            CellX(Sv, row, "약재명칭").Value = HerbsMedBasisRepository.GetNames(rxl.Code).Item2
            CellX(Sv, row, "용량").Value = rxl.Amount
            CellX(Sv, row, "가감").Value = $"{rxl.Gagam} {ConvertHerbsUtils.GagamToText(rxl.Gagam)}"
            CellX(Sv, row, "단가").Value = rxl.Danga
            CellX(Sv, row, "금액").Value = rxl.Kumak
            CellX(Sv, row, "원산지").Value = rxl.Origin
            row += 1
        Next
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
