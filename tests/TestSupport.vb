Imports MySql.Data.MySqlClient
Imports pelnodexModCommon

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Points the plug-in at a database of the tests' own, emptied for each test, and answers its
''' modCommon.Msg boxes (recording their texts) so that no test waits on one.
''' </summary>
Public Module TestSupport
    ''' <summary>BRARITO_TEST_DB lets runs side by side keep apart.</summary>
    Public ReadOnly TestDb As String = If(Environment.GetEnvironmentVariable("BRARITO_TEST_DB"), "brarito_test")
    Public ReadOnly Messages As New List(Of String)
    Public Answers As New Queue(Of DialogResult)

    Public Sub ResetDb()
        modCommon.WSREC.DBDir = TestDb
        modCommon.WSREC.MisDir = TestDb & "_mis"
        For Each db In {TestDb, TestDb & "log", TestDb & "_mis1"}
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

    ''' <summary>
    ''' The clinic's reference rows the screens read: unit 1 (institution 11100011), doctor D1
    ''' (licence 1234), patients 1 (male) and 2 (female), herbs Y1..Y3 of ingredients S1..S3 (Y1 and
    ''' Y4 share S1), base prescription P1 (안면신경마비, ingredients S1 4 and S2 6), disease code G510
    ''' and fee code 40701.
    ''' </summary>
    Public Sub SeedReference()
        Common.herbsTableCreate()
        Exec("INSERT INTO kwasu VALUES (1, '11100011', '예시한의원', '02-111-2222', '02-111-3333', '서울시 중구 1')", TestDb)
        modCommon.TableCreate(modCommon.myCon, "", "cs2002", {"doctor"})
        Exec("REPLACE INTO doctor VALUES ('D1', '20000101', '김한의', '1234', '3', '1', '80', '')", "cs2002")
        Exec("INSERT INTO wj VALUES ('1', '홍길동', '홍길동', '8001011234567', 'M', '19800101'), ('2', '김영희', '김영희', '9002022345678', 'F', '19900202')", TestDb)
        Exec("INSERT INTO herbsmed VALUES ('S1', '감초'), ('S2', '당귀'), ('S3', '천궁')", TestDb)
        Exec("INSERT INTO herbsmedbasis VALUES ('Y1', '20000101', '99991231', '감초(국산)', '감초', 'A01', '가제약', 'S1', 500, '그램'),
            ('Y2', '20000101', '99991231', '당귀(국산)', '당귀', 'A01', '가제약', 'S2', 1, '킬로그램'),
            ('Y3', '20000101', '99991231', '천궁(국산)', '천궁', 'B02', '나제약', 'S3', 600, '그램'),
            ('Y4', '20000101', '99991231', '감초(중국)', '감초', 'B02', '나제약', 'S1', 500, '그램')", TestDb)
        Exec("INSERT INTO herbspress VALUES ('P1', '20000101', '99991231', '견정산', '안면신경마비', '안면신경마비', 'SUB01', '견정산류', 3000, 45000, '0')", TestDb)
        Exec("INSERT INTO herbspresdetail VALUES ('SUB01', 'S1', '20000101', '99991231', '감초', 4), ('SUB01', 'S2', '20000101', '99991231', '당귀', 6)", TestDb)
        Exec("INSERT INTO hsk VALUES ('G510', '20000101', '벨마비', '', '')", TestDb)
        Exec("INSERT INTO ys VALUES ('40701', '0101', '1', '')", TestDb)
        Exec("INSERT INTO jk VALUES ('40701', '20000101', '심층변증 방제기술료')", TestDb)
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

    ''' <summary>Raises the grid's event (CellClick, CellDoubleClick, ButtonClicked, EditChange ...) as a user's action on it does.</summary>
    Public Sub RaiseGrid(spr As FarPoint.Win.Spread.FpSpread, name As String, e As EventArgs)
        CType(GetType(FarPoint.Win.Spread.FpSpread).GetField(name & "Event", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(spr), [Delegate])?.DynamicInvoke(spr, e)
    End Sub

    ''' <summary>Presses key on the control as the keyboard does.</summary>
    Public Sub PressKey(c As Control, key As Keys)
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {New KeyEventArgs(key)})
    End Sub

    Public Sub CloseAllForms()
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            f.Close()
            f.Dispose()
        Next
    End Sub
End Module
