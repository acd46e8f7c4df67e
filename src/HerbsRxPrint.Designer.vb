<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class HerbsRxPrint

    '참고: 다음 프로시저는 구성 요소 디자이너에 필요합니다.
    '수정하려면 구성 요소 디자이너를 사용하십시오.
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.FpSpread1 = New FarPoint.Win.Spread.FpSpread()
        Me.FpSpread1_Sheet1 = New FarPoint.Win.Spread.SheetView()
        CType(Me.FpSpread1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FpSpread1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'FpSpread1
        '
        Me.FpSpread1.Name = "FpSpread1"
        Me.FpSpread1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.FpSpread1_Sheet1})
        '
        'FpSpread1_Sheet1
        '
        Me.FpSpread1_Sheet1.Reset()
        Me.FpSpread1_Sheet1.SheetName = "Sheet1"
        Me.FpSpread1_Sheet1.ColumnCount = 4
        Me.FpSpread1_Sheet1.RowCount = 43
        Me.FpSpread1_Sheet1.Cells.Get(0, 0).Value = "첩 약 처 방 전"
        Me.FpSpread1_Sheet1.Cells.Get(1, 0).Value = "연번호"
        Me.FpSpread1_Sheet1.Cells.Get(1, 1).Tag = "v연번호"
        Me.FpSpread1_Sheet1.Cells.Get(1, 2).Value = "요양기관기호"
        Me.FpSpread1_Sheet1.Cells.Get(1, 3).Tag = "v요양기관기호"
        Me.FpSpread1_Sheet1.Cells.Get(2, 0).Value = "성명"
        Me.FpSpread1_Sheet1.Cells.Get(2, 1).Tag = "v성명"
        Me.FpSpread1_Sheet1.Cells.Get(2, 2).Value = "명칭"
        Me.FpSpread1_Sheet1.Cells.Get(2, 3).Tag = "v명칭"
        Me.FpSpread1_Sheet1.Cells.Get(3, 0).Value = "주민등록번호"
        Me.FpSpread1_Sheet1.Cells.Get(3, 1).Tag = "v주민등록번호"
        Me.FpSpread1_Sheet1.Cells.Get(3, 2).Value = "전화번호"
        Me.FpSpread1_Sheet1.Cells.Get(3, 3).Tag = "v전화번호"
        Me.FpSpread1_Sheet1.Cells.Get(4, 0).Value = "질병분류기호"
        Me.FpSpread1_Sheet1.Cells.Get(4, 1).Tag = "v질병분류기호"
        Me.FpSpread1_Sheet1.Cells.Get(4, 2).Value = "FAX"
        Me.FpSpread1_Sheet1.Cells.Get(4, 3).Tag = "vFAX"
        Me.FpSpread1_Sheet1.Cells.Get(5, 0).Value = "의료인성명"
        Me.FpSpread1_Sheet1.Cells.Get(5, 1).Tag = "v의료인성명"
        Me.FpSpread1_Sheet1.Cells.Get(5, 2).Value = "면허종류"
        Me.FpSpread1_Sheet1.Cells.Get(5, 3).Tag = "v면허종류"
        Me.FpSpread1_Sheet1.Cells.Get(6, 0).Value = "면허번호"
        Me.FpSpread1_Sheet1.Cells.Get(6, 1).Tag = "v면허번호"
        Me.FpSpread1_Sheet1.Cells.Get(6, 2).Value = "조제기관명"
        Me.FpSpread1_Sheet1.Cells.Get(6, 3).Tag = "v조제기관명"
        Me.FpSpread1_Sheet1.Cells.Get(7, 0).Value = "조제기관기호"
        Me.FpSpread1_Sheet1.Cells.Get(7, 1).Tag = "v조제기관기호"
        Me.FpSpread1_Sheet1.Cells.Get(7, 2).Value = "조제전화번호"
        Me.FpSpread1_Sheet1.Cells.Get(7, 3).Tag = "v조제전화번호"
        Me.FpSpread1_Sheet1.Cells.Get(8, 0).Value = "조제소재지"
        Me.FpSpread1_Sheet1.Cells.Get(8, 1).Tag = "v조제소재지"
        Me.FpSpread1_Sheet1.Cells.Get(8, 2).Value = "기준처방명칭"
        Me.FpSpread1_Sheet1.Cells.Get(8, 3).Tag = "v기준처방명칭"
        Me.FpSpread1_Sheet1.Cells.Get(9, 0).Value = "1회팩수"
        Me.FpSpread1_Sheet1.Cells.Get(9, 1).Tag = "v1회팩수"
        Me.FpSpread1_Sheet1.Cells.Get(9, 2).Value = "1일팩수"
        Me.FpSpread1_Sheet1.Cells.Get(9, 3).Tag = "v1일팩수"
        Me.FpSpread1_Sheet1.Cells.Get(10, 0).Value = "총투약일수"
        Me.FpSpread1_Sheet1.Cells.Get(10, 1).Tag = "v총투약일수"
        Me.FpSpread1_Sheet1.Cells.Get(10, 2).Value = "용법"
        Me.FpSpread1_Sheet1.Cells.Get(10, 3).Tag = "v용법"
        Me.FpSpread1_Sheet1.Cells.Get(11, 0).Value = "본인부담률"
        Me.FpSpread1_Sheet1.Cells.Get(11, 1).Tag = "v본인부담률"
        Me.FpSpread1_Sheet1.Cells.Get(11, 2).Value = "보관방법"
        Me.FpSpread1_Sheet1.Cells.Get(11, 3).Tag = "v보관방법"
        Me.FpSpread1_Sheet1.Cells.Get(12, 0).Value = "한약재명칭"
        Me.FpSpread1_Sheet1.Cells.Get(12, 1).Value = "한약재코드"
        Me.FpSpread1_Sheet1.Cells.Get(12, 2).Value = "원산지"
        Me.FpSpread1_Sheet1.Cells.Get(13, 0).Tag = "v한약재명칭"
        Me.FpSpread1_Sheet1.Cells.Get(13, 1).Tag = "v한약재코드"
        Me.FpSpread1_Sheet1.Cells.Get(13, 2).Tag = "v원산지"
        Me.FpSpread1_Sheet1.Columns.Get(0).Width = 110.0!
        Me.FpSpread1_Sheet1.Columns.Get(1).Width = 200.0!
        Me.FpSpread1_Sheet1.Columns.Get(2).Width = 110.0!
        Me.FpSpread1_Sheet1.Columns.Get(3).Width = 200.0!
        CType(Me.FpSpread1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FpSpread1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
