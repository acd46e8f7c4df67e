' Hosts a search filter for herbal prescriptions: category, disease and code-or-name combos plus a
' text box, raising Searched with a filled HerbsPresSearchDTO. Changing category or disease, or
' pressing Enter in the text box, triggers a search. Disease lists are cached per category. The
' isLoaded flag keeps handlers quiet while combos are filled or rebuilt. The host sets Ymd, which
' is copied into each search.
Imports System.Collections.Generic
Imports pelnodexModels
Imports pelnodexModCommon
Imports DevExpressLib.ComboBoxEditL.Extensions
Imports DevExpress.XtraEditors

Public Class herbsPresSearchControl

    Public Event Searched(search As HerbsPresSearchDTO)

    '연도월일
    Public Ymd As String

    Private ReadOnly Property Category As String
        Get
            Return cmbCategory.GetValue
        End Get
    End Property


    ''' <summary>
    ''' Stays False until the constructor finishes, and again during each disease-list rebuild, so
    ''' programmatic selection changes raise no search.
    ''' </summary>
    Private isLoaded As Boolean

    ''' <summary>
    ''' Cache keyed by category, so the repository is asked for each category's diseases at most
    ''' once.
    ''' </summary>
    Private ReadOnly diseaseDict As New Dictionary(Of String, List(Of String))


    Private Sub AddComboBoxOfCategories()

        Dim categories = HerbsPresRepository.GetCategories

        AddComboBoxItems(cmbCategory, categories)

        cmbCategory.SelectedIndex = 0

    End Sub


    Private Sub AddComboEditOfSearch()

        cmbSearch.AddItem("코드")
        cmbSearch.AddItem("명칭")

        cmbSearch.SetValue("명칭")

    End Sub


    Public Sub New()


        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' In the designer, return before any repository calls.
        If ComponentModel.LicenseManager.UsageMode = ComponentModel.LicenseUsageMode.Designtime Then Return
        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        AddComboBoxOfCategories()
        AddComboBoxOfDisease()
        AddComboEditOfSearch()

        isLoaded = True

    End Sub


    Private Sub cmbCategory_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCategory.SelectedIndexChanged
        If Not isLoaded Then Return

        AddComboBoxOfDisease()

        ' AddComboBoxOfDisease turns isLoaded off while it runs, so only this call searches.
        Search()

    End Sub

    Private Sub cmbDisease_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDisease.SelectedIndexChanged
        If Not isLoaded Then Return

        Search()

    End Sub


    Private Sub txtCode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCode.KeyDown

        If e.KeyCode <> Keys.Enter Then Return

        Search()

    End Sub


    Private Function GetDiseases() As List(Of String)

        Dim diseases As List(Of String) = Nothing

        ' On the first visit to a category the list is fetched and stored; later visits reuse the
        ' stored list.
        If Not diseaseDict.TryGetValue(Category, diseases) Then

            diseases = HerbsPresRepository.GetDiseases(Category)

            diseaseDict.Add(Category, diseases)

        End If

        Return diseases

    End Function


    Private Sub AddComboBoxItems(cmb As ComboBoxEdit, items As List(Of String))

        ' A leading entry with an empty value goes first, so index 0 is always that entry.
        cmb.AddItem(value:="", caption:="▒ 전체 ▒")

        items.ForEach(Sub(x) cmb.AddItem(x))

    End Sub


    Private Sub AddComboBoxOfDisease()

        isLoaded = False


        ' The prior disease is reselected after the rebuild; with none set, index 0 is selected.
        Dim value = cmbDisease.GetValue

        cmbDisease.Properties.Items.Clear()
        cmbDisease.EditValue = Nothing

        Dim diseases = GetDiseases()

        AddComboBoxItems(cmbDisease, diseases)

        If value IsNot Nothing Then
            cmbDisease.SetValue(value)
        Else
            cmbDisease.SelectedIndex = 0
        End If

        isLoaded = True

    End Sub


    Private Sub Search()

        Dim search As New HerbsPresSearchDTO

        search.Category = cmbCategory.GetValue
        search.Disease = cmbDisease.GetValue

        Dim getCode = Function() Me.txtCode.Text?.Trim


        ' Only the "코드" option fills Code; any other choice fills Name.
        If cmbSearch.GetValue = "코드" Then

            search.Code = getCode()

        Else

            search.Name = getCode()

        End If

        search.Ymd = Ymd

        RaiseEvent Searched(search)

    End Sub


End Class
