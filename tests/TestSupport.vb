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
        For Each db In {TestDb, TestDb & "log", TestDb & "_mis1", "cs2002", "hiraeform"}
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
