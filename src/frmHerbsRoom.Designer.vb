<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHerbsRoom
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
        Me.spr = New FarPoint.Win.Spread.FpSpread()
        Me.spr_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.pnlFields = New DevExpress.XtraEditors.PanelControl()
        Me.lblGubun = New DevExpress.XtraEditors.LabelControl()
        Me.cmbGubun = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblCode = New DevExpress.XtraEditors.LabelControl()
        Me.txtCode = New DevExpress.XtraEditors.TextEdit()
        Me.lblNum = New DevExpress.XtraEditors.LabelControl()
        Me.txtNum = New DevExpress.XtraEditors.TextEdit()
        Me.lblPrDocType = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPrDocType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblPrMeonheo = New DevExpress.XtraEditors.LabelControl()
        Me.txtPrMeonheo = New DevExpress.XtraEditors.TextEdit()
        Me.lblPrName = New DevExpress.XtraEditors.LabelControl()
        Me.txtPrName = New DevExpress.XtraEditors.TextEdit()
        Me.lblPubYoyangkiho = New DevExpress.XtraEditors.LabelControl()
        Me.txtPubYoyangkiho = New DevExpress.XtraEditors.TextEdit()
        Me.lblPubName = New DevExpress.XtraEditors.LabelControl()
        Me.txtPubName = New DevExpress.XtraEditors.TextEdit()
        Me.lblPubTel = New DevExpress.XtraEditors.LabelControl()
        Me.txtPubTel = New DevExpress.XtraEditors.TextEdit()
        Me.lblPubLocation = New DevExpress.XtraEditors.LabelControl()
        Me.txtPubLocation = New DevExpress.XtraEditors.TextEdit()
        Me.chkDef = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlFields, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGubun.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPrDocType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrMeonheo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPubYoyangkiho.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPubName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPubTel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPubLocation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop.SuspendLayout()
        Me.StackPanel1.SuspendLayout()
        Me.pnlFields.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlTop
        '
        Me.pnlTop.Controls.Add(Me.StackPanel1)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(900, 42)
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
        Me.StackPanel1.Location = New System.Drawing.Point(588, 2)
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
        'spr
        '
        Me.spr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spr.Location = New System.Drawing.Point(0, 42)
        Me.spr.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr_Sheet1})
        Me.spr.Size = New System.Drawing.Size(560, 398)
        Me.spr.Name = "spr"
        Me.spr.TabIndex = 1
        '
        'pnlFields
        '
        Me.pnlFields.Controls.Add(Me.lblGubun)
        Me.pnlFields.Controls.Add(Me.cmbGubun)
        Me.pnlFields.Controls.Add(Me.lblCode)
        Me.pnlFields.Controls.Add(Me.txtCode)
        Me.pnlFields.Controls.Add(Me.lblNum)
        Me.pnlFields.Controls.Add(Me.txtNum)
        Me.pnlFields.Controls.Add(Me.lblPrDocType)
        Me.pnlFields.Controls.Add(Me.cmbPrDocType)
        Me.pnlFields.Controls.Add(Me.lblPrMeonheo)
        Me.pnlFields.Controls.Add(Me.txtPrMeonheo)
        Me.pnlFields.Controls.Add(Me.lblPrName)
        Me.pnlFields.Controls.Add(Me.txtPrName)
        Me.pnlFields.Controls.Add(Me.lblPubYoyangkiho)
        Me.pnlFields.Controls.Add(Me.txtPubYoyangkiho)
        Me.pnlFields.Controls.Add(Me.lblPubName)
        Me.pnlFields.Controls.Add(Me.txtPubName)
        Me.pnlFields.Controls.Add(Me.lblPubTel)
        Me.pnlFields.Controls.Add(Me.txtPubTel)
        Me.pnlFields.Controls.Add(Me.lblPubLocation)
        Me.pnlFields.Controls.Add(Me.txtPubLocation)
        Me.pnlFields.Controls.Add(Me.chkDef)
        Me.pnlFields.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlFields.Location = New System.Drawing.Point(560, 42)
        Me.pnlFields.Size = New System.Drawing.Size(340, 398)
        Me.pnlFields.Name = "pnlFields"
        Me.pnlFields.TabIndex = 3
        '
        'lblGubun
        '
        Me.lblGubun.Location = New System.Drawing.Point(10, 15)
        Me.lblGubun.Size = New System.Drawing.Size(130, 14)
        Me.lblGubun.Text = "구분"
        Me.lblGubun.Name = "lblGubun"
        Me.lblGubun.TabIndex = 4
        '
        'cmbGubun
        '
        Me.cmbGubun.Location = New System.Drawing.Point(150, 12)
        Me.cmbGubun.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbGubun.Size = New System.Drawing.Size(170, 20)
        Me.cmbGubun.Name = "cmbGubun"
        Me.cmbGubun.TabIndex = 5
        '
        'lblCode
        '
        Me.lblCode.Location = New System.Drawing.Point(10, 45)
        Me.lblCode.Size = New System.Drawing.Size(130, 14)
        Me.lblCode.Text = "코드"
        Me.lblCode.Name = "lblCode"
        Me.lblCode.TabIndex = 6
        '
        'txtCode
        '
        Me.txtCode.Location = New System.Drawing.Point(150, 42)
        Me.txtCode.Size = New System.Drawing.Size(170, 20)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.TabIndex = 7
        '
        'lblNum
        '
        Me.lblNum.Location = New System.Drawing.Point(10, 75)
        Me.lblNum.Size = New System.Drawing.Size(130, 14)
        Me.lblNum.Text = "탕전실연번"
        Me.lblNum.Name = "lblNum"
        Me.lblNum.TabIndex = 8
        '
        'txtNum
        '
        Me.txtNum.Location = New System.Drawing.Point(150, 72)
        Me.txtNum.Size = New System.Drawing.Size(170, 20)
        Me.txtNum.Name = "txtNum"
        Me.txtNum.TabIndex = 9
        '
        'lblPrDocType
        '
        Me.lblPrDocType.Location = New System.Drawing.Point(10, 105)
        Me.lblPrDocType.Size = New System.Drawing.Size(130, 14)
        Me.lblPrDocType.Text = "면허종류"
        Me.lblPrDocType.Name = "lblPrDocType"
        Me.lblPrDocType.TabIndex = 10
        '
        'cmbPrDocType
        '
        Me.cmbPrDocType.Location = New System.Drawing.Point(150, 102)
        Me.cmbPrDocType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPrDocType.Size = New System.Drawing.Size(170, 20)
        Me.cmbPrDocType.Name = "cmbPrDocType"
        Me.cmbPrDocType.TabIndex = 11
        '
        'lblPrMeonheo
        '
        Me.lblPrMeonheo.Location = New System.Drawing.Point(10, 135)
        Me.lblPrMeonheo.Size = New System.Drawing.Size(130, 14)
        Me.lblPrMeonheo.Text = "면허번호"
        Me.lblPrMeonheo.Name = "lblPrMeonheo"
        Me.lblPrMeonheo.TabIndex = 12
        '
        'txtPrMeonheo
        '
        Me.txtPrMeonheo.Location = New System.Drawing.Point(150, 132)
        Me.txtPrMeonheo.Size = New System.Drawing.Size(170, 20)
        Me.txtPrMeonheo.Name = "txtPrMeonheo"
        Me.txtPrMeonheo.TabIndex = 13
        '
        'lblPrName
        '
        Me.lblPrName.Location = New System.Drawing.Point(10, 165)
        Me.lblPrName.Size = New System.Drawing.Size(130, 14)
        Me.lblPrName.Text = "담당자명"
        Me.lblPrName.Name = "lblPrName"
        Me.lblPrName.TabIndex = 14
        '
        'txtPrName
        '
        Me.txtPrName.Location = New System.Drawing.Point(150, 162)
        Me.txtPrName.Size = New System.Drawing.Size(170, 20)
        Me.txtPrName.Name = "txtPrName"
        Me.txtPrName.TabIndex = 15
        '
        'lblPubYoyangkiho
        '
        Me.lblPubYoyangkiho.Location = New System.Drawing.Point(10, 195)
        Me.lblPubYoyangkiho.Size = New System.Drawing.Size(130, 14)
        Me.lblPubYoyangkiho.Text = "공동이용탕전실 기관기호"
        Me.lblPubYoyangkiho.Name = "lblPubYoyangkiho"
        Me.lblPubYoyangkiho.TabIndex = 16
        '
        'txtPubYoyangkiho
        '
        Me.txtPubYoyangkiho.Location = New System.Drawing.Point(150, 192)
        Me.txtPubYoyangkiho.Size = New System.Drawing.Size(170, 20)
        Me.txtPubYoyangkiho.Name = "txtPubYoyangkiho"
        Me.txtPubYoyangkiho.TabIndex = 17
        '
        'lblPubName
        '
        Me.lblPubName.Location = New System.Drawing.Point(10, 225)
        Me.lblPubName.Size = New System.Drawing.Size(130, 14)
        Me.lblPubName.Text = "공동이용탕전실 이름"
        Me.lblPubName.Name = "lblPubName"
        Me.lblPubName.TabIndex = 18
        '
        'txtPubName
        '
        Me.txtPubName.Location = New System.Drawing.Point(150, 222)
        Me.txtPubName.Size = New System.Drawing.Size(170, 20)
        Me.txtPubName.Name = "txtPubName"
        Me.txtPubName.TabIndex = 19
        '
        'lblPubTel
        '
        Me.lblPubTel.Location = New System.Drawing.Point(10, 255)
        Me.lblPubTel.Size = New System.Drawing.Size(130, 14)
        Me.lblPubTel.Text = "전화번호"
        Me.lblPubTel.Name = "lblPubTel"
        Me.lblPubTel.TabIndex = 20
        '
        'txtPubTel
        '
        Me.txtPubTel.Location = New System.Drawing.Point(150, 252)
        Me.txtPubTel.Size = New System.Drawing.Size(170, 20)
        Me.txtPubTel.Name = "txtPubTel"
        Me.txtPubTel.TabIndex = 21
        '
        'lblPubLocation
        '
        Me.lblPubLocation.Location = New System.Drawing.Point(10, 285)
        Me.lblPubLocation.Size = New System.Drawing.Size(130, 14)
        Me.lblPubLocation.Text = "소재지"
        Me.lblPubLocation.Name = "lblPubLocation"
        Me.lblPubLocation.TabIndex = 22
        '
        'txtPubLocation
        '
        Me.txtPubLocation.Location = New System.Drawing.Point(150, 282)
        Me.txtPubLocation.Size = New System.Drawing.Size(170, 20)
        Me.txtPubLocation.Name = "txtPubLocation"
        Me.txtPubLocation.TabIndex = 23
        '
        'chkDef
        '
        Me.chkDef.Location = New System.Drawing.Point(150, 312)
        Me.chkDef.Properties.Caption = "기본 공동이용탕전실"
        Me.chkDef.Size = New System.Drawing.Size(170, 20)
        Me.chkDef.Name = "chkDef"
        Me.chkDef.TabIndex = 24
        '
        'spr_Sheet1
        '
        Me.spr_Sheet1.Reset()
        Me.spr_Sheet1.SheetName = "Sheet1"
        Me.spr_Sheet1.ColumnCount = 7
        Me.spr_Sheet1.RowCount = 0
        Me.spr_Sheet1.Columns.Get(0).Label = "구분"
        Me.spr_Sheet1.Columns.Get(0).Locked = True
        Me.spr_Sheet1.Columns.Get(0).Tag = "구분"
        Me.spr_Sheet1.Columns.Get(0).Width = 110.0!
        Me.spr_Sheet1.Columns.Get(1).Label = "코드"
        Me.spr_Sheet1.Columns.Get(1).Locked = True
        Me.spr_Sheet1.Columns.Get(1).Tag = "코드"
        Me.spr_Sheet1.Columns.Get(1).Width = 60.0!
        Me.spr_Sheet1.Columns.Get(2).Label = "탕전실연번"
        Me.spr_Sheet1.Columns.Get(2).Locked = True
        Me.spr_Sheet1.Columns.Get(2).Tag = "탕전실연번"
        Me.spr_Sheet1.Columns.Get(2).Width = 80.0!
        Me.spr_Sheet1.Columns.Get(3).Label = "담당자명"
        Me.spr_Sheet1.Columns.Get(3).Locked = True
        Me.spr_Sheet1.Columns.Get(3).Tag = "담당자명"
        Me.spr_Sheet1.Columns.Get(3).Width = 80.0!
        Me.spr_Sheet1.Columns.Get(4).Label = "기관기호"
        Me.spr_Sheet1.Columns.Get(4).Locked = True
        Me.spr_Sheet1.Columns.Get(4).Tag = "기관기호"
        Me.spr_Sheet1.Columns.Get(4).Width = 80.0!
        Me.spr_Sheet1.Columns.Get(5).Label = "이름"
        Me.spr_Sheet1.Columns.Get(5).Locked = True
        Me.spr_Sheet1.Columns.Get(5).Tag = "이름"
        Me.spr_Sheet1.Columns.Get(5).Width = 110.0!
        Me.spr_Sheet1.Columns.Get(6).Label = "기본"
        Me.spr_Sheet1.Columns.Get(6).Locked = True
        Me.spr_Sheet1.Columns.Get(6).Tag = "기본"
        Me.spr_Sheet1.Columns.Get(6).Width = 40.0!
        Me.spr_Sheet1.Protect = True
        '
        'frmHerbsRoom
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 440)
        Me.Controls.Add(Me.spr)
        Me.Controls.Add(Me.pnlFields)
        Me.Controls.Add(Me.pnlTop)
        Me.Name = "frmHerbsRoom"
        Me.Text = "조제탕전 등록"
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlFields, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGubun.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPrDocType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrMeonheo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPubYoyangkiho.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPubName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPubTel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPubLocation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop.ResumeLayout(False)
        Me.StackPanel1.ResumeLayout(False)
        Me.pnlFields.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents btnExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents spr As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spr_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents pnlFields As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblGubun As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbGubun As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblNum As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNum As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPrDocType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbPrDocType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblPrMeonheo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPrMeonheo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPrName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPrName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPubYoyangkiho As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPubYoyangkiho As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPubName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPubName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPubTel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPubTel As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPubLocation As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPubLocation As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkDef As DevExpress.XtraEditors.CheckEdit
End Class
