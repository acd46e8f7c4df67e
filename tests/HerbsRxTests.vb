Imports System.IO
Imports System.Reflection
Imports FarPoint.Win.Spread
Imports DevExpressLib.ComboBoxEditL.Extensions
Imports pelnodexModCommon
Imports pelnodexVarSetup.clsVarSetup
Imports pelnodexCalculateStructure.clsCalculateStructure

''' <summary>Prescription entry (clsHerbs.ShowHerbsRx) as the host opens it for patient 1's visit.</summary>
Public Class HerbsRxTests
    ''' <summary>
    ''' Seed registers a checklist only for Submitted. NotSubmitted has none.
    ''' </summary>
    Private Const Ymd = "20240305", Submitted = "9114140000001", NotSubmitted = "9114140000002"
    Private Shared ReadOnly User As New userRecord With {.ID = "tester"}
    ''' <summary>
    ''' Got keeps the last arguments passed to the host callback. Seed resets it, so a null Got.Rx
    ''' means input never reached the host.
    ''' </summary>
    Private Shared Got As (Rx As HerbsRxModel, Prev As HerbsRxModel, Sk As String, Ys As List(Of String))

    ''' <summary>Reference rows, prices of Y1 (10, then 20 from 2024), Y2 and Y3, user code U1, rooms R1 (default), R2 (no name) and R3 (no number), and the checklist of jumin Submitted.</summary>
    Private Shared Sub Seed()
        ResetDb()
        SeedReference()
        ' Y1 has two price periods, so the visit date 20240305 takes price 20, not 10.
        Exec("INSERT INTO herbscalc VALUES ('Y1', '20000101', '20231231', 10), ('Y1', '20240101', '99991231', 20), ('Y2', '20000101', '99991231', 30), ('Y3', '20000101', '99991231', 40)", TestDb)
        ' The numbers in the U1 row come back on input as Pack 3, Chongto 10 and Packs 30.
        Exec("INSERT INTO herbscd VALUES ('U1', 'P1', '나의견정산', '안면신경마비', '안면신경마비', 'SUB01', '견정산류', 3, 30, 120, 10, '')", TestDb)
        Exec("INSERT INTO herbscdl (hcl_hccode, hcl_ycode, hcl_sungbun, hcl_gagam, hcl_amount, hcl_dup) VALUES ('U1', 'Y1', 'S1', 'L', 4, 1), ('U1', 'Y2', 'S2', 'L', 6, 2), ('U1', 'Y3', 'S3', 'N', 2, 3)", TestDb)
        ' R1 is the default room. R2 has no name and R3 has no 기관기호, and each one triggers its own
        ' refusal in the validation test.
        Exec("INSERT INTO herbsroom (hr_gubun, hr_code, hr_num, hr_pub_yoyangkiho, hr_pub_name, hr_def) VALUES ('02', 'R1', '1', '22200022', '공동탕전원', '1'), ('02', 'R2', '2', '33300033', '', '0'), ('02', 'R3', '3', '', '기호없음', '0')", TestDb)
        brariTo.Common.herbsSelectLink("BZ00000024", "11100011", Submitted, Ymd, "홍길동", "D1")
        ' Got is cleared after the checklist link is made, so nothing from seeding counts as a
        ' received prescription.
        Got = Nothing
    End Sub

    Private Shared Function Visit(jumin As String, Optional yuhyung As String = "01") As jrRecord
        Return New jrRecord With {.Chart = "1", .Ymd = Ymd, .Saup = "1", .Jinchal = "D1", .Sex = "M", .Jumin = jumin, .Yuhyung = yuhyung}
    End Function

    Private Shared Function Open(jr As jrRecord, Optional rxs As List(Of HerbsRxModel) = Nothing) As brariTo.frmHerbsRx
        If rxs Is Nothing Then
            Call New brariTo.clsHerbs().ShowHerbsRx(User, jr, AddressOf Receive)
        Else
            Call New brariTo.clsHerbs().ShowHerbsRx(User, jr, rxs, AddressOf Receive)
        End If
        ' Last is used because one test opens a second form while the first is still open.
        Return Application.OpenForms.OfType(Of brariTo.frmHerbsRx).Last
    End Function

    Private Shared Sub Receive(rx As HerbsRxModel, prev As HerbsRxModel, sk As String, ys As List(Of String))
        Got = (rx, prev, sk, ys)
    End Sub

    ''' <summary>A stored prescription of patient 1 with its lines "code gagam amount danga".</summary>
    Private Shared Function Stored(ymd As String, gu As String, ParamArray lines() As String) As HerbsRxModel
        ' Num 5 and Jrauto 7 are the values that the later assertions expect back. Packs 10 equals
        ' Pack 2 times Chongto 5.
        Dim rx As New HerbsRxModel With {.Saup = "1", .Chart = "1", .Ymd = ymd, .Num = 5, .Jrauto = 7, .Code = "P1", .Gubun = "01", .Gu = gu,
            .Pack = 2, .Chongto = 5, .Packs = 10, .Pr_doctype = "3", .Pr_meonheo = "1234", .Pr_name = "김한의"}
        For Each l In lines.Select(Function(x) x.Split(" "c))
            ' Each line is "code gagam amount danga". Sungbun is "S" plus the code's digits (Y1
            ' gives S1), Kumak is amount times danga, and Dup counts up from 1.
            rx.Rxls.Add(New HerbsRxlModel With {.Code = l(0), .Sungbun = "S" & l(0).Substring(1), .Gagam = l(1), .Amount = l(2), .Danga = l(3), .Kumak = l(2) * l(3), .Dup = rx.Rxls.Count + 1})
        Next
        ' The prescription is saved and then read back, so it carries its stored Auto keys.
        Return HerbsRxRepository.GetModelWithRxl(SaveRx(rx))
    End Function

    Private Shared Sub CallHidden(target As Object, type As Type, name As String, ParamArray args() As Object)
        type.GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, args)
    End Sub

    Private Shared Sub DoubleClick(spr As FpSpread, row As Integer)
        ' The double-click lands in column 1 of the given row.
        RaiseGrid(spr, "CellDoubleClick", New CellClickEventArgs(row, 1, MouseButtons.Left, False))
    End Sub

    Private Shared Sub SetCell(f As brariTo.frmHerbsRx, row As Integer, col As String, value As Object)
        Dim sv = f.herbsRxAdd.sprHerbs.Sheets(0)
        sv.Cells(row, sv.Columns(col).Index).Value = value
        ' After the value is set directly, the grid's EditChange is raised for that cell, as
        ' typing would do.
        RaiseGrid(f.herbsRxAdd.sprHerbs, "EditChange", New EditorNotifyEventArgs(row, sv.Columns(col).Index))
    End Sub

    Private Shared Function Lines(rx As HerbsRxModel) As String()
        Return rx.Rxls.Select(Function(x) $"{x.Code} {x.Gagam} {x.Amount} {x.Danga} {x.DataState} {x.Dup}").ToArray()
    End Function

    Private Shared Function PrintedPages() As String()
        ' Pages go to BRARITO_PRINT_DIR when it is set, otherwise to a brarito-print folder under
        ' the temp path.
        Dim dir = If(Environment.GetEnvironmentVariable("BRARITO_PRINT_DIR"), Path.Combine(Path.GetTempPath(), "brarito-print"))
        Return If(Directory.Exists(dir), Directory.GetFiles(dir), {})
    End Function

    <Fact>
    Public Sub UserCode_InputAndPrint_HandsThePrescriptionToTheHost()
        Seed()
        ' The visit is dated 20240305, and the accept number ACC1, dated 20240301, is the one
        ' used.
        Exec("INSERT INTO bh VALUES ('1', '20240301', 'ACC1'), ('1', '20240201', 'ACC0')", TestDb)
        Exec("INSERT INTO hsk VALUES ('G519', '20000101', '중지', '', '20200101'), ('N944', '20000101', '월경통', '', '')", TestDb)
        ' Of these rows, only 40702 and 40705 join 40701 in the list checked below.
        Exec("INSERT INTO ys VALUES ('40702', '0102', '1', '20990101'), ('40703', '0103', '1', '20200101'), ('40704', '0104', '', ''), ('40705', '0105', '1', '')", TestDb)
        Exec("INSERT INTO jk VALUES ('40702', '20000101', '조제료'), ('40703', '20000101', '중지된 수가'), ('40705', '20990101', '새 수가')", TestDb)
        Try
            Dim f = Open(Visit(Submitted, "07"))
            Assert.Equal({"홍길동", "M", "44"}, {f.herbsRxPatientInfo.txtSuname.Text, f.herbsRxPatientInfo.txtSex.Text, f.herbsRxPatientInfo.txtAge.Text})
            ' The blue check box shows that this patient's checklist exists. The NotSubmitted
            ' patient shows red.
            Assert.Equal(Color.Blue, f.herbsRxPatientInfo.chkCheck.ForeColor)
            ' The license, the doctor and the default room R1 with its 기관기호 are filled in before
            ' any input.
            Assert.Equal({"1234", "김한의", "R1", "22200022"}, {f.herbsRxAdd.txtPrMeonheo.Text, f.herbsRxAdd.cmbPrName.Text, f.herbsRxAdd.cmbPubName.GetValue, f.herbsRxAdd.txtPubYoyangkiho.Text})
            For Each b In {f.btnPres, f.btnIn, f.btnCalc, f.btnRoom}
                b.PerformClick()
            Next
            ' Each button opens its own form, and the forms are listed in the order they were
            ' opened.
            Assert.Equal({"frmHerbsRx", "frmHerbsCd", "frmHerbsIn", "frmHerbsCalc", "frmHerbsRoom"}, Application.OpenForms.Cast(Of Form).Select(Function(x) x.Name))

            ' Loading user code U1 fills the disease code list with G510 and the 비급여 list with the
            ' three codes.
            DoubleClick(f.herbsCdList.spr, 0)
            Dim codes = Function(sv As SheetView) Enumerable.Range(0, sv.RowCount).Select(Function(r) sv.Cells(r, 1).Value).ToArray()
            Assert.Equal({"G510"}, codes(f.herbsRxSk.sprSk.Sheets(0)))
            Assert.Equal({"40701", "40702", "40705"}, codes(f.herbsRxBigup.spr.Sheets(0)))
            ' Only the first row of each list is ticked, so Got.Sk is G510 and Got.Ys holds a
            ' single code.
            f.herbsRxSk.sprSk.Sheets(0).Cells(0, 0).Value = True
            f.herbsRxBigup.spr.Sheets(0).Cells(0, 0).Value = True
            ' The folder is read before printing, so Except finds only the new pages.
            Dim pages = PrintedPages()
            f.btnInputPrint.PerformClick()

            Assert.True(f.IsDisposed)
            Dim rx = Got.Rx
            Assert.Equal({"Insert", "1", Ymd, "P1", "Y", "0", "11100011", "ACC1", "1", "1"}, {rx.DataState.ToString, rx.Chart, rx.Ymd, rx.Code, rx.Sim, rx.Gu, rx.Yoyangkiho, rx.Acceptno, rx.Skgubun, rx.Check})
            Assert.Equal({3, 10, 30}, {rx.Pack, rx.Chongto, rx.Packs})
            ' Using the 2024 price of Y1: 80 + 180 + 80 = 340, and 340 × 10 × 2 = 6800.
            Assert.Equal((4 * 20 + 6 * 30 + 2 * 40) * 10 * 2, rx.Kumak)
            Assert.Equal({"Y1 L 4 20 Insert 1", "Y2 L 6 30 Insert 2", "Y3 N 2 40 Insert 3"}, Lines(rx))
            Assert.Equal({"G510", "40701"}, {Got.Sk, Got.Ys.Single})
            Assert.Contains(PrintedPages().Except(pages), Function(p) File.ReadAllText(p).Contains("홍길동") AndAlso File.ReadAllText(p).Contains("G510"))
        Finally
            CloseAllForms()
        End Try
    End Sub

    <Fact>
    Public Sub Input_RefusesEachRuleOfValidSaving_AndWarnsWhenTheChecklistIsMissing()
        Seed()
        Try
            Dim f = Open(Visit(NotSubmitted))
            Dim add = f.herbsRxAdd
            Assert.Equal(Color.Red, f.herbsRxPatientInfo.chkCheck.ForeColor)
            ' input clears the messages, clicks 입력 while dismissing dialogs, and returns the only
            ' message, or Nothing when there was none.
            Dim input = Function()
                            Messages.Clear()
                            CloseDialogs(Sub() f.btnInput.PerformClick())
                            Return Messages.SingleOrDefault
                        End Function
            DoubleClick(f.herbsPresList.sprBase, 0)
            ' This patient has no checklist. Answering No to the question stops input without a
            ' message.
            CloseDialogs(Sub() f.btnInput.PerformClick(), DialogResult.No)
            Assert.Empty(Messages)
            ' The base prescription loaded from herbsPresList has lines without a herb code.
            Assert.Equal("약재코드가 없는 항목이 존재합니다. !!", input())
            add.txtDisease.Text = "월경통"
            Assert.Equal("월경통은 여성 첩약 시범사업 대상입니다.", input())
            add.txtDisease.Text = "안면신경마비"
            add.cmbGubun.SetValue("03")
            add.cmbPrDocType.SetValue("")
            Assert.Equal("면허종류를 입력하세요.!!", input())
            add.cmbPrDocType.SetValue("3")
            ' A single space counts as a missing license number.
            add.txtPrMeonheo.Text = " "
            Assert.Equal("면허번호를 입력하세요.!!", input())
            add.txtPrMeonheo.Text = "1234"
            add.cmbPrName.Text = ""
            Assert.Equal("면허 담당자명를 입력하세요.!!", input())
            add.cmbPrName.Text = "김한의"
            ' Reloading U1 gives every line a herb code before the room rules are tested.
            DoubleClick(f.herbsCdList.spr, 0)
            add.cmbGubun.SetValue("02")
            add.cmbPubName.SetValue("R2")
            ' R2 has no name, so it is treated as no room chosen. R3 has a name but no 기관기호.
            Assert.Equal("공동탕전실 기관을 선택하세요.!!", input())
            add.cmbPubName.SetValue("R3")
            Assert.Equal("공동탕전실 기관기호을 입력하세요.!!", input())
            Assert.Null(Got.Rx)
            add.cmbPubName.SetValue("R1")
            Assert.Null(input())
            ' With no checklist, Check is "0". The first test, whose patient has one, got "1".
            Assert.Equal({"02", "R1", "공동탕전원", "22200022", "0"}, {Got.Rx.Gubun, Got.Rx.Pub_code, Got.Rx.Pub_name, Got.Rx.Pub_yoyangkiho, Got.Rx.Check})
        Finally
            CloseAllForms()
        End Try
    End Sub

    <Fact>
    Public Sub InsuredPrescriptionOfTheDay_IsTakenOver_AndTheDoctorLimitsAskForFullPay()
        Seed()
        ' old is today's insured prescription (gu "0") with a single line.
        Dim old = Stored(Ymd, "0", "Y3 N 1 40")
        ' addRxs inserts n rows of gu "3" on the given day with the same license number 1234,
        ' built by selecting from seq_1_to_n.
        Dim addRxs = Sub(n As Integer, day As String) Exec($"INSERT INTO herbsrx (rx_chart, rx_ymd, rx_gu, rx_pr_meonheo) SELECT 'L', @0, '3', '1234' FROM seq_1_to_{n}", TestDb, day)
        Try
            Dim f = Open(Visit(Submitted), New List(Of HerbsRxModel) From {old})
            f.btnNew.PerformClick()
            DoubleClick(f.herbsCdList.spr, 0)
            ' Answering No to the question about today's existing insured prescription stops input
            ' and leaves that message.
            Answers.Enqueue(DialogResult.No)
            f.btnInput.PerformClick()
            Assert.StartsWith("현재 처방에 이미 보험 처방이 존재합니다.!!", Messages.Last)

            ' Each pass crosses one limit for license 1234. Seven more rows on the visit day make
            ' 8 with old. Adding 52 in March gives 60 for the month. Adding 540 in January gives
            ' 600 for the year.
            For Each limit In {(7, Ymd, "1일 8건"), (52, "20240310", "월 60건"), (540, "20240110", "연 600건")}
                addRxs(limit.Item1, limit.Item2)
                Messages.Clear()
                Answers.Enqueue(DialogResult.Yes)
                ' Only at the yearly limit is the second question answered Yes. The prescription
                ' is then saved as full pay, which gives Gu "3" below.
                Answers.Enqueue(If(limit.Item3 = "연 600건", DialogResult.Yes, DialogResult.No))
                f.btnInput.PerformClick()
                Assert.Contains($"최대 {limit.Item3}까지", Messages.Last)
            Next
            ' Input took over old: same Auto and Num, and every line still belongs to old.
            Assert.Equal({old.Auto, 5, 0}, {Got.Rx.Auto, Got.Rx.Num, Got.Rx.Rxls.Where(Function(x) x.Rxauto <> old.Auto).Count})
            Assert.Equal("3", Got.Rx.Gu)
        Finally
            CloseAllForms()
        End Try
    End Sub

    <Fact>
    Public Sub EditedLines_GetTheirDataState_TotalsCountGamLinesAgainst_AndKumakIsCappedAtTheUpperPrice()
        Seed()
        Dim old = Stored(Ymd, "3", "Y1 L 4 20", "Y2 L 6 30", "Y3 N 2 40")
        Try
            Dim f = Open(Visit(Submitted), New List(Of HerbsRxModel) From {old})
            Dim add = f.herbsRxAdd, sv = add.sprHerbs.Sheets(0)
            ' Changing row 1's amount from 6 to 7 marks that line as Update.
            SetCell(f, 1, "용량", 7)
            sv.SetActiveCell(2, 0)
            ' The deleted Y3 line stays in the model as Delete with Dup 0, and it is left out of
            ' the total.
            PressKey(add.sprHerbs, Keys.Delete)
            sv.SetActiveCell(0, 0)
            ' The 감용량 bar button is clicked through BarItem's non-public PerformClick. It adds a
            ' Y1 line with gagam P after the active row 0.
            CallHidden(add.bBtn감용량, GetType(DevExpress.XtraBars.BarItem), "PerformClick")
            SetCell(f, 3, "용량", 1)

            Dim rx As HerbsRxModel = Nothing
            Assert.True(add.TryGetDatasForSaving(rx, {}))
            Assert.Equal({"Y1 L 4 20 None 1", "Y2 L 7 30 Update 2", "Y3 N 2 40 Delete 0", "Y1 P 1 20 Insert 3"}, Lines(rx))
            ' The P line is subtracted: 4×20 + 7×30 − 1×20 = 270, and 270 × 5 × 2 = 2700.
            Assert.Equal((80 + 210 - 20) * 5 * 2, rx.Kumak)

            ' With Y2 at 1000 the footer sum is 80 + 7000 − 20 = 7060, or 70,600 over ten. Kumak
            ' is capped at 3000 per 총첩, so 3000 × 5 = 15000 instead.
            SetCell(f, 1, "단가", 1000)
            Assert.True(add.TryGetDatasForSaving(rx, {}))
            Assert.Equal(3000 * 5, rx.Kumak)
            Dim footer = Function(r As Integer, c As String) sv.ColumnFooter.Cells(r, sv.Columns(c).Index).Value
            Assert.Equal({"7,060", "70,600", "3,000", "15,000"}, {footer(0, "금액"), footer(1, "금액"), footer(0, "약재코드"), footer(1, "약재코드")})
        Finally
            CloseAllForms()
        End Try
    End Sub

    <Fact>
    Public Sub WhileAPrescriptionIsEdited_LoadingAsksNewKeepOrCancel_AndRepeatIsRefused()
        Seed()
        ' today is an already stored prescription for the visit date. past is dated January, when
        ' Y1 still cost 10.
        Dim today = Stored(Ymd, "3", "Y3 N 2 40"), past = Stored("20240115", "0", "Y1 L 4 10", "Y2 L 6 30")
        Dim rxs = New List(Of HerbsRxModel) From {today}
        Try
            Dim f = Open(Visit(Submitted), rxs)
            Dim hsv = f.herbsRxHistory.spr.Sheets(0), sv = f.herbsRxAdd.sprHerbs.Sheets(0)
            ' The history grid lists the newest prescription first.
            Assert.Equal({"2024-03-05", "2024-01-15"}, {hsv.Cells(0, 1).Value, hsv.Cells(1, 1).Value})
            ' The cursor is fixed so the popup, which opens 10 pixels right of and below it, has a
            ' known location.
            Cursor.Position = New Point(100, 100)
            RaiseGrid(f.herbsRxHistory.spr, "ButtonClicked", New EditorNotifyEventArgs(1, 0))
            Dim pop = Application.OpenForms.OfType(Of brariTo.frmHerbsRxHistory).Single
            Assert.Equal({New Point(Cursor.Position.X + 10, Cursor.Position.Y + 10).ToString, "2"}, {pop.Location.ToString, pop.spr.Sheets(0).RowCount.ToString})
            Assert.StartsWith("2024-01-15", pop.lblInfo.Text)

            ' Loading U1 while P1 is being edited asks a question. Cancel keeps the current single
            ' line.
            Answers.Enqueue(DialogResult.Cancel)
            DoubleClick(f.herbsCdList.spr, 0)
            Assert.StartsWith("`P1` 코드가 수정중입니다.", Messages.Last)
            Assert.Equal(1, sv.RowCount)
            DoubleClick(f.herbsRxHistory.spr, 1)
            ' Repeat is refused while today's prescription is loaded. After New it is allowed, and
            ' it copies past's two lines without a number.
            f.btnRepeat.PerformClick()
            Assert.Equal("첩약시범사업은 하루가 한번만 처방 할 수 있습니다.!!", Messages.Last)
            f.btnNew.PerformClick()
            f.btnRepeat.PerformClick()
            Assert.Equal({"이전 과거력을 반복하시겠습니까?", "", "2"}, {Messages.Last, f.herbsRxAdd.txtNum.Text, sv.RowCount.ToString})
            f.btnInput.PerformClick()
            ' A repeated prescription is a new one: Auto is 0 and there is no previous model.
            Assert.Equal(0L, Got.Rx.Auto)
            Assert.Null(Got.Prev)
            Assert.Equal({"Y1 L 4 10 Insert 1", "Y2 L 6 30 Insert 2"}, Lines(Got.Rx))

            ' No keeps today's Auto and Jrauto and passes today as Prev. Yes starts a new
            ' prescription with zero keys. Both take U1's three lines.
            For Each answer In {DialogResult.No, DialogResult.Yes}
                f = Open(Visit(Submitted), rxs)
                Answers.Enqueue(answer)
                DoubleClick(f.herbsCdList.spr, 0)
                f.btnInput.PerformClick()
                Assert.Equal(3, Got.Rx.Rxls.Count)
                Assert.Equal(If(answer = DialogResult.No, {today.Auto, 7, today.Auto}, {0L, 0L, 0L}), {Got.Rx.Auto, Got.Rx.Jrauto, If(Got.Prev?.Auto, 0L)})
            Next
        Finally
            CloseAllForms()
        End Try
    End Sub

    <Fact>
    Public Sub LoadingAnotherCodeOrPrescription_EmptiesTheDiseaseList_AndTheRoomAndDoctorWithNoDefault()
        Seed()
        ' With no default room, nothing is preselected in the room combo.
        Exec("UPDATE herbsroom SET hr_def = '0'", TestDb)
        ' U2 has no herb lines and no disease fields.
        Exec("INSERT INTO herbscd VALUES ('U2', '', '기타처방', '', '', '', '', 3, 30, 120, 10, '')", TestDb)
        Stored("20240115", "0", "Y1 L 4 10")
        Dim jr = Visit(Submitted)
        ' D9 is a different 진찰 value, and the doctor name is checked after the history load.
        jr.Jinchal = "D9"
        Try
            Dim f = Open(jr)
            Dim add = f.herbsRxAdd, sk = f.herbsRxSk.sprSk.Sheets(0)
            DoubleClick(f.herbsCdList.spr, 0)
            Assert.Equal(1, sk.RowCount)
            DoubleClick(f.herbsCdList.spr, 1)
            ' Loading U2 empties both the herb grid and the disease list that U1 had filled.
            Assert.Equal({0, 0}, {add.sprHerbs.Sheets(0).RowCount, sk.RowCount})

            add.cmbPubName.SetValue("R2")
            add.cmbPrName.SelectedIndex = 0
            ' Choosing a room or a doctor fills its 기관기호 or license number.
            Assert.Equal({"33300033", "1234"}, {add.txtPubYoyangkiho.Text, add.txtPrMeonheo.Text})
            DoubleClick(f.herbsRxHistory.spr, 0)
            ' Loading the January prescription clears the room and sets the doctor from the stored
            ' record.
            Assert.Equal({Nothing, "김한의", "1"}, {add.cmbPubName.GetValue, add.cmbPrName.Text, add.sprHerbs.Sheets(0).RowCount.ToString})
        Finally
            CloseAllForms()
        End Try
    End Sub

    <Fact>
    Public Sub LoadedUserCode_TakesTheKeptDefaults_AndTenInsuredDaysOfTheYearMakeIt100Percent()
        Seed()
        Stored("20240115", "0")
        Stored("20240201", "0")
        Try
            Dim add = Open(Visit(Submitted)).herbsRxAdd
            add.cmbGubun.SetValue("02")
            ' Base setting keeps gubun 02, and btnSetUseday keeps use day 10.
            add.btnBaseSetting.PerformClick()
            add.seUseDay.Value = 10
            add.btnSetUseday.PerformClick()
            ' All forms are closed and reopened, so what is checked next has to come from the kept
            ' settings.
            CloseAllForms()

            Dim f = Open(Visit(Submitted))
            DoubleClick(f.herbsCdList.spr, 0)
            ' With two insured days already stored this year and use day 10, loading U1 gives Gu
            ' "3" with Sim unchecked.
            Assert.Equal({"02", "10", "3", "False"}, {f.herbsRxAdd.cmbGubun.GetValue, f.herbsRxAdd.seUseDay.Value.ToString, f.herbsRxAdd.cmbGu.GetValue, f.herbsRxAdd.chkSim.Checked.ToString})
        Finally
            CloseAllForms()
        End Try
    End Sub
End Class
