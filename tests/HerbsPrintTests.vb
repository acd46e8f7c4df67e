Imports pelnodexModCommon

''' <summary>
''' The two prints through clsHerbs (PrintRx -> HerbsRxPrint, PrintRxPub / PrintRxPharm ->
''' HerbsRxPubPrint), read back from the printer stand-in's pages ("row,col TAB tag TAB text").
''' </summary>
Public Class HerbsPrintTests
    ''' <summary>The pages that action prints, in printing order, each as its lines.</summary>
    Private Shared Function Pages(action As Action) As List(Of String())
        ' A new folder on each call, named with a Guid, so pages from different prints cannot mix.
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "brarito-print-" & Guid.NewGuid().ToString("N"))
        Environment.SetEnvironmentVariable("BRARITO_PRINT_DIR", dir)
        action()
        ' No folder means nothing was printed, giving an empty list.
        If Not IO.Directory.Exists(dir) Then Return New List(Of String())
        ' The third dash-separated part of each file name is the page number, sorted as a number
        ' so page 10 comes after page 2.
        Dim ret = IO.Directory.GetFiles(dir).OrderBy(Function(f) CInt(IO.Path.GetFileNameWithoutExtension(f).Split("-"c)(2))).
            Select(Function(f) IO.File.ReadAllLines(f)).ToList()
        ' The folder is removed once its pages have been read.
        IO.Directory.Delete(dir, True)
        Return ret
    End Function

    ''' <summary>The printed text of the cell with that tag or at "row,col", "" when nothing printed there.</summary>
    Private Shared Function Cell(page As String(), key As String) As String
        ' Only lines of three tab fields count, and the key may be the "row,col" field or the tag
        ' field; the first match wins.
        Dim parts = page.Select(Function(l) l.Split(ControlChars.Tab)).FirstOrDefault(Function(p) p.Length = 3 AndAlso (p(0) = key OrElse p(1) = key))
        Return If(parts Is Nothing, "", parts(2))
    End Function

    Private Shared Function Cells(page As String(), ParamArray keys As String()) As String
        ' Joined with "|", so a cell that printed nothing shows as an empty slot between bars.
        Return String.Join("|", keys.Select(Function(k) Cell(page, k)))
    End Function

    ''' <summary>A prescription of SeedReference's patient 1, unit 1, doctor D1 and base P1; lines alternate Y1 (기준) and Y2 (가용량).</summary>
    Private Shared Function NewRx(gubun As String, gu As String, lines As Integer) As HerbsRxModel
        ' Number 3 prints as the 00003 in the serial number; pack, total days and licence come
        ' back on the pages.
        Dim rx As New HerbsRxModel With {.Saup = "1", .Chart = "1", .Ymd = "20240105", .Num = 3, .Code = "P1", .Gubun = gubun, .Gu = gu,
            .Pack = 2, .Chongto = 10, .Packs = 20, .Packcc = 120, .useDay = 3, .Yoyangkiho = "11100011", .Skcode = "G510",
            .Pr_doctype = "3", .Pr_meonheo = "1234", .Pr_name = "김한의"}
        For i = 0 To lines - 1
            ' Even lines are Y1 S1 base and odd lines Y2 S2 dose additions. Amount is i + 1, and
            ' Dup i keeps the order.
            rx.Rxls.Add(New HerbsRxlModel With {.Code = If(i Mod 2 = 0, "Y1", "Y2"), .Sungbun = If(i Mod 2 = 0, "S1", "S2"),
                .Gagam = If(i Mod 2 = 0, "L", "N"), .Origin = "국산", .Amount = i + 1, .Dup = i})
        Next
        Return rx
    End Function

    <Fact>
    Public Sub PrintRx_PrintsTheStoredPrescription()
        ResetDb()
        SeedReference()
        ' SaveRx stores the prescription and returns the auto key that PrintRx takes.
        Dim auto = SaveRx(NewRx("01", "0", 2))

        Dim ps = Pages(Sub() Call New brariTo.clsHerbs().PrintRx(auto))

        Dim p = Assert.Single(ps)
        ' The ID number prints masked after its seventh character, and the serial is the date plus
        ' Num padded to five digits.
        Assert.Equal("20240105-00003|홍길동|800101-1******|11100011|예시한의원|02-111-2222|02-111-3333|G510|김한의|3|1234|견정산|2|10",
                     Cells(p, "v연번호", "v성명", "v주민등록번호", "v요양기관기호", "v명칭", "v전화번호", "vFAX", "v질병분류기호",
                           "v의료인성명", "v면허종류", "v면허번호", "v기준처방명칭", "v1회팩수", "v총투약일수"))
        ' The first two lines print on rows 13 and 14; the dose-addition line's name gets "(가용량)".
        Assert.Equal("감초(국산)|Y1|국산|당귀(국산)(가용량)|Y2|국산", Cells(p, "13,0", "13,1", "13,2", "14,0", "14,1", "14,2"))
    End Sub

    <Fact>
    Public Sub PrintRxPub_Of31StoredLines_PrintsLine31OnPageTwo()
        ResetDb()
        SeedReference()
        Dim rx = NewRx("01", "0", 31)
        ' Only the 31st line becomes Y3, so its name 천궁 marks where it printed.
        rx.Rxls(30).Code = "Y3"
        rx.Rxls(30).Sungbun = "S3"
        Dim auto = SaveRx(rx)

        Dim ps = Pages(Sub() Call New brariTo.clsHerbs().PrintRxPub(auto))

        Assert.Equal(2, ps.Count)
        Assert.All(ps, Sub(p) Assert.Equal("홍길동|20240105-00003", Cells(p, "v성명", "v연번호")))
        Assert.DoesNotContain(ps(0), Function(l) l.EndsWith(vbTab & "천궁"))
        ' On page two the 31st line fills the tagged herb cells and row 11 stays empty, which
        ' shows the rest of the last page is cleared.
        Assert.Equal("천궁|Y3|", Cells(ps(1), "v한약재명칭", "v한약재코드", "11,0"))
    End Sub

    <Fact>
    Public Sub BothPrints_PutThirtyLinesOnAPage_AndClearTheRestOfTheLastPage()
        ResetDb()
        SeedReference()
        ' 30 lines fill one page, 31 spill one line onto a second page, and 65 make 30, 30 and 5.
        For Each c In {New With {.n = 30, .perPage = "30"}, New With {.n = 31, .perPage = "30,1"}, New With {.n = 65, .perPage = "30,30,5"}}
            Dim rx = NewRx("01", "0", c.n)
            ' Counts the cells per page whose printed text is Y1 or Y2, which is one per herb
            ' line.
            Dim lineCounts = Function(ps As List(Of String())) String.Join(",", ps.Select(Function(p) p.Count(Function(l) l.EndsWith(vbTab & "Y1") OrElse l.EndsWith(vbTab & "Y2"))))
            ' Here the model itself is passed, without saving.
            Assert.Equal(c.perPage, lineCounts(Pages(Sub() Call New brariTo.clsHerbs().PrintRx(rx))))
            Assert.Equal(c.perPage, lineCounts(Pages(Sub() Call New brariTo.clsHerbs().PrintRxPub(rx))))
        Next
    End Sub

    <Fact>
    Public Sub PrintRx_DispensingPlaceAndSelfPay_FollowKindAndGu()
        ResetDb()
        SeedReference()
        ' A shared dispensing room, found by its clinic code for kind 02.
        Exec("INSERT INTO herbsroom (hr_gubun, hr_code, hr_num, hr_pub_yoyangkiho, hr_pub_name, hr_pub_tel, hr_pub_location) VALUES ('02', 'R1', '1', '22200022', '공동탕전실', '031-222-0022', '경기도 공동시 2')", TestDb)
        Dim shared02 = NewRx("02", "3", 1)
        shared02.Pub_yoyangkiho = "22200022"
        shared02.Pub_name = "공동탕전실"
        Dim place = {"v조제기관명", "v조제기관기호", "v조제전화번호", "v조제소재지", "v본인부담률"}

        Dim p01 = Pages(Sub() Call New brariTo.clsHerbs().PrintRx(SaveRx(NewRx("01", "0", 1))))(0)
        Dim p02 = Pages(Sub() Call New brariTo.clsHerbs().PrintRx(SaveRx(shared02)))(0)
        Dim p03 = Pages(Sub() Call New brariTo.clsHerbs().PrintRx(SaveRx(NewRx("03", "0", 1))))(0)

        ' Kind 01 prints the clinic itself as the dispensing place with no self-pay text, kind 02
        ' the shared room with 100% self-pay for gu 3, and kind 03 leaves the place blank.
        Assert.Equal("예시한의원|11100011|02-111-2222|서울시 중구 1|", Cells(p01, place))
        Assert.Equal("공동탕전실|22200022|031-222-0022|경기도 공동시 2|본인부담 100%", Cells(p02, place))
        Assert.Equal("||||", Cells(p03, place))
    End Sub

    <Fact>
    Public Sub PrintRxPub_TitleRoomUsageSelfPayAndSign_FollowTheStoredPrescription()
        ResetDb()
        SeedReference()
        ' Gives ingredient S9 the name 탕전료, used by the extra line below.
        Exec("INSERT INTO herbsmed VALUES ('S9', '탕전료')", TestDb)
        Using bmp As New Bitmap(20, 10), ms As New IO.MemoryStream()
            bmp.Save(ms, Imaging.ImageFormat.Png)
            ' A small PNG is stored as doctor J16's signature image.
            Exec("REPLACE INTO doctorsign VALUES ('J16', '20000101', @0)", "cs2002", ms.ToArray())
        End Using
        modCommon.TableCreate(modCommon.myCon, "", TestDb & "_mis1", {"jr"})
        Exec("CREATE TABLE jr202401 LIKE jr", TestDb & "_mis1")
        ' Visit 7 of January 2024, with doctor J16, is what the prescription's Jrauto points to.
        Exec("INSERT INTO jr202401 (jr_auto, jr_chart, jr_ymd, jr_jinchal) VALUES (7, '1', '20240105', 'J16')", TestDb & "_mis1")
        Dim own = NewRx("01", "0", 1)
        own.Jrauto = 7
        own.Rxls.Add(New HerbsRxlModel With {.Code = "699917070", .Sungbun = "S9", .Gagam = "L", .Origin = "국산", .Amount = 1, .Dup = 1})
        Dim shared02 = NewRx("02", "3", 1)
        shared02.Pub_yoyangkiho = "22200022"
        shared02.Pub_name = "공동탕전실"
        ' Four tab-separated parts: frequency, timing, hour and minute.
        shared02.Yongbup = "매" & vbTab & "식전" & vbTab & "9" & vbTab & "15"
        Exec("INSERT INTO herbsroom (hr_gubun, hr_code, hr_num, hr_pub_yoyangkiho, hr_pub_name, hr_pub_tel) VALUES ('02', 'R1', '1', '22200022', '공동탕전실', '031-222-0022')", TestDb)
        Dim fields = {"v타이틀", "v용법", "v본인부담률코드", "v공동기관명", "v공동기관기호", "v공동전화번호"}

        Dim p01 = Pages(Sub() Call New brariTo.clsHerbs().PrintRxPub(SaveRx(own)))(0)
        Dim p02 = Pages(Sub() Call New brariTo.clsHerbs().PrintRxPub(SaveRx(shared02)))(0)
        Dim p03 = Pages(Sub() Call New brariTo.clsHerbs().PrintRxPharm(SaveRx(NewRx("03", "0", 1))))(0)

        ' Without Yongbup the default prints 식후, an empty hour and 30 minutes.
        Assert.Equal("[자체탕전]|매 식후\n시 30분 복용||||", Cells(p01, fields))
        ' Gu 3 prints self-pay code U along with the shared room's details.
        Assert.Equal("[공동이용탕전실]|매 식전\n9시 15분 복용|U|공동탕전실|22200022|031-222-0022", Cells(p02, fields))
        Assert.Equal("[약국]|매 식후\n시 30분 복용||||", Cells(p03, fields))
        ' The pharmacy kind fills the dispensing fields with the clinic and the doctor's name.
        Assert.Equal("예시한의원|11100011|02-111-2222|김한의|", Cells(p03, "v조제기관명", "v조제기관기호", "v조제전화번호", "v조제한약사", "v조제일수"))
        Assert.Equal("|||", Cells(p01, "v조제기관명", "v조제기관기호", "v조제전화번호", "v조제한약사"))
        Assert.Equal("견정산\nP1|1|2|10|3", Cells(p01, "v기준처방", "v1회투약량", "v1일투여횟수", "v총투약일수", "v사용기간"))
        ' Row 10 holds the herb line. Row 11 holds the fee line, with only its name and code
        ' filled.
        Assert.Equal("감초|Y1|1|2|1|기준|국산|S027|탕전료|699917070|||||",
                     Cells(p01, "10,0", "10,1", "10,2", "10,3", "10,4", "10,5", "10,6", "10,7", "11,0", "11,1", "11,2", "11,3", "11,4", "11,5", "11,6"))
        ' The clinic's own print carries one picture, the signature reached through visit 7; the
        ' shared-room print has none.
        Assert.Single(p01, Function(l) l.StartsWith("picture" & vbTab))
        Assert.DoesNotContain(p02, Function(l) l.StartsWith("picture" & vbTab))
    End Sub
End Class
