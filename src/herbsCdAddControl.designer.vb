<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class herbsCdAddControl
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(herbsCdAddControl))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim InputMap1 As FarPoint.Win.Spread.InputMap
        Dim InputMap2 As FarPoint.Win.Spread.InputMap
        Dim CellType1 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Dim CellType2 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Dim CellType3 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Dim NumberCellType1 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim ButtonCellType1 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim CellType4 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Dim CellType5 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCode = New DevExpress.XtraEditors.TextEdit()
        Me.StackPanel2 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtName = New DevExpress.XtraEditors.TextEdit()
        Me.StackPanel5 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.dteJungji = New DevExpress.XtraEditors.DateEdit()
        Me.StackPanel6 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtYCode = New DevExpress.XtraEditors.TextEdit()
        Me.StackPanel3 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCategory = New DevExpress.XtraEditors.TextEdit()
        Me.StackPanel7 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDisease = New DevExpress.XtraEditors.TextEdit()
        Me.sprHerbs = New FarPoint.Win.Spread.FpSpread(CType(19, FarPoint.Win.Spread.LegacyBehaviors))
        Me.SheetView1 = New FarPoint.Win.Spread.SheetView()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.bBtn가용량 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn감용량 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn감제품 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn가제품 = New DevExpress.XtraBars.BarButtonItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.StackPanel4 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSubjectCode = New DevExpress.XtraEditors.TextEdit()
        Me.popGagam = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.packInfo = New brariTo.packInfoControl()
        InputMap1 = New FarPoint.Win.Spread.InputMap()
        InputMap2 = New FarPoint.Win.Spread.InputMap()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        CType(Me.txtCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel2.SuspendLayout()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel5.SuspendLayout()
        CType(Me.dteJungji.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteJungji.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel6.SuspendLayout()
        CType(Me.txtYCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel3.SuspendLayout()
        CType(Me.txtCategory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel7.SuspendLayout()
        CType(Me.txtDisease.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprHerbs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SheetView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.StackPanel4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel4.SuspendLayout()
        CType(Me.txtSubjectCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popGagam, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StackPanel1
        '
        Me.StackPanel1.Controls.Add(Me.LabelControl1)
        Me.StackPanel1.Controls.Add(Me.txtCode)
        Me.StackPanel1.Location = New System.Drawing.Point(3, 3)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(199, 23)
        Me.StackPanel1.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl1.ImageOptions.Image = CType(resources.GetObject("LabelControl1.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl1.Location = New System.Drawing.Point(3, 5)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(72, 12)
        Me.LabelControl1.TabIndex = 5
        Me.LabelControl1.Text = "코드"
        '
        'txtCode
        '
        Me.txtCode.Location = New System.Drawing.Point(81, 2)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(115, 18)
        Me.StackPanel1.SetStretched(Me.txtCode, True)
        Me.txtCode.TabIndex = 6
        '
        'StackPanel2
        '
        Me.StackPanel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StackPanel2.Controls.Add(Me.LabelControl2)
        Me.StackPanel2.Controls.Add(Me.txtName)
        Me.StackPanel2.Location = New System.Drawing.Point(3, 82)
        Me.StackPanel2.Name = "StackPanel2"
        Me.StackPanel2.Size = New System.Drawing.Size(513, 23)
        Me.StackPanel2.TabIndex = 2
        '
        'LabelControl2
        '
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl2.ImageOptions.Image = CType(resources.GetObject("LabelControl2.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl2.Location = New System.Drawing.Point(3, 5)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(72, 12)
        Me.LabelControl2.TabIndex = 5
        Me.LabelControl2.Text = "명칭"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(81, 2)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(429, 18)
        Me.StackPanel2.SetStretched(Me.txtName, True)
        Me.txtName.TabIndex = 6
        '
        'StackPanel5
        '
        Me.StackPanel5.Controls.Add(Me.LabelControl4)
        Me.StackPanel5.Controls.Add(Me.dteJungji)
        Me.StackPanel5.Location = New System.Drawing.Point(208, 3)
        Me.StackPanel5.Name = "StackPanel5"
        Me.StackPanel5.Size = New System.Drawing.Size(199, 23)
        Me.StackPanel5.TabIndex = 4
        '
        'LabelControl4
        '
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl4.ImageOptions.Image = CType(resources.GetObject("LabelControl4.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl4.Location = New System.Drawing.Point(3, 5)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(72, 12)
        Me.LabelControl4.TabIndex = 5
        Me.LabelControl4.Text = "중지일자"
        '
        'dteJungji
        '
        Me.dteJungji.EditValue = Nothing
        Me.dteJungji.Location = New System.Drawing.Point(81, 0)
        Me.dteJungji.Name = "dteJungji"
        Me.dteJungji.Properties.ActionButtonIndex = 1
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        Me.dteJungji.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Clear", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteJungji.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteJungji.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.dteJungji.Size = New System.Drawing.Size(115, 24)
        Me.StackPanel5.SetStretched(Me.dteJungji, True)
        Me.dteJungji.TabIndex = 25
        '
        'StackPanel6
        '
        Me.StackPanel6.Controls.Add(Me.LabelControl5)
        Me.StackPanel6.Controls.Add(Me.txtYCode)
        Me.StackPanel6.Location = New System.Drawing.Point(3, 56)
        Me.StackPanel6.Name = "StackPanel6"
        Me.StackPanel6.Size = New System.Drawing.Size(199, 23)
        Me.StackPanel6.TabIndex = 5
        '
        'LabelControl5
        '
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl5.ImageOptions.Image = CType(resources.GetObject("LabelControl5.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl5.Location = New System.Drawing.Point(3, 5)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(72, 12)
        Me.LabelControl5.TabIndex = 5
        Me.LabelControl5.Text = "전산코드"
        '
        'txtYCode
        '
        Me.txtYCode.Location = New System.Drawing.Point(81, 2)
        Me.txtYCode.Name = "txtYCode"
        Me.txtYCode.Properties.ReadOnly = True
        Me.txtYCode.Size = New System.Drawing.Size(115, 18)
        Me.StackPanel6.SetStretched(Me.txtYCode, True)
        Me.txtYCode.TabIndex = 6
        '
        'StackPanel3
        '
        Me.StackPanel3.Controls.Add(Me.LabelControl6)
        Me.StackPanel3.Controls.Add(Me.txtCategory)
        Me.StackPanel3.Location = New System.Drawing.Point(3, 29)
        Me.StackPanel3.Name = "StackPanel3"
        Me.StackPanel3.Size = New System.Drawing.Size(199, 23)
        Me.StackPanel3.TabIndex = 6
        '
        'LabelControl6
        '
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl6.ImageOptions.Image = CType(resources.GetObject("LabelControl6.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl6.Location = New System.Drawing.Point(3, 5)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(72, 12)
        Me.LabelControl6.TabIndex = 5
        Me.LabelControl6.Text = "범주"
        '
        'txtCategory
        '
        Me.txtCategory.Location = New System.Drawing.Point(81, 2)
        Me.txtCategory.Name = "txtCategory"
        Me.txtCategory.Properties.ReadOnly = True
        Me.txtCategory.Size = New System.Drawing.Size(115, 18)
        Me.StackPanel3.SetStretched(Me.txtCategory, True)
        Me.txtCategory.TabIndex = 6
        '
        'StackPanel7
        '
        Me.StackPanel7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StackPanel7.Controls.Add(Me.LabelControl7)
        Me.StackPanel7.Controls.Add(Me.txtDisease)
        Me.StackPanel7.Location = New System.Drawing.Point(208, 29)
        Me.StackPanel7.Name = "StackPanel7"
        Me.StackPanel7.Size = New System.Drawing.Size(308, 23)
        Me.StackPanel7.TabIndex = 7
        '
        'LabelControl7
        '
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl7.ImageOptions.Image = CType(resources.GetObject("LabelControl7.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl7.Location = New System.Drawing.Point(3, 5)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(72, 12)
        Me.LabelControl7.TabIndex = 5
        Me.LabelControl7.Text = "질병"
        '
        'txtDisease
        '
        Me.txtDisease.Location = New System.Drawing.Point(81, 2)
        Me.txtDisease.Name = "txtDisease"
        Me.txtDisease.Properties.ReadOnly = True
        Me.txtDisease.Size = New System.Drawing.Size(224, 18)
        Me.StackPanel7.SetStretched(Me.txtDisease, True)
        Me.txtDisease.TabIndex = 6
        '
        'sprHerbs
        '
        Me.sprHerbs.AccessibleDescription = "sprHerbs, Sheet1, Row 0, Column 0"
        Me.sprHerbs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprHerbs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprHerbs.EditModeReplace = True
        Me.sprHerbs.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.sprHerbs.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprHerbs.Location = New System.Drawing.Point(0, 111)
        Me.sprHerbs.Name = "sprHerbs"
        Me.sprHerbs.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.SheetView1})
        Me.sprHerbs.Size = New System.Drawing.Size(519, 342)
        Me.sprHerbs.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprHerbs.TabIndex = 21
        Me.sprHerbs.TabStripPolicy = FarPoint.Win.Spread.TabStripPolicy.Always
        InputMap1.Parent = New FarPoint.Win.Spread.InputMap()
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Back, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.ClearCell)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Return, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.StartEditing)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(Global.Microsoft.VisualBasic.ChrW(61)), FarPoint.Win.Spread.SpreadActions.StartEditingFormula)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.C, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.ClipboardCopy)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.V, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.ClipboardPasteAll)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.X, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.ClipboardCut)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Insert, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.ClipboardCopy)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Delete, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.ClipboardCut)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Insert, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.ClipboardPasteAll)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.F4, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.RotateReference)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Space, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.SelectRow)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Z, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.Undo)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Y, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.Redo)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Delete, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.ClearSelectedCellsData)
        Me.sprHerbs.SetInputMap(FarPoint.Win.Spread.InputMapMode.WhenAncestorOfFocused, FarPoint.Win.Spread.OperationMode.Normal, InputMap1)
        InputMap2.Parent = New FarPoint.Win.Spread.InputMap()
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Up, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.MoveToPreviousRow)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Down, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.MoveToNextRow)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.MoveToPreviousColumnVisual)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Right, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.MoveToNextColumnVisual)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Up, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.ExtendToPreviousRow)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Down, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.ExtendToNextRow)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.ExtendToPreviousColumnVisual)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Right, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.ExtendToNextColumnVisual)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Up, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.MoveToPreviousRow)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Down, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.MoveToNextRow)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.MoveToPreviousColumnVisual)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Right, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.MoveToNextColumnVisual)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Up, CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys)), FarPoint.Win.Spread.SpreadActions.ExtendToPreviousRow)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Down, CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys)), FarPoint.Win.Spread.SpreadActions.ExtendToNextRow)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Left, CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys)), FarPoint.Win.Spread.SpreadActions.ExtendToPreviousColumnVisual)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Right, CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys)), FarPoint.Win.Spread.SpreadActions.ExtendToNextColumnVisual)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Prior, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.MoveToPreviousPageOfRows)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Next, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.MoveToNextPageOfRows)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Prior, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.MoveToPreviousPageOfColumns)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Next, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.MoveToNextPageOfColumns)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Prior, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.ExtendToPreviousPageOfRows)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Next, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.ExtendToNextPageOfRows)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Prior, CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys)), FarPoint.Win.Spread.SpreadActions.ExtendToPreviousPageOfColumns)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Next, CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys)), FarPoint.Win.Spread.SpreadActions.ExtendToNextPageOfColumns)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Home, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.MoveToFirstColumn)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.End, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.MoveToLastColumn)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Home, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.MoveToFirstCell)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.End, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.MoveToLastCell)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Home, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.ExtendToFirstColumn)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.End, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.ExtendToLastColumn)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Home, CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys)), FarPoint.Win.Spread.SpreadActions.ExtendToFirstCell)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.End, CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys)), FarPoint.Win.Spread.SpreadActions.ExtendToLastCell)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Space, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.SelectColumn)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Space, CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys)), FarPoint.Win.Spread.SpreadActions.SelectSheet)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Escape, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.CancelEditing)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Return, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.StopEditing)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Return, CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys)), FarPoint.Win.Spread.SpreadActions.CSEStopEditing)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Tab, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.MoveToNextColumnWrap)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Tab, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.MoveToPreviousColumnWrap)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.StartEditing)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Oemplus, System.Windows.Forms.Keys.Alt), "AutoSum")
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.F3, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.DateTimeNow)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.F4, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.RotateReference)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Down, System.Windows.Forms.Keys.Alt), FarPoint.Win.Spread.SpreadActions.ComboShowList)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Up, System.Windows.Forms.Keys.Alt), FarPoint.Win.Spread.SpreadActions.ComboShowList)
        Me.sprHerbs.SetInputMap(FarPoint.Win.Spread.InputMapMode.WhenFocused, FarPoint.Win.Spread.OperationMode.Normal, InputMap2)
        '
        'SheetView1
        '
        Me.SheetView1.Reset()
        Me.SheetView1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.SheetView1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.SheetView1.ColumnCount = 7
        Me.SheetView1.RowCount = 1
        Me.SheetView1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.SheetView1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SheetView1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SheetView1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SheetView1.ColumnFooter.DefaultStyle.Locked = False
        Me.SheetView1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.SheetView1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SheetView1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SheetView1.ColumnFooter.Rows.Get(0).Font = New System.Drawing.Font("굴림", 9.0!)
        Me.SheetView1.ColumnFooter.Rows.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SheetView1.ColumnFooter.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.SheetView1.ColumnFooter.Rows.Get(0).Locked = False
        Me.SheetView1.ColumnFooter.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.SheetView1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.SheetView1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.SheetView1.ColumnFooterSheetCornerStyle.Locked = False
        Me.SheetView1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.SheetView1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SheetView1.ColumnHeader.Cells.Get(0, 0).Value = "약재코드"
        Me.SheetView1.ColumnHeader.Cells.Get(0, 1).Value = "본초명"
        Me.SheetView1.ColumnHeader.Cells.Get(0, 2).Value = "약재명칭"
        Me.SheetView1.ColumnHeader.Cells.Get(0, 3).Value = "용량"
        Me.SheetView1.ColumnHeader.Cells.Get(0, 4).Value = " "
        Me.SheetView1.ColumnHeader.Cells.Get(0, 5).Value = "가감"
        Me.SheetView1.ColumnHeader.Cells.Get(0, 6).Value = "성분코드"
        Me.SheetView1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SheetView1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SheetView1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SheetView1.ColumnHeader.DefaultStyle.Locked = False
        Me.SheetView1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.SheetView1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SheetView1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SheetView1.ColumnHeader.Rows.Get(0).Font = New System.Drawing.Font("굴림", 9.0!)
        Me.SheetView1.ColumnHeader.Rows.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SheetView1.ColumnHeader.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.SheetView1.ColumnHeader.Rows.Get(0).Locked = False
        Me.SheetView1.ColumnHeader.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        CellType1.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        CellType1.ClearCollection = True
        CellType1.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.SheetView1.Columns.Get(0).CellType = CellType1
        Me.SheetView1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SheetView1.Columns.Get(0).Label = "약재코드"
        Me.SheetView1.Columns.Get(0).Locked = True
        Me.SheetView1.Columns.Get(0).Tag = "약재코드"
        Me.SheetView1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.SheetView1.Columns.Get(0).Width = 76.0!
        CellType2.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        CellType2.ClearCollection = True
        CellType2.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.SheetView1.Columns.Get(1).CellType = CellType2
        Me.SheetView1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SheetView1.Columns.Get(1).Label = "본초명"
        Me.SheetView1.Columns.Get(1).Locked = True
        Me.SheetView1.Columns.Get(1).Tag = "본초명"
        Me.SheetView1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.SheetView1.Columns.Get(1).Width = 80.0!
        CellType3.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        CellType3.ClearCollection = True
        CellType3.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.SheetView1.Columns.Get(2).CellType = CellType3
        Me.SheetView1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SheetView1.Columns.Get(2).Label = "약재명칭"
        Me.SheetView1.Columns.Get(2).Locked = True
        Me.SheetView1.Columns.Get(2).Tag = "약재명칭"
        Me.SheetView1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.SheetView1.Columns.Get(2).Width = 120.0!
        NumberCellType1.DecimalPlaces = 2
        NumberCellType1.FixedPoint = False
        NumberCellType1.MinimumValue = 0R
        Me.SheetView1.Columns.Get(3).CellType = NumberCellType1
        Me.SheetView1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SheetView1.Columns.Get(3).Label = "용량"
        Me.SheetView1.Columns.Get(3).Tag = "용량"
        Me.SheetView1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        ButtonCellType1.BackgroundStyle = FarPoint.Win.BackStyle.Gradient
        ButtonCellType1.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(255, Byte), Integer))
        ButtonCellType1.ButtonColor2 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        ButtonCellType1.DarkColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(255, Byte), Integer))
        ButtonCellType1.LightColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        ButtonCellType1.Text = ".."
        ButtonCellType1.TextColor = System.Drawing.Color.White
        ButtonCellType1.UseVisualStyleBackColor = False
        Me.SheetView1.Columns.Get(4).CellType = ButtonCellType1
        Me.SheetView1.Columns.Get(4).Label = " "
        Me.SheetView1.Columns.Get(4).Tag = "addButton"
        Me.SheetView1.Columns.Get(4).Width = 30.0!
        CellType4.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        CellType4.ClearCollection = True
        CellType4.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.SheetView1.Columns.Get(5).CellType = CellType4
        Me.SheetView1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SheetView1.Columns.Get(5).Label = "가감"
        Me.SheetView1.Columns.Get(5).Locked = True
        Me.SheetView1.Columns.Get(5).Tag = "가감"
        Me.SheetView1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.SheetView1.Columns.Get(5).Width = 96.0!
        CellType5.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        CellType5.ClearCollection = True
        CellType5.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.SheetView1.Columns.Get(6).CellType = CellType5
        Me.SheetView1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SheetView1.Columns.Get(6).Label = "성분코드"
        Me.SheetView1.Columns.Get(6).Locked = True
        Me.SheetView1.Columns.Get(6).Tag = "성분코드"
        Me.SheetView1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.SheetView1.Columns.Get(6).Width = 111.0!
        Me.SheetView1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SheetView1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SheetView1.DefaultStyle.Locked = False
        Me.SheetView1.DefaultStyle.Parent = "DataAreaDefault"
        Me.SheetView1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SheetView1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SheetView1.FilterBar.DefaultStyle.Locked = False
        Me.SheetView1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.SheetView1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SheetView1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.SheetView1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.SheetView1.FilterBarHeaderStyle.Locked = False
        Me.SheetView1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.SheetView1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SheetView1.Protect = True
        Me.SheetView1.RowHeader.Columns.Default.Resizable = False
        Me.SheetView1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SheetView1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SheetView1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SheetView1.RowHeader.DefaultStyle.Locked = False
        Me.SheetView1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.SheetView1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SheetView1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SheetView1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.SheetView1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.SheetView1.SheetCornerStyle.Locked = False
        Me.SheetView1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.SheetView1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.SheetView1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SheetView1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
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
        Me.barDockControlTop.Size = New System.Drawing.Size(519, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 502)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(519, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 502)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(519, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 502)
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
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.StackPanel4)
        Me.Panel1.Controls.Add(Me.StackPanel1)
        Me.Panel1.Controls.Add(Me.StackPanel2)
        Me.Panel1.Controls.Add(Me.StackPanel7)
        Me.Panel1.Controls.Add(Me.StackPanel5)
        Me.Panel1.Controls.Add(Me.StackPanel3)
        Me.Panel1.Controls.Add(Me.StackPanel6)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(519, 111)
        Me.Panel1.TabIndex = 23
        '
        'StackPanel4
        '
        Me.StackPanel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StackPanel4.Controls.Add(Me.LabelControl3)
        Me.StackPanel4.Controls.Add(Me.txtSubjectCode)
        Me.StackPanel4.Location = New System.Drawing.Point(208, 56)
        Me.StackPanel4.Name = "StackPanel4"
        Me.StackPanel4.Size = New System.Drawing.Size(308, 23)
        Me.StackPanel4.TabIndex = 8
        '
        'LabelControl3
        '
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl3.ImageOptions.Image = CType(resources.GetObject("LabelControl3.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl3.Location = New System.Drawing.Point(3, 5)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(72, 12)
        Me.LabelControl3.TabIndex = 5
        Me.LabelControl3.Text = "처방분류"
        '
        'txtSubjectCode
        '
        Me.txtSubjectCode.Location = New System.Drawing.Point(81, 2)
        Me.txtSubjectCode.Name = "txtSubjectCode"
        Me.txtSubjectCode.Properties.ReadOnly = True
        Me.txtSubjectCode.Size = New System.Drawing.Size(224, 18)
        Me.StackPanel4.SetStretched(Me.txtSubjectCode, True)
        Me.txtSubjectCode.TabIndex = 6
        '
        'popGagam
        '
        Me.popGagam.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn가용량), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn감용량), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn가제품, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn감제품)})
        Me.popGagam.Manager = Me.BarManager1
        Me.popGagam.Name = "popGagam"
        '
        'packInfo
        '
        Me.packInfo.Chongto = 5
        Me.packInfo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.packInfo.Location = New System.Drawing.Point(0, 453)
        Me.packInfo.Name = "packInfo"
        Me.packInfo.Pack = 2
        Me.packInfo.PackCc = 1.0!
        Me.packInfo.Packs = 10
        Me.packInfo.Size = New System.Drawing.Size(519, 49)
        Me.packInfo.TabIndex = 28
        '
        'herbsCdAddControl
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.sprHerbs)
        Me.Controls.Add(Me.packInfo)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "herbsCdAddControl"
        Me.Size = New System.Drawing.Size(519, 502)
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        CType(Me.txtCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel2.ResumeLayout(False)
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel5.ResumeLayout(False)
        CType(Me.dteJungji.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteJungji.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel6.ResumeLayout(False)
        CType(Me.txtYCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel3.ResumeLayout(False)
        CType(Me.txtCategory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel7.ResumeLayout(False)
        CType(Me.txtDisease.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprHerbs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SheetView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.StackPanel4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel4.ResumeLayout(False)
        CType(Me.txtSubjectCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popGagam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StackPanel2 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StackPanel5 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StackPanel6 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtYCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StackPanel3 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCategory As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StackPanel7 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDisease As DevExpress.XtraEditors.TextEdit
    Friend WithEvents sprHerbs As FarPoint.Win.Spread.FpSpread
    Friend WithEvents SheetView1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Panel1 As Panel
    Friend WithEvents dteJungji As DevExpress.XtraEditors.DateEdit
    Friend WithEvents popGagam As DevExpress.XtraBars.PopupMenu
    Friend WithEvents bBtn가용량 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn감용량 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn감제품 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents bBtn가제품 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents packInfo As packInfoControl
    Friend WithEvents StackPanel4 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSubjectCode As DevExpress.XtraEditors.TextEdit
End Class
