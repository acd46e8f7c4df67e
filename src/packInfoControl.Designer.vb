<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class packInfoControl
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
    '코드 편집기에서는 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.StackPanel8 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.sePack = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbChongto = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.sePacks = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.sePackCc = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbUsage = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbAnyTime = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.seHour = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.seMinute = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.StackPanel8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel8.SuspendLayout()
        CType(Me.sePack.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbChongto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sePacks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sePackCc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        CType(Me.cmbUsage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAnyTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seHour.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seMinute.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StackPanel8
        '
        Me.StackPanel8.Controls.Add(Me.LabelControl8)
        Me.StackPanel8.Controls.Add(Me.sePack)
        Me.StackPanel8.Controls.Add(Me.LabelControl9)
        Me.StackPanel8.Controls.Add(Me.LabelControl10)
        Me.StackPanel8.Controls.Add(Me.cmbChongto)
        Me.StackPanel8.Controls.Add(Me.LabelControl11)
        Me.StackPanel8.Controls.Add(Me.LabelControl12)
        Me.StackPanel8.Controls.Add(Me.sePacks)
        Me.StackPanel8.Controls.Add(Me.LabelControl13)
        Me.StackPanel8.Controls.Add(Me.LabelControl14)
        Me.StackPanel8.Controls.Add(Me.sePackCc)
        Me.StackPanel8.Controls.Add(Me.LabelControl15)
        Me.StackPanel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel8.Location = New System.Drawing.Point(0, 0)
        Me.StackPanel8.Name = "StackPanel8"
        Me.StackPanel8.Size = New System.Drawing.Size(446, 24)
        Me.StackPanel8.TabIndex = 23
        '
        'LabelControl8
        '
        Me.LabelControl8.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl8.Location = New System.Drawing.Point(5, 6)
        Me.LabelControl8.Margin = New System.Windows.Forms.Padding(5, 3, 0, 3)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(42, 12)
        Me.LabelControl8.TabIndex = 5
        Me.LabelControl8.Text = "1일복용"
        '
        'sePack
        '
        Me.sePack.EditValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.sePack.Location = New System.Drawing.Point(50, 2)
        Me.sePack.Name = "sePack"
        Me.sePack.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.sePack.Properties.EditValueChangedDelay = 1
        Me.sePack.Properties.IsFloatValue = False
        Me.sePack.Properties.MaskSettings.Set("mask", "N00")
        Me.sePack.Properties.MaxValue = New Decimal(New Integer() {9, 0, 0, 0})
        Me.sePack.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.sePack.Size = New System.Drawing.Size(32, 20)
        Me.sePack.TabIndex = 6
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(85, 6)
        Me.LabelControl9.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(12, 12)
        Me.LabelControl9.TabIndex = 7
        Me.LabelControl9.Text = "팩"
        '
        'LabelControl10
        '
        Me.LabelControl10.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl10.Location = New System.Drawing.Point(115, 6)
        Me.LabelControl10.Margin = New System.Windows.Forms.Padding(15, 3, 0, 3)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(36, 12)
        Me.LabelControl10.TabIndex = 8
        Me.LabelControl10.Text = "복용일"
        '
        'cmbChongto
        '
        Me.cmbChongto.EditValue = "5"
        Me.cmbChongto.Location = New System.Drawing.Point(154, 3)
        Me.cmbChongto.Name = "cmbChongto"
        Me.cmbChongto.Properties.Appearance.Options.UseTextOptions = True
        Me.cmbChongto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.cmbChongto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbChongto.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbChongto.Size = New System.Drawing.Size(36, 18)
        Me.cmbChongto.TabIndex = 28
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(193, 6)
        Me.LabelControl11.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(12, 12)
        Me.LabelControl11.TabIndex = 10
        Me.LabelControl11.Text = "일"
        '
        'LabelControl12
        '
        Me.LabelControl12.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl12.Location = New System.Drawing.Point(223, 6)
        Me.LabelControl12.Margin = New System.Windows.Forms.Padding(15, 3, 0, 3)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(24, 12)
        Me.LabelControl12.TabIndex = 11
        Me.LabelControl12.Text = "팩수"
        '
        'sePacks
        '
        Me.sePacks.EditValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.sePacks.Location = New System.Drawing.Point(250, 2)
        Me.sePacks.Name = "sePacks"
        Me.sePacks.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.sePacks.Properties.EditValueChangedDelay = 1
        Me.sePacks.Properties.IsFloatValue = False
        Me.sePacks.Properties.MaskSettings.Set("mask", "N00")
        Me.sePacks.Properties.MaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.sePacks.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.sePacks.Size = New System.Drawing.Size(38, 20)
        Me.sePacks.TabIndex = 12
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(291, 6)
        Me.LabelControl13.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(12, 12)
        Me.LabelControl13.TabIndex = 13
        Me.LabelControl13.Text = "팩"
        '
        'LabelControl14
        '
        Me.LabelControl14.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl14.Location = New System.Drawing.Point(321, 6)
        Me.LabelControl14.Margin = New System.Windows.Forms.Padding(15, 3, 0, 3)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(18, 12)
        Me.LabelControl14.TabIndex = 14
        Me.LabelControl14.Text = "1팩"
        '
        'sePackCc
        '
        Me.sePackCc.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.sePackCc.Location = New System.Drawing.Point(342, 2)
        Me.sePackCc.Name = "sePackCc"
        Me.sePackCc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.sePackCc.Properties.IsFloatValue = False
        Me.sePackCc.Properties.MaskSettings.Set("mask", "N00")
        Me.sePackCc.Properties.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.sePackCc.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.sePackCc.Size = New System.Drawing.Size(43, 20)
        Me.sePackCc.TabIndex = 15
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(388, 6)
        Me.LabelControl15.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(14, 12)
        Me.LabelControl15.TabIndex = 16
        Me.LabelControl15.Text = "cc"
        '
        'StackPanel1
        '
        Me.StackPanel1.Controls.Add(Me.LabelControl1)
        Me.StackPanel1.Controls.Add(Me.cmbUsage)
        Me.StackPanel1.Controls.Add(Me.cmbAnyTime)
        Me.StackPanel1.Controls.Add(Me.seHour)
        Me.StackPanel1.Controls.Add(Me.LabelControl2)
        Me.StackPanel1.Controls.Add(Me.seMinute)
        Me.StackPanel1.Controls.Add(Me.LabelControl3)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel1.Location = New System.Drawing.Point(0, 24)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(446, 24)
        Me.StackPanel1.TabIndex = 24
        '
        'LabelControl1
        '
        Me.LabelControl1.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl1.Location = New System.Drawing.Point(15, 6)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(15, 3, 0, 3)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(32, 12)
        Me.LabelControl1.TabIndex = 36
        Me.LabelControl1.Text = "  용법"
        '
        'cmbUsage
        '
        Me.cmbUsage.EditValue = "매"
        Me.cmbUsage.Location = New System.Drawing.Point(50, 3)
        Me.cmbUsage.Name = "cmbUsage"
        Me.cmbUsage.Properties.Appearance.Options.UseTextOptions = True
        Me.cmbUsage.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.cmbUsage.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbUsage.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbUsage.Size = New System.Drawing.Size(74, 18)
        Me.cmbUsage.TabIndex = 37
        '
        'cmbAnyTime
        '
        Me.cmbAnyTime.EditValue = "식후"
        Me.cmbAnyTime.Location = New System.Drawing.Point(130, 3)
        Me.cmbAnyTime.Name = "cmbAnyTime"
        Me.cmbAnyTime.Properties.Appearance.Options.UseTextOptions = True
        Me.cmbAnyTime.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.cmbAnyTime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbAnyTime.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbAnyTime.Size = New System.Drawing.Size(51, 18)
        Me.cmbAnyTime.TabIndex = 38
        '
        'seHour
        '
        Me.seHour.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seHour.Location = New System.Drawing.Point(187, 2)
        Me.seHour.Name = "seHour"
        Me.seHour.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.seHour.Properties.IsFloatValue = False
        Me.seHour.Properties.MaskSettings.Set("mask", "N00")
        Me.seHour.Properties.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.seHour.Properties.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seHour.Size = New System.Drawing.Size(38, 20)
        Me.seHour.TabIndex = 39
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(228, 6)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(12, 12)
        Me.LabelControl2.TabIndex = 40
        Me.LabelControl2.Text = "시"
        '
        'seMinute
        '
        Me.seMinute.EditValue = New Decimal(New Integer() {30, 0, 0, 0})
        Me.seMinute.Location = New System.Drawing.Point(246, 2)
        Me.seMinute.Name = "seMinute"
        Me.seMinute.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.seMinute.Properties.IsFloatValue = False
        Me.seMinute.Properties.MaskSettings.Set("mask", "N00")
        Me.seMinute.Properties.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.seMinute.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.seMinute.Size = New System.Drawing.Size(38, 20)
        Me.seMinute.TabIndex = 41
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(287, 6)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(40, 12)
        Me.LabelControl3.TabIndex = 42
        Me.LabelControl3.Text = "분 복용"
        '
        'packInfoControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.StackPanel1)
        Me.Controls.Add(Me.StackPanel8)
        Me.Name = "packInfoControl"
        Me.Size = New System.Drawing.Size(446, 50)
        CType(Me.StackPanel8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel8.ResumeLayout(False)
        Me.StackPanel8.PerformLayout()
        CType(Me.sePack.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbChongto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sePacks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sePackCc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        Me.StackPanel1.PerformLayout()
        CType(Me.cmbUsage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAnyTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seHour.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seMinute.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents StackPanel8 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents sePack As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbChongto As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents sePacks As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents sePackCc As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbUsage As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbAnyTime As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents seHour As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents seMinute As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
End Class
