' A control that fills a spreadsheet grid with herb prescription codes and reports the row a user
' double-clicks. The search control's Searched event, or the public Display call, reloads the grid
' from HerbsCdRepository. Each row stores its model in the first cell's Tag, which the
' double-click handler reads back and raises as Selected.
Imports pelnodexModels
Imports pelnodexModels.HerbRepository
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.CellType.TextCellType
Imports pelnodexModCommon
Imports pelnodexModComSpread
Public Class herbsCdList
    Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        modComSpread.SpreadSetCursor(Me)
    End Sub
    Private ReadOnly Property Sv As SheetView
        Get
            Return spr.Sheets(0)
        End Get
    End Property
    Private Sub Display(search As HerbsPresSearchDTO)
        Dim list = HerbsCdRepository.GetList(search)
        ' Zeroing RowCount first drops old rows before the grid is sized to the new list, so an
        ' empty result leaves an empty grid.
        Sv.RowCount = 0 : Sv.RowCount = list.Count
        Dim nRow As Integer = 0
        For Each hc In list
            ' The whole model sits in column 0's Tag so the double-click handler can return it
            ' without rebuilding it from cell text.
            CellX(Sv, nRow, 0).Tag = hc
            CellX(Sv, nRow, "사용자코드").Value = hc.Code
            CellX(Sv, nRow, "기준코드").Value = hc.YCode
            CellX(Sv, nRow, "명칭").Value = hc.Name
            CellX(Sv, nRow, "1일복용").Value = hc.Pack
            CellX(Sv, nRow, "복용일").Value = hc.Chongto
            CellX(Sv, nRow, "팩수").Value = hc.Packs
            CellX(Sv, nRow, "1팩(cc)").Value = hc.Packcc
            CellX(Sv, nRow, "범주").Value = hc.Category
            CellX(Sv, nRow, "질병").Value = hc.Disease
            CellX(Sv, nRow, "처방분류").Value = hc.subjectCode & " " & hc.subjectName
            CellX(Sv, nRow, "중지일자").Value = modCommon.sFormat(hc.Jungji, "0000-00-00")
            nRow += 1
        Next
    End Sub
    Private Sub searchUser_Searched(search As HerbsPresSearchDTO) Handles searchUser.Searched
        Display(search)
    End Sub

    Public Event Selected(hc As HerbsCdModel)

    Public Sub Display()
        ' Loads with a default-constructed search object.
        Display(New HerbsPresSearchDTO())
    End Sub

    Private Sub spr_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr.CellDoubleClick
        ' Header clicks and an empty grid are ignored, so the Tag is only read from a data row.
        If e.ColumnHeader Then Exit Sub
        If Sv.RowCount = 0 Then Exit Sub

        Dim hc = CType(Sv.Cells(e.Row, 0).Tag, HerbsCdModel)
        RaiseEvent Selected(hc)
    End Sub
End Class
