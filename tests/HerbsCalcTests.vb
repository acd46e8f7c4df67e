Imports FarPoint.Win.Spread
Imports pelnodexModCommon
Imports pelnodexModComSpread.modComSpread
Imports pelnodexVarSetup.clsVarSetup

''' <summary>
''' Drives the herb price screen and its two controls through their grids and repositories, checking
''' what is shown against what is stored.
''' </summary>
Public Class HerbsCalcTests
    <Fact>
    Public Sub PickHerb_AddPeriod_Save_ShowsInListAndDatabase()
        ResetDb()
        SeedReference()
        Try
            ' The form is opened through clsHerbs and then looked up among the open forms; Single
            ' fails if a form from an earlier test was left open.
            Call New brariTo.clsHerbs().ShowHerbsCalc(New userRecord With {.ID = "tester"})
            Dim f = Application.OpenForms.OfType(Of brariTo.frmHerbsCalc).Single()
            f.searchControl.SetSearch(brariTo.HerbsSearchKind.코드, "Y1")
            f.searchControl.RaiseSearch()
            ' A double-click on row 0 of the filtered list loads that herb into the editor, whose
            ' info grid then shows its ingredient name.
            RaiseGrid(f.herbsList.spr, "CellDoubleClick", New CellClickEventArgs(0, 1, MouseButtons.Left, False))
            Assert.Equal("감초", New pelnodexModComSpread.SheetViewTagEditor(f.herbsAdd.sprInfo.ActiveSheet).GetValue("성분명칭"))

            Dim sv = f.herbsAdd.sprCalc.ActiveSheet
            CellX(sv, 0, "시작일자").Value = "20240101"
            CellX(sv, 0, "종료일자").Value = "20241231"
            CellX(sv, 0, "단가").Value = "10000"
            ' Setting a cell's Value from code does not raise EditChange, so the event is raised
            ' by hand to make the control recompute as if the price had been typed.
            RaiseGrid(f.herbsAdd.sprCalc, "EditChange", New EditorNotifyEventArgs(0, sv.Columns("단가").Index))
            f.btnSave.PerformClick()

            Dim saved = HerbsCalcRepository.GetDatas("Y1").Single()
            ' What is stored is the per-gram price of 20 worked out from the typed 10000, not the
            ' typed figure itself.
            Assert.Equal({"20240101", "20241231", "20"}, {saved.Symd, saved.Eymd, saved.Danga.ToString()})
            Dim list = f.herbsList.spr.ActiveSheet
            ' The list shows the start date with dashes, while the database keeps it as yyyyMMdd.
            Assert.Equal({"Y1", "2024-01-01", "20"}, {"전산코드", "단가시작일자", "단가(g)"}.Select(Function(c) CStr(CellX(list, 0, c).Value)))
        Finally
            ' Forms are closed in Finally, so a failed assertion leaves nothing for the next
            ' test's OpenForms lookup.
            CloseAllForms()
        End Try
    End Sub

    <Fact>
    Public Sub TryGetDatasForSave_RefusesBadDatesAndOverlaps_WithRowNumbers()
        ResetDb()
        SeedReference()
        ' The saved period fills row 0 of the editor, and row 1 is used as the new period checked
        ' against it.
        HerbsCalcRepository.Save(New HerbsCalcModel With {.YCode = "Y1", .Symd = "20240101", .Eymd = "20241231", .Danga = 20}, "tester")
        Using c As New brariTo.herbsCalcAddControl()
            c.Clear()
            c.SetData(HerbsMedBasisRepository.GetData("Y1", "20240101"))
            Dim sv = c.sprCalc.ActiveSheet
            ' Writes the dates of the second row and runs the check, passing Nothing because only
            ' the True or False result matters here.
            Dim tryRow2 = Function(symd As String, eymd As String)
                              CellX(sv, 1, "시작일자").Value = symd
                              CellX(sv, 1, "종료일자").Value = eymd
                              Return c.TryGetDatasForSave(Nothing, Nothing)
                          End Function

            ' With nothing edited, the check refuses with "no information to change".
            Assert.False(c.TryGetDatasForSave(Nothing, Nothing))
            ' 20250230 is not a real date, so the start date is refused.
            Assert.False(tryRow2("20250230", ""))
            ' Here the start date falls after the end date.
            Assert.False(tryRow2("20250301", "20250201"))
            ' An empty end date counts as open-ended, so a start of 20241201 overlaps the saved
            ' period that runs to 20241231.
            Assert.False(tryRow2("20241201", ""))
            Assert.Equal({"변경할 정보가 없습니다.!!", "2번째 줄 시작일자를 확인하세요.!!", "2번째 줄 시작일자가 종료일자보다 큽니다.!!",
                          "1, 2번째 줄 기간이 중복됩니다.!!"}, Messages)

            ' A hidden saved row is to be deleted and no longer overlaps.
            sv.Rows(0).Visible = False
            Dim saves As IEnumerable(Of HerbsCalcModel) = Nothing, deletes As IEnumerable(Of HerbsCalcModel) = Nothing
            ' With row 0 hidden, only the new row is left to check; the open end is filled in as
            ' 99991231 and the hidden row comes back as a delete.
            Assert.True(c.TryGetDatasForSave(saves, deletes))
            Assert.Equal("20241201-99991231", saves.Single().Symd & "-" & saves.Single().Eymd)
            Assert.Equal("20240101", deletes.Single().Symd)
        End Using
    End Sub

    <Fact>
    Public Sub HerbsList_ListsPricedHerbsFirst_ThenByName_AndLoadsTheNextPageAtTheBottom()
        ResetDb()
        SeedReference()
        HerbsCalcRepository.Save(New HerbsCalcModel With {.YCode = "Y3", .Symd = "20240101", .Eymd = "99991231", .Danga = 5}, "tester")
        HerbsCalcRepository.Save(New HerbsCalcModel With {.YCode = "Y4", .Symd = "20240101", .Eymd = "99991231", .Danga = 7}, "tester")
        Using l As New brariTo.herbsList()
            ' Nothing means no filter. The priced Y4 and Y3 come ahead of the unpriced Y1 and Y2,
            ' and within each group the order is by name.
            l.LoadData(Nothing)
            Dim sv = l.spr.ActiveSheet
            Assert.Equal({"Y4", "Y3", "Y1", "Y2"}, Enumerable.Range(0, sv.RowCount).Select(Function(r) CStr(CellX(sv, r, "전산코드").Value)))
            Assert.Equal("7", CStr(CellX(sv, 0, "단가(g)").Value))
        End Using

        ' Adding Z10 to Z109 brings the reference herbs to 104, enough for more than one page.
        Exec("INSERT INTO herbsmedbasis VALUES " & String.Join(", ", Enumerable.Range(10, 100).Select(Function(i) $"('Z{i}', '20000101', '99991231', '약{i}', '약', 'A01', '가제약', 'S1', 1, '그램')")), TestDb)
        Using f As New Form With {.Size = New Size(800, 400)}, l As New brariTo.herbsList With {.Dock = DockStyle.Fill}
            f.Controls.Add(l)
            f.Show()
            l.LoadData(Nothing)
            Dim sv = l.spr.ActiveSheet
            ' Only the first 100 rows load. Moving to row 99, the last row, fetches the remaining
            ' 4.
            Assert.Equal(100, sv.RowCount)
            sv.SetActiveCell(99, 1)
            Assert.Equal(104, sv.RowCount)
        End Using
    End Sub

    <Fact>
    Public Sub PricePerGram_DividesByTheSizeInGrams_AndWaitsForASize()
        ResetDb()
        SeedReference()
        Using c As New brariTo.herbsCalcAddControl()
            Dim sv = c.sprCalc.ActiveSheet
            ' Resets the editor, loads the herb, types 10000 as the price and returns the per-gram
            ' cell as the grid shows it.
            Dim perGram = Function(hmb As HerbsMedBasisModel)
                              c.Clear()
                              c.SetData(hmb)
                              CellX(sv, 0, "단가").Value = "10000"
                              RaiseGrid(c.sprCalc, "EditChange", New EditorNotifyEventArgs(0, sv.Columns("단가").Index))
                              Return CStr(CellX(sv, 0, "단가(g)").Value)
                          End Function
            ' For Y2, 10000 divided by its size gives 10 per gram.
            Assert.Equal("10", perGram(HerbsMedBasisRepository.GetData("Y2", "20240101")))
            Dim noSize = HerbsMedBasisRepository.GetData("Y1", "20240101")
            ' With a size of 0, no per-gram value is set, so the cell stays Nothing.
            noSize.Content = 0
            Assert.Null(perGram(noSize))
        End Using
    End Sub
End Class
