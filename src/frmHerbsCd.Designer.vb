<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHerbsCd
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
        Me.tabList = New System.Windows.Forms.TabControl()
        Me.tabUser = New System.Windows.Forms.TabPage()
        Me.tabPres = New System.Windows.Forms.TabPage()
        Me.herbsCdList = New brariTo.herbsCdList()
        Me.herbsPresList = New brariTo.herbsPresList()
        Me.herbsAdd = New brariTo.herbsCdAddControl()
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop.SuspendLayout()
        Me.StackPanel1.SuspendLayout()
        Me.tabList.SuspendLayout()
        Me.tabUser.SuspendLayout()
        Me.tabPres.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlTop
        '
        Me.pnlTop.Controls.Add(Me.StackPanel1)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(1320, 42)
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
        Me.StackPanel1.Location = New System.Drawing.Point(1008, 2)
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
        'tabList
        '
        Me.tabList.Controls.Add(Me.tabUser)
        Me.tabList.Controls.Add(Me.tabPres)
        Me.tabList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabList.Location = New System.Drawing.Point(0, 42)
        Me.tabList.SelectedIndex = 0
        Me.tabList.Size = New System.Drawing.Size(801, 518)
        Me.tabList.Name = "tabList"
        Me.tabList.TabIndex = 1
        '
        'tabUser
        '
        Me.tabUser.Controls.Add(Me.herbsCdList)
        Me.tabUser.Location = New System.Drawing.Point(4, 22)
        Me.tabUser.Size = New System.Drawing.Size(793, 492)
        Me.tabUser.Text = "사용자"
        Me.tabUser.Name = "tabUser"
        Me.tabUser.TabIndex = 2
        '
        'tabPres
        '
        Me.tabPres.Controls.Add(Me.herbsPresList)
        Me.tabPres.Location = New System.Drawing.Point(4, 22)
        Me.tabPres.Size = New System.Drawing.Size(793, 492)
        Me.tabPres.Text = "기준처방"
        Me.tabPres.Name = "tabPres"
        Me.tabPres.TabIndex = 3
        '
        'herbsCdList
        '
        Me.herbsCdList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.herbsCdList.Location = New System.Drawing.Point(0, 0)
        Me.herbsCdList.Size = New System.Drawing.Size(793, 492)
        Me.herbsCdList.Name = "herbsCdList"
        Me.herbsCdList.TabIndex = 4
        '
        'herbsPresList
        '
        Me.herbsPresList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.herbsPresList.Location = New System.Drawing.Point(0, 0)
        Me.herbsPresList.Size = New System.Drawing.Size(793, 492)
        Me.herbsPresList.Name = "herbsPresList"
        Me.herbsPresList.TabIndex = 5
        '
        'herbsAdd
        '
        Me.herbsAdd.Dock = System.Windows.Forms.DockStyle.Right
        Me.herbsAdd.Location = New System.Drawing.Point(801, 42)
        Me.herbsAdd.Size = New System.Drawing.Size(519, 518)
        Me.herbsAdd.Name = "herbsAdd"
        Me.herbsAdd.TabIndex = 6
        '
        'frmHerbsCd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1320, 560)
        Me.Controls.Add(Me.tabList)
        Me.Controls.Add(Me.herbsAdd)
        Me.Controls.Add(Me.pnlTop)
        Me.Name = "frmHerbsCd"
        Me.Text = "기준처방 등록"
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop.ResumeLayout(False)
        Me.StackPanel1.ResumeLayout(False)
        Me.tabList.ResumeLayout(False)
        Me.tabUser.ResumeLayout(False)
        Me.tabPres.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents btnExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tabList As System.Windows.Forms.TabControl
    Friend WithEvents tabUser As System.Windows.Forms.TabPage
    Friend WithEvents tabPres As System.Windows.Forms.TabPage
    Friend WithEvents herbsCdList As herbsCdList
    Friend WithEvents herbsPresList As herbsPresList
    Friend WithEvents herbsAdd As herbsCdAddControl
End Class
