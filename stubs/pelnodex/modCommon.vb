' Stands in for the clinic vendor's library pelnodexModCommon.modCommon: connection, databases,
' schema, Dapper queries, messages and plain helpers.
Namespace pelnodexModCommon
    Public Module modCommon
        Public Structure WsRecord
            Public DBDir As String
            Public MisDir As String
        End Structure

        Public myCon As New MySqlConnection(If(Environment.GetEnvironmentVariable("BRARITO_DB"),
            "Server=127.0.0.1;Port=3306;User Id=brarito;Password=brarito;CharSet=utf8mb4;SslMode=None"))
        ''' <summary>DBDir: the main database (its logs in DBDir & "log"); MisDir: prefix of the visit databases.</summary>
        Public WSREC As New WsRecord With {.DBDir = If(Environment.GetEnvironmentVariable("BRARITO_DBNAME"), "brarito"), .MisDir = "brarito_mis"}
        ''' <summary>Set only by tests: Msg then returns its answer and shows nothing.</summary>
        Public MsgAnswer As Func(Of String, DialogResult)

        Private ReadOnly prepared As New HashSet(Of String)

        Sub New()
            ' The host's columns carry a table prefix (doctor_code, wj_chart): map them to the properties without it.
            For Each t In {GetType(pelnodexModels.Cs2002.Doctor), GetType(WjModel), GetType(SkModel), GetType(YsData), GetType(JkData), GetType(BhData), GetType(JrData)}
                SqlMapper.SetTypeMap(t, New CustomPropertyTypeMap(t, Function(tp, col) tp.GetProperty(col.Substring(col.IndexOf("_"c) + 1),
                    Reflection.BindingFlags.IgnoreCase Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance)))
            Next
        End Sub

        ''' <summary>A new open connection using db, creating db when missing; a new db, or its first use in this process, gets schema/host.sql.</summary>
        Private Function Open(con As MySqlConnection, db As String) As MySqlConnection
            Dim c As New MySqlConnection(con.ConnectionString)
            c.Open()
            Dim created = Exec(c, $"CREATE DATABASE IF NOT EXISTS `{db}`") > 0
            c.ChangeDatabase(db)
            SyncLock prepared
                If prepared.Add(db) OrElse created Then
                    For Each s In Schema("host.sql").Values
                        Exec(c, s)
                    Next
                End If
            End SyncLock
            Return c
        End Function

        Private Function Exec(c As MySqlConnection, sql As String) As Integer
            Using cmd As New MySqlCommand(sql, c)
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        ''' <summary>The CREATE TABLE IF NOT EXISTS statements of the schema folder's files, by table name.</summary>
        Private Function Schema(files As String) As Dictionary(Of String, String)
            Dim d As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each f In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "schema"), files)
                For Each m As Text.RegularExpressions.Match In Text.RegularExpressions.Regex.Matches(File.ReadAllText(f),
                        "CREATE TABLE IF NOT EXISTS\s+`?(\w+)`?[^;]*", Text.RegularExpressions.RegexOptions.IgnoreCase)
                    d(m.Groups(1).Value) = m.Value
                Next
            Next
            Return d
        End Function

        ''' <summary>Runs sql in db on a connection of its own, closed with the reader.</summary>
        Public Function MyReader(con As MySqlConnection, sql As String, db As String) As MySqlDataReader
            Dim c = Open(con, db)
            Using cmd As New MySqlCommand(sql, c)
                Return cmd.ExecuteReader(CommandBehavior.CloseConnection)
            End Using
        End Function

        ''' <summary>Creates database db and each named table when missing, from the schema folder's *.sql.</summary>
        Public Sub TableCreate(con As MySqlConnection, x As String, db As String, names As String())
            Dim all = Schema("*.sql")
            Using c = Open(con, db)
                For Each n In names
                    Exec(c, all(n))
                Next
            End Using
        End Sub

        Public Function DpQuery(Of T)(con As MySqlConnection, sql As String, param As Object, db As String) As List(Of T)
            Using c = Open(con, db)
                Return c.Query(Of T)(sql, param).ToList
            End Using
        End Function

        Public Function DpQueryFirst(Of T)(con As MySqlConnection, sql As String, param As Object, db As String) As T
            Using c = Open(con, db)
                Return c.QueryFirstOrDefault(Of T)(sql, param)
            End Using
        End Function

        Friend Sub DpExecute(con As MySqlConnection, sql As String, param As Object, db As String)
            Using c = Open(con, db)
                c.Execute(sql, param)
            End Using
        End Sub

        ''' <summary>Loads the named DLL from the program's folder and creates the named class.</summary>
        Public Function DllReflection(dll As String, className As String) As Object
            Dim asm = Reflection.Assembly.LoadFrom(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, dll))
            Return Activator.CreateInstance(asm.GetTypes.First(Function(t) t.Name = className))
        End Function

        Public Function DllRef(dll As String, className As String) As Object
            Return DllReflection(dll, className)
        End Function

        Public Function Msg(text As String, Optional buttons As MessageBoxButtons = MessageBoxButtons.OK,
                            Optional defaultButton As Integer = 1, Optional caption As String = "") As DialogResult
            If MsgAnswer IsNot Nothing Then Return MsgAnswer(text)
            Return MessageBox.Show(text, caption, buttons, MessageBoxIcon.None, CType((defaultButton - 1) * 256, MessageBoxDefaultButton))
        End Function

        ''' <summary>The unit's record from table kwasu; an empty record when there is none.</summary>
        Public Function WKSREC(saup As Integer) As pelnodexVarSetup.clsVarSetup.KwaSuRec
            Return DpQueryFirst(Of pelnodexVarSetup.clsVarSetup.KwaSuRec)(myCon,
                "SELECT ks_yoyangno AS Yoyangno, ks_sangho AS SangHo, ks_telno AS TelNo, ks_faxno AS FaxNo, ks_address AS Address
                 FROM kwasu WHERE ks_saup = @saup", New With {saup}, WSREC.DBDir)
        End Function

        ''' <summary>The institution code the prescription of that unit is billed under.</summary>
        Public Function GetYoyangkiho(saup As Integer, yuhyung As String) As String
            Return WKSREC(saup).Yoyangno
        End Function

        ''' <summary>The name of the doctor valid on ymd, with his department (doctor_kwamok) in deptCode.</summary>
        Public Function doctorNameSeek(code As String, ymd As String, saup As String, ByRef deptCode As String) As String
            Dim d = DpQueryFirst(Of pelnodexModels.Cs2002.Doctor)(myCon,
                "SELECT * FROM doctor WHERE doctor_code = @code AND doctor_ymd <= @ymd AND (doctor_jungji = '' OR doctor_jungji >= @ymd)
                 ORDER BY doctor_ymd DESC", New With {code, ymd}, "cs2002")
            deptCode = d?.Kwamok
            Return d?.Name
        End Function

        ''' <summary>The SQL that reads an encrypted column; the stand-in's tables keep it plain.</summary>
        Public Function Decryptsql(column As String, [alias] As String) As String
            Return $"{column} AS {[alias]}"
        End Function

        ''' <summary>Parses yyyyMMdd (or yyyy-MM-dd); defaultDate when it is not a date.</summary>
        Public Function getDate(ymd As String, Optional defaultDate As Date = Nothing) As Date
            Dim d As Date
            If Date.TryParseExact(Replace(ymd & "", "-", ""), "yyyyMMdd", Globalization.CultureInfo.InvariantCulture,
                                  Globalization.DateTimeStyles.None, d) Then Return d
            Return defaultDate
        End Function

        ''' <summary>Formats a number given as text with a numeric mask: ("20240105", "0000-00-00") gives "2024-01-05"; "" stays "".</summary>
        Public Function sFormat(value As Object, mask As String) As String
            Dim s = Trim($"{value}")
            If s = "" Then Return ""
            Return Decimal.Parse(s, Globalization.CultureInfo.InvariantCulture).ToString(mask)
        End Function

        ''' <summary>Rounds half away from zero to digits places.</summary>
        Public Function RoundD(value As Double, digits As Integer, Optional flag As Boolean = False, Optional kind As String = "") As Double
            Return Math.Round(value, digits, MidpointRounding.AwayFromZero)
        End Function

        ''' <summary>Full years from birthday (yyyyMMdd) to ymd; "" without a birthday.</summary>
        Public Function AgeCalculate2(ymd As String, birthday As String) As String
            Dim b = getDate(birthday), d = getDate(ymd, Date.Today)
            If b = Nothing Then Return ""
            Dim age = d.Year - b.Year
            If d < b.AddYears(age) Then age -= 1
            Return age.ToString
        End Function
    End Module
End Namespace
