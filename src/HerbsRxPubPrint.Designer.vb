<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class HerbsRxPubPrint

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
        Me.FpSpread1_Sheet1.ColumnCount = 8
        Me.FpSpread1_Sheet1.RowCount = 40
        Me.FpSpread1_Sheet1.Cells.Get(0, 0).Value = "한 약 처 방 전"
        Me.FpSpread1_Sheet1.Cells.Get(1, 0).Value = "구분"
        Me.FpSpread1_Sheet1.Cells.Get(1, 1).Tag = "v타이틀"
        Me.FpSpread1_Sheet1.Cells.Get(1, 2).Value = "연번호"
        Me.FpSpread1_Sheet1.Cells.Get(1, 3).Tag = "v연번호"
        Me.FpSpread1_Sheet1.Cells.Get(1, 4).Value = "성명"
        Me.FpSpread1_Sheet1.Cells.Get(1, 5).Tag = "v성명"
        Me.FpSpread1_Sheet1.Cells.Get(1, 6).Value = "주민등록번호"
        Me.FpSpread1_Sheet1.Cells.Get(1, 7).Tag = "v주민등록번호"
        Me.FpSpread1_Sheet1.Cells.Get(2, 0).Value = "요양기관기호"
        Me.FpSpread1_Sheet1.Cells.Get(2, 1).Tag = "v요양기관기호"
        Me.FpSpread1_Sheet1.Cells.Get(2, 2).Value = "명칭"
        Me.FpSpread1_Sheet1.Cells.Get(2, 3).Tag = "v명칭"
        Me.FpSpread1_Sheet1.Cells.Get(2, 4).Value = "전화번호"
        Me.FpSpread1_Sheet1.Cells.Get(2, 5).Tag = "v전화번호"
        Me.FpSpread1_Sheet1.Cells.Get(2, 6).Value = "FAX"
        Me.FpSpread1_Sheet1.Cells.Get(2, 7).Tag = "vFAX"
        Me.FpSpread1_Sheet1.Cells.Get(3, 0).Value = "질병분류기호"
        Me.FpSpread1_Sheet1.Cells.Get(3, 1).Tag = "v질병분류기호"
        Me.FpSpread1_Sheet1.Cells.Get(3, 2).Value = "의료인성명"
        Me.FpSpread1_Sheet1.Cells.Get(3, 3).Tag = "v의료인성명"
        Me.FpSpread1_Sheet1.Cells.Get(3, 4).Value = "면허종류"
        Me.FpSpread1_Sheet1.Cells.Get(3, 5).Tag = "v면허종류"
        Me.FpSpread1_Sheet1.Cells.Get(3, 6).Value = "면허번호"
        Me.FpSpread1_Sheet1.Cells.Get(3, 7).Tag = "v면허번호"
        Me.FpSpread1_Sheet1.Cells.Get(4, 0).Value = "기준처방"
        Me.FpSpread1_Sheet1.Cells.Get(4, 1).Tag = "v기준처방"
        Me.FpSpread1_Sheet1.Cells.Get(4, 2).Value = "1회투약량"
        Me.FpSpread1_Sheet1.Cells.Get(4, 3).Tag = "v1회투약량"
        Me.FpSpread1_Sheet1.Cells.Get(4, 4).Value = "1일투여횟수"
        Me.FpSpread1_Sheet1.Cells.Get(4, 5).Tag = "v1일투여횟수"
        Me.FpSpread1_Sheet1.Cells.Get(4, 6).Value = "총투약일수"
        Me.FpSpread1_Sheet1.Cells.Get(4, 7).Tag = "v총투약일수"
        Me.FpSpread1_Sheet1.Cells.Get(5, 0).Value = "조제시참고사항"
        Me.FpSpread1_Sheet1.Cells.Get(5, 1).Tag = "v조제시참고사항"
        Me.FpSpread1_Sheet1.Cells.Get(5, 2).Value = "용법"
        Me.FpSpread1_Sheet1.Cells.Get(5, 3).Tag = "v용법"
        Me.FpSpread1_Sheet1.Cells.Get(5, 4).Value = "본인부담률코드"
        Me.FpSpread1_Sheet1.Cells.Get(5, 5).Tag = "v본인부담률코드"
        Me.FpSpread1_Sheet1.Cells.Get(5, 6).Value = "사용기간"
        Me.FpSpread1_Sheet1.Cells.Get(5, 7).Tag = "v사용기간"
        Me.FpSpread1_Sheet1.Cells.Get(6, 0).Value = "공동기관명"
        Me.FpSpread1_Sheet1.Cells.Get(6, 1).Tag = "v공동기관명"
        Me.FpSpread1_Sheet1.Cells.Get(6, 2).Value = "공동기관기호"
        Me.FpSpread1_Sheet1.Cells.Get(6, 3).Tag = "v공동기관기호"
        Me.FpSpread1_Sheet1.Cells.Get(6, 4).Value = "공동전화번호"
        Me.FpSpread1_Sheet1.Cells.Get(6, 5).Tag = "v공동전화번호"
        Me.FpSpread1_Sheet1.Cells.Get(6, 6).Value = "조제기관명"
        Me.FpSpread1_Sheet1.Cells.Get(6, 7).Tag = "v조제기관명"
        Me.FpSpread1_Sheet1.Cells.Get(7, 0).Value = "조제기관기호"
        Me.FpSpread1_Sheet1.Cells.Get(7, 1).Tag = "v조제기관기호"
        Me.FpSpread1_Sheet1.Cells.Get(7, 2).Value = "조제전화번호"
        Me.FpSpread1_Sheet1.Cells.Get(7, 3).Tag = "v조제전화번호"
        Me.FpSpread1_Sheet1.Cells.Get(7, 4).Value = "조제한약사"
        Me.FpSpread1_Sheet1.Cells.Get(7, 5).Tag = "v조제한약사"
        Me.FpSpread1_Sheet1.Cells.Get(7, 6).Value = "조제일수"
        Me.FpSpread1_Sheet1.Cells.Get(7, 7).Tag = "v조제일수"
        Me.FpSpread1_Sheet1.Cells.Get(8, 0).Value = "조제연월일"
        Me.FpSpread1_Sheet1.Cells.Get(8, 1).Tag = "v조제연월일"
        Me.FpSpread1_Sheet1.Cells.Get(9, 0).Value = "한약재명칭"
        Me.FpSpread1_Sheet1.Cells.Get(9, 1).Value = "한약재코드"
        Me.FpSpread1_Sheet1.Cells.Get(9, 2).Value = "1회투약량"
        Me.FpSpread1_Sheet1.Cells.Get(9, 3).Value = "1일투여횟수"
        Me.FpSpread1_Sheet1.Cells.Get(9, 4).Value = "총투약일수"
        Me.FpSpread1_Sheet1.Cells.Get(9, 5).Value = "가감"
        Me.FpSpread1_Sheet1.Cells.Get(9, 6).Value = "원산지"
        Me.FpSpread1_Sheet1.Cells.Get(9, 7).Value = "본인부담구분기호"
        Me.FpSpread1_Sheet1.Cells.Get(10, 0).Tag = "v한약재명칭"
        Me.FpSpread1_Sheet1.Cells.Get(10, 1).Tag = "v한약재코드"
        Me.FpSpread1_Sheet1.Cells.Get(10, 2).Tag = "v한약재1회투약량"
        Me.FpSpread1_Sheet1.Cells.Get(10, 3).Tag = "v한약재1일투여횟수"
        Me.FpSpread1_Sheet1.Cells.Get(10, 4).Tag = "v한약재총투약일수"
        Me.FpSpread1_Sheet1.Cells.Get(10, 5).Tag = "v가감"
        Me.FpSpread1_Sheet1.Cells.Get(10, 6).Tag = "v원산지"
        Me.FpSpread1_Sheet1.Cells.Get(10, 7).Tag = "v본인부담구분기호"
        Me.FpSpread1_Sheet1.Columns.Get(0).Width = 110.0!
        Me.FpSpread1_Sheet1.Columns.Get(1).Width = 90.0!
        Me.FpSpread1_Sheet1.Columns.Get(2).Width = 70.0!
        Me.FpSpread1_Sheet1.Columns.Get(3).Width = 70.0!
        Me.FpSpread1_Sheet1.Columns.Get(4).Width = 70.0!
        Me.FpSpread1_Sheet1.Columns.Get(5).Width = 60.0!
        Me.FpSpread1_Sheet1.Columns.Get(6).Width = 80.0!
        Me.FpSpread1_Sheet1.Columns.Get(7).Width = 90.0!
        CType(Me.FpSpread1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FpSpread1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
