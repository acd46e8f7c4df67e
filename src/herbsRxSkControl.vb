Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread
Imports pelnodexModCommon
Imports FarPoint.Win.Spread

Public Class herbsRxSkControl
    ''' <summary>
    ''' Every method reads and writes the grid through this first sheet of sprSk.
    ''' </summary>
    Private ReadOnly Property Sv As SheetView
        Get
            Return sprSk.Sheets(0)
        End Get
    End Property

    Private Sub LoadToSpread(ByVal sks As List(Of SkModel))
        ' Zeroing the count first drops the old rows before one row per model is created.
        Sv.RowCount = 0
        Sv.RowCount = sks.Count

        For i = 0 To sks.Count - 1
            With sks(i)
                ' Column 0's Tag keeps the whole model for each row.
                CellX(Sv, i, 0).Tag = sks(i)
                CellX(Sv, i, "코드").Value = .code
                CellX(Sv, i, "명칭").Value = .kormyung
                CellX(Sv, i, "개시일자").Value = sFormat(.ymd, "0000-00-00")
            End With
        Next
    End Sub

    ''' <summary>
    ''' Sorting by code and then by ymd descending puts each code's latest ymd first, so only that
    ''' row is kept: A(ymd 1), A(ymd 3) and B yield A(ymd 3) and B.
    ''' </summary>
    Private Function GetRecentSkModels(ByVal dbSks As List(Of SkModel)) As List(Of SkModel)
        Dim result As New List(Of SkModel)

        Dim preSkCode As String = Nothing
        For Each sk In dbSks.OrderBy(Function(x) x.code).ThenByDescending(Function(x) x.ymd)
            If preSkCode <> sk.code Then result.Add(sk)
            preSkCode = sk.code
        Next

        Return result
    End Function

    Private Sub sprSk_CellClick(sender As Object, e As CellClickEventArgs) Handles sprSk.CellClick
        ' A right-click on any column header except " " opens the search for that column.
        If e.Column <> Sv.Columns(" ").Index AndAlso e.ColumnHeader AndAlso e.Button = MouseButtons.Right Then SprSearchShow(sprSk, 0, e.Column, 0)
    End Sub

    Private Sub sprSk_ButtonClicked(sender As Object, e As EditorNotifyEventArgs) Handles sprSk.ButtonClicked
        ' Column 0 acts as a single choice: clicking one row's button clears every other row.
        For i = 0 To Sv.RowCount - 1
            If e.Row <> i Then Sv.Cells(i, 0).Value = False
        Next
    End Sub

    Public Sub New()
        InitializeComponent()

        SpreadSetCursor(Me)
    End Sub

    ''' <summary>
    ''' The disease maps to code prefixes; with none, the grid is emptied. Otherwise rows must match
    ''' a prefix, not be flagged imperfect, start on or before ymd, and have sk_etc1 empty or later
    ''' than ymd.
    ''' </summary>
    Friend Sub LoadList(ByVal disease As String, ByVal ymd As String)
        Dim skCodes = ConvertHerbsUtils.DiseaseToSkCodes(disease).skCodes

        If skCodes Is Nothing OrElse skCodes.Length = 0 Then
            Sv.RowCount = 0
        Else
            Dim skCodeFilters = skCodes.Select(Function(x) $"sk_code LIKE '{x}%'")
            Dim filter = $"
AND sk_imperfect <> '1' 
AND sk_ymd <= '{ymd}'
AND (sk_etc1 = '' OR sk_etc1 > '{ymd}')
AND ({String.Join(" OR ", skCodeFilters)})"

            Dim dbSks = SkData.GetList("hsk", "*", filter)
            Dim sks = GetRecentSkModels(dbSks)

            LoadToSpread(sks)
        End If
    End Sub

    ''' <summary>
    ''' Returns the code of the first checked row, or Nothing when no row is checked.
    ''' </summary>
    Friend Function GetSelectedSkCode() As String
        For i = 0 To Sv.RowCount - 1
            If CBool(Sv.Cells(i, 0).Value) Then Return CStr(CellX(Sv, i, "코드").Value)
        Next

        Return Nothing
    End Function
End Class
