' Lists purchase dates and herb codes in two spread grids and reports the user's pick. LoadData
' fills both grids without a filter. A search from serachControl narrows both grids to codes
' matching the search and shows the condition in a label. A double-click on either grid raises
' DataSelected with only one argument set.
Imports System.Windows.Forms
Imports FarPoint.Win.Spread
Imports pelnodexModCommon
Imports pelnodexModComSpread

Public Class herbsInHistoryControl
    Private ReadOnly Property SvCode As SheetView
        Get
            Return sprCode.ActiveSheet
        End Get
    End Property

    Private ReadOnly Property SvBungi As SheetView
        Get
            Return sprBungi.ActiveSheet
        End Get
    End Property


    Private Function GetBungiText(month As Integer) As String
        Return String.Format("{0}분기", Common.GetBungi(month))
    End Function

    Private search As HerbsSearchDTO
    Private Sub SetSearchCondition(search As HerbsSearchDTO)
        Me.search = search
        ' The label is shown only when a search has data, but its text is always reset, so
        ' clearing with Nothing leaves an empty label.
        Dim exists As Boolean = (search IsNot Nothing AndAlso search.IsSearchDataExists)
        lblCondition.Visible = exists
        lblCondition.Text = GetSearchConditionText(search)
    End Sub

    Private Function GetSearchConditionText(search As HerbsSearchDTO) As String
        If search Is Nothing Then
            Return ""
        End If
        Dim list As New List(Of String)

        If search.YCode <> "" Then
            list.Add($"코드 = {search.YCode}")
        End If

        If search.Name <> "" Then
            list.Add($"명칭 = {search.Name}")
        End If

        If search.Site <> "" Then
            Dim siteName = HerbsMedBasisRepository.GetSiteName(search.Site)
            list.Add($"제약사 = {siteName}({search.Site})")
        End If

        ' Parts are joined with a comma and three spaces; with no conditions the result is an
        ' empty string.
        Return String.Join(",   ", list)

    End Function

    Private Sub serachControl_Searched(search As HerbsSearchDTO) Handles serachControl.Searched
        ' With paged:=False every match is fetched. yCodes is a deferred query that both
        ' GetPurchaseDates and LoadCode enumerate.
        Dim bases = HerbsMedBasisRepository.GetSearchDatas(search, HerbsMedKind.Base, paged:=False)
        Dim yCodes = bases.Select(Function(x) x.Ycode)
        Dim ymds = HerbsInRepository.GetPurchaseDates(yCodes)
        SetSearchCondition(search)
        LoadBungi(ymds)
        LoadCode(yCodes)


    End Sub
    Private Sub LoadCode()
        LoadCode(Nothing)
    End Sub
    Private Sub LoadCode(searchedYCodes As IEnumerable(Of String))
        Dim dict = HerbsMedBasisRepository.GetNameDict(HerbsInRepository.GetYCodes(searchedYCodes))
        ' Sorting by name, not by code, sets the order in which the rows are written.
        Dim sortedList = (From x In dict Order By x.Value Select x).ToDictionary(Function(x) x.Key, Function(x) x.Value)
        ' Setting RowCount to zero first removes any old rows before the grid is resized.
        SvCode.RowCount = 0
        SvCode.RowCount = sortedList.Count
        Dim r As Integer = 0
        For Each itm In sortedList
            CellX(SvCode, r, "전산코드").Value = itm.Key
            CellX(SvCode, r, "약재명칭").Value = itm.Value
            r = r + 1
        Next
    End Sub

    Private Sub LoadBungi(ymds As List(Of String))
        SvBungi.RowCount = 0
        SvBungi.RowCount = ymds.Count
        Dim r As Integer = 0
        ' Dates are sorted as strings in descending order.
        For Each ymd In (From x In ymds Order By x Descending)
            Dim indt = getDate(ymd, DateTime.MinValue)

            ' The raw date string is kept in the Tag of column 0 so the double-click handler can
            ' return it unformatted.
            CellX(SvBungi, r, 0).Tag = ymd
            CellX(SvBungi, r, "구입일자").Value = indt.ToString("yyyy-MM-dd")
            CellX(SvBungi, r, "분기").Value = GetBungiText(indt.Month)
            r += 1
        Next
    End Sub

    Private Sub sprBungi_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprBungi.CellDoubleClick
        ' Clicks on header cells are ignored.
        If e.ColumnHeader Then Exit Sub
        RaiseEvent DataSelected(SvBungi.Cells(e.Row, 0).Tag, Nothing)
    End Sub

    Private Sub sprCode_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprCode.CellDoubleClick
        If e.ColumnHeader Then Exit Sub
        RaiseEvent DataSelected(Nothing, SvCode.Cells(e.Row, 0).Value)
    End Sub

    ''' <summary>
    ''' The bungi grid sends only ymd and the code grid only code; the other argument is Nothing.
    ''' </summary>
    Public Event DataSelected(ymd As String, code As String)


    Public Sub New()

        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()

        SpreadSetCursor(Me)

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.

    End Sub

    Public Sub LoadData()
        ' Passing Nothing hides the condition label before the unfiltered load.
        SetSearchCondition(Nothing)
        Dim ymds = HerbsInRepository.GetPurchaseDates
        LoadBungi(ymds)
        LoadCode()

    End Sub

    Public Sub Clear()

    End Sub
End Class
