Imports FarPoint.Win.Spread
Imports pelnodexModCommon
Imports pelnodexVarSetup.clsVarSetup

''' <summary>
''' Drives the purchase screen and its add control through their grids, checking the histories and
''' the price periods a save produces.
''' </summary>
Public Class HerbsInTests
    Private Shared Function Cell(sv As SheetView, row As Integer, columnTag As String) As Cell
        Return sv.Cells(row, sv.Columns(columnTag).Index)
    End Function

    ''' <summary>Types 용량 and 금액 into a line as the grid's editor does.</summary>
    Private Shared Sub TypeLine(spr As FpSpread, row As Integer, amount As String, kumak As String)
        ' Column 4 is the amount and column 5 the price. EditChange is raised after each so the
        ' control recomputes the line, as typing would.
        spr.ActiveSheet.Cells(row, 4).Text = amount
        RaiseGrid(spr, "EditChange", New EditorNotifyEventArgs(row, 4))
        spr.ActiveSheet.Cells(row, 5).Text = kumak
        RaiseGrid(spr, "EditChange", New EditorNotifyEventArgs(row, 5))
    End Sub

    <Fact>
    Public Sub TwoPurchasesOfAHerb_Saved_GiveTheQuartersSums_AndTheNextUpperPrice()
        ResetDb()
        SeedReference()
        Try
            Call New brariTo.clsHerbs().ShowHerbsIn(New userRecord With {.ID = "tester"})
            Dim f = Application.OpenForms.OfType(Of brariTo.frmHerbsIn).Single()
            Dim add = f.herbsInAdd.spr, list = f.herbsList.spr
            ' New lines take this date from the editor.
            f.herbsInAdd.Date = #2024-02-10#
            For i = 1 To 2
                ' Each double-click on the Y1 row adds one line, so the loop adds two.
                RaiseGrid(list, "CellDoubleClick", New CellClickEventArgs(Enumerable.Range(0, list.ActiveSheet.RowCount).First(Function(r) Cell(list.ActiveSheet, r, "전산코드").Value = "Y1"), 1, MouseButtons.Left, False))
            Next
            Assert.Equal({"2024-02-10", "2024-02-10"}, {add.ActiveSheet.Cells(0, 3).Text, add.ActiveSheet.Cells(1, 3).Text})
            ' The date is typed as yyyyMMdd and shown with dashes.
            add.ActiveSheet.Cells(1, 3).Text = "20240305"
            TypeLine(add, 0, "1000", "25000")
            TypeLine(add, 1, "1000", "35000")
            ' Column 6 holds 35000 / 1000 = 35 per gram.
            Assert.Equal(35.0, CDbl(add.ActiveSheet.Cells(1, 6).Value))
            f.btnSave.PerformClick()
            ' With no message, the save needed no questions.
            Assert.Empty(Messages)

            Dim hist = f.herbsInHistory
            ' The quarter's history lists the newest purchase first.
            Assert.Equal({"2024-03-05", "2024-02-10"}, {Cell(hist.sprBungi.ActiveSheet, 0, "구입일자").Text, Cell(hist.sprBungi.ActiveSheet, 1, "구입일자").Text})
            RaiseGrid(hist.sprCode, "CellDoubleClick", New CellClickEventArgs(0, 0, MouseButtons.Left, False))
            RaiseGrid(add, "CellClick", New CellClickEventArgs(0, 0, MouseButtons.Left, False))
            Dim ch = f.herbsInCodeHistory
            ' The sums are 1000 + 1000 = 2000 and 25000 + 35000 = 60000, so the upper price is
            ' 60000 / 2000 = 30.
            Assert.Equal({"감초(국산)", "2000", "60000", "30"}, {ch.txtHerbsName.Text, ch.txtSumAmount.Text, ch.txtSumKumak.Text, ch.txtUpperPrice.Text})
            Assert.Equal("2024-03-05", Cell(ch.Sv, 0, "입고일자").Text)
            ' After ResetDb no earlier period exists, so the save writes only the new open-ended
            ' one.
            Assert.Equal({"20240501-99991231:30"}, HerbsCalcRepository.GetDatas("Y1").Select(Function(x) $"{x.Symd}-{x.Eymd}:{x.Danga}"))
        Finally
            CloseAllForms()
        End Try
    End Sub

    <Fact>
    Public Sub SaveAndDelete_RefuseWhatIsMissing_AndReportHiddenSavedLinesOnly()
        ResetDb()
        SeedReference()
        Dim stored As New HerbsInModel With {.Ycode = "Y1", .Ymd = "20240210", .Amount = 1000, .Kumak = 25000, .Out = "0"}
        HerbsInRepository.Save(stored, "tester")
        Using c As New brariTo.herbsInAddControl()
            Dim sv = c.spr.ActiveSheet, saves As IEnumerable(Of HerbsInModel) = Nothing, deletes As IEnumerable(Of HerbsInModel) = Nothing
            ' Loads that day's purchases, so the stored line is row 0.
            c.LoadData("20240210")
            Assert.False(c.TryGetDatasForSave(saves, deletes))
            ' A Y2 line without an amount is refused with its row number.
            c.AddNewLine("Y2")
            Assert.False(c.TryGetDatasForSave(saves, deletes))
            TypeLine(c.spr, 1, "500", "")
            Answers.Enqueue(DialogResult.No)
            ' An amount without a price asks whether to go on; No refuses.
            Assert.False(c.TryGetDatasForSave(saves, deletes))
            sv.Cells(1, 3).Text = ""
            ' Clearing the line's date gives the date message.
            Assert.False(c.TryGetDatasForSave(saves, deletes))
            Assert.Equal({"변경할 정보가 없습니다.!!", "2번째 줄 용량을 입력하세요.!!",
                          "2번째 줄 금액이 입력되지 않았습니다.!! 그래도 진행하시겠습니까?", "2번째 줄 일자를 입력하세요.!!"}, Messages)

            c.spr.ActiveSheet.SetActiveCell(1, 0) : PressKey(c.spr, Keys.Delete)
            c.spr.ActiveSheet.SetActiveCell(0, 0) : PressKey(c.spr, Keys.Delete)
            ' Delete empties the unsaved line but keeps it as a row, and hides the saved one with
            ' its values kept.
            Assert.Equal({"Y1", ""}, {sv.Cells(0, 0).Value, If(sv.Cells(1, 0).Value, "")})
            Assert.False(sv.Rows(0).Visible)
            Assert.True(c.TryGetDatasForSave(saves, deletes))
            Assert.Empty(saves)
            ' Only the hidden saved line is reported, matched by the Auto the stored record
            ' carries.
            Assert.Equal({stored.Auto}, deletes.Select(Function(x) x.Auto))

            Answers.Enqueue(DialogResult.No)
            ' Deleting asks first; No refuses, and the next call with no queued reply goes
            ' through.
            Assert.False(c.TryGetDatasForDelete(deletes))
            Assert.True(c.TryGetDatasForDelete(deletes))
            Assert.Equal({stored.Auto}, deletes.Select(Function(x) x.Auto))
        End Using
    End Sub
End Class
