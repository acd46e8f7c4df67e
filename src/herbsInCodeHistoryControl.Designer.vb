<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class herbsInCodeHistoryControl
    Inherits System.Windows.Forms.UserControl

    'UserControl은 구성 요소 목록을 정리하는 Dispose를 재정의합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim DateTimeCellType1 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(herbsInCodeHistoryControl))
        Dim CurrencyCellType1 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType()
        Dim CurrencyCellType2 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType()
        Dim CurrencyCellType3 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType()
        Me.spr = New FarPoint.Win.Spread.FpSpread()
        Me.FpSpread1_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.StackPanel3 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSumAmount = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSumKumak = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtUpperPrice = New DevExpress.XtraEditors.TextEdit()
        Me.StackPanel2 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.seYear = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.seBungi = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtYCode = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtHerbsName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSungbun = New DevExpress.XtraEditors.TextEdit()
        CType(Me.spr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FpSpread1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.StackPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel3.SuspendLayout()
        CType(Me.txtSumAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSumKumak.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUpperPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel2.SuspendLayout()
        CType(Me.seYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seBungi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        CType(Me.txtYCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHerbsName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSungbun.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'spr
        '
        Me.spr.AccessibleDescription = "spr, Sheet1, Row 0, Column 0"
        Me.spr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spr.EditModeReplace = True
        Me.spr.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.spr.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer1.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer1.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.spr.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.spr.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.spr.Location = New System.Drawing.Point(2, 72)
        Me.spr.Name = "spr"
        Me.spr.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.FpSpread1_Sheet1})
        Me.spr.Size = New System.Drawing.Size(460, 431)
        Me.spr.TabIndex = 1
        Me.spr.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.spr.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer2.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer2.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.spr.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        '
        'FpSpread1_Sheet1
        '
        Me.FpSpread1_Sheet1.Reset()
        Me.FpSpread1_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.FpSpread1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.FpSpread1_Sheet1.ColumnCount = 4
        Me.FpSpread1_Sheet1.RowCount = 1
        Me.FpSpread1_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.FpSpread1_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.FpSpread1_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.FpSpread1_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.FpSpread1_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.FpSpread1_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "입고일자"
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "용량"
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "금액"
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "단가(g)"
        Me.FpSpread1_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.FpSpread1_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.FpSpread1_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        DateTimeCellType1.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
        DateTimeCellType1.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType1.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType1.TimeDefault = New Date(2022, 9, 15, 17, 9, 48, 0)
        Me.FpSpread1_Sheet1.Columns.Get(0).CellType = DateTimeCellType1
        Me.FpSpread1_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.FpSpread1_Sheet1.Columns.Get(0).Label = "입고일자"
        Me.FpSpread1_Sheet1.Columns.Get(0).Locked = True
        Me.FpSpread1_Sheet1.Columns.Get(0).Tag = "입고일자"
        Me.FpSpread1_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.FpSpread1_Sheet1.Columns.Get(0).Width = 73.0!
        CurrencyCellType1.DecimalPlaces = 2
        CurrencyCellType1.FixedPoint = False
        CurrencyCellType1.MinimumValue = New Decimal(New Integer() {0, 0, 0, 131072})
        CurrencyCellType1.Separator = ","
        CurrencyCellType1.ShowCurrencySymbol = False
        CurrencyCellType1.ShowSeparator = True
        Me.FpSpread1_Sheet1.Columns.Get(1).CellType = CurrencyCellType1
        Me.FpSpread1_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.FpSpread1_Sheet1.Columns.Get(1).Label = "용량"
        Me.FpSpread1_Sheet1.Columns.Get(1).Locked = True
        Me.FpSpread1_Sheet1.Columns.Get(1).Tag = "용량"
        Me.FpSpread1_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CurrencyCellType2.DecimalPlaces = 0
        CurrencyCellType2.FixedPoint = False
        CurrencyCellType2.MaximumValue = New Decimal(New Integer() {10000000, 0, 0, 0})
        CurrencyCellType2.MinimumValue = New Decimal(New Integer() {0, 0, 0, 0})
        CurrencyCellType2.Separator = ","
        CurrencyCellType2.ShowCurrencySymbol = False
        CurrencyCellType2.ShowSeparator = True
        Me.FpSpread1_Sheet1.Columns.Get(2).CellType = CurrencyCellType2
        Me.FpSpread1_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.FpSpread1_Sheet1.Columns.Get(2).Label = "금액"
        Me.FpSpread1_Sheet1.Columns.Get(2).Locked = True
        Me.FpSpread1_Sheet1.Columns.Get(2).Tag = "금액"
        Me.FpSpread1_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.FpSpread1_Sheet1.Columns.Get(2).Width = 80.0!
        CurrencyCellType3.DecimalPlaces = 2
        CurrencyCellType3.FixedPoint = False
        CurrencyCellType3.ReadOnly = True
        CurrencyCellType3.Separator = ","
        CurrencyCellType3.ShowCurrencySymbol = False
        CurrencyCellType3.ShowSeparator = True
        Me.FpSpread1_Sheet1.Columns.Get(3).CellType = CurrencyCellType3
        Me.FpSpread1_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.FpSpread1_Sheet1.Columns.Get(3).Label = "단가(g)"
        Me.FpSpread1_Sheet1.Columns.Get(3).Locked = True
        Me.FpSpread1_Sheet1.Columns.Get(3).Tag = "단가(g)"
        Me.FpSpread1_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.FpSpread1_Sheet1.Columns.Get(3).Width = 62.0!
        Me.FpSpread1_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.FpSpread1_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.FpSpread1_Sheet1.DefaultStyle.Locked = False
        Me.FpSpread1_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.FpSpread1_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.FpSpread1_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.FpSpread1_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.FpSpread1_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.FpSpread1_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.FpSpread1_Sheet1.Protect = True
        Me.FpSpread1_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.FpSpread1_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.FpSpread1_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.FpSpread1_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.FpSpread1_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.FpSpread1_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.FpSpread1_Sheet1.SheetCornerStyle.Locked = False
        Me.FpSpread1_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.FpSpread1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.spr)
        Me.GroupControl1.Controls.Add(Me.StackPanel3)
        Me.GroupControl1.Controls.Add(Me.StackPanel2)
        Me.GroupControl1.Controls.Add(Me.StackPanel1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(464, 531)
        Me.GroupControl1.TabIndex = 3
        Me.GroupControl1.Text = "코드별 입고 내역"
        '
        'StackPanel3
        '
        Me.StackPanel3.Controls.Add(Me.LabelControl8)
        Me.StackPanel3.Controls.Add(Me.txtSumAmount)
        Me.StackPanel3.Controls.Add(Me.LabelControl9)
        Me.StackPanel3.Controls.Add(Me.txtSumKumak)
        Me.StackPanel3.Controls.Add(Me.LabelControl7)
        Me.StackPanel3.Controls.Add(Me.txtUpperPrice)
        Me.StackPanel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.StackPanel3.Location = New System.Drawing.Point(2, 503)
        Me.StackPanel3.Name = "StackPanel3"
        Me.StackPanel3.Size = New System.Drawing.Size(460, 26)
        Me.StackPanel3.TabIndex = 5
        '
        'LabelControl8
        '
        Me.LabelControl8.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl8.ImageOptions.Image = CType(resources.GetObject("LabelControl8.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl8.Location = New System.Drawing.Point(3, 3)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(61, 20)
        Me.LabelControl8.TabIndex = 2
        Me.LabelControl8.Text = "총 용량"
        '
        'txtSumAmount
        '
        Me.txtSumAmount.Location = New System.Drawing.Point(70, 4)
        Me.txtSumAmount.Name = "txtSumAmount"
        Me.txtSumAmount.Properties.Appearance.Options.UseTextOptions = True
        Me.txtSumAmount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSumAmount.Properties.DisplayFormat.FormatString = "###,#.##"
        Me.txtSumAmount.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtSumAmount.Properties.EditFormat.FormatString = "###,#.##"
        Me.txtSumAmount.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtSumAmount.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtSumAmount.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtSumAmount.Properties.ReadOnly = True
        Me.txtSumAmount.Size = New System.Drawing.Size(57, 18)
        Me.txtSumAmount.TabIndex = 3
        '
        'LabelControl9
        '
        Me.LabelControl9.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl9.ImageOptions.Image = CType(resources.GetObject("LabelControl9.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl9.Location = New System.Drawing.Point(133, 3)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(61, 20)
        Me.LabelControl9.TabIndex = 4
        Me.LabelControl9.Text = "총 금액"
        '
        'txtSumKumak
        '
        Me.txtSumKumak.Location = New System.Drawing.Point(200, 4)
        Me.txtSumKumak.Name = "txtSumKumak"
        Me.txtSumKumak.Properties.Appearance.Options.UseTextOptions = True
        Me.txtSumKumak.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSumKumak.Properties.DisplayFormat.FormatString = "###,#.##"
        Me.txtSumKumak.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtSumKumak.Properties.EditFormat.FormatString = "###,#.##"
        Me.txtSumKumak.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtSumKumak.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtSumKumak.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtSumKumak.Properties.ReadOnly = True
        Me.txtSumKumak.Size = New System.Drawing.Size(81, 18)
        Me.txtSumKumak.TabIndex = 5
        '
        'LabelControl7
        '
        Me.LabelControl7.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl7.ImageOptions.Image = CType(resources.GetObject("LabelControl7.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl7.Location = New System.Drawing.Point(287, 3)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(97, 20)
        Me.LabelControl7.TabIndex = 1
        Me.LabelControl7.Text = "다음 상한단가"
        '
        'txtUpperPrice
        '
        Me.txtUpperPrice.Location = New System.Drawing.Point(390, 4)
        Me.txtUpperPrice.Name = "txtUpperPrice"
        Me.txtUpperPrice.Properties.Appearance.Options.UseTextOptions = True
        Me.txtUpperPrice.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtUpperPrice.Properties.DisplayFormat.FormatString = "###,#.##"
        Me.txtUpperPrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtUpperPrice.Properties.EditFormat.FormatString = "###,#.##"
        Me.txtUpperPrice.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtUpperPrice.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtUpperPrice.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtUpperPrice.Properties.ReadOnly = True
        Me.txtUpperPrice.Size = New System.Drawing.Size(56, 18)
        Me.txtUpperPrice.TabIndex = 6
        '
        'StackPanel2
        '
        Me.StackPanel2.Controls.Add(Me.LabelControl4)
        Me.StackPanel2.Controls.Add(Me.seYear)
        Me.StackPanel2.Controls.Add(Me.LabelControl5)
        Me.StackPanel2.Controls.Add(Me.seBungi)
        Me.StackPanel2.Controls.Add(Me.LabelControl6)
        Me.StackPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel2.Location = New System.Drawing.Point(2, 46)
        Me.StackPanel2.Name = "StackPanel2"
        Me.StackPanel2.Size = New System.Drawing.Size(460, 26)
        Me.StackPanel2.TabIndex = 4
        '
        'LabelControl4
        '
        Me.LabelControl4.ImageOptions.Image = CType(resources.GetObject("LabelControl4.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl4.Location = New System.Drawing.Point(3, 5)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(16, 16)
        Me.LabelControl4.TabIndex = 0
        '
        'seYear
        '
        Me.seYear.EditValue = New Decimal(New Integer() {2022, 0, 0, 0})
        Me.seYear.Location = New System.Drawing.Point(25, 4)
        Me.seYear.Name = "seYear"
        Me.seYear.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.seYear.Properties.EditValueChangedDelay = 1
        Me.seYear.Properties.IsFloatValue = False
        Me.seYear.Properties.MaskSettings.Set("mask", "N00")
        Me.seYear.Properties.MaxValue = New Decimal(New Integer() {2099, 0, 0, 0})
        Me.seYear.Properties.MinValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.seYear.Size = New System.Drawing.Size(66, 18)
        Me.seYear.TabIndex = 5
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(97, 7)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(12, 12)
        Me.LabelControl5.TabIndex = 1
        Me.LabelControl5.Text = "년"
        '
        'seBungi
        '
        Me.seBungi.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.seBungi.Location = New System.Drawing.Point(115, 4)
        Me.seBungi.Name = "seBungi"
        Me.seBungi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.seBungi.Properties.EditValueChangedDelay = 1
        Me.seBungi.Properties.IsFloatValue = False
        Me.seBungi.Properties.MaskSettings.Set("mask", "N00")
        Me.seBungi.Properties.MaxValue = New Decimal(New Integer() {4, 0, 0, 0})
        Me.seBungi.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.seBungi.Size = New System.Drawing.Size(38, 18)
        Me.seBungi.TabIndex = 6
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(159, 7)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(24, 12)
        Me.LabelControl6.TabIndex = 7
        Me.LabelControl6.Text = "분기"
        '
        'StackPanel1
        '
        Me.StackPanel1.Controls.Add(Me.LabelControl1)
        Me.StackPanel1.Controls.Add(Me.txtYCode)
        Me.StackPanel1.Controls.Add(Me.LabelControl2)
        Me.StackPanel1.Controls.Add(Me.txtHerbsName)
        Me.StackPanel1.Controls.Add(Me.LabelControl3)
        Me.StackPanel1.Controls.Add(Me.txtSungbun)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel1.Location = New System.Drawing.Point(2, 20)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(460, 26)
        Me.StackPanel1.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(3, 7)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(48, 12)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "전산코드"
        '
        'txtYCode
        '
        Me.txtYCode.Location = New System.Drawing.Point(57, 4)
        Me.txtYCode.Name = "txtYCode"
        Me.txtYCode.Properties.ReadOnly = True
        Me.txtYCode.Size = New System.Drawing.Size(82, 18)
        Me.txtYCode.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(145, 7)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(48, 12)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "약재명칭"
        '
        'txtHerbsName
        '
        Me.txtHerbsName.Location = New System.Drawing.Point(199, 4)
        Me.txtHerbsName.Name = "txtHerbsName"
        Me.txtHerbsName.Properties.ReadOnly = True
        Me.txtHerbsName.Size = New System.Drawing.Size(82, 18)
        Me.txtHerbsName.TabIndex = 3
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(287, 7)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(48, 12)
        Me.LabelControl3.TabIndex = 4
        Me.LabelControl3.Text = "성분코드"
        '
        'txtSungbun
        '
        Me.txtSungbun.Location = New System.Drawing.Point(341, 4)
        Me.txtSungbun.Name = "txtSungbun"
        Me.txtSungbun.Properties.ReadOnly = True
        Me.txtSungbun.Size = New System.Drawing.Size(82, 18)
        Me.txtSungbun.TabIndex = 5
        '
        'herbsInCodeHistoryControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "herbsInCodeHistoryControl"
        Me.Size = New System.Drawing.Size(464, 531)
        CType(Me.spr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FpSpread1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.StackPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel3.ResumeLayout(False)
        Me.StackPanel3.PerformLayout()
        CType(Me.txtSumAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSumKumak.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUpperPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel2.ResumeLayout(False)
        Me.StackPanel2.PerformLayout()
        CType(Me.seYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seBungi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        Me.StackPanel1.PerformLayout()
        CType(Me.txtYCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHerbsName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSungbun.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents spr As FarPoint.Win.Spread.FpSpread
    Friend WithEvents FpSpread1_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents StackPanel2 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtYCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtHerbsName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSungbun As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StackPanel3 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSumAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSumKumak As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtUpperPrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents seYear As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents seBungi As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl

End Class
