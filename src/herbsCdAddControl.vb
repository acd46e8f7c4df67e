' Edits one herbal prescription record, a header plus its ingredient rows, in a form built around
' a spread grid. The header and the grid are filled from one of three sources: an Rx model, a Pres
' model (used when no stored Cd record has its YCode), or a stored Cd record found by code. Every
' row is written through HerbsToSpread, and rows loaded from storage keep their stored
' HerbsCdlModel in the Tag of column 0. _pHc and the read-only state of the code box record
' whether the form holds a stored record. TryGetDatasForSaving rebuilds models from the controls,
' compares them with the tags and _pHc, validates them, and then fills the saving model.
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports pelnodexModCommon.ConvertHerbsUtils

Imports pelnodexModComSpread
Imports pelnodexModComSpread.modComSpread
Imports FarPoint.Win.Spread

Public Class herbsCdAddControl
#Region "Spread Common"
    ''' <summary>
    ''' All grid reads and writes go through the first sheet of sprHerbs.
    ''' </summary>
    Private ReadOnly Property Sv As SheetView
        Get
            Return Me.sprHerbs.Sheets(0)
        End Get
    End Property

    Private Function GagamToText(gagam As String) As String
        ' Puts the code letter before its converted text, so "L" becomes "L " plus that text;
        ' GetHcl takes the first character to recover the code.
        Return $"{gagam} {pelnodexModCommon.ConvertHerbsUtils.GagamToText(gagam)}"
    End Function

    ''' <summary>
    ''' Builds a row model from what the grid shows, so edited cells are what gets saved; Dup is the
    ''' one-based row position (row 0 gives 1). CDbl throws if the amount cell is empty or not
    ''' numeric. Auto is left unset here, and the caller copies it.
    ''' </summary>
    Private Function GetHcl(row As Integer) As HerbsCdlModel
        Return New HerbsCdlModel With {
            .HcCode = Code,
            .YCode = Trim(CellX(Sv, row, "약재코드").Value),
            .Sungbun = Trim(CellX(Sv, row, "성분코드").Value),
            .Gagam = Strings.Left(CellX(Sv, row, "가감").Value, 1),
            .Amount = CDbl(Trim(CellX(Sv, row, "용량").Value)),
            .Dup = row + 1
        }
    End Function

#End Region

    ''' <summary>
    ''' Assigned by SetView; LoadDataFromCode reads it without a null check, so SetView must run
    ''' first.
    ''' </summary>
    Private _view As IHerbsCd
    ''' <summary>
    ''' 읽기전용 변경. (true:읽기전용, false:입력가능)
    ''' </summary>
    ''' <param name="isReadOnly"></param>
    Private Sub SetReadOnlyCode(isReadOnly As Boolean)
        ' A read-only code box marks a record loaded from storage; ValidHcToSave uses this state
        ' to reject an existing code that was typed in for a new record.
        txtCode.ReadOnly = isReadOnly
    End Sub

    Private Sub LoadCommonData(category As String, disease As String, code As String, name As String, subjectCode As String, subjectName As String)
        txtCategory.Text = category
        txtDisease.Text = disease
        txtYCode.Text = code
        txtName.Text = name
        ' Code and name are joined with one space; TryGetDatasForSaving splits them again at a
        ' fixed five-character boundary.
        txtSubjectCode.Text = subjectCode & " " & subjectName
    End Sub

    Private Sub LoadCommonPackInfo(pack As Integer, packCc As Decimal, chongto As Integer, packs As Integer)
        packInfo.Pack = pack
        packInfo.PackCc = packCc
        packInfo.Chongto = chongto
        packInfo.Packs = packs
    End Sub

    Private Sub LoadDataFromRx(rx As HerbsRxModel)
        Dim hp = HerbsPresRepository.GetModel(rx.Code)
        LoadCommonData(hp.Category, hp.Disease, hp.Code, hp.Name, hp.subjectCode, hp.subjectName)
        LoadCommonPackInfo(rx.Pack, rx.Packcc, rx.Chongto, rx.Packs)

        ' Setting the count to zero first discards the old rows, together with their tags, locks
        ' and colors.
        Sv.RowCount = 0
        Sv.RowCount = rx.Rxls.Count

        Dim row = 0
        For Each item In rx.Rxls
            ' Rx rows pass no name, so HerbsToSpread shows the sungbun name.
            HerbsToSpread(row, item.Code, "", item.Amount, item.Gagam, item.Sungbun)
            row += 1
        Next
    End Sub

    Private Sub LoadDataFromHp(hp As HerbsPresModel)
        LoadCommonData(hp.Category, hp.Disease, hp.Code, hp.Name, hp.subjectCode, hp.subjectName)

        ' Detail rows are fetched by subject code for today's date, formatted as yyyyMMdd.
        Dim hpds = HerbsPresDetailRepository.GetListFromCode(hp.subjectCode, System.DateTime.Now.ToString("yyyyMMdd"))

        Sv.RowCount = 0
        Sv.RowCount = hpds.Count

        Dim row = 0
        For Each hpd As HerbsPresDetailModel In hpds
            ' These rows have no herb code and gagam "L", so they are locked, ignore Delete and
            ' keep their add button enabled.
            HerbsToSpread(row, "", hpd.Sungbunname, hpd.Quantity, "L", hpd.Sungbun)
            row += 1
        Next
    End Sub

    ''' <summary>
    ''' 데이터합성 로드
    ''' </summary>
    ''' <param name="hc"></param>
    Private Sub LoadDataFromHc(hc As HerbsCdModel)
        txtCode.Text = hc.Code
        ' An empty Jungji leaves the date editor empty; any other value is parsed by getDate.
        dteJungji.EditValue = If(hc.Jungji <> "", CObj(getDate(hc.Jungji, Nothing)), Nothing)
        LoadCommonData(hc.Category, hc.Disease, hc.YCode, hc.Name, hc.subjectCode, hc.subjectName)
        LoadCommonPackInfo(hc.Pack, hc.Packcc, hc.Chongto, hc.Packs)

        Dim hcls = HerbsCdlRepository.GetList(hc.Code)
        Sv.RowCount = 0
        Sv.RowCount = hcls.Count

        Dim row = 0
        For Each hcl As HerbsCdlModel In hcls
            ' The Tag marks the row as stored: Delete hides such rows instead of removing them,
            ' and saving compares each row against its tag.
            CellX(Sv, row, 0).Tag = hcl
            HerbsToSpread(row, hcl.YCode, "", hcl.Amount, hcl.Gagam, hcl.Sungbun)
            row += 1
        Next

        ' The loaded header is kept so a save can tell whether it changed; the code is then
        ' locked.
        _pHc = hc
        SetReadOnlyCode(True)
    End Sub

    ''' <summary>
    ''' 하나의 처방을 저장하기위한 검증
    ''' </summary>
    ''' <param name="hc"></param>
    ''' <returns></returns>
    Private Function ValidHcToSave(hc As HerbsCdModel) As Boolean
        Dim hc2 = HerbsCdRepository.GetDataFromCode(hc.Code)
        Dim hasHc2 = hc2 IsNot Nothing

        If hc.Code = "" Then
            Msg("코드를 입력하세요.!!")
            Return False
        End If

        If hasHc2 Then
            ' Fails only if the lookup returns a record whose code differs from the entered code.
            If hc.Code <> hc2.Code Then
                Msg($"`{hc.Code}`코드는 이미 저장되어있는 코드입니다.")
                Return False
            End If

            ' An existing record together with an editable code box means a new prescription is
            ' reusing a taken code; loaded records pass because their box is read-only.
            If txtCode.ReadOnly = False Then
                Msg("이미 존재하는 약수가 코드입니다.!! 다른 코드를 사용해주세요.!!")
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' 한 처방의 하위처방들 저장을 위한 검증
    ''' </summary>
    ''' <param name="hcls"></param>
    ''' <param name="changedHcls"></param>
    ''' <param name="removedHcls"></param>
    ''' <returns></returns>
    Private Function ValidHclsToSave(hcls As List(Of HerbsCdlModel), changedHcls As List(Of HerbsCdlModel), removedHcls As List(Of HerbsCdlModel)) As Boolean
        ' Any row with a blank herb code triggers a yes/no prompt, and No cancels the save; the
        ' changed and removed lists are not checked.
        If hcls.Exists(Function(x) String.IsNullOrWhiteSpace(x.YCode)) Then
            If MsgBox("등록되지 않은 코드가 존재합니다.!!" & vbCrLf &
                "그래도, 계속하시겠습니까?", vbYesNo, "예 시 상 사 (주)") = vbNo Then Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' 새로운 약재를 포함한 경우
    ''' </summary>
    ''' <param name="hmb"></param>
    Private Sub AddNewHerbs(hmb As HerbsMedBasisModel)
        ' A product picked from the name search is appended with amount 0 and gagam "M".
        Dim hcl As New HerbsCdlModel With {
            .YCode = hmb.Ycode,
            .Amount = 0,
            .Sungbun = hmb.Sungbun,
            .Gagam = "M"
        }
        AddNewHerbs(hcl)
    End Sub

    ''' <summary>
    ''' 새로운 약재를 포함한 경우
    ''' </summary>
    ''' <param name="hcl"></param>
    Private Sub AddNewHerbs(hcl As HerbsCdlModel)
        ' The new row's index is the old count (3 rows give index 3); the caret then moves to the
        ' amount column.
        Dim newRowsIndex = Sv.RowCount
        With Sv
            .RowCount += 1
        End With

        HerbsToSpread(newRowsIndex, hcl.YCode, "", hcl.Amount, hcl.Gagam, hcl.Sungbun)
        Sv.SetActiveCell(newRowsIndex, Sv.Columns("용량").Index)
    End Sub

    ''' <summary>
    ''' 화면 그리드에 하나의 약재를 출력합니다.
    ''' </summary>
    ''' <param name="row"></param>
    ''' <param name="yCode"></param>
    ''' <param name="name"></param>
    ''' <param name="amount"></param>
    ''' <param name="gagam"></param>
    ''' <param name="sungbun"></param>
    Private Sub HerbsToSpread(row As Integer, yCode As String, name As String, amount As Double, gagam As String, sungbun As String)
        Dim names = HerbsMedBasisRepository.GetNames(yCode)
        Dim sungbunName = HerbsMedRepository.GetSungbunName(sungbun)

        CellX(Sv, row, "약재코드").Value = yCode
        CellX(Sv, row, "본초명").Value = names.Item2
        ' An empty name falls back to the name looked up from the sungbun code.
        CellX(Sv, row, "약재명칭").Value = If(name = "", sungbunName, name)
        CellX(Sv, row, "용량").Value = amount
        CellX(Sv, row, "가감").Value = GagamToText(gagam)
        CellX(Sv, row, "성분코드").Value = sungbun

        ' The gagam code sets the row style: "L" and "O" lock the row, and "N", "P", "M" and "O"
        ' color it. Any other code leaves the row unchanged.
        Select Case gagam
            Case "L" : Sv.Rows(row).Locked = True
            Case "N" : Sv.Rows(row).BackColor = Color.FromArgb(200, 255, 200)
            Case "P" : Sv.Rows(row).BackColor = Color.FromArgb(255, 200, 200)
            Case "M" : Sv.Rows(row).BackColor = Color.FromArgb(175, 255, 175)
            Case "O"
                Sv.Rows(row).Locked = True
                Sv.Rows(row).BackColor = Color.FromArgb(255, 175, 175)
        End Select

        ' The add button cell is usable only on "L" rows.
        CellX(Sv, row, "addButton").Locked = gagam <> "L"
    End Sub
#Region "Event"
    Private Sub dteJungji_Properties_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles dteJungji.Properties.ButtonClick
        If e.Button.Caption = "Clear" Then
            dteJungji.EditValue = Nothing
        End If
    End Sub
    Private Sub txtCode_Leave(sender As Object, e As EventArgs) Handles txtCode.Leave
        ' Reassigning through Code trims whitespace when focus leaves the box.
        txtCode.Text = Code
    End Sub
    Private Sub sprHerbs_ButtonClicked(sender As Object, e As EditorNotifyEventArgs) Handles sprHerbs.ButtonClicked
        Dim sungbunCode = Trim(CellX(Sv, e.Row, "성분코드").Value)
        SearchUtils.Search(HerbsSearchKind.성분코드, sungbunCode,
            Sub(ByVal hmb As HerbsMedBasisModel)
                ' The herb may be swapped only for one with the same sungbun code, with the single
                ' product code listed here as the exception.
                If sungbunCode <> hmb.Sungbun AndAlso Trim(hmb.Ycode) <> "699917070" Then
                    Msg("성분코드가 다른 경우 변경할 수 없습니다.!!")
                    Return
                End If

                ' Amount, gagam and sungbun are taken from the current row, so only the herb code
                ' changes.
                Dim hcl = GetHcl(e.Row)
                HerbsToSpread(e.Row, hmb.Ycode, "", hcl.Amount, hcl.Gagam, hcl.Sungbun)
                Sv.SetActiveCell(e.Row, Sv.Columns("용량").Index)
            End Sub)
    End Sub
    Private Sub txtCode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCode.KeyDown
        If e.KeyCode = Keys.Enter Then
            LoadDataFromCode(txtCode.Text)
        End If
    End Sub

    Private Sub sprHerbs_KeyDown(sender As Object, e As KeyEventArgs) Handles sprHerbs.KeyDown
        ' "L" rows are kept. Untagged rows are deleted outright, while stored rows are hidden so
        ' that saving lists them in removedHcls.
        If e.KeyCode = Keys.Delete AndAlso Sv.RowCount <> 0 Then
            Dim row = Sv.ActiveRowIndex
            Dim hcl = GetHcl(row)
            If hcl.Gagam = "L" Then Exit Sub
            If CType(CellX(Sv, row, 0).Tag, HerbsCdlModel) Is Nothing Then
                Sv.RemoveRows(row, 1)
            Else
                Sv.Rows(row).Visible = False
                Sv.MoveNextRow()
            End If
        End If
    End Sub

    Private Sub sprHerbs_CellClick(sender As Object, e As CellClickEventArgs) Handles sprHerbs.CellClick
        If Sv.RowCount = 0 Then Exit Sub
        ' A right click first activates the clicked cell, so the popup's actions apply to that
        ' row.
        If e.Button = MouseButtons.Right Then
            Sv.SetActiveCell(e.Row, e.Column)
            popGagam.ShowPopup(Cursor.Position)
        End If
    End Sub

    Private Sub BarManager1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarManager1.ItemClick
        If Sv.RowCount = 0 Then Exit Sub
        Dim categoryName = e.Item.Category.Name
        Dim name = e.Item.Name

        If categoryName <> "가감" Then Exit Sub

        ' This item opens the name search and appends the chosen product through the
        ' HerbsMedBasisModel overload.
        If name = bBtn가제품.Name Then
            SearchUtils.Search(HerbsSearchKind.명칭, "", AddressOf AddNewHerbs)
            Exit Sub
        End If

        ' The remaining actions append an untagged copy of the active row rather than changing it.
        ' Add-amount gives "N" with amount 0, reduce-amount gives "P" with amount 0, and
        ' reduce-product gives "O" with the amount kept. Any other item appends an unchanged copy.
        Dim hcl = GetHcl(Sv.ActiveRowIndex)
        If hcl.YCode = "" Then
            Msg("등록되지 않은 코드입니다.!!")
            Exit Sub
        End If

        Select Case name
            Case bBtn가용량.Name
                hcl.Gagam = "N"
                hcl.Amount = 0
            Case bBtn감용량.Name
                hcl.Gagam = "P"
                hcl.Amount = 0
            Case bBtn감제품.Name
                hcl.Gagam = "O"
        End Select

        AddNewHerbs(hcl)
    End Sub
#End Region

    Public Sub New()
        Me.InitializeComponent()

        SpreadSetCursor(Me)
    End Sub
    ''' <summary>
    ''' The code is always the trimmed text of the code box, and Nothing stays Nothing.
    ''' </summary>
    Public Property Code As String
        Get
            Return txtCode.Text?.Trim
        End Get
        Set(value As String)
            txtCode.Text = value?.Trim
        End Set
    End Property
    Public Sub SetView(view As IHerbsCd)
        _view = view
    End Sub

    ''' <summary>
    ''' 모든 정보 초기화
    ''' </summary>
    ''' <param name="exceptCode"></param>
    ''' <param name="exceptList"></param>
    Public Sub Clear(Optional exceptCode As Boolean = False, Optional exceptList As Boolean = True)
        ' By default the code and the rows are kept: Clear(True) keeps the code, and Clear(False)
        ' wipes it but still keeps the rows. Dropping _pHc and unlocking the code makes the next
        ' save count as new.
        If Not exceptCode Then txtCode.Text = Nothing
        txtCategory.Text = Nothing
        txtDisease.Text = Nothing
        txtYCode.Text = Nothing
        txtName.Text = Nothing
        txtSubjectCode.Text = Nothing
        dteJungji.EditValue = Nothing

        packInfo.Clear()

        _pHc = Nothing
        SetReadOnlyCode(False)
        If Not exceptList Then Sv.RowCount = 0
    End Sub

    ''' <summary>
    ''' code로 데이터를 로드합니다.
    ''' </summary>
    ''' <param name="code"></param>
    Public Sub LoadDataFromCode(code As String)
        Me.Code = code
        Dim hc = HerbsCdRepository.GetDataFromCode(Me.Code)

        ' On this tab the code is only checked: a code already taken is blanked with a message,
        ' and nothing is loaded.
        If _view.SelectedTabKind = HerbsCdSelectedTabKind.기준처방 Then
            If hc IsNot Nothing Then
                Msg("이미 등록되어 있는 코드입니다.!!")
                Me.Code = Nothing
            End If
            Return
        End If

        '-- 처방을 로드했을 때
        If hc IsNot Nothing Then
            LoadDataFromHc(hc)
            Return
        End If

        ' For an unknown code the header is cleared, but the typed code and the grid rows stay.
        Clear(True)
    End Sub

    ''' <summary>
    ''' 가장 처음에 모든 화면 초기화후에 데이터만 로드
    ''' </summary>
    ''' <param name="rx"></param>
    Public Sub LoadData(rx As HerbsRxModel)
        ' Clears the code but keeps the rows, which LoadDataFromRx then replaces.
        Clear(False)
        LoadDataFromRx(rx)
    End Sub

    ''' <summary>
    ''' 가장 처음에 모든 화면 초기화후에 데이터만 로드
    ''' </summary>
    ''' <param name="hp"></param>
    Public Sub LoadData(hp As HerbsPresModel)
        ' The default Clear keeps the code; a stored record whose YCode equals the Pres code takes
        ' priority over the Pres details.
        Clear()

        Dim hc = HerbsCdRepository.GetDataFromYCode(hp.Code)
        If hc Is Nothing Then
            LoadDataFromHp(hp)
            Return
        End If

        LoadDataFromHc(hc)
    End Sub

    ''' <summary>
    ''' 처방 저장을 위한 값
    ''' </summary>
    ''' <param name="saveModel"></param>
    ''' <returns></returns>
    Public Function TryGetDatasForSaving(ByRef saveModel As HerbsCdSavingModel) As Boolean
        ' Reverses LoadCommonData's join: "ABCDE Name" gives "ABCDE" and "Name".
        Dim subjectCode = Strings.Left(txtSubjectCode.Text, 5)
        Dim subjectName = Trim(Mid(txtSubjectCode.Text, 6))

        Dim hc As New HerbsCdModel With {
            .Code = Me.Code,
            .YCode = txtYCode.Text?.Trim,
            .Name = txtName.Text?.Trim,
            .Pack = packInfo.Pack,
            .Packs = packInfo.Packs,
            .Packcc = packInfo.PackCc,
            .Category = txtCategory.Text?.Trim,
            .subjectCode = subjectCode,
            .subjectName = subjectName,
            .Disease = txtDisease.Text?.Trim,
            .Chongto = packInfo.Chongto,
            .Jungji = dteJungji.Text?.Replace("-", "")?.Trim
        }

        Dim hcls = New List(Of HerbsCdlModel)
        Dim changedHcls = New List(Of HerbsCdlModel)
        Dim removedHcls = New List(Of HerbsCdlModel)
        ' Every row, hidden or not, goes into hcls. A row counts as changed when it has no tag or
        ' differs from its tag, hidden rows also go into removedHcls, and Auto comes from the tag
        ' (0 for new rows).
        For row As Integer = 0 To Sv.RowCount - 1
            Dim hcl As HerbsCdlModel = Sv.Cells(row, 0).Tag
            Dim newHcl = GetHcl(row)
            newHcl.Auto = If(hcl?.Auto, 0)

            If hcl Is Nothing OrElse Not hcl.IsEquals(newHcl) Then
                changedHcls.Add(newHcl)
            End If
            If Not Sv.Rows(row).Visible Then
                removedHcls.Add(newHcl)
            End If
            hcls.Add(newHcl)
        Next

        ' Validation runs after the models are built; on failure saveModel is left untouched and
        ' False is returned.
        If Not ValidHcToSave(hc) Then Return False
        If Not ValidHclsToSave(hcls, changedHcls, removedHcls) Then Return False

        saveModel = New HerbsCdSavingModel With {
            .Hc = hc,
            .HcChanged = _pHc Is Nothing OrElse Not _pHc.IsEquals(hc),
            .Hcls = hcls,
            .ChangedHcls = changedHcls,
            .RemovedHcls = removedHcls
        }

        Return True
    End Function

    ''' <summary>
    ''' Header as loaded from storage; Nothing while the record is new.
    ''' </summary>
    Private _pHc As HerbsCdModel
End Class
