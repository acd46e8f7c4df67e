Imports pelnodexModCommon
Imports pelnodexVarSetup.clsVarSetup

''' <summary>
''' Runs the purchase and price controllers and the prescription counts against the database, with
''' no screen.
''' </summary>
Public Class HerbsDataTests
    Private Shared ReadOnly User As New userRecord With {.ID = "tester"}

    ''' <summary>
    ''' An IHerbsIn that does nothing, so HerbsInController can run without a form.
    ''' </summary>
    Private Class InView
        Implements brariTo.IHerbsIn
        Public Sub SetController(controller As brariTo.HerbsInController) Implements brariTo.IHerbsIn.SetController
        End Sub
        Public Sub Clear() Implements brariTo.IHerbsIn.Clear
        End Sub
        Public Sub LoadHistory() Implements brariTo.IHerbsIn.LoadHistory
        End Sub
        Public Sub LoadBase() Implements brariTo.IHerbsIn.LoadBase
        End Sub
    End Class

    ''' <summary>
    ''' An IHerbs that does nothing, so HerbsCalcController can run without a form.
    ''' </summary>
    Private Class CalcView
        Implements brariTo.IHerbs
        Public Sub SetController(controller As brariTo.HerbsCalcController) Implements brariTo.IHerbs.SetController
        End Sub
        Public Sub SetData(hmb As HerbsMedBasisModel) Implements brariTo.IHerbs.SetData
        End Sub
        Public Sub Clear() Implements brariTo.IHerbs.Clear
        End Sub
        Public Sub Display() Implements brariTo.IHerbs.Display
        End Sub
    End Class

    Private Shared Function Periods(yCode As String) As String()
        ' Each period as "symd-eymd:danga", in the repository's order.
        Return HerbsCalcRepository.GetDatas(yCode).Select(Function(x) $"{x.Symd}-{x.Eymd}:{x.Danga}").ToArray()
    End Function

    <Fact>
    Public Sub PurchaseSave_SetsNextQuarterUpperPrice_ClosingTheEarlierPeriod_AndDeleteRecalculates()
        ResetDb()
        ' An open-ended period at 10 per gram from 20240101 is what the purchases must close.
        HerbsCalcRepository.Save(New HerbsCalcModel With {.YCode = "Y1", .Symd = "20240101", .Eymd = "99991231", .Danga = 10}, "t")
        Dim cont As New brariTo.HerbsInController(New InView, User)
        Dim first = New HerbsInModel With {.Ycode = "Y1", .Ymd = "20240210", .Amount = 1000, .Kumak = 25000, .Out = "0"}
        Dim second = New HerbsInModel With {.Ycode = "Y1", .Ymd = "20240305", .Amount = 1000, .Kumak = 35000, .Out = "0"}
        cont.Save({first, second})
        ' Together the purchases give (25000 + 35000) / (1000 + 1000) = 30. The new price starts
        ' 20240501 and the old period ends the day before.
        Assert.Equal({"20240101-20240430:10", "20240501-99991231:30"}, Periods("Y1"))

        cont.Delete({second})
        ' With only the first purchase left, the new period is worked out again as 25000 / 1000 =
        ' 25.
        Assert.Equal({"20240101-20240430:10", "20240501-99991231:25"}, Periods("Y1"))
    End Sub

    <Fact>
    Public Sub CalcController_SavesAndDeletesPeriods_AndDeleteAllAsksFirst()
        ResetDb()
        Dim cont As New brariTo.HerbsCalcController(New CalcView, User)
        Dim a = New HerbsCalcModel With {.YCode = "Y2", .Symd = "20240101", .Eymd = "20240630", .Danga = 5}
        Dim b = New HerbsCalcModel With {.YCode = "Y2", .Symd = "20240701", .Eymd = "99991231", .Danga = 6}
        cont.Save({a, b})
        cont.Delete({a})
        Assert.Equal({"20240701-99991231:6"}, Periods("Y2"))

        ' Delete with no argument removes every period of the current herb, and fails while no
        ' herb has been set.
        Assert.False(cont.Delete())
        cont.SetData(New HerbsMedBasisModel With {.Ycode = "Y2"})
        ' Answers holds the replies for the next message boxes; No keeps the period.
        Answers.Enqueue(DialogResult.No)
        Assert.False(cont.Delete())
        Assert.Single(Periods("Y2"))
        ' With no reply queued, the confirmation goes through and every period of Y2 is removed.
        Assert.True(cont.Delete())
        Assert.Empty(Periods("Y2"))
    End Sub

    <Fact>
    Public Sub GetRxCount_CountsTheLicencesPrescriptionsByYearMonthAndDay()
        ResetDb()
        For Each ymd In {"20240105", "20240105", "20240120", "20240301", "20230105"}
            SaveRx(New HerbsRxModel With {.Ymd = ymd, .Pr_meonheo = "1234"})
        Next
        SaveRx(New HerbsRxModel With {.Ymd = "20240105", .Pr_meonheo = "9999"})
        ' For licence 1234: 4 in 2024, 3 in January and 2 on 20240105. The 2023 prescription and
        ' licence 9999 are left out.
        Assert.Equal((4, 3, 2), HerbsRxRepository.GetRxCount("20240105", "1234"))
    End Sub
End Class
