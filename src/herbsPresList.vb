' Shows herbal prescription records fetched for a date in a spread sheet and reports a
' double-clicked row to the host. The public LoadList stores the date, passes it to the search
' control and loads with an empty search. Later searches reuse that stored date. Each row keeps
' its model in column 0's Tag, which the double-click handler reads back.
Imports pelnodexModCommon
Imports pelnodexModComSpread
Public Class herbsPresList
    Private ReadOnly Property Sv() As FarPoint.Win.Spread.SheetView
        Get
            Return Me.sprBase.Sheets(0)
        End Get
    End Property

    Private Ymd As String

    Private Sub sprBase_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprBase.CellDoubleClick
        If e.ColumnHeader Then Exit Sub
        ' Column 0's Tag holds the row's model, set by the private LoadList.
        Dim rowTag = CellX(Sv, e.Row, 0).Tag

        ' Rows whose Tag is empty or not a model raise no event.
        If (rowTag?.GetType() = GetType(HerbsPresModel)) Then
            RaiseEvent Selected(CType(rowTag, HerbsPresModel))
        End If
    End Sub

    Private Sub searchBase_Searched(search As HerbsPresSearchDTO) Handles searchBase.Searched
        Me.LoadList(search)
    End Sub

    Private Sub LoadList(search As HerbsPresSearchDTO)
        ' This replaces any date on the search with the stored one, so the public LoadList must
        ' run first to set it.
        search.Ymd = Me.Ymd
        Dim list = HerbsPresRepository.GetList(search)
        ' Resetting to zero first drops the previous rows, so no old values or Tags remain after
        ' resizing.
        Sv.RowCount = 0
        Sv.RowCount = list.Count
        Dim row = 0
        For Each hp As HerbsPresModel In list
            CellX(Sv, row, 0).Tag = hp
            CellX(Sv, row, "범주").Value = hp.Category
            CellX(Sv, row, "질병").Value = hp.Disease
            CellX(Sv, row, "처방분류").Value = hp.subjectCode
            CellX(Sv, row, "처방분류명").Value = hp.subjectName
            CellX(Sv, row, "기준코드").Value = hp.Code
            CellX(Sv, row, "기준처방명").Value = hp.Name
            CellX(Sv, row, "시작일자").Value = sFormat(hp.Symd, "0000-00-00")
            CellX(Sv, row, "종료일자").Value = sFormat(hp.Eymd, "0000-00-00")
            CellX(Sv, row, "2첩당단가").Value = hp.Danga
            CellX(Sv, row, "상한금액").Value = hp.Kumak
            CellX(Sv, row, "급여").Value = hp.Gu
            row = row + 1
        Next
    End Sub

    Public Sub New()
        InitializeComponent()
        '선택되는 row의 배경색 구성
        SpreadSetCursor(Me)
    End Sub

    Public Event Selected(ByVal hp As HerbsPresModel) 'Event 선언

    Public Sub LoadList(Optional ByVal oYmd As String = "")
        Ymd = oYmd
        ' A blank or whitespace-only date falls back to today as eight digits, year then month
        ' then day.
        If Trim(Ymd) = "" Then
            Ymd = Format(Now, "yyyyMMdd")
        End If
        Me.searchBase.Ymd = Ymd
        Me.LoadList(New HerbsPresSearchDTO())

    End Sub

End Class
