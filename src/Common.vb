' Groups months into blocks of three, gives the first and last day of a date's block as yyyyMMdd
' strings, and holds setup and link calls for the herbs feature. GetYmdRangeOfBungi relies on
' GetBungi to find the block's last month. The herbs routines create the data tables and their log
' tables, and forward calls to a class loaded by reflection from an external DLL.
Option Explicit On
Imports pelnodexModCommon

Public Module Common
    Public Function GetBungi(month As Integer) As Integer
        ' Integer division puts months into threes: months 1–3 give 1, 4–6 give 2, and month 11
        ' gives (10\3)+1 = 4. Months outside 1–12 are not checked.
        Return (month - 1) \ 3 + 1
    End Function

    Public Function GetYmdRangeOfBungi(dte As Date) As (String, String)
        ' For August, GetBungi(8) = 3, so lastMonth is 9 and month is 7, and the range runs from
        ' the first of July to the last day of September.
        Dim lastMonth = GetBungi(dte.Month) * 3
        Dim month = lastMonth - 2
        Dim ymd1 = New Date(dte.Year, month, 1)
        ' DaysInMonth gives the real last day (30 or 31), because the last month of a block is
        ' always 3, 6, 9 or 12.
        Dim ymd2 = New Date(dte.Year, lastMonth, Date.DaysInMonth(dte.Year, lastMonth))
        Return (String.Format("{0:yyyyMMdd}", ymd1), String.Format("{0:yyyyMMdd}", ymd2))
    End Function

    Friend Sub herbsTableCreate()

        TableCreate(myCon, "", WSREC.DBDir, New String() {
         "herbscalc",
         "herbscd",
         "herbscdl",
         "herbsin",
         "herbsroom",
         "herbsrx",
         "herbsrxl"})

        ' The same seven names get a "log" suffix and are created under DBDir & "log", so every
        ' data table has a log table.
        TableCreate(myCon, "", WSREC.DBDir & "log", New String() {
         "herbscalclog",
         "herbscdlog",
         "herbscdllog",
         "herbsinlog",
         "herbsroomlog",
         "herbsrxlog",
         "herbsrxllog"})

    End Sub

    Friend Sub herbsSelectLink(menuID As String,
                               yoyangKiho As String, Jumin As String, Ymd As String, Suname As String,
                               Jinchal As String)
        Dim myHira = DllReflection("pelnodexHiraEFormIntf.dll", "clsHiraEFormHerbs")

        Dim deptCode As String = ""
        ' deptCode starts empty and goes through doctorNameSeek before it is forwarded, so any
        ' value that call sets reaches the DLL.
        Dim mJinchalDoctor = doctorNameSeek(Jinchal, Ymd, "", deptCode)

        myHira.herbsSelectLink("BZ00000024",
                           yoyangKiho, Jumin, Ymd, Suname, mJinchalDoctor, deptCode)


    End Sub
    Friend Function herbsCheckListSubmitCheck(yoyangKiho As String, Jumin As String, Ymd As String) As Boolean
        Dim myHira = DllReflection("pelnodexHiraEFormIntf.dll", "clsHiraEFormHerbs")
        ' Common.vb does not turn on Option Strict, so this late-bound call on the reflected
        ' object compiles; CBool converts its untyped result.
        Return CBool(myHira.herbsCheckListSubmitCheck(yoyangKiho, Jumin, Ymd))

    End Function

End Module
