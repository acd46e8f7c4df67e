Imports System.Reflection
Imports DevExpressLib.ComboBoxEditL
Imports DevExpressLib.ComboBoxEditL.Extensions
Imports pelnodexModCommon
Imports pelnodexVarSetup.clsVarSetup
Imports pelnodexCalculateStructure.clsCalculateStructure

Public Class HerbsRoomTests
    <Fact>
    Public Sub SharedRoom_SavedOnScreen_IsListedLoadedAndTheRxScreensDefault()
        ' Each test starts from ResetDb, and its counts (one grid row, eight messages, a single
        ' listed room) assume that no room was stored before.
        ResetDb()
        Try
            Dim f = OpenRoom()
            ' The room is shared (gubun 02) and is saved as the default with def:=True. docType
            ' keeps Save's default of "3".
            Save(f, "02", "R1", "7", pubKiho:="22200022", pubName:="공동탕전원", def:=True)
            Assert.Empty(Messages)
            ' CellX finds each grid column by its header text. The 구분 column shows the label
            ' 공동이용탕전실, not the stored code "02".
            Assert.Equal({"공동이용탕전실", "R1", "7", "22200022", "공동탕전원"},
                         {"구분", "코드", "탕전실연번", "기관기호", "이름"}.Select(Function(c) CStr(CellX(f, 0, c))))

            ' After btnNew empties the form, clicking row 0 has to bring the saved room back. That
            ' includes the phone number, which Save types on every call.
            f.btnNew.PerformClick()
            Assert.Equal("", f.txtCode.Text)
            ClickRow(f, 0)
            Assert.Equal({"02", "R1", "02-555-6666"}, {f.cmbGubun.GetValue, f.txtCode.Text, f.txtPubTel.Text})

            ' This opens the prescription entry screen with no callback. It checks that a room
            ' saved here can be seen and is preselected on another screen.
            Call New brariTo.clsHerbs().ShowHerbsRx(New userRecord With {.ID = "tester"},
                New jrRecord With {.Chart = "1", .Ymd = "20240105", .Saup = "1", .Jinchal = "D1"}, Nothing)
            Dim add = Application.OpenForms.OfType(Of brariTo.frmHerbsRx).Single().herbsRxAdd
            ' Only one room exists, so the combo lists only R1. Because it was saved with
            ' def:=True, it is already selected and its 기관기호 is filled in.
            Assert.Equal({"R1"}, add.cmbPubName.Properties.Items.OfType(Of ComboItem).Select(Function(i) i.Value))
            Assert.Equal({"R1", "22200022"}, {add.cmbPubName.GetValue, add.txtPubYoyangkiho.Text})
        Finally
            ' Closing in Finally keeps a failed assert from leaving forms open, which would break
            ' the next test's OpenForms.Single.
            CloseAllForms()
        End Try
    End Sub

    <Fact>
    Public Sub Save_StopsAtTheFirstMissingFieldOfItsKind_OrAtTheDatabasesRefusal()
        ResetDb()
        Try
            Dim f = OpenRoom()
            ' Each call leaves one field blank, so each message shows the rule that blocked it. A
            ' missing code is reported before a missing 탕전실연번.
            Save(f, "01", "", "1")
            Save(f, "01", "A1", "")
            ' Passing Nothing clears the license type that Save would otherwise set to "3".
            Save(f, "01", "A1", "1", docType:=Nothing)
            ' For gubun 01, the license number and then the 조제탕전 person's name are required in
            ' turn.
            Save(f, "01", "A1", "1")
            Save(f, "01", "A1", "1", meonheo:="1234")
            ' For gubun 02, the shared room's 기관기호 and then its name are required in turn.
            Save(f, "02", "B1", "1")
            Save(f, "02", "B1", "1", pubKiho:="22200022")
            ' For gubun 03 neither set of fields is needed, so C1 saves without a message.
            Save(f, "03", "C1", "1")
            ' C2 reuses gubun 03 and number 1. The database refuses the duplicate key '03-1',
            ' which is built from gubun and number, not from the code.
            Save(f, "03", "C2", "1")
            Assert.Equal({"코드를 입력하세요.!!", "탕전실연번을 입력하세요.!!", "면허종류를 선택하세요.!!", "면허번호를 입력하세요.!!",
                          "조제탕전 담당자명을 입력하세요.!!", "공동이용탕전실 기관기호를 입력하세요.!!", "공동이용탕전실 이름을 입력하세요.!!"},
                         Messages.Take(7))
            Assert.Contains("Duplicate entry '03-1'", Messages(7))
            Assert.Equal(8, Messages.Count)
            ' Only C1 is stored, and the grid was relisted with that single row.
            Assert.Equal({"C1"}, HerbsRoomRepository.GetList().Select(Function(x) x.Code))
            Assert.Equal(1, f.spr.Sheets(0).RowCount)
        Finally
            CloseAllForms()
        End Try
    End Sub

    <Fact>
    Public Sub Delete_RemovesTheShownRoomOnly_AndRelists()
        ResetDb()
        Try
            Dim f = OpenRoom()
            ' Both rooms use code R1 with different gubun values, and both are stored.
            Save(f, "01", "R1", "1", meonheo:="1234", prName:="김한의")
            Save(f, "02", "R1", "1", pubKiho:="22200022", pubName:="공동탕전원")
            ' Row 1 is the gubun 02 room, since the list below keeps only the 01 room after the
            ' delete.
            ClickRow(f, 1)
            f.btnDelete.PerformClick()
            Assert.Equal({"01"}, HerbsRoomRepository.GetList().Select(Function(x) x.Gubun))
            ' After the delete the grid is relisted and the form is cleared, which leaves an empty
            ' code.
            Assert.Equal({1, 0}, {f.spr.Sheets(0).RowCount, f.txtCode.Text.Length})
            Assert.Empty(Messages)
        Finally
            CloseAllForms()
        End Try
    End Sub

    Private Shared Function OpenRoom() As brariTo.frmHerbsRoom
        Call New brariTo.clsHerbs().ShowHerbsRoom(New userRecord With {.ID = "tester"})
        ' Single fails if ShowHerbsRoom opened no form or more than one.
        Return Application.OpenForms.OfType(Of brariTo.frmHerbsRoom).Single()
    End Function

    ''' <summary>Fills the fields as a user types them (New first) and clicks 저장.</summary>
    Private Shared Sub Save(f As brariTo.frmHerbsRoom, gubun As String, code As String, num As String, Optional docType As String = "3",
                            Optional meonheo As String = "", Optional prName As String = "", Optional pubKiho As String = "",
                            Optional pubName As String = "", Optional def As Boolean = False)
        ' Clicking New first clears what the previous Save left in the fields.
        f.btnNew.PerformClick()
        f.cmbGubun.SetValue(gubun)
        f.cmbPrDocType.SetValue(docType)
        f.txtCode.Text = code : f.txtNum.Text = num
        f.txtPrMeonheo.Text = meonheo : f.txtPrName.Text = prName
        f.txtPubYoyangkiho.Text = pubKiho : f.txtPubName.Text = pubName : f.txtPubTel.Text = "02-555-6666"
        f.chkDef.Checked = def
        f.btnSave.PerformClick()
    End Sub

    Private Shared Function CellX(f As brariTo.frmHerbsRoom, row As Integer, col As String) As Object
        Return pelnodexModComSpread.modComSpread.CellX(f.spr.Sheets(0), row, col).Value
    End Function

    ''' <summary>A left mouse press on the row's first cell of the grid.</summary>
    Private Shared Sub ClickRow(f As brariTo.frmHerbsRoom, row As Integer)
        ' CellRect and OnMouseDown are non-public instance members of FpSpread, so they are
        ' reached through reflection. The press lands 2 pixels inside the cell's top-left corner
        ' so that it hits column 0 of the given row.
        Dim t = GetType(FarPoint.Win.Spread.FpSpread), flags = BindingFlags.NonPublic Or BindingFlags.Instance
        Dim rc = CType(t.GetMethod("CellRect", flags).Invoke(f.spr, {row, 0}), Rectangle)
        t.GetMethod("OnMouseDown", flags).Invoke(f.spr, {New MouseEventArgs(MouseButtons.Left, 1, rc.X + 2, rc.Y + 2, 0)})
    End Sub
End Class
