<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class herbsRxAddControl
    Inherits System.Windows.Forms.UserControl

    'UserControl은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(herbsRxAddControl))
        Dim InputMap3 As FarPoint.Win.Spread.InputMap = New FarPoint.Win.Spread.InputMap()
        Dim InputMap1 As FarPoint.Win.Spread.InputMap = New FarPoint.Win.Spread.InputMap()
        Dim ButtonCellType1 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim GcTextBoxCellType5 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Dim GcTextBoxCellType6 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Dim NumberCellType1 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim CurrencyCellType1 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType()
        Dim CurrencyCellType2 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType()
        Dim GcTextBoxCellType7 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Dim GcTextBoxCellType8 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Dim GcTextBoxCellType9 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Me.StackPanel5 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCode = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.txtName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDisease = New DevExpress.XtraEditors.TextEdit()
        Me.sprHerbs = New FarPoint.Win.Spread.FpSpread(CType(19, FarPoint.Win.Spread.LegacyBehaviors))
        Me.SheetView1 = New FarPoint.Win.Spread.SheetView()
        Me.packInfo = New brariTo.packInfoControl()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbGubun = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnBaseSetting = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSubject = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtYmd = New DevExpress.XtraEditors.TextEdit()
        Me.chkSim = New DevExpress.XtraEditors.CheckEdit()
        Me.StackPanel4 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPrDocType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPrMeonheo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPrName = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.pnlPub = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPubName = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPubYoyangkiho = New DevExpress.XtraEditors.TextEdit()
        Me.StackPanel2 = New DevExpress.Utils.Layout.StackPanel()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNum = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.seUseDay = New DevExpress.XtraEditors.SpinEdit()
        Me.btnSetUseday = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbGu = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.bBtn가용량 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn감용량 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn감제품 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn가제품 = New DevExpress.XtraBars.BarButtonItem()
        Me.popGagam = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.btnCd = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.StackPanel5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel5.SuspendLayout()
        CType(Me.txtCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDisease.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprHerbs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SheetView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        CType(Me.cmbGubun.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSubject.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYmd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel4.SuspendLayout()
        CType(Me.cmbPrDocType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrMeonheo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPrName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlPub, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPub.SuspendLayout()
        CType(Me.cmbPubName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPubYoyangkiho.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel2.SuspendLayout()
        CType(Me.txtNum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seUseDay.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popGagam, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StackPanel5
        '
        Me.StackPanel5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.StackPanel5.Appearance.Options.UseBackColor = True
        Me.StackPanel5.Controls.Add(Me.LabelControl13)
        Me.StackPanel5.Controls.Add(Me.txtCode)
        Me.StackPanel5.Controls.Add(Me.LabelControl14)
        Me.StackPanel5.Controls.Add(Me.txtName)
        Me.StackPanel5.Controls.Add(Me.LabelControl15)
        Me.StackPanel5.Controls.Add(Me.txtDisease)
        Me.StackPanel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel5.Location = New System.Drawing.Point(0, 88)
        Me.StackPanel5.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.StackPanel5.Name = "StackPanel5"
        Me.StackPanel5.Size = New System.Drawing.Size(634, 22)
        Me.StackPanel5.TabIndex = 23
        '
        'LabelControl13
        '
        Me.LabelControl13.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl13.ImageOptions.SvgImage = CType(resources.GetObject("LabelControl13.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.LabelControl13.ImageOptions.SvgImageSize = New System.Drawing.Size(10, 10)
        Me.LabelControl13.Location = New System.Drawing.Point(3, 4)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(39, 14)
        Me.LabelControl13.TabIndex = 7
        Me.LabelControl13.Text = "코드"
        '
        'txtCode
        '
        Me.txtCode.Location = New System.Drawing.Point(48, 2)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Properties.ReadOnly = True
        Me.txtCode.Size = New System.Drawing.Size(67, 18)
        Me.txtCode.TabIndex = 8
        '
        'LabelControl14
        '
        Me.LabelControl14.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl14.ImageOptions.SvgImage = CType(resources.GetObject("LabelControl14.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.LabelControl14.ImageOptions.SvgImageSize = New System.Drawing.Size(10, 10)
        Me.LabelControl14.Location = New System.Drawing.Point(121, 4)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(39, 14)
        Me.LabelControl14.TabIndex = 6
        Me.LabelControl14.Text = "명칭"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(166, 2)
        Me.txtName.Name = "txtName"
        Me.txtName.Properties.ReadOnly = True
        Me.txtName.Size = New System.Drawing.Size(219, 18)
        Me.txtName.TabIndex = 9
        '
        'LabelControl15
        '
        Me.LabelControl15.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl15.ImageOptions.SvgImage = CType(resources.GetObject("LabelControl15.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.LabelControl15.ImageOptions.SvgImageSize = New System.Drawing.Size(10, 10)
        Me.LabelControl15.Location = New System.Drawing.Point(391, 4)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(39, 14)
        Me.LabelControl15.TabIndex = 10
        Me.LabelControl15.Text = "질병"
        '
        'txtDisease
        '
        Me.txtDisease.Location = New System.Drawing.Point(436, 2)
        Me.txtDisease.Name = "txtDisease"
        Me.txtDisease.Properties.ReadOnly = True
        Me.txtDisease.Size = New System.Drawing.Size(106, 18)
        Me.txtDisease.TabIndex = 11
        '
        'sprHerbs
        '
        Me.sprHerbs.AccessibleDescription = "sprHerbs, Sheet1, Row 0, Column 0"
        Me.sprHerbs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprHerbs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprHerbs.EditModeReplace = True
        Me.sprHerbs.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.sprHerbs.HorizontalScrollBarPolicy = CType(0, FarPoint.Win.Spread.ScrollBarPolicy)
        Me.sprHerbs.Location = New System.Drawing.Point(0, 110)
        Me.sprHerbs.Name = "sprHerbs"
        Me.sprHerbs.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.SheetView1})
        Me.sprHerbs.Size = New System.Drawing.Size(634, 480)
        Me.sprHerbs.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprHerbs.TabIndex = 22
        Me.sprHerbs.TabStripPolicy = CType(1, FarPoint.Win.Spread.TabStripPolicy)
        InputMap3.Parent = New FarPoint.Win.Spread.InputMap()
        InputMap3.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Back, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.ClearCell)
        InputMap3.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Return, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.StartEditing)
        InputMap3.Parent.Put(New FarPoint.Win.Spread.Keystroke("="c), FarPoint.Win.Spread.SpreadActions.StartEditingFormula)
        InputMap3.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.C, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.ClipboardCopy)
        InputMap3.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.V, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.ClipboardPasteAll)
        InputMap3.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.X, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.ClipboardCut)
        InputMap3.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Insert, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.ClipboardCopy)
        InputMap3.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Delete, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.ClipboardCut)
        InputMap3.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Insert, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.ClipboardPasteAll)
        InputMap3.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.F4, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.RotateReference)
        InputMap3.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Space, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.SelectRow)
        InputMap3.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Z, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.Undo)
        InputMap3.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Y, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.Redo)
        InputMap3.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Delete, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.ClearSelectedCellsData)
        Me.sprHerbs.SetInputMap(FarPoint.Win.Spread.InputMapMode.WhenFocused, FarPoint.Win.Spread.OperationMode.Normal, InputMap3)
        InputMap1.Parent = New FarPoint.Win.Spread.InputMap()
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Up, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.MoveToPreviousRow)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Down, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.MoveToNextRow)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.MoveToPreviousColumnVisual)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Right, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.MoveToNextColumnVisual)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Up, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.ExtendToPreviousRow)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Down, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.ExtendToNextRow)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.ExtendToPreviousColumnVisual)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Right, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.ExtendToNextColumnVisual)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Up, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.MoveToPreviousRow)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Down, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.MoveToNextRow)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.MoveToPreviousColumnVisual)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Right, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.MoveToNextColumnVisual)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Up, System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.ExtendToPreviousRow)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Down, System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.ExtendToNextRow)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.ExtendToPreviousColumnVisual)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Right, System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.ExtendToNextColumnVisual)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Prior, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.MoveToPreviousPageOfRows)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Next, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.MoveToNextPageOfRows)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Prior, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.MoveToPreviousPageOfColumns)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Next, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.MoveToNextPageOfColumns)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Prior, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.ExtendToPreviousPageOfRows)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Next, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.ExtendToNextPageOfRows)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Prior, System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.ExtendToPreviousPageOfColumns)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Next, System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.ExtendToNextPageOfColumns)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Home, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.MoveToFirstColumn)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.[End], System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.MoveToLastColumn)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Home, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.MoveToFirstCell)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.[End], System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.MoveToLastCell)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Home, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.ExtendToFirstColumn)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.[End], System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.ExtendToLastColumn)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Home, System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.ExtendToFirstCell)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.[End], System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.ExtendToLastCell)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Space, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.SelectColumn)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Space, System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.SelectSheet)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Escape, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.CancelEditing)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Return, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.StopEditing)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Return, System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.CSEStopEditing)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Tab, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.MoveToNextColumnWrap)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Tab, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.MoveToPreviousColumnWrap)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.StartEditing)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Oemplus, System.Windows.Forms.Keys.Alt), "AutoSum")
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.F3, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.DateTimeNow)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.F4, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.RotateReference)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Down, System.Windows.Forms.Keys.Alt), FarPoint.Win.Spread.SpreadActions.ComboShowList)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Up, System.Windows.Forms.Keys.Alt), FarPoint.Win.Spread.SpreadActions.ComboShowList)
        Me.sprHerbs.SetInputMap(FarPoint.Win.Spread.InputMapMode.WhenAncestorOfFocused, FarPoint.Win.Spread.OperationMode.Normal, InputMap1)
        '
        'SheetView1
        '
        Me.SheetView1.Reset()
        Me.SheetView1.SheetName = "Sheet1"
        Me.SheetView1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.SheetView1.ColumnCount = 10
        Me.SheetView1.ColumnFooter.RowCount = 2
        Me.SheetView1.RowCount = 1
        Me.SheetView1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.SheetView1.ColumnFooter.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.SheetView1.ColumnFooter.Cells.Get(0, 2).Value = "계:"
        Me.SheetView1.ColumnFooter.Cells.Get(0, 3).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SheetView1.ColumnFooter.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.SheetView1.ColumnFooter.Cells.Get(0, 3).Value = "0"
        Me.SheetView1.ColumnFooter.Cells.Get(0, 4).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SheetView1.ColumnFooter.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.SheetView1.ColumnFooter.Cells.Get(0, 4).Value = "0"
        Me.SheetView1.ColumnFooter.Cells.Get(0, 5).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SheetView1.ColumnFooter.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.SheetView1.ColumnFooter.Cells.Get(0, 5).Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SheetView1.ColumnFooter.Cells.Get(0, 6).RowSpan = 2
        Me.SheetView1.ColumnFooter.Cells.Get(0, 6).Value = "상한" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "단가"
        Me.SheetView1.ColumnFooter.Cells.Get(0, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SheetView1.ColumnFooter.Cells.Get(0, 7).Value = "2첩"
        Me.SheetView1.ColumnFooter.Cells.Get(0, 8).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SheetView1.ColumnFooter.Cells.Get(0, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.SheetView1.ColumnFooter.Cells.Get(0, 8).Value = "0"
        Me.SheetView1.ColumnFooter.Cells.Get(1, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.SheetView1.ColumnFooter.Cells.Get(1, 2).Value = "총계:"
        Me.SheetView1.ColumnFooter.Cells.Get(1, 3).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SheetView1.ColumnFooter.Cells.Get(1, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.SheetView1.ColumnFooter.Cells.Get(1, 3).Value = "0"
        Me.SheetView1.ColumnFooter.Cells.Get(1, 4).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SheetView1.ColumnFooter.Cells.Get(1, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.SheetView1.ColumnFooter.Cells.Get(1, 4).Value = "0"
        Me.SheetView1.ColumnFooter.Cells.Get(1, 5).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SheetView1.ColumnFooter.Cells.Get(1, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.SheetView1.ColumnFooter.Cells.Get(1, 5).Value = "0"
        Me.SheetView1.ColumnFooter.Cells.Get(1, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SheetView1.ColumnFooter.Cells.Get(1, 7).Value = "총액"
        Me.SheetView1.ColumnFooter.Cells.Get(1, 8).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SheetView1.ColumnFooter.Cells.Get(1, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.SheetView1.ColumnFooter.Cells.Get(1, 8).Value = "0"
        Me.SheetView1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.SheetView1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SheetView1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SheetView1.ColumnFooter.DefaultStyle.Locked = False
        Me.SheetView1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.SheetView1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.SheetView1.ColumnFooter.RowCount = 2
        Me.SheetView1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.SheetView1.ColumnFooter.Rows.Get(0).Font = New System.Drawing.Font("굴림", 9.0!)
        Me.SheetView1.ColumnFooter.Rows.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SheetView1.ColumnFooter.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SheetView1.ColumnFooter.Rows.Get(0).Locked = False
        Me.SheetView1.ColumnFooter.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView1.ColumnFooter.Visible = True
        Me.SheetView1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.SheetView1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.SheetView1.ColumnFooterSheetCornerStyle.Locked = False
        Me.SheetView1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.SheetView1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.SheetView1.ColumnHeader.Cells.Get(0, 0).Value = " "
        Me.SheetView1.ColumnHeader.Cells.Get(0, 1).Value = "본초명"
        Me.SheetView1.ColumnHeader.Cells.Get(0, 2).Value = "약재명칭"
        Me.SheetView1.ColumnHeader.Cells.Get(0, 3).Value = "용량"
        Me.SheetView1.ColumnHeader.Cells.Get(0, 4).Value = "단가"
        Me.SheetView1.ColumnHeader.Cells.Get(0, 5).Value = "금액"
        Me.SheetView1.ColumnHeader.Cells.Get(0, 6).Value = "원산지"
        Me.SheetView1.ColumnHeader.Cells.Get(0, 7).Value = "가감"
        Me.SheetView1.ColumnHeader.Cells.Get(0, 8).Value = "약재코드"
        Me.SheetView1.ColumnHeader.Cells.Get(0, 9).Value = "성분코드"
        Me.SheetView1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.SheetView1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SheetView1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SheetView1.ColumnHeader.DefaultStyle.Locked = False
        Me.SheetView1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.SheetView1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.SheetView1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.SheetView1.ColumnHeader.Rows.Get(0).Font = New System.Drawing.Font("굴림", 9.0!)
        Me.SheetView1.ColumnHeader.Rows.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SheetView1.ColumnHeader.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SheetView1.ColumnHeader.Rows.Get(0).Locked = False
        Me.SheetView1.ColumnHeader.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        ButtonCellType1.BackgroundStyle = CType(1, FarPoint.Win.BackStyle)
        ButtonCellType1.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(255, Byte), Integer))
        ButtonCellType1.ButtonColor2 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        ButtonCellType1.DarkColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(255, Byte), Integer))
        ButtonCellType1.LightColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        ButtonCellType1.Text = ">"
        ButtonCellType1.TextColor = System.Drawing.Color.White
        ButtonCellType1.UseVisualStyleBackColor = False
        Me.SheetView1.Columns.Get(0).CellType = ButtonCellType1
        Me.SheetView1.Columns.Get(0).Label = " "
        Me.SheetView1.Columns.Get(0).Tag = "addButton"
        Me.SheetView1.Columns.Get(0).Width = 18.0!
        GcTextBoxCellType5.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        GcTextBoxCellType5.ClearCollection = True
        GcTextBoxCellType5.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.SheetView1.Columns.Get(1).CellType = GcTextBoxCellType5
        Me.SheetView1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.SheetView1.Columns.Get(1).Label = "본초명"
        Me.SheetView1.Columns.Get(1).Locked = True
        Me.SheetView1.Columns.Get(1).Tag = "본초명"
        Me.SheetView1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        GcTextBoxCellType6.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        GcTextBoxCellType6.ClearCollection = True
        GcTextBoxCellType6.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.SheetView1.Columns.Get(2).CellType = GcTextBoxCellType6
        Me.SheetView1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.SheetView1.Columns.Get(2).Label = "약재명칭"
        Me.SheetView1.Columns.Get(2).Locked = True
        Me.SheetView1.Columns.Get(2).Tag = "약재명칭"
        Me.SheetView1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView1.Columns.Get(2).Width = 120.0!
        NumberCellType1.DecimalPlaces = 2
        NumberCellType1.FixedPoint = False
        NumberCellType1.MinimumValue = 0R
        Me.SheetView1.Columns.Get(3).CellType = NumberCellType1
        Me.SheetView1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.SheetView1.Columns.Get(3).Label = "용량"
        Me.SheetView1.Columns.Get(3).Locked = True
        Me.SheetView1.Columns.Get(3).Tag = "용량"
        Me.SheetView1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CurrencyCellType1.DecimalPlaces = 2
        CurrencyCellType1.FixedPoint = False
        CurrencyCellType1.MaximumValue = New Decimal(New Integer() {1000000000, 0, 0, 131072})
        CurrencyCellType1.MinimumValue = New Decimal(New Integer() {1000000000, 0, 0, -2147352576})
        CurrencyCellType1.Separator = ","
        CurrencyCellType1.ShowCurrencySymbol = False
        CurrencyCellType1.ShowSeparator = True
        Me.SheetView1.Columns.Get(4).CellType = CurrencyCellType1
        Me.SheetView1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.SheetView1.Columns.Get(4).Label = "단가"
        Me.SheetView1.Columns.Get(4).Tag = "단가"
        Me.SheetView1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView1.Columns.Get(4).Width = 62.0!
        CurrencyCellType2.DecimalPlaces = 0
        CurrencyCellType2.FixedPoint = False
        CurrencyCellType2.MaximumValue = New Decimal(New Integer() {10000000, 0, 0, 0})
        CurrencyCellType2.MinimumValue = New Decimal(New Integer() {10000000, 0, 0, -2147483648})
        CurrencyCellType2.Separator = ","
        CurrencyCellType2.ShowCurrencySymbol = False
        CurrencyCellType2.ShowSeparator = True
        Me.SheetView1.Columns.Get(5).CellType = CurrencyCellType2
        Me.SheetView1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.SheetView1.Columns.Get(5).Label = "금액"
        Me.SheetView1.Columns.Get(5).Locked = True
        Me.SheetView1.Columns.Get(5).Tag = "금액"
        Me.SheetView1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView1.Columns.Get(5).Width = 72.0!
        Me.SheetView1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.SheetView1.Columns.Get(6).Label = "원산지"
        Me.SheetView1.Columns.Get(6).Locked = False
        Me.SheetView1.Columns.Get(6).Tag = "원산지"
        Me.SheetView1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView1.Columns.Get(6).Width = 50.0!
        GcTextBoxCellType7.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        GcTextBoxCellType7.ClearCollection = True
        GcTextBoxCellType7.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.SheetView1.Columns.Get(7).CellType = GcTextBoxCellType7
        Me.SheetView1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.SheetView1.Columns.Get(7).Label = "가감"
        Me.SheetView1.Columns.Get(7).Locked = True
        Me.SheetView1.Columns.Get(7).Tag = "가감"
        Me.SheetView1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        GcTextBoxCellType8.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        GcTextBoxCellType8.ClearCollection = True
        GcTextBoxCellType8.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.SheetView1.Columns.Get(8).CellType = GcTextBoxCellType8
        Me.SheetView1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.SheetView1.Columns.Get(8).Label = "약재코드"
        Me.SheetView1.Columns.Get(8).Locked = True
        Me.SheetView1.Columns.Get(8).Tag = "약재코드"
        Me.SheetView1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView1.Columns.Get(8).Width = 76.0!
        GcTextBoxCellType9.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        GcTextBoxCellType9.ClearCollection = True
        GcTextBoxCellType9.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.SheetView1.Columns.Get(9).CellType = GcTextBoxCellType9
        Me.SheetView1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.SheetView1.Columns.Get(9).Label = "성분코드"
        Me.SheetView1.Columns.Get(9).Locked = True
        Me.SheetView1.Columns.Get(9).Tag = "성분코드"
        Me.SheetView1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView1.Columns.Get(9).Width = 111.0!
        Me.SheetView1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SheetView1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SheetView1.DefaultStyle.Locked = False
        Me.SheetView1.DefaultStyle.Parent = "DataAreaDefault"
        Me.SheetView1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SheetView1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SheetView1.FilterBar.DefaultStyle.Locked = False
        Me.SheetView1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.SheetView1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.SheetView1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.SheetView1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.SheetView1.FilterBarHeaderStyle.Locked = False
        Me.SheetView1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.SheetView1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.SheetView1.Protect = True
        Me.SheetView1.RowHeader.Columns.Default.Resizable = False
        Me.SheetView1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.SheetView1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SheetView1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SheetView1.RowHeader.DefaultStyle.Locked = False
        Me.SheetView1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.SheetView1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.SheetView1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.SheetView1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.SheetView1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.SheetView1.SheetCornerStyle.Locked = False
        Me.SheetView1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.SheetView1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.SheetView1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'packInfo
        '
        Me.packInfo.Chongto = 5
        Me.packInfo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.packInfo.Location = New System.Drawing.Point(0, 590)
        Me.packInfo.Name = "packInfo"
        Me.packInfo.Pack = 2
        Me.packInfo.PackCc = 1.0!
        Me.packInfo.Packs = 10
        Me.packInfo.Size = New System.Drawing.Size(634, 50)
        Me.packInfo.TabIndex = 24
        Me.packInfo.yAnyTime = "식후"
        Me.packInfo.yHour = 0
        Me.packInfo.yMinute = 30
        Me.packInfo.yUsage = "매"
        '
        'StackPanel1
        '
        Me.StackPanel1.Controls.Add(Me.LabelControl12)
        Me.StackPanel1.Controls.Add(Me.cmbGubun)
        Me.StackPanel1.Controls.Add(Me.btnBaseSetting)
        Me.StackPanel1.Controls.Add(Me.LabelControl11)
        Me.StackPanel1.Controls.Add(Me.txtSubject)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel1.Location = New System.Drawing.Point(0, 22)
        Me.StackPanel1.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(634, 22)
        Me.StackPanel1.TabIndex = 27
        '
        'LabelControl12
        '
        Me.LabelControl12.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl12.ImageOptions.SvgImage = CType(resources.GetObject("LabelControl12.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.LabelControl12.ImageOptions.SvgImageSize = New System.Drawing.Size(10, 10)
        Me.LabelControl12.Location = New System.Drawing.Point(3, 4)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(63, 14)
        Me.LabelControl12.TabIndex = 7
        Me.LabelControl12.Text = "탕전구분"
        '
        'cmbGubun
        '
        Me.cmbGubun.EditValue = "자체탕전"
        Me.cmbGubun.Location = New System.Drawing.Point(72, 2)
        Me.cmbGubun.Name = "cmbGubun"
        Me.cmbGubun.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGubun.Properties.TextEditStyle = CType(2, DevExpress.XtraEditors.Controls.TextEditStyles)
        Me.cmbGubun.Size = New System.Drawing.Size(122, 18)
        Me.cmbGubun.TabIndex = 1
        '
        'btnBaseSetting
        '
        Me.btnBaseSetting.AutoSize = True
        Me.btnBaseSetting.ImageOptions.Image = CType(resources.GetObject("btnBaseSetting.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBaseSetting.Location = New System.Drawing.Point(200, 0)
        Me.btnBaseSetting.Name = "btnBaseSetting"
        Me.btnBaseSetting.Size = New System.Drawing.Size(74, 22)
        Me.btnBaseSetting.TabIndex = 14
        Me.btnBaseSetting.Text = "기본설정"
        '
        'LabelControl11
        '
        Me.LabelControl11.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl11.ImageOptions.SvgImage = CType(resources.GetObject("LabelControl11.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.LabelControl11.ImageOptions.SvgImageSize = New System.Drawing.Size(10, 10)
        Me.LabelControl11.Location = New System.Drawing.Point(280, 4)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(63, 14)
        Me.LabelControl11.TabIndex = 12
        Me.LabelControl11.Text = "처방분류"
        '
        'txtSubject
        '
        Me.txtSubject.Location = New System.Drawing.Point(349, 2)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Properties.ReadOnly = True
        Me.txtSubject.Size = New System.Drawing.Size(176, 18)
        Me.txtSubject.TabIndex = 13
        '
        'LabelControl3
        '
        Me.LabelControl3.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl3.ImageOptions.SvgImage = CType(resources.GetObject("LabelControl3.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.LabelControl3.ImageOptions.SvgImageSize = New System.Drawing.Size(10, 10)
        Me.LabelControl3.Location = New System.Drawing.Point(20, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(51, 14)
        Me.LabelControl3.TabIndex = 3
        Me.LabelControl3.Text = "진료일"
        '
        'txtYmd
        '
        Me.txtYmd.Location = New System.Drawing.Point(77, 2)
        Me.txtYmd.Name = "txtYmd"
        Me.txtYmd.Properties.ReadOnly = True
        Me.txtYmd.Size = New System.Drawing.Size(82, 18)
        Me.txtYmd.TabIndex = 1
        '
        'chkSim
        '
        Me.chkSim.Location = New System.Drawing.Point(352, 1)
        Me.chkSim.Name = "chkSim"
        Me.chkSim.Properties.AutoWidth = True
        Me.chkSim.Properties.Caption = "심층변증방제기술료"
        Me.chkSim.Size = New System.Drawing.Size(131, 20)
        Me.chkSim.TabIndex = 0
        Me.chkSim.ToolTip = "첩약 처방 시 처방 일수 10일당 1회 산정"
        '
        'StackPanel4
        '
        Me.StackPanel4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.StackPanel4.Appearance.Options.UseBackColor = True
        Me.StackPanel4.Controls.Add(Me.LabelControl7)
        Me.StackPanel4.Controls.Add(Me.LabelControl8)
        Me.StackPanel4.Controls.Add(Me.cmbPrDocType)
        Me.StackPanel4.Controls.Add(Me.LabelControl9)
        Me.StackPanel4.Controls.Add(Me.txtPrMeonheo)
        Me.StackPanel4.Controls.Add(Me.LabelControl10)
        Me.StackPanel4.Controls.Add(Me.cmbPrName)
        Me.StackPanel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel4.Location = New System.Drawing.Point(0, 44)
        Me.StackPanel4.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.StackPanel4.Name = "StackPanel4"
        Me.StackPanel4.Size = New System.Drawing.Size(634, 22)
        Me.StackPanel4.TabIndex = 26
        '
        'LabelControl7
        '
        Me.LabelControl7.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl7.ImageOptions.SvgImage = CType(resources.GetObject("LabelControl7.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.LabelControl7.ImageOptions.SvgImageSize = New System.Drawing.Size(15, 15)
        Me.LabelControl7.Location = New System.Drawing.Point(3, 1)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(3, 3, 0, 0)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(68, 19)
        Me.LabelControl7.TabIndex = 1
        Me.LabelControl7.Text = "조제탕전"
        '
        'LabelControl8
        '
        Me.LabelControl8.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl8.ImageOptions.SvgImage = CType(resources.GetObject("LabelControl8.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.LabelControl8.ImageOptions.SvgImageSize = New System.Drawing.Size(10, 10)
        Me.LabelControl8.Location = New System.Drawing.Point(81, 4)
        Me.LabelControl8.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(63, 14)
        Me.LabelControl8.TabIndex = 0
        Me.LabelControl8.Text = "면허종류"
        '
        'cmbPrDocType
        '
        Me.cmbPrDocType.EditValue = ""
        Me.cmbPrDocType.Location = New System.Drawing.Point(150, 2)
        Me.cmbPrDocType.Name = "cmbPrDocType"
        Me.cmbPrDocType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPrDocType.Properties.TextEditStyle = CType(2, DevExpress.XtraEditors.Controls.TextEditStyles)
        Me.cmbPrDocType.Size = New System.Drawing.Size(78, 18)
        Me.cmbPrDocType.TabIndex = 1
        '
        'LabelControl9
        '
        Me.LabelControl9.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl9.ImageOptions.SvgImage = CType(resources.GetObject("LabelControl9.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.LabelControl9.ImageOptions.SvgImageSize = New System.Drawing.Size(10, 10)
        Me.LabelControl9.Location = New System.Drawing.Point(234, 4)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(63, 14)
        Me.LabelControl9.TabIndex = 2
        Me.LabelControl9.Text = "면허번호"
        '
        'txtPrMeonheo
        '
        Me.txtPrMeonheo.Location = New System.Drawing.Point(303, 2)
        Me.txtPrMeonheo.Name = "txtPrMeonheo"
        Me.txtPrMeonheo.Size = New System.Drawing.Size(82, 18)
        Me.txtPrMeonheo.TabIndex = 3
        '
        'LabelControl10
        '
        Me.LabelControl10.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl10.ImageOptions.SvgImage = CType(resources.GetObject("LabelControl10.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.LabelControl10.ImageOptions.SvgImageSize = New System.Drawing.Size(10, 10)
        Me.LabelControl10.Location = New System.Drawing.Point(391, 4)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(63, 14)
        Me.LabelControl10.TabIndex = 4
        Me.LabelControl10.Text = "담당자명"
        '
        'cmbPrName
        '
        Me.cmbPrName.EditValue = ""
        Me.cmbPrName.Location = New System.Drawing.Point(460, 2)
        Me.cmbPrName.Name = "cmbPrName"
        Me.cmbPrName.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPrName.Size = New System.Drawing.Size(78, 18)
        Me.cmbPrName.TabIndex = 6
        '
        'pnlPub
        '
        Me.pnlPub.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlPub.Appearance.Options.UseBackColor = True
        Me.pnlPub.Controls.Add(Me.LabelControl6)
        Me.pnlPub.Controls.Add(Me.LabelControl4)
        Me.pnlPub.Controls.Add(Me.cmbPubName)
        Me.pnlPub.Controls.Add(Me.LabelControl5)
        Me.pnlPub.Controls.Add(Me.txtPubYoyangkiho)
        Me.pnlPub.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlPub.Location = New System.Drawing.Point(0, 66)
        Me.pnlPub.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.pnlPub.Name = "pnlPub"
        Me.pnlPub.Size = New System.Drawing.Size(634, 22)
        Me.pnlPub.TabIndex = 25
        '
        'LabelControl6
        '
        Me.LabelControl6.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl6.ImageOptions.SvgImage = CType(resources.GetObject("LabelControl6.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.LabelControl6.ImageOptions.SvgImageSize = New System.Drawing.Size(15, 15)
        Me.LabelControl6.Location = New System.Drawing.Point(3, 1)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(3, 3, 0, 0)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(68, 19)
        Me.LabelControl6.TabIndex = 1
        Me.LabelControl6.Text = "공동탕전"
        '
        'LabelControl4
        '
        Me.LabelControl4.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl4.ImageOptions.SvgImage = CType(resources.GetObject("LabelControl4.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.LabelControl4.ImageOptions.SvgImageSize = New System.Drawing.Size(10, 10)
        Me.LabelControl4.Location = New System.Drawing.Point(81, 4)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(63, 14)
        Me.LabelControl4.TabIndex = 0
        Me.LabelControl4.Text = "기관이름"
        '
        'cmbPubName
        '
        Me.cmbPubName.EditValue = ""
        Me.cmbPubName.Location = New System.Drawing.Point(150, 2)
        Me.cmbPubName.Name = "cmbPubName"
        Me.cmbPubName.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPubName.Properties.TextEditStyle = CType(2, DevExpress.XtraEditors.Controls.TextEditStyles)
        Me.cmbPubName.Size = New System.Drawing.Size(144, 18)
        Me.cmbPubName.TabIndex = 1
        '
        'LabelControl5
        '
        Me.LabelControl5.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl5.ImageOptions.SvgImage = CType(resources.GetObject("LabelControl5.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.LabelControl5.ImageOptions.SvgImageSize = New System.Drawing.Size(10, 10)
        Me.LabelControl5.Location = New System.Drawing.Point(300, 4)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(63, 14)
        Me.LabelControl5.TabIndex = 2
        Me.LabelControl5.Text = "기관기호"
        '
        'txtPubYoyangkiho
        '
        Me.txtPubYoyangkiho.Location = New System.Drawing.Point(369, 2)
        Me.txtPubYoyangkiho.Name = "txtPubYoyangkiho"
        Me.txtPubYoyangkiho.Properties.ReadOnly = True
        Me.txtPubYoyangkiho.Size = New System.Drawing.Size(82, 18)
        Me.txtPubYoyangkiho.TabIndex = 4
        '
        'StackPanel2
        '
        Me.StackPanel2.Controls.Add(Me.SimpleButton1)
        Me.StackPanel2.Controls.Add(Me.LabelControl3)
        Me.StackPanel2.Controls.Add(Me.txtYmd)
        Me.StackPanel2.Controls.Add(Me.LabelControl2)
        Me.StackPanel2.Controls.Add(Me.txtNum)
        Me.StackPanel2.Controls.Add(Me.LabelControl16)
        Me.StackPanel2.Controls.Add(Me.seUseDay)
        Me.StackPanel2.Controls.Add(Me.btnSetUseday)
        Me.StackPanel2.Controls.Add(Me.chkSim)
        Me.StackPanel2.Controls.Add(Me.LabelControl1)
        Me.StackPanel2.Controls.Add(Me.cmbGu)
        Me.StackPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel2.Location = New System.Drawing.Point(0, 0)
        Me.StackPanel2.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.StackPanel2.Name = "StackPanel2"
        Me.StackPanel2.Size = New System.Drawing.Size(634, 22)
        Me.StackPanel2.TabIndex = 28
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(3, 4)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(11, 14)
        Me.SimpleButton1.TabIndex = 16
        Me.SimpleButton1.Text = "SimpleButton1"
        '
        'LabelControl2
        '
        Me.LabelControl2.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl2.ImageOptions.SvgImage = CType(resources.GetObject("LabelControl2.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.LabelControl2.ImageOptions.SvgImageSize = New System.Drawing.Size(10, 10)
        Me.LabelControl2.Location = New System.Drawing.Point(165, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(37, 14)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "NO."
        '
        'txtNum
        '
        Me.txtNum.Location = New System.Drawing.Point(208, 2)
        Me.txtNum.Name = "txtNum"
        Me.txtNum.Properties.ReadOnly = True
        Me.txtNum.Size = New System.Drawing.Size(37, 18)
        Me.txtNum.TabIndex = 10
        '
        'LabelControl16
        '
        Me.LabelControl16.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl16.Location = New System.Drawing.Point(263, 5)
        Me.LabelControl16.Margin = New System.Windows.Forms.Padding(15, 3, 0, 3)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(24, 12)
        Me.LabelControl16.TabIndex = 14
        Me.LabelControl16.Text = "기간"
        '
        'seUseDay
        '
        Me.seUseDay.EditValue = New Decimal(New Integer() {7, 0, 0, 0})
        Me.seUseDay.Location = New System.Drawing.Point(290, 1)
        Me.seUseDay.Name = "seUseDay"
        Me.seUseDay.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.seUseDay.Properties.EditValueChangedDelay = 1
        Me.seUseDay.Properties.IsFloatValue = False
        Me.seUseDay.Properties.MaskSettings.Set("mask", "N00")
        Me.seUseDay.Properties.MaxValue = New Decimal(New Integer() {30, 0, 0, 0})
        Me.seUseDay.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.seUseDay.Size = New System.Drawing.Size(30, 20)
        Me.seUseDay.TabIndex = 15
        '
        'btnSetUseday
        '
        Me.btnSetUseday.ImageOptions.Image = CType(resources.GetObject("btnSetUseday.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSetUseday.Location = New System.Drawing.Point(326, 2)
        Me.btnSetUseday.Name = "btnSetUseday"
        Me.btnSetUseday.Size = New System.Drawing.Size(20, 18)
        Me.btnSetUseday.TabIndex = 17
        '
        'LabelControl1
        '
        Me.LabelControl1.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl1.ImageOptions.SvgImage = CType(resources.GetObject("LabelControl1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.LabelControl1.ImageOptions.SvgImageSize = New System.Drawing.Size(10, 10)
        Me.LabelControl1.Location = New System.Drawing.Point(489, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(63, 14)
        Me.LabelControl1.TabIndex = 9
        Me.LabelControl1.Text = "본인부담"
        '
        'cmbGu
        '
        Me.cmbGu.EditValue = "0 급여"
        Me.cmbGu.Location = New System.Drawing.Point(558, 2)
        Me.cmbGu.Name = "cmbGu"
        Me.cmbGu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGu.Properties.TextEditStyle = CType(2, DevExpress.XtraEditors.Controls.TextEditStyles)
        Me.cmbGu.Size = New System.Drawing.Size(71, 18)
        Me.cmbGu.TabIndex = 8
        '
        'BarManager1
        '
        Me.BarManager1.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("가감", New System.Guid("1acbb162-f7e9-49bb-b7b9-d72c297d6b0b"))})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.bBtn가용량, Me.bBtn감용량, Me.bBtn감제품, Me.bBtn가제품})
        Me.BarManager1.MaxItemId = 4
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(634, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 640)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(634, 0)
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
        Me.barDockControlRight.Location = New System.Drawing.Point(634, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 640)
        '
        'bBtn가용량
        '
        Me.bBtn가용량.Caption = "가(加) 용량"
        Me.bBtn가용량.CategoryGuid = New System.Guid("1acbb162-f7e9-49bb-b7b9-d72c297d6b0b")
        Me.bBtn가용량.Id = 0
        Me.bBtn가용량.ImageOptions.Image = CType(resources.GetObject("bBtn가용량.ImageOptions.Image"), System.Drawing.Image)
        Me.bBtn가용량.ImageOptions.LargeImage = CType(resources.GetObject("bBtn가용량.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bBtn가용량.Name = "bBtn가용량"
        '
        'bBtn감용량
        '
        Me.bBtn감용량.Caption = "감(減) 용량"
        Me.bBtn감용량.CategoryGuid = New System.Guid("1acbb162-f7e9-49bb-b7b9-d72c297d6b0b")
        Me.bBtn감용량.Id = 1
        Me.bBtn감용량.ImageOptions.Image = CType(resources.GetObject("bBtn감용량.ImageOptions.Image"), System.Drawing.Image)
        Me.bBtn감용량.ImageOptions.LargeImage = CType(resources.GetObject("bBtn감용량.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bBtn감용량.Name = "bBtn감용량"
        '
        'bBtn감제품
        '
        Me.bBtn감제품.Caption = "감(減) 제품"
        Me.bBtn감제품.CategoryGuid = New System.Guid("1acbb162-f7e9-49bb-b7b9-d72c297d6b0b")
        Me.bBtn감제품.Id = 2
        Me.bBtn감제품.ImageOptions.Image = CType(resources.GetObject("bBtn감제품.ImageOptions.Image"), System.Drawing.Image)
        Me.bBtn감제품.ImageOptions.LargeImage = CType(resources.GetObject("bBtn감제품.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bBtn감제품.Name = "bBtn감제품"
        '
        'bBtn가제품
        '
        Me.bBtn가제품.Caption = "가(加) 제품"
        Me.bBtn가제품.CategoryGuid = New System.Guid("1acbb162-f7e9-49bb-b7b9-d72c297d6b0b")
        Me.bBtn가제품.Id = 3
        Me.bBtn가제품.ImageOptions.Image = CType(resources.GetObject("bBtn가제품.ImageOptions.Image"), System.Drawing.Image)
        Me.bBtn가제품.ImageOptions.LargeImage = CType(resources.GetObject("bBtn가제품.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bBtn가제품.Name = "bBtn가제품"
        '
        'popGagam
        '
        Me.popGagam.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn가용량), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn감용량), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn가제품, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn감제품)})
        Me.popGagam.Manager = Me.BarManager1
        Me.popGagam.Name = "popGagam"
        '
        'btnCd
        '
        Me.btnCd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCd.Location = New System.Drawing.Point(505, 590)
        Me.btnCd.LookAndFeel.SkinName = "Office 2016 Dark"
        Me.btnCd.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnCd.Name = "btnCd"
        Me.btnCd.Size = New System.Drawing.Size(125, 21)
        Me.btnCd.TabIndex = 33
        Me.btnCd.Text = "사용자처방에 추가"
        '
        'herbsRxAddControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnCd)
        Me.Controls.Add(Me.sprHerbs)
        Me.Controls.Add(Me.StackPanel5)
        Me.Controls.Add(Me.pnlPub)
        Me.Controls.Add(Me.StackPanel4)
        Me.Controls.Add(Me.StackPanel1)
        Me.Controls.Add(Me.packInfo)
        Me.Controls.Add(Me.StackPanel2)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "herbsRxAddControl"
        Me.Size = New System.Drawing.Size(634, 640)
        CType(Me.StackPanel5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel5.ResumeLayout(False)
        Me.StackPanel5.PerformLayout()
        CType(Me.txtCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDisease.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprHerbs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SheetView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        Me.StackPanel1.PerformLayout()
        CType(Me.cmbGubun.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSubject.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYmd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel4.ResumeLayout(False)
        Me.StackPanel4.PerformLayout()
        CType(Me.cmbPrDocType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrMeonheo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPrName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlPub, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPub.ResumeLayout(False)
        Me.pnlPub.PerformLayout()
        CType(Me.cmbPubName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPubYoyangkiho.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel2.ResumeLayout(False)
        Me.StackPanel2.PerformLayout()
        CType(Me.txtNum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seUseDay.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popGagam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents StackPanel5 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDisease As DevExpress.XtraEditors.TextEdit
    Friend WithEvents sprHerbs As FarPoint.Win.Spread.FpSpread
    Friend WithEvents SheetView1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents packInfo As packInfoControl
    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbGubun As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtYmd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkSim As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents StackPanel4 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbPrDocType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPrMeonheo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlPub As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbPubName As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPubYoyangkiho As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StackPanel2 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents bBtn가용량 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn감용량 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn감제품 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn가제품 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents popGagam As DevExpress.XtraBars.PopupMenu
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbGu As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbPrName As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNum As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnCd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSubject As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnBaseSetting As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents seUseDay As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSetUseday As DevExpress.XtraEditors.SimpleButton
End Class
