' Stands in for the insurer's e-form interface: keeps the checklist submissions and the reports
' in tables of its own (database hiraeform, connection from BRARITO_DB).
Public Class clsHiraEFormHerbs
    Private Shared ready As Boolean

    Private Shared Function Run(sql As String, ParamArray values() As Object) As Object
        Using c As New MySqlConnection(If(Environment.GetEnvironmentVariable("BRARITO_DB"),
            "Server=127.0.0.1;Port=3306;User Id=brarito;Password=brarito;CharSet=utf8mb4;SslMode=None"))
            c.Open()
            If Not ready Then
                Using cmd As New MySqlCommand("CREATE DATABASE IF NOT EXISTS hiraeform; USE hiraeform;
CREATE TABLE IF NOT EXISTS checklist (yoyangkiho VARCHAR(20) NOT NULL, jumin VARCHAR(20) NOT NULL, ymd VARCHAR(8) NOT NULL,
  menuid VARCHAR(20), suname VARCHAR(40), doctor VARCHAR(40), deptcode VARCHAR(10), PRIMARY KEY (yoyangkiho, jumin, ymd));
CREATE TABLE IF NOT EXISTS report (auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, rxauto BIGINT NOT NULL, kind VARCHAR(6) NOT NULL,
  at DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP);", c)
                    cmd.ExecuteNonQuery()
                End Using
                ready = True
            End If
            c.ChangeDatabase("hiraeform")
            Using cmd As New MySqlCommand(sql, c)
                For i = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, values(i))
                Next
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>Records that the standard-diagnosis checklist of that patient and day was submitted.</summary>
    Public Sub herbsSelectLink(menuId As String, yoyangKiho As String, jumin As String, ymd As String, suname As String, doctor As String, deptCode As String)
        Run("REPLACE INTO checklist VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6)", yoyangKiho, jumin, ymd, menuId, suname, doctor, deptCode)
    End Sub

    Public Function herbsCheckListSubmitCheck(yoyangKiho As String, jumin As String, ymd As String) As Boolean
        Return CInt(Run("SELECT COUNT(*) FROM checklist WHERE yoyangkiho = @p0 AND jumin = @p1 AND ymd = @p2", yoyangKiho, jumin, ymd)) > 0
    End Function

    ''' <summary>Records the report of the prescription.</summary>
    Public Function herbsSubmit(rxAuto As Long) As Boolean
        Run("INSERT INTO report (rxauto, kind) VALUES (@p0, 'submit')", rxAuto)
        Return True
    End Function

    ''' <summary>Records the cancellation of the report.</summary>
    Public Function herbsCancel(rxAuto As Long) As Boolean
        Run("INSERT INTO report (rxauto, kind) VALUES (@p0, 'cancel')", rxAuto)
        Return True
    End Function
End Class
