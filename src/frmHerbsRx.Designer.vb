<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHerbsRx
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
        Me.btnInputPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.btnInput = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRepeat = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNew = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRoom = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCalc = New DevExpress.XtraEditors.SimpleButton()
        Me.btnIn = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPres = New DevExpress.XtraEditors.SimpleButton()
        Me.tabCodes = New System.Windows.Forms.TabControl()
        Me.tabUser = New System.Windows.Forms.TabPage()
        Me.tabPres = New System.Windows.Forms.TabPage()
        Me.herbsCdList = New brariTo.herbsCdList()
        Me.herbsPresList = New brariTo.herbsPresList()
        Me.herbsRxBigup = New brariTo.herbsRxBigupControl()
        Me.herbsRxSk = New brariTo.herbsRxSkControl()
        Me.herbsRxHistory = New brariTo.herbsRxHistoryControl()
        Me.herbsRxAdd = New brariTo.herbsRxAddControl()
        Me.herbsRxPatientInfo = New brariTo.herbsRxPatientInfoControl()
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop.SuspendLayout()
        Me.StackPanel1.SuspendLayout()
        Me.tabCodes.SuspendLayout()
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
        Me.pnlTop.Size = New System.Drawing.Size(1360, 42)
        Me.pnlTop.TabIndex = 0
        '
        'StackPanel1
        '
        Me.StackPanel1.Controls.Add(Me.btnExit)
        Me.StackPanel1.Controls.Add(Me.btnInputPrint)
        Me.StackPanel1.Controls.Add(Me.btnInput)
        Me.StackPanel1.Controls.Add(Me.btnRepeat)
        Me.StackPanel1.Controls.Add(Me.btnNew)
        Me.StackPanel1.Controls.Add(Me.btnRoom)
        Me.StackPanel1.Controls.Add(Me.btnCalc)
        Me.StackPanel1.Controls.Add(Me.btnIn)
        Me.StackPanel1.Controls.Add(Me.btnPres)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.StackPanel1.LayoutDirection = DevExpress.Utils.Layout.StackPanelLayoutDirection.RightToLeft
        Me.StackPanel1.Location = New System.Drawing.Point(663, 2)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(695, 38)
        Me.StackPanel1.TabIndex = 354
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(618, 4)
        Me.btnExit.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 30)
        Me.btnExit.TabIndex = 100
        Me.btnExit.Text = "종료&X"
        '
        'btnInputPrint
        '
        Me.btnInputPrint.Location = New System.Drawing.Point(542, 4)
        Me.btnInputPrint.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnInputPrint.Name = "btnInputPrint"
        Me.btnInputPrint.Size = New System.Drawing.Size(75, 30)
        Me.btnInputPrint.TabIndex = 101
        Me.btnInputPrint.Text = "입력+출력&P"
        '
        'btnInput
        '
        Me.btnInput.Location = New System.Drawing.Point(466, 4)
        Me.btnInput.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnInput.Name = "btnInput"
        Me.btnInput.Size = New System.Drawing.Size(75, 30)
        Me.btnInput.TabIndex = 102
        Me.btnInput.Text = "입력&I"
        '
        'btnRepeat
        '
        Me.btnRepeat.Location = New System.Drawing.Point(390, 4)
        Me.btnRepeat.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnRepeat.Name = "btnRepeat"
        Me.btnRepeat.Size = New System.Drawing.Size(75, 30)
        Me.btnRepeat.TabIndex = 103
        Me.btnRepeat.Text = "반복&R"
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(314, 4)
        Me.btnNew.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(75, 30)
        Me.btnNew.TabIndex = 104
        Me.btnNew.Text = "신규&N"
        '
        'btnRoom
        '
        Me.btnRoom.Location = New System.Drawing.Point(238, 4)
        Me.btnRoom.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnRoom.Name = "btnRoom"
        Me.btnRoom.Size = New System.Drawing.Size(75, 30)
        Me.btnRoom.TabIndex = 105
        Me.btnRoom.Text = "조제탕전"
        '
        'btnCalc
        '
        Me.btnCalc.Location = New System.Drawing.Point(162, 4)
        Me.btnCalc.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(75, 30)
        Me.btnCalc.TabIndex = 106
        Me.btnCalc.Text = "약재단가"
        '
        'btnIn
        '
        Me.btnIn.Location = New System.Drawing.Point(86, 4)
        Me.btnIn.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnIn.Name = "btnIn"
        Me.btnIn.Size = New System.Drawing.Size(75, 30)
        Me.btnIn.TabIndex = 107
        Me.btnIn.Text = "약재구입"
        '
        'btnPres
        '
        Me.btnPres.Location = New System.Drawing.Point(10, 4)
        Me.btnPres.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnPres.Name = "btnPres"
        Me.btnPres.Size = New System.Drawing.Size(75, 30)
        Me.btnPres.TabIndex = 108
        Me.btnPres.Text = "기준처방"
        '
        'tabCodes
        '
        Me.tabCodes.Controls.Add(Me.tabUser)
        Me.tabCodes.Controls.Add(Me.tabPres)
        Me.tabCodes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabCodes.Location = New System.Drawing.Point(0, 314)
        Me.tabCodes.SelectedIndex = 0
        Me.tabCodes.Size = New System.Drawing.Size(726, 234)
        Me.tabCodes.Name = "tabCodes"
        Me.tabCodes.TabIndex = 1
        '
        'tabUser
        '
        Me.tabUser.Controls.Add(Me.herbsCdList)
        Me.tabUser.Location = New System.Drawing.Point(4, 22)
        Me.tabUser.Size = New System.Drawing.Size(718, 208)
        Me.tabUser.Text = "사용자"
        Me.tabUser.Name = "tabUser"
        Me.tabUser.TabIndex = 2
        '
        'tabPres
        '
        Me.tabPres.Controls.Add(Me.herbsPresList)
        Me.tabPres.Location = New System.Drawing.Point(4, 22)
        Me.tabPres.Size = New System.Drawing.Size(718, 208)
        Me.tabPres.Text = "기준처방"
        Me.tabPres.Name = "tabPres"
        Me.tabPres.TabIndex = 3
        '
        'herbsCdList
        '
        Me.herbsCdList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.herbsCdList.Location = New System.Drawing.Point(0, 0)
        Me.herbsCdList.Size = New System.Drawing.Size(718, 208)
        Me.herbsCdList.Name = "herbsCdList"
        Me.herbsCdList.TabIndex = 4
        '
        'herbsPresList
        '
        Me.herbsPresList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.herbsPresList.Location = New System.Drawing.Point(0, 0)
        Me.herbsPresList.Size = New System.Drawing.Size(718, 208)
        Me.herbsPresList.Name = "herbsPresList"
        Me.herbsPresList.TabIndex = 5
        '
        'herbsRxBigup
        '
        Me.herbsRxBigup.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.herbsRxBigup.Location = New System.Drawing.Point(0, 548)
        Me.herbsRxBigup.Size = New System.Drawing.Size(726, 185)
        Me.herbsRxBigup.Name = "herbsRxBigup"
        Me.herbsRxBigup.TabIndex = 6
        '
        'herbsRxSk
        '
        Me.herbsRxSk.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.herbsRxSk.Location = New System.Drawing.Point(0, 733)
        Me.herbsRxSk.Size = New System.Drawing.Size(726, 167)
        Me.herbsRxSk.Name = "herbsRxSk"
        Me.herbsRxSk.TabIndex = 7
        '
        'herbsRxHistory
        '
        Me.herbsRxHistory.Dock = System.Windows.Forms.DockStyle.Top
        Me.herbsRxHistory.Location = New System.Drawing.Point(0, 64)
        Me.herbsRxHistory.Size = New System.Drawing.Size(726, 250)
        Me.herbsRxHistory.Name = "herbsRxHistory"
        Me.herbsRxHistory.TabIndex = 8
        '
        'herbsRxAdd
        '
        Me.herbsRxAdd.Dock = System.Windows.Forms.DockStyle.Right
        Me.herbsRxAdd.Location = New System.Drawing.Point(726, 64)
        Me.herbsRxAdd.Size = New System.Drawing.Size(634, 836)
        Me.herbsRxAdd.Name = "herbsRxAdd"
        Me.herbsRxAdd.TabIndex = 9
        '
        'herbsRxPatientInfo
        '
        Me.herbsRxPatientInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.herbsRxPatientInfo.Location = New System.Drawing.Point(0, 42)
        Me.herbsRxPatientInfo.Size = New System.Drawing.Size(1360, 22)
        Me.herbsRxPatientInfo.Name = "herbsRxPatientInfo"
        Me.herbsRxPatientInfo.TabIndex = 10
        '
        'frmHerbsRx
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1360, 900)
        Me.Controls.Add(Me.tabCodes)
        Me.Controls.Add(Me.herbsRxBigup)
        Me.Controls.Add(Me.herbsRxSk)
        Me.Controls.Add(Me.herbsRxHistory)
        Me.Controls.Add(Me.herbsRxAdd)
        Me.Controls.Add(Me.herbsRxPatientInfo)
        Me.Controls.Add(Me.pnlTop)
        Me.Name = "frmHerbsRx"
        Me.Text = "첩약 처방입력"
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop.ResumeLayout(False)
        Me.StackPanel1.ResumeLayout(False)
        Me.tabCodes.ResumeLayout(False)
        Me.tabUser.ResumeLayout(False)
        Me.tabPres.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents btnExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnInputPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnInput As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRepeat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRoom As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCalc As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnIn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPres As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tabCodes As System.Windows.Forms.TabControl
    Friend WithEvents tabUser As System.Windows.Forms.TabPage
    Friend WithEvents tabPres As System.Windows.Forms.TabPage
    Friend WithEvents herbsCdList As herbsCdList
    Friend WithEvents herbsPresList As herbsPresList
    Friend WithEvents herbsRxBigup As herbsRxBigupControl
    Friend WithEvents herbsRxSk As herbsRxSkControl
    Friend WithEvents herbsRxHistory As herbsRxHistoryControl
    Friend WithEvents herbsRxAdd As herbsRxAddControl
    Friend WithEvents herbsRxPatientInfo As herbsRxPatientInfoControl
End Class
