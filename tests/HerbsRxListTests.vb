Imports System.Reflection
Imports FarPoint.Win.Spread
Imports pelnodexModCommon
Imports pelnodexVarSetup.clsVarSetup

Public Class HerbsRxListTests
    ''' <summary>
    ''' One user record is shared by every controller and form that the tests open.
    ''' </summary>
    Private ReadOnly user As New userRecord With {.ID = "tester"}

    <Fact>
    Public Sub RxList_SubmitsAnUnreportedPrescription_AndRelistsItAsReported()
        ResetDb()
        SeedReference()
        ' sent keeps the Auto key of chart 1's prescription, whose Send flag is checked at the
        ' end.
        Dim sent = SaveRx(Rx("1", "20240105", "01"))
        SaveRx(Rx("2", "20240105", "01"))
        Try
            Call New brariTo.clsHerbs().ShowHerbsRxList(user, "20240105", brariTo.CallPlace.진료실)
            Dim f = Application.OpenForms.OfType(Of brariTo.frmHerbsRxList).Single()
            Dim sv = f.spr.Sheets(0)

            ' Setting rgState.EditValue reloads the grid. Neither prescription has been reported
            ' yet, so both charts are listed.
            f.rgState.EditValue = "미보고"
            Assert.Equal({"1", "2"}, Charts(sv))

            ' Clicking the 전송 button on row 0 reports chart 1. CloseDialogs wraps the click so
            ' that dialogs opened during the send are dismissed.
            CloseDialogs(Sub() RaiseGrid(f.spr, "ButtonClicked", New EditorNotifyEventArgs(0, sv.Columns("전송").Index)))
            Assert.Contains("정상적으로 `보고` 되었습니다.", Messages)
            ' The relisted 미보고 view no longer contains the reported chart.
            Assert.Equal({"2"}, Charts(sv))

            f.rgState.EditValue = "보고"
            Assert.Equal({"1"}, Charts(sv))
            ' The report is stored as Send "1" on the prescription itself.
            Assert.Equal("1", HerbsRxRepository.GetModelWithRxl(sent).Send)
        Finally
            CloseAllForms()
        End Try
    End Sub

    <Fact>
    Public Sub StateFilters_AndUpdateChk_WithAndWithoutRows()
        ResetDb()
        SeedReference()
        Dim a = SaveRx(Rx("1", "20240105", "01"))
        Dim b = SaveRx(Rx("2", "20240106", "01"))
        ' This third prescription is dated 20240107, outside the 05–06 range loaded below, so it
        ' is never listed.
        SaveRx(Rx("1", "20240107", "01"))
        HerbsRxRepository.UpdateSend(a, "1", "tester")
        Dim view As New ListView
        ' A ListView stands in for the form, so the rows the controller produces can be read
        ' directly.
        Dim cont As New brariTo.HerbsRxListController(view, user, brariTo.CallPlace.탕제실)
        ' autos loads the range with one state filter and returns the listed Auto keys in order.
        Dim autos = Function(state As String)
                        cont.LoadList("20240105", "20240106", state)
                        Return view.Rows.Select(Function(x) x.Item1.Auto).ToArray()
                    End Function

        Assert.Equal({a, b}, autos("전체"))
        ' Item2 of each row carries the patient's name, in the same order as the prescriptions.
        Assert.Equal({"홍길동", "김영희"}, view.Rows.Select(Function(x) x.Item2.suname))
        Assert.Equal({a}, autos("보고"))
        Assert.Equal({b}, autos("미보고"))

        ' 처리 and 미처리 follow the check flag set by UpdateChk, separately from the report state. a
        ' is reported but still 미처리.
        Assert.True(cont.UpdateChk({b}, "1"))
        Assert.Equal({b}, autos("처리"))
        Assert.Equal({a}, autos("미처리"))
        ' An empty key array returns False with a message and changes nothing, so b stays 처리.
        Assert.False(cont.UpdateChk(New Long() {}, ""))
        Assert.Equal({b}, autos("처리"))
        ' Only UpdateChk produced messages; none of the LoadList calls added any.
        Assert.Equal({"정상적으로 처리 되었습니다.", "취소할 정보가 없습니다.!!"}, Messages)
    End Sub

    <Fact>
    Public Sub PrintAll_MarksEveryPrintedPrescription_AndSaysWhenNoneIsTicked()
        ResetDb()
        SeedReference()
        Dim pub = SaveRx(Rx("1", "20240105", "02"))
        Dim pharm = SaveRx(Rx("2", "20240105", "03"))
        Dim cont As New brariTo.HerbsRxListController(New ListView, user, brariTo.CallPlace.탕제실)

        ' An empty list shows a message and prints nothing.
        cont.PrintAll(New List(Of HerbsRxModel))
        Assert.Equal({"출력할 항목을 선택하세요!!"}, Messages)

        ' Both the gubun 02 and the gubun 03 prescriptions are printed, and each gets Print "1".
        cont.PrintAll(HerbsRxRepository.GetModelsByRange("20240105", "20240105"))
        Assert.Equal("1", HerbsRxRepository.GetModelWithRxl(pub).Print)
        Assert.Equal("1", HerbsRxRepository.GetModelWithRxl(pharm).Print)
    End Sub

    Private Shared Function Rx(chart As String, ymd As String, gubun As String) As HerbsRxModel
        ' The single line uses herb Y1. Packs 20 equals Pack 2 times Chongto 10.
        Return New HerbsRxModel With {.Chart = chart, .Ymd = ymd, .Saup = "1", .Gubun = gubun, .Code = "P1", .Name = "견정산",
            .Pack = 2, .Chongto = 10, .Packs = 20, .Packcc = 120, .Rxls = New List(Of HerbsRxlModel) From {
                New HerbsRxlModel With {.Code = "Y1", .Sungbun = "S1", .Amount = 4, .Dup = 1}}}
    End Function

    Private Shared Function Charts(sv As SheetView) As String()
        ' The column is found by its header 차트번호, and the value is read from every row.
        Return Enumerable.Range(0, sv.RowCount).Select(Function(r) CStr(sv.Cells(r, sv.Columns("차트번호").Index).Value)).ToArray()
    End Function

    ''' <summary>Keeps what the controller lists.</summary>
    Private Class ListView
        Implements brariTo.IHerbsRxList
        Public Rows As List(Of (HerbsRxModel, WjModel))
        Public Sub SetController(controller As brariTo.HerbsRxListController) Implements brariTo.IHerbsRxList.SetController
        End Sub
        Public Sub LoadList(infos As List(Of (HerbsRxModel, WjModel))) Implements brariTo.IHerbsRxList.LoadList
            ' Each LoadList replaces the kept rows rather than adding to them.
            Rows = infos
        End Sub
        Public Sub SetYmd(ymd As String) Implements brariTo.IHerbsRxList.SetYmd
        End Sub
        Public Sub SetVisiblity() Implements brariTo.IHerbsRxList.SetVisiblity
        End Sub
    End Class
End Class
