''' <summary>
''' A user control that edits packet dosing details: packets per dose, number of days, packet
''' volume, when to take it, timing relative to meals, and an hour and minute. The constructor fills
''' the three combo boxes with fixed choices and defaults after the designer builds the controls.
''' Editing the per-dose count or picking a day count recomputes the total packets, and picking a
''' day count also raises ChongtoChanged. Each property reads or writes one editor, and Clear
''' restores the defaults.
''' </summary>
Public Class packInfoControl
    ' private
    Private Sub SetPacks()
        ' 1일복용 팩수 계산 (1일복용팩수 * 복용일수)
        ' 입력시 총팩수 자동 입력
        sePacks.Value = sePack.Value * Val(cmbChongto.EditValue)
    End Sub
    ''' <summary>
    ''' Offers only 5 or 10 days; the default of 5 matches the one Clear restores.
    ''' </summary>
    Private Sub AddChongtoComboBox()
        cmbChongto.Properties.Items.AddRange(New Object() {5, 10})
        cmbChongto.EditValue = 5
    End Sub

    ''' <summary>
    ''' Keeps the total in step with the per-dose count, using the current day count.
    ''' </summary>
    Private Sub sePack_EditValueChanged(sender As Object, e As EventArgs) Handles sePack.EditValueChanged
        SetPacks()
    End Sub

    ''' <summary>
    ''' For example, a per-dose count of 2 and a choice of 10 gives a total of 20 before listeners
    ''' hear the new day count.
    ''' </summary>
    Private Sub cmbChongto_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbChongto.SelectedIndexChanged
        SetPacks()
        ' Listeners receive the day count as an Integer, converted from the combo's EditValue.
        RaiseEvent ChongtoChanged(cmbChongto.EditValue)
    End Sub

    Private Sub addUsageComboBox()
        With cmbUsage
            .Properties.Items.AddRange(New Object() {"매", "아침", "점심", "저녁", "아침,점심", "아침,저녁", "점심,저녁"})
            .EditValue = "매"
        End With
    End Sub

    Private Sub addyAnyTimeComboBox()
        With cmbAnyTime
            .Properties.Items.AddRange(New Object() {"식후", "식전", "식간"})
            .EditValue = "식후"
        End With
    End Sub

    ' public
    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        AddChongtoComboBox()
        addUsageComboBox()
        addyAnyTimeComboBox()
    End Sub

    Public Event ChongtoChanged(ByVal chongto As Integer)

    Public Property Pack() As Integer
        Get
            Return sePack.Value
        End Get
        Set(ByVal value As Integer)
            sePack.Value = value
        End Set
    End Property

    ''' <summary>
    ''' Writing here sets the total directly, but the next change to the per-dose count or day count
    ''' recomputes and replaces it.
    ''' </summary>
    Public Property Packs() As Integer
        Get
            Return sePacks.Value
        End Get
        Set(ByVal value As Integer)
            sePacks.Value = value
        End Set
    End Property

    Public Property PackCc() As Single
        Get
            Return sePackCc.Value
        End Get
        Set(ByVal value As Single)
            sePackCc.Value = value
        End Set
    End Property

    Public Property Chongto() As Integer
        Get
            Return cmbChongto.EditValue
        End Get
        Set(ByVal value As Integer)
            cmbChongto.EditValue = value
        End Set
    End Property

    Public Property yUsage() As String
        Get
            Return cmbUsage.EditValue
        End Get
        Set(ByVal value As String)
            cmbUsage.EditValue = value
        End Set
    End Property

    Public Property yAnyTime() As String
        Get
            Return cmbAnyTime.EditValue
        End Get
        Set(ByVal value As String)
            cmbAnyTime.EditValue = value
        End Set
    End Property

    Public Property yHour() As Integer
        Get
            Return seHour.Value
        End Get
        Set(ByVal value As Integer)
            seHour.Value = value
        End Set
    End Property

    Public Property yMinute() As Integer
        Get
            Return seMinute.Value
        End Get
        Set(ByVal value As Integer)
            seMinute.Value = value
        End Set
    End Property

    ''' <summary>
    ''' Sets each editor to its default; the hour goes to 0 and the minute to 30.
    ''' </summary>
    Public Sub Clear()
        sePack.Value = 2
        cmbChongto.EditValue = 5
        sePackCc.Value = 0.0
        cmbUsage.EditValue = "매"
        cmbAnyTime.EditValue = "식후"
        seHour.Value = 0.0
        seMinute.Value = 30
    End Sub
End Class
