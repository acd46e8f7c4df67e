' Shows herb medicine basis records in a Spread sheet and lets the user pick one or record its
' unit price. DisplayData fetches records from HerbsMedBasisRepository and passes them to Display,
' which fills one row per record and stores the model in column 0's Tag. Scrolling to the last row
' asks for more rows and appends them to the sheet instead of replacing it. A double-click raises
' DataSelected with the row's model. The button column, and a double-click on an unpriced row
' inside the search form, open the price dialog and then reload that row's price cells.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread
Imports pelnodexModComSpread.modComSpread
Imports pelnodexVarSetup

Public Class herbsList


   Private search As HerbsSearchDTO

   Private ReadOnly Property Sv As SheetView
       Get
           Return spr.ActiveSheet
       End Get
   End Property

    ''' <summary>
    ''' Returns Nothing when the sheet has no rows, so DataSelected can be raised with Nothing.
    ''' </summary>
    Private Function GetHbmFromSpread(ByVal sv As SheetView, ByVal row As Integer) As HerbsMedBasisModel
        If sv.RowCount = 0 Then
            Return Nothing
        End If

        Return DirectCast(sv.Cells(row, 0).Tag, HerbsMedBasisModel)
   End Function

   Private Sub spr_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles spr.CellDoubleClick
      If e.ColumnHeader Then Exit Sub
      Dim hmb As HerbsMedBasisModel = GetHbmFromSpread(Sv, e.Row)
      ' The price prompt appears only when the control sits on the search form and the row has an
      ' empty 단가시작일자 cell; otherwise the selection is raised directly.
      If UCase(Me.ParentForm.Name) = "FRMHERBSSEARCH" Then
            If Trim(CellX(Sv, e.Row, "단가시작일자").Value) = "" Then
                If MsgBox("단가가 등록되지 않은 약재입니다.!!단가를 등록하시겠습니까?", MsgBoxStyle.YesNo, "샘 플 회 사 (주)") = vbYes Then
                    herbsDangaInput(e.Row, hmb)
                End If
            End If
        End If
        RaiseEvent DataSelected(hmb)
   End Sub

   Private Sub spr_TopChange(sender As Object, e As TopChangeEventArgs) Handles spr.TopChange
        ' spr.ActiveSheet.RowCount 가 화면상에 나타낸 행수이다.
        ' spr.GetViewportBottomRow(0) 가 화면상에 출력된 마지막 행 번호이다.
        ' 행번호는 0부터 세므로, 행번호 + 1 이 행수와 일치하면 스크롤바가 제일 하단에 도달한 것으로 본다.
        Dim bottomRow As Integer = spr.GetViewportBottomRow(0)
        ' bottomRow > 0 keeps an empty sheet from triggering a load.
        If bottomRow > 0 AndAlso spr.Sheets(0).RowCount = bottomRow + 1 Then
            DisplayHerbsBaseTopChanged()
        End If
    End Sub

   Private Sub DisplayHerbsBaseTopChanged()
      If search IsNot Nothing Then
         ' IsTopChanged is not reset here, so later DisplayData calls with this same object also
         ' append instead of clearing.
         search.limitIndex += 1
         search.IsTopChanged = True
         ' More rows are appended only when all four filter fields are blank; after a filtered
         ' search, scrolling adds nothing.
         If Trim(search.YCode) = "" AndAlso Trim(search.Name) = "" AndAlso
                    Trim(search.Site) = "" AndAlso Trim(search.Sungbun) = "" Then
                DisplayData(search)
         End If
      End If
   End Sub

   Private Sub DisplayDangaColumns()
      ' The Visible setting covers every column from 단가시작일자 to 단가(g), so the three price columns
      ' must stay adjacent in that order.
      Sv.Columns(Sv.Columns("단가시작일자").Index, Sv.Columns("단가(g)").Index).Visible = DisplayDanga
   End Sub

   Public Event DataSelected(ByVal hmb As HerbsMedBasisModel)

   Public Property Kind As HerbsMedKind = HerbsMedKind.Base

   Public Sub New()

      ' 디자이너에서 이 호출이 필요합니다.
      InitializeComponent()
      SpreadSetCursor(Me)
      ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.

   End Sub

   Dim _displayDanga As Boolean = True

   <System.ComponentModel.DefaultValue(True)>
   Public Property DisplayDanga As Boolean
      Get
         Return _displayDanga
      End Get
      Set
         ' Columns are touched only on a real change; the True default matches the DefaultValue
         ' attribute.
         If _displayDanga <> Value Then
            _displayDanga = Value
            DisplayDangaColumns()
         End If
      End Set
   End Property

   Public Sub LoadData(ByVal oSearch As HerbsSearchDTO)
        If oSearch Is Nothing Then oSearch = New HerbsSearchDTO()
        DisplayData(oSearch)
   End Sub

   Public Sub DisplayData(ByVal search As HerbsSearchDTO)
      Me.search = search
      Dim list = HerbsMedBasisRepository.GetSearchDatas(search, Kind)
      Display(list, search.IsTopChanged)
   End Sub

   Public Sub Display(ByVal hmbs As List(Of HerbsMedBasisModel), ByVal isTopChanged As Boolean)
      If Not isTopChanged Then
         ' A fresh search clears the sheet, while an append keeps the rows and writes after them.
         Sv.RowCount = 0
      End If

      If hmbs.Count = 0 Then Return
      Dim rowIndex = Sv.RowCount
      Sv.RowCount += hmbs.Count

      ' Latest prices for the whole batch come from a single lookup keyed by Ycode.
      Dim dict = HerbsCalcRepository.GetDictOfLast(hmbs.Select(Function(x) x.Ycode))

      For Each hmb In hmbs
         Sv.Cells(rowIndex, 0).Tag = hmb

         CellX(Sv, rowIndex, "전산코드").Value = hmb.Ycode
         CellX(Sv, rowIndex, "명칭").Value = hmb.Medname
         CellX(Sv, rowIndex, "세부명칭").Value = hmb.Name
         CellX(Sv, rowIndex, "제약사코드").Value = hmb.Site
         CellX(Sv, rowIndex, "제약사명칭").Value = hmb.Sitename
         CellX(Sv, rowIndex, "용량").Value = hmb.Content
         CellX(Sv, rowIndex, "단위").Value = hmb.Danwi
         CellX(Sv, rowIndex, "성분코드").Value = hmb.Sungbun
         CellX(Sv, rowIndex, "시작일자").Value = sFormat(hmb.Symd, "0000-00-00")
         CellX(Sv, rowIndex, "종료일자").Value = sFormat(hmb.Eymd, "0000-00-00")
            Dim noDanga As String = "1"

            Dim calc As HerbsCalcModel = Nothing
            If dict.TryGetValue(hmb.Ycode, calc) Then
                CellX(Sv, rowIndex, "단가시작일자").Value = sFormat(calc.Symd, "0000-00-00")
                CellX(Sv, rowIndex, "단가종료일자").Value = sFormat(calc.Eymd, "0000-00-00")
                CellX(Sv, rowIndex, "단가(g)").Value = calc.Danga
                noDanga = "0"
            End If

            ' Key is the price flag plus the names, e.g. a priced row with Medname "A" and Name
            ' "B" gives "0AB". A blank Medname becomes two spaces.
            CellX(Sv, rowIndex, "Key").Value = Trim(noDanga) + If(Trim(hmb.Medname) = "", "  ", hmb.Medname) + hmb.Name

            rowIndex += 1
      Next

      ' The ascending sort puts "0" keys (priced) before "1" keys (unpriced). It re-sorts the
      ' whole sheet, so appended rows mix with earlier ones.
      Sv.SortRows(Sv.Columns("Key").Index, True, True)
   End Sub

   Private Sub herbsDangaShow(ByVal hmbM As HerbsMedBasisModel)
      Dim clsH As New clsHerbs

      clsH.ShowHerbsDanga(Nothing, hmbM)
   End Sub
   Private Sub spr_ButtonClicked(sender As Object, e As EditorNotifyEventArgs) Handles spr.ButtonClicked
        If e.Column = Sv.Columns("단가추가").Index Then
            Dim hmb As HerbsMedBasisModel = GetHbmFromSpread(Sv, e.Row)
            herbsDangaInput(e.Row, hmb)
        End If
    End Sub

    Private Function herbsDangaInput(ByVal Row As Integer, ByRef hmb As HerbsMedBasisModel) As Boolean
        herbsDangaShow(hmb)
        ' Runs after the dialog so it reads the price just entered. If no price exists, the cells
        ' stay unchanged and the result is False.
        Dim calc As HerbsCalcModel = HerbsCalcRepository.GetLastHerbsCalc(hmb.Ycode)
        If calc Is Nothing OrElse Trim(calc.YCode) = "" Then Return False
        CellX(Sv, Row, "단가시작일자").Value = sFormat(calc.Symd, "0000-00-00")
        CellX(Sv, Row, "단가종료일자").Value = sFormat(calc.Eymd, "0000-00-00")
        CellX(Sv, Row, "단가(g)").Value = calc.Danga
        Return True
   End Function
End Class
