' Stands in for the clinic vendor's library: its data classes over the host's tables (schema/host.sql).
Namespace pelnodexModCommon
    ''' <summary>A patient (table wj).</summary>
    Public Class WjModel
        Public Property chart As String
        Public Property suname As String
        Public Property csuname As String
        Public Property jumin As String
        Public Property sex As String
        Public Property birthday As String
    End Class

    Public Class WjData
        ''' <summary>The patient of the chart, an empty model when there is none (db Nothing: WSREC.DBDir; flag unused).</summary>
        Public Shared Function GetModel(chart As String, fields As String, Optional db As String = Nothing, Optional flag As Boolean = False) As WjModel
            Return If(DpQueryFirst(Of WjModel)(myCon, $"SELECT {fields} FROM wj WHERE wj_chart = @chart", New With {chart}, If(db, WSREC.DBDir)), New WjModel)
        End Function

        Public Shared Function GetList(Optional db As String = Nothing, Optional fields As String = "*", Optional filter As String = "", Optional flag As Boolean = False) As List(Of WjModel)
            Return DpQuery(Of WjModel)(myCon, $"SELECT {fields} FROM wj WHERE 1=1 {filter}", Nothing, If(db, WSREC.DBDir))
        End Function
    End Class

    ''' <summary>A disease code (table hsk).</summary>
    Public Class SkModel
        Public Property code As String
        Public Property kormyung As String
        Public Property ymd As String
    End Class

    Public Class SkData
        Public Shared Function GetList(table As String, fields As String, filter As String) As List(Of SkModel)
            Return DpQuery(Of SkModel)(myCon, $"SELECT {fields} FROM `{table}` WHERE 1=1 {filter}", Nothing, WSREC.DBDir)
        End Function
    End Class

    ''' <summary>A fee code (table ys).</summary>
    Public Class YsData
        Public Property code As String
        Public Property hmcode As String

        Public Shared Function GetList(fields As String, filter As String, Optional flag As Boolean = False) As List(Of YsData)
            Return DpQuery(Of YsData)(myCon, $"SELECT {fields} FROM ys WHERE 1=1 {filter}", Nothing, WSREC.DBDir)
        End Function
    End Class

    ''' <summary>A fee code's name from a date on (table jk).</summary>
    Public Class JkData
        Public Property code As String
        Public Property kormyung As String
        Public Property ymd As String

        Public Shared Function GetList(fields As String, filter As String, Optional flag As Boolean = False) As List(Of JkData)
            Return DpQuery(Of JkData)(myCon, $"SELECT {fields} FROM jk WHERE 1=1 {filter}", Nothing, WSREC.DBDir)
        End Function
    End Class

    ''' <summary>A patient's insurance record of a date (table bh).</summary>
    Public Class BhData
        Public Property acceptno As String

        ''' <summary>The chart's last record on or before ymd, an empty one when there is none.</summary>
        Public Shared Function GetModel_LastYmd(chart As String, ymd As String, fields As String) As BhData
            Return If(DpQueryFirst(Of BhData)(myCon, $"SELECT {fields} FROM bh WHERE bh_chart = @chart AND bh_ymd <= @ymd ORDER BY bh_ymd DESC",
                                              New With {chart, ymd}, WSREC.DBDir), New BhData)
        End Function
    End Class

    ''' <summary>A visit (monthly table jrYYYYMM in database MisDir & saup, made like table jr).</summary>
    Public Class JrData
        Public Property Jinchal As String

        Public Shared Function GetModel(db As String, table As String, fields As String, filter As String) As JrData
            Return Find(db, table, $"SELECT {fields} FROM `{table}` WHERE 1=1 {filter}", Nothing)
        End Function

        Friend Shared Function Find(db As String, table As String, sql As String, param As Object) As JrData
            DpExecute(myCon, $"CREATE TABLE IF NOT EXISTS `{table}` LIKE jr", Nothing, db)
            Return If(DpQueryFirst(Of JrData)(myCon, sql, param, db), New JrData)
        End Function
    End Class

    Public Class clsCalcModule
        ''' <summary>The doctor code of the visit jrAuto of that unit and month (flag unused).</summary>
        Public Shared Function getJinhcalFromJrAuto(saup As String, ymd As String, jrAuto As Long, Optional flag As Boolean = False) As String
            Dim table = "jr" & Left(ymd, 6)
            Return JrData.Find(WSREC.MisDir & saup, table, $"SELECT jr_jinchal FROM `{table}` WHERE jr_auto = @jrAuto", New With {jrAuto}).Jinchal
        End Function
    End Class

    Public Class clsKicho
        ''' <summary>The doctor's signature image valid on ymd (table doctorsign in cs2002), or Nothing.</summary>
        Public Shared Function getDoctorSign(code As String, ymd As String) As Image
            Dim b = DpQueryFirst(Of Byte())(myCon, "SELECT ds_sign FROM doctorsign WHERE ds_code = @code AND ds_ymd <= @ymd ORDER BY ds_ymd DESC",
                                            New With {code, ymd}, "cs2002")
            Return If(b Is Nothing, Nothing, Image.FromStream(New MemoryStream(b)))
        End Function
    End Class

    ''' <summary>The clinic program's saved defaults (table baselist).</summary>
    Public Class BaseListData
        Public Class 연동관련
            Public Shared Property 건보첩약탕전구분 As String
                Get
                    Return Load("건보첩약탕전구분")
                End Get
                Set(value As String)
                    Save("건보첩약탕전구분", value)
                End Set
            End Property

            Public Shared Property 건보첩약사용기간 As Integer
                Get
                    Return CInt(Val(Load("건보첩약사용기간")))
                End Get
                Set(value As Integer)
                    Save("건보첩약사용기간", value)
                End Set
            End Property
        End Class

        Private Shared Function Load(name As String) As String
            Return If(DpQueryFirst(Of String)(myCon, "SELECT bl_value FROM baselist WHERE bl_name = @name", New With {name}, WSREC.DBDir), "")
        End Function

        Private Shared Sub Save(name As String, value As String)
            DpExecute(myCon, "REPLACE INTO baselist (bl_name, bl_value) VALUES (@name, @value)", New With {name, value}, WSREC.DBDir)
        End Sub
    End Class
End Namespace
