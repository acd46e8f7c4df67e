' Loads prescription records (HerbsRxModel) for a date range, filters them by a state label, pairs
' each with a WjData record of the same chart and hands the pairs to the view. The last range and
' state are remembered, so the parameterless LoadList and PrintSheet reuse them. Submit and Cancel
' go through a component loaded at run time and record the send flag only when it reports success.
' Print, PrintAll and UpdateChk write print and check flags per record with the current user's ID.
Imports pelnodexModCommon
Imports pelnodexModComSpread

Public Class HerbsRxListController
    Private ReadOnly _view As IHerbsRxList
    Private ReadOnly _mUsrR As pelnodexVarSetup.clsVarSetup.userRecord

    ''' <summary>
    ''' These hold the arguments of the last LoadList call and stay Nothing until LoadList is first
    ''' called with arguments.
    ''' </summary>
    Private _sYmd As String
    Private _eYmd As String
    Private _state As String

    Public Sub New(view As IHerbsRxList, mUsrR As pelnodexVarSetup.clsVarSetup.userRecord, callPlace As CallPlace)
        _view = view
        _mUsrR = mUsrR
        Me.CallPlace = callPlace

        _view.SetController(Me)
        _view.SetVisiblity()
    End Sub

    Public Property CallPlace As CallPlace

    Public Sub LoadList()
        LoadList(_sYmd, _eYmd, _state)
    End Sub

    Public Sub LoadList(sYmd As String, eYmd As String, state As String)
        _sYmd = sYmd
        _eYmd = eYmd
        _state = state

        Dim rxsAndWjs As New List(Of (herbsRx As HerbsRxModel, wj As WjModel))
        Dim rxs = GetRxsByRange()
        If rxs.Count > 0 Then
            ' Charts are joined into a quoted IN list, so charts A and B give "AND wj_chart IN
            ' ('A','B')". The query runs only when there is at least one record, so an empty IN
            ' list is never built.
            Dim wjs = WjData.GetList(, " * ", $"AND wj_chart IN ('{String.Join("','", rxs.Select(Function(x) x.Chart))}')", False)
            Dim wjsByChart = wjs.ToLookup(Function(x) x.chart)
            For Each rx In rxs
                ' Only the first WjData record of each chart is paired with the prescription.
                Dim wj = wjsByChart(rx.Chart)(0)
                rxsAndWjs.Add((rx, wj))
            Next rx
        End If

        _view.LoadList(rxsAndWjs)
    End Sub

    Private Function GetRxsByRange() As List(Of HerbsRxModel)
        Dim rxs = HerbsRxRepository.GetModelsByRange(_sYmd, _eYmd)

        ' The first two labels split the records on Send = "1" and the last two on Chk = "1". Any
        ' other value, including Nothing, keeps every record.
        Select Case _state
            Case "미보고"
                rxs = rxs.FindAll(Function(x) x.Send <> "1")
            Case "보고"
                rxs = rxs.FindAll(Function(x) x.Send = "1")
            Case "미처리"
                rxs = rxs.FindAll(Function(x) x.Chk <> "1")
            Case "처리"
                rxs = rxs.FindAll(Function(x) x.Chk = "1")
        End Select

        Return rxs
    End Function

    ''' <summary>
    ''' A send value of "1" submits and any other value cancels. The return type is undeclared, so
    ''' the Boolean result comes back as Object.
    ''' </summary>
    Private Function UpdateSend(rxAuto As Long, send As String)
        ' The class is resolved by DLL and class name on each call, so herbsSubmit and herbsCancel
        ' are bound late.
        Dim myHira As Object = modCommon.DllRef("pelnodexHiraEFormIntf.dll", "clsHiraEFormHerbs")

        Dim isSuccessToSend As Boolean

        If send = "1" Then
            isSuccessToSend = myHira.herbsSubmit(rxAuto)
        Else
            isSuccessToSend = myHira.herbsCancel(rxAuto)
        End If

        If isSuccessToSend Then
            HerbsRxRepository.UpdateSend(rxAuto, send, _mUsrR.ID)
            Msg($"정상적으로 `{If(send = "1", "보고", "취소")}` 되었습니다.", MessageBoxButtons.OK, 1, "")
        End If

        Return isSuccessToSend
    End Function

    Friend Sub SetYmd(ymd As String)
        _view.SetYmd(ymd)
    End Sub

    Friend Function Submit(rxAuto As Long)
        Return UpdateSend(rxAuto, "1")
    End Function

    Friend Function Cancel(rxAuto As Long)
        ' Cancel passes an empty string, which is stored as the send flag.
        Return UpdateSend(rxAuto, "")
    End Function

    Friend Sub SaveExcel(spr As FarPoint.Win.Spread.FpSpread)
        modComSpread.SaveExcel("첩약처방리스트", spr, True)
    End Sub

    Friend Sub PrintAll(rxs As List(Of HerbsRxModel))
        Dim total = rxs.Count
        ' An empty list only shows a message, and the progress bar is never created.
        If rxs.Count = 0 Then
            Msg("출력할 항목을 선택하세요!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Dim count As Integer
        Using bar As New csBar("일괄 출력 중..")
            bar.Show()

            For Each item In rxs
                count += 1
                ' The count is 1-based, so three items show (1/3), (2/3) and (3/3).
                bar.Progress(count, total, $"{sFormat(item.Ymd, "0000-00-00")} - {item.Name} ({count}/{total})", True)

                Print(item)
            Next item
        End Using
    End Sub

    Friend Sub Print(rx As HerbsRxModel)
        With New clsHerbs()
            ' Gubun "01" and "02" share the public print and "03" prints the pharmacy form; any other value prints nothing.
            Select Case rx.Gubun
                Case "01"
                    .PrintRxPub(rx.Auto)
                Case "02"
                    .PrintRxPub(rx.Auto)
                Case "03"
                    .PrintRxPharm(rx.Auto)
            End Select
        End With
        ' The print flag is written even when Gubun matched no case and nothing was printed.
        HerbsRxRepository.UpdatePrint(rx.Auto, "1", _mUsrR.ID)
    End Sub

    Friend Sub PrintSheet(sv As FarPoint.Win.Spread.SheetView)
        With sv.FpSpread

            Dim fTitle As String = $"< 첩 약 처 방 리 스 트 >"
            ' The header shows the remembered range and state, so it reflects the last LoadList
            ' call.
            Dim fCondition As String = $"기간 : {sFormat(_sYmd, "0000-00-00")} ~ {sFormat(_eYmd, "0000-00-00")}"
            Dim fCondition2 As String = $"조회구분 : {_state}"
            Dim fPage As String = $"/p Page"

            clsSpreadPrint.EasyPrint(sv.FpSpread, .ActiveSheetIndex, fTitle, fCondition, fCondition2, fPage, 0, 1, 1, False, False)
        End With
    End Sub

    Friend Function UpdateChk(rxsAutos As IEnumerable(Of Long), chk As String) As Boolean
        ' Count enumerates the sequence once, and the loop enumerates it again. Each id is updated
        ' separately, and one message follows.
        Dim isExist = rxsAutos.Count > 0
        ' A chk value of "1" is reported as processing, and any other value is reported as a
        ' cancel.
        Dim action = If(chk = "1", "처리", "취소")

        If isExist Then
            For Each rxAuto In rxsAutos
                HerbsRxRepository.UpdateChk(rxAuto, chk, _mUsrR.ID)
            Next rxAuto

            Msg($"정상적으로 {action} 되었습니다.", MessageBoxButtons.OK, 1, "")
        Else
            Msg($"{action}할 정보가 없습니다.!!", MessageBoxButtons.OK, 1, "")
        End If

        Return isExist
    End Function
End Class
