' Opens the herbs screens and prints prescriptions. Each Show method first runs herbsTableCreate,
' then builds the form, attaches a controller made from the form and the user record, and shows
' the form. The controller is kept only in a local variable. The print methods load a prescription
' with its lines from HerbsRxRepository and hand it to a print object, which the Using block
' disposes. Two small classes follow: a code/name pair for display, and a bundle of changes for
' saving a code record with its detail lines.
Option Explicit On
Option Strict On

Imports pelnodexModComSpread
Imports pelnodexModCommon
Imports pelnodexModels
Imports pelnodexVarSetup.clsVarSetup
Public Class clsHerbs


    Public Sub ShowHerbsCalc(mUsrR As userRecord)
        Call herbsTableCreate()

        Dim v As New frmHerbsCalc
        Dim ctlr = New HerbsCalcController(v, mUsrR)
        ' Show is modeless, so the method returns while the window stays open.
        v.Show()
    End Sub

    Public Sub ShowHerbsPres(mUsrR As userRecord)
        Call herbsTableCreate()

        Dim v As New frmHerbsCd


        Dim ctlr = New HerbsCdController(v, mUsrR)
        v.Show()
    End Sub
    Public Sub ShowHerbsIn(mUsrR As userRecord)
        Call herbsTableCreate()

        Dim v As New frmHerbsIn
        Dim ctlr = New HerbsInController(v, mUsrR)
        v.Show()
    End Sub

    Public Sub ShowHerbsRx(mUsrR As userRecord, jr As pelnodexCalculateStructure.clsCalculateStructure.jrRecord, resAction As Action(Of HerbsRxModel, HerbsRxModel, String, List(Of String)))
        Call herbsTableCreate()
        ' This overload passes Nothing for rxs; the other overload calls herbsTableCreate again,
        ' so the tables are created twice on this path.
        ShowHerbsRx(mUsrR, jr, Nothing, resAction)
    End Sub

    Public Sub ShowHerbsDanga(mUsrR As userRecord, hmbM As HerbsMedBasisModel)
        Call herbsTableCreate()
        Dim frm As New frmHerbsDanga
        ' The danga form reuses the calc controller type. ShowDialog blocks until the form closes.
        ' A form shown modally is not disposed when it closes, so Dispose is called here.
        Dim ctlr = New HerbsCalcController(frm, mUsrR)
        frm.firstSetting(hmbM)
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Public Sub ShowHerbsRx(mUsrR As userRecord, jr As pelnodexCalculateStructure.clsCalculateStructure.jrRecord, rxs As IEnumerable(Of HerbsRxModel), resAction As Action(Of HerbsRxModel, HerbsRxModel, String, List(Of String)))
        Call herbsTableCreate()
        Dim v As New frmHerbsRx
        Dim ctlr = New HerbsRxController(v, mUsrR, jr, rxs, resAction)
        v.Show()
    End Sub

    Public Sub ShowHerbsRoom(mUsrR As userRecord)
        Call herbsTableCreate()
        Dim v As New frmHerbsRoom
        Dim ctlr = New HerbsRoomController(v, mUsrR)
        v.Show()
    End Sub

    Public Sub ShowHerbsRxList(mUsrR As userRecord, ymd As String, callPlace As CallPlace)
        Call herbsTableCreate()
        Dim v As New frmHerbsRxList
        Dim ctlr = New HerbsRxListController(v, mUsrR, callPlace)
        ' An empty ymd falls back to today. SetYmd and LoadList run before Show, so the list opens
        ' already loaded, with the same day as start and end and the filter "전체".
        If ymd = "" Then ymd = Date.Now.ToString("yyyyMMdd")
        ctlr.SetYmd(ymd)
        ctlr.LoadList(ymd, ymd, "전체")
        v.Show()
    End Sub

    Public Sub PrintRx(rxAuto As Long)
        ' Loads the prescription with its lines by key, then prints it through the model overload.
        Dim rx = HerbsRxRepository.GetModelWithRxl(rxAuto)
        PrintRx(rx)
    End Sub
    Public Sub PrintRx(rx As HerbsRxModel)
        Using rxPrint = New HerbsRxPrint(rx)
            rxPrint.Print()
        End Using
    End Sub


    Public Sub PrintRxPub(rxAuto As Long)
        Dim rx = HerbsRxRepository.GetModelWithRxl(rxAuto)
        PrintRxPub(rx)
    End Sub
    Public Sub PrintRxPub(rx As HerbsRxModel)
        Using rxPrint = New HerbsRxPubPrint(rx, False)
            rxPrint.Print()
        End Using
    End Sub

    Public Sub PrintRxPharm(rxAuto As Long)
        Dim rx = HerbsRxRepository.GetModelWithRxl(rxAuto)
        ' This is the same print class that PrintRxPub uses; the only difference is that True is
        ' passed instead of False.
        Using rxPrint = New HerbsRxPubPrint(rx, True)
            rxPrint.Print()
        End Using
    End Sub


    ''' <summary>
    ''' Unlike the instance Show methods, this shared overload skips herbsTableCreate and passes an
    ''' existing prescription to the controller.
    ''' </summary>
    Public Shared Sub ShowHerbsPres(mUsrR As userRecord, rx As HerbsRxModel)
        Dim v As New frmHerbsCd

        Dim ctlr = New HerbsCdController(v, mUsrR, rx)
        v.Show()
    End Sub


End Class

Public Class CodeNameBase
    Property Code As String
    Property Name As String

    Public Overrides Function ToString() As String
        ' Trim drops the separating space when Code or Name is empty, so Code "A1" with an empty
        ' Name gives "A1".
        Return $"{Code} {Name}".Trim
    End Function
End Class

''' <summary>
''' Carries what a save needs: the header with a changed flag, the full line list, and separate
''' lists of changed and removed lines.
''' </summary>
Public Class HerbsCdSavingModel
    Property Hc As HerbsCdModel
    Property HcChanged As Boolean


    Property Hcls As List(Of HerbsCdlModel)
    Property ChangedHcls As List(Of HerbsCdlModel)
    Property RemovedHcls As List(Of HerbsCdlModel)

End Class
