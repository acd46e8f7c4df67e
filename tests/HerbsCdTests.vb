Imports FarPoint.Win.Spread
Imports pelnodexModCommon
Imports pelnodexVarSetup.clsVarSetup
Imports pelnodexCalculateStructure.clsCalculateStructure

''' <summary>
''' Covers the herb code screen: loading base prescriptions, saving and deleting user codes, and the
''' gagam menu's rows.
''' </summary>
Public Class HerbsCdTests
    ''' <summary>
    ''' One user record is shared by every screen opened in these tests.
    ''' </summary>
    Private Shared ReadOnly User As New userRecord With {.ID = "tester"}
    ''' <summary>
    ''' Binding flags for a private instance field, used to reach the popup menu's inner strip.
    ''' </summary>
    Private Const Flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance

    ''' <summary>Right-clicks the line and picks caption in the gagam menu that opens.</summary>
    Private Shared Sub Gagam(add As brariTo.herbsCdAddControl, row As Integer, caption As String)
        ' A right-click on column 0 of the row makes the control open popGagam.
        RaiseGrid(add.sprHerbs, "CellClick", New CellClickEventArgs(row, 0, MouseButtons.Right, False))
        ' The private _menu field of PopupMenu holds the ContextMenuStrip whose items carry the
        ' captions; First throws if no item has that caption.
        Dim menu = CType(GetType(DevExpress.XtraBars.PopupMenu).GetField("_menu", Flags).GetValue(add.popGagam), ContextMenuStrip)
        menu.Items.Cast(Of ToolStripItem).First(Function(i) i.Text = caption).PerformClick()
        ' The menu is closed so it is not still open at the next call.
        menu.Close()
    End Sub

    ''' <summary>Runs action, double-clicking ycode in the herb search dialog it opens; the unpriced herb's question is answered No.</summary>
    Private Shared Sub PickHerb(action As Action, ycode As String)
        ' Application.Idle fires again and again while the dialog is up, so this flag makes the
        ' pick happen only once.
        Dim picked = False
        Dim picker As EventHandler = Sub()
                                         Dim s = Application.OpenForms.OfType(Of brariTo.frmHerbsSearch).FirstOrDefault
                                         ' Idle ticks that come before the search dialog opens do
                                         ' nothing.
                                         If picked OrElse s Is Nothing Then Return
                                         picked = True
                                         Dim sv = s.herbsList.spr.ActiveSheet
                                         ' The row is found by the HerbsMedBasisModel tagged on
                                         ' its first cell; First throws if ycode is not listed.
                                         Dim row = Enumerable.Range(0, sv.RowCount).First(Function(r) CType(sv.Cells(r, 0).Tag, HerbsMedBasisModel).Ycode = ycode)
                                         RaiseGrid(s.herbsList.spr, "CellDoubleClick", New CellClickEventArgs(row, 0, MouseButtons.Left, False))
                                     End Sub
        ' The handler is attached before the action runs because the action does not return while
        ' the dialog is open; the pick happens from idle ticks during that time.
        AddHandler Application.Idle, picker
        Try
            CloseDialogs(action, DialogResult.No)
        Finally
            ' The handler is removed in Finally so it cannot pick anything in a later test.
            RemoveHandler Application.Idle, picker
        End Try
    End Sub

    Private Shared Function Cell(sv As SheetView, row As Integer, columnTag As String) As Object
        ' Columns are looked up by tag, so the tests do not depend on column positions.
        Return sv.Cells(row, sv.Columns(columnTag).Index).Value
    End Function

    ''' <summary>The lines as the grid shows them: ycode sungbun gagam amount.</summary>
    Private Shared Function Lines(sv As SheetView) As String()
        ' A line with no herb code starts with a space, as in " S2 L 기준 6".
        Return Enumerable.Range(0, sv.RowCount).Select(Function(r) $"{Cell(sv, r, "약재코드")} {Cell(sv, r, "성분코드")} {Cell(sv, r, "가감")} {Cell(sv, r, "용량")}").ToArray
    End Function

    Private Shared Function OpenPres() As brariTo.frmHerbsCd
        Call New brariTo.clsHerbs().ShowHerbsPres(User)
        ' Single fails if an earlier screen was left open.
        Return Application.OpenForms.OfType(Of brariTo.frmHerbsCd).Single
    End Function

    ''' <summary>Stores code U1 from P1: Y1 S1 L 4, Y2 S2 L 6, Y4 S1 N 2, Y3 S3 M 1.</summary>
    Private Shared Sub SeedCode()
        HerbsCdRepository.Save(New HerbsCdModel With {.Code = "U1", .YCode = "P1", .Name = "견정산", .Category = "안면신경마비", .Disease = "안면신경마비",
                               .subjectCode = "SUB01", .subjectName = "견정산류", .Pack = 2, .Packs = 10, .Chongto = 5, .Jungji = ""}, "test")
        Dim i = 0
        ' Each string splits on spaces into ycode, sungbun, gagam and amount.
        For Each l In {"Y1 S1 L 4", "Y2 S2 L 6", "Y4 S1 N 2", "Y3 S3 M 1"}.Select(Function(x) x.Split(" "c))
            i += 1
            HerbsCdlRepository.Save(New HerbsCdlModel With {.HcCode = "U1", .YCode = l(0), .Sungbun = l(1), .Gagam = l(2), .Amount = CDbl(l(3)), .Dup = i}, "test")
        Next
    End Sub

    <Fact>
    Public Sub BasePrescription_SavedUnderACode_IsInTheUserListAndTheDatabase()
        ResetDb() : SeedReference()
        Try
            Dim f = OpenPres()
            ' Tab 1 lists the base prescriptions; a double-click on row 0 copies its lines into
            ' the editor.
            f.tabList.SelectedIndex = 1
            RaiseGrid(f.herbsPresList.sprBase, "CellDoubleClick", New CellClickEventArgs(0, 0, MouseButtons.Left, False))
            ' Base lines carry only an ingredient code, with no herb, and gagam L shows as 기준.
            Assert.Equal({" S1 L 기준 4", " S2 L 기준 6"}, Lines(f.herbsAdd.sprHerbs.ActiveSheet))

            f.herbsAdd.txtCode.Text = "U1"
            ' CloseDialogs closes the message boxes the save shows, so the click can return.
            CloseDialogs(Sub() f.btnSave.PerformClick())

            f.tabList.SelectedIndex = 0
            Assert.Equal("U1", Cell(f.herbsCdList.spr.ActiveSheet, 0, "사용자코드"))
            ' A double-click on the column header picks no code.
            Dim picked As HerbsCdModel = Nothing
            AddHandler f.herbsCdList.Selected, Sub(x) picked = x
            RaiseGrid(f.herbsCdList.spr, "CellDoubleClick", New CellClickEventArgs(0, 1, MouseButtons.Left, True))
            Assert.Null(picked)
            Dim hc = HerbsCdRepository.GetDataFromCode("U1")
            Assert.Equal("P1 견정산 SUB01", $"{hc.YCode} {hc.Name} {hc.subjectCode}")
            ' The stored lines keep the gagam code L rather than the caption shown in the grid.
            Assert.Equal({"S1 L 4", "S2 L 6"}, HerbsCdlRepository.GetList("U1").Select(Function(x) $"{x.Sungbun} {x.Gagam} {x.Amount}"))
        Finally
            CloseAllForms()
        End Try
    End Sub

    <Fact>
    Public Sub PrescriptionScreen_btnCd_OpensTheCodeScreenWithThatPrescription_ToSaveAsACode()
        ResetDb() : SeedReference() : SeedCode()
        Try
            ' Opens the prescription screen for chart 1 on 20240105 with doctor D1.
            Call New brariTo.clsHerbs().ShowHerbsRx(User, New jrRecord With {.Chart = "1", .Ymd = "20240105", .Saup = "1", .Jinchal = "D1"}, Nothing)
            Dim rxf = Application.OpenForms.OfType(Of brariTo.frmHerbsRx).Single
            ' A double-click on code U1 loads SeedCode's four lines into the prescription.
            RaiseGrid(rxf.herbsCdList.spr, "CellDoubleClick", New CellClickEventArgs(0, 0, MouseButtons.Left, False))
            rxf.herbsRxAdd.btnCd.PerformClick()

            Dim f = Application.OpenForms.OfType(Of brariTo.frmHerbsCd).Single
            Assert.Equal(brariTo.HerbsCdSelectedTabKind.기준처방, f.SelectedTabKind)
            ' The code screen opens on the base prescription tab with all four lines, herb codes
            ' included; N and M show as dose and product additions.
            Assert.Equal({"Y1 S1 L 기준 4", "Y2 S2 L 기준 6", "Y4 S1 N 가(加) 용량 2", "Y3 S3 M 가(加) 제품 1"}, Lines(f.herbsAdd.sprHerbs.ActiveSheet))
            f.herbsAdd.txtCode.Text = "U2"
            CloseDialogs(Sub() f.btnSave.PerformClick())
            Assert.Equal("P1", HerbsCdRepository.GetDataFromCode("U2").YCode)
            ' The new code U2 keeps the base P1 and each line's gagam code, in order.
            Assert.Equal({"L", "L", "N", "M"}, HerbsCdlRepository.GetList("U2").Select(Function(x) x.Gagam))
        Finally
            CloseAllForms()
        End Try
    End Sub

    <Fact>
    Public Sub TryGetDatasForSaving_SortsChangedRemovedAndUnchangedLines_RefusesTakenAndEmptyCodes_SaveAndDeleteWriteThem()
        ResetDb() : SeedReference() : SeedCode()
        Try
            Dim f = OpenPres()
            Dim add = f.herbsAdd, sv = add.sprHerbs.ActiveSheet
            Dim model As HerbsCdSavingModel = Nothing

            ' Empty code.
            Assert.False(add.TryGetDatasForSaving(model))
            ' Messages.Last is the most recent message shown.
            Assert.Equal("코드를 입력하세요.!!", Messages.Last)

            ' Code typed and Enter: the N line's dose changed, the M line deleted (hidden), a base line kept by Delete.
            add.txtCode.Text = "U1"
            ' Enter in the code box loads the stored U1 and its four lines.
            PressKey(add.txtCode, Keys.Enter)
            ' Row 2 is the Y4 N line, changed from 2 to 3.
            sv.Cells(2, sv.Columns("용량").Index).Value = 3
            sv.SetActiveCell(3, 0) : PressKey(add.sprHerbs, Keys.Delete)
            sv.SetActiveCell(0, 0) : PressKey(add.sprHerbs, Keys.Delete)
            ' Only the added M line is hidden; the base line stays visible.
            Assert.Equal({True, True, True, False}, Enumerable.Range(0, 4).Select(Function(r) sv.Rows(r).Visible))
            Assert.True(add.TryGetDatasForSaving(model))
            ' The header is unchanged, only Y4's dose differs, and the hidden Y3 line is the only
            ' removal.
            Assert.False(model.HcChanged)
            Assert.Equal({"Y4 3"}, model.ChangedHcls.Select(Function(x) $"{x.YCode} {x.Amount}"))
            Assert.Equal({"Y3"}, model.RemovedHcls.Select(Function(x) x.YCode))

            ' Saved with a stop date: header, changed and removed lines are written.
            add.dteJungji.EditValue = New Date(2030, 12, 31)
            f.btnSave.PerformClick()
            ' After saving, the editor is cleared, which empties the subject code box.
            Assert.Equal("", add.txtSubjectCode.Text)
            ' The stop date is stored as yyyyMMdd.
            Assert.Equal("20301231", HerbsCdRepository.GetDataFromCode("U1").Jungji)
            ' After saving, Y3 is gone and Y4 has its new amount.
            Assert.Equal({"Y1 4", "Y2 6", "Y4 3"}, HerbsCdlRepository.GetList("U1").Select(Function(x) $"{x.YCode} {x.Amount}"))

            ' Taken code: typed into a cleared editor.
            f.btnNew.PerformClick()
            add.txtCode.Text = "U1"
            ' After btnNew the editor treats U1 as a new code, so it is refused as one already
            ' taken.
            Assert.False(add.TryGetDatasForSaving(model))
            Assert.Equal("이미 존재하는 약수가 코드입니다.!! 다른 코드를 사용해주세요.!!", Messages.Last)

            ' Delete: the code and its lines go after Yes.
            f.btnDelete.PerformClick()
            Assert.Equal("`U1`코드를 삭제하시겠습니까?", Messages.Last)
            Assert.Null(HerbsCdRepository.GetDataFromCode("U1"))
            Assert.Empty(HerbsCdlRepository.GetList("U1"))
        Finally
            CloseAllForms()
        End Try
    End Sub

    <Fact>
    Public Sub GagamMenu_AddsRowsWithTheirColoursAndLocks_BaseButtonChangesTheHerb_DeleteRemovesNewRows()
        ResetDb() : SeedReference()
        Try
            Dim f = OpenPres()
            Dim add = f.herbsAdd, sv = add.sprHerbs.ActiveSheet
            f.tabList.SelectedIndex = 1
            RaiseGrid(f.herbsPresList.sprBase, "CellDoubleClick", New CellClickEventArgs(0, 0, MouseButtons.Left, False))

            ' A line without a herb takes no dose change.
            Gagam(add, 0, "가(加) 용량")
            ' Row 0 comes from a base prescription with no herb, so a dose addition is refused as
            ' an unregistered code.
            Assert.Equal("등록되지 않은 코드입니다.!!", Messages.Last)

            ' The button cell of row 0 opens the herb search; picking Y4 sets row 0's herb.
            PickHerb(Sub() RaiseGrid(add.sprHerbs, "ButtonClicked", New EditorNotifyEventArgs(0, sv.Columns("addButton").Index)), "Y4")
            Gagam(add, 0, "가(加) 용량")
            Gagam(add, 0, "감(減) 용량")
            Gagam(add, 0, "감(減) 제품")
            PickHerb(Sub() Gagam(add, 0, "가(加) 제품"), "Y3")
            ' Each menu pick adds a row at the end. Dose rows start at 0, the product decrease
            ' copies the base amount 4, and the product addition takes the newly picked Y3 at 0.
            Assert.Equal({"Y4 S1 L 기준 4", " S2 L 기준 6", "Y4 S1 N 가(加) 용량 0", "Y4 S1 P 감(減) 용량 0", "Y4 S1 O 감(減) 제품 4", "Y3 S3 M 가(加) 제품 0"}, Lines(sv))
            ' Additions are green and decreases red, with the product kinds in a deeper shade.
            Assert.Equal({Color.Empty, Color.Empty, Color.FromArgb(200, 255, 200), Color.FromArgb(255, 200, 200), Color.FromArgb(255, 175, 175), Color.FromArgb(175, 255, 175)},
                         Enumerable.Range(0, 6).Select(Function(r) sv.Rows(r).BackColor))
            ' Base rows and the product decrease are locked; the rows whose amount is to be
            ' entered stay open.
            Assert.Equal({True, True, False, False, True, False}, Enumerable.Range(0, 6).Select(Function(r) sv.Rows(r).Locked))
            ' Only base rows keep a usable herb button.
            Assert.Equal({False, False, True, True, True, True}, Enumerable.Range(0, 6).Select(Function(r) CBool(sv.Cells(r, sv.Columns("addButton").Index).Locked)))

            ' Delete removes a line never saved; a base line stays.
            sv.SetActiveCell(5, 0) : PressKey(add.sprHerbs, Keys.Delete)
            sv.SetActiveCell(1, 0) : PressKey(add.sprHerbs, Keys.Delete)
            ' The unsaved product row is removed outright, leaving 5 rows, while the base row
            ' ignores Delete.
            Assert.Equal(5, sv.RowCount)
            Assert.True(sv.Rows(1).Visible)
        Finally
            CloseAllForms()
        End Try
    End Sub
End Class
