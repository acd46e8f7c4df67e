Imports MySql.Data.MySqlClient
Imports pelnodexModCommon

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Points the plug-in at a database of the tests' own, emptied for each test, and answers its
''' modCommon.Msg boxes (recording their texts) so that no test waits on one.
''' </summary>
Public Module TestSupport
    Public Const TestDb As String = "brarito_test"
    Public ReadOnly Messages As New List(Of String)
    Public Answers As New Queue(Of DialogResult)

    Public Sub ResetDb()
        modCommon.WSREC.DBDir = TestDb
        modCommon.WSREC.MisDir = TestDb & "_mis"
        For Each db In {TestDb, TestDb & "log", TestDb & "_mis1", "cs2002"}
            Exec($"DROP DATABASE IF EXISTS {db}", Nothing)
        Next
        Common.herbsTableCreate()
        Messages.Clear()
        Answers.Clear()
        modCommon.MsgAnswer = Function(text)
                                  Messages.Add(text)
                                  Return If(Answers.Count > 0, Answers.Dequeue(), DialogResult.Yes)
                              End Function
    End Sub

    ''' <summary>Runs sql in db (Nothing: no database) with @0, @1 ... taken from args.</summary>
    Public Sub Exec(sql As String, db As String, ParamArray args() As Object)
        Using c As New MySqlConnection(modCommon.myCon.ConnectionString)
            c.Open()
            If db IsNot Nothing Then
                Call New MySqlCommand($"CREATE DATABASE IF NOT EXISTS {db}", c).ExecuteNonQuery()
                c.ChangeDatabase(db)
            End If
            Using cmd As New MySqlCommand(sql, c)
                For i = 0 To args.Length - 1
                    cmd.Parameters.AddWithValue("@" & i, args(i))
                Next
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>Stores a prescription and its lines as the host would after resAction.</summary>
    Public Function SaveRx(rx As HerbsRxModel) As Long
        HerbsDb.Save(rx, "test", Nothing, "Auto")
        For Each rxl In rx.Rxls
            rxl.Rxauto = rx.Auto
            HerbsDb.Save(rxl, "test", Nothing, "Auto")
        Next
        Return rx.Auto
    End Function
End Module

''' <summary>Runs the screens' own code while closing the modal windows it opens.</summary>
Public Module ScreenSupport
    ''' <summary>
    ''' Runs action; every modal window (a dialog or VB's MsgBox) that it opens is closed with
    ''' answer as soon as it waits for the user.
    ''' </summary>
    Public Sub CloseDialogs(action As Action, Optional answer As DialogResult = DialogResult.Yes)
        Dim closer As EventHandler = Sub()
                                         For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList()
                                             f.DialogResult = answer
                                         Next
                                     End Sub
        AddHandler Application.Idle, closer
        Try
            action()
        Finally
            RemoveHandler Application.Idle, closer
        End Try
    End Sub

    Public Sub CloseAllForms()
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            f.Close()
            f.Dispose()
        Next
    End Sub
End Module
