<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class herbsRxPatientInfoControl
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(herbsRxPatientInfoControl))
        Me.StackPanel4 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtChart = New DevExpress.XtraEditors.TextEdit()
        Me.txtSuname = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSex = New DevExpress.XtraEditors.TextEdit()
        Me.txtAge = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.txtYuhyung = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtJinchal = New DevExpress.XtraEditors.TextEdit()
        Me.chkCheck = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.StackPanel4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel4.SuspendLayout()
        CType(Me.txtChart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSuname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSex.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAge.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYuhyung.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJinchal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StackPanel4
        '
        Me.StackPanel4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.StackPanel4.Appearance.Options.UseBackColor = True
        Me.StackPanel4.Controls.Add(Me.LabelControl8)
        Me.StackPanel4.Controls.Add(Me.txtChart)
        Me.StackPanel4.Controls.Add(Me.txtSuname)
        Me.StackPanel4.Controls.Add(Me.LabelControl2)
        Me.StackPanel4.Controls.Add(Me.txtSex)
        Me.StackPanel4.Controls.Add(Me.txtAge)
        Me.StackPanel4.Controls.Add(Me.LabelControl10)
        Me.StackPanel4.Controls.Add(Me.txtYuhyung)
        Me.StackPanel4.Controls.Add(Me.LabelControl1)
        Me.StackPanel4.Controls.Add(Me.txtJinchal)
        Me.StackPanel4.Controls.Add(Me.chkCheck)
        Me.StackPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StackPanel4.Location = New System.Drawing.Point(0, 0)
        Me.StackPanel4.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.StackPanel4.Name = "StackPanel4"
        Me.StackPanel4.Size = New System.Drawing.Size(631, 22)
        Me.StackPanel4.TabIndex = 27
        '
        'LabelControl8
        '
        Me.LabelControl8.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl8.ImageOptions.SvgImage = CType(resources.GetObject("LabelControl8.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.LabelControl8.ImageOptions.SvgImageSize = New System.Drawing.Size(10, 10)
        Me.LabelControl8.Location = New System.Drawing.Point(10, 4)
        Me.LabelControl8.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(39, 14)
        Me.LabelControl8.TabIndex = 0
        Me.LabelControl8.Text = "차트"
        '
        'txtChart
        '
        Me.txtChart.Location = New System.Drawing.Point(55, 2)
        Me.txtChart.Margin = New System.Windows.Forms.Padding(3, 3, 1, 3)
        Me.txtChart.Name = "txtChart"
        Me.txtChart.Size = New System.Drawing.Size(67, 18)
        Me.txtChart.TabIndex = 3
        '
        'txtSuname
        '
        Me.txtSuname.Location = New System.Drawing.Point(124, 2)
        Me.txtSuname.Margin = New System.Windows.Forms.Padding(1, 3, 3, 3)
        Me.txtSuname.Name = "txtSuname"
        Me.txtSuname.Size = New System.Drawing.Size(68, 18)
        Me.txtSuname.TabIndex = 5
        '
        'LabelControl2
        '
        Me.LabelControl2.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl2.ImageOptions.SvgImage = CType(resources.GetObject("LabelControl2.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.LabelControl2.ImageOptions.SvgImageSize = New System.Drawing.Size(10, 10)
        Me.LabelControl2.Location = New System.Drawing.Point(198, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(57, 14)
        Me.LabelControl2.TabIndex = 10
        Me.LabelControl2.Text = "성/나이"
        '
        'txtSex
        '
        Me.txtSex.Location = New System.Drawing.Point(261, 2)
        Me.txtSex.Margin = New System.Windows.Forms.Padding(3, 3, 1, 3)
        Me.txtSex.Name = "txtSex"
        Me.txtSex.Size = New System.Drawing.Size(18, 18)
        Me.txtSex.TabIndex = 7
        '
        'txtAge
        '
        Me.txtAge.Location = New System.Drawing.Point(283, 2)
        Me.txtAge.Margin = New System.Windows.Forms.Padding(3, 3, 1, 3)
        Me.txtAge.Name = "txtAge"
        Me.txtAge.Size = New System.Drawing.Size(29, 18)
        Me.txtAge.TabIndex = 28
        '
        'LabelControl10
        '
        Me.LabelControl10.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl10.ImageOptions.SvgImage = CType(resources.GetObject("LabelControl10.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.LabelControl10.ImageOptions.SvgImageSize = New System.Drawing.Size(10, 10)
        Me.LabelControl10.Location = New System.Drawing.Point(316, 4)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(39, 14)
        Me.LabelControl10.TabIndex = 4
        Me.LabelControl10.Text = "유형"
        '
        'txtYuhyung
        '
        Me.txtYuhyung.Location = New System.Drawing.Point(361, 2)
        Me.txtYuhyung.Margin = New System.Windows.Forms.Padding(3, 3, 1, 3)
        Me.txtYuhyung.Name = "txtYuhyung"
        Me.txtYuhyung.Size = New System.Drawing.Size(35, 18)
        Me.txtYuhyung.TabIndex = 6
        '
        'LabelControl1
        '
        Me.LabelControl1.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl1.ImageOptions.SvgImage = CType(resources.GetObject("LabelControl1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.LabelControl1.ImageOptions.SvgImageSize = New System.Drawing.Size(10, 10)
        Me.LabelControl1.Location = New System.Drawing.Point(400, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(39, 14)
        Me.LabelControl1.TabIndex = 9
        Me.LabelControl1.Text = "진찰"
        '
        'txtJinchal
        '
        Me.txtJinchal.Location = New System.Drawing.Point(445, 2)
        Me.txtJinchal.Margin = New System.Windows.Forms.Padding(3, 3, 1, 3)
        Me.txtJinchal.Name = "txtJinchal"
        Me.txtJinchal.Size = New System.Drawing.Size(35, 18)
        Me.txtJinchal.TabIndex = 8
        '
        'chkCheck
        '
        Me.chkCheck.Enabled = False
        Me.chkCheck.Location = New System.Drawing.Point(484, 1)
        Me.chkCheck.Name = "chkCheck"
        Me.chkCheck.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.chkCheck.Properties.Appearance.Options.UseForeColor = True
        Me.chkCheck.Properties.Caption = "체크리스트제출"
        Me.chkCheck.Size = New System.Drawing.Size(104, 20)
        Me.chkCheck.TabIndex = 29
        '
        'herbsRxPatientInfoControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.StackPanel4)
        Me.Name = "herbsRxPatientInfoControl"
        Me.Size = New System.Drawing.Size(631, 22)
        CType(Me.StackPanel4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel4.ResumeLayout(False)
        Me.StackPanel4.PerformLayout()
        CType(Me.txtChart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSuname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSex.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAge.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYuhyung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJinchal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents StackPanel4 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtChart As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSuname As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSex As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAge As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtYuhyung As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtJinchal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkCheck As DevExpress.XtraEditors.CheckEdit
End Class
