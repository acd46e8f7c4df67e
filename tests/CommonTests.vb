''' <summary>
''' Checks that GetBungi maps months to quarters and that GetYmdRangeOfBungi turns any date into its
''' quarter's first and last day as yyyyMMdd, including 29 February of a leap year. It also checks
''' that herbsCheckListSubmitCheck is true only for the exact clinic, patient and day recorded by
''' herbsSelectLink, so the next day of the same patient stays false.
''' </summary>
Public Class CommonTests
    <Fact>
    Public Sub Bungi_MapsMonthsToQuarters_AndRangeEndsOnTheQuartersLastDay()
        Assert.Equal({1, 1, 2, 3, 4}, {1, 3, 4, 9, 12}.Select(Function(m) Common.GetBungi(m)))
        Assert.Equal(("20240701", "20240930"), Common.GetYmdRangeOfBungi(New Date(2024, 8, 15)))
        Assert.Equal(("20241001", "20241231"), Common.GetYmdRangeOfBungi(New Date(2024, 12, 31)))
        Assert.Equal(("20240101", "20240331"), Common.GetYmdRangeOfBungi(New Date(2024, 2, 29)))
    End Sub

    <Fact>
    Public Sub CheckListSubmitCheck_IsTrueOnlyAfterSelectLinkOfThatPatientAndDay()
        ResetDb()
        ' The e-form keeps its records across runs: a patient of this run's own.
        Dim jumin = Date.Now.ToString("yyMMddHHmmssf")
        Assert.False(Common.herbsCheckListSubmitCheck("11100011", jumin, "20240105"))
        Common.herbsSelectLink("BZ00000024", "11100011", jumin, "20240105", "홍길동", "D1")
        Assert.True(Common.herbsCheckListSubmitCheck("11100011", jumin, "20240105"))
        Assert.False(Common.herbsCheckListSubmitCheck("11100011", jumin, "20240106"))
    End Sub
End Class
