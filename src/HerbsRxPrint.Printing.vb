' Fills a one-sheet Spread form with a herbal prescription and prints its herb lines in pages of
' LINECOUNT rows. The constructor hides the sheet headers, builds the tag editor over sheet 0 and
' then calls SetData. SetData writes the named header cells through the editor and splits the
' prescription lines into _pages with AddPages. Print walks _pages, refilling the herb rows for
' each chunk before printing the same sheet, so SetData must run before Print.
Imports pelnodexModComSpread

Partial Public Class HerbsRxPrint
    Inherits System.ComponentModel.Component

    Private ReadOnly Property Sv As FarPoint.Win.Spread.SheetView
        Get
            Return FpSpread1.Sheets(0)
        End Get
    End Property

    ''' <summary>
    ''' List(Of pelnodexModCommon.HerbsRxlModel)를 인쇄
    ''' </summary>
    Private Sub InputLinesByRxls(rxls As List(Of pelnodexModCommon.HerbsRxlModel))
        ' The herb block starts at the row tagged "v한약재명칭" and spans LINECOUNT rows, and the name,
        ' code and origin columns come from their tags.
        Dim r첫째약재명칭 As Integer = _editor.GetRow("v한약재명칭")
        Dim r마지막약재명칭 As Integer = r첫째약재명칭 + LINECOUNT - 1
        Dim c한약재명칭 As Integer = _editor.GetCol("v한약재명칭")
        Dim c한약재코드 As Integer = _editor.GetCol("v한약재코드")
        Dim c원산지 As Integer = _editor.GetCol("v원산지")

        Dim row As Integer
        ' Blanking all LINECOUNT rows first stops lines from an earlier, longer page from showing
        ' on a shorter last page.
        For row = r첫째약재명칭 To r마지막약재명칭
            modComSpread.CellX(Sv, row, c한약재명칭).Value = Nothing
            modComSpread.CellX(Sv, row, c한약재코드).Value = Nothing
            modComSpread.CellX(Sv, row, c원산지).Value = Nothing
        Next

        row = r첫째약재명칭
        ' AddPages builds each chunk with at most LINECOUNT items, so row stays inside the cleared
        ' block.
        For Each rxl In rxls
            ' Item2 of the returned tuple is printed as the herb name.
            Dim names = pelnodexModCommon.HerbsMedBasisRepository.GetNames(rxl.Code)
            '녹용(액.L) 라인에서 "L"을 제거화여 ( ) 안에 비고문자열을 출력하도록 수정함
            '[녹용]L 이 [약재 코드:00260041 명:녹용(액.L)] 표시되는 불편함 때문임
            modComSpread.CellX(Sv, row, c한약재명칭).Value =
                names.Item2 +
                If(rxl.Gagam <> "L", String.Format("({0})", pelnodexModCommon.ConvertHerbsUtils.GagamToTextBase(rxl.Gagam)), Nothing)

            modComSpread.CellX(Sv, row, c한약재코드).Value = rxl.Code
            modComSpread.CellX(Sv, row, c원산지).Value = rxl.Origin
            row += 1
        Next
    End Sub

    Sub New(rx As pelnodexModCommon.HerbsRxModel)

        ' 디자이너에서 이 호출은 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        Sv.ColumnHeader.Visible = False
        Sv.RowHeader.Visible = False
        _rx = rx
        _editor = New pelnodexModComSpread.SheetViewTagEditor(FpSpread1.Sheets(0))
        ' This must run after _editor is set, because SetData fills it.
        SetData(rx)
    End Sub

    ''' <summary>
    ''' pelnodexModCommon.HerbsRxModel으로부터 data를 set
    ''' </summary>
    Sub SetData(rx As pelnodexModCommon.HerbsRxModel)
        _rx = rx
        Dim wj = pelnodexModCommon.WjData.GetModel(rx.Chart, $"wj_csuname, {pelnodexModCommon.modCommon.Decryptsql("wj_jumin", "wj_jumin")}", Nothing, False)

        '요양기관기관
        _editor.SetValue("v연번호", $"{rx.Ymd}-{rx.Num:00000}")
        _editor.SetValue("v성명", wj.csuname)
        Dim jumin = wj.jumin
        ' Val keeps only the digits, and the format pads them back to six places and adds literal
        ' asterisks, so "0101013..." becomes 101013 and prints as "010101-3******".
        Dim maskedJumin = (Val(Left(jumin, 7))).ToString("000000-0******")
        _editor.SetValue("v주민등록번호", maskedJumin)


        Dim 조제기관명 As String
        Dim 조제기관기호 As String
        Dim 조제전화번호 As String
        Dim 조제소재지 As String
        ' Saup, read as an integer, selects the record that supplies the institution name, phone,
        ' fax and address.
        Dim kwasu As pelnodexVarSetup.clsVarSetup.KwaSuRec = pelnodexModCommon.modCommon.WKSREC(CInt(Val(rx.Saup)))
        _editor.SetValue("v요양기관기호", rx.Yoyangkiho)
        _editor.SetValue("v명칭", kwasu.SangHo)
        _editor.SetValue("v전화번호", kwasu.TelNo)
        _editor.SetValue("vFAX", kwasu.FaxNo)
        _editor.SetValue("v질병분류기호", rx.Skcode)
        _editor.SetValue("v의료인성명", rx.Pr_name)
        _editor.SetValue("v면허종류", rx.Pr_doctype)
        _editor.SetValue("v면허번호", rx.Pr_meonheo)

        조제기관명 = Nothing
        조제기관기호 = Nothing
        조제전화번호 = Nothing
        조제소재지 = Nothing

        ' "01" uses the prescribing institution itself. "02" uses the public dispensary found by
        ' Pub_yoyangkiho, and ?. leaves its phone and location Nothing when no room is found. Any
        ' other code leaves all four values Nothing.
        Select Case rx.Gubun
            Case "01"
                조제기관명 = kwasu.SangHo
                조제기관기호 = rx.Yoyangkiho
                조제전화번호 = kwasu.TelNo
                조제소재지 = kwasu.Address
            Case "02"
                Dim room = pelnodexModCommon.HerbsRoomRepository.GetModelByYoyangKiho(rx.Pub_yoyangkiho)
                조제기관명 = rx.Pub_name
                조제기관기호 = rx.Pub_yoyangkiho
                조제전화번호 = room?.Pub_Tel
                조제소재지 = room?.Pub_Location
        End Select

        _editor.SetValue("v조제기관명", 조제기관명)
        _editor.SetValue("v조제기관기호", 조제기관기호)
        _editor.SetValue("v조제전화번호", 조제전화번호)
        _editor.SetValue("v조제소재지", 조제소재지)

        _editor.SetValue("v기준처방명칭", pelnodexModCommon.HerbsPresRepository.GetName(rx.Code, rx.Ymd))

        _editor.SetValue("v1회팩수", rx.Pack)
        _editor.SetValue("v1일팩수", "2")
        _editor.SetValue("v총투약일수", rx.Chongto)

        _editor.SetValue("v용법", "")

        ' Gu "0" leaves this cell blank, and any other value prints the 100% self-pay text.
        _editor.SetValue("v본인부담률", If(rx.Gu = "0", "", "본인부담 100%"))
        _editor.SetValue("v보관방법", "")

        AddPages()
    End Sub

    Private Sub AddPages()
        Dim lines = _rx.Rxls
        _pages.Clear()
        ' The division rounds the page count up, so 25 lines with a LINECOUNT of 10 give (24 \ 10)
        ' + 1 = 3 pages. An empty list gives -1 \ 10 = 0, plus 1, so one empty page.
        Dim page_count = (lines.Count - 1) \ LINECOUNT + 1
        For i = 0 To page_count - 1
            ' Only the last chunk can be short, and it takes the remainder, here 25 - 20 = 5
            ' lines.
            Dim chunk_size = If(lines.Count - LINECOUNT * i < LINECOUNT, lines.Count - LINECOUNT * i, LINECOUNT)
            _pages.Add(lines.GetRange(LINECOUNT * i, chunk_size))
        Next
    End Sub


    ''' <summary>
    ''' 첩약 인쇄
    ''' </summary>
    Public Sub Print()
        With Sv.PrintInfo
            .ShowBorder = False
            .Centering = FarPoint.Win.Spread.Centering.Both   ' 인쇄 중앙정렬  2021-04-23
        End With

        ' Every page reuses the one sheet, so each chunk is written and then printed before the
        ' next one overwrites the rows.
        For Each p In _pages
            InputLinesByRxls(p)
            FpSpread1.SafePrint(FpSpread1, 0)
        Next
    End Sub

End Class
