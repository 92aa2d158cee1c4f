Partial Class frmReviewGetData
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReviewGetData))
		Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType18 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType19 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType20 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim CheckBoxCellType4 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
		Dim CheckBoxCellType5 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
		Dim CheckBoxCellType6 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
		Dim TextCellType21 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType22 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType23 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType24 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType25 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType26 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType27 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim CheckBoxCellType7 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
		Dim TextCellType28 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType29 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType30 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType31 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType32 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType33 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType34 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType35 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType36 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim CheckBoxCellType8 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
		Dim TextCellType37 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType38 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType39 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType40 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType41 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType42 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType43 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType44 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType45 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType46 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType47 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType48 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType49 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType50 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Me.pnlTop = New DevExpress.XtraEditors.PanelControl()
		Me.spnlActing = New DevExpress.Utils.Layout.StackPanel()
		Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
		Me.goptActing = New DevExpress.XtraEditors.RadioGroup()
		Me.chkExSk = New DevExpress.XtraEditors.CheckEdit()
		Me.HanbangPanel = New DevExpress.Utils.Layout.StackPanel()
		Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
		Me.goptYH = New DevExpress.XtraEditors.RadioGroup()
		Me.chkAutoEnd = New DevExpress.XtraEditors.CheckEdit()
		Me.cmbSaup = New DevComponents.DotNetBar.Controls.ComboBoxEx()
		Me.btnExit = New DevExpress.XtraEditors.SimpleButton()
		Me.btnSeek = New DevExpress.XtraEditors.SimpleButton()
		Me.btnGet = New DevExpress.XtraEditors.SimpleButton()
		Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
		Me.dtpEymd = New System.Windows.Forms.DateTimePicker()
		Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
		Me.dtpSymd = New System.Windows.Forms.DateTimePicker()
		Me.goptWeibgu = New DevExpress.XtraEditors.RadioGroup()
		Me.pnlBottom = New DevExpress.XtraEditors.PanelControl()
		Me.barStatus = New DevExpress.XtraEditors.ProgressBarControl()
		Me.pnlCenter = New DevExpress.XtraEditors.PanelControl()
		Me.xtabReview = New DevExpress.XtraTab.XtraTabControl()
		Me.xtabpChart = New DevExpress.XtraTab.XtraTabPage()
		Me.pnlChartFill = New DevExpress.XtraEditors.PanelControl()
		Me.grpChartCode = New DevExpress.XtraEditors.GroupControl()
		Me.sprChartCode = New FarPoint.Win.Spread.FpSpread()
		Me.sprChartCode_Sheet1 = New FarPoint.Win.Spread.SheetView()
		Me.grpChartList = New DevExpress.XtraEditors.GroupControl()
		Me.sprChartList = New FarPoint.Win.Spread.FpSpread()
		Me.sprChartList_Sheet1 = New FarPoint.Win.Spread.SheetView()
		Me.pnlChartTop2 = New DevExpress.XtraEditors.PanelControl()
		Me.grpChartHistory = New DevExpress.XtraEditors.GroupControl()
		Me.sprChartHistory = New FarPoint.Win.Spread.FpSpread()
		Me.sprChartHistory_Sheet1 = New FarPoint.Win.Spread.SheetView()
		Me.grpChartIbwon = New DevExpress.XtraEditors.GroupControl()
		Me.sprChartIbwon = New FarPoint.Win.Spread.FpSpread()
		Me.sprChartIbwon_Sheet1 = New FarPoint.Win.Spread.SheetView()
		Me.pnlChartTop = New DevExpress.XtraEditors.PanelControl()
		Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
		Me.txtJongbl = New DevExpress.XtraEditors.TextEdit()
		Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
		Me.txtIbymd = New DevExpress.XtraEditors.TextEdit()
		Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
		Me.txtBirthday = New DevExpress.XtraEditors.TextEdit()
		Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
		Me.txtSexAge = New DevExpress.XtraEditors.TextEdit()
		Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
		Me.txtSuname = New DevExpress.XtraEditors.TextEdit()
		Me.txtYuhyung = New DevExpress.XtraEditors.TextEdit()
		Me.txtChart = New DevExpress.XtraEditors.TextEdit()
		Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
		Me.xtabpBatch = New DevExpress.XtraTab.XtraTabPage()
		Me.sprList = New FarPoint.Win.Spread.FpSpread()
		Me.sprList_Sheet1 = New FarPoint.Win.Spread.SheetView()
		Me.cmnuSelect = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.mnuSelect = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuDeSelect = New System.Windows.Forms.ToolStripMenuItem()
		CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.pnlTop.SuspendLayout()
		CType(Me.spnlActing, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.spnlActing.SuspendLayout()
		CType(Me.goptActing.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.chkExSk.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.HanbangPanel, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.HanbangPanel.SuspendLayout()
		CType(Me.goptYH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.chkAutoEnd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.goptWeibgu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.pnlBottom, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.pnlBottom.SuspendLayout()
		CType(Me.barStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.pnlCenter, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.pnlCenter.SuspendLayout()
		CType(Me.xtabReview, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.xtabReview.SuspendLayout()
		Me.xtabpChart.SuspendLayout()
		CType(Me.pnlChartFill, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.pnlChartFill.SuspendLayout()
		CType(Me.grpChartCode, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.grpChartCode.SuspendLayout()
		CType(Me.sprChartCode, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.sprChartCode_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.grpChartList, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.grpChartList.SuspendLayout()
		CType(Me.sprChartList, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.sprChartList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.pnlChartTop2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.pnlChartTop2.SuspendLayout()
		CType(Me.grpChartHistory, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.grpChartHistory.SuspendLayout()
		CType(Me.sprChartHistory, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.sprChartHistory_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.grpChartIbwon, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.grpChartIbwon.SuspendLayout()
		CType(Me.sprChartIbwon, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.sprChartIbwon_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.pnlChartTop, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.pnlChartTop.SuspendLayout()
		CType(Me.txtJongbl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtIbymd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtBirthday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtSexAge.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtSuname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtYuhyung.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtChart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.xtabpBatch.SuspendLayout()
		CType(Me.sprList, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.cmnuSelect.SuspendLayout()
		Me.SuspendLayout()
		'
		'pnlTop
		'
		Me.pnlTop.Controls.Add(Me.spnlActing)
		Me.pnlTop.Controls.Add(Me.chkExSk)
		Me.pnlTop.Controls.Add(Me.HanbangPanel)
		Me.pnlTop.Controls.Add(Me.chkAutoEnd)
		Me.pnlTop.Controls.Add(Me.cmbSaup)
		Me.pnlTop.Controls.Add(Me.btnExit)
		Me.pnlTop.Controls.Add(Me.btnSeek)
		Me.pnlTop.Controls.Add(Me.btnGet)
		Me.pnlTop.Controls.Add(Me.LabelControl1)
		Me.pnlTop.Controls.Add(Me.dtpEymd)
		Me.pnlTop.Controls.Add(Me.LabelControl2)
		Me.pnlTop.Controls.Add(Me.dtpSymd)
		Me.pnlTop.Controls.Add(Me.goptWeibgu)
		Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
		Me.pnlTop.Location = New System.Drawing.Point(0, 0)
		Me.pnlTop.LookAndFeel.SkinName = "Office 2010 Blue"
		Me.pnlTop.LookAndFeel.UseDefaultLookAndFeel = False
		Me.pnlTop.Name = "pnlTop"
		Me.pnlTop.Size = New System.Drawing.Size(1264, 76)
		Me.pnlTop.TabIndex = 0
		'
		'spnlActing
		'
		Me.spnlActing.Controls.Add(Me.LabelControl3)
		Me.spnlActing.Controls.Add(Me.goptActing)
		Me.spnlActing.Location = New System.Drawing.Point(224, 37)
		Me.spnlActing.Name = "spnlActing"
		Me.spnlActing.Size = New System.Drawing.Size(251, 30)
		Me.spnlActing.TabIndex = 117
		'
		'LabelControl3
		'
		Me.LabelControl3.Appearance.Options.UseTextOptions = True
		Me.LabelControl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
		Me.LabelControl3.Location = New System.Drawing.Point(3, 7)
		Me.LabelControl3.Name = "LabelControl3"
		Me.LabelControl3.Size = New System.Drawing.Size(59, 15)
		Me.LabelControl3.TabIndex = 113
		Me.LabelControl3.Text = "액팅구분"
		'
		'goptActing
		'
		Me.goptActing.Location = New System.Drawing.Point(68, 2)
		Me.goptActing.Name = "goptActing"
		Me.goptActing.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "전체"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "완료"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "미완료")})
		Me.goptActing.Size = New System.Drawing.Size(179, 26)
		Me.goptActing.TabIndex = 114
		'
		'chkExSk
		'
		Me.chkExSk.Location = New System.Drawing.Point(608, 11)
		Me.chkExSk.Name = "chkExSk"
		Me.chkExSk.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
		Me.chkExSk.Properties.Appearance.Options.UseForeColor = True
		Me.chkExSk.Properties.Caption = "상병제외"
		Me.chkExSk.Size = New System.Drawing.Size(77, 19)
		Me.chkExSk.TabIndex = 116
		'
		'HanbangPanel
		'
		Me.HanbangPanel.Controls.Add(Me.LabelControl4)
		Me.HanbangPanel.Controls.Add(Me.goptYH)
		Me.HanbangPanel.Location = New System.Drawing.Point(224, 5)
		Me.HanbangPanel.Name = "spnlYH"
		Me.HanbangPanel.Size = New System.Drawing.Size(194, 30)
		Me.HanbangPanel.TabIndex = 115
		'
		'LabelControl4
		'
		Me.LabelControl4.Appearance.Options.UseTextOptions = True
		Me.LabelControl4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
		Me.LabelControl4.Location = New System.Drawing.Point(3, 7)
		Me.LabelControl4.Name = "LabelControl4"
		Me.LabelControl4.Size = New System.Drawing.Size(59, 15)
		Me.LabelControl4.TabIndex = 111
		Me.LabelControl4.Text = "양한방"
		'
		'goptYH
		'
		Me.goptYH.Location = New System.Drawing.Point(68, 2)
		Me.goptYH.Name = "goptYH"
		Me.goptYH.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "양방"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "한방")})
		Me.goptYH.Size = New System.Drawing.Size(122, 26)
		Me.goptYH.TabIndex = 0
		Me.goptYH.Visible = False
		'
		'chkAutoEnd
		'
		Me.chkAutoEnd.Location = New System.Drawing.Point(523, 11)
		Me.chkAutoEnd.Name = "chkAutoEnd"
		Me.chkAutoEnd.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
		Me.chkAutoEnd.Properties.Appearance.Options.UseForeColor = True
		Me.chkAutoEnd.Properties.Caption = "자동마감"
		Me.chkAutoEnd.Size = New System.Drawing.Size(77, 19)
		Me.chkAutoEnd.TabIndex = 112
		'
		'cmbSaup
		'
		Me.cmbSaup.DisplayMember = "Text"
		Me.cmbSaup.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
		Me.cmbSaup.DropDownWidth = 120
		Me.cmbSaup.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbSaup.FormattingEnabled = True
		Me.cmbSaup.ItemHeight = 16
		Me.cmbSaup.Location = New System.Drawing.Point(81, 10)
		Me.cmbSaup.Name = "cmbSaup"
		Me.cmbSaup.Size = New System.Drawing.Size(94, 22)
		Me.cmbSaup.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
		Me.cmbSaup.TabIndex = 110
		'
		'btnExit
		'
		Me.btnExit.ImageOptions.Image = CType(resources.GetObject("btnExit.ImageOptions.Image"), System.Drawing.Image)
		Me.btnExit.Location = New System.Drawing.Point(1187, 38)
		Me.btnExit.LookAndFeel.UseDefaultLookAndFeel = False
		Me.btnExit.Name = "btnExit"
		Me.btnExit.Size = New System.Drawing.Size(68, 27)
		Me.btnExit.TabIndex = 2
		Me.btnExit.Text = "종료(&X)"
		'
		'btnSeek
		'
		Me.btnSeek.ImageOptions.Image = CType(resources.GetObject("btnSeek.ImageOptions.Image"), System.Drawing.Image)
		Me.btnSeek.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.btnSeek.Location = New System.Drawing.Point(849, 40)
		Me.btnSeek.LookAndFeel.UseDefaultLookAndFeel = False
		Me.btnSeek.Name = "btnSeek"
		Me.btnSeek.Size = New System.Drawing.Size(66, 22)
		Me.btnSeek.TabIndex = 6
		Me.btnSeek.Text = "조회(&S)"
		'
		'btnGet
		'
		Me.btnGet.ImageOptions.Image = CType(resources.GetObject("btnGet.ImageOptions.Image"), System.Drawing.Image)
		Me.btnGet.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.btnGet.Location = New System.Drawing.Point(1092, 38)
		Me.btnGet.LookAndFeel.UseDefaultLookAndFeel = False
		Me.btnGet.Name = "btnGet"
		Me.btnGet.Size = New System.Drawing.Size(93, 27)
		Me.btnGet.TabIndex = 1
		Me.btnGet.Text = "가져오기(&G)"
		'
		'LabelControl1
		'
		Me.LabelControl1.Appearance.Options.UseTextOptions = True
		Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
		Me.LabelControl1.Location = New System.Drawing.Point(31, 10)
		Me.LabelControl1.Name = "LabelControl1"
		Me.LabelControl1.Size = New System.Drawing.Size(44, 15)
		Me.LabelControl1.TabIndex = 0
		Me.LabelControl1.Text = "사업자"
		'
		'dtpEymd
		'
		Me.dtpEymd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
		Me.dtpEymd.Location = New System.Drawing.Point(743, 40)
		Me.dtpEymd.Name = "dtpEymd"
		Me.dtpEymd.Size = New System.Drawing.Size(100, 21)
		Me.dtpEymd.TabIndex = 5
		'
		'LabelControl2
		'
		Me.LabelControl2.Appearance.Options.UseTextOptions = True
		Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
		Me.LabelControl2.Location = New System.Drawing.Point(15, 42)
		Me.LabelControl2.Name = "LabelControl2"
		Me.LabelControl2.Size = New System.Drawing.Size(59, 15)
		Me.LabelControl2.TabIndex = 1
		Me.LabelControl2.Text = "외래/입원"
		'
		'dtpSymd
		'
		Me.dtpSymd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
		Me.dtpSymd.Location = New System.Drawing.Point(637, 40)
		Me.dtpSymd.Name = "dtpSymd"
		Me.dtpSymd.Size = New System.Drawing.Size(100, 21)
		Me.dtpSymd.TabIndex = 4
		'
		'goptWeibgu
		'
		Me.goptWeibgu.Location = New System.Drawing.Point(81, 38)
		Me.goptWeibgu.Name = "goptWeibgu"
		Me.goptWeibgu.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "입원"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "외래")})
		Me.goptWeibgu.Size = New System.Drawing.Size(122, 26)
		Me.goptWeibgu.TabIndex = 2
		'
		'pnlBottom
		'
		Me.pnlBottom.Controls.Add(Me.barStatus)
		Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.pnlBottom.Location = New System.Drawing.Point(0, 639)
		Me.pnlBottom.LookAndFeel.SkinName = "Office 2010 Blue"
		Me.pnlBottom.LookAndFeel.UseDefaultLookAndFeel = False
		Me.pnlBottom.Name = "pnlBottom"
		Me.pnlBottom.Size = New System.Drawing.Size(1264, 22)
		Me.pnlBottom.TabIndex = 2
		'
		'barStatus
		'
		Me.barStatus.Dock = System.Windows.Forms.DockStyle.Fill
		Me.barStatus.Location = New System.Drawing.Point(2, 2)
		Me.barStatus.Name = "barStatus"
		Me.barStatus.Size = New System.Drawing.Size(1260, 18)
		Me.barStatus.TabIndex = 0
		'
		'pnlCenter
		'
		Me.pnlCenter.Controls.Add(Me.xtabReview)
		Me.pnlCenter.Dock = System.Windows.Forms.DockStyle.Fill
		Me.pnlCenter.Location = New System.Drawing.Point(0, 76)
		Me.pnlCenter.LookAndFeel.SkinName = "Office 2010 Blue"
		Me.pnlCenter.LookAndFeel.UseDefaultLookAndFeel = False
		Me.pnlCenter.Name = "pnlCenter"
		Me.pnlCenter.Size = New System.Drawing.Size(1264, 563)
		Me.pnlCenter.TabIndex = 3
		'
		'xtabReview
		'
		Me.xtabReview.Dock = System.Windows.Forms.DockStyle.Fill
		Me.xtabReview.Location = New System.Drawing.Point(2, 2)
		Me.xtabReview.Name = "xtabReview"
		Me.xtabReview.SelectedTabPage = Me.xtabpChart
		Me.xtabReview.Size = New System.Drawing.Size(1260, 559)
		Me.xtabReview.TabIndex = 3
		Me.xtabReview.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.xtabpChart, Me.xtabpBatch})
		'
		'xtabpChart
		'
		Me.xtabpChart.Controls.Add(Me.pnlChartFill)
		Me.xtabpChart.Controls.Add(Me.pnlChartTop2)
		Me.xtabpChart.Controls.Add(Me.pnlChartTop)
		Me.xtabpChart.Name = "xtabpChart"
		Me.xtabpChart.Size = New System.Drawing.Size(1254, 532)
		Me.xtabpChart.Text = "환자별이동"
		'
		'pnlChartFill
		'
		Me.pnlChartFill.Controls.Add(Me.grpChartCode)
		Me.pnlChartFill.Controls.Add(Me.grpChartList)
		Me.pnlChartFill.Dock = System.Windows.Forms.DockStyle.Fill
		Me.pnlChartFill.Location = New System.Drawing.Point(0, 208)
		Me.pnlChartFill.Name = "pnlChartFill"
		Me.pnlChartFill.Size = New System.Drawing.Size(1254, 324)
		Me.pnlChartFill.TabIndex = 7
		'
		'grpChartCode
		'
		Me.grpChartCode.Controls.Add(Me.sprChartCode)
		Me.grpChartCode.Dock = System.Windows.Forms.DockStyle.Fill
		Me.grpChartCode.Location = New System.Drawing.Point(529, 2)
		Me.grpChartCode.Name = "grpChartCode"
		Me.grpChartCode.Size = New System.Drawing.Size(723, 320)
		Me.grpChartCode.TabIndex = 1
		Me.grpChartCode.Text = "진료내역"
		'
		'sprChartCode
		'
		Me.sprChartCode.AccessibleDescription = "sprChartCode, Sheet1, Row 0, Column 0"
		Me.sprChartCode.Dock = System.Windows.Forms.DockStyle.Fill
		Me.sprChartCode.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
		Me.sprChartCode.Location = New System.Drawing.Point(2, 21)
		Me.sprChartCode.Name = "sprChartCode"
		Me.sprChartCode.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprChartCode_Sheet1})
		Me.sprChartCode.Size = New System.Drawing.Size(719, 297)
		Me.sprChartCode.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
		Me.sprChartCode.TabIndex = 2
		'
		'sprChartCode_Sheet1
		'
		Me.sprChartCode_Sheet1.Reset()
		Me.sprChartCode_Sheet1.SheetName = "Sheet1"
		'Formulas and custom names must be loaded with R1C1 reference style
		Me.sprChartCode_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
		Me.sprChartCode_Sheet1.ColumnCount = 22
		Me.sprChartCode_Sheet1.RowCount = 1
		Me.sprChartCode_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
		Me.sprChartCode_Sheet1.Cells.Get(0, 15).Value = ""
		Me.sprChartCode_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartCode_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
		Me.sprChartCode_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
		Me.sprChartCode_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.sprChartCode_Sheet1.ColumnFooter.DefaultStyle.Locked = False
		Me.sprChartCode_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
		Me.sprChartCode_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.sprChartCode_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartCode_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartCode_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
		Me.sprChartCode_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
		Me.sprChartCode_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.sprChartCode_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
		Me.sprChartCode_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
		Me.sprChartCode_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.sprChartCode_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartCode_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "약수가코드"
		Me.sprChartCode_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "전산코드"
		Me.sprChartCode_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "약수가명칭"
		Me.sprChartCode_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "G"
		Me.sprChartCode_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "예외"
		Me.sprChartCode_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "일자"
		Me.sprChartCode_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "일투여"
		Me.sprChartCode_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "D"
		Me.sprChartCode_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "일회투약량"
		Me.sprChartCode_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "액팅일투"
		Me.sprChartCode_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "총일수"
		Me.sprChartCode_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "용법"
		Me.sprChartCode_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "픽업"
		Me.sprChartCode_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "액팅"
		Me.sprChartCode_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "퇴원약"
		Me.sprChartCode_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "타상병"
		Me.sprChartCode_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "참고사항"
		Me.sprChartCode_Sheet1.ColumnHeader.Cells.Get(0, 17).Value = "항코드"
		Me.sprChartCode_Sheet1.ColumnHeader.Cells.Get(0, 18).Value = "목코드"
		Me.sprChartCode_Sheet1.ColumnHeader.Cells.Get(0, 19).Value = "의뢰종류"
		Me.sprChartCode_Sheet1.ColumnHeader.Cells.Get(0, 20).Value = "의뢰코드"
		Me.sprChartCode_Sheet1.ColumnHeader.Cells.Get(0, 21).Value = "의뢰요양기호"
		Me.sprChartCode_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartCode_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
		Me.sprChartCode_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
		Me.sprChartCode_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.sprChartCode_Sheet1.ColumnHeader.DefaultStyle.Locked = False
		Me.sprChartCode_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
		Me.sprChartCode_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.sprChartCode_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartCode_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartCode_Sheet1.Columns.Get(0).CellType = TextCellType14
		Me.sprChartCode_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
		Me.sprChartCode_Sheet1.Columns.Get(0).Label = "약수가코드"
		Me.sprChartCode_Sheet1.Columns.Get(0).Locked = True
		Me.sprChartCode_Sheet1.Columns.Get(0).Tag = "약수가코드"
		Me.sprChartCode_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprChartCode_Sheet1.Columns.Get(0).Width = 74.0!
		Me.sprChartCode_Sheet1.Columns.Get(1).CellType = TextCellType15
		Me.sprChartCode_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
		Me.sprChartCode_Sheet1.Columns.Get(1).Label = "전산코드"
		Me.sprChartCode_Sheet1.Columns.Get(1).Tag = "전산코드"
		Me.sprChartCode_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprChartCode_Sheet1.Columns.Get(1).Width = 69.0!
		Me.sprChartCode_Sheet1.Columns.Get(2).CellType = TextCellType16
		Me.sprChartCode_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
		Me.sprChartCode_Sheet1.Columns.Get(2).Label = "약수가명칭"
		Me.sprChartCode_Sheet1.Columns.Get(2).Tag = "약수가명칭"
		Me.sprChartCode_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprChartCode_Sheet1.Columns.Get(2).Width = 184.0!
		Me.sprChartCode_Sheet1.Columns.Get(3).CellType = TextCellType17
		Me.sprChartCode_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.sprChartCode_Sheet1.Columns.Get(3).Label = "G"
		Me.sprChartCode_Sheet1.Columns.Get(3).Tag = "G"
		Me.sprChartCode_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprChartCode_Sheet1.Columns.Get(3).Width = 28.0!
		Me.sprChartCode_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.sprChartCode_Sheet1.Columns.Get(4).Label = "예외"
		Me.sprChartCode_Sheet1.Columns.Get(4).Tag = "예외"
		Me.sprChartCode_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprChartCode_Sheet1.Columns.Get(4).Width = 32.0!
		Me.sprChartCode_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.sprChartCode_Sheet1.Columns.Get(5).Label = "일자"
		Me.sprChartCode_Sheet1.Columns.Get(5).Locked = True
		Me.sprChartCode_Sheet1.Columns.Get(5).Tag = "일자"
		Me.sprChartCode_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprChartCode_Sheet1.Columns.Get(5).Visible = False
		Me.sprChartCode_Sheet1.Columns.Get(5).Width = 75.0!
		Me.sprChartCode_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		Me.sprChartCode_Sheet1.Columns.Get(6).Label = "일투여"
		Me.sprChartCode_Sheet1.Columns.Get(6).Tag = "일투여"
		Me.sprChartCode_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprChartCode_Sheet1.Columns.Get(6).Width = 69.0!
		Me.sprChartCode_Sheet1.Columns.Get(7).CellType = TextCellType18
		Me.sprChartCode_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		Me.sprChartCode_Sheet1.Columns.Get(7).Label = "D"
		Me.sprChartCode_Sheet1.Columns.Get(7).Locked = True
		Me.sprChartCode_Sheet1.Columns.Get(7).Tag = "D"
		Me.sprChartCode_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprChartCode_Sheet1.Columns.Get(7).Width = 27.0!
		Me.sprChartCode_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		Me.sprChartCode_Sheet1.Columns.Get(8).Label = "일회투약량"
		Me.sprChartCode_Sheet1.Columns.Get(8).Tag = "일회투약량"
		Me.sprChartCode_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprChartCode_Sheet1.Columns.Get(8).Width = 69.0!
		Me.sprChartCode_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		Me.sprChartCode_Sheet1.Columns.Get(9).Label = "액팅일투"
		Me.sprChartCode_Sheet1.Columns.Get(9).Tag = "액팅일투"
		Me.sprChartCode_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprChartCode_Sheet1.Columns.Get(9).Width = 69.0!
		Me.sprChartCode_Sheet1.Columns.Get(10).CellType = TextCellType19
		Me.sprChartCode_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.sprChartCode_Sheet1.Columns.Get(10).Label = "총일수"
		Me.sprChartCode_Sheet1.Columns.Get(10).Locked = True
		Me.sprChartCode_Sheet1.Columns.Get(10).Tag = "총일수"
		Me.sprChartCode_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprChartCode_Sheet1.Columns.Get(10).Width = 51.0!
		Me.sprChartCode_Sheet1.Columns.Get(11).CellType = TextCellType20
		Me.sprChartCode_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
		Me.sprChartCode_Sheet1.Columns.Get(11).Label = "용법"
		Me.sprChartCode_Sheet1.Columns.Get(11).Locked = True
		Me.sprChartCode_Sheet1.Columns.Get(11).Tag = "용법"
		Me.sprChartCode_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprChartCode_Sheet1.Columns.Get(11).Width = 75.0!
		Me.sprChartCode_Sheet1.Columns.Get(12).CellType = CheckBoxCellType4
		Me.sprChartCode_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.sprChartCode_Sheet1.Columns.Get(12).Label = "픽업"
		Me.sprChartCode_Sheet1.Columns.Get(12).Locked = True
		Me.sprChartCode_Sheet1.Columns.Get(12).Tag = "픽업"
		Me.sprChartCode_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprChartCode_Sheet1.Columns.Get(12).Width = 48.0!
		Me.sprChartCode_Sheet1.Columns.Get(13).CellType = CheckBoxCellType5
		Me.sprChartCode_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.sprChartCode_Sheet1.Columns.Get(13).Label = "액팅"
		Me.sprChartCode_Sheet1.Columns.Get(13).Locked = True
		Me.sprChartCode_Sheet1.Columns.Get(13).Tag = "액팅"
		Me.sprChartCode_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprChartCode_Sheet1.Columns.Get(13).Width = 48.0!
		Me.sprChartCode_Sheet1.Columns.Get(14).CellType = CheckBoxCellType6
		Me.sprChartCode_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.sprChartCode_Sheet1.Columns.Get(14).Label = "퇴원약"
		Me.sprChartCode_Sheet1.Columns.Get(14).Locked = True
		Me.sprChartCode_Sheet1.Columns.Get(14).Tag = "퇴원약"
		Me.sprChartCode_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprChartCode_Sheet1.Columns.Get(14).Width = 48.0!
		Me.sprChartCode_Sheet1.Columns.Get(15).CellType = TextCellType21
		Me.sprChartCode_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.sprChartCode_Sheet1.Columns.Get(15).Label = "타상병"
		Me.sprChartCode_Sheet1.Columns.Get(15).Locked = True
		Me.sprChartCode_Sheet1.Columns.Get(15).Tag = "타상병"
		Me.sprChartCode_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprChartCode_Sheet1.Columns.Get(16).CellType = TextCellType22
		Me.sprChartCode_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
		Me.sprChartCode_Sheet1.Columns.Get(16).Label = "참고사항"
		Me.sprChartCode_Sheet1.Columns.Get(16).Tag = "참고사항"
		Me.sprChartCode_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprChartCode_Sheet1.Columns.Get(16).Width = 105.0!
		Me.sprChartCode_Sheet1.Columns.Get(17).CellType = TextCellType23
		Me.sprChartCode_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.sprChartCode_Sheet1.Columns.Get(17).Label = "항코드"
		Me.sprChartCode_Sheet1.Columns.Get(17).Tag = "항코드"
		Me.sprChartCode_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprChartCode_Sheet1.Columns.Get(17).Width = 42.0!
		Me.sprChartCode_Sheet1.Columns.Get(18).CellType = TextCellType24
		Me.sprChartCode_Sheet1.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
		Me.sprChartCode_Sheet1.Columns.Get(18).Label = "목코드"
		Me.sprChartCode_Sheet1.Columns.Get(18).Tag = "목코드"
		Me.sprChartCode_Sheet1.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprChartCode_Sheet1.Columns.Get(18).Width = 42.0!
		Me.sprChartCode_Sheet1.Columns.Get(19).CellType = TextCellType25
		Me.sprChartCode_Sheet1.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
		Me.sprChartCode_Sheet1.Columns.Get(19).Label = "의뢰종류"
		Me.sprChartCode_Sheet1.Columns.Get(19).Tag = "의뢰종류"
		Me.sprChartCode_Sheet1.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprChartCode_Sheet1.Columns.Get(19).Width = 62.0!
		Me.sprChartCode_Sheet1.Columns.Get(20).CellType = TextCellType26
		Me.sprChartCode_Sheet1.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
		Me.sprChartCode_Sheet1.Columns.Get(20).Label = "의뢰코드"
		Me.sprChartCode_Sheet1.Columns.Get(20).Tag = "의뢰코드"
		Me.sprChartCode_Sheet1.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprChartCode_Sheet1.Columns.Get(20).Width = 62.0!
		Me.sprChartCode_Sheet1.Columns.Get(21).CellType = TextCellType27
		Me.sprChartCode_Sheet1.Columns.Get(21).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
		Me.sprChartCode_Sheet1.Columns.Get(21).Label = "의뢰요양기호"
		Me.sprChartCode_Sheet1.Columns.Get(21).Tag = "의뢰요양기호"
		Me.sprChartCode_Sheet1.Columns.Get(21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprChartCode_Sheet1.Columns.Get(21).Width = 88.0!
		Me.sprChartCode_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
		Me.sprChartCode_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
		Me.sprChartCode_Sheet1.DefaultStyle.Locked = False
		Me.sprChartCode_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
		Me.sprChartCode_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
		Me.sprChartCode_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
		Me.sprChartCode_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.sprChartCode_Sheet1.FilterBar.DefaultStyle.Locked = False
		Me.sprChartCode_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
		Me.sprChartCode_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.sprChartCode_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartCode_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
		Me.sprChartCode_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
		Me.sprChartCode_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.sprChartCode_Sheet1.FilterBarHeaderStyle.Locked = False
		Me.sprChartCode_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
		Me.sprChartCode_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.sprChartCode_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartCode_Sheet1.Protect = True
		Me.sprChartCode_Sheet1.RowHeader.Columns.Default.Resizable = False
		Me.sprChartCode_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartCode_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
		Me.sprChartCode_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
		Me.sprChartCode_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.sprChartCode_Sheet1.RowHeader.DefaultStyle.Locked = False
		Me.sprChartCode_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
		Me.sprChartCode_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.sprChartCode_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartCode_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartCode_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
		Me.sprChartCode_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
		Me.sprChartCode_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.sprChartCode_Sheet1.SheetCornerStyle.Locked = False
		Me.sprChartCode_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
		Me.sprChartCode_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.sprChartCode_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartCode_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
		'
		'grpChartList
		'
		Me.grpChartList.Controls.Add(Me.sprChartList)
		Me.grpChartList.Dock = System.Windows.Forms.DockStyle.Left
		Me.grpChartList.Location = New System.Drawing.Point(2, 2)
		Me.grpChartList.Name = "grpChartList"
		Me.grpChartList.Size = New System.Drawing.Size(527, 320)
		Me.grpChartList.TabIndex = 0
		Me.grpChartList.Text = "진료명단"
		'
		'sprChartList
		'
		Me.sprChartList.AccessibleDescription = "sprChartList, Sheet1, Row 0, Column 0"
		Me.sprChartList.Dock = System.Windows.Forms.DockStyle.Fill
		Me.sprChartList.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
		Me.sprChartList.Location = New System.Drawing.Point(2, 21)
		Me.sprChartList.Name = "sprChartList"
		Me.sprChartList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprChartList_Sheet1})
		Me.sprChartList.Size = New System.Drawing.Size(523, 297)
		Me.sprChartList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
		Me.sprChartList.TabIndex = 5
		'
		'sprChartList_Sheet1
		'
		Me.sprChartList_Sheet1.Reset()
		Me.sprChartList_Sheet1.SheetName = "Sheet1"
		'Formulas and custom names must be loaded with R1C1 reference style
		Me.sprChartList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
		Me.sprChartList_Sheet1.ColumnCount = 7
		Me.sprChartList_Sheet1.RowCount = 1
		Me.sprChartList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
		Me.sprChartList_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
		Me.sprChartList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
		Me.sprChartList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.sprChartList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
		Me.sprChartList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
		Me.sprChartList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.sprChartList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartList_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
		Me.sprChartList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
		Me.sprChartList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.sprChartList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
		Me.sprChartList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
		Me.sprChartList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.sprChartList_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "C"
		Me.sprChartList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "유형"
		Me.sprChartList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "진료일자"
		Me.sprChartList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "일자"
		Me.sprChartList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "진료실"
		Me.sprChartList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "종별"
		Me.sprChartList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "병실"
		Me.sprChartList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
		Me.sprChartList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
		Me.sprChartList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.sprChartList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
		Me.sprChartList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
		Me.sprChartList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.sprChartList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartList_Sheet1.Columns.Get(0).CellType = CheckBoxCellType7
		Me.sprChartList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.sprChartList_Sheet1.Columns.Get(0).Label = "C"
		Me.sprChartList_Sheet1.Columns.Get(0).Tag = "C"
		Me.sprChartList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprChartList_Sheet1.Columns.Get(0).Width = 23.0!
		Me.sprChartList_Sheet1.Columns.Get(1).CellType = TextCellType28
		Me.sprChartList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.sprChartList_Sheet1.Columns.Get(1).Label = "유형"
		Me.sprChartList_Sheet1.Columns.Get(1).Tag = "유형"
		Me.sprChartList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprChartList_Sheet1.Columns.Get(1).Width = 67.0!
		Me.sprChartList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.sprChartList_Sheet1.Columns.Get(2).Label = "진료일자"
		Me.sprChartList_Sheet1.Columns.Get(2).Tag = "진료일자"
		Me.sprChartList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprChartList_Sheet1.Columns.Get(2).Width = 75.0!
		Me.sprChartList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.sprChartList_Sheet1.Columns.Get(3).Label = "일자"
		Me.sprChartList_Sheet1.Columns.Get(3).Locked = True
		Me.sprChartList_Sheet1.Columns.Get(3).Tag = "일자"
		Me.sprChartList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprChartList_Sheet1.Columns.Get(3).Visible = False
		Me.sprChartList_Sheet1.Columns.Get(3).Width = 75.0!
		Me.sprChartList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
		Me.sprChartList_Sheet1.Columns.Get(4).Label = "진료실"
		Me.sprChartList_Sheet1.Columns.Get(4).Tag = "진료실"
		Me.sprChartList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprChartList_Sheet1.Columns.Get(4).Width = 101.0!
		Me.sprChartList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.sprChartList_Sheet1.Columns.Get(5).Label = "종별"
		Me.sprChartList_Sheet1.Columns.Get(5).Tag = "종별"
		Me.sprChartList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprChartList_Sheet1.Columns.Get(5).Width = 44.0!
		Me.sprChartList_Sheet1.Columns.Get(6).CellType = TextCellType29
		Me.sprChartList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.sprChartList_Sheet1.Columns.Get(6).Label = "병실"
		Me.sprChartList_Sheet1.Columns.Get(6).Locked = True
		Me.sprChartList_Sheet1.Columns.Get(6).Tag = "종별"
		Me.sprChartList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprChartList_Sheet1.Columns.Get(6).Width = 84.0!
		Me.sprChartList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
		Me.sprChartList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
		Me.sprChartList_Sheet1.DefaultStyle.Locked = False
		Me.sprChartList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
		Me.sprChartList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
		Me.sprChartList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
		Me.sprChartList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.sprChartList_Sheet1.FilterBar.DefaultStyle.Locked = False
		Me.sprChartList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
		Me.sprChartList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.sprChartList_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
		Me.sprChartList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
		Me.sprChartList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.sprChartList_Sheet1.FilterBarHeaderStyle.Locked = False
		Me.sprChartList_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
		Me.sprChartList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.sprChartList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartList_Sheet1.Protect = True
		Me.sprChartList_Sheet1.RowHeader.Columns.Default.Resizable = False
		Me.sprChartList_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
		Me.sprChartList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
		Me.sprChartList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.sprChartList_Sheet1.RowHeader.DefaultStyle.Locked = False
		Me.sprChartList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
		Me.sprChartList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.sprChartList_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartList_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
		Me.sprChartList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
		Me.sprChartList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.sprChartList_Sheet1.SheetCornerStyle.Locked = False
		Me.sprChartList_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
		Me.sprChartList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.sprChartList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
		'
		'pnlChartTop2
		'
		Me.pnlChartTop2.Controls.Add(Me.grpChartHistory)
		Me.pnlChartTop2.Controls.Add(Me.grpChartIbwon)
		Me.pnlChartTop2.Dock = System.Windows.Forms.DockStyle.Top
		Me.pnlChartTop2.Location = New System.Drawing.Point(0, 35)
		Me.pnlChartTop2.Name = "pnlChartTop2"
		Me.pnlChartTop2.Size = New System.Drawing.Size(1254, 173)
		Me.pnlChartTop2.TabIndex = 6
		'
		'grpChartHistory
		'
		Me.grpChartHistory.Controls.Add(Me.sprChartHistory)
		Me.grpChartHistory.Dock = System.Windows.Forms.DockStyle.Fill
		Me.grpChartHistory.Location = New System.Drawing.Point(529, 2)
		Me.grpChartHistory.Name = "grpChartHistory"
		Me.grpChartHistory.Size = New System.Drawing.Size(723, 169)
		Me.grpChartHistory.TabIndex = 6
		Me.grpChartHistory.Text = "이동과거내역"
		'
		'sprChartHistory
		'
		Me.sprChartHistory.AccessibleDescription = "sprChartHistory, Sheet1, Row 0, Column 0"
		Me.sprChartHistory.Dock = System.Windows.Forms.DockStyle.Fill
		Me.sprChartHistory.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
		Me.sprChartHistory.Location = New System.Drawing.Point(2, 21)
		Me.sprChartHistory.Name = "sprChartHistory"
		Me.sprChartHistory.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprChartHistory_Sheet1})
		Me.sprChartHistory.Size = New System.Drawing.Size(719, 146)
		Me.sprChartHistory.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
		Me.sprChartHistory.TabIndex = 5
		'
		'sprChartHistory_Sheet1
		'
		Me.sprChartHistory_Sheet1.Reset()
		Me.sprChartHistory_Sheet1.SheetName = "Sheet1"
		'Formulas and custom names must be loaded with R1C1 reference style
		Me.sprChartHistory_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
		Me.sprChartHistory_Sheet1.ColumnCount = 8
		Me.sprChartHistory_Sheet1.RowCount = 1
		Me.sprChartHistory_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
		Me.sprChartHistory_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartHistory_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
		Me.sprChartHistory_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
		Me.sprChartHistory_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.sprChartHistory_Sheet1.ColumnFooter.DefaultStyle.Locked = False
		Me.sprChartHistory_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
		Me.sprChartHistory_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.sprChartHistory_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartHistory_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartHistory_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
		Me.sprChartHistory_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
		Me.sprChartHistory_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.sprChartHistory_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
		Me.sprChartHistory_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
		Me.sprChartHistory_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.sprChartHistory_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartHistory_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "이동일자"
		Me.sprChartHistory_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "유형"
		Me.sprChartHistory_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "시작일자"
		Me.sprChartHistory_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "종료일자"
		Me.sprChartHistory_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "상태"
		Me.sprChartHistory_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "사용자"
		Me.sprChartHistory_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "일자"
		Me.sprChartHistory_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "이동일시"
		Me.sprChartHistory_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartHistory_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
		Me.sprChartHistory_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
		Me.sprChartHistory_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.sprChartHistory_Sheet1.ColumnHeader.DefaultStyle.Locked = False
		Me.sprChartHistory_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
		Me.sprChartHistory_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.sprChartHistory_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartHistory_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartHistory_Sheet1.Columns.Get(0).CellType = TextCellType30
		Me.sprChartHistory_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.sprChartHistory_Sheet1.Columns.Get(0).Label = "이동일자"
		Me.sprChartHistory_Sheet1.Columns.Get(0).Locked = True
		Me.sprChartHistory_Sheet1.Columns.Get(0).Tag = "이동일자"
		Me.sprChartHistory_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprChartHistory_Sheet1.Columns.Get(0).Width = 75.0!
		Me.sprChartHistory_Sheet1.Columns.Get(1).CellType = TextCellType31
		Me.sprChartHistory_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.sprChartHistory_Sheet1.Columns.Get(1).Label = "유형"
		Me.sprChartHistory_Sheet1.Columns.Get(1).Tag = "유형"
		Me.sprChartHistory_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprChartHistory_Sheet1.Columns.Get(1).Width = 72.0!
		Me.sprChartHistory_Sheet1.Columns.Get(2).CellType = TextCellType32
		Me.sprChartHistory_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.sprChartHistory_Sheet1.Columns.Get(2).Label = "시작일자"
		Me.sprChartHistory_Sheet1.Columns.Get(2).Tag = "시작일자"
		Me.sprChartHistory_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprChartHistory_Sheet1.Columns.Get(2).Width = 75.0!
		Me.sprChartHistory_Sheet1.Columns.Get(3).CellType = TextCellType33
		Me.sprChartHistory_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.sprChartHistory_Sheet1.Columns.Get(3).Label = "종료일자"
		Me.sprChartHistory_Sheet1.Columns.Get(3).Tag = "종료일자"
		Me.sprChartHistory_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprChartHistory_Sheet1.Columns.Get(3).Width = 75.0!
		Me.sprChartHistory_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.sprChartHistory_Sheet1.Columns.Get(4).Label = "상태"
		Me.sprChartHistory_Sheet1.Columns.Get(4).Tag = "상태"
		Me.sprChartHistory_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprChartHistory_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
		Me.sprChartHistory_Sheet1.Columns.Get(5).Label = "사용자"
		Me.sprChartHistory_Sheet1.Columns.Get(5).Tag = "사용자"
		Me.sprChartHistory_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprChartHistory_Sheet1.Columns.Get(5).Width = 108.0!
		Me.sprChartHistory_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.sprChartHistory_Sheet1.Columns.Get(6).Label = "일자"
		Me.sprChartHistory_Sheet1.Columns.Get(6).Locked = True
		Me.sprChartHistory_Sheet1.Columns.Get(6).Tag = "일자"
		Me.sprChartHistory_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprChartHistory_Sheet1.Columns.Get(6).Visible = False
		Me.sprChartHistory_Sheet1.Columns.Get(6).Width = 75.0!
		Me.sprChartHistory_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
		Me.sprChartHistory_Sheet1.Columns.Get(7).Label = "이동일시"
		Me.sprChartHistory_Sheet1.Columns.Get(7).Tag = "이동일시"
		Me.sprChartHistory_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprChartHistory_Sheet1.Columns.Get(7).Width = 117.0!
		Me.sprChartHistory_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
		Me.sprChartHistory_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
		Me.sprChartHistory_Sheet1.DefaultStyle.Locked = False
		Me.sprChartHistory_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
		Me.sprChartHistory_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
		Me.sprChartHistory_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
		Me.sprChartHistory_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.sprChartHistory_Sheet1.FilterBar.DefaultStyle.Locked = False
		Me.sprChartHistory_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
		Me.sprChartHistory_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.sprChartHistory_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartHistory_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
		Me.sprChartHistory_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
		Me.sprChartHistory_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.sprChartHistory_Sheet1.FilterBarHeaderStyle.Locked = False
		Me.sprChartHistory_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
		Me.sprChartHistory_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.sprChartHistory_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartHistory_Sheet1.Protect = True
		Me.sprChartHistory_Sheet1.RowHeader.Columns.Default.Resizable = False
		Me.sprChartHistory_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartHistory_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
		Me.sprChartHistory_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
		Me.sprChartHistory_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.sprChartHistory_Sheet1.RowHeader.DefaultStyle.Locked = False
		Me.sprChartHistory_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
		Me.sprChartHistory_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.sprChartHistory_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartHistory_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartHistory_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
		Me.sprChartHistory_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
		Me.sprChartHistory_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.sprChartHistory_Sheet1.SheetCornerStyle.Locked = False
		Me.sprChartHistory_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
		Me.sprChartHistory_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.sprChartHistory_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartHistory_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
		'
		'grpChartIbwon
		'
		Me.grpChartIbwon.Controls.Add(Me.sprChartIbwon)
		Me.grpChartIbwon.Dock = System.Windows.Forms.DockStyle.Left
		Me.grpChartIbwon.Location = New System.Drawing.Point(2, 2)
		Me.grpChartIbwon.Name = "grpChartIbwon"
		Me.grpChartIbwon.Size = New System.Drawing.Size(527, 169)
		Me.grpChartIbwon.TabIndex = 5
		Me.grpChartIbwon.Text = "입원정보"
		'
		'sprChartIbwon
		'
		Me.sprChartIbwon.AccessibleDescription = "sprChartIbwon, Sheet1, Row 0, Column 0"
		Me.sprChartIbwon.Dock = System.Windows.Forms.DockStyle.Fill
		Me.sprChartIbwon.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
		Me.sprChartIbwon.Location = New System.Drawing.Point(2, 21)
		Me.sprChartIbwon.Name = "sprChartIbwon"
		Me.sprChartIbwon.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprChartIbwon_Sheet1})
		Me.sprChartIbwon.Size = New System.Drawing.Size(523, 146)
		Me.sprChartIbwon.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
		Me.sprChartIbwon.TabIndex = 4
		'
		'sprChartIbwon_Sheet1
		'
		Me.sprChartIbwon_Sheet1.Reset()
		Me.sprChartIbwon_Sheet1.SheetName = "Sheet1"
		'Formulas and custom names must be loaded with R1C1 reference style
		Me.sprChartIbwon_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
		Me.sprChartIbwon_Sheet1.ColumnCount = 6
		Me.sprChartIbwon_Sheet1.RowCount = 1
		Me.sprChartIbwon_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
		Me.sprChartIbwon_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartIbwon_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
		Me.sprChartIbwon_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
		Me.sprChartIbwon_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.sprChartIbwon_Sheet1.ColumnFooter.DefaultStyle.Locked = False
		Me.sprChartIbwon_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
		Me.sprChartIbwon_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.sprChartIbwon_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartIbwon_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartIbwon_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
		Me.sprChartIbwon_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
		Me.sprChartIbwon_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.sprChartIbwon_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
		Me.sprChartIbwon_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
		Me.sprChartIbwon_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.sprChartIbwon_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartIbwon_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "입원일자"
		Me.sprChartIbwon_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "퇴원일자"
		Me.sprChartIbwon_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "진료실"
		Me.sprChartIbwon_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "병실"
		Me.sprChartIbwon_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "일자"
		Me.sprChartIbwon_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "공상"
		Me.sprChartIbwon_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartIbwon_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
		Me.sprChartIbwon_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
		Me.sprChartIbwon_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.sprChartIbwon_Sheet1.ColumnHeader.DefaultStyle.Locked = False
		Me.sprChartIbwon_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
		Me.sprChartIbwon_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.sprChartIbwon_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartIbwon_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartIbwon_Sheet1.Columns.Get(0).CellType = TextCellType34
		Me.sprChartIbwon_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.sprChartIbwon_Sheet1.Columns.Get(0).Label = "입원일자"
		Me.sprChartIbwon_Sheet1.Columns.Get(0).Locked = True
		Me.sprChartIbwon_Sheet1.Columns.Get(0).Tag = "차트번호"
		Me.sprChartIbwon_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprChartIbwon_Sheet1.Columns.Get(0).Width = 75.0!
		Me.sprChartIbwon_Sheet1.Columns.Get(1).CellType = TextCellType35
		Me.sprChartIbwon_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.sprChartIbwon_Sheet1.Columns.Get(1).Label = "퇴원일자"
		Me.sprChartIbwon_Sheet1.Columns.Get(1).Tag = "퇴원일자"
		Me.sprChartIbwon_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprChartIbwon_Sheet1.Columns.Get(1).Width = 75.0!
		Me.sprChartIbwon_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
		Me.sprChartIbwon_Sheet1.Columns.Get(2).Label = "진료실"
		Me.sprChartIbwon_Sheet1.Columns.Get(2).Tag = "진료실"
		Me.sprChartIbwon_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprChartIbwon_Sheet1.Columns.Get(2).Width = 102.0!
		Me.sprChartIbwon_Sheet1.Columns.Get(3).CellType = TextCellType36
		Me.sprChartIbwon_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.sprChartIbwon_Sheet1.Columns.Get(3).Label = "병실"
		Me.sprChartIbwon_Sheet1.Columns.Get(3).Tag = "병실"
		Me.sprChartIbwon_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprChartIbwon_Sheet1.Columns.Get(3).Width = 97.0!
		Me.sprChartIbwon_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.sprChartIbwon_Sheet1.Columns.Get(4).Label = "일자"
		Me.sprChartIbwon_Sheet1.Columns.Get(4).Locked = True
		Me.sprChartIbwon_Sheet1.Columns.Get(4).Tag = "일자"
		Me.sprChartIbwon_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprChartIbwon_Sheet1.Columns.Get(4).Visible = False
		Me.sprChartIbwon_Sheet1.Columns.Get(4).Width = 75.0!
		Me.sprChartIbwon_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
		Me.sprChartIbwon_Sheet1.Columns.Get(5).Label = "공상"
		Me.sprChartIbwon_Sheet1.Columns.Get(5).Tag = "공상"
		Me.sprChartIbwon_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprChartIbwon_Sheet1.Columns.Get(5).Width = 117.0!
		Me.sprChartIbwon_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
		Me.sprChartIbwon_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
		Me.sprChartIbwon_Sheet1.DefaultStyle.Locked = False
		Me.sprChartIbwon_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
		Me.sprChartIbwon_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
		Me.sprChartIbwon_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
		Me.sprChartIbwon_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.sprChartIbwon_Sheet1.FilterBar.DefaultStyle.Locked = False
		Me.sprChartIbwon_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
		Me.sprChartIbwon_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.sprChartIbwon_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartIbwon_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
		Me.sprChartIbwon_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
		Me.sprChartIbwon_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.sprChartIbwon_Sheet1.FilterBarHeaderStyle.Locked = False
		Me.sprChartIbwon_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
		Me.sprChartIbwon_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.sprChartIbwon_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartIbwon_Sheet1.Protect = True
		Me.sprChartIbwon_Sheet1.RowHeader.Columns.Default.Resizable = False
		Me.sprChartIbwon_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartIbwon_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
		Me.sprChartIbwon_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
		Me.sprChartIbwon_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.sprChartIbwon_Sheet1.RowHeader.DefaultStyle.Locked = False
		Me.sprChartIbwon_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
		Me.sprChartIbwon_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.sprChartIbwon_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartIbwon_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartIbwon_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
		Me.sprChartIbwon_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
		Me.sprChartIbwon_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.sprChartIbwon_Sheet1.SheetCornerStyle.Locked = False
		Me.sprChartIbwon_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
		Me.sprChartIbwon_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.sprChartIbwon_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprChartIbwon_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
		'
		'pnlChartTop
		'
		Me.pnlChartTop.Controls.Add(Me.LabelControl10)
		Me.pnlChartTop.Controls.Add(Me.txtJongbl)
		Me.pnlChartTop.Controls.Add(Me.LabelControl9)
		Me.pnlChartTop.Controls.Add(Me.txtIbymd)
		Me.pnlChartTop.Controls.Add(Me.LabelControl8)
		Me.pnlChartTop.Controls.Add(Me.txtBirthday)
		Me.pnlChartTop.Controls.Add(Me.LabelControl7)
		Me.pnlChartTop.Controls.Add(Me.txtSexAge)
		Me.pnlChartTop.Controls.Add(Me.LabelControl6)
		Me.pnlChartTop.Controls.Add(Me.txtSuname)
		Me.pnlChartTop.Controls.Add(Me.txtYuhyung)
		Me.pnlChartTop.Controls.Add(Me.txtChart)
		Me.pnlChartTop.Controls.Add(Me.LabelControl5)
		Me.pnlChartTop.Dock = System.Windows.Forms.DockStyle.Top
		Me.pnlChartTop.Location = New System.Drawing.Point(0, 0)
		Me.pnlChartTop.Name = "pnlChartTop"
		Me.pnlChartTop.Size = New System.Drawing.Size(1254, 35)
		Me.pnlChartTop.TabIndex = 3
		'
		'LabelControl10
		'
		Me.LabelControl10.Appearance.Options.UseTextOptions = True
		Me.LabelControl10.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
		Me.LabelControl10.Location = New System.Drawing.Point(711, 9)
		Me.LabelControl10.Name = "LabelControl10"
		Me.LabelControl10.Size = New System.Drawing.Size(37, 15)
		Me.LabelControl10.TabIndex = 14
		Me.LabelControl10.Text = "종별"
		'
		'txtJongbl
		'
		Me.txtJongbl.EditValue = ""
		Me.txtJongbl.Location = New System.Drawing.Point(754, 7)
		Me.txtJongbl.Name = "txtJongbl"
		Me.txtJongbl.Properties.Appearance.BackColor = System.Drawing.Color.White
		Me.txtJongbl.Properties.Appearance.Options.UseBackColor = True
		Me.txtJongbl.Properties.AutoHeight = False
		Me.txtJongbl.Properties.ReadOnly = True
		Me.txtJongbl.Size = New System.Drawing.Size(68, 20)
		Me.txtJongbl.TabIndex = 13
		'
		'LabelControl9
		'
		Me.LabelControl9.Appearance.Options.UseTextOptions = True
		Me.LabelControl9.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
		Me.LabelControl9.Location = New System.Drawing.Point(566, 9)
		Me.LabelControl9.Name = "LabelControl9"
		Me.LabelControl9.Size = New System.Drawing.Size(59, 15)
		Me.LabelControl9.TabIndex = 12
		Me.LabelControl9.Text = "입원일자"
		'
		'txtIbymd
		'
		Me.txtIbymd.EditValue = ""
		Me.txtIbymd.Location = New System.Drawing.Point(631, 7)
		Me.txtIbymd.Name = "txtIbymd"
		Me.txtIbymd.Properties.Appearance.BackColor = System.Drawing.Color.White
		Me.txtIbymd.Properties.Appearance.Options.UseBackColor = True
		Me.txtIbymd.Properties.AutoHeight = False
		Me.txtIbymd.Properties.ReadOnly = True
		Me.txtIbymd.Size = New System.Drawing.Size(74, 20)
		Me.txtIbymd.TabIndex = 11
		'
		'LabelControl8
		'
		Me.LabelControl8.Appearance.Options.UseTextOptions = True
		Me.LabelControl8.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
		Me.LabelControl8.Location = New System.Drawing.Point(421, 9)
		Me.LabelControl8.Name = "LabelControl8"
		Me.LabelControl8.Size = New System.Drawing.Size(59, 15)
		Me.LabelControl8.TabIndex = 10
		Me.LabelControl8.Text = "생년월일"
		'
		'txtBirthday
		'
		Me.txtBirthday.EditValue = ""
		Me.txtBirthday.Location = New System.Drawing.Point(486, 7)
		Me.txtBirthday.Name = "txtBirthday"
		Me.txtBirthday.Properties.Appearance.BackColor = System.Drawing.Color.White
		Me.txtBirthday.Properties.Appearance.Options.UseBackColor = True
		Me.txtBirthday.Properties.AutoHeight = False
		Me.txtBirthday.Properties.ReadOnly = True
		Me.txtBirthday.Size = New System.Drawing.Size(74, 20)
		Me.txtBirthday.TabIndex = 9
		'
		'LabelControl7
		'
		Me.LabelControl7.Appearance.Options.UseTextOptions = True
		Me.LabelControl7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
		Me.LabelControl7.Location = New System.Drawing.Point(299, 9)
		Me.LabelControl7.Name = "LabelControl7"
		Me.LabelControl7.Size = New System.Drawing.Size(59, 15)
		Me.LabelControl7.TabIndex = 8
		Me.LabelControl7.Text = "성/나이"
		'
		'txtSexAge
		'
		Me.txtSexAge.EditValue = ""
		Me.txtSexAge.Location = New System.Drawing.Point(364, 7)
		Me.txtSexAge.Name = "txtSexAge"
		Me.txtSexAge.Properties.Appearance.BackColor = System.Drawing.Color.White
		Me.txtSexAge.Properties.Appearance.Options.UseBackColor = True
		Me.txtSexAge.Properties.AutoHeight = False
		Me.txtSexAge.Properties.ReadOnly = True
		Me.txtSexAge.Size = New System.Drawing.Size(51, 20)
		Me.txtSexAge.TabIndex = 7
		'
		'LabelControl6
		'
		Me.LabelControl6.Appearance.Options.UseTextOptions = True
		Me.LabelControl6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
		Me.LabelControl6.Location = New System.Drawing.Point(167, 9)
		Me.LabelControl6.Name = "LabelControl6"
		Me.LabelControl6.Size = New System.Drawing.Size(59, 15)
		Me.LabelControl6.TabIndex = 6
		Me.LabelControl6.Text = "수진자명"
		'
		'txtSuname
		'
		Me.txtSuname.EditValue = ""
		Me.txtSuname.Location = New System.Drawing.Point(232, 7)
		Me.txtSuname.Name = "txtSuname"
		Me.txtSuname.Properties.Appearance.BackColor = System.Drawing.Color.White
		Me.txtSuname.Properties.Appearance.Options.UseBackColor = True
		Me.txtSuname.Properties.AutoHeight = False
		Me.txtSuname.Properties.ReadOnly = True
		Me.txtSuname.Size = New System.Drawing.Size(63, 20)
		Me.txtSuname.TabIndex = 5
		'
		'txtYuhyung
		'
		Me.txtYuhyung.EditValue = ""
		Me.txtYuhyung.Location = New System.Drawing.Point(141, 8)
		Me.txtYuhyung.Name = "txtYuhyung"
		Me.txtYuhyung.Properties.Appearance.BackColor = System.Drawing.Color.White
		Me.txtYuhyung.Properties.Appearance.Options.UseBackColor = True
		Me.txtYuhyung.Properties.AutoHeight = False
		Me.txtYuhyung.Properties.ReadOnly = True
		Me.txtYuhyung.Size = New System.Drawing.Size(20, 20)
		Me.txtYuhyung.TabIndex = 4
		'
		'txtChart
		'
		Me.txtChart.EditValue = ""
		Me.txtChart.Location = New System.Drawing.Point(78, 8)
		Me.txtChart.Name = "txtChart"
		Me.txtChart.Properties.Appearance.BackColor = System.Drawing.Color.White
		Me.txtChart.Properties.Appearance.Options.UseBackColor = True
		Me.txtChart.Properties.AutoHeight = False
		Me.txtChart.Properties.ReadOnly = True
		Me.txtChart.Size = New System.Drawing.Size(61, 20)
		Me.txtChart.TabIndex = 3
		'
		'LabelControl5
		'
		Me.LabelControl5.Appearance.Options.UseTextOptions = True
		Me.LabelControl5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
		Me.LabelControl5.Location = New System.Drawing.Point(13, 9)
		Me.LabelControl5.Name = "LabelControl5"
		Me.LabelControl5.Size = New System.Drawing.Size(59, 15)
		Me.LabelControl5.TabIndex = 2
		Me.LabelControl5.Text = "차트번호"
		'
		'xtabpBatch
		'
		Me.xtabpBatch.Controls.Add(Me.sprList)
		Me.xtabpBatch.Name = "xtabpBatch"
		Me.xtabpBatch.Size = New System.Drawing.Size(1254, 532)
		Me.xtabpBatch.Text = "일괄이동"
		'
		'sprList
		'
		Me.sprList.AccessibleDescription = "sprList, Sheet1, Row 0, Column 0"
		Me.sprList.Dock = System.Windows.Forms.DockStyle.Fill
		Me.sprList.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
		Me.sprList.Location = New System.Drawing.Point(0, 0)
		Me.sprList.Name = "sprList"
		Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_Sheet1})
		Me.sprList.Size = New System.Drawing.Size(1254, 532)
		Me.sprList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
		Me.sprList.TabIndex = 3
		'
		'sprList_Sheet1
		'
		Me.sprList_Sheet1.Reset()
		Me.sprList_Sheet1.SheetName = "Sheet1"
		'Formulas and custom names must be loaded with R1C1 reference style
		Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
		Me.sprList_Sheet1.ColumnCount = 19
		Me.sprList_Sheet1.RowCount = 1
		Me.sprList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
		Me.sprList_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
		Me.sprList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
		Me.sprList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.sprList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
		Me.sprList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
		Me.sprList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.sprList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprList_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
		Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
		Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
		Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
		Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "C"
		Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "차트번호"
		Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "유형"
		Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "수진자명"
		Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "성"
		Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "생년월일"
		Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "일자"
		Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "진료실"
		Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "병실"
		Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "종별"
		Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "공상"
		Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "입원일자"
		Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "퇴원일자"
		Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "시작일자"
		Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "종료일자"
		Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "협진"
		Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "정액구분"
		Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 17).Value = "특정구분"
		Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 18).Value = "특정기호"
		Me.sprList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
		Me.sprList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
		Me.sprList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
		Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
		Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprList_Sheet1.Columns.Get(0).CellType = CheckBoxCellType8
		Me.sprList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.sprList_Sheet1.Columns.Get(0).Label = "C"
		Me.sprList_Sheet1.Columns.Get(0).Tag = "C"
		Me.sprList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprList_Sheet1.Columns.Get(0).Width = 23.0!
		Me.sprList_Sheet1.Columns.Get(1).CellType = TextCellType37
		Me.sprList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.sprList_Sheet1.Columns.Get(1).Label = "차트번호"
		Me.sprList_Sheet1.Columns.Get(1).Locked = True
		Me.sprList_Sheet1.Columns.Get(1).Tag = "차트번호"
		Me.sprList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprList_Sheet1.Columns.Get(1).Width = 65.0!
		Me.sprList_Sheet1.Columns.Get(2).CellType = TextCellType38
		Me.sprList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.sprList_Sheet1.Columns.Get(2).Label = "유형"
		Me.sprList_Sheet1.Columns.Get(2).Tag = "유형"
		Me.sprList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprList_Sheet1.Columns.Get(2).Width = 38.0!
		Me.sprList_Sheet1.Columns.Get(3).CellType = TextCellType39
		Me.sprList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
		Me.sprList_Sheet1.Columns.Get(3).Label = "수진자명"
		Me.sprList_Sheet1.Columns.Get(3).Tag = "수진자명"
		Me.sprList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprList_Sheet1.Columns.Get(3).Width = 65.0!
		Me.sprList_Sheet1.Columns.Get(4).CellType = TextCellType40
		Me.sprList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.sprList_Sheet1.Columns.Get(4).Label = "성"
		Me.sprList_Sheet1.Columns.Get(4).Tag = "성"
		Me.sprList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprList_Sheet1.Columns.Get(4).Width = 28.0!
		Me.sprList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.sprList_Sheet1.Columns.Get(5).Label = "생년월일"
		Me.sprList_Sheet1.Columns.Get(5).Tag = "생년월일"
		Me.sprList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprList_Sheet1.Columns.Get(5).Width = 75.0!
		Me.sprList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.sprList_Sheet1.Columns.Get(6).Label = "일자"
		Me.sprList_Sheet1.Columns.Get(6).Locked = True
		Me.sprList_Sheet1.Columns.Get(6).Tag = "일자"
		Me.sprList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprList_Sheet1.Columns.Get(6).Visible = False
		Me.sprList_Sheet1.Columns.Get(6).Width = 75.0!
		Me.sprList_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
		Me.sprList_Sheet1.Columns.Get(7).Label = "진료실"
		Me.sprList_Sheet1.Columns.Get(7).Tag = "진료실"
		Me.sprList_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprList_Sheet1.Columns.Get(7).Width = 106.0!
		Me.sprList_Sheet1.Columns.Get(8).CellType = TextCellType41
		Me.sprList_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.sprList_Sheet1.Columns.Get(8).Label = "병실"
		Me.sprList_Sheet1.Columns.Get(8).Tag = "병실"
		Me.sprList_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprList_Sheet1.Columns.Get(8).Width = 67.0!
		Me.sprList_Sheet1.Columns.Get(9).CellType = TextCellType42
		Me.sprList_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.sprList_Sheet1.Columns.Get(9).Label = "종별"
		Me.sprList_Sheet1.Columns.Get(9).Locked = True
		Me.sprList_Sheet1.Columns.Get(9).Tag = "종별"
		Me.sprList_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprList_Sheet1.Columns.Get(9).Width = 37.0!
		Me.sprList_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
		Me.sprList_Sheet1.Columns.Get(10).Label = "공상"
		Me.sprList_Sheet1.Columns.Get(10).Tag = "공상"
		Me.sprList_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprList_Sheet1.Columns.Get(10).Width = 117.0!
		Me.sprList_Sheet1.Columns.Get(11).CellType = TextCellType43
		Me.sprList_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.sprList_Sheet1.Columns.Get(11).Label = "입원일자"
		Me.sprList_Sheet1.Columns.Get(11).Locked = True
		Me.sprList_Sheet1.Columns.Get(11).Tag = "입원일자"
		Me.sprList_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprList_Sheet1.Columns.Get(11).Width = 75.0!
		Me.sprList_Sheet1.Columns.Get(12).CellType = TextCellType44
		Me.sprList_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.sprList_Sheet1.Columns.Get(12).Label = "퇴원일자"
		Me.sprList_Sheet1.Columns.Get(12).Locked = True
		Me.sprList_Sheet1.Columns.Get(12).Tag = "퇴원일자"
		Me.sprList_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprList_Sheet1.Columns.Get(12).Width = 75.0!
		Me.sprList_Sheet1.Columns.Get(13).CellType = TextCellType45
		Me.sprList_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.sprList_Sheet1.Columns.Get(13).Label = "시작일자"
		Me.sprList_Sheet1.Columns.Get(13).Locked = True
		Me.sprList_Sheet1.Columns.Get(13).Tag = "시작일자"
		Me.sprList_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprList_Sheet1.Columns.Get(13).Width = 75.0!
		Me.sprList_Sheet1.Columns.Get(14).CellType = TextCellType46
		Me.sprList_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.sprList_Sheet1.Columns.Get(14).Label = "종료일자"
		Me.sprList_Sheet1.Columns.Get(14).Tag = "종료일자"
		Me.sprList_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprList_Sheet1.Columns.Get(14).Width = 75.0!
		Me.sprList_Sheet1.Columns.Get(15).CellType = TextCellType47
		Me.sprList_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
		Me.sprList_Sheet1.Columns.Get(15).Label = "협진"
		Me.sprList_Sheet1.Columns.Get(15).Tag = "협진"
		Me.sprList_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprList_Sheet1.Columns.Get(15).Width = 62.0!
		Me.sprList_Sheet1.Columns.Get(16).CellType = TextCellType48
		Me.sprList_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
		Me.sprList_Sheet1.Columns.Get(16).Label = "정액구분"
		Me.sprList_Sheet1.Columns.Get(16).Tag = "정액구분"
		Me.sprList_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprList_Sheet1.Columns.Get(16).Width = 62.0!
		Me.sprList_Sheet1.Columns.Get(17).CellType = TextCellType49
		Me.sprList_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
		Me.sprList_Sheet1.Columns.Get(17).Label = "특정구분"
		Me.sprList_Sheet1.Columns.Get(17).Tag = "특정구분"
		Me.sprList_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprList_Sheet1.Columns.Get(17).Width = 62.0!
		Me.sprList_Sheet1.Columns.Get(18).CellType = TextCellType50
		Me.sprList_Sheet1.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.sprList_Sheet1.Columns.Get(18).Label = "특정기호"
		Me.sprList_Sheet1.Columns.Get(18).Tag = "특정기호"
		Me.sprList_Sheet1.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprList_Sheet1.Columns.Get(18).Width = 56.0!
		Me.sprList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
		Me.sprList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
		Me.sprList_Sheet1.DefaultStyle.Locked = False
		Me.sprList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
		Me.sprList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
		Me.sprList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
		Me.sprList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.sprList_Sheet1.FilterBar.DefaultStyle.Locked = False
		Me.sprList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
		Me.sprList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.sprList_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
		Me.sprList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
		Me.sprList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.sprList_Sheet1.FilterBarHeaderStyle.Locked = False
		Me.sprList_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
		Me.sprList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.sprList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprList_Sheet1.Protect = True
		Me.sprList_Sheet1.RowHeader.Columns.Default.Resizable = False
		Me.sprList_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
		Me.sprList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
		Me.sprList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.sprList_Sheet1.RowHeader.DefaultStyle.Locked = False
		Me.sprList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
		Me.sprList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.sprList_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprList_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
		Me.sprList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
		Me.sprList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.sprList_Sheet1.SheetCornerStyle.Locked = False
		Me.sprList_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
		Me.sprList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.sprList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
		Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
		'
		'cmnuSelect
		'
		Me.cmnuSelect.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSelect, Me.mnuDeSelect})
		Me.cmnuSelect.Name = "cmnuSelect"
		Me.cmnuSelect.Size = New System.Drawing.Size(123, 48)
		'
		'mnuSelect
		'
		Me.mnuSelect.Name = "mnuSelect"
		Me.mnuSelect.Size = New System.Drawing.Size(122, 22)
		Me.mnuSelect.Text = "선택"
		'
		'mnuDeSelect
		'
		Me.mnuDeSelect.Name = "mnuDeSelect"
		Me.mnuDeSelect.Size = New System.Drawing.Size(122, 22)
		Me.mnuDeSelect.Text = "선택취소"
		'
		'frmReviewGetData
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(1264, 661)
		Me.Controls.Add(Me.pnlCenter)
		Me.Controls.Add(Me.pnlBottom)
		Me.Controls.Add(Me.pnlTop)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Name = "frmReviewGetData"
		Me.Text = "퇴원심사 자료이동"
		CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnlTop.ResumeLayout(False)
		CType(Me.spnlActing, System.ComponentModel.ISupportInitialize).EndInit()
		Me.spnlActing.ResumeLayout(False)
		CType(Me.goptActing.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.chkExSk.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.HanbangPanel, System.ComponentModel.ISupportInitialize).EndInit()
		Me.HanbangPanel.ResumeLayout(False)
		CType(Me.goptYH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.chkAutoEnd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.goptWeibgu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.pnlBottom, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnlBottom.ResumeLayout(False)
		CType(Me.barStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.pnlCenter, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnlCenter.ResumeLayout(False)
		CType(Me.xtabReview, System.ComponentModel.ISupportInitialize).EndInit()
		Me.xtabReview.ResumeLayout(False)
		Me.xtabpChart.ResumeLayout(False)
		CType(Me.pnlChartFill, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnlChartFill.ResumeLayout(False)
		CType(Me.grpChartCode, System.ComponentModel.ISupportInitialize).EndInit()
		Me.grpChartCode.ResumeLayout(False)
		CType(Me.sprChartCode, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.sprChartCode_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.grpChartList, System.ComponentModel.ISupportInitialize).EndInit()
		Me.grpChartList.ResumeLayout(False)
		CType(Me.sprChartList, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.sprChartList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.pnlChartTop2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnlChartTop2.ResumeLayout(False)
		CType(Me.grpChartHistory, System.ComponentModel.ISupportInitialize).EndInit()
		Me.grpChartHistory.ResumeLayout(False)
		CType(Me.sprChartHistory, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.sprChartHistory_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.grpChartIbwon, System.ComponentModel.ISupportInitialize).EndInit()
		Me.grpChartIbwon.ResumeLayout(False)
		CType(Me.sprChartIbwon, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.sprChartIbwon_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.pnlChartTop, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnlChartTop.ResumeLayout(False)
		CType(Me.txtJongbl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtIbymd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtBirthday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtSexAge.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtSuname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtYuhyung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtChart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		Me.xtabpBatch.ResumeLayout(False)
		CType(Me.sprList, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.cmnuSelect.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub

End Class
