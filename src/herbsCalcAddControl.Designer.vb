<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class herbsCalcAddControl
    Inherits System.Windows.Forms.UserControl

    'UserControl은 구성 요소 목록을 정리하는 Dispose를 재정의합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim ComplexBorder1 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim GcTextBoxCellType1 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Dim ComplexBorder2 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim GcTextBoxCellType2 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Dim ComplexBorder3 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim GcTextBoxCellType3 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Dim ComplexBorder4 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim GcTextBoxCellType4 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Dim GcTextBoxCellType5 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Dim ComplexBorder5 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim GcTextBoxCellType6 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Dim ComplexBorder6 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim GcTextBoxCellType7 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Dim ComplexBorder7 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim GcTextBoxCellType8 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Dim ComplexBorder8 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim GcTextBoxCellType9 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim MaskCellType1 As FarPoint.Win.Spread.CellType.MaskCellType = New FarPoint.Win.Spread.CellType.MaskCellType()
        Dim CurrencyCellType1 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.sprInfo = New FarPoint.Win.Spread.FpSpread()
        Me.sprInfo_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.sprCalc = New FarPoint.Win.Spread.FpSpread()
        Me.sprCalc_Sheet1 = New FarPoint.Win.Spread.SheetView()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.sprInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprInfo_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.sprCalc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprCalc_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.sprInfo)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupControl2)
        Me.SplitContainer1.Size = New System.Drawing.Size(550, 354)
        Me.SplitContainer1.SplitterDistance = 177
        Me.SplitContainer1.TabIndex = 0
        '
        'sprInfo
        '
        Me.sprInfo.AccessibleDescription = "sprInfo, Sheet1, Row 0, Column 0"
        Me.sprInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.sprInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprInfo.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprInfo.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer1.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer1.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprInfo.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprInfo.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprInfo.Location = New System.Drawing.Point(0, 0)
        Me.sprInfo.Name = "sprInfo"
        Me.sprInfo.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprInfo_Sheet1})
        Me.sprInfo.Size = New System.Drawing.Size(177, 354)
        Me.sprInfo.TabIndex = 1
        Me.sprInfo.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprInfo.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer2.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer2.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprInfo.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        Me.sprInfo.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        '
        'sprInfo_Sheet1
        '
        Me.sprInfo_Sheet1.Reset()
        Me.sprInfo_Sheet1.SheetName = "Sheet1"
        Me.sprInfo_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprInfo_Sheet1.ColumnCount = 2
        Me.sprInfo_Sheet1.ColumnHeader.RowCount = 0
        Me.sprInfo_Sheet1.RowCount = 12
        Me.sprInfo_Sheet1.RowHeader.ColumnCount = 0
        Me.sprInfo_Sheet1.Cells.Get(0, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(182, Byte), Integer))
        Me.sprInfo_Sheet1.Cells.Get(0, 0).Border = ComplexBorder1
        GcTextBoxCellType1.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        GcTextBoxCellType1.ClearCollection = True
        GcTextBoxCellType1.Multiline = True
        GcTextBoxCellType1.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.sprInfo_Sheet1.Cells.Get(0, 0).CellType = GcTextBoxCellType1
        Me.sprInfo_Sheet1.Cells.Get(0, 0).ColumnSpan = 2
        Me.sprInfo_Sheet1.Cells.Get(0, 0).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprInfo_Sheet1.Cells.Get(0, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprInfo_Sheet1.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInfo_Sheet1.Cells.Get(0, 0).Locked = True
        Me.sprInfo_Sheet1.Cells.Get(0, 0).Value = "약재 상세 정보"
        Me.sprInfo_Sheet1.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Cells.Get(0, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(182, Byte), Integer))
        Me.sprInfo_Sheet1.Cells.Get(0, 1).Border = ComplexBorder2
        GcTextBoxCellType2.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        GcTextBoxCellType2.ClearCollection = True
        GcTextBoxCellType2.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.sprInfo_Sheet1.Cells.Get(0, 1).CellType = GcTextBoxCellType2
        Me.sprInfo_Sheet1.Cells.Get(0, 1).Locked = True
        Me.sprInfo_Sheet1.Cells.Get(1, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.sprInfo_Sheet1.Cells.Get(1, 0).Border = ComplexBorder3
        GcTextBoxCellType3.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        GcTextBoxCellType3.ClearCollection = True
        GcTextBoxCellType3.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.sprInfo_Sheet1.Cells.Get(1, 0).CellType = GcTextBoxCellType3
        Me.sprInfo_Sheet1.Cells.Get(1, 0).Font = Nothing
        Me.sprInfo_Sheet1.Cells.Get(1, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprInfo_Sheet1.Cells.Get(1, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInfo_Sheet1.Cells.Get(1, 0).Locked = True
        Me.sprInfo_Sheet1.Cells.Get(1, 0).Value = " 전산코드"
        Me.sprInfo_Sheet1.Cells.Get(1, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Cells.Get(1, 1).Border = ComplexBorder4
        GcTextBoxCellType4.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        GcTextBoxCellType4.ClearCollection = True
        GcTextBoxCellType4.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.sprInfo_Sheet1.Cells.Get(1, 1).CellType = GcTextBoxCellType4
        Me.sprInfo_Sheet1.Cells.Get(1, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInfo_Sheet1.Cells.Get(1, 1).Locked = True
        Me.sprInfo_Sheet1.Cells.Get(1, 1).Tag = "전산코드"
        Me.sprInfo_Sheet1.Cells.Get(1, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Cells.Get(2, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.sprInfo_Sheet1.Cells.Get(2, 0).Border = ComplexBorder3
        GcTextBoxCellType5.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        GcTextBoxCellType5.ClearCollection = True
        GcTextBoxCellType5.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.sprInfo_Sheet1.Cells.Get(2, 0).CellType = GcTextBoxCellType5
        Me.sprInfo_Sheet1.Cells.Get(2, 0).Font = Nothing
        Me.sprInfo_Sheet1.Cells.Get(2, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprInfo_Sheet1.Cells.Get(2, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInfo_Sheet1.Cells.Get(2, 0).Locked = False
        Me.sprInfo_Sheet1.Cells.Get(2, 0).Value = " 시작일자"
        Me.sprInfo_Sheet1.Cells.Get(2, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Cells.Get(2, 1).Border = ComplexBorder4
        Me.sprInfo_Sheet1.Cells.Get(2, 1).CellType = GcTextBoxCellType4
        Me.sprInfo_Sheet1.Cells.Get(2, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInfo_Sheet1.Cells.Get(2, 1).Locked = True
        Me.sprInfo_Sheet1.Cells.Get(2, 1).Tag = "시작일자"
        Me.sprInfo_Sheet1.Cells.Get(2, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Cells.Get(3, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.sprInfo_Sheet1.Cells.Get(3, 0).Border = ComplexBorder3
        Me.sprInfo_Sheet1.Cells.Get(3, 0).CellType = GcTextBoxCellType5
        Me.sprInfo_Sheet1.Cells.Get(3, 0).Font = Nothing
        Me.sprInfo_Sheet1.Cells.Get(3, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprInfo_Sheet1.Cells.Get(3, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInfo_Sheet1.Cells.Get(3, 0).Locked = False
        Me.sprInfo_Sheet1.Cells.Get(3, 0).Value = " 종료일자"
        Me.sprInfo_Sheet1.Cells.Get(3, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Cells.Get(3, 1).Border = ComplexBorder4
        Me.sprInfo_Sheet1.Cells.Get(3, 1).CellType = GcTextBoxCellType4
        Me.sprInfo_Sheet1.Cells.Get(3, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInfo_Sheet1.Cells.Get(3, 1).Locked = True
        Me.sprInfo_Sheet1.Cells.Get(3, 1).Tag = "종료일자"
        Me.sprInfo_Sheet1.Cells.Get(3, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Cells.Get(4, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.sprInfo_Sheet1.Cells.Get(4, 0).Border = ComplexBorder3
        Me.sprInfo_Sheet1.Cells.Get(4, 0).CellType = GcTextBoxCellType5
        Me.sprInfo_Sheet1.Cells.Get(4, 0).Font = Nothing
        Me.sprInfo_Sheet1.Cells.Get(4, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprInfo_Sheet1.Cells.Get(4, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInfo_Sheet1.Cells.Get(4, 0).Locked = False
        Me.sprInfo_Sheet1.Cells.Get(4, 0).Value = " 약재명"
        Me.sprInfo_Sheet1.Cells.Get(4, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Cells.Get(4, 1).Border = ComplexBorder4
        Me.sprInfo_Sheet1.Cells.Get(4, 1).CellType = GcTextBoxCellType4
        Me.sprInfo_Sheet1.Cells.Get(4, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInfo_Sheet1.Cells.Get(4, 1).Locked = True
        Me.sprInfo_Sheet1.Cells.Get(4, 1).Tag = "약재명"
        Me.sprInfo_Sheet1.Cells.Get(4, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Cells.Get(5, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.sprInfo_Sheet1.Cells.Get(5, 0).Border = ComplexBorder3
        Me.sprInfo_Sheet1.Cells.Get(5, 0).CellType = GcTextBoxCellType5
        Me.sprInfo_Sheet1.Cells.Get(5, 0).Font = Nothing
        Me.sprInfo_Sheet1.Cells.Get(5, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprInfo_Sheet1.Cells.Get(5, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInfo_Sheet1.Cells.Get(5, 0).Locked = False
        Me.sprInfo_Sheet1.Cells.Get(5, 0).Value = " 세부약재명"
        Me.sprInfo_Sheet1.Cells.Get(5, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Cells.Get(5, 1).Border = ComplexBorder4
        Me.sprInfo_Sheet1.Cells.Get(5, 1).CellType = GcTextBoxCellType4
        Me.sprInfo_Sheet1.Cells.Get(5, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInfo_Sheet1.Cells.Get(5, 1).Locked = True
        Me.sprInfo_Sheet1.Cells.Get(5, 1).Tag = "세부약재명"
        Me.sprInfo_Sheet1.Cells.Get(5, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Cells.Get(6, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.sprInfo_Sheet1.Cells.Get(6, 0).Border = ComplexBorder3
        Me.sprInfo_Sheet1.Cells.Get(6, 0).CellType = GcTextBoxCellType5
        Me.sprInfo_Sheet1.Cells.Get(6, 0).Font = Nothing
        Me.sprInfo_Sheet1.Cells.Get(6, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprInfo_Sheet1.Cells.Get(6, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInfo_Sheet1.Cells.Get(6, 0).Locked = False
        Me.sprInfo_Sheet1.Cells.Get(6, 0).Value = " 제약사코드"
        Me.sprInfo_Sheet1.Cells.Get(6, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Cells.Get(6, 1).Border = ComplexBorder4
        Me.sprInfo_Sheet1.Cells.Get(6, 1).CellType = GcTextBoxCellType4
        Me.sprInfo_Sheet1.Cells.Get(6, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInfo_Sheet1.Cells.Get(6, 1).Locked = True
        Me.sprInfo_Sheet1.Cells.Get(6, 1).Tag = "제약사코드"
        Me.sprInfo_Sheet1.Cells.Get(6, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Cells.Get(7, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.sprInfo_Sheet1.Cells.Get(7, 0).Border = ComplexBorder3
        Me.sprInfo_Sheet1.Cells.Get(7, 0).CellType = GcTextBoxCellType5
        Me.sprInfo_Sheet1.Cells.Get(7, 0).Font = Nothing
        Me.sprInfo_Sheet1.Cells.Get(7, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprInfo_Sheet1.Cells.Get(7, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInfo_Sheet1.Cells.Get(7, 0).Locked = False
        Me.sprInfo_Sheet1.Cells.Get(7, 0).Value = " 제약사명칭"
        Me.sprInfo_Sheet1.Cells.Get(7, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Cells.Get(7, 1).Border = ComplexBorder4
        Me.sprInfo_Sheet1.Cells.Get(7, 1).CellType = GcTextBoxCellType4
        Me.sprInfo_Sheet1.Cells.Get(7, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInfo_Sheet1.Cells.Get(7, 1).Locked = True
        Me.sprInfo_Sheet1.Cells.Get(7, 1).Tag = "제약사명칭"
        Me.sprInfo_Sheet1.Cells.Get(7, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Cells.Get(8, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.sprInfo_Sheet1.Cells.Get(8, 0).Border = ComplexBorder3
        Me.sprInfo_Sheet1.Cells.Get(8, 0).CellType = GcTextBoxCellType5
        Me.sprInfo_Sheet1.Cells.Get(8, 0).Font = Nothing
        Me.sprInfo_Sheet1.Cells.Get(8, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprInfo_Sheet1.Cells.Get(8, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInfo_Sheet1.Cells.Get(8, 0).Locked = False
        Me.sprInfo_Sheet1.Cells.Get(8, 0).Value = " 용량"
        Me.sprInfo_Sheet1.Cells.Get(8, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Cells.Get(8, 1).Border = ComplexBorder4
        Me.sprInfo_Sheet1.Cells.Get(8, 1).CellType = GcTextBoxCellType4
        Me.sprInfo_Sheet1.Cells.Get(8, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInfo_Sheet1.Cells.Get(8, 1).Locked = True
        Me.sprInfo_Sheet1.Cells.Get(8, 1).Tag = "용량"
        Me.sprInfo_Sheet1.Cells.Get(8, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Cells.Get(9, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.sprInfo_Sheet1.Cells.Get(9, 0).Border = ComplexBorder3
        Me.sprInfo_Sheet1.Cells.Get(9, 0).CellType = GcTextBoxCellType5
        Me.sprInfo_Sheet1.Cells.Get(9, 0).Font = Nothing
        Me.sprInfo_Sheet1.Cells.Get(9, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprInfo_Sheet1.Cells.Get(9, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInfo_Sheet1.Cells.Get(9, 0).Locked = False
        Me.sprInfo_Sheet1.Cells.Get(9, 0).Value = " 단위"
        Me.sprInfo_Sheet1.Cells.Get(9, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Cells.Get(9, 1).Border = ComplexBorder4
        Me.sprInfo_Sheet1.Cells.Get(9, 1).CellType = GcTextBoxCellType4
        Me.sprInfo_Sheet1.Cells.Get(9, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInfo_Sheet1.Cells.Get(9, 1).Locked = True
        Me.sprInfo_Sheet1.Cells.Get(9, 1).Tag = "단위"
        Me.sprInfo_Sheet1.Cells.Get(9, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Cells.Get(10, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.sprInfo_Sheet1.Cells.Get(10, 0).Border = ComplexBorder5
        GcTextBoxCellType6.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        GcTextBoxCellType6.ClearCollection = True
        GcTextBoxCellType6.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.sprInfo_Sheet1.Cells.Get(10, 0).CellType = GcTextBoxCellType6
        Me.sprInfo_Sheet1.Cells.Get(10, 0).Font = Nothing
        Me.sprInfo_Sheet1.Cells.Get(10, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprInfo_Sheet1.Cells.Get(10, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInfo_Sheet1.Cells.Get(10, 0).Locked = False
        Me.sprInfo_Sheet1.Cells.Get(10, 0).Value = " 성분코드"
        Me.sprInfo_Sheet1.Cells.Get(10, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Cells.Get(10, 1).Border = ComplexBorder6
        GcTextBoxCellType7.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        GcTextBoxCellType7.ClearCollection = True
        GcTextBoxCellType7.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.sprInfo_Sheet1.Cells.Get(10, 1).CellType = GcTextBoxCellType7
        Me.sprInfo_Sheet1.Cells.Get(10, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInfo_Sheet1.Cells.Get(10, 1).Locked = True
        Me.sprInfo_Sheet1.Cells.Get(10, 1).Tag = "성분코드"
        Me.sprInfo_Sheet1.Cells.Get(10, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Cells.Get(11, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.sprInfo_Sheet1.Cells.Get(11, 0).Border = ComplexBorder7
        GcTextBoxCellType8.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        GcTextBoxCellType8.ClearCollection = True
        GcTextBoxCellType8.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.sprInfo_Sheet1.Cells.Get(11, 0).CellType = GcTextBoxCellType8
        Me.sprInfo_Sheet1.Cells.Get(11, 0).Font = Nothing
        Me.sprInfo_Sheet1.Cells.Get(11, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprInfo_Sheet1.Cells.Get(11, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInfo_Sheet1.Cells.Get(11, 0).Locked = False
        Me.sprInfo_Sheet1.Cells.Get(11, 0).Value = " 성분명칭"
        Me.sprInfo_Sheet1.Cells.Get(11, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Cells.Get(11, 1).Border = ComplexBorder8
        GcTextBoxCellType9.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        GcTextBoxCellType9.ClearCollection = True
        GcTextBoxCellType9.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.sprInfo_Sheet1.Cells.Get(11, 1).CellType = GcTextBoxCellType9
        Me.sprInfo_Sheet1.Cells.Get(11, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInfo_Sheet1.Cells.Get(11, 1).Locked = True
        Me.sprInfo_Sheet1.Cells.Get(11, 1).Tag = "성분명칭"
        Me.sprInfo_Sheet1.Cells.Get(11, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprInfo_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprInfo_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprInfo_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprInfo_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprInfo_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprInfo_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprInfo_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprInfo_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprInfo_Sheet1.Columns.Get(0).Width = 77.0!
        Me.sprInfo_Sheet1.Columns.Get(1).Width = 100.0!
        Me.sprInfo_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprInfo_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprInfo_Sheet1.DefaultStyle.Locked = False
        Me.sprInfo_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprInfo_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprInfo_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprInfo_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprInfo_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprInfo_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprInfo_Sheet1.Protect = True
        Me.sprInfo_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprInfo_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprInfo_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprInfo_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprInfo_Sheet1.Rows.Get(0).Height = 43.0!
        Me.sprInfo_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprInfo_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprInfo_Sheet1.SheetCornerStyle.Locked = False
        Me.sprInfo_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'GroupControl2
        '
        Me.GroupControl2.Appearance.BackColor = System.Drawing.Color.Red
        Me.GroupControl2.Appearance.Options.UseBackColor = True
        Me.GroupControl2.Controls.Add(Me.sprCalc)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.GroupControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(369, 354)
        Me.GroupControl2.TabIndex = 2
        Me.GroupControl2.Text = "약재 단가 정보"
        '
        'sprCalc
        '
        Me.sprCalc.AccessibleDescription = "sprCalc, Sheet1, Row 0, Column 0"
        Me.sprCalc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprCalc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprCalc.EditModeReplace = True
        Me.sprCalc.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprCalc.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.sprCalc.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprCalc.HorizontalScrollBar.Name = ""
        Me.sprCalc.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer2
        Me.sprCalc.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprCalc.Location = New System.Drawing.Point(2, 21)
        Me.sprCalc.Name = "sprCalc"
        Me.sprCalc.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprCalc_Sheet1})
        Me.sprCalc.Size = New System.Drawing.Size(365, 331)
        Me.sprCalc.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprCalc.TabIndex = 0
        '
        'sprCalc_Sheet1
        '
        Me.sprCalc_Sheet1.Reset()
        Me.sprCalc_Sheet1.SheetName = "Sheet1"
        Me.sprCalc_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprCalc_Sheet1.ColumnCount = 4
        Me.sprCalc_Sheet1.ColumnHeader.RowCount = 2
        Me.sprCalc_Sheet1.RowCount = 1
        Me.sprCalc_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.[Default]
        Me.sprCalc_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[False]
        Me.sprCalc_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCalc_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCalc_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprCalc_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprCalc_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[False]
        Me.sprCalc_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[False]
        Me.sprCalc_Sheet1.ColumnFooter.Rows.Get(0).Font = New System.Drawing.Font("굴림", 9.0!)
        Me.sprCalc_Sheet1.ColumnFooter.Rows.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprCalc_Sheet1.ColumnFooter.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCalc_Sheet1.ColumnFooter.Rows.Get(0).Locked = False
        Me.sprCalc_Sheet1.ColumnFooter.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCalc_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCalc_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCalc_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprCalc_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprCalc_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[False]
        Me.sprCalc_Sheet1.ColumnHeader.Cells.Get(0, 0).RowSpan = 2
        Me.sprCalc_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "시작일자"
        Me.sprCalc_Sheet1.ColumnHeader.Cells.Get(0, 1).RowSpan = 2
        Me.sprCalc_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "종료일자"
        Me.sprCalc_Sheet1.ColumnHeader.Cells.Get(0, 2).RowSpan = 2
        Me.sprCalc_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "단가(g)"
        Me.sprCalc_Sheet1.ColumnHeader.Cells.Get(0, 3).RowSpan = 2
        Me.sprCalc_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "단가"
        Me.sprCalc_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[False]
        Me.sprCalc_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCalc_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCalc_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprCalc_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprCalc_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[False]
        Me.sprCalc_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[False]
        Me.sprCalc_Sheet1.ColumnHeader.Rows.Get(0).Font = New System.Drawing.Font("굴림", 9.0!)
        Me.sprCalc_Sheet1.ColumnHeader.Rows.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprCalc_Sheet1.ColumnHeader.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCalc_Sheet1.ColumnHeader.Rows.Get(0).Locked = False
        Me.sprCalc_Sheet1.ColumnHeader.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        MaskCellType1.Mask = "####-##-##"
        Me.sprCalc_Sheet1.Columns.Get(0).CellType = MaskCellType1
        Me.sprCalc_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCalc_Sheet1.Columns.Get(0).Tag = "시작일자"
        Me.sprCalc_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCalc_Sheet1.Columns.Get(0).Width = 75.0!
        Me.sprCalc_Sheet1.Columns.Get(1).CellType = MaskCellType1
        Me.sprCalc_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCalc_Sheet1.Columns.Get(1).Tag = "종료일자"
        Me.sprCalc_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCalc_Sheet1.Columns.Get(1).Width = 75.0!
        Me.sprCalc_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCalc_Sheet1.Columns.Get(2).Tag = "단가(g)"
        Me.sprCalc_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCalc_Sheet1.Columns.Get(2).Width = 80.0!
        Me.sprCalc_Sheet1.Columns.Get(3).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        CurrencyCellType1.Separator = ","
        CurrencyCellType1.ShowCurrencySymbol = False
        CurrencyCellType1.ShowSeparator = True
        Me.sprCalc_Sheet1.Columns.Get(3).CellType = CurrencyCellType1
        Me.sprCalc_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCalc_Sheet1.Columns.Get(3).Tag = "단가"
        Me.sprCalc_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCalc_Sheet1.Columns.Get(3).Width = 80.0!
        Me.sprCalc_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCalc_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCalc_Sheet1.DefaultStyle.Locked = False
        Me.sprCalc_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprCalc_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCalc_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCalc_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprCalc_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprCalc_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[False]
        Me.sprCalc_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCalc_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCalc_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprCalc_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprCalc_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[False]
        Me.sprCalc_Sheet1.GrayAreaBackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprCalc_Sheet1.Protect = True
        Me.sprCalc_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprCalc_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[False]
        Me.sprCalc_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCalc_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCalc_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprCalc_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprCalc_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[False]
        Me.sprCalc_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[False]
        Me.sprCalc_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCalc_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCalc_Sheet1.SheetCornerStyle.Locked = False
        Me.sprCalc_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprCalc_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCalc_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[False]
        Me.sprCalc_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'herbsCalcAddControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "herbsCalcAddControl"
        Me.Size = New System.Drawing.Size(550, 354)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.sprInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprInfo_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.sprCalc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprCalc_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents sprCalc As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprCalc_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprInfo As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprInfo_Sheet1 As FarPoint.Win.Spread.SheetView
End Class
