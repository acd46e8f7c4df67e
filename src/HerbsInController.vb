' Records herb purchases and, after each save or delete, rebuilds an upper-price row for a later
' period. The purchase date picks its period through GetYmdRangeOfBungi, and the upper price is
' read over that range. A new price row starts four months after the range start. Older rows for
' the same code that overlap it are first cut back to end the day before. A log text describing
' the purchase goes with both the cut-back and the new row.
Imports pelnodexModCommon
Imports pelnodexVarSetup

Public Class HerbsInController
    Dim ReadOnly view As IHerbsIn
    Dim ReadOnly mUsrR As clsVarSetup.userRecord

    ''' <summary>
    ''' The start keeps the day of bungiSDate four months on, with AddMonths clamping to shorter
    ''' months. The end is the last day of the month two months after that start. For example, a
    ''' range starting in month 1 gives a start in month 5 and an end on the last day of month 7.
    ''' </summary>
    Private Function GetNextUpperPriceYmdRange(bungiSDate As Date) As (String, String)
        Dim nextSymd = bungiSDate.AddMonths(4)

        Dim nextEymd = nextSymd.AddMonths(2)
        nextEymd = New Date(nextEymd.Year, nextEymd.Month, Date.DaysInMonth(nextEymd.Year, nextEymd.Month))

        Return (String.Format("{0:yyyyMMdd}", nextSymd), String.Format("{0:yyyyMMdd}", nextEymd))
    End Function
    Private Sub UpdateUpperPrice(hi As HerbsInModel)
        Dim bungiYmdRange = GetYmdRangeOfBungi(getDate(hi.Ymd))
        Dim nextBungiYmdRange = GetNextUpperPriceYmdRange(getDate(bungiYmdRange.Item1))
        Dim danga = HerbsCalcRepository.GetUpperPrice(hi.Ycode, bungiYmdRange.Item1, bungiYmdRange.Item2)
        Dim hcNew = New HerbsCalcModel With {.YCode = hi.Ycode, .Danga = danga, .Symd = nextBungiYmdRange.Item1}
        ' The end date comes from the repository for this code and start, not from the range
        ' computed above.
        hcNew.Eymd = HerbsCalcRepository.GetEndYmdForDangaSave(hcNew.YCode, hcNew.Symd)
        Dim newLine = Environment.NewLine
        Dim logText =
            $"구분:입고{newLine}" +
            $"일자:{hi.Ymd}{newLine}" +
            $"용량:{hi.Amount}{newLine}" +
            $"금액:{hi.Kumak}{newLine}" +
            $"herbsinAuto:{hi.Auto}"
        ' This must run before the save, so that earlier rows no longer run past the new start
        ' date.
        UpdateUpperPriceOfOverlappingDates(hcNew.YCode, hcNew.Symd, logText)
        HerbsCalcRepository.Save(hcNew, mUsrR.ID, logText)
    End Sub
    Private Sub UpdateUpperPriceOfOverlappingDates(yCode As String, sYmd As String, logText As String)
        Dim oldHerbsCalcList = HerbsCalcRepository.GetListOfPrevOverlappDates(yCode, sYmd)
        ' The day before the new start, in yyyyMMdd form; every overlapping row gets this same
        ' end.
        Dim prevEymd = getDate(sYmd).AddDays(-1).ToString("yyyyMMdd")
        For Each hc In oldHerbsCalcList
            HerbsCalcRepository.UpdateEymd(hc.YCode, hc.Symd, prevEymd, mUsrR.ID, logText)
        Next
    End Sub
    Sub New(view As IHerbsIn, mUsrR As clsVarSetup.userRecord)
        Me.view = view
        Me.mUsrR = mUsrR
        view.SetController(Me)
    End Sub
    Friend Function Save(his As IEnumerable(Of HerbsInModel)) As Boolean
        For Each hi In his
            HerbsInRepository.Save(hi, mUsrR.ID)
            UpdateUpperPrice(hi)
        Next
        Return True
    End Function

    Friend Function Delete(his As IEnumerable(Of HerbsInModel)) As Boolean
        For Each hi In his
            ' The deleted purchase still supplies the code and date used to rebuild the upper
            ' price.
            HerbsInRepository.Delete(hi.Auto)
            UpdateUpperPrice(hi)
        Next
        Return True
    End Function
    Friend Sub Clear()
        view.Clear()
    End Sub
    Friend Sub LoadHistory()
        view.LoadHistory()
    End Sub

    Friend Sub LoadBase()
        view.LoadBase()
    End Sub
End Class
