<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHerbsCalc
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
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.searchControl = New brariTo.herbsSearchControl()
        Me.herbsList = New brariTo.herbsList()
        Me.herbsAdd = New brariTo.herbsCalcAddControl()
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop.SuspendLayout()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlTop
        '
        Me.pnlTop.Controls.Add(Me.searchControl)
        Me.pnlTop.Controls.Add(Me.StackPanel1)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(1200, 42)
        Me.pnlTop.TabIndex = 1
        '
        'StackPanel1
        '
        Me.StackPanel1.Controls.Add(Me.btnExit)
        Me.StackPanel1.Controls.Add(Me.btnCancel)
        Me.StackPanel1.Controls.Add(Me.btnDelete)
        Me.StackPanel1.Controls.Add(Me.btnSave)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.StackPanel1.LayoutDirection = DevExpress.Utils.Layout.StackPanelLayoutDirection.RightToLeft
        Me.StackPanel1.Location = New System.Drawing.Point(868, 2)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(330, 38)
        Me.StackPanel1.TabIndex = 354
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(254, 4)
        Me.btnExit.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 30)
        Me.btnExit.TabIndex = 107
        Me.btnExit.Text = "종료&X"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(177, 4)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 30)
        Me.btnCancel.TabIndex = 106
        Me.btnCancel.Text = "취소&C"
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(100, 4)
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 30)
        Me.btnDelete.TabIndex = 108
        Me.btnDelete.Text = "삭제&D"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(23, 4)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 30)
        Me.btnSave.TabIndex = 104
        Me.btnSave.Text = "저장&S"
        '
        'searchControl
        '
        Me.searchControl.Location = New System.Drawing.Point(5, 7)
        Me.searchControl.Name = "searchControl"
        Me.searchControl.Size = New System.Drawing.Size(441, 27)
        Me.searchControl.TabIndex = 1
        '
        'herbsList
        '
        Me.herbsList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.herbsList.Location = New System.Drawing.Point(0, 42)
        Me.herbsList.Name = "herbsList"
        Me.herbsList.Size = New System.Drawing.Size(650, 558)
        Me.herbsList.TabIndex = 2
        '
        'herbsAdd
        '
        Me.herbsAdd.Dock = System.Windows.Forms.DockStyle.Right
        Me.herbsAdd.Location = New System.Drawing.Point(650, 42)
        Me.herbsAdd.Name = "herbsAdd"
        Me.herbsAdd.Size = New System.Drawing.Size(550, 558)
        Me.herbsAdd.TabIndex = 3
        '
        'frmHerbsCalc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1200, 600)
        Me.Controls.Add(Me.herbsList)
        Me.Controls.Add(Me.herbsAdd)
        Me.Controls.Add(Me.pnlTop)
        Me.Name = "frmHerbsCalc"
        Me.Text = "약재 단가등록"
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop.ResumeLayout(False)
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents btnExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents searchControl As herbsSearchControl
    Friend WithEvents herbsList As herbsList
    Friend WithEvents herbsAdd As herbsCalcAddControl
End Class
