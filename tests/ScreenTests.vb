Imports pelnodexModCommon
Imports pelnodexVarSetup.clsVarSetup
Imports pelnodexCalculateStructure.clsCalculateStructure

''' <summary>
''' Opens the plug-in's screens on a freshly emptied test database and checks that each comes up.
''' One test hosts each control type in a plain form. The other calls the Show methods of clsHerbs,
''' checks which forms stay open, and runs the modal one under CloseDialogs so no test waits.
''' </summary>
Public Class ScreenTests
    <Fact>
    Public Sub EveryFirstCommitControl_Opens()
        ResetDb()
        For Each t In {GetType(brariTo.herbsCalcAddControl), GetType(brariTo.herbsCdAddControl), GetType(brariTo.herbsCdList),
                       GetType(brariTo.herbsInAddControl), GetType(brariTo.herbsInCodeHistoryControl), GetType(brariTo.herbsInHistoryControl),
                       GetType(brariTo.herbsList), GetType(brariTo.herbsPresList), GetType(brariTo.herbsPresSearchControl),
                       GetType(brariTo.herbsRxAddControl), GetType(brariTo.herbsRxBigupControl), GetType(brariTo.herbsRxHistoryControl),
                       GetType(brariTo.herbsRxPatientInfoControl), GetType(brariTo.herbsRxSkControl), GetType(brariTo.herbsSearchControl),
                       GetType(brariTo.packInfoControl), GetType(brariTo.frmHerbsDanga), GetType(brariTo.frmHerbsRxList)}
            ' Forms need their controller to show (frmHerbsRxList, frmHerbsDanga): building them reads their resources.
            Using f As New Form(), c = CType(Activator.CreateInstance(t), Control)
                ' Form types are still created and disposed here, but a top-level form cannot be
                ' added as a child control, so they are skipped.
                If TypeOf c Is Form Then Continue For
                f.Controls.Add(c)
                f.Show()
                ' Showing the host form creates the handles of its children too, so Created turns
                ' true, and t.Name tells which type failed.
                Assert.True(c.Created, t.Name)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub EveryShow_OpensItsScreen_OnAnEmptyDatabase()
        ResetDb()
        Dim user As New userRecord With {.ID = "tester"}
        Dim herbs As New brariTo.clsHerbs()
        Try
            herbs.ShowHerbsCalc(user)
            herbs.ShowHerbsPres(user)
            herbs.ShowHerbsIn(user)
            herbs.ShowHerbsRoom(user)
            herbs.ShowHerbsRx(user, New jrRecord With {.Chart = "1", .Ymd = "20240105", .Saup = "1", .Jinchal = "D1"}, Nothing)
            herbs.ShowHerbsRxList(user, "", brariTo.CallPlace.탕제실)
            ' OpenForms keeps the order in which the forms opened, so this checks that each Show
            ' call left exactly its own form open, in call order.
            Assert.Equal({"frmHerbsCalc", "frmHerbsCd", "frmHerbsIn", "frmHerbsRoom", "frmHerbsRx", "frmHerbsRxList"},
                         Application.OpenForms.Cast(Of Form).Select(Function(x) x.Name))
            CloseDialogs(Sub() herbs.ShowHerbsDanga(user, New HerbsMedBasisModel With {.Ycode = "Y1"}))
        Finally
            ' Closing in Finally keeps a failed assertion from leaving forms open for the next
            ' test.
            CloseAllForms()
        End Try
    End Sub
End Class
