' Edits the dated per-gram price rows of one herbal item. An info sheet shows the item's fields
' through a tag editor, and a calc grid lists start date, end date and per-gram price rows.
' SetData fills the info sheet and loads the saved rows, keeping each loaded model in the Tag of
' the row's first cell. GetDatas later compares each row against that Tag to decide which rows
' changed or were deleted. Editing the package price recomputes the per-gram price from the info
' sheet's size and unit, and TryGetDatasForSave validates the rows and hands back the ones to save
' and delete.
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread
Imports pelnodexModCommon
Imports FarPoint.Win.Spread
Imports pelnodexModComSpread
Imports FarPoint.Win.Spread.Model

Public Class herbsCalcAddControl
    ''' <summary>
    ''' Reads and writes the info sheet's cells by field name; GetHc and SetDangaPerGram take the
    ''' item code, size and unit from it rather than from the grid rows.
    ''' </summary>
    Private infoEditor As SheetViewTagEditor

    Private isLoaded As Boolean
    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        SpreadSetCursor(Me)

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        infoEditor = New SheetViewTagEditor(sprInfo.Sheets(0))
        isLoaded = True
    End Sub

    ''' <summary>
    ''' Walks every grid row up to the last one holding data and builds a save record for each row
    ''' that has a start date. Rows with a blank start date are skipped even if they were loaded
    ''' from storage.
    ''' </summary>
    Private Function GetDatas() As List(Of HcSaveInfo)
        Dim result = New List(Of HcSaveInfo)

        For idx = 0 To SvCalc.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
            Dim prevHc As HerbsCalcModel = GetPrevHc(idx)
            ' A row counts as deleted only if it was loaded (it has a Tag model) and the Delete
            ' key has hidden it. Unsaved rows are removed outright, so they never reach here.
            Dim bDel As Boolean = (prevHc IsNot Nothing AndAlso Not SvCalc.Rows(idx).Visible)

            Dim hc As HerbsCalcModel = GetHc(idx)
            If hc.Symd <> "" Then
                ' A blank end date is stored as 99991231, so the period stays open-ended and still
                ' compares correctly in the overlap check.
                If Trim(hc.Eymd) = "" Then
                    hc.Eymd = "99991231"
                End If

                ' New rows are always changed; loaded rows are changed when IsEquals reports a
                ' difference from the Tag baseline.
                Dim isChanged As Boolean = (prevHc Is Nothing OrElse Not hc.IsEquals(prevHc))
                result.Add(New HcSaveInfo With {.Row = idx, .IsDeleted = bDel, .IsChanged = isChanged, .Hc = hc})
            End If
        Next

        Return result
    End Function

    Private Function ValidDate(ByVal hcAllDict As Dictionary(Of Integer, HerbsCalcModel)) As Boolean
        Dim sortedDict As Dictionary(Of Integer, HerbsCalcModel) = (From item In hcAllDict
        Order By item.Key
        Select item).ToDictionary(Function(item) item.Key, Function(item) item.Value)

        Dim vDatas As List(Of HerbsCalcModel) = sortedDict.Values.ToList()

        For Each key In sortedDict.Keys
            Dim hc = sortedDict(key)
            Dim toCheck As IEnumerable(Of HerbsCalcModel) = vDatas.FindAll(Function(x) Not x.Equals(hc)) '자기자신은 빼고 중복검사

            For Each hc2 In toCheck
                If hc.Symd <= hc2.Eymd AndAlso hc.Eymd >= hc2.Symd Then
                    Dim idx As Integer = vDatas.IndexOf(hc2)
                    Dim key2 As Integer = sortedDict.Keys.ElementAt(idx)
                    Msg($"{key + 1}, {key2 + 1}번째 줄 기간이 중복됩니다.!!")
                    Return False
                End If
            Next
        Next

        Return True
    End Function

    ''' <summary>
    ''' Compares every pair of non-deleted rows, including unchanged ones, and stops at the first
    ''' overlapping pair with a message naming both rows by their 1-based numbers. Each pair is
    ''' checked twice, once from each side.
    ''' </summary>
    Private Function ValidDateOverlap(ByVal withoutDeleteDatas As List(Of HcSaveInfo)) As Boolean
        For Each info In withoutDeleteDatas
            Dim hc As HerbsCalcModel = info.Hc
            Dim hcInfoToCheck As IEnumerable(Of HcSaveInfo) = withoutDeleteDatas.FindAll(Function(t) t IsNot info)

            For Each hcInfo In hcInfoToCheck
                Dim hc2 As HerbsCalcModel = hcInfo.Hc
                ' Two periods overlap when each one starts on or before the other's end. Periods
                ' that share a single boundary day also count, so a new period must start the day
                ' after the previous one ends.
                If hc.Symd <= hc2.Eymd AndAlso hc.Eymd >= hc2.Symd Then
                    Msg($"{info.Row + 1}, {hcInfo.Row + 1}번째 줄 기간이 중복됩니다.!!")
                    Return False
                End If
            Next
        Next

        Return True
    End Function

    ''' <summary>
    ''' Checks only the rows about to be saved. Both dates must parse as exact yyyyMMdd, and the
    ''' start must not come after the end; the first failing row stops the check with a message.
    ''' </summary>
    Private Function ValidDateParse(ByVal saveDatas As List(Of HcSaveInfo)) As Boolean
        For Each dataInfo In saveDatas
            Dim rowDisp As Func(Of Integer) = Function() dataInfo.Row + 1
            Dim dataToSave As HerbsCalcModel = dataInfo.Hc
            Dim dateSym As Date, dateEym As Date

            If Not Date.TryParseExact(dataToSave.Symd, "yyyyMMdd", New System.Globalization.CultureInfo("ko-KR"), Globalization.DateTimeStyles.None, dateSym) Then
                Msg($"{rowDisp()}번째 줄 시작일자를 확인하세요.!!")
                Return False

            ElseIf Not Date.TryParseExact(dataToSave.Eymd, "yyyyMMdd", New System.Globalization.CultureInfo("ko-KR"), Globalization.DateTimeStyles.None, dateEym) Then
                Msg($"{rowDisp()}번째 줄 종료일자를 확인하세요.!!")
                Return False

            ElseIf dataToSave.Symd > dataToSave.Eymd Then
                Msg($"{rowDisp()}번째 줄 시작일자가 종료일자보다 큽니다.!!")
                Return False
            End If
        Next

        Return True
    End Function


    ''' <summary>
    ''' Returns False after showing a message when there are no rows, nothing changed, or validation
    ''' fails; saveHcs and deleteHcs are assigned only on success.
    ''' </summary>
    Public Function TryGetDatasForSave(ByRef saveHcs As IEnumerable(Of HerbsCalcModel), ByRef deleteHcs As IEnumerable(Of HerbsCalcModel)) As Boolean
        Dim datas As List(Of HcSaveInfo) = GetDatas()
        If datas.Count = 0 Then
            Msg("저장할 정보가 없습니다.!!")
            Return False
        End If
        ' Unchanged, non-deleted rows are left out of the save set but still take part in the
        ' overlap check below.
        Dim saveDatas As List(Of HcSaveInfo) = datas.FindAll(Function(x) (Not x.IsDeleted AndAlso x.IsChanged))
        Dim deletedDatas As List(Of HcSaveInfo) = datas.FindAll(Function(x) x.IsDeleted)
        Dim withoutDeleteDatas As List(Of HcSaveInfo) = datas.FindAll(Function(x) Not x.IsDeleted)

        If saveDatas.Count = 0 AndAlso deletedDatas.Count = 0 Then
            Msg("변경할 정보가 없습니다.!!")
            Return False

        Else
            ' Date parsing runs first, so the overlap check sees well-formed dates at least for
            ' the changed rows.
            If Not ValidDateParse(saveDatas) Then Return False
            If Not ValidDateOverlap(withoutDeleteDatas) Then Return False

            ' These Select results are deferred LINQ queries over the filtered lists.
            saveHcs = saveDatas.Select(Function(x) x.Hc)
            deleteHcs = deletedDatas.Select(Function(x) x.Hc)

            Return True
        End If

    End Function

    ''' <summary>
    ''' Runs on each edit change, but acts only when the edited column is 단가. Size and unit come
    ''' from the info sheet, not from the row.
    ''' </summary>
    Private Sub SetDangaPerGram(e As EditorNotifyEventArgs)
        Dim colDanga As Integer = SvCalc.Columns("단가").Index


        If e.Column = colDanga Then
            Dim danwi As String = CStr(infoEditor.GetValue("단위"))
            Dim yongryang As Decimal
            Decimal.TryParse(CStr(infoEditor.GetValue("용량")), yongryang)

            Dim dangaOld As Decimal
            Decimal.TryParse(CStr(CellX(SvCalc, e.Row, "단가").Value), dangaOld)

            ' Only 킬로그램 scales the size, by 1000 to get grams; 그램 keeps the entered size.
            Select Case Trim(danwi)
                Case "그램"
                Case "킬로그램"
                    yongryang *= 1000
                Case Else
                    yongryang = 1
            End Select

            ' Per-gram price is the package price divided by the package size in grams. For
            ' example, 용량 2 with 단위 킬로그램 and 단가 10000 gives 10000 / 2000 = 5. Any other unit
            ' divides by 1. With no package size the per-gram price is left as it is.
            If yongryang <> 0 Then CellX(SvCalc, e.Row, "단가(g)").Value = Math.Round(dangaOld / yongryang, 4)
        End If
    End Sub

    ''' <summary>
    ''' The item code comes from the info sheet, so every row gets the code currently shown there.
    ''' </summary>
    Private Function GetHc(row As Integer) As HerbsCalcModel
        Dim result As HerbsCalcModel = New HerbsCalcModel() With {.YCode = CStr(infoEditor.GetValue("전산코드")), .Symd = CStr(CellX(SvCalc, row, "시작일자").Value), .Eymd = CStr(CellX(SvCalc, row, "종료일자").Value)}

        Dim danga As String = CStr(CellX(SvCalc, row, "단가(g)").Value)
        ' A per-gram value that cannot be parsed leaves Danga at 0.
        Double.TryParse(danga, result.Danga)

        Return result
    End Function

    ''' <summary>
    ''' Returns the model stored in the row's first-cell Tag by SetDataCalsc, or Nothing for rows
    ''' that were never loaded.
    ''' </summary>
    Private Function GetPrevHc(row As Integer) As HerbsCalcModel
        If SvCalc.RowCount = 0 Then Return Nothing

        Return CType(SvCalc.Cells(row, 0).Tag, HerbsCalcModel)
    End Function

    Private ReadOnly Property SvCalc As SheetView
        Get
            Return sprCalc.ActiveSheet
        End Get
    End Property

    ''' <summary>
    ''' Insert adds a blank row above the active one; Enter uses the same cell movement as the
    ''' dialog-key handler.
    ''' </summary>
    Private Sub sprCalc_KeyDown(sender As Object, e As KeyEventArgs) Handles sprCalc.KeyDown
        Dim rowActive As Integer = SvCalc.ActiveRowIndex

        If rowActive < 0 Then
            rowActive = 0
        End If

        Select Case e.KeyCode
            Case Keys.Insert
                SvCalc.AddRows(rowActive, 1)


            Case Keys.Delete
                If SvCalc.RowCount = 0 Then Return

                Dim prevHc As HerbsCalcModel = GetPrevHc(rowActive)

                ' Rows loaded with an item code are only hidden, so GetDatas can report them as
                ' deletions; other rows are physically removed.
                If Not String.IsNullOrWhiteSpace(prevHc?.YCode) Then
                    SvCalc.Rows(rowActive).Visible = False
                    SvCalc.MoveNextRow()
                Else
                    SvCalc.RemoveRows(rowActive, 1)
                End If

            Case Keys.Enter
                spredNextCell()

        End Select

    End Sub

    ''' <summary>
    ''' Enter moves from any of the first three columns to column 3, and from column 3 to column 0
    ''' of the next row. It does nothing in other columns.
    ''' </summary>
    Private Sub spredNextCell()
        Dim rowActive As Integer = SvCalc.ActiveRowIndex
        Dim colActive As Integer = SvCalc.ActiveColumnIndex

        With SvCalc
            Select Case colActive
                Case 0, 1, 2
                    .SetActiveCell(rowActive, 3)
                Case 3
                    .SetActiveCell(rowActive + 1, 0)
            End Select
        End With
    End Sub

    Private Sub sprCalc_DialogKey(sender As Object, e As DialogKeyEventArgs) Handles sprCalc.DialogKey
        If e.KeyCode = Keys.Enter Then
            spredNextCell()
        End If
    End Sub

    ''' <summary>
    ''' Row keeps the grid index so validation messages can name the row as Row + 1.
    ''' </summary>
    Private Class HcSaveInfo
        Friend Property Row As Integer
        Friend Property IsDeleted As Boolean
        Friend Property IsChanged As Boolean
        Friend Property Hc As HerbsCalcModel
    End Class

    Private Sub sprCalc_EditChange(sender As Object, e As EditorNotifyEventArgs) Handles sprCalc.EditChange
        SetDangaPerGram(e)

    End Sub

    ''' <summary>
    ''' Dates are shown as yyyy-MM-dd; the 성분명칭 field is looked up from the repository by the 성분코드.
    ''' </summary>
    Friend Sub SetData(hmb As HerbsMedBasisModel)
        infoEditor.SetValue("전산코드", hmb.Ycode)
        infoEditor.SetValue("시작일자", getDate(hmb.Symd, Nothing).ToString("yyyy-MM-dd"))
        infoEditor.SetValue("종료일자", getDate(hmb.Eymd, Nothing).ToString("yyyy-MM-dd"))
        infoEditor.SetValue("약재명", hmb.Name)
        infoEditor.SetValue("세부약재명", hmb.Medname)
        infoEditor.SetValue("제약사코드", hmb.Site)
        infoEditor.SetValue("제약사명칭", hmb.Sitename)
        infoEditor.SetValue("용량", hmb.Content)
        infoEditor.SetValue("단위", hmb.Danwi)
        infoEditor.SetValue("성분코드", hmb.Sungbun)
        infoEditor.SetValue("성분명칭", HerbsMedRepository.GetSungbunName(hmb.Sungbun))

        SetDataCalsc(hmb.Ycode)
    End Sub


    ''' <summary>
    ''' Fills rows from the top and adds 10 rows whenever the loaded list outgrows the current row
    ''' count.
    ''' </summary>
    Private Sub SetDataCalsc(yCode As String)
        Dim hcList As List(Of HerbsCalcModel) = HerbsCalcRepository.GetDatas(yCode)

        Dim row As Integer = 0
        For Each hc In hcList
            If row >= SvCalc.RowCount Then
                SvCalc.RowCount += 10
            End If
            ' The Tag becomes the change-detection baseline used by GetPrevHc and GetDatas.
            CellX(SvCalc, row, 0).Tag = hc

            CellX(SvCalc, row, "시작일자").Value = hc.Symd
            CellX(SvCalc, row, "종료일자").Value = hc.Eymd
            CellX(SvCalc, row, "단가(g)").Value = hc.Danga

            row += 1
        Next
    End Sub

#Region "화면보이기저장취소기능"
    Friend Sub Clear()
        infoEditor.SetValue("전산코드", Nothing)
        infoEditor.SetValue("시작일자", Nothing)
        infoEditor.SetValue("종료일자", Nothing)
        infoEditor.SetValue("약재명", Nothing)
        infoEditor.SetValue("세부약재명", Nothing)
        infoEditor.SetValue("제약사코드", Nothing)
        infoEditor.SetValue("제약사명칭", Nothing)
        infoEditor.SetValue("용량", Nothing)
        infoEditor.SetValue("단위", Nothing)
        infoEditor.SetValue("성분코드", Nothing)
        infoEditor.SetValue("성분명칭", Nothing)

        ' Setting the count to 0 first discards every row together with its Tag, so no old
        ' baseline survives into the 100 fresh blank rows.
        SvCalc.RowCount = 0
        SvCalc.RowCount = 100
    End Sub

#End Region

    ''' <summary>
    ''' On focus, moves to the first row after the last data row and pre-fills today's date as
    ''' yyyyMMdd when that row's start date is blank.
    ''' </summary>
    Private Sub sprCalc_Enter(sender As Object, e As EventArgs) Handles sprCalc.Enter
        Dim rowLast As Integer = SvCalc.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1

        With SvCalc
            Dim sDateLast As String = CStr(CellX(SvCalc, rowLast, "시작일자").Value)
            ' Dashes are stripped before the blank test, so a start date that holds only dashes
            ' also counts as empty.
            If Trim(Replace(sDateLast, "-", "")) = "" Then
                CellX(SvCalc, rowLast, "시작일자").Value = Format(Now, "yyyyMMdd")
            End If

            .SetActiveCell(rowLast, 0)
        End With

    End Sub
End Class
