' Lists the YsData codes in force on a given date in the first sheet of the grid, each with its
' newest JkData name dated on or before that date. It then returns the codes of rows whose first
' column is checked. GetYsCodes reads only the rows that LoadList last wrote, so LoadList must run
' first.
Imports pelnodexModCommon
Imports pelnodexModComSpread
Public Class herbsRxBigupControl

    Private ReadOnly Property Sv() As FarPoint.Win.Spread.SheetView
        Get
            Return spr.Sheets(0)
        End Get
    End Property

    Public Sub New()

        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        modComSpread.SpreadSetCursor(Me)
    End Sub

    Private Shared Function SqlText(value As String) As String
        ' Doubles backslashes and single quotes so a value can sit inside a quoted SQL literal,
        ' and turns Nothing into an empty string; for example, O'Neil becomes O''Neil.
        Return If(value, "").Replace("\", "\\").Replace("'", "''")
    End Function

    '약수가코드
    Friend Sub LoadList(ymd As String)

        ' Keeps codes with ys_etc17 = '1' whose ys_jungji is empty or later than ymd. These are
        ' string comparisons, so ymd must use the stored date format.
        Dim YsDatas = YsData.GetList("ys_code, ys_hmcode", $"AND ys_etc17 = '1' AND (ys_jungji = '' OR ys_jungji > '{SqlText(ymd)}') ORDER BY ys_code ", True)
        Dim YsCodes = YsDatas.Select(Function(x) x.code)

        Dim JkDatas = JkData.GetList("jk_code, jk_kormyung", $"AND jk_code IN ('{String.Join("','", YsCodes.Select(Function(c) SqlText(c)))}') AND jk_ymd <= '{SqlText(ymd)}'", True)
        Dim JkDatasByCode = JkDatas.ToLookup(Function(x) x.code)

        ' Setting the count to zero first drops the old rows before the grid is resized.
        Sv.RowCount = 0
        '약수가코드
        '명칭
        '항
        '목
        Sv.RowCount = YsDatas.Count
        For i As Int32 = 0 To Sv.RowCount - 1
            Dim YsData = YsDatas(i)
            ' Takes the newest name row dated on or before ymd; older rows for the same code are
            ' ignored. A code with no such row gets no name.
            Dim JkData = JkDatasByCode(YsData.code).OrderByDescending(Function(x) x.ymd).ElementAtOrDefault(0)
            modComSpread.CellX(Sv, i, "약수가코드").Value = YsData.code
            modComSpread.CellX(Sv, i, "명칭").Value = JkData?.kormyung
            ' An hmcode of "1234" gives "12" here and "34" in the next column; a shorter hmcode
            ' gives shorter or empty parts.
            modComSpread.CellX(Sv, i, "항").Value = Microsoft.VisualBasic.Left(YsData.hmcode, 2)
            modComSpread.CellX(Sv, i, "목").Value = Microsoft.VisualBasic.Mid(YsData.hmcode, 3, 2)
        Next
    End Sub

    Friend Function GetYsCodes() As List(Of String)

        Dim YsCodes As New List(Of String)
        For i As Int32 = 0 To Sv.RowCount - 1
            ' The first column's value acts as the row's check flag.
            If modComSpread.CellX(Sv, i, 0).Value Then
                Dim YsCode As String = Trim(modComSpread.CellX(Sv, i, "약수가코드").Value)
                If YsCode <> "" Then
                    YsCodes.Add(YsCode)
                End If
            End If
        Next

        Return YsCodes
    End Function
End Class
