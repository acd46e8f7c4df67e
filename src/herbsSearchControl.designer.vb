<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class herbsSearchControl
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(herbsSearchControl))
        Me.StackPanel4 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSearch = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtSearch = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.luEditSiteBase = New DevExpress.XtraEditors.LookUpEdit()
        CType(Me.StackPanel4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel4.SuspendLayout()
        CType(Me.cmbSearch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSearch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.luEditSiteBase.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StackPanel4
        '
        Me.StackPanel4.Controls.Add(Me.LabelControl2)
        Me.StackPanel4.Controls.Add(Me.cmbSearch)
        Me.StackPanel4.Controls.Add(Me.txtSearch)
        Me.StackPanel4.Controls.Add(Me.LabelControl3)
        Me.StackPanel4.Controls.Add(Me.luEditSiteBase)
        Me.StackPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StackPanel4.Location = New System.Drawing.Point(0, 0)
        Me.StackPanel4.Name = "StackPanel4"
        Me.StackPanel4.Size = New System.Drawing.Size(441, 27)
        Me.StackPanel4.TabIndex = 4
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl2.ImageOptions.Image = CType(resources.GetObject("LabelControl2.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl2.Location = New System.Drawing.Point(6, 4)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(6, 3, 3, 3)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(55, 19)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "조회"
        '
        'cmbSearch
        '
        Me.cmbSearch.Location = New System.Drawing.Point(67, 4)
        Me.cmbSearch.Name = "cmbSearch"
        Me.cmbSearch.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSearch.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSearch.Size = New System.Drawing.Size(62, 18)
        Me.cmbSearch.TabIndex = 3
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(135, 4)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(107, 18)
        Me.StackPanel4.SetStretched(Me.txtSearch, True)
        Me.txtSearch.TabIndex = 6
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl3.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl3.ImageOptions.Image = CType(resources.GetObject("LabelControl3.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl3.Location = New System.Drawing.Point(251, 4)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(6, 3, 3, 3)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(73, 19)
        Me.LabelControl3.TabIndex = 4
        Me.LabelControl3.Text = "제약사"
        '
        'luEditSiteBase
        '
        Me.luEditSiteBase.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.luEditSiteBase.Location = New System.Drawing.Point(330, 4)
        Me.luEditSiteBase.Name = "luEditSiteBase"
        Me.luEditSiteBase.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.luEditSiteBase.Properties.DropDownRows = 15
        Me.luEditSiteBase.Properties.NullText = ""
        Me.luEditSiteBase.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.luEditSiteBase.Size = New System.Drawing.Size(108, 18)
        Me.StackPanel4.SetStretched(Me.luEditSiteBase, True)
        Me.luEditSiteBase.TabIndex = 5
        '
        'herbsSearchControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.StackPanel4)
        Me.Name = "herbsSearchControl"
        Me.Size = New System.Drawing.Size(441, 27)
        CType(Me.StackPanel4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel4.ResumeLayout(False)
        CType(Me.cmbSearch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSearch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.luEditSiteBase.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents StackPanel4 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbSearch As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtSearch As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents luEditSiteBase As DevExpress.XtraEditors.LookUpEdit
End Class
