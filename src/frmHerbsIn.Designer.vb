<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHerbsIn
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
        Me.btnNew = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.searchControl = New brariTo.herbsSearchControl()
        Me.herbsInAdd = New brariTo.herbsInAddControl()
        Me.herbsList = New brariTo.herbsList()
        Me.herbsInCodeHistory = New brariTo.herbsInCodeHistoryControl()
        Me.herbsInHistory = New brariTo.herbsInHistoryControl()
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop.SuspendLayout()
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
        Me.pnlTop.Size = New System.Drawing.Size(1480, 42)
        Me.pnlTop.TabIndex = 0
        '
        'StackPanel1
        '
        Me.StackPanel1.Controls.Add(Me.btnExit)
        Me.StackPanel1.Controls.Add(Me.btnNew)
        Me.StackPanel1.Controls.Add(Me.btnDelete)
        Me.StackPanel1.Controls.Add(Me.btnSave)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.StackPanel1.LayoutDirection = DevExpress.Utils.Layout.StackPanelLayoutDirection.RightToLeft
        Me.StackPanel1.Location = New System.Drawing.Point(1168, 2)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(310, 38)
        Me.StackPanel1.TabIndex = 354
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(233, 4)
        Me.btnExit.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 30)
        Me.btnExit.TabIndex = 100
        Me.btnExit.Text = "종료&X"
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(157, 4)
        Me.btnNew.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(75, 30)
        Me.btnNew.TabIndex = 101
        Me.btnNew.Text = "신규&N"
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(81, 4)
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 30)
        Me.btnDelete.TabIndex = 102
        Me.btnDelete.Text = "삭제&D"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(5, 4)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 30)
        Me.btnSave.TabIndex = 103
        Me.btnSave.Text = "저장&S"
        '
        'searchControl
        '
        Me.searchControl.Location = New System.Drawing.Point(5, 7)
        Me.searchControl.Size = New System.Drawing.Size(441, 27)
        Me.searchControl.Name = "searchControl"
        Me.searchControl.TabIndex = 1
        '
        'herbsInAdd
        '
        Me.herbsInAdd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.herbsInAdd.Location = New System.Drawing.Point(434, 42)
        Me.herbsInAdd.Size = New System.Drawing.Size(582, 418)
        Me.herbsInAdd.Name = "herbsInAdd"
        Me.herbsInAdd.TabIndex = 2
        '
        'herbsList
        '
        Me.herbsList.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.herbsList.Location = New System.Drawing.Point(434, 460)
        Me.herbsList.Size = New System.Drawing.Size(582, 260)
        Me.herbsList.Name = "herbsList"
        Me.herbsList.TabIndex = 3
        '
        'herbsInCodeHistory
        '
        Me.herbsInCodeHistory.Dock = System.Windows.Forms.DockStyle.Right
        Me.herbsInCodeHistory.Location = New System.Drawing.Point(1016, 42)
        Me.herbsInCodeHistory.Size = New System.Drawing.Size(464, 678)
        Me.herbsInCodeHistory.Name = "herbsInCodeHistory"
        Me.herbsInCodeHistory.TabIndex = 4
        '
        'herbsInHistory
        '
        Me.herbsInHistory.Dock = System.Windows.Forms.DockStyle.Left
        Me.herbsInHistory.Location = New System.Drawing.Point(0, 42)
        Me.herbsInHistory.Size = New System.Drawing.Size(434, 678)
        Me.herbsInHistory.Name = "herbsInHistory"
        Me.herbsInHistory.TabIndex = 5
        '
        'frmHerbsIn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1480, 720)
        Me.Controls.Add(Me.herbsInAdd)
        Me.Controls.Add(Me.herbsList)
        Me.Controls.Add(Me.herbsInCodeHistory)
        Me.Controls.Add(Me.herbsInHistory)
        Me.Controls.Add(Me.pnlTop)
        Me.Name = "frmHerbsIn"
        Me.Text = "약재 구입등록"
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop.ResumeLayout(False)
        Me.StackPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents btnExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents searchControl As herbsSearchControl
    Friend WithEvents herbsInAdd As herbsInAddControl
    Friend WithEvents herbsList As herbsList
    Friend WithEvents herbsInCodeHistory As herbsInCodeHistoryControl
    Friend WithEvents herbsInHistory As herbsInHistoryControl
End Class
