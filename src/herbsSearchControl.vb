' A search bar control that turns a chosen search kind, free text and a site selection into a
' HerbsSearchDTO and raises Searched with it. Outside the designer, the constructor fills the kind
' combo and the site lookup before any search can run. Searched fires when Enter is pressed in the
' text box, when the site changes, or when a caller invokes RaiseSearch, for example after
' SetSearch has preset the kind and text.
Imports DevExpress.XtraEditors

Public Class herbsSearchControl
    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        If System.ComponentModel.LicenseManager.UsageMode <> System.ComponentModel.LicenseUsageMode.Designtime Then
            Call AddComboEditOfSearch()
            Call AddLookupEditOfSite()
            Call pelnodexModComSpread.modComSpread.SpreadSetCursor(Me)
        End If
    End Sub

    Private Sub AddComboEditOfSearch()
        For Each kind In [Enum].GetValues(GetType(HerbsSearchKind))
            Me.cmbSearch.Properties.Items.Add(kind)
        Next

        ' 명칭 is the default kind, so a new control searches by name.
        Me.cmbSearch.EditValue = HerbsSearchKind.명칭

    End Sub

    Private Sub AddLookupEditOfSite()
        ' Each site row needs Code and Name properties, because the columns and ValueMember bind
        ' to those names.
        Dim sites = HerbsMedBasisRepository.GetSites()
        Me.luEditSiteBase.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "코드", 120))
        Me.luEditSiteBase.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "명칭", 500))
        Me.luEditSiteBase.Properties.ValueMember = "Code"
        Me.luEditSiteBase.Properties.DataSource = sites
    End Sub

#Region "Searched Event"
    Public Delegate Sub SearchedEventHandler(ByVal search As HerbsSearchDTO)
    Public Event Searched As SearchedEventHandler


    ''' <summary>
    ''' 검색 컨트롤에서 Data 조회를 시킬 때 콜하는 프로시져입니다.
    ''' </summary>
    Public Sub SetSearch(kind As HerbsSearchKind, text As String)
        ' Only sets the values; no search runs until RaiseSearch, Enter or a site change.
        cmbSearch.EditValue = kind
        txtSearch.Text = text


    End Sub

    Public Sub RaiseSearch()
        RaiseEvent Searched(GetSearchDTO)
    End Sub

    Private Function GetSearchDTO() As HerbsSearchDTO
        Dim search As New HerbsSearchDTO

        ' Only one of YCode, Sungbun or Name is filled, and any kind other than 코드 or 성분코드 goes to
        ' Name. For example, kind 코드 with text " A1 " gives YCode "A1".
        Dim text = Me.txtSearch.Text.Trim()
        Select Case Me.cmbSearch.EditValue
            Case HerbsSearchKind.코드
                search.YCode = text
            Case HerbsSearchKind.성분코드
                search.Sungbun = text
            Case Else
                search.Name = text
        End Select

        ' Holds the selected site's Code, since ValueMember is Code.
        search.Site = Me.luEditSiteBase.EditValue

        Return search
    End Function

    Private Sub luEditSiteBase_EditValueChanged(sender As Object, e As EventArgs) Handles luEditSiteBase.EditValueChanged
        ' A new site searches at once with the current kind and text.
        RaiseEvent Searched(GetSearchDTO())
    End Sub

    Private Sub txtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            RaiseEvent Searched(GetSearchDTO())
        End If
    End Sub

    Private Sub txtSearch_Enter(sender As Object, e As EventArgs) Handles txtSearch.Enter
        ' Each time the box gets focus, name searches switch to Korean input and the other kinds
        ' to Latin input.
        If Me.cmbSearch.EditValue = HerbsSearchKind.명칭 Then
            Me.txtSearch.ImeMode = Windows.Forms.ImeMode.Hangul
        Else
            Me.txtSearch.ImeMode = Windows.Forms.ImeMode.Alpha
        End If
    End Sub


#End Region

End Class
