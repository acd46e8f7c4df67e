<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class herbsPresSearchControl
    Inherits System.Windows.Forms.UserControl

    'UserControl 오버라이드는 구성 요소 목록을 정리합니다.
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
        Me.StackPanel2 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbCategory = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbDisease = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtCode = New DevExpress.XtraEditors.TextEdit()
        Me.cmbSearch = New DevExpress.XtraEditors.ComboBoxEdit()
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel2.SuspendLayout()
        CType(Me.cmbCategory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDisease.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSearch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StackPanel2
        '
        Me.StackPanel2.Controls.Add(Me.LabelControl1)
        Me.StackPanel2.Controls.Add(Me.cmbCategory)
        Me.StackPanel2.Controls.Add(Me.LabelControl2)
        Me.StackPanel2.Controls.Add(Me.cmbDisease)
        Me.StackPanel2.Controls.Add(Me.cmbSearch)
        Me.StackPanel2.Controls.Add(Me.txtCode)
        Me.StackPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StackPanel2.Location = New System.Drawing.Point(0, 0)
        Me.StackPanel2.Name = "StackPanel2"
        Me.StackPanel2.Size = New System.Drawing.Size(569, 27)
        Me.StackPanel2.TabIndex = 3
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(3, 7)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(24, 12)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "범주"
        '
        'cmbCategory
        '
        Me.cmbCategory.Location = New System.Drawing.Point(33, 4)
        Me.cmbCategory.Name = "cmbCategory"
        Me.cmbCategory.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCategory.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbCategory.Size = New System.Drawing.Size(100, 18)
        Me.cmbCategory.TabIndex = 0
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(139, 7)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(24, 12)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "질병"
        '
        'cmbDisease
        '
        Me.cmbDisease.Location = New System.Drawing.Point(169, 4)
        Me.cmbDisease.Name = "cmbDisease"
        Me.cmbDisease.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbDisease.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbDisease.Size = New System.Drawing.Size(100, 18)
        Me.cmbDisease.TabIndex = 3
        '
        'txtCode
        '
        Me.txtCode.Location = New System.Drawing.Point(357, 4)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(100, 18)
        Me.txtCode.TabIndex = 5
        '
        'cmbSearch
        '
        Me.cmbSearch.Location = New System.Drawing.Point(275, 4)
        Me.cmbSearch.Name = "cmbSearch"
        Me.cmbSearch.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSearch.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSearch.Size = New System.Drawing.Size(76, 18)
        Me.cmbSearch.TabIndex = 6
        '
        'herbsPresSearchControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.StackPanel2)
        Me.Name = "herbsPresSearchControl"
        Me.Size = New System.Drawing.Size(569, 27)
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel2.ResumeLayout(False)
        Me.StackPanel2.PerformLayout()
        CType(Me.cmbCategory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDisease.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSearch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents StackPanel2 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents txtCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbCategory As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbDisease As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSearch As DevExpress.XtraEditors.ComboBoxEdit
End Class
