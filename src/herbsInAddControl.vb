' Keeps a grid of herb receipt rows for one date. Rows loaded from HerbsInRepository keep their
' model in the first cell's Tag as a baseline, while rows added by code or by Insert have no Tag.
' Editing recalculates each row's per-gram price. GetDatas compares each row's cell values with
' its baseline to mark it new, changed or deleted. TryGetDatasForSave and TryGetDatasForDelete
' filter those marks, validate them and hand the models back through ByRef parameters.
Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports FarPoint.Win.Spread

Public Class herbsInAddControl

    Public Event DataSelected(hi As HerbsInModel)
    
    Private ReadOnly Property Sv As SheetView
        Get
            Return spr.Sheets(0)
        End Get
    End Property

    ''' <summary>
    ''' Passes -1 so the line is appended after the last data row.
    ''' </summary>
    Private Overloads Sub AddNewLine(hmb As HerbsMedBasisModel)
        AddNewLine(hmb, -1)
    End Sub

    Private Overloads Sub AddNewLine(hmb As HerbsMedBasisModel, row As Integer)
        ' With -1, the target is the row after the last non-empty data row, so a last data row of
        ' 4 gives row 5; the sheet then grows by 10 if that row is past the end.
        If row = -1 Then row = Sv.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
        If Sv.RowCount <= row Then Sv.RowCount += 10

        CellX(Sv, row, "입고일자").Value = dteYmd.DateTime
        CellX(Sv, row, "전산코드").Value = hmb.Ycode
        CellX(Sv, row, "약재명칭").Value = hmb.Name
        CellX(Sv, row, "성분코드").Value = hmb.Sungbun
        CellX(Sv, row, "용량").Value = 0
        CellX(Sv, row, "금액").Value = 0
        CellX(Sv, row, "단가(g)").Value = 0
    End Sub

    ''' <summary>
    ''' Stores the loaded model in the Tag as the baseline that GetDatas later compares against, and
    ''' grows the sheet 100 rows at a time.
    ''' </summary>
    Private Sub AddLine(hi As HerbsInModel, row As Integer)
        Dim hmb = HerbsMedBasisRepository.GetData(hi.Ycode, hi.Ymd)

        If Sv.RowCount <= row Then Sv.RowCount += 100

        CellX(Sv, row, 0).Tag = hi
        CellX(Sv, row, "입고일자").Value = modCommon.getDate(hi.Ymd, DateTime.MinValue)
        CellX(Sv, row, "전산코드").Value = hi.Ycode
        CellX(Sv, row, "약재명칭").Value = hmb.Name
        CellX(Sv, row, "성분코드").Value = hmb.Sungbun
        CellX(Sv, row, "용량").Value = hi.Amount
        CellX(Sv, row, "금액").Value = hi.Kumak

        CalcDangaToCell(row)
    End Sub

    ''' <summary>
    ''' Stops at the first failing row, shown to the user with a 1-based number. A zero amount
    ''' always fails, while a zero money value only fails if the user answers No.
    ''' </summary>
    Private Function IsValidForSaving(saveDatas As List(Of HiSaveInfo)) As Boolean
        For Each info In saveDatas
            Dim hi = info.Hi
            Dim txt = Function() String.Format("{0}번째 줄", info.Row + 1)

            If hi.Ymd = "" Then
                modCommon.Msg(String.Format("{0} 일자를 입력하세요.!!", txt()), MessageBoxButtons.OK, 1, "")
                Return False
            End If

            If hi.Amount = 0 Then
                modCommon.Msg(String.Format("{0} 용량을 입력하세요.!!", txt()), MessageBoxButtons.OK, 1, "")
                Return False
            End If

            If hi.Kumak = 0 AndAlso modCommon.Msg(String.Format("{0} 금액이 입력되지 않았습니다.!! 그래도 진행하시겠습니까?", txt()), MessageBoxButtons.YesNo, 2, "") = DialogResult.No Then
                Return False
            End If
        Next

        Return True
    End Function

    ''' <summary>
    ''' An empty cell converts to 0 through CType, so a fresh row gets its price from 0 and 0. This
    ''' runs after each load and on every edit.
    ''' </summary>
    Private Sub CalcDangaToCell(row As Integer)
        Dim amount = CType(CellX(Sv, row, "용량").Value, Double)
        Dim kumak = CType(CellX(Sv, row, "금액").Value, Double)
        CellX(Sv, row, "단가(g)").Value = CalculateUtils.GetDanga(amount, kumak)
    End Sub

    Private Sub spr_EditChange(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles spr.EditChange
        CalcDangaToCell(e.Row)
    End Sub

    ''' <summary>
    ''' Clears all rows and their Tags first, so the new rows start at 0 and no old baselines
    ''' remain.
    ''' </summary>
    Private Sub LoadToSpread(his As IEnumerable(Of HerbsInModel))
        Sv.RowCount = 0

        Dim row = 0

        For Each hiInfo In his
            AddLine(hiInfo, row)
            row += 1
        Next
    End Sub

    Private Function GetDatas() As List(Of HiSaveInfo)
        Dim list As New List(Of HiSaveInfo)

        ' Scans only up to the last row holding data; rows with an empty code are skipped
        ' entirely.
        For row = 0 To Sv.GetLastNonEmptyRow(NonEmptyItemFlag.Data)

            Dim hiPrev = GetPrevHi(row)
            Dim hiCur = GetHi(row)
            Dim info As New HiSaveInfo With {.Row = row}

            If hiCur.Ycode = "" Then
                Continue For
            End If

            If Sv.Rows(row).Visible Then
                info.IsNewData = hiPrev Is Nothing
                ' The AndAlso means IsEquals is only called when a baseline exists.
                info.IsChanged = Not info.IsNewData AndAlso (Not hiPrev.IsEquals(hiCur))

                If Not info.IsNewData Then
                    ' Copies Auto from the baseline so the saved model carries the loaded record's
                    ' Auto, which the cells do not hold.
                    hiCur.Auto = hiPrev.Auto
                End If
            Else
                info.IsDeleted = True
            End If

            ' A deleted row reports its baseline instead of the current cells, because its cells
            ' may have been edited before hiding.
            info.Hi = If(info.IsDeleted, hiPrev, hiCur)

            list.Add(info)
        Next

        Return list
    End Function

    Private Function GetHi(row As Integer) As HerbsInModel
        Dim hi As New HerbsInModel
        hi.Ycode = Trim(CellX(Sv, row, "전산코드").Value)
        ' Strips dashes from the displayed date text, so a dashed date becomes digits only.
        hi.Ymd = Trim(CellX(Sv, row, "입고일자").Text).Replace("-", "")
        ' Rounds to 4 decimal places, so 1.23456 becomes 1.2346; with that rounding, float noise
        ' cannot make an unchanged row look changed to IsEquals.
        hi.Amount = Math.Round(CellX(Sv, row, "용량").Value, 4)
        hi.Kumak = Math.Round(CellX(Sv, row, "금액").Value, 4)
        hi.Out = "0"

        Return hi
    End Function

    Private Function GetPrevHi(row As Integer) As HerbsInModel
        ' Returns Nothing for rows that were added rather than loaded.
        Return CType(Sv.Cells(row, 0).Tag, HerbsInModel)
    End Function

    ''' <summary>
    ''' The row index is kept only for the validation messages.
    ''' </summary>
    Private Class HiSaveInfo
        Friend Property Row As Integer
        Friend Property IsDeleted As Boolean
        Friend Property IsNewData As Boolean
        Friend Property IsChanged As Boolean
        Friend Property Hi As HerbsInModel
    End Class

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        modComSpread.SpreadSetCursor(Me)
        Clear()

    End Sub

    <ComponentModel.Browsable(False)>
    <ComponentModel.DesignerSerializationVisibility(ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public Overloads Property [Date] As DateTime
        Get
            Return dteYmd.DateTime
        End Get
        Set(value As DateTime)
            dteYmd.DateTime = value
        End Set
    End Property

    Public Overloads Sub AddNewLine(yCode As String)
        If yCode <> "" Then
            ' Looks up the basis data by code and by the control's current date as yyyyMMdd; an
            ' empty code adds nothing.
            Dim hmb = HerbsMedBasisRepository.GetData(yCode, dteYmd.DateTime.ToString("yyyyMMdd"))
            AddNewLine(hmb)
        End If
    End Sub

    Public Overloads Sub Clear()
        Me.Date = Date.Now
        ' Dropping to 0 first discards every row and Tag before 100 empty rows are created.
        Sv.RowCount = 0

        Sv.RowCount = 100
    End Sub


    Public Function TryGetDatasForSave(ByRef saveHis As IEnumerable(Of HerbsInModel), ByRef deleteHis As IEnumerable(Of HerbsInModel)) As Boolean
        Dim list = GetDatas()

        If list.Count = 0 Then
            modCommon.Msg("저장할 정보가 없습니다.!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If

        ' Validation checks only rows to be saved; deletions go through unvalidated. On any False
        ' return, both ByRef outputs stay unassigned.
        Dim saveList = list.FindAll(Function(x) (Not x.IsDeleted AndAlso (x.IsChanged OrElse x.IsNewData)))
        Dim deleteList = list.FindAll(Function(x) x.IsDeleted)

        If saveList.Count = 0 AndAlso deleteList.Count = 0 Then
            modCommon.Msg("변경할 정보가 없습니다.!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If

        If Not IsValidForSaving(saveList) Then
            Return False
        End If

        saveHis = saveList.Select(Function(x) x.Hi)
        deleteHis = deleteList.Select(Function(x) x.Hi)
        Return True
    End Function
    
    Public Function TryGetDatasForDelete(ByRef deleteHis As IEnumerable(Of HerbsInModel)) As Boolean
        If modCommon.Msg("조회된 입고 데이터를 삭제하시겠습니까?", MessageBoxButtons.YesNo, 2, "") = DialogResult.No Then
            Return False
        End If

        Dim list = GetDatas()
        ' Picks every row whose model has Auto above 0, whether visible or hidden, which covers
        ' loaded rows because GetDatas copies Auto from the baseline. deleteHis is assigned even
        ' when the method then returns False.
        deleteHis = list.FindAll(Function(x) x.Hi.Auto > 0).Select(Function(x) x.Hi)

        If deleteHis.Count = 0 Then
            modCommon.Msg("삭제할 정보가 없습니다.!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If

        Return True
    End Function

    Public Sub LoadData(ymd As String)
        ' Sets the control date to the loaded date, so later added lines use it.
        Me.Date = modCommon.getDate(ymd, DateTime.MinValue)
        Dim his = HerbsInRepository.GetList(ymd)
        LoadToSpread(his)
    End Sub

    Public Sub LoadDataFromYCode(yCode As String)
        Dim his = HerbsInRepository.GetListFromYCode(yCode)
        ' Newest first by Ymd string order; the control date is left unchanged.
        LoadToSpread(his.OrderByDescending(Function(x) x.Ymd))
    End Sub

    Private Sub spr_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr.CellClick
        If Sv.RowCount = 0 Then Return

        ' The selected model is built from the cells, so it does not carry the baseline's Auto.
        Dim hi = GetHi(e.Row)

        If hi.Ycode <> "" Then
            RaiseEvent DataSelected(hi)
        End If
    End Sub

    Private Sub spr_KeyDown(sender As Object, e As KeyEventArgs) Handles spr.KeyDown
        Dim row = Sv.ActiveRowIndex

        Select Case e.KeyCode
            Case Keys.Insert
                ' Inserts a blank row at the active row, or at 0 when none is active; it has no
                ' Tag, so it saves as new.
                Sv.AddRows(If(row < 0, 0, row), 1)
            Case Keys.Enter
                MoveCellExtensions.MoveNextCell(Sv, True)
            Case Keys.Delete
                If Sv.RowCount = 0 Then
                    Return
                End If

                Dim hi = GetPrevHi(row)

                ' A Nothing baseline makes the comparison Nothing, which If treats as False.
                ' Loaded rows are hidden so GetDatas can report them as deletions, and other rows
                ' are removed outright.
                If hi?.Auto > 0
                    Sv.Rows(row).Visible = False
                    MoveCellExtensions.MoveNextRow(Sv)
                Else
                    Sv.RemoveRows(row, 1)
                End If
        End Select
    End Sub

    Private Sub spr_DialogKey(sender As Object, e As FarPoint.Win.Spread.DialogKeyEventArgs) Handles spr.DialogKey
        ' Handles Enter arriving as a dialog key the same way as in spr_KeyDown.
        If e.KeyCode = Keys.Enter
            MoveCellExtensions.MoveNextCell(Sv, True)
        End If
    End Sub
End Class
