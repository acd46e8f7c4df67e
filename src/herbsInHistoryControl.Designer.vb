<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class herbsInHistoryControl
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(herbsInHistoryControl))
        Dim FlatScrollBarRenderer3 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer4 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim GcTextBoxCellType1 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Dim GcTextBoxCellType2 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Me.sprBungi = New FarPoint.Win.Spread.FpSpread()
        Me.sprBungi_구입일자별 = New FarPoint.Win.Spread.SheetView()
        Me.serachControl = New brariTo.herbsSearchControl()
        Me.lblCondition = New DevExpress.XtraEditors.LabelControl()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.sprCode = New FarPoint.Win.Spread.FpSpread()
        Me.sprCode_구입일자별 = New FarPoint.Win.Spread.SheetView()
        CType(Me.sprBungi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprBungi_구입일자별, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprCode_구입일자별, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'sprBungi
        '
        Me.sprBungi.AccessibleDescription = "FpSpread1, 구입일자별, Row 0, Column 0"
        Me.sprBungi.Dock = System.Windows.Forms.DockStyle.Left
        Me.sprBungi.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprBungi.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer1.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer1.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprBungi.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprBungi.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprBungi.Location = New System.Drawing.Point(0, 48)
        Me.sprBungi.Name = "sprBungi"
        Me.sprBungi.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprBungi_구입일자별})
        Me.sprBungi.Size = New System.Drawing.Size(207, 448)
        Me.sprBungi.TabIndex = 1
        Me.sprBungi.TabStrip.ButtonPolicy = FarPoint.Win.Spread.TabStripButtonPolicy.Never
        Me.sprBungi.TabStripInsertTab = False
        Me.sprBungi.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprBungi.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer2.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer2.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprBungi.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        '
        'sprBungi_구입일자별
        '
        Me.sprBungi_구입일자별.Reset()
        Me.sprBungi_구입일자별.SheetName = "구입일자별"
        '여기에 스프레드 시트 데이터를 로드합니다.
        Me.sprBungi_구입일자별.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprBungi_구입일자별.ColumnCount = 2
        Me.sprBungi_구입일자별.RowCount = 1
        Me.sprBungi_구입일자별.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBungi_구입일자별.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBungi_구입일자별.ColumnFooter.DefaultStyle.Locked = False
        Me.sprBungi_구입일자별.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBungi_구입일자별.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBungi_구입일자별.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprBungi_구입일자별.ColumnHeader.Cells.Get(0, 0).Value = "구입일자"
        Me.sprBungi_구입일자별.ColumnHeader.Cells.Get(0, 1).Value = "분기"
        Me.sprBungi_구입일자별.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBungi_구입일자별.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBungi_구입일자별.ColumnHeader.DefaultStyle.Locked = False
        Me.sprBungi_구입일자별.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBungi_구입일자별.Columns.Get(0).Label = "구입일자"
        Me.sprBungi_구입일자별.Columns.Get(0).Locked = True
        Me.sprBungi_구입일자별.Columns.Get(0).Tag = "구입일자"
        Me.sprBungi_구입일자별.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBungi_구입일자별.Columns.Get(0).Width = 90.0!
        Me.sprBungi_구입일자별.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBungi_구입일자별.Columns.Get(1).Label = "분기"
        Me.sprBungi_구입일자별.Columns.Get(1).Locked = True
        Me.sprBungi_구입일자별.Columns.Get(1).Tag = "분기"
        Me.sprBungi_구입일자별.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBungi_구입일자별.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBungi_구입일자별.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBungi_구입일자별.DefaultStyle.Locked = False
        Me.sprBungi_구입일자별.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBungi_구입일자별.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBungi_구입일자별.FilterBar.DefaultStyle.Locked = False
        Me.sprBungi_구입일자별.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBungi_구입일자별.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBungi_구입일자별.FilterBarHeaderStyle.Locked = False
        Me.sprBungi_구입일자별.Protect = True
        Me.sprBungi_구입일자별.RowHeader.Columns.Default.Resizable = False
        Me.sprBungi_구입일자별.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBungi_구입일자별.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBungi_구입일자별.RowHeader.DefaultStyle.Locked = False
        Me.sprBungi_구입일자별.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBungi_구입일자별.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBungi_구입일자별.SheetCornerStyle.Locked = False
        Me.sprBungi_구입일자별.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBungi_구입일자별.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'serachControl
        '
        Me.serachControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.serachControl.Location = New System.Drawing.Point(0, 0)
        Me.serachControl.Name = "serachControl"
        Me.serachControl.Size = New System.Drawing.Size(434, 27)
        Me.serachControl.TabIndex = 7
        '
        'lblCondition
        '
        Me.lblCondition.Appearance.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblCondition.Appearance.Options.UseForeColor = True
        Me.lblCondition.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblCondition.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblCondition.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblCondition.ImageOptions.Image = CType(resources.GetObject("lblCondition.ImageOptions.Image"), System.Drawing.Image)
        Me.lblCondition.Location = New System.Drawing.Point(0, 27)
        Me.lblCondition.Name = "lblCondition"
        Me.lblCondition.Size = New System.Drawing.Size(434, 21)
        Me.lblCondition.TabIndex = 8
        Me.lblCondition.Text = "lblCondition"
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(207, 48)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 448)
        Me.Splitter1.TabIndex = 9
        Me.Splitter1.TabStop = False
        '
        'sprCode
        '
        Me.sprCode.AccessibleDescription = "FpSpread1, 구입일자별, Row 0, Column 0"
        Me.sprCode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprCode.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprCode.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer3.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer3.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer3.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprCode.HorizontalScrollBar.Renderer = FlatScrollBarRenderer3
        Me.sprCode.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprCode.Location = New System.Drawing.Point(210, 48)
        Me.sprCode.Name = "sprCode"
        Me.sprCode.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprCode_구입일자별})
        Me.sprCode.Size = New System.Drawing.Size(224, 448)
        Me.sprCode.TabIndex = 10
        Me.sprCode.TabStrip.ButtonPolicy = FarPoint.Win.Spread.TabStripButtonPolicy.Never
        Me.sprCode.TabStripInsertTab = False
        Me.sprCode.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprCode.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer4.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer4.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer4.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprCode.VerticalScrollBar.Renderer = FlatScrollBarRenderer4
        '
        'sprCode_구입일자별
        '
        Me.sprCode_구입일자별.Reset()
        Me.sprCode_구입일자별.SheetName = "구입일자별"
        '여기에 스프레드 시트 데이터를 로드합니다.
        Me.sprCode_구입일자별.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprCode_구입일자별.ColumnCount = 2
        Me.sprCode_구입일자별.RowCount = 1
        Me.sprCode_구입일자별.RowHeader.ColumnCount = 0
        Me.sprCode_구입일자별.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCode_구입일자별.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCode_구입일자별.ColumnFooter.DefaultStyle.Locked = False
        Me.sprCode_구입일자별.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCode_구입일자별.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCode_구입일자별.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprCode_구입일자별.ColumnHeader.Cells.Get(0, 0).Value = "전산코드"
        Me.sprCode_구입일자별.ColumnHeader.Cells.Get(0, 1).Value = "약재명칭"
        Me.sprCode_구입일자별.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCode_구입일자별.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCode_구입일자별.ColumnHeader.DefaultStyle.Locked = False
        GcTextBoxCellType1.BackgroundImage = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        GcTextBoxCellType1.ClearCollection = True
        GcTextBoxCellType1.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.sprCode_구입일자별.Columns.Get(0).CellType = GcTextBoxCellType1
        Me.sprCode_구입일자별.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCode_구입일자별.Columns.Get(0).Label = "전산코드"
        Me.sprCode_구입일자별.Columns.Get(0).Locked = True
        Me.sprCode_구입일자별.Columns.Get(0).Tag = "전산코드"
        Me.sprCode_구입일자별.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCode_구입일자별.Columns.Get(0).Width = 74.0!
        GcTextBoxCellType2.BackgroundImage = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        GcTextBoxCellType2.ClearCollection = True
        GcTextBoxCellType2.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.sprCode_구입일자별.Columns.Get(1).CellType = GcTextBoxCellType2
        Me.sprCode_구입일자별.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprCode_구입일자별.Columns.Get(1).Label = "약재명칭"
        Me.sprCode_구입일자별.Columns.Get(1).Locked = True
        Me.sprCode_구입일자별.Columns.Get(1).Tag = "약재명칭"
        Me.sprCode_구입일자별.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCode_구입일자별.Columns.Get(1).Width = 122.0!
        Me.sprCode_구입일자별.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCode_구입일자별.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCode_구입일자별.DefaultStyle.Locked = False
        Me.sprCode_구입일자별.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCode_구입일자별.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCode_구입일자별.FilterBar.DefaultStyle.Locked = False
        Me.sprCode_구입일자별.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCode_구입일자별.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCode_구입일자별.FilterBarHeaderStyle.Locked = False
        Me.sprCode_구입일자별.Protect = True
        Me.sprCode_구입일자별.RowHeader.Columns.Default.Resizable = False
        Me.sprCode_구입일자별.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCode_구입일자별.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCode_구입일자별.RowHeader.DefaultStyle.Locked = False
        Me.sprCode_구입일자별.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCode_구입일자별.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCode_구입일자별.SheetCornerStyle.Locked = False
        Me.sprCode_구입일자별.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCode_구입일자별.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'herbsInHistoryControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.sprCode)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.sprBungi)
        Me.Controls.Add(Me.lblCondition)
        Me.Controls.Add(Me.serachControl)
        Me.Name = "herbsInHistoryControl"
        Me.Size = New System.Drawing.Size(434, 496)
        CType(Me.sprBungi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprBungi_구입일자별, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprCode_구입일자별, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents sprBungi As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprBungi_구입일자별 As FarPoint.Win.Spread.SheetView
    Friend WithEvents serachControl As brariTo.herbsSearchControl
    Friend WithEvents lblCondition As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Splitter1 As Splitter
    Friend WithEvents sprCode As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprCode_구입일자별 As FarPoint.Win.Spread.SheetView
End Class
