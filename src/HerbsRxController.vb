' Drives prescription entry for one visit record (Jr) from the day's prescriptions. The
' prescription under edit (_prevRx) is central. Loading a preset or a code asks whether to replace
' it. Loading a past prescription either repeats it, allowed only when none is under edit, or
' makes it the one under edit. Response stamps the visit's keys, carries over the keys of the
' prescription under edit, and passes the result to the caller's callback. Input checks checklist
' submission before handing the whole day's list to the view.
Imports pelnodexCalculateStructure
Imports pelnodexModCommon
Imports pelnodexVarSetup

Public Class HerbsRxController
    Private ReadOnly _view As IHerbsRx
    ''' <summary>
    ''' Called with the new prescription, the one under edit (possibly Nothing), the Sk code and the
    ''' code list.
    ''' </summary>
    Private ReadOnly _resAction As Action(Of HerbsRxModel, HerbsRxModel, String, List(Of String))
    Private _rxs As IEnumerable(Of HerbsRxModel)
    Private _prevRx As HerbsRxModel
    Public Property Jr As clsCalculateStructure.jrRecord
    Public Property MUsrR As clsVarSetup.userRecord
    Sub New(view As IHerbsRx, mUsrR As clsVarSetup.userRecord, jr As clsCalculateStructure.jrRecord,
        rxs As IEnumerable(Of HerbsRxModel),
        resAction As Action(Of HerbsRxModel, HerbsRxModel, String, List(Of String)))
        _view = view
        Me.MUsrR = mUsrR
        Me.Jr = jr
        _resAction = resAction
        ' No prescriptions of the day come as Nothing; the first of them becomes the prescription
        ' under edit, whose keys Response later copies.
        _rxs = If(rxs, New List(Of HerbsRxModel))
        _prevRx = _rxs(0)
        view.SetController(Me)
        view.LoadDataAll(jr, _prevRx)
    End Sub
    ''' <summary>
    ''' 현재 처방입력정보들이 변경됐는지 확인한다.
    ''' </summary>
    ''' <returns>True: 변경된 것임, False: 변경되지 않은 것임</returns>
    Private Function ChangeNewPrescription() As Boolean
        ' Yes clears the prescription under edit, so the next input is a new one. No keeps it, so
        ' Response still copies its keys. Cancel returns False and the caller stops. With nothing
        ' under edit, the method simply returns True.
        If _prevRx Is Nothing = False Then
            Select Case modCommon.Msg($"`{_prevRx.Code}` 코드가 수정중입니다. 새로운 처방을 입력하시겠습니까?" + vbCrLf + vbCrLf +
                                              " Yes => 새로운처방 입력" + vbCrLf +
                                              " No => 기존처방에 수정 Cancel => 취소", MessageBoxButtons.YesNoCancel, 2)
                Case DialogResult.Cancel : Return False
                Case DialogResult.No : Return True
                Case Else
            End Select
        End If
        '변경이 되었으므로 기존 값 초기화
        _prevRx = Nothing
        Return True
    End Function
    Friend Sub LoadDataIntoAddControl(hp As HerbsPresModel)
        If ChangeNewPrescription() = False Then Exit Sub
        _view.LoadDataIntoAddControl(hp)
        ' Sk and Bigup are reloaded for the visit date after the preset fills the inputs.
        _view.LoadSk(hp.Disease, _view.Jr.Ymd)
        _view.LoadBigup(_view.Jr.Ymd)
    End Sub
    Friend Sub LoadDataIntoAddControl(hc As HerbsCdModel)
        If ChangeNewPrescription() = False Then Exit Sub
        _view.LoadDataIntoAddControl(hc)

        _view.LoadSk(hc.Disease, _view.Jr.Ymd)
        _view.LoadBigup(_view.Jr.Ymd)
    End Sub
    Friend Sub LoadDataIntoAddControl(rx As HerbsRxModel, isRepeat As Boolean)
        If isRepeat Then
            ' A repeat is offered only when nothing is under edit, and even then the user must
            ' confirm it.
            If _prevRx Is Nothing Then
                If modCommon.Msg("이전 과거력을 반복하시겠습니까?", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
                If ChangeNewPrescription() = False Then Exit Sub
            Else
                ' With a prescription already under edit, a repeat is refused outright.
                modCommon.Msg("첩약시범사업은 하루가 한번만 처방 할 수 있습니다.!!")
                Exit Sub
            End If
        Else
            ' A non-repeat load makes rx the prescription under edit; rx may be Nothing, which is
            ' handled below.
            _prevRx = rx
        End If
        _view.LoadDataIntoAddControl(rx, isRepeat)

        ' A Nothing rx falls back to the visit date, so Sk and Bigup always get a date.
        Dim rxYmd = If(rx Is Nothing, _view.Jr.Ymd, rx.Ymd)
        _view.LoadSk(_view.Disease, rxYmd)
        _view.LoadBigup(rxYmd)
    End Sub
    Friend Sub Response(rx As HerbsRxModel, skCode As String, ysCodes As List(Of String))
        ' Saup, Chart and Ymd always come from the visit, whatever rx held.
        rx.Saup = Jr.Saup
        rx.Chart = Jr.Chart
        rx.Ymd = Jr.Ymd

        ' Only with a prescription under edit are its Auto, Jrauto and Jyauto copied over;
        ' otherwise rx keeps its own keys.
        If _prevRx IsNot Nothing Then
            rx.Auto = _prevRx.Auto
            rx.Jrauto = _prevRx.Jrauto
            rx.Jyauto = _prevRx.Jyauto
        End If

        _resAction?.Invoke(rx, _prevRx, skCode, ysCodes)
    End Sub

    Friend Sub Input(Optional willPrint As Boolean = False)
        Dim herbsCheck = "1"
        ' The Saup value is converted to an index into WKSREC to get the institution number for
        ' the checklist lookup.
        If Not herbsCheckListSubmitCheck(WKSREC(CInt(_view.Jr.Saup)).Yoyangno, _view.Jr.Jumin, _view.Jr.Ymd) Then
            ' "0" is passed on only when the checklist is missing and the user still chooses to
            ' continue.
            herbsCheck = "0"
            If MsgBox("표준진단 체크리스트를 제출하지않았습니다.!!" + vbCrLf +
                      "미제출시 심사불능됩니다.!!" + vbCrLf + vbCrLf +
                      "그래도, 계속하시겠습니까?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "예 시 상 사 (주)") = MsgBoxResult.No Then
                Exit Sub
            End If
        End If
        _view.Input(_rxs, willPrint, herbsCheck)
    End Sub

    Friend Sub ShowForm(herbsForm As HerbsForm)
        Dim herbsShow = New clsHerbs()
        ' Other HerbsForm values open nothing.
        Select Case herbsForm
            Case HerbsForm.약재단가등록 : herbsShow.ShowHerbsCalc(MUsrR)
            Case HerbsForm.약재구입등록 : herbsShow.ShowHerbsIn(MUsrR)
            Case HerbsForm.기준처방등록 : herbsShow.ShowHerbsPres(MUsrR)
            Case HerbsForm.조제탕전등록 : herbsShow.ShowHerbsRoom(MUsrR)
            Case Else
        End Select
    End Sub
End Class
