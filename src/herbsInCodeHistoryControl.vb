' Shows one herb code's intake history for a single period. LoadData stores the code and date,
' fills the name and ingredient boxes, and sets the year and period spinners. It then fetches that
' period's intake rows and writes them to the spread, newest first, with a unit price on each row.
' Totals and an overall unit price go in the bottom boxes. Changing either spinner reloads the
' same code at the chosen period, and Clear resets the spinners to today without a loaded code.
Imports System.ComponentModel
Imports pelnodexModels
Imports pelnodexModCommon
Imports pelnodexModComSpread

Public Class herbsInCodeHistoryControl

    Private _loadInfo As LoadInfo
    Private isLoaded As Boolean

    Private Class LoadInfo
        Friend Property YCode As String
        Friend Property Ymd As String
        ''' <summary>
        ''' Taken from Ymd's month; an unparsable Ymd falls back to Date.MinValue, so the month used
        ''' is 1.
        ''' </summary>
        Friend ReadOnly Property Bungi As Integer
            Get
                Return Common.GetBungi(getDate(Ymd, Date.MinValue).Month)
            End Get
        End Property
    End Class

    Public ReadOnly Property Sv As FarPoint.Win.Spread.SheetView
        Get
            Return spr.Sheets(0)
        End Get
    End Property

    Private Sub SetBasicInfos()
        Dim hb = HerbsMedBasisRepository.GetData(_loadInfo.YCode, _loadInfo.Ymd)
        txtYCode.Text = _loadInfo.YCode
        txtHerbsName.Text = hb?.Name
        txtSungbun.Text = hb?.Sungbun
    End Sub

    Private Sub SetSearchInfos(dte As Date)
        seYear.Value = dte.Year
        seBungi.Value = Common.GetBungi(dte.Month)
    End Sub

    Private Sub SetSpreadInfos(his As List(Of HerbsInModel))
        ' Dropping to zero rows first throws away the previous load's cells before sizing to the
        ' new list.
        Sv.RowCount = 0
        Sv.RowCount = his.Count

        ' idx starts at 0 and rows follow descending Ymd, so row 0 holds the latest intake.
        Dim idx As Integer
        For Each hi In his.OrderByDescending(Function(x) x.Ymd)
            CellX(Sv, idx, "입고일자").Value = getDate(hi.Ymd, Date.MinValue).ToString("yyyy-MM-dd")
            CellX(Sv, idx, "용량").Value = hi.Amount
            CellX(Sv, idx, "금액").Value = hi.Kumak
            CellX(Sv, idx, "단가(g)").Value = CalculateUtils.GetDanga(hi.Amount, hi.Kumak)
            idx += 1
        Next
    End Sub

    Private Sub SetBottomInfos(his As List(Of HerbsInModel))
        Dim sumA = his.Sum(Function(x) x.Amount)
        Dim sumK = his.Sum(Function(x) x.Kumak)
        ' The overall price comes from the summed amount and sum, so it is weighted by amount
        ' rather than averaged over the row prices.
        Dim danga = CalculateUtils.GetDanga(sumA, sumK)
        txtSumAmount.Text = sumA
        txtSumKumak.Text = sumK
        txtUpperPrice.Text = danga
    End Sub

    Public Sub New()
        InitializeComponent()

        SpreadSetCursor(Me)

        Me.isLoaded = True
    End Sub

    Private Function GetHis() As List(Of HerbsInModel)
        ' Period bounds come from the stored Ymd; Item1 and Item2 are the start and end passed to
        ' the query.
        Dim range = Common.GetYmdRangeOfBungi(getDate(_loadInfo.Ymd, Date.MinValue))
        Return HerbsInRepository.GetList(range.Item1, range.Item2, _loadInfo.YCode)
    End Function

    Public Sub LoadData(yCode As String, ymd As String)
        ' A repeat of the loaded code and date returns at once, so a spinner change that lands on
        ' the loaded period does not query again.
        If (_loadInfo?.YCode = yCode AndAlso _loadInfo?.Ymd = ymd) Then Return

        Dim dte = getDate(ymd, Date.MinValue)

        ClearDetail()

        _loadInfo = New LoadInfo With {.YCode = yCode, .Ymd = ymd}

        SetBasicInfos()
        isLoaded = False
        SetSearchInfos(dte)
        isLoaded = True

        Dim his = GetHis()
        SetSpreadInfos(his)
        SetBottomInfos(his)
    End Sub

    Public Sub Clear()
        isLoaded = False
        _loadInfo = Nothing
        txtYCode.Text = Nothing
        txtHerbsName.Text = Nothing
        txtSungbun.Text = Nothing

        SetSearchInfos(Now)
        ClearDetail()

        isLoaded = True
    End Sub

    Private Sub ClearDetail()
        txtSumAmount.Text = Nothing
        txtSumKumak.Text = Nothing
        txtUpperPrice.Text = Nothing
        Sv.RowCount = 0
    End Sub

    Private Sub seYear_EditValueChanged(sender As Object, e As EventArgs) Handles seYear.EditValueChanged, seBungi.EditValueChanged
        ' isLoaded is False during construction, Clear and LoadData, so setting the spin values
        ' there does not start a reload.
        If isLoaded = False OrElse _loadInfo Is Nothing Then Return

        ' For example, seBungi 2 gives month 6; the start of that period's range becomes the new
        ' Ymd passed to LoadData.
        Dim bungiRange = Common.GetYmdRangeOfBungi(New Date(CInt(seYear.Value), CInt(seBungi.Value * 3), 1))
        LoadData(_loadInfo.YCode, bungiRange.Item1)
    End Sub

End Class
