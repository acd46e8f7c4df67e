' Lets the user build or edit one herbal prescription for the current visit in a spread grid. It
' loads a header and herb lines from a HerbsPresModel, a HerbsCdModel or a saved HerbsRxModel, and
' it recomputes each row's 금액 and the footer totals whenever rows change. It then turns the screen
' back into a HerbsRxModel whose header and lines carry a DataState for the caller to save.
' SetView must run first, because the loaders, defaults and checks read the visit through _view.
' _rx marks the saved prescription being edited, each row's column-0 Tag holds the saved line it
' came from, and hidden rows stand for saved lines to delete.
Imports pelnodexModComSpread
Imports pelnodexModCommon
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpressLib.ComboBoxEditL.Extensions

Public Class herbsRxAddControl
    ''' <summary>
    ''' Visit source set by SetView; nearly every loader and check reads _view.Jr, so it must be set
    ''' before them.
    ''' </summary>
    Dim _view As IHerbsRx
    ''' <summary>
    ''' Set only at the end of the constructor outside design mode, so the combo change handlers
    ''' ignore the events raised while the combos are filled.
    ''' </summary>
    Dim _loaded As Boolean

    ''' <summary>
    ''' The saved prescription being edited, or Nothing for a new one; its Auto decides Insert
    ''' versus Update in TryGetDataRx and whether line Autos are kept in TryGetDataRxl.
    ''' </summary>
    Private _rx As HerbsRxModel
    Dim _dangaDict As Dictionary(Of String, String)
    ''' <summary>
    ''' Set through SetYmd; when True, right-click gagam popups and the row button's herb
    ''' replacement are disabled.
    ''' </summary>
    Dim isHistory As Boolean

    Private ReadOnly Property Sv As FarPoint.Win.Spread.SheetView
        Get
            Return sprHerbs.Sheets(0)
        End Get
    End Property

    ''' <summary>
    ''' Price cap for the whole prescription: the per-unit cap from GetUpperDanga times
    ''' packInfo.Chongto, used to limit Kumak in TryGetDataRx.
    ''' </summary>
    Private Function GetUpperDangaSum() As Double
        Return GetUpperDanga() * packInfo.Chongto
    End Function

    ''' <summary>
    ''' Swaps the herb code of a row for one chosen in the search, keeping the row's amount, gagam
    ''' and 성분코드; a pick with a different 성분코드 is refused with a message and the row is left
    ''' unchanged.
    ''' </summary>
    Private Sub ChangeHerbsMed(row As Integer, sungbun As String, hmb As HerbsMedBasisModel)
        If sungbun <> hmb.Sungbun Then
            Msg("성분코드가 다른 경우 변경할 수 없습니다.!!", MessageBoxButtons.OK, 1, "")
            Return
        End If
        Dim rxl = GetRxl(row)
        ' Passing an empty name makes HerbsToSpread fill 약재명칭 from the 성분코드 name, and passing no
        ' rxl leaves the row's Tag as it was.
        HerbsToSpread(row, hmb.Ycode, "", rxl.Amount, rxl.Gagam, rxl.Sungbun)
        Sv.SetActiveCell(row, Sv.Columns("용량").Index)
    End Sub

    ''' <summary>
    ''' Reads one grid row back into a new line model; Gagam is the first character of the "code
    ''' text" shown in 가감, and Dup is the 1-based row position, so row 0 gives Dup 1.
    ''' </summary>
    Private Function GetRxl(row As Integer) As HerbsRxlModel
        Return New HerbsRxlModel With {
            .Code =
                Trim(pelnodexModComSpread.modComSpread.CellX(Sv, row, "약재코드").Value),
            .Sungbun =
                Trim(pelnodexModComSpread.modComSpread.CellX(Sv, row, "성분코드").Value),
            .Gagam =
                Strings.Left(pelnodexModComSpread.modComSpread.CellX(Sv, row, "가감").Value, 1),
            .Amount =
                Trim(pelnodexModComSpread.modComSpread.CellX(Sv, row, "용량").Value),
            .Dup = row + 1
        }
    End Function

    ''' <summary>
    ''' New herb chosen from the search enters as gagam "M" with amount 0, so the user must type the
    ''' 용량 in the cell that is then activated.
    ''' </summary>
    Private Sub AddNewHerbs(hmb As HerbsMedBasisModel)
        Dim rxl As New HerbsRxlModel With {
            .Code = hmb.Ycode,
            .Amount = 0,
            .Sungbun = hmb.Sungbun,
            .Gagam = "M"
        }
        AddNewHerbs(rxl)
    End Sub

    ''' <summary>
    ''' Appends a row unless CodeExists finds a duplicate, then moves the cursor to the new row's 용량
    ''' cell for entry.
    ''' </summary>
    Private Sub AddNewHerbs(rxl As HerbsRxlModel)
        If CodeExists(rxl.Code, rxl.Gagam, rxl.Sungbun) Then Return
        ' The old RowCount is the index of the row about to be added.
        Dim row = Sv.RowCount
        Sv.RowCount += 1
        HerbsToSpread(row, rxl.Code, "", rxl.Amount, rxl.Gagam, rxl.Sungbun)
        Sv.SetActiveCell(row, Sv.Columns("용량").Index)
    End Sub

    ''' <summary>
    ''' Per-unit price cap for the prescription code in txtCode on the date in txtYmd; the dashes
    ''' are removed so "2024-01-05"-style text becomes an 8-digit date string.
    ''' </summary>
    Private Function GetUpperDanga() As Double
        Dim code = Trim(txtCode.Text)
        Dim ymd = Replace(txtYmd.Text, "-", "")
        Return HerbsPresRepository.GetDanga(code, ymd)
    End Function

    ''' <summary>
    ''' Fills prescriber and public-room defaults. The query picks the doctor row valid on the visit
    ''' date: either no doctor_jungji and a start on or before the date, or a start on or before and
    ''' a doctor_jungji on or after it. The newest doctor_ymd wins.
    ''' </summary>
    Private Sub SetDefaultInfo()
        Dim sql = $" 
      SELECT doctor_code, doctor_name, doctor_meonheo, doctor_kind, doctor_saup, doctor_kwamok FROM doctor 
      WHERE doctor_code = @Jinchal 
      AND (( doctor_jungji = '' AND doctor_ymd <= @Ymd ) 
      OR ( doctor_jungji <> '' AND doctor_ymd <= @Ymd AND doctor_jungji >= @Ymd )) 
      ORDER BY doctor_ymd DESC "
        Dim doctor = DpQueryFirst(Of pelnodexModels.Cs2002.Doctor)(myCon, sql, New With {.Jinchal = _view.Jr.Jinchal, .Ymd = _view.Jr.Ymd}, "cs2002")
        txtPrMeonheo.Text = doctor?.Meonheo
        cmbPrName.Text = doctor?.Name
        ' When no doctor row is found, the doctor kind falls back to "3".
        cmbPrDocType.SetValue(If(doctor?.Kind, "3"))

        Dim room = HerbsRoomRepository.GetDefaultModel("02", "1")
        cmbPubName.SetValue(room?.Code)
        txtPubYoyangkiho.Text = room?.Pub_yoyangkiho
    End Sub

    ''' <summary>
    ''' The public-room panel is shown only for gubun "02", the same value for which TryGetDataRx
    ''' copies the room and ValidSaving requires its name and code.
    ''' </summary>
    Private Sub VisiblePubPanel()
        Dim gubun = cmbGubun.GetValue
        pnlPub.Visible = gubun = "02"
    End Sub

    Private Sub AddComboBoxOfGu()
        cmbGu.AddItem("0", "0 급여")
        cmbGu.AddItem("3", "3 100/100")
        cmbGu.SetValue("0")

    End Sub

    ''' <summary>
    ''' Writes one herb line into a grid row and sets its price, colour and locks. With no rxl, 단가
    ''' comes from HerbsCalcRepository by code and visit date. With an rxl, its stored 단가 and 원산지
    ''' are used, and an rxl with Auto &gt; 0 is reloaded and kept in the column-0 Tag as the saved
    ''' version of the row.
    ''' </summary>
    Private Sub HerbsToSpread(row As Integer, yCode As String, name As String, amount As Double, gagam As String, sungbun As String, Optional rxl As HerbsRxlModel = Nothing)

        Dim herbName As String = ""

        Dim result = HerbsMedBasisRepository.GetNames(yCode)
        herbName = result.Item2


        Dim sungname As String = HerbsMedRepository.GetSungbunName(sungbun)
        If rxl IsNot Nothing Then
            If rxl.Auto > 0 Then
                rxl = HerbsRxlRepository.GetModel(rxl.Auto)
                pelnodexModComSpread.modComSpread.CellX(Sv, row, 0).Tag = rxl
            End If
        End If


        pelnodexModComSpread.modComSpread.CellX(Sv, row, "약재코드").Value = yCode
        pelnodexModComSpread.modComSpread.CellX(Sv, row, "본초명").Value = herbName
        ' An empty name means the 성분코드 name is shown instead, which ChangeHerbsMed and the
        ' code-based loaders rely on.
        pelnodexModComSpread.modComSpread.CellX(Sv, row, "약재명칭").Value = If(name = "", sungname, name)
        pelnodexModComSpread.modComSpread.CellX(Sv, row, "용량").Value = amount
        ' The cell keeps the gagam letter first, because GetRxl, CodeExists, GetSumValue and
        ' TryGetDataRxl read back only its first character.
        pelnodexModComSpread.modComSpread.CellX(Sv, row, "가감").Value = $"{gagam} {ConvertHerbsUtils.GagamToText(gagam)}"
        pelnodexModComSpread.modComSpread.CellX(Sv, row, "성분코드").Value = sungbun
        If rxl Is Nothing Then
            Dim danga = HerbsCalcRepository.GetDanga(yCode, _view.Jr.Ymd)
            pelnodexModComSpread.modComSpread.CellX(Sv, row, "단가").Value = modCommon.RoundD(danga, 2, False, "")
        Else
            rxl.Danga = modCommon.RoundD(rxl.Danga, 2, False, "")
            rxl.Kumak = modCommon.RoundD(rxl.Amount * rxl.Danga, 0, False, "")
            pelnodexModComSpread.modComSpread.CellX(Sv, row, "단가").Value = rxl.Danga
            pelnodexModComSpread.modComSpread.CellX(Sv, row, "금액").Value = rxl.Kumak
            pelnodexModComSpread.modComSpread.CellX(Sv, row, "원산지").Value = rxl.Origin
        End If

        Sv.Rows(row).BackColor = ConvertHerbsUtils.GagamToColor(gagam)
        ' 금액설정
        SetKumak(row)

        ' Every cell is locked first; only 용량 for gagam N, P or M, 원산지 always, and the row button
        ' for gagam L are reopened for editing.
        Sv.Rows(row).Locked = True
        Select Case gagam
            Case "N", "P", "M"
                pelnodexModComSpread.modComSpread.CellX(Sv, row, "용량").Locked = False
        End Select
        pelnodexModComSpread.modComSpread.CellX(Sv, row, "원산지").Locked = False
        pelnodexModComSpread.modComSpread.CellX(Sv, row, "addButton").Locked = gagam <> "L"
    End Sub

    ''' <summary>
    ''' Loads a prescription template: each detail row enters with no herb code, gagam "L" and its
    ''' 성분코드 name, so these rows can be filled only through the row button and cannot be deleted
    ''' with the Delete key.
    ''' </summary>
    Private Sub LoadDataFromHp(hp As HerbsPresModel)
        ' Clearing _rx makes SetData compute 심 and 구분 from this year's history and makes a later
        ' save an insert.
        Me._rx = Nothing

        ' Header values such as pack, packs, chongto and a 7-day use period are fixed here, not
        ' taken from hp.
        SetData(Nothing, Nothing, "0", hp.Code, _view.Jr.Ymd, hp.Disease, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, 2, 0, 10, 5, "", "", 7)
        Dim hpls = HerbsPresDetailRepository.GetListFromCode(hp.subjectCode, _view.Jr.Ymd)
        Sv.RowCount = 0
        Sv.RowCount = hpls.Count
        Dim row As Integer
        For Each hpl In hpls
            HerbsToSpread(row, "", hpl.Sungbunname, hpl.Quantity, "L", hpl.Sungbun)
            row += 1
        Next
    End Sub

    ''' <summary>
    ''' Loads a stored herb set. Tang-jeon gubun and use-day come from the saved settings written by
    ''' btnBaseSetting_Click and btnSetUseday_Click, and use-day falls back to 7 when the setting is
    ''' 0 or less.
    ''' </summary>
    Private Sub LoadDataFromHc(hc As HerbsCdModel)
        Me._rx = Nothing
        Dim gubun As String = BaseListData.연동관련.건보첩약탕전구분
        Dim useday As Integer = If(BaseListData.연동관련.건보첩약사용기간 > 0, BaseListData.연동관련.건보첩약사용기간, 7)
        SetData(gubun, Nothing, "0", hc.YCode, _view.Jr.Ymd, hc.Disease, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, hc.Pack, hc.Packcc, hc.Packs, hc.Chongto, "", "", useday)
        Dim cdls = HerbsCdlRepository.GetList(hc.Code)
        Sv.RowCount = 0
        Sv.RowCount = cdls.Count
        Dim row As Integer
        For Each cdl In cdls
            HerbsToSpread(row, cdl.YCode, "", cdl.Amount, cdl.Gagam, cdl.Sungbun)
            row += 1
        Next
    End Sub

    ''' <summary>
    ''' Days (Chongto) of the patient's insured prescriptions in the visit's year.
    ''' </summary>
    Private Function GetChongtoOfYear() As Integer
        ' Only prescriptions with Gu "0" count, and the year match compares the first four
        ' characters of each Ymd with the visit's.
        Return HerbsRxRepository.GetModels(_view.Jr.Chart).
            Where(Function(x) x.Gu = "0" AndAlso Strings.Left(x.Ymd, 4) = Strings.Left(_view.Jr.Ymd, 4)).Sum(Function(x) x.Chongto)
    End Function

    ''' <summary>
    ''' Copies header values onto the controls. Empty or Nothing text arguments leave the current
    ''' control value, such as the SetDefaultInfo defaults, in place, while numeric pack values and
    ''' use-day are always written.
    ''' </summary>
    Private Sub SetData(gubun As String, sim As String, gu As String, code As String, ymd As String, disease As String,
                        num As String, prDocType As String, prMeonheo As String, prName As String, pubCode As String,
                        pubYoyangkiho As String, pack As Integer, packCc As Decimal, packs As Integer, chongto As Integer, Yongbup As String, yongbupName As String, useDay As Integer)
        If gubun <> "" Then
            cmbGubun.SetValue(gubun)
        End If
        ' For a new prescription with no 심 value, the flags follow this year's insured days. For
        ' example, 12 days already used gives chkSim unchecked and Gu "3", and 0 days gives chkSim
        ' checked and Gu "0". Nothing passed as sim compares equal to "" here.
        If sim = "" AndAlso If(_rx?.Auto, 0) = 0 Then
            Dim chongtoOfYear = GetChongtoOfYear()
            chkSim.Checked = chongtoOfYear = 0
            cmbGu.SetValue(If(chongtoOfYear < 10, "0", "3"))
        Else
            chkSim.Checked = sim = "Y"
            cmbGu.SetValue(gu)
        End If
        txtCode.Text = code
        txtDisease.Text = disease
        txtName.Text = HerbsPresRepository.GetName(code, ymd)
        txtNum.Text = num
        txtSubject.Text = ""

        If Trim(code) <> "" Then
            Dim hp = HerbsPresRepository.GetModel(code)
            If Not hp Is Nothing Then
                txtSubject.Text = $"{hp.subjectCode} {hp.subjectName}"
            End If
        End If
        If prDocType <> "" Then
            cmbPrDocType.SetValue(prDocType)
        End If
        If prMeonheo <> "" Then
            txtPrMeonheo.Text = prMeonheo
        End If
        If prName <> "" Then
            cmbPrName.Text = prName
        End If
        If pubCode <> "" Then
            cmbPubName.SetValue(pubCode)
        End If
        If pubYoyangkiho <> "" Then
            txtPubYoyangkiho.Text = pubYoyangkiho
        End If

        seUseDay.Value = useDay
        packInfo.Pack = pack
        packInfo.PackCc = packCc
        packInfo.Packs = packs
        packInfo.Chongto = chongto
        yongbupSetting(Yongbup, yongbupName)
    End Sub

    ''' <summary>
    ''' Splits a saved Yongbup, stored as four tab-separated parts the way TryGetDataRx writes it,
    ''' into packInfo. Any other part count keeps the defaults "매", "식후", 0 hours and 30 minutes.
    ''' </summary>
    Private Sub yongbupSetting(Yongbup As String, yongbupName As String)
        Dim yUsage As String = "매"
        Dim yAnyTime As String = "식후"
        Dim yHour As Integer = 0
        Dim yMinute As Integer = 30
        If Trim(Yongbup) <> "" Then
            Dim bupInfos = Split(Yongbup, vbTab)
            If bupInfos.Count = 4 Then
                yUsage = bupInfos(0)
                yAnyTime = bupInfos(1)
                ' Val turns non-numeric text into 0 rather than failing.
                yHour = Val(bupInfos(2))
                yMinute = Val(bupInfos(3))
            End If
        End If
        packInfo.yUsage = yUsage
        packInfo.yAnyTime = yAnyTime
        packInfo.yHour = yHour
        packInfo.yMinute = yMinute

    End Sub

    ''' <summary>
    ''' Loads a saved prescription. With isRepeat, _rx is cleared and Num blanked so the copy saves
    ''' as a new prescription, and lines are re-read by rx.Auto instead of taken from rx.Rxls. A
    ''' Nothing rx leaves the screen as it was.
    ''' </summary>
    Private Sub LoadDataFromRx(rx As HerbsRxModel, isRepeat As Boolean)
        Me._rx = If(isRepeat, Nothing, rx)
        If rx IsNot Nothing Then
            Dim disease As String = HerbsPresRepository.GetDisease(rx.Code, rx.Ymd)
            SetData(rx.Gubun, rx.Sim, rx.Gu, rx.Code, rx.Ymd, disease, If(isRepeat, "", rx.Num), rx.Pr_doctype, rx.Pr_meonheo, rx.Pr_name, rx.Pub_code, rx.Pub_yoyangkiho, rx.Pack, rx.Packcc, rx.Packs, rx.Chongto, rx.Yongbup, rx.yongbupName, rx.useDay)
            Dim rxls = If(isRepeat, HerbsRxlRepository.GetModels(rx.Auto), rx.Rxls)
            Sv.RowCount = 0
            Sv.RowCount = rxls.Count
            Dim row As Integer
            ' Rows are placed in Dup order, the 1-based order TryGetDataRxl assigned when the
            ' prescription was gathered.
            For Each rxl In rxls.OrderBy(Function(x) x.Dup)
                HerbsToSpread(row, rxl.Code, "", rxl.Amount, rxl.Gagam, rxl.Sungbun, rxl)
                row += 1
            Next
        End If


    End Sub

    ''' <summary>
    ''' Builds the header from the controls and the visit; it always returns True and does not
    ''' validate.
    ''' </summary>
    Private Function TryGetDataRx(ByRef rx As HerbsRxModel) As Boolean
        rx = New HerbsRxModel
        With rx
            .Auto = If(_rx?.Auto, 0)
            .Saup = _view.Jr.Saup
            .Chart = _view.Jr.Chart
            .Ymd = _view.Jr.Ymd
            .Weibgu = _view.Jr.Weibgu
            .Yuhyung = _view.Jr.Yuhyung
            .Sim = If(chkSim.Checked, "Y", "")
            .Gu = cmbGu.GetValue
            .Gubun = cmbGubun.GetValue
            .Code = txtCode.Text
            .Name = txtName.Text
            .Pr_doctype = cmbPrDocType.GetValue
            .Pr_meonheo = txtPrMeonheo.Text?.Trim
            .Pr_name = cmbPrName.Text?.Trim
            ' Public-room fields are copied only for gubun "02" with a room selected in the combo;
            ' otherwise they stay unset.
            If .Gubun = "02" Then
                Dim room = DirectCast(cmbPubName.GetItem?.Data, HerbsRoomModel)
                If room IsNot Nothing Then
                    .Pub_code = room?.Code
                    .Pub_name = room.Pub_name
                    .Pub_yoyangkiho = room.Pub_yoyangkiho
                    .Etc1 = room?.Num
                End If
            End If

            .Pack = packInfo.Pack
            .Chongto = packInfo.Chongto
            .Packs = packInfo.Packs
            .Packcc = packInfo.PackCc
            .useDay = seUseDay.Value
            ' A use-day of 0 is stored as 7.
            If .useDay = 0 Then
                .useDay = 7
            End If
            .yUsage = packInfo.yUsage
            .yAnytime = packInfo.yAnyTime
            .yHour = packInfo.yHour
            .yMinute = packInfo.yMinute
            .Yongbup = $"{packInfo.yUsage}{vbTab}{packInfo.yAnyTime}{vbTab}{packInfo.yHour}{vbTab}{packInfo.yMinute}"
            .yongbupName = $"{packInfo.yUsage} {packInfo.yAnyTime} {packInfo.yHour}시 {packInfo.yMinute}분 복용"
            ' Kumak is the smaller of the full line total and the cap. For example, visible 금액
            ' summing to 1,500 with Chongto 10 gives 1,500 × 10 × 2 = 30,000; a unit cap of 2,000
            ' gives 20,000, so Kumak is 20,000.
            Dim kumak = GetSumValue("금액", True)
            Dim upperDanga = GetUpperDangaSum()
            .Kumak = If(kumak < upperDanga, kumak, upperDanga)
            .Yoyangkiho = GetYoyangkiho(.Saup, .Yuhyung)
            .Gongsang = _view.Jr.Gongsang
            .Jongbl = _view.Jr.Jongbl
            If .Yuhyung = "07" Then
                .Acceptno = pelnodexModCommon.BhData.GetModel_LastYmd(.Chart, .Ymd, "bh_acceptno").acceptno
            End If

            .Skgubun = ConvertHerbsUtils.DiseaseToSkCodes(txtDisease.Text).Item1

            ' Send fields are carried over from the loaded prescription so rebuilding the header
            ' keeps them.
            .Send = _rx?.Send
            .Senduser = _rx?.Senduser
            .Senddate = _rx?.Senddate


            ' A prescription with no saved Auto is an insert; otherwise it is Update only when
            ' IsEquals reports a difference from the loaded _rx, and None when nothing changed.
            If _rx Is Nothing OrElse _rx.Auto = 0 Then
                .DataState = DataState.Insert
            Else
                HerbsRxRepository.GetModel(.Auto)
                If _rx.IsEquals(rx) Then
                    .DataState = DataState.None
                Else
                    .DataState = DataState.Update
                End If
            End If
        End With

        Return True
    End Function

    ''' <summary>
    ''' Rebuilds rx.Rxls from every grid row, hidden ones included, and always returns True.
    ''' </summary>
    Private Function TryGetDataRxl(rx As HerbsRxModel) As Boolean
        Dim dup As Integer = 0
        rx.Rxls = New List(Of HerbsRxlModel)
        For row = 0 To Sv.RowCount - 1
            Dim rxlOld = DirectCast(pelnodexModComSpread.modComSpread.CellX(Sv, row, 0).Tag, HerbsRxlModel)
            Dim rxl As New HerbsRxlModel
            With rxl
                .Auto = If(rxlOld?.Auto, 0)

                ' With no saved header, line Autos are cleared too, so every line of a new or
                ' repeated prescription is inserted.
                If rx.Auto = 0 Then
                    .Auto = 0
                    .Rxauto = 0
                End If

                .Code = Trim(pelnodexModComSpread.modComSpread.CellX(Sv, row, "약재코드").Value)
                .Amount = pelnodexModComSpread.modComSpread.CellX(Sv, row, "용량").Value
                .Gagam = Strings.Left(pelnodexModComSpread.modComSpread.CellX(Sv, row, "가감").Value, 1)
                .Sungbun = Trim(pelnodexModComSpread.modComSpread.CellX(Sv, row, "성분코드").Value)
                .Danga = pelnodexModComSpread.modComSpread.CellX(Sv, row, "단가").Value
                .Kumak = pelnodexModComSpread.modComSpread.CellX(Sv, row, "금액").Value
                .Origin = Trim(pelnodexModComSpread.modComSpread.CellX(Sv, row, "원산지").Value)
                ' Visible rows get consecutive Dup numbers from 1, skipping hidden ones; for
                ' example visible, hidden, visible gives Dup 1 and 2, with the hidden row marked
                ' Delete and given no Dup.
                If Sv.Rows(row).Visible Then
                    dup += 1
                    .Dup = dup
                    If rxlOld Is Nothing Or .Auto = 0 Then
                        .DataState = DataState.Insert
                    Else
                        ' A line with a saved version is Update only when it differs from that Tag
                        ' model, otherwise None.
                        .DataState = If(rxlOld = rxl, DataState.None, DataState.Update)
                    End If
                Else
                    .DataState = DataState.Delete
                End If
            End With
            rx.Rxls.Add(rxl)
        Next
        Return True
    End Function


    ''' <summary>
    ''' When creating a prescription, offers to reuse the first insured (Gu "0") prescription found
    ''' in rxs: No aborts the save, and Yes returns it through oRx. While editing a loaded _rx, the
    ''' check is skipped and passes.
    ''' </summary>
    Private Function ValidGuAToday(rxs As IEnumerable(Of HerbsRxModel),
                                   Optional ByRef oRx As HerbsRxModel = Nothing) As Boolean
        If _rx IsNot Nothing Then Return True
        For Each rx In rxs
            If rx.Gu = "0" Then
                If Msg("현재 처방에 이미 보험 처방이 존재합니다.!!" & vbCrLf & "기존 처방을 수정하시겠습니까?", MessageBoxButtons.YesNo, 2, "") = DialogResult.No Then
                    Return False
                End If
                oRx = rx
                Return True
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Any line with an empty code fails, hidden Delete rows included, so rows loaded by
    ''' LoadDataFromHp must first get a code through the row button.
    ''' </summary>
    Private Function ValidRxls(rxls As List(Of HerbsRxlModel)) As Boolean
        For Each rxl In rxls
            If rxl.Code = "" Then
                Msg("약재코드가 없는 항목이 존재합니다. !!", MessageBoxButtons.OK, 1, "")
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Validates before saving and may change rx. Merging into an existing insured prescription
    ''' copies its Auto, Num, send and print data and points every line's Rxauto at it. Going over a
    ''' prescriber count limit can turn Gu into "3".
    ''' </summary>
    Private Function ValidSaving(ByRef rx As HerbsRxModel, rxs As IEnumerable(Of HerbsRxModel)) As Boolean
        If rx.Gu = "0" Then
            Dim oRx As HerbsRxModel = Nothing
            If ValidGuAToday(rxs, oRx) = False Then Return False
            If oRx IsNot Nothing Then
                rx.Auto = oRx.Auto
                rx.Num = oRx.Num
                rx.Send = oRx.Send
                rx.Senduser = oRx.Senduser
                rx.Senddate = oRx.Senddate
                rx.Print = oRx.Print
                rx.PrintUser = oRx.PrintUser
                rx.PrintDate = oRx.PrintDate
                For i = 0 To rx.Rxls.Count - 1
                    rx.Rxls(i).Rxauto = oRx.Auto
                Next

            End If
            ' The count limits apply only when creating, not when editing a loaded prescription.
            If _rx Is Nothing Then
                Dim counts As (Integer, Integer, Integer) = HerbsRxRepository.GetRxCount(rx.Ymd, rx.Pr_meonheo)
                Dim count As String = Nothing
                ' The checks run in this order and each overwrites count, so the message names the
                ' last limit reached; counts of 9 a day and 600 a year name the yearly one.
                If counts.Item3 >= 8 Then count = "1일 8건"
                If counts.Item2 >= 60 Then count = "월 60건"
                If counts.Item1 >= 600 Then count = "연 600건"
                If count <> Nothing Then
                    If Msg($"첩약건강보험은 한의사 1인당 최대 {count}까지 처방이 가능합니다." & vbCrLf &
                       "전액본인부담으로 처방하시겠습니까?", MessageBoxButtons.YesNo, 2, "") = DialogResult.No Then
                        Return False
                    End If
                    ' Accepting the prompt saves the prescription with Gu "3" instead of aborting.
                    rx.Gu = "3"
                End If
            End If


        End If

        Select Case txtDisease.Text
            Case "월경통"
                If (_view.Jr.Sex = "M") Then
                    Msg("월경통은 여성 첩약 시범사업 대상입니다.", MessageBoxButtons.OK, 1, "")
                    Return False
                End If

        End Select

        ' Gubun "03" skips the line-code check; all other gubun values require a code on every
        ' line.
        If Trim(rx.Gubun) <> "03" AndAlso ValidRxls(rx.Rxls) = False Then
            Return False
        End If
        If rx.Pr_doctype = "" Then
            Msg("면허종류를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If
        If rx.Pr_meonheo = "" Then
            Msg("면허번호를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If
        If rx.Pr_name = "" Then
            Msg("면허 담당자명를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If
        If rx.Gubun = "02" Then
            If rx.Pub_name = "" Then
                Msg("공동탕전실 기관을 선택하세요.!!", MessageBoxButtons.OK, 1, "")
                Return False
            ElseIf rx.Pub_yoyangkiho = "" Then
                Msg("공동탕전실 기관기호을 입력하세요.!!", MessageBoxButtons.OK, 1, "")
                Return False
            End If
        End If


        Return True
    End Function

    ''' <summary>
    ''' Sets a row's 금액 to 용량 times 단가, with 단가 rounded to 2 places and the product to 0 places,
    ''' then refreshes the footers; for example 용량 4 and 단가 12.5 give 금액 50.
    ''' </summary>
    Private Sub SetKumak(row As Integer)
        Dim vol As Double = pelnodexModComSpread.modComSpread.CellX(Sv, row, "용량").Value
        Dim danga = modCommon.RoundD(pelnodexModComSpread.modComSpread.CellX(Sv, row, "단가").Value, 2, False, "")
        pelnodexModComSpread.modComSpread.CellX(Sv, row, "금액").Value = RoundD(vol * danga, 0, False, "")

        SetSum()
    End Sub

    Private Sub SetYmd()
        SetYmd(_view.Jr.Ymd)
    End Sub

    ''' <summary>
    ''' Delete key: gagam L rows stay; rows with no saved Tag are removed outright; saved rows are
    ''' only hidden so TryGetDataRxl can still emit a Delete for them.
    ''' </summary>
    Private Sub sprHerbs_KeyDown(sender As Object, e As KeyEventArgs) Handles sprHerbs.KeyDown
        If e.KeyCode = Keys.Delete Then
            If Sv.RowCount = 0 Then Return
            Dim row = Sv.ActiveRowIndex
            Dim rxl = GetRxl(row)
            If rxl.Gagam = "L" Then
                Return
            Else
                Dim savedRxl As HerbsRxlModel = pelnodexModComSpread.modComSpread.CellX(Sv, row, 0).Tag
                If savedRxl Is Nothing Then
                    Sv.RemoveRows(row, 1)
                Else
                    Sv.Rows(row).Visible = False
                    Sv.MoveNextRow
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Row menu actions. 가제품 opens a herb search whose pick goes through AddNewHerbs; the other
    ''' buttons copy the active row as a new line with a changed gagam and hand it to AddNewHerbs.
    ''' </summary>
    Private Sub BarManager1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarManager1.ItemClick
        If Sv.RowCount = 0 Then Return
        Dim catName = e.Item.Category.Name
        Dim btnName = e.Item.Name
        Select Case catName
            Case "가감"
                If btnName = bBtn가제품.Name Then
                    SearchUtils.Search(HerbsSearchKind.명칭, "", AddressOf AddNewHerbs)
                    Return
                End If

                Dim rxl = GetRxl(Sv.ActiveRowIndex)
                ' A row with no herb code asks for confirmation, and the copy then goes ahead on a
                ' Yes.
                If rxl?.Code <> "" OrElse
                    MsgBox("등록되지 않은 코드입니다.!!" & vbCrLf & vbCr &
                              "그래도, 계속하시겠습니까?", vbYesNo, "가 나 다 (주)") <> MsgBoxResult.No Then
                    Select Case btnName
                        Case bBtn가용량.Name
                            ' The N and P copies start at amount 0, while an O copy keeps the
                            ' original amount; a button not listed keeps the gagam, so CodeExists
                            ' rejects the copy as a duplicate of its source row.
                            rxl.Gagam = "N"
                            rxl.Amount = 0
                        Case bBtn감용량.Name
                            rxl.Gagam = "P"
                            rxl.Amount = 0
                        Case bBtn감제품.Name
                            rxl.Gagam = "O"
                    End Select
                    AddNewHerbs(rxl)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Reports and warns about a duplicate line, hidden rows included. With an empty code, 성분코드
    ''' plus gagam must match; otherwise code plus gagam must match, so the same herb may appear
    ''' once per gagam.
    ''' </summary>
    Private Function CodeExists(code As String, gagam As String, Optional Sungbun As String = "") As Boolean
        For i = Sv.RowCount - 1 To 0 Step -1
            Dim sCode = Trim(pelnodexModComSpread.modComSpread.CellX(Sv, i, "약재코드").Value)
            Dim sGagam = Strings.Left(pelnodexModComSpread.modComSpread.CellX(Sv, i, "가감").Value, 1)
            Dim sSungbun = Trim(pelnodexModComSpread.modComSpread.CellX(Sv, i, "성분코드").Value)
            If Trim(code) = "" Then
                If Trim(Sungbun) = Trim(sSungbun) AndAlso Trim(gagam) = Trim(sGagam) Then
                    Msg("이미 해당 코드가 입력되어있습니다.!!", MessageBoxButtons.OK, 1, "")
                    Return True
                End If
            ElseIf code = sCode AndAlso gagam = sGagam Then
                Msg("이미 해당 코드가 입력되어있습니다.!!", MessageBoxButtons.OK, 1, "")
                Return True
            End If
        Next
        Return False
    End Function


    ''' <summary>
    ''' Right-click opens the gagam popup on the clicked cell, except in history mode.
    ''' </summary>
    Private Sub sprHerbs_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprHerbs.CellClick
        If Sv.RowCount = 0 Then Return
        If e.Button = MouseButtons.Right AndAlso isHistory = False Then
            Sv.SetActiveCell(e.Row, e.Column)
            popGagam.ShowPopup(System.Windows.Forms.Cursor.Position)
        End If
    End Sub

    ''' <summary>
    ''' The row button searches herbs by the row's 성분코드 and hands the pick to ChangeHerbsMed for
    ''' that row.
    ''' </summary>
    Private Sub sprHerbs_ButtonClicked(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprHerbs.ButtonClicked
        Dim sSungbun = Trim(pelnodexModComSpread.modComSpread.CellX(Sv, e.Row, "성분코드").Value)
        If isHistory = False Then
            SearchUtils.Search(HerbsSearchKind.성분코드, sSungbun, Sub(hmb) ChangeHerbsMed(e.Row, sSungbun, hmb))
        End If
    End Sub

    Private Sub cmbPubName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPubName.SelectedIndexChanged
        If _loaded = False Then Return
        Dim room = DirectCast(cmbPubName.GetItem?.Data, HerbsRoomModel)
        txtPubYoyangkiho.Text = room?.Pub_yoyangkiho
    End Sub

    ''' <summary>
    ''' Picking a prescriber fills the doctor kind and licence number from the doctor stored with
    ''' the item.
    ''' </summary>
    Private Sub cmbPrName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPrName.SelectedIndexChanged
        If _loaded = False Then Return
        Dim doctor = DirectCast(cmbPrName.GetItem?.Data, pelnodexModels.Cs2002.Doctor)
        If doctor IsNot Nothing Then
            cmbPrDocType.SetValue(doctor.Kind)
            txtPrMeonheo.Text = doctor.Meonheo
        End If
    End Sub

    Private Sub cmbGubun_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGubun.SelectedIndexChanged
        If _loaded = False Then Return
        VisiblePubPanel()

    End Sub

    ''' <summary>
    ''' Only edits in 용량 or 단가 recompute the row's 금액.
    ''' </summary>
    Private Sub sprHerbs_EditChange(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprHerbs.EditChange
        Select Case e.Column
            Case Sv.Columns("용량").Index,
                 Sv.Columns("단가").Index
                SetKumak(e.Row)
        End Select
    End Sub

    ''' <summary>
    ''' Footer row 0 shows plain sums of the visible rows; row 1 shows the same sums times Chongto
    ''' times 2. The 약재코드 footer cells show the unit cap and, below it, the cap times Chongto
    ''' rounded to 0 places.
    ''' </summary>
    Private Sub SetSum()
        Dim setSumAction As Action(Of Integer, String, Double) =
            Sub(row, kind, value)
                Sv.ColumnFooter.Cells(row, Sv.Columns(kind).Index).Value = value.ToString("#,##0.##")
            End Sub
        setSumAction(0, "용량", GetSumValue("용량"))
        setSumAction(0, "단가", GetSumValue("단가"))
        setSumAction(0, "금액", GetSumValue("금액"))

        setSumAction(1, "용량", GetSumValue("용량", True))
        setSumAction(1, "단가", GetSumValue("단가", True))
        setSumAction(1, "금액", GetSumValue("금액", True))

        Dim danga = GetUpperDanga()
        setSumAction(0, "약재코드", danga)
        setSumAction(1, "약재코드", RoundD(danga * packInfo.Chongto, 0, False, ""))
    End Sub

    ''' <summary>
    ''' Sums one column over visible rows, subtracting P and O rows; for example an M row of 10 and
    ''' a P row of 3 give 7, and with all set and Chongto 5 the result is 7 × 5 × 2 = 70.
    ''' </summary>
    Private Function GetSumValue(kind As String, Optional all As Boolean = False) As Double
        Dim _sum As Double
        For i As Integer = 0 To Sv.RowCount - 1
            If Not Sv.Rows(i).Visible Then Continue For
            Dim gagam = Strings.Left(pelnodexModComSpread.modComSpread.CellX(Sv, i, "가감").Value, 1)
            Dim value As Double = pelnodexModComSpread.modComSpread.CellX(Sv, i, kind).Value
            If gagam = "P" OrElse gagam = "O" Then
                value = -value
            End If
            _sum += value
        Next
        If all Then
            Return _sum * packInfo.Chongto * 2
        Else
            Return _sum
        End If
    End Function

    ''' <summary>
    ''' A new Chongto changes the all-pack totals and the cap, so the footers are redrawn.
    ''' </summary>
    Private Sub packInfo_ChongtoChanged(chongto As Integer) Handles packInfo.ChongtoChanged
        SetSum()
    End Sub

    ''' <summary>
    ''' Gathers header and lines without ValidSaving and passes them to the prescription display.
    ''' </summary>
    Private Sub btnCd_Click(sender As Object, e As EventArgs) Handles btnCd.Click
        Dim rx As HerbsRxModel = Nothing
        If TryGetDataRx(rx) = False Then Return
        If TryGetDataRxl(rx) = False Then Return

        clsHerbs.ShowHerbsPres(_view.MUsrR, rx)
    End Sub

    Sub New()

        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()
        modComSpread.SpreadSetCursor(Me)

        ' Combo filling and _loaded are skipped in the designer. _loaded is set last so the fill
        ' does not trigger the change handlers.
        If ComponentModel.LicenseManager.UsageMode <> ComponentModel.LicenseUsageMode.Designtime Then
            ComboUtils.AddRoomGubun(cmbGubun)
            cmbGubun.SelectedIndex = 0
            ComboUtils.AddDocKind(cmbPrDocType)
            ComboUtils.AddPublicRoom(cmbPubName)
            AddComboBoxOfGu()
            VisiblePubPanel()
            _loaded = True
        End If
    End Sub

    ''' <summary>
    ''' Gathers header, then lines, then validates. The order matters because TryGetDataRxl reads
    ''' rx.Auto and ValidSaving reads rx.Rxls. rx is returned ByRef with any changes ValidSaving
    ''' made.
    ''' </summary>
    Friend Function TryGetDatasForSaving(ByRef rx As HerbsRxModel, rxs As IEnumerable(Of HerbsRxModel)) As Boolean
        TryGetDataRx(rx)
        TryGetDataRxl(rx)
        If ValidSaving(rx, rxs) = False Then Return False
        Return True
    End Function

    ''' <summary>
    ''' Must run before any LoadData overload or save. It sets the visit date, which also turns
    ''' history mode off, and fills prescriber defaults and the prescriber list for that date.
    ''' </summary>
    Friend Sub SetView(view As IHerbsRx)
        Me._view = view
        SetYmd()
        SetDefaultInfo()
        ComboUtils.AddPrescribers(cmbPrName, _view.Jr.Ymd)
    End Sub

    Public Sub Clear()
        chkSim.Checked = False
        SetDefaultInfo()
        txtCode.Text = Nothing
        txtName.Text = Nothing
        txtDisease.Text = Nothing
        txtNum.Text = Nothing
        txtSubject.Text = Nothing
        Sv.RowCount = 0
        packInfo.Clear()
    End Sub

    Public Sub LoadData(hp As HerbsPresModel)
        LoadDataFromHp(hp)
    End Sub

    Public Sub LoadData(hc As HerbsCdModel)
        LoadDataFromHc(hc)
    End Sub

    Public Sub LoadData(rx As HerbsRxModel, isRepeat As Boolean)
        LoadDataFromRx(rx, isRepeat)
    End Sub

    ''' <summary>
    ''' Formats the 8-digit date as "0000-00-00" for display; GetUpperDanga strips the dashes again
    ''' when reading it.
    ''' </summary>
    Public Sub SetYmd(ymd As String, Optional oisHistory As Boolean = False)
        Me.isHistory = oisHistory
        txtYmd.Text = modCommon.sFormat(ymd, "0000-00-00")
    End Sub

    ''' <summary>
    ''' Stores the first two characters of the selected gubun as the default for LoadDataFromHc; a
    ''' value under 1, or non-numeric text, is stored as empty, which SetData then ignores.
    ''' </summary>
    Private Sub btnBaseSetting_Click(sender As Object, e As EventArgs) Handles btnBaseSetting.Click
        Dim gubun = Strings.Left(cmbGubun.Text, 2)
        If Val(gubun) < 1 Then gubun = ""
        BaseListData.연동관련.건보첩약탕전구분 = gubun

    End Sub

    Private Sub btnSetUseday_Click(sender As Object, e As EventArgs) Handles btnSetUseday.Click
        BaseListData.연동관련.건보첩약사용기간 = seUseDay.Value
    End Sub


End Class
