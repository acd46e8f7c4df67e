Imports MySql.Data.MySqlClient

Namespace Global.pelnodexModCommon
    ''' <summary>
    ''' SQL on the main database (WSREC.DBDir) through modCommon's connection; values go in as @0,
    ''' @1 ... in the order given. Writes that take a user id copy the rows they touch into the
    ''' table's log table in database DBDir & "log".
    ''' </summary>
    Friend NotInheritable Class HerbsDb
        ''' <summary>
        ''' Each call opens its own connection from modCommon.myCon's connection string and switches
        ''' it to WSREC.DBDir, so no two calls share a connection or a transaction; f runs while the
        ''' command is open, and its result is handed back after both are disposed.
        ''' </summary>
        Private Shared Function Run(Of R)(sql As String, args As Object(), f As Func(Of MySqlCommand, R)) As R
            Using con As New MySqlConnection(modCommon.myCon.ConnectionString)
                con.Open()
                con.ChangeDatabase(WSREC.DBDir)
                Using cmd As New MySqlCommand(sql, con)
                    ' args is Nothing when a ParamArray is handed Nothing, as Distinct below does,
                    ' and the loop then runs zero times; value i binds to @i, and a Nothing value
                    ' is sent as "", so a missing value is never bound as NULL.
                    For i = 0 To If(args?.Length, 0) - 1
                        cmd.Parameters.AddWithValue("@" & i, If(args(i), ""))
                    Next
                    Return f(cmd)
                End Using
            End Using
        End Function

        ''' <summary>
        ''' Returns the affected row count, which HerbsRoomRepository.Delete tests against 0.
        ''' </summary>
        Friend Shared Function Exec(sql As String, ParamArray args() As Object) As Integer
            Return Run(sql, args, Function(c) c.ExecuteNonQuery())
        End Function

        ''' <summary>
        ''' Returns the first column of the first row; callers check for DBNull where an aggregate
        ''' may find no rows, and append "" where a lookup may find none.
        ''' </summary>
        Friend Shared Function Scalar(sql As String, ParamArray args() As Object) As Object
            Return Run(sql, args, Function(c) c.ExecuteScalar())
        End Function

        ''' <summary>The first column of every row, as text.</summary>
        Friend Shared Function Texts(sql As String, ParamArray args() As Object) As List(Of String)
            Return Run(sql, args, Function(c)
                                      Dim ret As New List(Of String)
                                      Using rd = c.ExecuteReader()
                                          While rd.Read
                                              ' Appending "" gives the column's text form, so
                                              ' numbers and dates come back as strings.
                                              ret.Add(rd(0) & "")
                                          End While
                                      End Using
                                      Return ret
                                  End Function)
        End Function

        Friend Shared Function List(Of T As {HerbsModelBase, New})(sql As String, ParamArray args() As Object) As List(Of T)
            Return Run(sql, args, Function(c)
                                      Dim ret As New List(Of T)
                                      Using rd = c.ExecuteReader()
                                          While rd.Read
                                              ' A fresh model per row; Load fills only columns
                                              ' that start with T's prefix, so fields without a
                                              ' matching column keep their defaults.
                                              Dim m As New T
                                              m.Load(rd)
                                              ret.Add(m)
                                          End While
                                      End Using
                                      Return ret
                                  End Function)
        End Function

        ''' <summary>The first row, or Nothing.</summary>
        Friend Shared Function First(Of T As {HerbsModelBase, New})(sql As String, ParamArray args() As Object) As T
            ' The LIMIT is appended to the text, so sql must not end in a LIMIT of its own; an
            ' empty result gives Nothing.
            Return List(Of T)(sql & " LIMIT 1", args).FirstOrDefault()
        End Function

        ''' <summary>"@0,@1,..." for an IN list of count values.</summary>
        Friend Shared Function Marks(count As Integer) As String
            ' A count of 3 gives "@0,@1,@2"; callers pass the same values as the args array, so
            ' the marks line up with positions 0 to count-1. A count of 0 gives "", which is why
            ' callers return early on empty input.
            Return String.Join(",", Enumerable.Range(0, count).Select(Function(i) "@" & i))
        End Function

        ''' <summary>Copies the rows of table that match where into its log table, with the action, user, time and text.</summary>
        Private Shared Sub Log(table As String, where As String, action As String, userId As String, logText As String, args As Object())
            ' The log's own parameters are numbered after the caller's. With four args, the where
            ' still uses @0 to @3, and action, user and text become @4, @5 and @6, so one array
            ' serves both. Each copied row gets an auto number (NULL), those three values and the
            ' time, then every column of the matched rows; a Nothing logText is stored as ""
            ' because Run binds Nothing that way.
            Dim n = args.Length
            Exec($"INSERT INTO `{WSREC.DBDir}log`.{table}log SELECT NULL, @{n}, @{n + 1}, NOW(), @{n + 2}, {table}.* FROM {table} WHERE {where}",
                 args.Concat({action, userId, logText}).ToArray())
        End Sub

        Friend Shared Sub Update(table As String, sets As String, where As String, userId As String, logText As String, ParamArray args() As Object)
            ' Logged after the update, so the copies carry the new values; the where must still
            ' match the rows once the sets are applied.
            Exec($"UPDATE {table} SET {sets} WHERE {where}", args)
            Log(table, where, "update", userId, logText, args)
        End Sub

        Friend Shared Function Delete(table As String, where As String, userId As String, ParamArray args() As Object) As Integer
            ' Logged before deleting, because afterwards the where matches nothing; the return is
            ' the number of deleted rows.
            Log(table, where, "delete", userId, Nothing, args)
            Return Exec($"DELETE FROM {table} WHERE {where}", args)
        End Function

        ''' <summary>
        ''' Updates the row of m's table that the key fields identify, or inserts it when there is
        ''' none. With the key Auto, 0 means a new row: the database numbers it and m.Auto gets it.
        ''' </summary>
        Friend Shared Sub Save(m As HerbsModelBase, userId As String, logText As String, ParamArray keys() As String)
            ' fs and vals are parallel: field i maps to column Prefix plus its lower-case name and
            ' to parameter @i, so one values array feeds every statement below and the log.
            Dim fs = m.Fields, vals = fs.Select(Function(f) f.GetValue(m)).ToArray()
            Dim col = Function(i As Integer) m.Prefix & fs(i).Name.ToLower()
            Dim all = Enumerable.Range(0, fs.Length)
            ' ks holds each key's field index, and the where reuses those indexes: keys YCode and
            ' Symd at field indexes 0 and 1 give "hc_ycode = @0 AND hc_symd = @1".
            Dim ks = keys.Select(Function(k) Array.FindIndex(fs, Function(f) f.Name = k)).ToArray()
            Dim where = String.Join(" AND ", ks.Select(Function(i) $"{col(i)} = @{i}"))
            ' Only the first key decides the mode. With Auto, a zero value marks a new row; with
            ' other keys, a COUNT(*) over the where decides.
            Dim isAuto = keys(0) = "Auto"
            Dim isNew = If(isAuto, CLng(vals(ks(0))) = 0, CLng(Scalar($"SELECT COUNT(*) FROM {m.Table} WHERE {where}", vals)) = 0)
            If isNew Then
                ' With Auto, the key column is left out so the database numbers the row; other
                ' keys are inserted as given.
                Dim cols = all.Where(Function(i) Not (isAuto AndAlso i = ks(0)))
                Dim id = Run($"INSERT INTO {m.Table} ({String.Join(",", cols.Select(col))}) VALUES ({String.Join(",", cols.Select(Function(i) "@" & i))})",
                             vals, Function(c)
                                       c.ExecuteNonQuery()
                                       Return c.LastInsertedId
                                   End Function)
                ' The new number goes into both vals and the model, so the log's where finds the
                ' inserted row and the caller sees the stored key.
                If isAuto Then
                    vals(ks(0)) = id
                    fs(ks(0)).SetValue(m, id)
                End If
            Else
                ' Every column is rewritten, keys included with their unchanged values, so an
                ' update replaces the whole stored row with the model.
                Exec($"UPDATE {m.Table} SET {String.Join(",", all.Select(Function(i) $"{col(i)} = @{i}"))} WHERE {where}", vals)
            End If
            ' Logged after the write in both branches, so the copy is the row as it is now stored.
            Log(m.Table, where, If(isNew, "insert", "update"), userId, logText, vals)
        End Sub
    End Class

    Public Class HerbsCalcRepository
        Public Shared Function GetDatas(yCode As String) As List(Of HerbsCalcModel)
            Return HerbsDb.List(Of HerbsCalcModel)("SELECT * FROM herbscalc WHERE hc_ycode = @0 ORDER BY hc_symd", yCode)
        End Function

        ''' <summary>The price in force on ymd, 0 when there is none.</summary>
        Public Shared Function GetDanga(yCode As String, ymd As String) As Double
            ' When periods overlap on ymd, the one that starts latest wins; no row gives Nothing,
            ' which If turns into 0.
            Return If(HerbsDb.First(Of HerbsCalcModel)("SELECT * FROM herbscalc WHERE hc_ycode = @0 AND hc_symd <= @1 AND hc_eymd >= @1 ORDER BY hc_symd DESC", yCode, ymd)?.Danga, 0)
        End Function

        ''' <summary>Each code's latest period (greatest Symd); codes without one are left out.</summary>
        Public Shared Function GetDictOfLast(yCodes As IEnumerable(Of String)) As Dictionary(Of String, HerbsCalcModel)
            ' Duplicates are dropped before building the IN list, and empty input returns at once
            ' because "IN ()" is not valid SQL.
            Dim codes = yCodes.Distinct().ToArray(), ret As New Dictionary(Of String, HerbsCalcModel)
            If codes.Length = 0 Then Return ret
            ' Rows arrive in ascending start order and each one overwrites its code's entry, so
            ' the entry left is the one with the greatest Symd.
            For Each hc In HerbsDb.List(Of HerbsCalcModel)($"SELECT * FROM herbscalc WHERE hc_ycode IN ({HerbsDb.Marks(codes.Length)}) ORDER BY hc_symd", codes)
                ret(hc.YCode) = hc
            Next
            Return ret
        End Function

        Public Shared Function GetLastHerbsCalc(yCode As String) As HerbsCalcModel
            Return HerbsDb.First(Of HerbsCalcModel)("SELECT * FROM herbscalc WHERE hc_ycode = @0 ORDER BY hc_symd DESC", yCode)
        End Function

        ''' <summary>Total purchase amount over total grams of the code from sYmd to eYmd, rounded as CalculateUtils.GetDanga; 0 without purchases.</summary>
        Public Shared Function GetUpperPrice(yCode As String, sYmd As String, eYmd As String) As Double
            ' Purchases dated from sYmd through eYmd inclusive; the sums go in as grams first,
            ' then won.
            Dim his = HerbsInRepository.GetList(sYmd, eYmd, yCode)
            Return Global.brariTo.CalculateUtils.GetDanga(his.Sum(Function(x) x.Amount), his.Sum(Function(x) x.Kumak))
        End Function

        ''' <summary>The day before the code's next period that starts after sYmd, or 99991231.</summary>
        Public Shared Function GetEndYmdForDangaSave(yCode As String, sYmd As String) As String
            ' MIN over no rows yields NULL, read back as DBNull, which means no later period
            ' exists.
            Dim nextSymd = HerbsDb.Scalar("SELECT MIN(hc_symd) FROM herbscalc WHERE hc_ycode = @0 AND hc_symd > @1", yCode, sYmd)
            If IsDBNull(nextSymd) Then Return "99991231"
            ' One day before the next start, so the saved period ends just where the next one
            ' begins, without overlap.
            Return Date.ParseExact(nextSymd, "yyyyMMdd", Nothing).AddDays(-1).ToString("yyyyMMdd")
        End Function

        ''' <summary>Periods that start before sYmd and still run on it.</summary>
        Public Shared Function GetListOfPrevOverlappDates(yCode As String, sYmd As String) As List(Of HerbsCalcModel)
            ' These are the periods that a new one starting on sYmd would cut into; a period
            ' starting exactly on sYmd is excluded, since Save replaces it.
            Return HerbsDb.List(Of HerbsCalcModel)("SELECT * FROM herbscalc WHERE hc_ycode = @0 AND hc_symd < @1 AND hc_eymd >= @1", yCode, sYmd)
        End Function

        ''' <summary>Inserts the period, or replaces the one of the same code and start.</summary>
        Public Shared Sub Save(hc As HerbsCalcModel, userId As String, Optional logText As String = Nothing)
            ' YCode and Symd form the key, with no Auto: a row with the same code and start is
            ' overwritten, otherwise a row is inserted.
            HerbsDb.Save(hc, userId, logText, "YCode", "Symd")
        End Sub

        Public Shared Sub UpdateEymd(yCode As String, sYmd As String, eYmd As String, userId As String, Optional logText As String = Nothing)
            ' Args bind as yCode @0, sYmd @1 and eYmd @2; the log's own values follow as @3 to @5.
            HerbsDb.Update("herbscalc", "hc_eymd = @2", "hc_ycode = @0 AND hc_symd = @1", userId, logText, yCode, sYmd, eYmd)
        End Sub

        Public Shared Sub Delete(yCode As String, sYmd As String, userId As String)
            ' The removed period is first copied into herbscalclog.
            HerbsDb.Delete("herbscalc", "hc_ycode = @0 AND hc_symd = @1", userId, yCode, sYmd)
        End Sub

        Public Shared Sub DeleteAll(yCode As String, userId As String)
            ' Every period of the code is copied to the log, then removed in one statement.
            HerbsDb.Delete("herbscalc", "hc_ycode = @0", userId, yCode)
        End Sub
    End Class

    Public Class HerbsInRepository
        Public Shared Function GetList(ymd As String) As List(Of HerbsInModel)
            Return HerbsDb.List(Of HerbsInModel)("SELECT * FROM herbsin WHERE hi_ymd = @0 ORDER BY hi_auto", ymd)
        End Function

        Public Shared Function GetList(sYmd As String, eYmd As String, yCode As String) As List(Of HerbsInModel)
            ' sYmd and eYmd bind as @0 and @1, yCode as @2; yyyyMMdd text compares in date order,
            ' so BETWEEN keeps both ends.
            Return HerbsDb.List(Of HerbsInModel)("SELECT * FROM herbsin WHERE hi_ycode = @2 AND hi_ymd BETWEEN @0 AND @1 ORDER BY hi_ymd, hi_auto", sYmd, eYmd, yCode)
        End Function

        Public Shared Function GetListFromYCode(yCode As String) As List(Of HerbsInModel)
            Return HerbsDb.List(Of HerbsInModel)("SELECT * FROM herbsin WHERE hi_ycode = @0 ORDER BY hi_ymd, hi_auto", yCode)
        End Function

        ''' <summary>The dates with purchases, of the given codes only when codes are given.</summary>
        Public Shared Function GetPurchaseDates(Optional yCodes As IEnumerable(Of String) = Nothing) As List(Of String)
            Return Distinct("hi_ymd", yCodes)
        End Function

        ''' <summary>The codes with purchases, among the given codes only when codes are given.</summary>
        Public Shared Function GetYCodes(yCodes As IEnumerable(Of String)) As List(Of String)
            Return Distinct("hi_ycode", yCodes)
        End Function

        Private Shared Function Distinct(col As String, yCodes As IEnumerable(Of String)) As List(Of String)
            ' With codes Nothing, codes?.Length = 0 yields Nothing, which If treats as false, so
            ' the query runs unfiltered; an empty array returns an empty list without a query.
            Dim codes = yCodes?.Distinct().ToArray()
            If codes?.Length = 0 Then Return New List(Of String)
            ' codes is passed as the whole args array, Nothing included, so it matches the marks
            ' one to one; col is one of the two column names the public wrappers give.
            Return HerbsDb.Texts($"SELECT DISTINCT {col} FROM herbsin {If(codes Is Nothing, "", $"WHERE hi_ycode IN ({HerbsDb.Marks(codes.Length)})")} ORDER BY {col}", codes)
        End Function

        ''' <summary>Inserts a new purchase (Auto 0) or updates the stored one.</summary>
        Public Shared Sub Save(hi As HerbsInModel, userId As String)
            ' Auto 0 inserts and fills hi.Auto with the new number.
            HerbsDb.Save(hi, userId, Nothing, "Auto")
        End Sub

        Public Shared Sub Delete(auto As Long)
            ' Takes no user id and copies nothing into a log table, unlike the other deletes here.
            HerbsDb.Exec("DELETE FROM herbsin WHERE hi_auto = @0", auto)
        End Sub
    End Class

    Public Class HerbsCdRepository
        Public Shared Function GetDataFromCode(code As String) As HerbsCdModel
            Return HerbsDb.First(Of HerbsCdModel)("SELECT * FROM herbscd WHERE hc_code = @0", code)
        End Function

        ''' <summary>The first user code made from the base prescription yCode, or Nothing.</summary>
        Public Shared Function GetDataFromYCode(yCode As String) As HerbsCdModel
            ' Ordering by code makes the pick the smallest code among several made from one base
            ' prescription.
            Return HerbsDb.First(Of HerbsCdModel)("SELECT * FROM herbscd WHERE hc_ycode = @0 ORDER BY hc_code", yCode)
        End Function

        Public Shared Function CodeExists(code As String) As Boolean
            Return GetDataFromCode(code) IsNot Nothing
        End Function

        Public Shared Sub Save(hc As HerbsCdModel, userId As String)
            ' Code is the key: the row is inserted when no herbscd row has it, otherwise every
            ' column is overwritten.
            HerbsDb.Save(hc, userId, Nothing, "Code")
        End Sub

        Public Shared Sub Delete(code As String, userId As String)
            HerbsDb.Delete("herbscd", "hc_code = @0", userId, code)
        End Sub
    End Class

    Public Class HerbsCdlRepository
        Public Shared Function GetList(code As String) As List(Of HerbsCdlModel)
            Return HerbsDb.List(Of HerbsCdlModel)("SELECT * FROM herbscdl WHERE hcl_hccode = @0 ORDER BY hcl_dup", code)
        End Function

        Public Shared Sub Save(hcl As HerbsCdlModel, userId As String)
            HerbsDb.Save(hcl, userId, Nothing, "Auto")
        End Sub

        Public Shared Sub Delete(hcls As List(Of HerbsCdlModel), userId As String)
            For Each hcl In hcls
                ' One log copy and one delete per line, each keyed by that line's Auto.
                HerbsDb.Delete("herbscdl", "hcl_auto = @0", userId, hcl.Auto)
            Next
        End Sub

        ''' <summary>Removes every line of the user code.</summary>
        Public Shared Sub Delete(code As String, userId As String)
            ' All lines sharing the code are logged, then removed in one statement.
            HerbsDb.Delete("herbscdl", "hcl_hccode = @0", userId, code)
        End Sub
    End Class

    Public Class HerbsRoomRepository
        Public Shared Function GetList() As List(Of HerbsRoomModel)
            Return HerbsDb.List(Of HerbsRoomModel)("SELECT * FROM herbsroom ORDER BY hr_gubun, hr_code")
        End Function

        Public Shared Function GetModels(gubun As String) As List(Of HerbsRoomModel)
            Return HerbsDb.List(Of HerbsRoomModel)("SELECT * FROM herbsroom WHERE hr_gubun = @0 ORDER BY hr_code", gubun)
        End Function

        Public Shared Function GetModel(gubun As String, code As String) As HerbsRoomModel
            Return HerbsDb.First(Of HerbsRoomModel)("SELECT * FROM herbsroom WHERE hr_gubun = @0 AND hr_code = @1", gubun, code)
        End Function

        Public Shared Function GetModelByYoyangKiho(yoyangKiho As String) As HerbsRoomModel
            ' Several rooms may share a number; the ordering makes the pick the first by Gubun,
            ' then Code.
            Return HerbsDb.First(Of HerbsRoomModel)("SELECT * FROM herbsroom WHERE hr_pub_yoyangkiho = @0 ORDER BY hr_gubun, hr_code", yoyangKiho)
        End Function

        ''' <summary>The first room of gubun whose default flag is def, or Nothing.</summary>
        Public Shared Function GetDefaultModel(gubun As String, def As String) As HerbsRoomModel
            ' Def "1" asks for the default room of the kind.
            Return HerbsDb.First(Of HerbsRoomModel)("SELECT * FROM herbsroom WHERE hr_gubun = @0 AND hr_def = @1 ORDER BY hr_code", gubun, def)
        End Function

        ''' <summary>Inserts or updates the room; False with the database's message when it refuses (a taken room number).</summary>
        Public Shared Function Save(hr As HerbsRoomModel, userId As String, ByRef errorMessage As String) As Boolean
            ' Only a MySqlException is turned into False; any other exception reaches the caller.
            ' A refused write throws before the log step, so nothing is logged.
            Try
                HerbsDb.Save(hr, userId, Nothing, "Gubun", "Code")
                Return True
            Catch ex As MySqlException
                errorMessage = ex.Message
                Return False
            End Try
        End Function

        Public Shared Function Delete(gubun As String, code As String, userId As String) As Boolean
            ' True when at least one row matched and was removed.
            Return HerbsDb.Delete("herbsroom", "hr_gubun = @0 AND hr_code = @1", userId, gubun, code) > 0
        End Function
    End Class

    Public Class HerbsRxRepository
        Public Shared Function GetModel(auto As Long) As HerbsRxModel
            Return HerbsDb.First(Of HerbsRxModel)("SELECT * FROM herbsrx WHERE rx_auto = @0", auto)
        End Function

        ''' <summary>The prescription with its lines in Rxls, or Nothing.</summary>
        Public Shared Function GetModelWithRxl(auto As Long) As HerbsRxModel
            Dim rx = GetModel(auto)
            ' A missing prescription returns Nothing without querying lines; lines come in Dup
            ' order.
            If rx IsNot Nothing Then rx.Rxls = HerbsRxlRepository.GetModels(auto)
            Return rx
        End Function

        ''' <summary>The chart's prescriptions, newest first.</summary>
        Public Shared Function GetModels(chart As String) As List(Of HerbsRxModel)
            ' The host's rx job filters this list by ymd and then reloads each match with its
            ' lines.
            Return HerbsDb.List(Of HerbsRxModel)("SELECT * FROM herbsrx WHERE rx_chart = @0 ORDER BY rx_ymd DESC, rx_auto DESC", chart)
        End Function

        Public Shared Function GetModelsByRange(sYmd As String, eYmd As String) As List(Of HerbsRxModel)
            Return HerbsDb.List(Of HerbsRxModel)("SELECT * FROM herbsrx WHERE rx_ymd BETWEEN @0 AND @1 ORDER BY rx_ymd, rx_auto", sYmd, eYmd)
        End Function

        ''' <summary>The prescriptions of licence number meonheo in ymd's year, month and day.</summary>
        Public Shared Function GetRxCount(ymd As String, meonheo As String) As (Integer, Integer, Integer)
            ' One query for the whole year: rows whose ymd starts with the first four characters
            ' of ymd. Note the order: ymd binds as @0 and meonheo as @1.
            Dim ymds = HerbsDb.Texts("SELECT rx_ymd FROM herbsrx WHERE rx_pr_meonheo = @1 AND rx_ymd LIKE CONCAT(LEFT(@0, 4), '%')", ymd, meonheo)
            ' The year count, then the month (first six characters equal) and the day (whole
            ' string equal), both counted in memory from the same list.
            Return (ymds.Count, ymds.Where(Function(x) Left(x, 6) = Left(ymd, 6)).Count, ymds.Where(Function(x) x = ymd).Count)
        End Function

        Public Shared Sub UpdateSend(auto As Long, send As String, userId As String)
            ' userId is both the stored sender and the log's user; the date is today as yyyyMMdd.
            HerbsDb.Update("herbsrx", "rx_send = @1, rx_senduser = @2, rx_senddate = @3", "rx_auto = @0", userId, Nothing, auto, send, userId, Today.ToString("yyyyMMdd"))
        End Sub

        Public Shared Sub UpdatePrint(auto As Long, print As String, userId As String)
            ' Same pattern as UpdateSend, for the print flag, its user and today's date.
            HerbsDb.Update("herbsrx", "rx_print = @1, rx_printuser = @2, rx_printdate = @3", "rx_auto = @0", userId, Nothing, auto, print, userId, Today.ToString("yyyyMMdd"))
        End Sub

        Public Shared Sub UpdateChk(auto As Long, chk As String, userId As String)
            ' Only the check flag changes; the log copy carries no text.
            HerbsDb.Update("herbsrx", "rx_chk = @1", "rx_auto = @0", userId, Nothing, auto, chk)
        End Sub
    End Class

    Public Class HerbsRxlRepository
        Public Shared Function GetModel(auto As Long) As HerbsRxlModel
            Return HerbsDb.First(Of HerbsRxlModel)("SELECT * FROM herbsrxl WHERE rxl_auto = @0", auto)
        End Function

        Public Shared Function GetModels(rxAuto As Long) As List(Of HerbsRxlModel)
            ' Lines in Dup order, the same order the user code lines use.
            Return HerbsDb.List(Of HerbsRxlModel)("SELECT * FROM herbsrxl WHERE rxl_rxauto = @0 ORDER BY rxl_dup", rxAuto)
        End Function
    End Class

    ''' <summary>Reads of the insurer's herb list (herbsmedbasis, a host table).</summary>
    Public Class HerbsMedBasisRepository
        ''' <summary>The product's row in force on ymd, else its latest row; Nothing for an unknown code.</summary>
        Public Shared Function GetData(yCode As String, ymd As String) As HerbsMedBasisModel
            ' The comparison in ORDER BY is 1 for a row in force on ymd and 0 otherwise, so DESC
            ' puts in-force rows first, then the newest start. A code with no row in force still
            ' returns its latest row.
            Return HerbsDb.First(Of HerbsMedBasisModel)("SELECT * FROM herbsmedbasis WHERE hmb_ycode = @0 ORDER BY (hmb_symd <= @1 AND hmb_eymd >= @1) DESC, hmb_symd DESC", yCode, ymd)
        End Function

        ''' <summary>(Medname, Name) of the product today.</summary>
        Public Shared Function GetNames(yCode As String) As (String, String)
            Dim hmb = GetData(yCode, Today.ToString("yyyyMMdd"))
            ' Both parts are Nothing for an unknown code.
            Return (hmb?.Medname, hmb?.Name)
        End Function

        ''' <summary>Code to latest name of the given codes.</summary>
        Public Shared Function GetNameDict(yCodes As IEnumerable(Of String)) As Dictionary(Of String, String)
            Dim codes = yCodes.Distinct().ToArray(), ret As New Dictionary(Of String, String)
            If codes.Length = 0 Then Return ret
            ' Ascending start order with overwriting leaves each code's name from the row that
            ' starts latest.
            For Each hmb In HerbsDb.List(Of HerbsMedBasisModel)($"SELECT * FROM herbsmedbasis WHERE hmb_ycode IN ({HerbsDb.Marks(codes.Length)}) ORDER BY hmb_symd", codes)
                ret(hmb.Ycode) = hmb.Name
            Next
            Return ret
        End Function

        Public Shared Function GetSiteName(site As String) As String
            ' With no matching row, Scalar gives Nothing, and appending "" returns "".
            Return HerbsDb.Scalar("SELECT hmb_sitename FROM herbsmedbasis WHERE hmb_site = @0 LIMIT 1", site) & ""
        End Function
    End Class

    ''' <summary>Reads of the base prescriptions (herbspress, a host table).</summary>
    Public Class HerbsPresRepository
        Private Shared Function InForce(code As String, ymd As String) As HerbsPresModel
            ' Rows whose period covers ymd; First adds the LIMIT.
            Return HerbsDb.First(Of HerbsPresModel)("SELECT * FROM herbspress WHERE hp_code = @0 AND hp_symd <= @1 AND hp_eymd >= @1", code, ymd)
        End Function

        ''' <summary>The code's latest row, or Nothing.</summary>
        Public Shared Function GetModel(code As String) As HerbsPresModel
            ' The latest start, whatever the date.
            Return HerbsDb.First(Of HerbsPresModel)("SELECT * FROM herbspress WHERE hp_code = @0 ORDER BY hp_symd DESC", code)
        End Function

        Public Shared Function GetName(code As String, ymd As String) As String
            ' Nothing when no row is in force on ymd.
            Return InForce(code, ymd)?.Name
        End Function

        Public Shared Function GetDisease(code As String, ymd As String) As String
            Return InForce(code, ymd)?.Disease
        End Function

        ''' <summary>The price of two doses in force on ymd, 0 when there is none.</summary>
        Public Shared Function GetDanga(code As String, ymd As String) As Double
            ' No row in force gives Nothing, which If turns into 0.
            Return If(InForce(code, ymd)?.Danga, 0)
        End Function

        Public Shared Function GetCategories() As List(Of String)
            Return HerbsDb.Texts("SELECT DISTINCT hp_category FROM herbspress ORDER BY hp_category")
        End Function

        ''' <summary>The diseases of the category, of every category for "".</summary>
        Public Shared Function GetDiseases(category As String) As List(Of String)
            ' Passing "" makes the first test true for every row, which drops the category filter;
            ' the same value binds to both uses of @0.
            Return HerbsDb.Texts("SELECT DISTINCT hp_disease FROM herbspress WHERE @0 = '' OR hp_category = @0 ORDER BY hp_disease", category)
        End Function

        ''' <summary>The rows of the given codes by code, newest first.</summary>
        Public Shared Function GetLookupByCodes(codes As IEnumerable(Of String)) As ILookup(Of String, HerbsPresModel)
            Dim cs = codes.Distinct().ToArray()
            ' Empty input gives an empty lookup without querying.
            If cs.Length = 0 Then Return New HerbsPresModel() {}.ToLookup(Function(x) x.Code)
            ' ToLookup keeps the order in which rows arrive, so each code's group is newest first.
            Return HerbsDb.List(Of HerbsPresModel)($"SELECT * FROM herbspress WHERE hp_code IN ({HerbsDb.Marks(cs.Length)}) ORDER BY hp_symd DESC", cs).ToLookup(Function(x) x.Code)
        End Function
    End Class

    Public Class HerbsPresDetailRepository
        ''' <summary>The ingredients of the subject code in force on ymd.</summary>
        Public Shared Function GetListFromCode(subjectCode As String, ymd As String) As List(Of HerbsPresDetailModel)
            ' Only ingredient rows whose period covers ymd, in Sungbun order.
            Return HerbsDb.List(Of HerbsPresDetailModel)("SELECT * FROM herbspresdetail WHERE hpd_subjectcode = @0 AND hpd_symd <= @1 AND hpd_eymd >= @1 ORDER BY hpd_sungbun", subjectCode, ymd)
        End Function
    End Class

    Public Class HerbsMedRepository
        Public Shared Function GetSungbunName(sungbun As String) As String
            ' An unknown ingredient code gives "".
            Return HerbsDb.Scalar("SELECT hm_sungbunname FROM herbsmed WHERE hm_sungbun = @0", sungbun) & ""
        End Function
    End Class
End Namespace
