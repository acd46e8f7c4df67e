' The host's part only: builds what the clinic program hands to the plug-in from the command line,
' calls the clsHerbs method of the named job and runs the message loop until its windows close.
'   HerbsHost <job> [arguments] [user=ID]
'   calc | danga <ycode> | pres | in | room | rx chart=.. ymd=.. saup=.. [jinchal= yuhyung= sex= jumin= weibgu= gongsang= jongbl=]
'   rxlist <ymd> <진료실|탕제실> | print <rxAuto> | pub <rxAuto> | pharm <rxAuto>
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports pelnodexModCommon
Imports pelnodexVarSetup.clsVarSetup

Module Program
    Sub Main(args As String())
        Dim named = args.Where(Function(a) a.Contains("=")).ToDictionary(Function(a) a.Split("="c)(0).ToLower, Function(a) a.Substring(a.IndexOf("="c) + 1))
        Dim plain = args.Where(Function(a) Not a.Contains("=")).ToList
        Dim arg = Function(i As Integer) If(plain.Count > i, plain(i), "")
        Dim value = Function(key As String) If(named.ContainsKey(key), named(key), "")
        Dim user As New userRecord With {.ID = If(value("user") = "", "host", value("user"))}
        Dim herbs As New brariTo.clsHerbs()

        Application.EnableVisualStyles()
        Select Case arg(0)
            Case "calc" : herbs.ShowHerbsCalc(user)
            Case "danga"
                herbs.ShowHerbsDanga(user, HerbsMedBasisRepository.GetData(arg(1), Date.Today.ToString("yyyyMMdd")))
            Case "pres" : herbs.ShowHerbsPres(user)
            Case "in" : herbs.ShowHerbsIn(user)
            Case "room" : herbs.ShowHerbsRoom(user)
            Case "rx"
                Dim jr As New jrRecord With {.Chart = value("chart"), .Ymd = value("ymd"), .Saup = value("saup"), .Jinchal = value("jinchal"),
                    .Yuhyung = value("yuhyung"), .Sex = value("sex"), .Jumin = value("jumin"), .Weibgu = value("weibgu"),
                    .Gongsang = value("gongsang"), .Jongbl = value("jongbl")}
                modCommon.TableCreate(modCommon.myCon, "", modCommon.WSREC.DBDir, {"herbsrx", "herbsrxl"})
                Dim rxs = HerbsRxRepository.GetModels(jr.Chart).Where(Function(x) x.Ymd = jr.Ymd).
                    Select(Function(x) HerbsRxRepository.GetModelWithRxl(x.Auto)).ToList
                If rxs.Count = 0 Then
                    herbs.ShowHerbsRx(user, jr, AddressOf PrintResponse)
                Else
                    herbs.ShowHerbsRx(user, jr, rxs, AddressOf PrintResponse)
                End If
            Case "rxlist" : herbs.ShowHerbsRxList(user, arg(1), [Enum].Parse(GetType(brariTo.CallPlace), If(arg(2) = "", "진료실", arg(2))))
            Case "print" : herbs.PrintRx(CLng(arg(1)))
            Case "pub" : herbs.PrintRxPub(CLng(arg(1)))
            Case "pharm" : herbs.PrintRxPharm(CLng(arg(1)))
            Case Else
                Console.WriteLine("HerbsHost calc | danga <ycode> | pres | in | room | rx chart=.. ymd=.. saup=.. | rxlist <ymd> <진료실|탕제실> | print|pub|pharm <rxAuto> [user=ID]")
                Return
        End Select

        Dim loopContext As New ApplicationContext()
        AddHandler Application.Idle, Sub()
                                         If Application.OpenForms.Count = 0 Then loopContext.ExitThread()
                                     End Sub
        Application.Run(loopContext)
    End Sub

    ''' <summary>The host's resAction: shows what the prescription screen hands back; the host saves it.</summary>
    Private Sub PrintResponse(rx As HerbsRxModel, prevRx As HerbsRxModel, skCode As String, ysCodes As List(Of String))
        Dim fields = Function(m As Object) String.Join(" ", m.GetType().GetFields().Select(Function(f) $"{f.Name}={f.GetValue(m)}"))
        Console.WriteLine($"rx {rx.DataState} {fields(rx)}")
        For Each rxl In rx.Rxls
            Console.WriteLine($"  rxl {rxl.DataState} {fields(rxl)}")
        Next
        Console.WriteLine($"prevRx={prevRx?.Auto} skCode={skCode} ysCodes={String.Join(",", ysCodes)}")
    End Sub
End Module
