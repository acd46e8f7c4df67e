Imports System.Reflection

Namespace Global.pelnodexModCommon
    ''' <summary>How a line edited on screen is to be written.</summary>
    Public Enum DataState
        None
        Insert
        Update
        Delete
    End Enum

    ''' <summary>
    ''' A row of a herbs table. Its public fields are the stored columns, each named Prefix and the
    ''' field's name in lower case (hc_ycode for YCode); properties are not stored.
    ''' </summary>
    Public MustInherit Class HerbsModelBase
        Friend ReadOnly Table, Prefix As String

        Protected Sub New(table As String, prefix As String)
            Me.Table = table
            Me.Prefix = prefix
        End Sub

        Friend Function Fields() As FieldInfo()
            Return Me.GetType().GetFields(BindingFlags.Public Or BindingFlags.Instance)
        End Function

        ''' <summary>Fills the fields from the record's columns of this model's prefix; NULL leaves a field as it is.</summary>
        Friend Sub Load(rd As IDataRecord)
            For i = 0 To rd.FieldCount - 1
                Dim col = rd.GetName(i)
                If Not col.StartsWith(Prefix, StringComparison.OrdinalIgnoreCase) OrElse rd.IsDBNull(i) Then Continue For
                Dim f = Me.GetType().GetField(col.Substring(Prefix.Length), BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase)
                If f IsNot Nothing Then f.SetValue(Me, Convert.ChangeType(rd(i), f.FieldType))
            Next
        End Sub

        ''' <summary>True when every stored field but Auto holds the same value (Nothing equals "").</summary>
        Public Function IsEquals(other As HerbsModelBase) As Boolean
            Return SameAs(other, "Auto")
        End Function

        Friend Function SameAs(other As HerbsModelBase, ParamArray skip() As String) As Boolean
            Return Fields.All(Function(f) skip.Contains(f.Name) OrElse Equals(If(f.GetValue(Me), ""), If(f.GetValue(other), "")))
        End Function
    End Class

    ''' <summary>A prescription (herbsrx) and its herb lines.</summary>
    Public Class HerbsRxModel
        Inherits HerbsModelBase
        Public Auto, Jrauto, Jyauto As Long
        Public Saup, Chart, Ymd As String
        Public Num As Integer
        Public Code, Name, Gubun, Yuhyung, Weibgu, Sim, Gu As String
        Public Pack, Chongto, Packs As Integer
        Public Packcc As Decimal
        Public useDay As Integer
        Public Yongbup, yongbupName As String
        Public Kumak As Double
        Public Yoyangkiho, Gongsang, Jongbl, Acceptno, Skgubun, Skcode As String
        Public Pr_doctype, Pr_meonheo, Pr_name, Pub_code, Pub_name, Pub_yoyangkiho, Etc1, Etc2 As String
        Public Send, Senduser, Senddate, Print, PrintUser, PrintDate, Chk, Check As String

        Property Rxls As New List(Of HerbsRxlModel)
        Property DataState As DataState
        ''' <summary>The parts of Yongbup (usage, time, hour, minute), which holds them tab-separated.</summary>
        Property yUsage As String
        Property yAnytime As String
        Property yHour As Integer
        Property yMinute As Integer

        Sub New()
            MyBase.New("herbsrx", "rx_")
        End Sub
    End Class

    ''' <summary>A herb line of a prescription (herbsrxl).</summary>
    Public Class HerbsRxlModel
        Inherits HerbsModelBase
        Public Auto, Rxauto As Long
        Public Code, Sungbun, Gagam, Origin As String
        Public Amount, Danga, Kumak As Double
        Public Dup As Integer

        Property DataState As DataState

        Sub New()
            MyBase.New("herbsrxl", "rxl_")
        End Sub

        ''' <summary>Same line content: the keys Auto and Rxauto are not compared.</summary>
        Public Shared Operator =(a As HerbsRxlModel, b As HerbsRxlModel) As Boolean
            Return a.SameAs(b, "Auto", "Rxauto")
        End Operator

        Public Shared Operator <>(a As HerbsRxlModel, b As HerbsRxlModel) As Boolean
            Return Not a = b
        End Operator
    End Class

    ''' <summary>A user prescription code (herbscd); YCode is the base prescription's code.</summary>
    Public Class HerbsCdModel
        Inherits HerbsModelBase
        Public Code, YCode, Name, Category, Disease, subjectCode, subjectName As String
        Public Pack, Packs As Integer
        Public Packcc As Decimal
        Public Chongto As Integer
        Public Jungji As String

        Sub New()
            MyBase.New("herbscd", "hc_")
        End Sub

        Sub New(rd As IDataRecord)
            Me.New()
            Load(rd)
        End Sub
    End Class

    ''' <summary>A herb line of a user prescription code (herbscdl).</summary>
    Public Class HerbsCdlModel
        Inherits HerbsModelBase
        Public Auto As Long
        Public HcCode, YCode, Sungbun, Gagam As String
        Public Amount As Double
        Public Dup As Integer

        Sub New()
            MyBase.New("herbscdl", "hcl_")
        End Sub
    End Class

    ''' <summary>A price period of a herb (herbscalc): Danga per gram from Symd to Eymd.</summary>
    Public Class HerbsCalcModel
        Inherits HerbsModelBase
        Public YCode, Symd, Eymd As String
        Public Danga As Double

        Sub New()
            MyBase.New("herbscalc", "hc_")
        End Sub
    End Class

    ''' <summary>A herb purchase (herbsin): Amount grams for Kumak won.</summary>
    Public Class HerbsInModel
        Inherits HerbsModelBase
        Public Auto As Long
        Public Ymd, Ycode As String
        Public Amount, Kumak As Double
        Public Out As String

        Sub New()
            MyBase.New("herbsin", "hi_")
        End Sub
    End Class

    ''' <summary>A decoction room (herbsroom), keyed by Gubun and Code; Def "1" marks the default room.</summary>
    Public Class HerbsRoomModel
        Inherits HerbsModelBase
        Public Gubun, Code, Num, Pr_doctype, Pr_meonheo, Pr_name As String
        Public Pub_yoyangkiho, Pub_name, Pub_tel, Pub_location, Def As String

        Sub New()
            MyBase.New("herbsroom", "hr_")
        End Sub
    End Class

    ''' <summary>A herb product of the insurer's list (herbsmedbasis), valid from Symd to Eymd.</summary>
    Public Class HerbsMedBasisModel
        Inherits HerbsModelBase
        Public Ycode, Name, Medname, Site, Sitename, Sungbun, Danwi, Symd, Eymd As String
        Public Content As Decimal

        Sub New()
            MyBase.New("herbsmedbasis", "hmb_")
        End Sub

        Sub New(rd As IDataRecord)
            Me.New()
            Load(rd)
        End Sub
    End Class

    ''' <summary>A base prescription (herbspress): Danga per two doses, Kumak the upper amount.</summary>
    Public Class HerbsPresModel
        Inherits HerbsModelBase
        Public Code, Name, Category, Disease, subjectCode, subjectName, Symd, Eymd, Gu As String
        Public Danga, Kumak As Double

        Sub New()
            MyBase.New("herbspress", "hp_")
        End Sub

        Sub New(rd As IDataRecord)
            Me.New()
            Load(rd)
        End Sub
    End Class

    ''' <summary>An ingredient of a base prescription's subject (herbspresdetail).</summary>
    Public Class HerbsPresDetailModel
        Inherits HerbsModelBase
        Public Sungbun, Sungbunname As String
        Public Quantity As Double

        Sub New()
            MyBase.New("herbspresdetail", "hpd_")
        End Sub
    End Class
End Namespace
