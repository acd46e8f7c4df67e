<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHerbsRxHistory
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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
        Me.pnlTop = New DevExpress.XtraEditors.PanelControl()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.btnExit = New DevExpress.XtraEditors.SimpleButton()
        Me.lblInfo = New DevExpress.XtraEditors.LabelControl()
        Me.spr = New FarPoint.Win.Spread.FpSpread()
        Me.spr_Sheet1 = New FarPoint.Win.Spread.SheetView()
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop.SuspendLayout()
        Me.StackPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlTop
        '
        Me.pnlTop.Controls.Add(Me.lblInfo)
        Me.pnlTop.Controls.Add(Me.StackPanel1)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(640, 42)
        Me.pnlTop.TabIndex = 0
        '
        'StackPanel1
        '
        Me.StackPanel1.Controls.Add(Me.btnExit)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.StackPanel1.LayoutDirection = DevExpress.Utils.Layout.StackPanelLayoutDirection.RightToLeft
        Me.StackPanel1.Location = New System.Drawing.Point(559, 2)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(79, 38)
        Me.StackPanel1.TabIndex = 354
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(2, 4)
        Me.btnExit.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 30)
        Me.btnExit.TabIndex = 100
        Me.btnExit.Text = "종료&X"
        '
        'lblInfo
        '
        Me.lblInfo.Location = New System.Drawing.Point(10, 14)
        Me.lblInfo.Size = New System.Drawing.Size(400, 14)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.TabIndex = 1
        '
        'spr
        '
        Me.spr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spr.Location = New System.Drawing.Point(0, 42)
        Me.spr.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr_Sheet1})
        Me.spr.Size = New System.Drawing.Size(640, 318)
        Me.spr.Name = "spr"
        Me.spr.TabIndex = 2
        '
        'spr_Sheet1
        '
        Me.spr_Sheet1.Reset()
        Me.spr_Sheet1.SheetName = "Sheet1"
        Me.spr_Sheet1.ColumnCount = 7
        Me.spr_Sheet1.RowCount = 0
        Me.spr_Sheet1.Columns.Get(0).Label = "약재코드"
        Me.spr_Sheet1.Columns.Get(0).Locked = True
        Me.spr_Sheet1.Columns.Get(0).Tag = "약재코드"
        Me.spr_Sheet1.Columns.Get(0).Width = 80.0!
        Me.spr_Sheet1.Columns.Get(1).Label = "약재명칭"
        Me.spr_Sheet1.Columns.Get(1).Locked = True
        Me.spr_Sheet1.Columns.Get(1).Tag = "약재명칭"
        Me.spr_Sheet1.Columns.Get(1).Width = 150.0!
        Me.spr_Sheet1.Columns.Get(2).Label = "용량"
        Me.spr_Sheet1.Columns.Get(2).Locked = True
        Me.spr_Sheet1.Columns.Get(2).Tag = "용량"
        Me.spr_Sheet1.Columns.Get(2).Width = 60.0!
        Me.spr_Sheet1.Columns.Get(3).Label = "가감"
        Me.spr_Sheet1.Columns.Get(3).Locked = True
        Me.spr_Sheet1.Columns.Get(3).Tag = "가감"
        Me.spr_Sheet1.Columns.Get(3).Width = 80.0!
        Me.spr_Sheet1.Columns.Get(4).Label = "단가"
        Me.spr_Sheet1.Columns.Get(4).Locked = True
        Me.spr_Sheet1.Columns.Get(4).Tag = "단가"
        Me.spr_Sheet1.Columns.Get(4).Width = 70.0!
        Me.spr_Sheet1.Columns.Get(5).Label = "금액"
        Me.spr_Sheet1.Columns.Get(5).Locked = True
        Me.spr_Sheet1.Columns.Get(5).Tag = "금액"
        Me.spr_Sheet1.Columns.Get(5).Width = 70.0!
        Me.spr_Sheet1.Columns.Get(6).Label = "원산지"
        Me.spr_Sheet1.Columns.Get(6).Locked = True
        Me.spr_Sheet1.Columns.Get(6).Tag = "원산지"
        Me.spr_Sheet1.Columns.Get(6).Width = 80.0!
        Me.spr_Sheet1.Protect = True
        '
        'frmHerbsRxHistory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 360)
        Me.Controls.Add(Me.spr)
        Me.Controls.Add(Me.pnlTop)
        Me.Name = "frmHerbsRxHistory"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "처방 이력"
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop.ResumeLayout(False)
        Me.StackPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents btnExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblInfo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents spr As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spr_Sheet1 As FarPoint.Win.Spread.SheetView
End Class
