' Builds MySQL SELECT statements for herb codes, herb base data and base prescriptions by
' appending one AND clause per non-empty search field. Each value is passed through
' MySqlHelper.EscapeString and put in quotes. Each query is run with MyReader on myCon, and every
' row read becomes one model. The readers are disposed by Using even when returning from inside
' them.
Imports Microsoft.VisualBasic.Strings
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports MySql.Data.MySqlClient
Public Class HerbsCdRepository
    Inherits pelnodexModCommon.HerbsCdRepository

    Private Const table = "herbscd"

    ''' <summary>
    ''' WHERE 1=1 lets every optional filter start with AND. Code, category and disease match
    ''' exactly and name as a substring; with all fields empty every row is returned.
    ''' </summary>
    Friend Shared Function GetList(search As HerbsPresSearchDTO) As List(Of pelnodexModCommon.HerbsCdModel)
        Dim sql As String = $"
SELECT * FROM {table}
WHERE 1=1 "

        If search.Code <> "" Then
            sql &= $"
AND hc_code = '{MySqlHelper.EscapeString(search.Code)}'"
        End If

        If search.Name <> "" Then
            sql &= $"
AND hc_name LIKE '%{MySqlHelper.EscapeString(search.Name)}%'"
        End If

        If search.Category <> "" Then
            sql &= $"
AND hc_category = '{MySqlHelper.EscapeString(search.Category)}'"
        End If

        If search.Disease <> "" Then
            sql &= $"
AND hc_disease = '{MySqlHelper.EscapeString(search.Disease)}'"
        End If

        Using rd = MyReader(myCon, sql, WSREC.DBDir)
            Dim ret As New List(Of pelnodexModCommon.HerbsCdModel)
            While rd.Read
                ret.Add(New pelnodexModCommon.HerbsCdModel(rd))
            End While
            Return ret
        End Using
    End Function
End Class

Public Class HerbsMedBasisRepository
    Inherits pelnodexModCommon.HerbsMedBasisRepository

    ''' <summary>
    ''' Returns Nothing when no field is set, which appends nothing to the query. The Sungbun filter
    ''' also keeps rows whose ycode is 699917070, whatever their sungbun.
    ''' </summary>
    Private Shared Function GetSearchWhere(search As HerbsSearchDTO) As String
        Dim sql As String = Nothing

        If search.YCode <> "" Then
            sql &= $"
AND hmb_ycode = '{MySqlHelper.EscapeString(search.YCode)}'"
        End If

        If search.Name <> "" Then
            sql &= $"
AND (hmb_name LIKE '%{MySqlHelper.EscapeString(search.Name)}%' OR hmb_medname LIKE '%{MySqlHelper.EscapeString(search.Name)}%') "
        End If

        If search.Site <> "" Then
            sql &= $"
AND hmb_site = '{MySqlHelper.EscapeString(search.Site)}'"
        End If

        If search.Sungbun <> "" Then
            sql &= $"
AND ( hmb_sungbun = '{MySqlHelper.EscapeString(search.Sungbun)}'
OR hmb_ycode = '699917070' )  "
        End If

        Return sql
    End Function

    ''' <summary>
    ''' Both kinds keep only herbs whose hmb_symd to hmb_eymd range holds today's date, compared as
    ''' yyyymmdd text.
    ''' </summary>
    Private Shared Function GetSearchQuery(search As HerbsSearchDTO, kind As HerbsMedKind) As String
        Dim sql As String
        ' User uses INNER JOIN, keeping only herbs that have a herbscalc row, and GROUP BY
        ' gives one row per ycode. The other kind keeps herbs without one, with null hc columns.
        If kind = HerbsMedKind.User Then
            sql = $"
SELECT herbsmedbasis.* FROM herbsmedbasis 
INNER JOIN herbscalc
ON hmb_ycode = hc_ycode
WHERE hmb_symd <= DATE_FORMAT(now(), '%Y%m%d')
AND hmb_eymd >= DATE_FORMAT(now(), '%Y%m%d') "
        Else
            sql = $"
SELECT * FROM herbsmedbasis 
LEFT JOIN herbscalc
ON hmb_ycode = hc_ycode
WHERE hmb_symd <= DATE_FORMAT(now(), '%Y%m%d')
AND hmb_eymd >= DATE_FORMAT(now(), '%Y%m%d') "
        End If

        sql &= GetSearchWhere(search)
        If kind = HerbsMedKind.User Then
            sql &= $"
GROUP BY hmb_ycode "
        End If

        ' Ascending order puts null hc_ycode values first in MySQL, which places herbs without a
        ' herbscalc row at the top.
        sql &= $"
ORDER BY hc_ycode, hmb_medname"
        Return sql
    End Function

    Const limitCount = 100

    ''' <summary>
    ''' With paged on and no filter, limitIndex 2 gives LIMIT 200, 100, the third block of 100. With
    ''' a filter set or paged off, every match is returned.
    ''' </summary>
    Public Shared Function GetSearchDatas(search As HerbsSearchDTO, kind As HerbsMedKind, Optional paged As Boolean = True) As List(Of pelnodexModCommon.HerbsMedBasisModel)
        Dim sql As String = GetSearchQuery(search, kind)
        ' Paged and without a filter the herbs come limitCount at a time, page limitIndex (herbsList pages on scrolling).
        If paged AndAlso Not search.IsSearchDataExists Then sql &= $" LIMIT {search.limitIndex * limitCount}, {limitCount}"

        Using rd = MyReader(myCon, sql, WSREC.DBDir)
            Dim ret As New List(Of pelnodexModCommon.HerbsMedBasisModel)
            While rd.Read
                ret.Add(New pelnodexModCommon.HerbsMedBasisModel(rd))
            End While
            Return ret
        End Using
    End Function

    ''' <summary>
    ''' Returns one entry per site code. Appending "" turns a DBNull column into an empty string
    ''' before Trim.
    ''' </summary>
    Public Shared Function GetSites() As List(Of CodeNameBase)
        Dim sql = $"SELECT hmb_site, hmb_sitename FROM herbsmedbasis GROUP BY hmb_site"
        Using rd = MyReader(myCon, sql, WSREC.DBDir)
            ' The blank entry added first stays first after sorting, since an empty code orders
            ' before any other.
            Dim models As New List(Of CodeNameBase)({New CodeNameBase() With {.Code = "", .Name = ""}})

            While rd.Read
                models.Add(New CodeNameBase() With {.Code = Trim(rd("hmb_site") & ""), .Name = Trim(rd("hmb_sitename") & "")})
            End While

            Return models.OrderBy(Function(x) x.Code).ToList
        End Using
    End Function
End Class

Public Class HerbsPresRepository
    Inherits pelnodexModCommon.HerbsPresRepository

    Private Const table = "herbspress"

    ''' <summary>
    ''' Unlike the other filters, the date filter is always applied. searchDto.Ymd, with null
    ''' replaced by an empty string, must lie between hp_symd and hp_eymd, compared as text, and
    ''' rows come back ordered by category, disease and code.
    ''' </summary>
    Friend Shared Function GetList(searchDto As HerbsPresSearchDTO) As List(Of pelnodexModCommon.HerbsPresModel)
        Dim sql As String = $"
SELECT * FROM {table}
WHERE 1=1"

        If searchDto.Category <> "" Then
            sql &= $"
AND hp_category = '{MySqlHelper.EscapeString(searchDto.Category)}' "
        End If

        If searchDto.Disease <> "" Then
            sql &= $"
AND hp_disease = '{MySqlHelper.EscapeString(searchDto.Disease)}' "
        End If

        If searchDto.Code <> "" Then
            sql &= $"
AND hp_code = '{MySqlHelper.EscapeString(searchDto.Code)}' "
        End If

        If searchDto.Name <> "" Then
            sql &= $"
AND hp_name LIKE '%{MySqlHelper.EscapeString(searchDto.Name)}%' "
        End If

        sql &= $"
AND hp_symd <= '{MySqlHelper.EscapeString(If(searchDto.Ymd, ""))}'
AND hp_eymd >= '{MySqlHelper.EscapeString(If(searchDto.Ymd, ""))}'
ORDER BY hp_category, hp_disease, hp_code "


        Using rd = MyReader(myCon, sql, WSREC.DBDir)
            Dim ret As New List(Of pelnodexModCommon.HerbsPresModel)
            While rd.Read
                ret.Add(New pelnodexModCommon.HerbsPresModel(rd))
            End While
            Return ret
        End Using
    End Function
End Class
