Partial Class PatientHistoryForm
    Inherits System.Windows.Forms.Form

     'NOTE: The following procedure is required by the Windows Form Designer
     'It can be modified using the Windows Form Designer.  
     'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PatientHistoryForm))
        Dim FlatScrollBarRenderer3 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer4 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ButtonCellType4 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim FlatScrollBarRenderer5 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer6 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ButtonCellType2 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Me.pnlMain = New DevExpress.XtraEditors.PanelControl()
        Me.CheckPanel = New DevExpress.XtraEditors.PanelControl()
        Me.optNo = New DevExpress.XtraEditors.CheckEdit()
        Me.optYes = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl45 = New DevExpress.XtraEditors.LabelControl()
        Me.chkAu = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAf = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAn = New DevExpress.XtraEditors.CheckEdit()
        Me.chkWi = New DevExpress.XtraEditors.CheckEdit()
        Me.chkMa = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNe = New DevExpress.XtraEditors.CheckEdit()
        Me.chkOv = New DevExpress.XtraEditors.CheckEdit()
        Me.chkUn = New DevExpress.XtraEditors.CheckEdit()
        Me.chkInAd = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPoin = New DevExpress.XtraEditors.CheckEdit()
        Me.chkInHo = New DevExpress.XtraEditors.CheckEdit()
        Me.chkDiMo = New DevExpress.XtraEditors.CheckEdit()
        Me.chkDiAg = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNoTr = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNoIm = New DevExpress.XtraEditors.CheckEdit()
        Me.chkIm = New DevExpress.XtraEditors.CheckEdit()
        Me.chkRe = New DevExpress.XtraEditors.CheckEdit()
        Me.txtRra = New DevExpress.XtraEditors.TextEdit()
        Me.txtStaf = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl43 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl44 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl41 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl42 = New DevExpress.XtraEditors.LabelControl()
        Me.dteRecymd = New DevExpress.XtraEditors.DateEdit()
        Me.dteFolymd = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl39 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl40 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl37 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl35 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl36 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl34 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl32 = New DevExpress.XtraEditors.LabelControl()
        Me.YsSpreadPanel = New DevExpress.XtraEditors.PanelControl()
        Me.sprYs = New FarPoint.Win.Spread.FpSpread()
        Me.sprYs_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.pnlYsTitle = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.SkSpreadPanel = New DevExpress.XtraEditors.PanelControl()
        Me.sprSk = New FarPoint.Win.Spread.FpSpread()
        Me.sprSk_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.pnlSkTitle = New DevExpress.XtraEditors.PanelControl()
        Me.btnSkSeek = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.txtBoTel = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.txtBoJuso = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.txtBoName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.pnlHistory = New DevExpress.XtraEditors.PanelControl()
        Me.sprHistory = New FarPoint.Win.Spread.FpSpread()
        Me.sprHistory_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.WjPanel = New DevExpress.XtraEditors.PanelControl()
        Me.cmbJunjin2 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ReferralDate2 = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbJunjin1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ReferralDate1 = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIlsu = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.TeDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.AdmissionDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTel = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.txtBs = New DevExpress.XtraEditors.TextEdit()
        Me.txtAge = New DevExpress.XtraEditors.TextEdit()
        Me.txtGender = New DevExpress.XtraEditors.TextEdit()
        Me.txtSuname = New DevExpress.XtraEditors.TextEdit()
        Me.txtJuso = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.ReVisitCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.TreatmentComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.UsageComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtChart = New DevExpress.XtraEditors.TextEdit()
        Me.pnlButton = New DevExpress.XtraEditors.PanelControl()
        Me.VisitDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.btnExit = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.CMS_SK = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.줄삭제ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.전체삭제ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMS_YS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.줄삭제ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.전체삭제ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.pnlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMain.SuspendLayout()
        CType(Me.CheckPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CheckPanel.SuspendLayout()
        CType(Me.optNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optYes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkInAd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPoin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkInHo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDiMo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDiAg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNoTr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNoIm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStaf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteRecymd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteRecymd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteFolymd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteFolymd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.YsSpreadPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.YsSpreadPanel.SuspendLayout()
        CType(Me.sprYs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprYs_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlYsTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlYsTitle.SuspendLayout()
        CType(Me.SkSpreadPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SkSpreadPanel.SuspendLayout()
        CType(Me.sprSk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSk_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlSkTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSkTitle.SuspendLayout()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.txtBoTel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBoJuso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBoName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlHistory.SuspendLayout()
        CType(Me.sprHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprHistory_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WjPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WjPanel.SuspendLayout()
        CType(Me.cmbJunjin2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferralDate2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferralDate2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbJunjin1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferralDate1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferralDate1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIlsu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TeDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TeDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdmissionDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdmissionDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAge.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGender.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSuname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJuso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReVisitCheckBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TreatmentComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UsageComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtChart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlButton.SuspendLayout()
        CType(Me.VisitDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VisitDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMS_SK.SuspendLayout()
        Me.CMS_YS.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlMain
        '
        Me.pnlMain.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlMain.Controls.Add(Me.CheckPanel)
        Me.pnlMain.Controls.Add(Me.YsSpreadPanel)
        Me.pnlMain.Controls.Add(Me.pnlYsTitle)
        Me.pnlMain.Controls.Add(Me.SkSpreadPanel)
        Me.pnlMain.Controls.Add(Me.pnlSkTitle)
        Me.pnlMain.Controls.Add(Me.PanelControl6)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 178)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(764, 533)
        Me.pnlMain.TabIndex = 0
        '
        'CheckPanel
        '
        Me.CheckPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.CheckPanel.Controls.Add(Me.optNo)
        Me.CheckPanel.Controls.Add(Me.optYes)
        Me.CheckPanel.Controls.Add(Me.LabelControl45)
        Me.CheckPanel.Controls.Add(Me.chkAu)
        Me.CheckPanel.Controls.Add(Me.chkAf)
        Me.CheckPanel.Controls.Add(Me.chkAn)
        Me.CheckPanel.Controls.Add(Me.chkWi)
        Me.CheckPanel.Controls.Add(Me.chkMa)
        Me.CheckPanel.Controls.Add(Me.chkNe)
        Me.CheckPanel.Controls.Add(Me.chkOv)
        Me.CheckPanel.Controls.Add(Me.chkUn)
        Me.CheckPanel.Controls.Add(Me.chkInAd)
        Me.CheckPanel.Controls.Add(Me.chkPoin)
        Me.CheckPanel.Controls.Add(Me.chkInHo)
        Me.CheckPanel.Controls.Add(Me.chkDiMo)
        Me.CheckPanel.Controls.Add(Me.chkDiAg)
        Me.CheckPanel.Controls.Add(Me.chkNoTr)
        Me.CheckPanel.Controls.Add(Me.chkNoIm)
        Me.CheckPanel.Controls.Add(Me.chkIm)
        Me.CheckPanel.Controls.Add(Me.chkRe)
        Me.CheckPanel.Controls.Add(Me.txtRra)
        Me.CheckPanel.Controls.Add(Me.txtStaf)
        Me.CheckPanel.Controls.Add(Me.LabelControl43)
        Me.CheckPanel.Controls.Add(Me.LabelControl44)
        Me.CheckPanel.Controls.Add(Me.LabelControl41)
        Me.CheckPanel.Controls.Add(Me.LabelControl42)
        Me.CheckPanel.Controls.Add(Me.dteRecymd)
        Me.CheckPanel.Controls.Add(Me.dteFolymd)
        Me.CheckPanel.Controls.Add(Me.LabelControl39)
        Me.CheckPanel.Controls.Add(Me.LabelControl40)
        Me.CheckPanel.Controls.Add(Me.LabelControl37)
        Me.CheckPanel.Controls.Add(Me.LabelControl38)
        Me.CheckPanel.Controls.Add(Me.LabelControl35)
        Me.CheckPanel.Controls.Add(Me.LabelControl36)
        Me.CheckPanel.Controls.Add(Me.LabelControl33)
        Me.CheckPanel.Controls.Add(Me.LabelControl34)
        Me.CheckPanel.Controls.Add(Me.LabelControl31)
        Me.CheckPanel.Controls.Add(Me.LabelControl32)
        Me.CheckPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckPanel.Location = New System.Drawing.Point(0, 297)
        Me.CheckPanel.Name = "CheckPanel"
        Me.CheckPanel.Size = New System.Drawing.Size(764, 236)
        Me.CheckPanel.TabIndex = 2
        '
        'optNo
        '
        Me.optNo.Location = New System.Drawing.Point(681, 144)
        Me.optNo.Name = "optNo"
        Me.optNo.Properties.Caption = "No"
        Me.optNo.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Radio
        Me.optNo.Properties.RadioGroupIndex = 1
        Me.optNo.Size = New System.Drawing.Size(46, 20)
        Me.optNo.TabIndex = 256
        Me.optNo.TabStop = False
        '
        'optYes
        '
        Me.optYes.Location = New System.Drawing.Point(629, 144)
        Me.optYes.Name = "optYes"
        Me.optYes.Properties.Caption = "Yes"
        Me.optYes.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Radio
        Me.optYes.Properties.RadioGroupIndex = 1
        Me.optYes.Size = New System.Drawing.Size(46, 20)
        Me.optYes.TabIndex = 255
        Me.optYes.TabStop = False
        '
        'LabelControl45
        '
        Me.LabelControl45.Location = New System.Drawing.Point(154, 168)
        Me.LabelControl45.Name = "LabelControl45"
        Me.LabelControl45.Size = New System.Drawing.Size(86, 12)
        Me.LabelControl45.TabIndex = 254
        Me.LabelControl45.Text = "Cause of death"
        '
        'chkAu
        '
        Me.chkAu.Location = New System.Drawing.Point(546, 144)
        Me.chkAu.Name = "chkAu"
        Me.chkAu.Properties.Caption = "Autopsy :"
        Me.chkAu.Size = New System.Drawing.Size(77, 20)
        Me.chkAu.TabIndex = 253
        '
        'chkAf
        '
        Me.chkAf.Location = New System.Drawing.Point(331, 144)
        Me.chkAf.Name = "chkAf"
        Me.chkAf.Properties.Caption = "After 10 days POD"
        Me.chkAf.Size = New System.Drawing.Size(198, 20)
        Me.chkAf.TabIndex = 252
        '
        'chkAn
        '
        Me.chkAn.Location = New System.Drawing.Point(135, 144)
        Me.chkAn.Name = "chkAn"
        Me.chkAn.Properties.Caption = "Anesthesia death"
        Me.chkAn.Size = New System.Drawing.Size(184, 20)
        Me.chkAn.TabIndex = 251
        '
        'chkWi
        '
        Me.chkWi.Location = New System.Drawing.Point(331, 118)
        Me.chkWi.Name = "chkWi"
        Me.chkWi.Properties.Caption = "Within 10 days POD"
        Me.chkWi.Size = New System.Drawing.Size(198, 20)
        Me.chkWi.TabIndex = 249
        '
        'chkMa
        '
        Me.chkMa.Location = New System.Drawing.Point(135, 118)
        Me.chkMa.Name = "chkMa"
        Me.chkMa.Properties.Caption = "Maternal death"
        Me.chkMa.Size = New System.Drawing.Size(184, 20)
        Me.chkMa.TabIndex = 248
        '
        'chkNe
        '
        Me.chkNe.Location = New System.Drawing.Point(546, 90)
        Me.chkNe.Name = "chkNe"
        Me.chkNe.Properties.Caption = "Neonatal death"
        Me.chkNe.Size = New System.Drawing.Size(191, 20)
        Me.chkNe.TabIndex = 247
        '
        'chkOv
        '
        Me.chkOv.Location = New System.Drawing.Point(331, 90)
        Me.chkOv.Name = "chkOv"
        Me.chkOv.Properties.Caption = "Over 48 hrs."
        Me.chkOv.Size = New System.Drawing.Size(198, 20)
        Me.chkOv.TabIndex = 246
        '
        'chkUn
        '
        Me.chkUn.Location = New System.Drawing.Point(135, 90)
        Me.chkUn.Name = "chkUn"
        Me.chkUn.Properties.Caption = "Under 48 hrs."
        Me.chkUn.Size = New System.Drawing.Size(184, 20)
        Me.chkUn.TabIndex = 245
        '
        'chkInAd
        '
        Me.chkInAd.Location = New System.Drawing.Point(546, 64)
        Me.chkInAd.Name = "chkInAd"
        Me.chkInAd.Properties.Caption = "Infection on admission"
        Me.chkInAd.Size = New System.Drawing.Size(191, 20)
        Me.chkInAd.TabIndex = 244
        '
        'chkPoin
        '
        Me.chkPoin.Location = New System.Drawing.Point(331, 64)
        Me.chkPoin.Name = "chkPoin"
        Me.chkPoin.Properties.Caption = "Post-op, infection"
        Me.chkPoin.Size = New System.Drawing.Size(198, 20)
        Me.chkPoin.TabIndex = 243
        '
        'chkInHo
        '
        Me.chkInHo.Location = New System.Drawing.Point(135, 64)
        Me.chkInHo.Name = "chkInHo"
        Me.chkInHo.Properties.Caption = "Infection in hospital"
        Me.chkInHo.Size = New System.Drawing.Size(184, 20)
        Me.chkInHo.TabIndex = 242
        '
        'chkDiMo
        '
        Me.chkDiMo.Location = New System.Drawing.Point(546, 36)
        Me.chkDiMo.Name = "chkDiMo"
        Me.chkDiMo.Properties.Caption = "Discharged moribund"
        Me.chkDiMo.Size = New System.Drawing.Size(191, 20)
        Me.chkDiMo.TabIndex = 241
        '
        'chkDiAg
        '
        Me.chkDiAg.Location = New System.Drawing.Point(331, 36)
        Me.chkDiAg.Name = "chkDiAg"
        Me.chkDiAg.Properties.Caption = "Discharged against"
        Me.chkDiAg.Size = New System.Drawing.Size(198, 20)
        Me.chkDiAg.TabIndex = 240
        '
        'chkNoTr
        '
        Me.chkNoTr.Location = New System.Drawing.Point(135, 36)
        Me.chkNoTr.Name = "chkNoTr"
        Me.chkNoTr.Properties.Caption = "Not treated in hospital"
        Me.chkNoTr.Size = New System.Drawing.Size(184, 20)
        Me.chkNoTr.TabIndex = 239
        '
        'chkNoIm
        '
        Me.chkNoIm.Location = New System.Drawing.Point(546, 10)
        Me.chkNoIm.Name = "chkNoIm"
        Me.chkNoIm.Properties.Caption = "Not improved"
        Me.chkNoIm.Size = New System.Drawing.Size(173, 20)
        Me.chkNoIm.TabIndex = 238
        '
        'chkIm
        '
        Me.chkIm.Location = New System.Drawing.Point(331, 10)
        Me.chkIm.Name = "chkIm"
        Me.chkIm.Properties.Caption = "Improved"
        Me.chkIm.Size = New System.Drawing.Size(198, 20)
        Me.chkIm.TabIndex = 237
        '
        'chkRe
        '
        Me.chkRe.Location = New System.Drawing.Point(135, 10)
        Me.chkRe.Name = "chkRe"
        Me.chkRe.Properties.Caption = "Recover"
        Me.chkRe.Size = New System.Drawing.Size(184, 20)
        Me.chkRe.TabIndex = 236
        '
        'txtRra
        '
        Me.txtRra.EditValue = ""
        Me.txtRra.Location = New System.Drawing.Point(546, 210)
        Me.txtRra.Name = "txtRra"
        Me.txtRra.Size = New System.Drawing.Size(152, 18)
        Me.txtRra.TabIndex = 235
        '
        'txtStaf
        '
        Me.txtStaf.EditValue = ""
        Me.txtStaf.Location = New System.Drawing.Point(546, 187)
        Me.txtStaf.Name = "txtStaf"
        Me.txtStaf.Size = New System.Drawing.Size(152, 18)
        Me.txtStaf.TabIndex = 234
        '
        'LabelControl43
        '
        Me.LabelControl43.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl43.Appearance.Options.UseFont = True
        Me.LabelControl43.ImageOptions.Image = CType(resources.GetObject("LabelControl43.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl43.Location = New System.Drawing.Point(398, 213)
        Me.LabelControl43.Name = "LabelControl43"
        Me.LabelControl43.Size = New System.Drawing.Size(5, 15)
        Me.LabelControl43.TabIndex = 233
        '
        'LabelControl44
        '
        Me.LabelControl44.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl44.Appearance.ForeColor = System.Drawing.Color.Brown
        Me.LabelControl44.Appearance.Options.UseFont = True
        Me.LabelControl44.Appearance.Options.UseForeColor = True
        Me.LabelControl44.Location = New System.Drawing.Point(409, 213)
        Me.LabelControl44.Name = "LabelControl44"
        Me.LabelControl44.Size = New System.Drawing.Size(50, 15)
        Me.LabelControl44.TabIndex = 232
        Me.LabelControl44.Text = "R.R.A. ID"
        '
        'LabelControl41
        '
        Me.LabelControl41.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl41.Appearance.Options.UseFont = True
        Me.LabelControl41.ImageOptions.Image = CType(resources.GetObject("LabelControl41.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl41.Location = New System.Drawing.Point(398, 188)
        Me.LabelControl41.Name = "LabelControl41"
        Me.LabelControl41.Size = New System.Drawing.Size(5, 15)
        Me.LabelControl41.TabIndex = 231
        '
        'LabelControl42
        '
        Me.LabelControl42.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl42.Appearance.ForeColor = System.Drawing.Color.Brown
        Me.LabelControl42.Appearance.Options.UseFont = True
        Me.LabelControl42.Appearance.Options.UseForeColor = True
        Me.LabelControl42.Location = New System.Drawing.Point(409, 188)
        Me.LabelControl42.Name = "LabelControl42"
        Me.LabelControl42.Size = New System.Drawing.Size(110, 15)
        Me.LabelControl42.TabIndex = 230
        Me.LabelControl42.Text = "Staff physician's ID"
        '
        'dteRecymd
        '
        Me.dteRecymd.EditValue = Nothing
        Me.dteRecymd.Location = New System.Drawing.Point(159, 212)
        Me.dteRecymd.Name = "dteRecymd"
        Me.dteRecymd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteRecymd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteRecymd.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.dteRecymd.Size = New System.Drawing.Size(149, 18)
        Me.dteRecymd.TabIndex = 229
        '
        'dteFolymd
        '
        Me.dteFolymd.EditValue = Nothing
        Me.dteFolymd.Location = New System.Drawing.Point(159, 187)
        Me.dteFolymd.Name = "dteFolymd"
        Me.dteFolymd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteFolymd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteFolymd.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.dteFolymd.Size = New System.Drawing.Size(149, 18)
        Me.dteFolymd.TabIndex = 228
        '
        'LabelControl39
        '
        Me.LabelControl39.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl39.Appearance.Options.UseFont = True
        Me.LabelControl39.ImageOptions.Image = CType(resources.GetObject("LabelControl39.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl39.Location = New System.Drawing.Point(14, 213)
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl39.Size = New System.Drawing.Size(5, 15)
        Me.LabelControl39.TabIndex = 49
        '
        'LabelControl40
        '
        Me.LabelControl40.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl40.Appearance.ForeColor = System.Drawing.Color.Brown
        Me.LabelControl40.Appearance.Options.UseFont = True
        Me.LabelControl40.Appearance.Options.UseForeColor = True
        Me.LabelControl40.Location = New System.Drawing.Point(25, 213)
        Me.LabelControl40.Name = "LabelControl40"
        Me.LabelControl40.Size = New System.Drawing.Size(107, 15)
        Me.LabelControl40.TabIndex = 48
        Me.LabelControl40.Text = "Record completed"
        '
        'LabelControl37
        '
        Me.LabelControl37.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl37.Appearance.Options.UseFont = True
        Me.LabelControl37.ImageOptions.Image = CType(resources.GetObject("LabelControl37.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl37.Location = New System.Drawing.Point(13, 188)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(5, 15)
        Me.LabelControl37.TabIndex = 47
        '
        'LabelControl38
        '
        Me.LabelControl38.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl38.Appearance.ForeColor = System.Drawing.Color.Brown
        Me.LabelControl38.Appearance.Options.UseFont = True
        Me.LabelControl38.Appearance.Options.UseForeColor = True
        Me.LabelControl38.Location = New System.Drawing.Point(24, 188)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(55, 15)
        Me.LabelControl38.TabIndex = 46
        Me.LabelControl38.Text = "Follow up"
        '
        'LabelControl35
        '
        Me.LabelControl35.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl35.Appearance.Options.UseFont = True
        Me.LabelControl35.ImageOptions.Image = CType(resources.GetObject("LabelControl35.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl35.Location = New System.Drawing.Point(14, 119)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(5, 15)
        Me.LabelControl35.TabIndex = 45
        '
        'LabelControl36
        '
        Me.LabelControl36.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl36.Appearance.ForeColor = System.Drawing.Color.Brown
        Me.LabelControl36.Appearance.Options.UseFont = True
        Me.LabelControl36.Appearance.Options.UseForeColor = True
        Me.LabelControl36.Location = New System.Drawing.Point(25, 119)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(50, 15)
        Me.LabelControl36.TabIndex = 44
        Me.LabelControl36.Text = "Death   :"
        '
        'LabelControl33
        '
        Me.LabelControl33.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl33.Appearance.Options.UseFont = True
        Me.LabelControl33.ImageOptions.Image = CType(resources.GetObject("LabelControl33.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl33.Location = New System.Drawing.Point(13, 65)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(5, 15)
        Me.LabelControl33.TabIndex = 43
        '
        'LabelControl34
        '
        Me.LabelControl34.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl34.Appearance.ForeColor = System.Drawing.Color.Brown
        Me.LabelControl34.Appearance.Options.UseFont = True
        Me.LabelControl34.Appearance.Options.UseForeColor = True
        Me.LabelControl34.Location = New System.Drawing.Point(24, 65)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(65, 15)
        Me.LabelControl34.TabIndex = 42
        Me.LabelControl34.Text = "Infection   :"
        '
        'LabelControl31
        '
        Me.LabelControl31.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl31.Appearance.Options.UseFont = True
        Me.LabelControl31.ImageOptions.Image = CType(resources.GetObject("LabelControl31.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl31.Location = New System.Drawing.Point(14, 12)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(5, 15)
        Me.LabelControl31.TabIndex = 41
        '
        'LabelControl32
        '
        Me.LabelControl32.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl32.Appearance.ForeColor = System.Drawing.Color.Brown
        Me.LabelControl32.Appearance.Options.UseFont = True
        Me.LabelControl32.Appearance.Options.UseForeColor = True
        Me.LabelControl32.Location = New System.Drawing.Point(25, 12)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(51, 15)
        Me.LabelControl32.TabIndex = 40
        Me.LabelControl32.Text = "Result   :"
        '
        'YsSpreadPanel
        '
        Me.YsSpreadPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.YsSpreadPanel.Controls.Add(Me.sprYs)
        Me.YsSpreadPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.YsSpreadPanel.Location = New System.Drawing.Point(0, 232)
        Me.YsSpreadPanel.Name = "YsSpreadPanel"
        Me.YsSpreadPanel.Size = New System.Drawing.Size(764, 65)
        Me.YsSpreadPanel.TabIndex = 0
        '
        'sprYs
        '
        Me.sprYs.AccessibleDescription = "sprYs, Sheet1, Row 0, Column 0"
        Me.sprYs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprYs.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprYs.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprYs.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer3.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer3.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer3.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprYs.HorizontalScrollBar.Renderer = FlatScrollBarRenderer3
        Me.sprYs.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprYs.Location = New System.Drawing.Point(0, 0)
        Me.sprYs.Name = "sprYs"
        Me.sprYs.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprYs_Sheet1})
        Me.sprYs.Size = New System.Drawing.Size(764, 65)
        Me.sprYs.TabIndex = 1
        Me.sprYs.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprYs.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer4.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer4.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer4.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprYs.VerticalScrollBar.Renderer = FlatScrollBarRenderer4
        Me.sprYs.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'sprYs_Sheet1
        '
        Me.sprYs_Sheet1.Reset()
        Me.sprYs_Sheet1.SheetName = "Sheet1"
        Me.sprYs_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        Me.sprYs_Sheet1.ColumnCount = 3
        Me.sprYs_Sheet1.RowCount = 2
        Me.sprYs_Sheet1.ColumnFooter.Columns.Default.Width = 72.0!
        Me.sprYs_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprYs_Sheet1.ColumnFooter.Rows.Get(0).Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprYs_Sheet1.ColumnFooter.Rows.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprYs_Sheet1.ColumnFooter.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYs_Sheet1.ColumnFooter.Rows.Get(0).Locked = False
        Me.sprYs_Sheet1.ColumnFooter.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprYs_Sheet1.ColumnHeader.AutoText = FarPoint.Win.Spread.HeaderAutoText.Blank
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 0).Locked = False
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "명칭"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 1).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 1).Locked = False
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "코드"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprYs_Sheet1.ColumnHeader.Rows.Get(0).Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprYs_Sheet1.ColumnHeader.Rows.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprYs_Sheet1.ColumnHeader.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYs_Sheet1.ColumnHeader.Rows.Get(0).Locked = False
        Me.sprYs_Sheet1.ColumnHeader.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Default.Width = 72.0!
        Me.sprYs_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprYs_Sheet1.Columns.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprYs_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYs_Sheet1.Columns.Get(0).Label = "명칭"
        Me.sprYs_Sheet1.Columns.Get(0).Locked = False
        Me.sprYs_Sheet1.Columns.Get(0).Tag = "명칭"
        Me.sprYs_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(0).Width = 610.0!
        Me.sprYs_Sheet1.Columns.Get(1).CellType = TextCellType3
        Me.sprYs_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprYs_Sheet1.Columns.Get(1).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprYs_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(1).Label = "코드"
        Me.sprYs_Sheet1.Columns.Get(1).Locked = False
        Me.sprYs_Sheet1.Columns.Get(1).Tag = "코드"
        Me.sprYs_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(1).Width = 79.0!
        ButtonCellType4.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType4.Text = "조회"
        Me.sprYs_Sheet1.Columns.Get(2).CellType = ButtonCellType4
        Me.sprYs_Sheet1.Columns.Get(2).Width = 38.0!
        Me.sprYs_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.DefaultStyle.Locked = False
        Me.sprYs_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprYs_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprYs_Sheet1.Protect = True
        Me.sprYs_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprYs_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprYs_Sheet1.Rows.Default.Height = 26.0!
        Me.sprYs_Sheet1.Rows.Get(0).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprYs_Sheet1.Rows.Get(0).Height = 20.0!
        Me.sprYs_Sheet1.Rows.Get(1).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprYs_Sheet1.Rows.Get(1).Height = 20.0!
        Me.sprYs_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.SheetCornerStyle.Locked = False
        Me.sprYs_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        '
        'pnlYsTitle
        '
        Me.pnlYsTitle.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlYsTitle.Controls.Add(Me.LabelControl30)
        Me.pnlYsTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlYsTitle.Location = New System.Drawing.Point(0, 206)
        Me.pnlYsTitle.Name = "pnlYsTitle"
        Me.pnlYsTitle.Size = New System.Drawing.Size(764, 26)
        Me.pnlYsTitle.TabIndex = 3
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl30.Appearance.ForeColor = System.Drawing.Color.Brown
        Me.LabelControl30.Appearance.Options.UseFont = True
        Me.LabelControl30.Appearance.Options.UseForeColor = True
        Me.LabelControl30.Location = New System.Drawing.Point(245, 7)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(262, 12)
        Me.LabelControl30.TabIndex = 1
        Me.LabelControl30.Text = "Diagnostic And Therapeutic Procedures"
        '
        'SkSpreadPanel
        '
        Me.SkSpreadPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SkSpreadPanel.Controls.Add(Me.sprSk)
        Me.SkSpreadPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.SkSpreadPanel.Location = New System.Drawing.Point(0, 61)
        Me.SkSpreadPanel.Name = "SkSpreadPanel"
        Me.SkSpreadPanel.Size = New System.Drawing.Size(764, 145)
        Me.SkSpreadPanel.TabIndex = 1
        '
        'sprSk
        '
        Me.sprSk.AccessibleDescription = "sprSk, Sheet1, Row 0, Column 0"
        Me.sprSk.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprSk.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprSk.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprSk.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer5.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer5.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer5.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprSk.HorizontalScrollBar.Renderer = FlatScrollBarRenderer5
        Me.sprSk.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprSk.Location = New System.Drawing.Point(0, 0)
        Me.sprSk.Name = "sprSk"
        Me.sprSk.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSk_Sheet1})
        Me.sprSk.Size = New System.Drawing.Size(764, 145)
        Me.sprSk.TabIndex = 0
        Me.sprSk.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprSk.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer6.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer6.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer6.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprSk.VerticalScrollBar.Renderer = FlatScrollBarRenderer6
        Me.sprSk.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'sprSk_Sheet1
        '
        Me.sprSk_Sheet1.Reset()
        Me.sprSk_Sheet1.SheetName = "Sheet1"
        Me.sprSk_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        Me.sprSk_Sheet1.ColumnCount = 3
        Me.sprSk_Sheet1.RowCount = 6
        Me.sprSk_Sheet1.ColumnFooter.Columns.Default.Width = 72.0!
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprSk_Sheet1.ColumnFooter.Rows.Get(0).Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprSk_Sheet1.ColumnFooter.Rows.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprSk_Sheet1.ColumnFooter.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.ColumnFooter.Rows.Get(0).Locked = False
        Me.sprSk_Sheet1.ColumnFooter.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprSk_Sheet1.ColumnHeader.AutoText = FarPoint.Win.Spread.HeaderAutoText.Blank
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 0).Locked = False
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "명칭"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 1).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 1).Locked = False
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "코드"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprSk_Sheet1.ColumnHeader.Rows.Get(0).Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprSk_Sheet1.ColumnHeader.Rows.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprSk_Sheet1.ColumnHeader.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.ColumnHeader.Rows.Get(0).Locked = False
        Me.sprSk_Sheet1.ColumnHeader.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSk_Sheet1.Columns.Default.Width = 72.0!
        Me.sprSk_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprSk_Sheet1.Columns.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprSk_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSk_Sheet1.Columns.Get(0).Label = "명칭"
        Me.sprSk_Sheet1.Columns.Get(0).Locked = False
        Me.sprSk_Sheet1.Columns.Get(0).Tag = "명칭"
        Me.sprSk_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSk_Sheet1.Columns.Get(0).Width = 610.0!
        Me.sprSk_Sheet1.Columns.Get(1).CellType = TextCellType1
        Me.sprSk_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprSk_Sheet1.Columns.Get(1).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprSk_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSk_Sheet1.Columns.Get(1).Label = "코드"
        Me.sprSk_Sheet1.Columns.Get(1).Locked = False
        Me.sprSk_Sheet1.Columns.Get(1).Tag = "코드"
        Me.sprSk_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSk_Sheet1.Columns.Get(1).Width = 78.0!
        ButtonCellType2.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType2.Text = "조회"
        Me.sprSk_Sheet1.Columns.Get(2).CellType = ButtonCellType2
        Me.sprSk_Sheet1.Columns.Get(2).Width = 40.0!
        Me.sprSk_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.DefaultStyle.Locked = False
        Me.sprSk_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprSk_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprSk_Sheet1.Protect = True
        Me.sprSk_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprSk_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprSk_Sheet1.Rows.Default.Height = 26.0!
        Me.sprSk_Sheet1.Rows.Get(0).Height = 20.0!
        Me.sprSk_Sheet1.Rows.Get(1).Height = 20.0!
        Me.sprSk_Sheet1.Rows.Get(2).Height = 20.0!
        Me.sprSk_Sheet1.Rows.Get(3).Height = 20.0!
        Me.sprSk_Sheet1.Rows.Get(4).Height = 20.0!
        Me.sprSk_Sheet1.Rows.Get(5).Height = 20.0!
        Me.sprSk_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.SheetCornerStyle.Locked = False
        Me.sprSk_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSk_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        '
        'pnlSkTitle
        '
        Me.pnlSkTitle.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlSkTitle.Controls.Add(Me.btnSkSeek)
        Me.pnlSkTitle.Controls.Add(Me.LabelControl29)
        Me.pnlSkTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSkTitle.Location = New System.Drawing.Point(0, 35)
        Me.pnlSkTitle.Name = "pnlSkTitle"
        Me.pnlSkTitle.Size = New System.Drawing.Size(764, 26)
        Me.pnlSkTitle.TabIndex = 4
        '
        'btnSkSeek
        '
        Me.btnSkSeek.Appearance.BackColor = System.Drawing.Color.Pink
        Me.btnSkSeek.Appearance.Options.UseBackColor = True
        Me.btnSkSeek.Location = New System.Drawing.Point(643, 3)
        Me.btnSkSeek.Name = "btnSkSeek"
        Me.btnSkSeek.Size = New System.Drawing.Size(118, 21)
        Me.btnSkSeek.TabIndex = 1
        Me.btnSkSeek.Text = "환자상병 일괄선택"
        '
        'LabelControl29
        '
        Me.LabelControl29.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl29.Appearance.ForeColor = System.Drawing.Color.Brown
        Me.LabelControl29.Appearance.Options.UseFont = True
        Me.LabelControl29.Appearance.Options.UseForeColor = True
        Me.LabelControl29.Location = New System.Drawing.Point(323, 7)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(102, 12)
        Me.LabelControl29.TabIndex = 0
        Me.LabelControl29.Text = "Final Diagnosis"
        '
        'PanelControl6
        '
        Me.PanelControl6.Appearance.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.PanelControl6.Appearance.Options.UseBackColor = True
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.txtBoTel)
        Me.PanelControl6.Controls.Add(Me.LabelControl27)
        Me.PanelControl6.Controls.Add(Me.LabelControl28)
        Me.PanelControl6.Controls.Add(Me.txtBoJuso)
        Me.PanelControl6.Controls.Add(Me.LabelControl25)
        Me.PanelControl6.Controls.Add(Me.LabelControl26)
        Me.PanelControl6.Controls.Add(Me.txtBoName)
        Me.PanelControl6.Controls.Add(Me.LabelControl23)
        Me.PanelControl6.Controls.Add(Me.LabelControl24)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl6.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(764, 35)
        Me.PanelControl6.TabIndex = 5
        '
        'txtBoTel
        '
        Me.txtBoTel.EditValue = ""
        Me.txtBoTel.Location = New System.Drawing.Point(649, 9)
        Me.txtBoTel.Name = "txtBoTel"
        Me.txtBoTel.Size = New System.Drawing.Size(89, 18)
        Me.txtBoTel.TabIndex = 57
        '
        'LabelControl27
        '
        Me.LabelControl27.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl27.Appearance.Options.UseFont = True
        Me.LabelControl27.ImageOptions.Image = CType(resources.GetObject("LabelControl27.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl27.Location = New System.Drawing.Point(577, 10)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(5, 15)
        Me.LabelControl27.TabIndex = 56
        '
        'LabelControl28
        '
        Me.LabelControl28.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl28.Appearance.Options.UseFont = True
        Me.LabelControl28.Location = New System.Drawing.Point(588, 10)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(55, 15)
        Me.LabelControl28.TabIndex = 55
        Me.LabelControl28.Text = "전화번호 :"
        '
        'txtBoJuso
        '
        Me.txtBoJuso.Location = New System.Drawing.Point(255, 9)
        Me.txtBoJuso.Name = "txtBoJuso"
        Me.txtBoJuso.Size = New System.Drawing.Size(314, 18)
        Me.txtBoJuso.TabIndex = 50
        '
        'LabelControl25
        '
        Me.LabelControl25.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl25.Appearance.Options.UseFont = True
        Me.LabelControl25.ImageOptions.Image = CType(resources.GetObject("LabelControl25.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl25.Location = New System.Drawing.Point(203, 10)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(5, 15)
        Me.LabelControl25.TabIndex = 49
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl26.Appearance.Options.UseFont = True
        Me.LabelControl26.Location = New System.Drawing.Point(214, 10)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(35, 15)
        Me.LabelControl26.TabIndex = 48
        Me.LabelControl26.Text = "주 소 :"
        '
        'txtBoName
        '
        Me.txtBoName.Location = New System.Drawing.Point(108, 9)
        Me.txtBoName.Name = "txtBoName"
        Me.txtBoName.Size = New System.Drawing.Size(86, 18)
        Me.txtBoName.TabIndex = 40
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl23.Appearance.Options.UseFont = True
        Me.LabelControl23.ImageOptions.Image = CType(resources.GetObject("LabelControl23.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl23.Location = New System.Drawing.Point(24, 10)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(5, 15)
        Me.LabelControl23.TabIndex = 39
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl24.Appearance.Options.UseFont = True
        Me.LabelControl24.Location = New System.Drawing.Point(35, 10)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(67, 15)
        Me.LabelControl24.TabIndex = 38
        Me.LabelControl24.Text = "연고자성명 :"
        '
        'pnlHistory
        '
        Me.pnlHistory.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlHistory.Controls.Add(Me.sprHistory)
        Me.pnlHistory.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlHistory.Location = New System.Drawing.Point(764, 178)
        Me.pnlHistory.Name = "pnlHistory"
        Me.pnlHistory.Size = New System.Drawing.Size(220, 533)
        Me.pnlHistory.TabIndex = 1
        '
        'sprHistory
        '
        Me.sprHistory.AccessibleDescription = ""
        Me.sprHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprHistory.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprHistory.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprHistory.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer1.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer1.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprHistory.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprHistory.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprHistory.Location = New System.Drawing.Point(0, 0)
        Me.sprHistory.Name = "sprHistory"
        Me.sprHistory.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprHistory_Sheet1})
        Me.sprHistory.Size = New System.Drawing.Size(220, 533)
        Me.sprHistory.TabIndex = 0
        Me.sprHistory.TabStripPolicy = FarPoint.Win.Spread.TabStripPolicy.Never
        Me.sprHistory.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprHistory.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer2.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer2.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprHistory.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        '
        'sprHistory_Sheet1
        '
        Me.sprHistory_Sheet1.Reset()
        Me.sprHistory_Sheet1.SheetName = "Sheet1"
        Me.sprHistory_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        Me.sprHistory_Sheet1.ColumnCount = 3
        Me.sprHistory_Sheet1.RowCount = 1
        Me.sprHistory_Sheet1.ColumnFooter.Columns.Default.Width = 72.0!
        Me.sprHistory_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprHistory_Sheet1.ColumnFooter.Rows.Get(0).Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprHistory_Sheet1.ColumnFooter.Rows.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprHistory_Sheet1.ColumnFooter.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistory_Sheet1.ColumnFooter.Rows.Get(0).Locked = False
        Me.sprHistory_Sheet1.ColumnFooter.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 0).Locked = False
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "과거력"
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 1).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 1).Locked = False
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "진료실"
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 2).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 2).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 2).Locked = False
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "Auto"
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprHistory_Sheet1.ColumnHeader.Rows.Get(0).Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprHistory_Sheet1.ColumnHeader.Rows.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprHistory_Sheet1.ColumnHeader.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistory_Sheet1.ColumnHeader.Rows.Get(0).Locked = False
        Me.sprHistory_Sheet1.ColumnHeader.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Default.Width = 72.0!
        Me.sprHistory_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(0).Label = "과거력"
        Me.sprHistory_Sheet1.Columns.Get(0).Tag = "과거력"
        Me.sprHistory_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(0).Width = 79.0!
        Me.sprHistory_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(1).Label = "진료실"
        Me.sprHistory_Sheet1.Columns.Get(1).Tag = "진료실"
        Me.sprHistory_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(1).Width = 45.0!
        Me.sprHistory_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(2).Label = "Auto"
        Me.sprHistory_Sheet1.Columns.Get(2).Tag = "Auto"
        Me.sprHistory_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(2).Width = 40.0!
        Me.sprHistory_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.DefaultStyle.Locked = False
        Me.sprHistory_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprHistory_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprHistory_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprHistory_Sheet1.Protect = True
        Me.sprHistory_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprHistory_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprHistory_Sheet1.Rows.Default.Height = 26.0!
        Me.sprHistory_Sheet1.Rows.Get(0).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprHistory_Sheet1.Rows.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprHistory_Sheet1.Rows.Get(0).Height = 16.0!
        Me.sprHistory_Sheet1.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHistory_Sheet1.Rows.Get(0).Locked = False
        Me.sprHistory_Sheet1.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprHistory_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprHistory_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.SheetCornerStyle.Locked = False
        Me.sprHistory_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        '
        'WjPanel
        '
        Me.WjPanel.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.WjPanel.Appearance.Options.UseBackColor = True
        Me.WjPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.WjPanel.Controls.Add(Me.cmbJunjin2)
        Me.WjPanel.Controls.Add(Me.ReferralDate2)
        Me.WjPanel.Controls.Add(Me.LabelControl21)
        Me.WjPanel.Controls.Add(Me.LabelControl22)
        Me.WjPanel.Controls.Add(Me.cmbJunjin1)
        Me.WjPanel.Controls.Add(Me.ReferralDate1)
        Me.WjPanel.Controls.Add(Me.LabelControl19)
        Me.WjPanel.Controls.Add(Me.LabelControl20)
        Me.WjPanel.Controls.Add(Me.txtIlsu)
        Me.WjPanel.Controls.Add(Me.LabelControl15)
        Me.WjPanel.Controls.Add(Me.LabelControl16)
        Me.WjPanel.Controls.Add(Me.TeDateEdit)
        Me.WjPanel.Controls.Add(Me.LabelControl13)
        Me.WjPanel.Controls.Add(Me.LabelControl14)
        Me.WjPanel.Controls.Add(Me.AdmissionDateEdit)
        Me.WjPanel.Controls.Add(Me.LabelControl11)
        Me.WjPanel.Controls.Add(Me.LabelControl12)
        Me.WjPanel.Controls.Add(Me.txtTel)
        Me.WjPanel.Controls.Add(Me.LabelControl9)
        Me.WjPanel.Controls.Add(Me.LabelControl10)
        Me.WjPanel.Controls.Add(Me.txtBs)
        Me.WjPanel.Controls.Add(Me.txtAge)
        Me.WjPanel.Controls.Add(Me.txtGender)
        Me.WjPanel.Controls.Add(Me.txtSuname)
        Me.WjPanel.Controls.Add(Me.txtJuso)
        Me.WjPanel.Controls.Add(Me.LabelControl7)
        Me.WjPanel.Controls.Add(Me.LabelControl8)
        Me.WjPanel.Controls.Add(Me.LabelControl5)
        Me.WjPanel.Controls.Add(Me.LabelControl6)
        Me.WjPanel.Controls.Add(Me.LabelControl3)
        Me.WjPanel.Controls.Add(Me.LabelControl4)
        Me.WjPanel.Controls.Add(Me.ReVisitCheckBox)
        Me.WjPanel.Controls.Add(Me.LabelControl1)
        Me.WjPanel.Controls.Add(Me.LabelControl2)
        Me.WjPanel.Controls.Add(Me.LabelControl17)
        Me.WjPanel.Controls.Add(Me.LabelControl18)
        Me.WjPanel.Controls.Add(Me.TreatmentComboBox)
        Me.WjPanel.Controls.Add(Me.UsageComboBox)
        Me.WjPanel.Controls.Add(Me.txtChart)
        Me.WjPanel.Controls.Add(Me.pnlButton)
        Me.WjPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.WjPanel.Location = New System.Drawing.Point(0, 0)
        Me.WjPanel.Name = "WjPanel"
        Me.WjPanel.Size = New System.Drawing.Size(984, 178)
        Me.WjPanel.TabIndex = 2
        '
        'cmbJunjin2
        '
        Me.cmbJunjin2.Location = New System.Drawing.Point(648, 141)
        Me.cmbJunjin2.Name = "cmbJunjin2"
        Me.cmbJunjin2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbJunjin2.Size = New System.Drawing.Size(89, 18)
        Me.cmbJunjin2.TabIndex = 241
        '
        'ReferralDate2
        '
        Me.ReferralDate2.EditValue = Nothing
        Me.ReferralDate2.Location = New System.Drawing.Point(527, 141)
        Me.ReferralDate2.Name = "ReferralDate2"
        Me.ReferralDate2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ReferralDate2.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ReferralDate2.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.ReferralDate2.Size = New System.Drawing.Size(115, 18)
        Me.ReferralDate2.TabIndex = 240
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl21.Appearance.Options.UseFont = True
        Me.LabelControl21.ImageOptions.Image = CType(resources.GetObject("LabelControl21.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl21.Location = New System.Drawing.Point(459, 142)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(5, 15)
        Me.LabelControl21.TabIndex = 239
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl22.Appearance.Options.UseFont = True
        Me.LabelControl22.Location = New System.Drawing.Point(468, 142)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(55, 15)
        Me.LabelControl22.TabIndex = 238
        Me.LabelControl22.Text = "전과일자 :"
        '
        'cmbJunjin1
        '
        Me.cmbJunjin1.Location = New System.Drawing.Point(648, 114)
        Me.cmbJunjin1.Name = "cmbJunjin1"
        Me.cmbJunjin1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbJunjin1.Size = New System.Drawing.Size(89, 18)
        Me.cmbJunjin1.TabIndex = 237
        '
        'ReferralDate1
        '
        Me.ReferralDate1.EditValue = Nothing
        Me.ReferralDate1.Location = New System.Drawing.Point(527, 114)
        Me.ReferralDate1.Name = "ReferralDate1"
        Me.ReferralDate1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ReferralDate1.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ReferralDate1.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.ReferralDate1.Size = New System.Drawing.Size(115, 18)
        Me.ReferralDate1.TabIndex = 236
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl19.Appearance.Options.UseFont = True
        Me.LabelControl19.ImageOptions.Image = CType(resources.GetObject("LabelControl19.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl19.Location = New System.Drawing.Point(459, 115)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(5, 15)
        Me.LabelControl19.TabIndex = 235
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl20.Appearance.Options.UseFont = True
        Me.LabelControl20.Location = New System.Drawing.Point(468, 115)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(55, 15)
        Me.LabelControl20.TabIndex = 234
        Me.LabelControl20.Text = "전과일자 :"
        '
        'txtIlsu
        '
        Me.txtIlsu.Location = New System.Drawing.Point(299, 128)
        Me.txtIlsu.Name = "txtIlsu"
        Me.txtIlsu.Size = New System.Drawing.Size(55, 18)
        Me.txtIlsu.TabIndex = 233
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.ImageOptions.Image = CType(resources.GetObject("LabelControl15.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl15.Location = New System.Drawing.Point(227, 129)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(5, 15)
        Me.LabelControl15.TabIndex = 232
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.Location = New System.Drawing.Point(238, 129)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(55, 15)
        Me.LabelControl16.TabIndex = 231
        Me.LabelControl16.Text = "재원일수 :"
        '
        'TeDateEdit
        '
        Me.TeDateEdit.EditValue = Nothing
        Me.TeDateEdit.Location = New System.Drawing.Point(95, 141)
        Me.TeDateEdit.Name = "TeDateEdit"
        Me.TeDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TeDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TeDateEdit.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.TeDateEdit.Size = New System.Drawing.Size(115, 18)
        Me.TeDateEdit.TabIndex = 230
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.ImageOptions.Image = CType(resources.GetObject("LabelControl13.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl13.Location = New System.Drawing.Point(25, 142)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(5, 15)
        Me.LabelControl13.TabIndex = 229
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Location = New System.Drawing.Point(36, 142)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(55, 15)
        Me.LabelControl14.TabIndex = 228
        Me.LabelControl14.Text = "퇴원일자 :"
        '
        'AdmissionDateEdit
        '
        Me.AdmissionDateEdit.EditValue = Nothing
        Me.AdmissionDateEdit.Location = New System.Drawing.Point(95, 114)
        Me.AdmissionDateEdit.Name = "AdmissionDateEdit"
        Me.AdmissionDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.AdmissionDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.AdmissionDateEdit.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.AdmissionDateEdit.Size = New System.Drawing.Size(115, 18)
        Me.AdmissionDateEdit.TabIndex = 227
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.ImageOptions.Image = CType(resources.GetObject("LabelControl11.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl11.Location = New System.Drawing.Point(25, 115)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(5, 15)
        Me.LabelControl11.TabIndex = 56
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Location = New System.Drawing.Point(36, 115)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(55, 15)
        Me.LabelControl12.TabIndex = 55
        Me.LabelControl12.Text = "입원일자 :"
        '
        'txtTel
        '
        Me.txtTel.Location = New System.Drawing.Point(618, 21)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(120, 18)
        Me.txtTel.TabIndex = 54
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.ImageOptions.Image = CType(resources.GetObject("LabelControl9.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl9.Location = New System.Drawing.Point(546, 22)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(5, 15)
        Me.LabelControl9.TabIndex = 53
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(557, 22)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(55, 15)
        Me.LabelControl10.TabIndex = 52
        Me.LabelControl10.Text = "전화번호 :"
        '
        'txtBs
        '
        Me.txtBs.Location = New System.Drawing.Point(375, 52)
        Me.txtBs.Name = "txtBs"
        Me.txtBs.Size = New System.Drawing.Size(120, 18)
        Me.txtBs.TabIndex = 51
        '
        'txtAge
        '
        Me.txtAge.Location = New System.Drawing.Point(467, 21)
        Me.txtAge.Name = "txtAge"
        Me.txtAge.Size = New System.Drawing.Size(28, 18)
        Me.txtAge.TabIndex = 50
        '
        'txtGender
        '
        Me.txtGender.Location = New System.Drawing.Point(447, 21)
        Me.txtGender.Name = "txtGender"
        Me.txtGender.Size = New System.Drawing.Size(17, 18)
        Me.txtGender.TabIndex = 49
        '
        'txtSuname
        '
        Me.txtSuname.Location = New System.Drawing.Point(375, 21)
        Me.txtSuname.Name = "txtSuname"
        Me.txtSuname.Size = New System.Drawing.Size(69, 18)
        Me.txtSuname.TabIndex = 48
        '
        'txtJuso
        '
        Me.txtJuso.Location = New System.Drawing.Point(95, 85)
        Me.txtJuso.Name = "txtJuso"
        Me.txtJuso.Size = New System.Drawing.Size(400, 18)
        Me.txtJuso.TabIndex = 47
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.ImageOptions.Image = CType(resources.GetObject("LabelControl7.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl7.Location = New System.Drawing.Point(25, 86)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(5, 15)
        Me.LabelControl7.TabIndex = 46
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(36, 86)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(55, 15)
        Me.LabelControl8.TabIndex = 45
        Me.LabelControl8.Text = "주      소 :"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.ImageOptions.Image = CType(resources.GetObject("LabelControl5.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl5.Location = New System.Drawing.Point(303, 53)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(5, 15)
        Me.LabelControl5.TabIndex = 44
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(314, 53)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(55, 15)
        Me.LabelControl6.TabIndex = 43
        Me.LabelControl6.Text = "병      동 :"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.ImageOptions.Image = CType(resources.GetObject("LabelControl3.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl3.Location = New System.Drawing.Point(303, 22)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(5, 15)
        Me.LabelControl3.TabIndex = 42
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(314, 22)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(55, 15)
        Me.LabelControl4.TabIndex = 41
        Me.LabelControl4.Text = "수진자명 :"
        '
        'ReVisitCheckBox
        '
        Me.ReVisitCheckBox.Location = New System.Drawing.Point(188, 51)
        Me.ReVisitCheckBox.Name = "ReVisitCheckBox"
        Me.ReVisitCheckBox.Properties.Caption = "재입원"
        Me.ReVisitCheckBox.Size = New System.Drawing.Size(69, 20)
        Me.ReVisitCheckBox.TabIndex = 40
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.ImageOptions.Image = CType(resources.GetObject("LabelControl1.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl1.Location = New System.Drawing.Point(25, 53)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(5, 15)
        Me.LabelControl1.TabIndex = 39
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(36, 53)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(51, 15)
        Me.LabelControl2.TabIndex = 38
        Me.LabelControl2.Text = "진 료 실 :"
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.ImageOptions.Image = CType(resources.GetObject("LabelControl17.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl17.Location = New System.Drawing.Point(25, 22)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(5, 15)
        Me.LabelControl17.TabIndex = 37
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Location = New System.Drawing.Point(36, 22)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(55, 15)
        Me.LabelControl18.TabIndex = 36
        Me.LabelControl18.Text = "차트번호 :"
        '
        'TreatmentComboBox
        '
        Me.TreatmentComboBox.Location = New System.Drawing.Point(95, 52)
        Me.TreatmentComboBox.Name = "TreatmentComboBox"
        Me.TreatmentComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TreatmentComboBox.Size = New System.Drawing.Size(86, 18)
        Me.TreatmentComboBox.TabIndex = 6
        '
        'UsageComboBox
        '
        Me.UsageComboBox.Location = New System.Drawing.Point(185, 21)
        Me.UsageComboBox.Name = "UsageComboBox"
        Me.UsageComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.UsageComboBox.Size = New System.Drawing.Size(72, 18)
        Me.UsageComboBox.TabIndex = 5
        '
        'txtChart
        '
        Me.txtChart.Location = New System.Drawing.Point(95, 21)
        Me.txtChart.Name = "txtChart"
        Me.txtChart.Size = New System.Drawing.Size(86, 18)
        Me.txtChart.TabIndex = 4
        '
        'pnlButton
        '
        Me.pnlButton.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlButton.Controls.Add(Me.VisitDateEdit)
        Me.pnlButton.Controls.Add(Me.btnExit)
        Me.pnlButton.Controls.Add(Me.btnPrint)
        Me.pnlButton.Controls.Add(Me.btnCancel)
        Me.pnlButton.Controls.Add(Me.btnDel)
        Me.pnlButton.Controls.Add(Me.btnSave)
        Me.pnlButton.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlButton.Location = New System.Drawing.Point(764, 0)
        Me.pnlButton.Name = "pnlButton"
        Me.pnlButton.Size = New System.Drawing.Size(220, 178)
        Me.pnlButton.TabIndex = 0
        '
        'VisitDateEdit
        '
        Me.VisitDateEdit.EditValue = Nothing
        Me.VisitDateEdit.Location = New System.Drawing.Point(22, 19)
        Me.VisitDateEdit.Name = "VisitDateEdit"
        Me.VisitDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.VisitDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.VisitDateEdit.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.VisitDateEdit.Size = New System.Drawing.Size(178, 18)
        Me.VisitDateEdit.TabIndex = 228
        '
        'btnExit
        '
        Me.btnExit.ImageOptions.Image = CType(resources.GetObject("btnExit.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExit.Location = New System.Drawing.Point(22, 136)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(178, 28)
        Me.btnExit.TabIndex = 4
        Me.btnExit.Text = "종료"
        '
        'btnPrint
        '
        Me.btnPrint.ImageOptions.Image = CType(resources.GetObject("btnPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPrint.Location = New System.Drawing.Point(114, 90)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(86, 40)
        Me.btnPrint.TabIndex = 3
        Me.btnPrint.Text = "출력"
        '
        'btnCancel
        '
        Me.btnCancel.ImageOptions.Image = CType(resources.GetObject("btnCancel.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCancel.Location = New System.Drawing.Point(22, 90)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(86, 40)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "취소"
        '
        'btnDel
        '
        Me.btnDel.ImageOptions.Image = CType(resources.GetObject("btnDel.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDel.Location = New System.Drawing.Point(114, 44)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(86, 40)
        Me.btnDel.TabIndex = 1
        Me.btnDel.Text = "삭제"
        '
        'btnSave
        '
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.Location = New System.Drawing.Point(22, 44)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(86, 40)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "저장"
        '
        'CMS_SK
        '
        Me.CMS_SK.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.줄삭제ToolStripMenuItem, Me.전체삭제ToolStripMenuItem})
        Me.CMS_SK.Name = "CMS_SK"
        Me.CMS_SK.Size = New System.Drawing.Size(123, 48)
        '
        '줄삭제ToolStripMenuItem
        '
        Me.줄삭제ToolStripMenuItem.Name = "줄삭제ToolStripMenuItem"
        Me.줄삭제ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.줄삭제ToolStripMenuItem.Text = "줄삭제"
        '
        '전체삭제ToolStripMenuItem
        '
        Me.전체삭제ToolStripMenuItem.Name = "전체삭제ToolStripMenuItem"
        Me.전체삭제ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.전체삭제ToolStripMenuItem.Text = "전체삭제"
        '
        'CMS_YS
        '
        Me.CMS_YS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.줄삭제ToolStripMenuItem1, Me.전체삭제ToolStripMenuItem1})
        Me.CMS_YS.Name = "CMS_YS"
        Me.CMS_YS.Size = New System.Drawing.Size(123, 48)
        '
        '줄삭제ToolStripMenuItem1
        '
        Me.줄삭제ToolStripMenuItem1.Name = "줄삭제ToolStripMenuItem1"
        Me.줄삭제ToolStripMenuItem1.Size = New System.Drawing.Size(122, 22)
        Me.줄삭제ToolStripMenuItem1.Text = "줄삭제"
        '
        '전체삭제ToolStripMenuItem1
        '
        Me.전체삭제ToolStripMenuItem1.Name = "전체삭제ToolStripMenuItem1"
        Me.전체삭제ToolStripMenuItem1.Size = New System.Drawing.Size(122, 22)
        Me.전체삭제ToolStripMenuItem1.Text = "전체삭제"
        '
        'PatientHistoryForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 711)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.pnlHistory)
        Me.Controls.Add(Me.WjPanel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "PatientHistoryForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "입퇴원기록지"
        CType(Me.pnlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMain.ResumeLayout(False)
        CType(Me.CheckPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CheckPanel.ResumeLayout(False)
        Me.CheckPanel.PerformLayout()
        CType(Me.optNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optYes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkWi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkInAd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPoin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkInHo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDiMo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDiAg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNoTr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNoIm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStaf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteRecymd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteRecymd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteFolymd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteFolymd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.YsSpreadPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.YsSpreadPanel.ResumeLayout(False)
        CType(Me.sprYs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprYs_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlYsTitle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlYsTitle.ResumeLayout(False)
        Me.pnlYsTitle.PerformLayout()
        CType(Me.SkSpreadPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SkSpreadPanel.ResumeLayout(False)
        CType(Me.sprSk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSk_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlSkTitle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSkTitle.ResumeLayout(False)
        Me.pnlSkTitle.PerformLayout()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        Me.PanelControl6.PerformLayout()
        CType(Me.txtBoTel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBoJuso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBoName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlHistory.ResumeLayout(False)
        CType(Me.sprHistory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprHistory_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WjPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WjPanel.ResumeLayout(False)
        Me.WjPanel.PerformLayout()
        CType(Me.cmbJunjin2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferralDate2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferralDate2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbJunjin1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferralDate1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferralDate1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIlsu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TeDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TeDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdmissionDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdmissionDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAge.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGender.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSuname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJuso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReVisitCheckBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TreatmentComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UsageComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtChart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlButton.ResumeLayout(False)
        CType(Me.VisitDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VisitDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMS_SK.ResumeLayout(False)
        Me.CMS_YS.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
