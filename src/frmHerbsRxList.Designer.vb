<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmHerbsRxList
    Inherits DevExpress.XtraEditors.XtraForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHerbsRxList))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ImageCellType1 As FarPoint.Win.Spread.CellType.ImageCellType = New FarPoint.Win.Spread.CellType.ImageCellType()
        Dim GcTextBoxCellType1 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Dim GcTextBoxCellType2 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Dim GcTextBoxCellType3 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Dim GcTextBoxCellType4 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Dim GcTextBoxCellType5 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Dim GcTextBoxCellType6 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Dim GcTextBoxCellType7 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Dim CheckBoxCellType2 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType3 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim GcTextBoxCellType8 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Dim CheckBoxCellType4 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Me.pnlTop = New DevExpress.XtraEditors.PanelControl()
        Me.StackPanel2 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.dteSymd = New DevExpress.XtraEditors.DateEdit()
        Me.dteEymd = New DevExpress.XtraEditors.DateEdit()
        Me.btnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.rgState = New DevExpress.XtraEditors.RadioGroup()
        Me.rgChk = New DevExpress.XtraEditors.RadioGroup()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.btnExit = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExcel = New DevExpress.XtraEditors.DropDownButton()
        Me.btnListPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.spr = New FarPoint.Win.Spread.FpSpread()
        Me.spr_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.popRightClick = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.bBtn출력 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn선택 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn선택취소 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.bBtn표준진단체크리스트 = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop.SuspendLayout()
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel2.SuspendLayout()
        CType(Me.dteSymd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteSymd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteEymd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteEymd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgState.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgChk.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        CType(Me.spr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popRightClick, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlTop
        '
        Me.pnlTop.Controls.Add(Me.StackPanel2)
        Me.pnlTop.Controls.Add(Me.StackPanel1)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(1252, 29)
        Me.pnlTop.TabIndex = 325
        '
        'StackPanel2
        '
        Me.StackPanel2.Controls.Add(Me.LabelControl1)
        Me.StackPanel2.Controls.Add(Me.dteSymd)
        Me.StackPanel2.Controls.Add(Me.dteEymd)
        Me.StackPanel2.Controls.Add(Me.btnSearch)
        Me.StackPanel2.Controls.Add(Me.rgState)
        Me.StackPanel2.Controls.Add(Me.rgChk)
        Me.StackPanel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.StackPanel2.Location = New System.Drawing.Point(2, 2)
        Me.StackPanel2.Name = "StackPanel2"
        Me.StackPanel2.Size = New System.Drawing.Size(674, 25)
        Me.StackPanel2.TabIndex = 329
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(3, 6)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(24, 12)
        Me.LabelControl1.TabIndex = 330
        Me.LabelControl1.Text = "기간"
        '
        'dteSymd
        '
        Me.dteSymd.EditValue = New Date(2022, 10, 27, 13, 54, 54, 0)
        Me.dteSymd.Location = New System.Drawing.Point(33, 1)
        Me.dteSymd.Name = "dteSymd"
        Me.dteSymd.Properties.ActionButtonIndex = 1
        Me.dteSymd.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        Me.dteSymd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Today", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteSymd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteSymd.Size = New System.Drawing.Size(107, 22)
        Me.dteSymd.TabIndex = 331
        '
        'dteEymd
        '
        Me.dteEymd.EditValue = New Date(2022, 10, 27, 13, 55, 1, 0)
        Me.dteEymd.Location = New System.Drawing.Point(146, 1)
        Me.dteEymd.Name = "dteEymd"
        Me.dteEymd.Properties.ActionButtonIndex = 1
        Me.dteEymd.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        EditorButtonImageOptions2.Image = CType(resources.GetObject("EditorButtonImageOptions2.Image"), System.Drawing.Image)
        Me.dteEymd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Today", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteEymd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteEymd.Size = New System.Drawing.Size(107, 22)
        Me.dteEymd.TabIndex = 332
        '
        'btnSearch
        '
        Me.btnSearch.Appearance.Options.UseFont = True
        Me.btnSearch.ImageOptions.Image = CType(resources.GetObject("btnSearch.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSearch.Location = New System.Drawing.Point(257, 1)
        Me.btnSearch.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(53, 23)
        Me.btnSearch.TabIndex = 330
        Me.btnSearch.Text = "조회"
        '
        'rgState
        '
        Me.rgState.EditValue = "전체"
        Me.rgState.Location = New System.Drawing.Point(314, 1)
        Me.rgState.Name = "rgState"
        Me.rgState.Properties.ColumnIndent = 1
        Me.rgState.Properties.Columns = 3
        Me.rgState.Properties.FlowLayoutItemHorzIndent = 0
        Me.rgState.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.rgState.Properties.ItemHorzAlignment = DevExpress.XtraEditors.RadioItemHorzAlignment.Center
        Me.rgState.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("미보고", "미보고"), New DevExpress.XtraEditors.Controls.RadioGroupItem("보고", "보고"), New DevExpress.XtraEditors.Controls.RadioGroupItem("전체", "전체")})
        Me.rgState.Properties.ItemsLayout = DevExpress.XtraEditors.RadioGroupItemsLayout.Flow
        Me.rgState.Properties.Padding = New System.Windows.Forms.Padding(0)
        Me.rgState.Size = New System.Drawing.Size(176, 23)
        Me.rgState.TabIndex = 327
        '
        'rgChk
        '
        Me.rgChk.EditValue = "전체"
        Me.rgChk.Location = New System.Drawing.Point(496, 1)
        Me.rgChk.Name = "rgChk"
        Me.rgChk.Properties.ColumnIndent = 1
        Me.rgChk.Properties.Columns = 3
        Me.rgChk.Properties.FlowLayoutItemHorzIndent = 0
        Me.rgChk.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.rgChk.Properties.ItemHorzAlignment = DevExpress.XtraEditors.RadioItemHorzAlignment.Center
        Me.rgChk.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("미처리", "미처리"), New DevExpress.XtraEditors.Controls.RadioGroupItem("처리", "처리"), New DevExpress.XtraEditors.Controls.RadioGroupItem("전체", "전체")})
        Me.rgChk.Properties.ItemsLayout = DevExpress.XtraEditors.RadioGroupItemsLayout.Flow
        Me.rgChk.Properties.Padding = New System.Windows.Forms.Padding(0)
        Me.rgChk.Size = New System.Drawing.Size(176, 23)
        Me.rgChk.TabIndex = 333
        '
        'StackPanel1
        '
        Me.StackPanel1.Controls.Add(Me.btnExit)
        Me.StackPanel1.Controls.Add(Me.btnExcel)
        Me.StackPanel1.Controls.Add(Me.btnListPrint)
        Me.StackPanel1.Controls.Add(Me.btnPrint)
        Me.StackPanel1.Controls.Add(Me.btnCancel)
        Me.StackPanel1.Controls.Add(Me.btnSave)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.StackPanel1.LayoutDirection = DevExpress.Utils.Layout.StackPanelLayoutDirection.RightToLeft
        Me.StackPanel1.Location = New System.Drawing.Point(682, 2)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(568, 25)
        Me.StackPanel1.TabIndex = 328
        '
        'btnExit
        '
        Me.btnExit.Appearance.Options.UseFont = True
        Me.btnExit.ImageOptions.Image = CType(resources.GetObject("btnExit.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExit.Location = New System.Drawing.Point(492, 1)
        Me.btnExit.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 23)
        Me.btnExit.TabIndex = 107
        Me.btnExit.Text = "종료&X"
        '
        'btnExcel
        '
        Me.btnExcel.Appearance.Options.UseFont = True
        Me.btnExcel.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnExcel.ImageOptions.Image = CType(resources.GetObject("btnExcel.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExcel.Location = New System.Drawing.Point(415, 1)
        Me.btnExcel.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(75, 23)
        Me.btnExcel.TabIndex = 100
        Me.btnExcel.Text = "엑셀"
        '
        'btnListPrint
        '
        Me.btnListPrint.Appearance.Options.UseFont = True
        Me.btnListPrint.ImageOptions.Image = CType(resources.GetObject("btnListPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.btnListPrint.Location = New System.Drawing.Point(324, 1)
        Me.btnListPrint.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnListPrint.Name = "btnListPrint"
        Me.btnListPrint.Size = New System.Drawing.Size(89, 23)
        Me.btnListPrint.TabIndex = 101
        Me.btnListPrint.Text = "리스트출력"
        '
        'btnPrint
        '
        Me.btnPrint.Appearance.Options.UseFont = True
        Me.btnPrint.ImageOptions.Image = CType(resources.GetObject("btnPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPrint.Location = New System.Drawing.Point(247, 1)
        Me.btnPrint.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(75, 23)
        Me.btnPrint.TabIndex = 331
        Me.btnPrint.Text = "출력"
        '
        'btnCancel
        '
        Me.btnCancel.Appearance.Options.UseFont = True
        Me.btnCancel.ImageOptions.Image = CType(resources.GetObject("btnCancel.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCancel.Location = New System.Drawing.Point(158, 1)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(87, 23)
        Me.btnCancel.TabIndex = 332
        Me.btnCancel.Text = "처리취소"
        '
        'btnSave
        '
        Me.btnSave.Appearance.Options.UseFont = True
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.Location = New System.Drawing.Point(81, 1)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 104
        Me.btnSave.Text = "저장&S"
        '
        'spr
        '
        Me.spr.AccessibleDescription = "spr, Sheet1, Row 0, Column 0"
        Me.spr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spr.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.spr.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer1.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer1.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.spr.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.spr.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.spr.Location = New System.Drawing.Point(0, 29)
        Me.spr.Name = "spr"
        Me.spr.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr_Sheet1})
        Me.spr.Size = New System.Drawing.Size(1252, 611)
        Me.spr.TabIndex = 326
        Me.spr.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.spr.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer2.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer2.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.spr.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        '
        'spr_Sheet1
        '
        Me.spr_Sheet1.Reset()
        Me.spr_Sheet1.SheetName = "Sheet1"
        Me.spr_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr_Sheet1.ColumnCount = 25
        Me.spr_Sheet1.ColumnHeader.RowCount = 2
        Me.spr_Sheet1.RowCount = 1
        Me.spr_Sheet1.Cells.Get(0, 0).Value = False
        Me.spr_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.spr_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 0).RowSpan = 2
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 1).RowSpan = 2
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "완"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 2).RowSpan = 2
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "전송"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 3).RowSpan = 2
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "처방일자"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 4).RowSpan = 2
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "차트번호"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 5).RowSpan = 2
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "수진자명"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 6).RowSpan = 2
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "유형"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 7).RowSpan = 2
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "성"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 8).RowSpan = 2
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "나이"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 9).RowSpan = 2
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "탕전구분"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 10).ColumnSpan = 2
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "탕전"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 12).RowSpan = 2
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "1일" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "복용" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "팩수"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 13).RowSpan = 2
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "총" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "투약" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "일수"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 14).RowSpan = 2
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "총" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "팩수"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 15).RowSpan = 2
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "팩당" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "용량"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 16).RowSpan = 2
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "심층변증방제기술료"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 17).RowSpan = 2
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 17).Value = "출력" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "여부"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 18).RowSpan = 2
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 18).Value = "본인부담"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 19).RowSpan = 2
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 19).Value = "체크리스트제출여부"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 20).ColumnSpan = 3
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 20).Value = "조제탕전"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 23).ColumnSpan = 2
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 23).Value = "공동이용탕전실"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(1, 10).Value = "코드"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(1, 11).Value = "명칭"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(1, 20).Value = "면허종류"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(1, 21).Value = "면허번호"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(1, 22).Value = "담당자"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(1, 23).Value = "요양기관기호"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(1, 24).Value = "이름"
        Me.spr_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.spr_Sheet1.ColumnHeader.Rows.Get(0).Height = 25.0!
        Me.spr_Sheet1.ColumnHeader.Rows.Get(1).Height = 25.0!
        CheckBoxCellType1.Picture.False = CType(resources.GetObject("resource.False"), System.Drawing.Image)
        CheckBoxCellType1.Picture.FalseDisabled = CType(resources.GetObject("resource.FalseDisabled"), System.Drawing.Image)
        CheckBoxCellType1.Picture.FalsePressed = CType(resources.GetObject("resource.FalsePressed"), System.Drawing.Image)
        CheckBoxCellType1.Picture.True = CType(resources.GetObject("resource.True"), System.Drawing.Image)
        CheckBoxCellType1.Picture.TrueDisabled = CType(resources.GetObject("resource.TrueDisabled"), System.Drawing.Image)
        CheckBoxCellType1.Picture.TruePressed = CType(resources.GetObject("resource.TruePressed"), System.Drawing.Image)
        Me.spr_Sheet1.Columns.Get(0).CellType = CheckBoxCellType1
        Me.spr_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.Columns.Get(0).Tag = "C"
        Me.spr_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(0).Width = 20.0!
        ImageCellType1.Style = FarPoint.Win.RenderStyle.Stretch
        ImageCellType1.TransparencyColor = System.Drawing.Color.Empty
        ImageCellType1.TransparencyTolerance = 0
        Me.spr_Sheet1.Columns.Get(1).CellType = ImageCellType1
        Me.spr_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.Columns.Get(1).Tag = "완"
        Me.spr_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(1).Width = 20.0!
        Me.spr_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.Columns.Get(2).Locked = False
        Me.spr_Sheet1.Columns.Get(2).Tag = "전송"
        Me.spr_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(2).Width = 54.0!
        GcTextBoxCellType1.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        GcTextBoxCellType1.ClearCollection = True
        GcTextBoxCellType1.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.spr_Sheet1.Columns.Get(3).CellType = GcTextBoxCellType1
        Me.spr_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.Columns.Get(3).Locked = True
        Me.spr_Sheet1.Columns.Get(3).Tag = "처방일자"
        Me.spr_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(3).Width = 75.0!
        Me.spr_Sheet1.Columns.Get(4).CellType = GcTextBoxCellType1
        Me.spr_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.Columns.Get(4).Locked = True
        Me.spr_Sheet1.Columns.Get(4).Tag = "차트번호"
        Me.spr_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        GcTextBoxCellType2.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        GcTextBoxCellType2.ClearCollection = True
        GcTextBoxCellType2.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.spr_Sheet1.Columns.Get(5).CellType = GcTextBoxCellType2
        Me.spr_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(5).Locked = True
        Me.spr_Sheet1.Columns.Get(5).Tag = "수진자명"
        Me.spr_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(6).CellType = GcTextBoxCellType1
        Me.spr_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.Columns.Get(6).Locked = True
        Me.spr_Sheet1.Columns.Get(6).Tag = "유형"
        Me.spr_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(6).Width = 40.0!
        Me.spr_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.Columns.Get(7).Locked = True
        Me.spr_Sheet1.Columns.Get(7).Tag = "성"
        Me.spr_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(7).Width = 24.0!
        Me.spr_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.Columns.Get(8).Locked = True
        Me.spr_Sheet1.Columns.Get(8).Tag = "나이"
        Me.spr_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(8).Width = 45.0!
        GcTextBoxCellType3.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        GcTextBoxCellType3.ClearCollection = True
        GcTextBoxCellType3.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.spr_Sheet1.Columns.Get(9).CellType = GcTextBoxCellType3
        Me.spr_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(9).Tag = "탕전구분"
        Me.spr_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(9).Width = 90.0!
        GcTextBoxCellType4.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        GcTextBoxCellType4.ClearCollection = True
        GcTextBoxCellType4.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.spr_Sheet1.Columns.Get(10).CellType = GcTextBoxCellType4
        Me.spr_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.Columns.Get(10).Label = "코드"
        Me.spr_Sheet1.Columns.Get(10).Locked = True
        Me.spr_Sheet1.Columns.Get(10).Tag = "탕전코드"
        Me.spr_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(10).Width = 75.0!
        GcTextBoxCellType5.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        GcTextBoxCellType5.ClearCollection = True
        GcTextBoxCellType5.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.spr_Sheet1.Columns.Get(11).CellType = GcTextBoxCellType5
        Me.spr_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(11).Label = "명칭"
        Me.spr_Sheet1.Columns.Get(11).Locked = True
        Me.spr_Sheet1.Columns.Get(11).Tag = "탕전명칭"
        Me.spr_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(11).Width = 200.0!
        GcTextBoxCellType6.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        GcTextBoxCellType6.ClearCollection = True
        GcTextBoxCellType6.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.spr_Sheet1.Columns.Get(12).CellType = GcTextBoxCellType6
        Me.spr_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.Columns.Get(12).Locked = True
        Me.spr_Sheet1.Columns.Get(12).Tag = "1일복용팩수"
        Me.spr_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(12).Width = 40.0!
        GcTextBoxCellType7.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        GcTextBoxCellType7.ClearCollection = True
        GcTextBoxCellType7.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.spr_Sheet1.Columns.Get(13).CellType = GcTextBoxCellType7
        Me.spr_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.Columns.Get(13).Locked = True
        Me.spr_Sheet1.Columns.Get(13).Tag = "총투약일수"
        Me.spr_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(13).Width = 40.0!
        Me.spr_Sheet1.Columns.Get(14).CellType = GcTextBoxCellType7
        Me.spr_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.Columns.Get(14).Locked = True
        Me.spr_Sheet1.Columns.Get(14).Tag = "총팩수"
        Me.spr_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(14).Width = 40.0!
        Me.spr_Sheet1.Columns.Get(15).CellType = GcTextBoxCellType7
        Me.spr_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.Columns.Get(15).Locked = True
        Me.spr_Sheet1.Columns.Get(15).Tag = "팩당용량"
        Me.spr_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CheckBoxCellType2.Picture.False = CType(resources.GetObject("resource.False1"), System.Drawing.Image)
        CheckBoxCellType2.Picture.FalseDisabled = CType(resources.GetObject("resource.FalseDisabled1"), System.Drawing.Image)
        CheckBoxCellType2.Picture.FalsePressed = CType(resources.GetObject("resource.FalsePressed1"), System.Drawing.Image)
        CheckBoxCellType2.Picture.True = CType(resources.GetObject("resource.True1"), System.Drawing.Image)
        CheckBoxCellType2.Picture.TrueDisabled = CType(resources.GetObject("resource.TrueDisabled1"), System.Drawing.Image)
        CheckBoxCellType2.Picture.TruePressed = CType(resources.GetObject("resource.TruePressed1"), System.Drawing.Image)
        Me.spr_Sheet1.Columns.Get(16).CellType = CheckBoxCellType2
        Me.spr_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.Columns.Get(16).Locked = True
        Me.spr_Sheet1.Columns.Get(16).Tag = "심층변증방제기술료"
        Me.spr_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(16).Width = 43.0!
        CheckBoxCellType3.Picture.False = CType(resources.GetObject("resource.False2"), System.Drawing.Image)
        CheckBoxCellType3.Picture.FalseDisabled = CType(resources.GetObject("resource.FalseDisabled2"), System.Drawing.Image)
        CheckBoxCellType3.Picture.FalsePressed = CType(resources.GetObject("resource.FalsePressed2"), System.Drawing.Image)
        CheckBoxCellType3.Picture.True = CType(resources.GetObject("resource.True2"), System.Drawing.Image)
        CheckBoxCellType3.Picture.TrueDisabled = CType(resources.GetObject("resource.TrueDisabled2"), System.Drawing.Image)
        CheckBoxCellType3.Picture.TruePressed = CType(resources.GetObject("resource.TruePressed2"), System.Drawing.Image)
        Me.spr_Sheet1.Columns.Get(17).CellType = CheckBoxCellType3
        Me.spr_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.Columns.Get(17).Locked = True
        Me.spr_Sheet1.Columns.Get(17).Tag = "출력여부"
        Me.spr_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(17).Width = 33.0!
        GcTextBoxCellType8.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        GcTextBoxCellType8.ClearCollection = True
        GcTextBoxCellType8.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.spr_Sheet1.Columns.Get(18).CellType = GcTextBoxCellType8
        Me.spr_Sheet1.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.Columns.Get(18).Locked = True
        Me.spr_Sheet1.Columns.Get(18).Tag = "본인부담"
        Me.spr_Sheet1.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(18).Width = 33.0!
        CheckBoxCellType4.Picture.False = CType(resources.GetObject("resource.False3"), System.Drawing.Image)
        CheckBoxCellType4.Picture.FalseDisabled = CType(resources.GetObject("resource.FalseDisabled3"), System.Drawing.Image)
        CheckBoxCellType4.Picture.FalsePressed = CType(resources.GetObject("resource.FalsePressed3"), System.Drawing.Image)
        CheckBoxCellType4.Picture.True = CType(resources.GetObject("resource.True3"), System.Drawing.Image)
        CheckBoxCellType4.Picture.TrueDisabled = CType(resources.GetObject("resource.TrueDisabled3"), System.Drawing.Image)
        CheckBoxCellType4.Picture.TruePressed = CType(resources.GetObject("resource.TruePressed3"), System.Drawing.Image)
        Me.spr_Sheet1.Columns.Get(19).CellType = CheckBoxCellType4
        Me.spr_Sheet1.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.Columns.Get(19).Tag = "체크리스트제출여부"
        Me.spr_Sheet1.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(19).Width = 47.0!
        Me.spr_Sheet1.Columns.Get(20).CellType = GcTextBoxCellType1
        Me.spr_Sheet1.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.Columns.Get(20).Label = "면허종류"
        Me.spr_Sheet1.Columns.Get(20).Locked = True
        Me.spr_Sheet1.Columns.Get(20).Tag = "조제면허종류"
        Me.spr_Sheet1.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(20).Width = 80.0!
        Me.spr_Sheet1.Columns.Get(21).CellType = GcTextBoxCellType1
        Me.spr_Sheet1.Columns.Get(21).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.Columns.Get(21).Label = "면허번호"
        Me.spr_Sheet1.Columns.Get(21).Locked = True
        Me.spr_Sheet1.Columns.Get(21).Tag = "조제면허번호"
        Me.spr_Sheet1.Columns.Get(21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(21).Width = 80.0!
        Me.spr_Sheet1.Columns.Get(22).CellType = GcTextBoxCellType2
        Me.spr_Sheet1.Columns.Get(22).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(22).Label = "담당자"
        Me.spr_Sheet1.Columns.Get(22).Locked = True
        Me.spr_Sheet1.Columns.Get(22).Tag = "조제담당자"
        Me.spr_Sheet1.Columns.Get(22).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(22).Width = 80.0!
        Me.spr_Sheet1.Columns.Get(23).CellType = GcTextBoxCellType1
        Me.spr_Sheet1.Columns.Get(23).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.Columns.Get(23).Label = "요양기관기호"
        Me.spr_Sheet1.Columns.Get(23).Locked = True
        Me.spr_Sheet1.Columns.Get(23).Tag = "공동요양기관기호"
        Me.spr_Sheet1.Columns.Get(23).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(23).Width = 80.0!
        Me.spr_Sheet1.Columns.Get(24).CellType = GcTextBoxCellType2
        Me.spr_Sheet1.Columns.Get(24).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(24).Label = "이름"
        Me.spr_Sheet1.Columns.Get(24).Locked = True
        Me.spr_Sheet1.Columns.Get(24).Tag = "공동이름"
        Me.spr_Sheet1.Columns.Get(24).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(24).Width = 80.0!
        Me.spr_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.DefaultStyle.Locked = False
        Me.spr_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.spr_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.spr_Sheet1.Protect = True
        Me.spr_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.spr_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.SheetCornerStyle.Locked = False
        Me.spr_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'popRightClick
        '
        Me.popRightClick.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn출력), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn선택, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn선택취소), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn표준진단체크리스트, True)})
        Me.popRightClick.Manager = Me.BarManager1
        Me.popRightClick.Name = "popRightClick"
        '
        'bBtn출력
        '
        Me.bBtn출력.Caption = "출력"
        Me.bBtn출력.Id = 0
        Me.bBtn출력.ImageOptions.SvgImage = CType(resources.GetObject("bBtn출력.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.bBtn출력.Name = "bBtn출력"
        '
        'bBtn선택
        '
        Me.bBtn선택.Caption = "선택"
        Me.bBtn선택.Id = 1
        Me.bBtn선택.Name = "bBtn선택"
        '
        'bBtn선택취소
        '
        Me.bBtn선택취소.Caption = "선택취소"
        Me.bBtn선택취소.Id = 2
        Me.bBtn선택취소.Name = "bBtn선택취소"
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.bBtn출력, Me.bBtn선택, Me.bBtn선택취소, Me.bBtn표준진단체크리스트})
        Me.BarManager1.MaxItemId = 4
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1252, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 640)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1252, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 640)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1252, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 640)
        '
        'bBtn표준진단체크리스트
        '
        Me.bBtn표준진단체크리스트.Caption = "표준진단체크리스트"
        Me.bBtn표준진단체크리스트.Id = 3
        Me.bBtn표준진단체크리스트.Name = "bBtn표준진단체크리스트"
        '
        'frmHerbsRxList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1252, 640)
        Me.Controls.Add(Me.spr)
        Me.Controls.Add(Me.pnlTop)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Image = Global.brariTo.My.Resources.Resources._48x48
        Me.Name = "frmHerbsRxList"
        Me.Text = "첩약 처방 리스트(시범사업)"
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop.ResumeLayout(False)
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel2.ResumeLayout(False)
        Me.StackPanel2.PerformLayout()
        CType(Me.dteSymd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteSymd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteEymd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteEymd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgState.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgChk.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        CType(Me.spr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popRightClick, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents pnlTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnExcel As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents btnListPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents btnExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StackPanel2 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dteSymd As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dteEymd As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btnSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents spr As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spr_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents rgState As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents popRightClick As DevExpress.XtraBars.PopupMenu
    Friend WithEvents bBtn출력 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn선택 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn선택취소 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents rgChk As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents bBtn표준진단체크리스트 As DevExpress.XtraBars.BarButtonItem
End Class
