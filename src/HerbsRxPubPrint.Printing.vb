' Prints a herbal prescription form on a FarPoint spread whose cells are located by tag names
' through a SheetViewTagEditor. The constructor calls SetData, which writes the header cells and
' splits the herb lines into pages of LINECOUNT. Print then writes each page's herbs into the line
' rows and prints the sheet. One sheet is reused for every page and every SetData call, so the
' code blanks the cells it owns before refilling them.
Imports Microsoft.VisualBasic.Strings
Imports FarPoint.Win
Imports pelnodexModComSpread
Imports pelnodexModComSpread.modComSpread
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports System.ComponentModel
Partial Public Class HerbsRxPubPrint
    Inherits System.ComponentModel.Component

    ''' <summary>
    ''' Herb rows per printed page, used both to split pages and to clear rows.
    ''' </summary>
    Private Const LINECOUNT As Integer = 30

    ''' <summary>
    ''' Locates one herb-table field by its first column and the next field's first column, so
    ''' SpanCount is its width, e.g. Col 2 and NextCol 7 give 5.
    ''' </summary>
    Private Structure ColData
        Public Col As Integer
        Public NextCol As Integer

        Public ReadOnly Property SpanCount As Integer
            Get
                Return Me.NextCol - Col
            End Get
        End Property
    End Structure

    Private Class ColManager
        Public Property Name As ColData
        Public Property Code As ColData
        Public Property Toyak As ColData
        Public Property Ilto As ColData
        Public Property Chongto As ColData
        Public Property Gagam As ColData
        Public Property Origin As ColData
        Public Property Gu As ColData

        ''' <summary>
        ''' Writes the backing fields because ColData is a structure, and setting Col through the
        ''' property would change a copy. Each NextCol is the following field's Col; Gu's stays 0.
        ''' </summary>
        Public Sub New(editor As SheetViewTagEditor)
            _Name.Col = editor.GetCol("v한약재명칭")
            _Code.Col = editor.GetCol("v한약재코드")
            _Toyak.Col = editor.GetCol("v한약재1회투약량")
            _Ilto.Col = editor.GetCol("v한약재1일투여횟수")
            _Chongto.Col = editor.GetCol("v한약재총투약일수")
            _Gagam.Col = editor.GetCol("v가감")
            _Origin.Col = editor.GetCol("v원산지")
            _Gu.Col = editor.GetCol("v본인부담구분기호")

            _Name.NextCol = _Code.Col
            _Code.NextCol = _Toyak.Col
            _Toyak.NextCol = _Ilto.Col
            _Ilto.NextCol = _Chongto.Col
            _Chongto.NextCol = _Gagam.Col
            _Gagam.NextCol = _Origin.Col
            _Origin.NextCol = _Gu.Col
        End Sub

        ''' <summary>
        ''' Yields seven fields in column order, without Gu.
        ''' </summary>
        Iterator Public Function GetDatas() As IEnumerable(Of ColData)
            Yield Me.Name
            Yield Me.Code
            Yield Me.Toyak
            Yield Me.Ilto
            Yield Me.Chongto
            Yield Me.Gagam
            Yield Me.Origin
        End Function
    End Class

    Private ReadOnly Property Sv As FarPoint.Win.Spread.SheetView
        Get
            Return Me.FpSpread1.Sheets(0)
        End Get
    End Property


    ''' <summary>
    ''' Writes one page starting at the row of the name tag. All LINECOUNT rows are cleared first,
    ''' so a shorter page shows nothing left from the page before.
    ''' </summary>
    Private Sub InputLinesByRxls(rxls As List(Of HerbsRxlModel))
        Dim r As Integer = _editor.GetRow("v한약재명칭")
        '시작 row

        Dim cm As New ColManager(_editor)

        Dim limit As Integer = r + LINECOUNT - 1

        For rr = r To limit
            CellX(Sv, rr, cm.Name.Col).Value = Nothing
            CellX(Sv, rr, cm.Code.Col).Value = Nothing
            CellX(Sv, rr, cm.Toyak.Col).Value = Nothing
            CellX(Sv, rr, cm.Ilto.Col).Value = Nothing
            CellX(Sv, rr, cm.Chongto.Col).Value = Nothing
            CellX(Sv, rr, cm.Gagam.Col).Value = Nothing
            CellX(Sv, rr, cm.Origin.Col).Value = Nothing
        Next

        For Each rxl In rxls
            Dim name As String = HerbsMedRepository.GetSungbunName(rxl.Sungbun)
            CellX(Sv, r, cm.Name.Col).Value = name
            CellX(Sv, r, cm.Code.Col).Value = rxl.Code
            ' Rows with code 699917070 show only name and code; others also get amount, fixed
            ' counts 2 and 1, gagam text and origin.
            If Trim(rxl.Code) <> "699917070" Then
                CellX(Sv, r, cm.Toyak.Col).Value = rxl.Amount
                CellX(Sv, r, cm.Ilto.Col).Value = 2
                CellX(Sv, r, cm.Chongto.Col).Value = 1
                CellX(Sv, r, cm.Gagam.Col).Value = ConvertHerbsUtils.GagamToTextBase(rxl.Gagam)
                CellX(Sv, r, cm.Origin.Col).Value = rxl.Origin
            End If
            r += 1
        Next

    End Sub

    ''' <summary>
    ''' Splits _rx.Rxls into slices of at most LINECOUNT: for 65 lines, (64 \ 30) + 1 = 3 pages of
    ''' 30, 30 and 5. With no lines, -1 \ 30 truncates to 0, giving one empty page.
    ''' </summary>
    Private Sub AddPages()
        Dim targetRxls = _rx.Rxls
        _pages.Clear()
        Dim pageCount = (targetRxls.Count - 1) \ LINECOUNT + 1

        For i = 0 To pageCount - 1
            Dim start = LINECOUNT * i
            Dim cnt = If(targetRxls.Count - start < LINECOUNT, targetRxls.Count - start, LINECOUNT)
            Dim pageRxls = targetRxls.GetRange(start, cnt)
            _pages.Add(pageRxls)
        Next
    End Sub

    ''' <summary>
    ''' InitializeComponent must run before Sv is used, and _editor and _jojePrint must be set
    ''' before SetData reads them.
    ''' </summary>
    Public Sub New(rx As HerbsRxModel, Optional jojePrint As Boolean = False)
        ' This call is required by the designer.
        InitializeComponent()
        Me.Sv.ColumnHeader.Visible = False
        Me.Sv.RowHeader.Visible = False
        ' Add any initialization after the InitializeComponent() call.
        _rx = rx
        _editor = New SheetViewTagEditor(Me.FpSpread1.Sheets(0))
        _jojePrint = jojePrint
        SetData(rx)
    End Sub

    ''' <summary>
    ''' Starts from defaults and takes usage, timing, hour and minute from Yongbup only when it
    ''' splits on tabs into exactly four parts; Val gives 0 for non-numeric time parts.
    ''' </summary>
    Private Sub yongbupSetting(rx As HerbsRxModel)
        rx.yUsage = "매"
        rx.yAnytime = "식후"
        rx.yHour = 0
        rx.yMinute = 30
        If Trim(rx.Yongbup) <> "" Then
            Dim sps As String() = Split(rx.Yongbup, vbTab)
            If sps.Count = 4 Then
                rx.yUsage = sps(0)
                rx.yAnytime = sps(1)
                rx.yHour = Val(sps(2))
                rx.yMinute = Val(sps(3))
            End If
        End If
    End Sub

    Public Sub SetData(rx As HerbsRxModel)
        _rx = rx
        Dim wj = WjData.GetModel(rx.Chart, $"wj_csuname, {Decryptsql("wj_jumin", "wj_jumin")}", Nothing, False)
        ' Only "03" and "02" have their own titles; any other Gubun, empty included, gets
        ' "[자체탕전]".
        Dim gubun = If(Trim(rx.Gubun) = "03", "[약국]", If(Trim(rx.Gubun) = "02", "[공동이용탕전실]", "[자체탕전]"))
        Dim sign = clsKicho.getDoctorSign(clsCalcModule.getJinhcalFromJrAuto(rx.Saup, rx.Ymd, rx.Jrauto, True), rx.Ymd)
        If sign IsNot Nothing Then
            AddImageOnSpread(FpSpread1, sign, 100, 54, 430, 190)
        End If

        Me._editor.SetValue("v타이틀", gubun)
        Me._editor.SetValue("v연번호", $"{rx.Ymd}-{rx.Num:00000}")

        Me._editor.SetValue("v성명", wj.csuname)
        ' Masks all but the first seven characters, e.g. 1234567 becomes "123456-7******"; the
        ' format restores leading zeros that Val drops.
        Dim jumin = Val(Left(wj.jumin, 7)).ToString("000000-0******")
        Me._editor.SetValue("v주민등록번호", jumin)

        Dim kwasu = WKSREC(Val(rx.Saup))
        Me._editor.SetValue("v요양기관기호", rx.Yoyangkiho)
        Me._editor.SetValue("v명칭", kwasu.SangHo)
        Me._editor.SetValue("v전화번호", kwasu.TelNo)
        Me._editor.SetValue("vFAX", kwasu.FaxNo)

        Me._editor.SetValue("v질병분류기호", rx.Skcode)
        Me._editor.SetValue("v의료인성명", rx.Pr_name)
        Me._editor.SetValue("v면허종류", rx.Pr_doctype)
        Me._editor.SetValue("v면허번호", rx.Pr_meonheo)


        Me._editor.SetValue("v기준처방", $"{HerbsPresRepository.GetName(rx.Code, rx.Ymd)}{vbCrLf}{rx.Code}")
        Me._editor.SetValue("v1회투약량", "1")
        Me._editor.SetValue("v1일투여횟수", rx.Pack)
        Me._editor.SetValue("v총투약일수", rx.Chongto)
        ' Final output is Packs times Packcc, e.g. 20 packs of 120 give 2400.
        Me._editor.SetValue("v조제시참고사항", $"1일 복용 팩수({rx.Pack}){vbCrLf}1팩당 용량({rx.Packcc}){vbCrLf}최종 산출량({rx.Packs * rx.Packcc})")

        yongbupSetting(rx)

        Me._editor.SetValue("v용법", $"{rx.yUsage} {rx.yAnytime}{vbCrLf}{Format(rx.yHour, "#")}시 {rx.yMinute}분 복용")
        Me._editor.SetValue("v본인부담률코드", If(rx.Gu = "3", "U", ""))
        Me._editor.SetValue("v본인부담구분기호", "S027")
        Me._editor.SetValue("v사용기간", rx.useDay)

        ' The v공동 cells are filled only for Gubun "02" and blanked otherwise; Pub_Tel is null when
        ' no room matches the code.
        If Trim(rx.Gubun) = "02" Then
            Dim pub As HerbsRoomModel = HerbsRoomRepository.GetModelByYoyangKiho(rx.Pub_yoyangkiho)
            Me._editor.SetValue("v공동기관명", rx.Pub_name)
            Me._editor.SetValue("v공동기관기호", rx.Pub_yoyangkiho)
            Me._editor.SetValue("v공동전화번호", pub?.Pub_Tel)
        Else
            Me._editor.SetValue("v공동기관명", "")
            Me._editor.SetValue("v공동기관기호", "")
            Me._editor.SetValue("v공동전화번호", "")
        End If

        ' The v조제 cells take the own institution's data and today's date only when printing as the
        ' dispenser, and are blanked otherwise.
        If _jojePrint = True Then
            Dim jojeDays = GetJojeDays(rx)
            Me._editor.SetValue("v조제기관명", kwasu.SangHo)
            Me._editor.SetValue("v조제기관기호", rx.Yoyangkiho)
            Me._editor.SetValue("v조제전화번호", kwasu.TelNo)
            Me._editor.SetValue("v조제한약사", rx.Pr_name)
            Me._editor.SetValue("v조제일수", jojeDays)
            Me._editor.SetValue("v조제연월일", DateTime.Now.ToString("yyyy년MM월dd일"))
        Else
            Me._editor.SetValue("v조제기관명", "")
            Me._editor.SetValue("v조제기관기호", "")
            Me._editor.SetValue("v조제전화번호", "")
            Me._editor.SetValue("v조제한약사", "")
            Me._editor.SetValue("v조제일수", "")
            Me._editor.SetValue("v조제연월일", "")
        End If

        ' AddPages replaces the pages of an earlier SetData call.
        AddPages()
    End Sub

    ''' <summary>
    ''' E.g. Etc2 3 and Chongto 10 give "3(10일)"; an empty Etc2 gives an empty string.
    ''' </summary>
    Private Function GetJojeDays(rx As HerbsRxModel) As String
        Dim ret = ""
        If rx.Etc2 <> "" Then
            ret = rx.Etc2 & "(" & rx.Chongto & "일)"
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Pages are written and printed one after another on the same sheet, so the header cells
    ''' repeat on each page.
    ''' </summary>
    Public Sub Print()
        Dim printInfo = Me.Sv.PrintInfo
        printInfo.ShowBorder = False
        printInfo.Centering = FarPoint.Win.Spread.Centering.Both

        For Each page In Me._pages
            InputLinesByRxls(page)
            Me.FpSpread1.SafePrint(FpSpread1, 0)
        Next
    End Sub

End Class
