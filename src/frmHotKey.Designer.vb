Partial Class frmHotKey
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHotKey))
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NumberCellType1 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType2 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType3 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NumberCellType4 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim TextCellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType18 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType19 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btn2_수정 = New System.Windows.Forms.Button()
        Me.btn2_추가 = New System.Windows.Forms.Button()
        Me.chk2_세부항목만표시 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cpBack = New DevComponents.DotNetBar.ColorPickerButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cpFont = New DevComponents.DotNetBar.ColorPickerButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btn1_수정 = New System.Windows.Forms.Button()
        Me.pnl2 = New System.Windows.Forms.Panel()
        Me.pnl1 = New System.Windows.Forms.Panel()
        Me.txt2_item = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbl버튼 = New System.Windows.Forms.Label()
        Me.btn1_추가 = New System.Windows.Forms.Button()
        Me.txt1_tab = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lbl탭 = New System.Windows.Forms.Label()
        Me.tab약수가 = New DevComponents.DotNetBar.TabControl()
        Me.pnlYsCodes = New DevComponents.DotNetBar.TabControlPanel()
        Me.UserYsSearch1 = New pelnodexControls.UserYsSearch()
        Me.tabi약수가 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.HChoepDataViewer1 = New melriLin.HChoepDataViewer()
        Me.tabi첩약 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.UserMcSearch1 = New pelnodexControls.UserMcSearch()
        Me.tabi묶음 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.UserSkSearch1 = New pelnodexControls.UserSkSearch()
        Me.tabi상병 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.spr약수가 = New FarPoint.Win.Spread.FpSpread()
        Me.spr약수가_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.spr상병 = New FarPoint.Win.Spread.FpSpread()
        Me.spr상병_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.TagMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.탭이동 = New System.Windows.Forms.ToolStripMenuItem()
        Me.삭제 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.StackPanel2 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.btnExit = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnImportSettings = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.grpSearch = New DevExpress.XtraEditors.GroupControl()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.pnlBody = New System.Windows.Forms.Panel()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.chkChongtoFix = New DevExpress.XtraEditors.CheckEdit()
        Me.btnDown = New DevExpress.XtraEditors.SimpleButton()
        Me.btnUp = New DevExpress.XtraEditors.SimpleButton()
        Me.Splitter3 = New System.Windows.Forms.Splitter()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.cms_HanbangYaksuga = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.처방경혈선택추가 = New System.Windows.Forms.ToolStripMenuItem()
        Me.처방경혈선택추가2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.준용명칭등록ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctmsYaksuga = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.투석실입력 = New System.Windows.Forms.ToolStripMenuItem()
        Me.투석실입력취소 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel2.SuspendLayout()
        CType(Me.tab약수가, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab약수가.SuspendLayout()
        Me.pnlYsCodes.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        CType(Me.spr약수가, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr약수가_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr상병, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr상병_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TagMenu.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel2.SuspendLayout()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        CType(Me.grpSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSearch.SuspendLayout()
        Me.pnlBody.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.chkChongtoFix.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        Me.cms_HanbangYaksuga.SuspendLayout()
        Me.ctmsYaksuga.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btn2_수정)
        Me.Panel2.Controls.Add(Me.btn2_추가)
        Me.Panel2.Controls.Add(Me.chk2_세부항목만표시)
        Me.Panel2.Controls.Add(Me.cpBack)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.cpFont)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.btn1_수정)
        Me.Panel2.Controls.Add(Me.pnl2)
        Me.Panel2.Controls.Add(Me.pnl1)
        Me.Panel2.Controls.Add(Me.txt2_item)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.lbl버튼)
        Me.Panel2.Controls.Add(Me.btn1_추가)
        Me.Panel2.Controls.Add(Me.txt1_tab)
        Me.Panel2.Controls.Add(Me.lbl탭)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 35)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(159, 707)
        Me.Panel2.TabIndex = 5
        '
        'btn2_수정
        '
        Me.btn2_수정.BackColor = System.Drawing.Color.White
        Me.btn2_수정.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn2_수정.ForeColor = System.Drawing.Color.Green
        Me.btn2_수정.Location = New System.Drawing.Point(88, 286)
        Me.btn2_수정.Name = "btn2_수정"
        Me.btn2_수정.Size = New System.Drawing.Size(62, 25)
        Me.btn2_수정.TabIndex = 16
        Me.btn2_수정.Text = "수정"
        Me.btn2_수정.UseVisualStyleBackColor = False
        '
        'btn2_추가
        '
        Me.btn2_추가.BackColor = System.Drawing.Color.White
        Me.btn2_추가.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn2_추가.ForeColor = System.Drawing.Color.Blue
        Me.btn2_추가.Location = New System.Drawing.Point(21, 286)
        Me.btn2_추가.Name = "btn2_추가"
        Me.btn2_추가.Size = New System.Drawing.Size(62, 25)
        Me.btn2_추가.TabIndex = 15
        Me.btn2_추가.Text = "추가"
        Me.btn2_추가.UseVisualStyleBackColor = False
        '
        'chk2_세부항목만표시
        '
        Me.chk2_세부항목만표시.AutoSize = True
        '
        '
        '
        Me.chk2_세부항목만표시.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk2_세부항목만표시.Location = New System.Drawing.Point(21, 267)
        Me.chk2_세부항목만표시.Name = "chk2_세부항목만표시"
        Me.chk2_세부항목만표시.Size = New System.Drawing.Size(117, 18)
        Me.chk2_세부항목만표시.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk2_세부항목만표시.TabIndex = 18
        Me.chk2_세부항목만표시.Text = "세부항목만 표시"
        '
        'cpBack
        '
        Me.cpBack.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cpBack.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.cpBack.Image = CType(resources.GetObject("cpBack.Image"), System.Drawing.Image)
        Me.cpBack.Location = New System.Drawing.Point(94, 241)
        Me.cpBack.Name = "cpBack"
        Me.cpBack.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.cpBack.Size = New System.Drawing.Size(45, 23)
        Me.cpBack.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cpBack.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("맑은 고딕", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label5.Location = New System.Drawing.Point(12, 245)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 19)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "- 배경색상"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cpFont
        '
        Me.cpFont.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cpFont.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.cpFont.Image = CType(resources.GetObject("cpFont.Image"), System.Drawing.Image)
        Me.cpFont.Location = New System.Drawing.Point(94, 218)
        Me.cpFont.Name = "cpFont"
        Me.cpFont.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.cpFont.Size = New System.Drawing.Size(45, 23)
        Me.cpFont.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cpFont.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("맑은 고딕", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label4.Location = New System.Drawing.Point(12, 222)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(76, 19)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "- 폰트색상"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn1_수정
        '
        Me.btn1_수정.BackColor = System.Drawing.Color.White
        Me.btn1_수정.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn1_수정.ForeColor = System.Drawing.Color.Green
        Me.btn1_수정.Location = New System.Drawing.Point(109, 29)
        Me.btn1_수정.Name = "btn1_수정"
        Me.btn1_수정.Size = New System.Drawing.Size(41, 25)
        Me.btn1_수정.TabIndex = 17
        Me.btn1_수정.Text = "수정"
        Me.btn1_수정.UseVisualStyleBackColor = False
        '
        'pnl2
        '
        Me.pnl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnl2.AutoScroll = True
        Me.pnl2.BackColor = System.Drawing.Color.White
        Me.pnl2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl2.Location = New System.Drawing.Point(21, 312)
        Me.pnl2.Name = "pnl2"
        Me.pnl2.Size = New System.Drawing.Size(129, 320)
        Me.pnl2.TabIndex = 14
        '
        'pnl1
        '
        Me.pnl1.AutoScroll = True
        Me.pnl1.BackColor = System.Drawing.Color.White
        Me.pnl1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl1.Location = New System.Drawing.Point(21, 56)
        Me.pnl1.Name = "pnl1"
        Me.pnl1.Size = New System.Drawing.Size(129, 113)
        Me.pnl1.TabIndex = 13
        '
        'txt2_item
        '
        Me.txt2_item.Border.Class = "TextBoxBorder"
        Me.txt2_item.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt2_item.Location = New System.Drawing.Point(66, 197)
        Me.txt2_item.Name = "txt2_item"
        Me.txt2_item.PreventEnterBeep = True
        Me.txt2_item.Size = New System.Drawing.Size(73, 21)
        Me.txt2_item.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("맑은 고딕", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label3.Location = New System.Drawing.Point(12, 198)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 19)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "- 이름"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl버튼
        '
        Me.lbl버튼.AutoSize = True
        Me.lbl버튼.Font = New System.Drawing.Font("맑은 고딕", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lbl버튼.ForeColor = System.Drawing.Color.Navy
        Me.lbl버튼.Location = New System.Drawing.Point(3, 172)
        Me.lbl버튼.Name = "lbl버튼"
        Me.lbl버튼.Size = New System.Drawing.Size(62, 20)
        Me.lbl버튼.TabIndex = 4
        Me.lbl버튼.Text = " 2. 버튼"
        Me.lbl버튼.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn1_추가
        '
        Me.btn1_추가.BackColor = System.Drawing.Color.White
        Me.btn1_추가.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn1_추가.ForeColor = System.Drawing.Color.Blue
        Me.btn1_추가.Location = New System.Drawing.Point(67, 29)
        Me.btn1_추가.Name = "btn1_추가"
        Me.btn1_추가.Size = New System.Drawing.Size(41, 25)
        Me.btn1_추가.TabIndex = 3
        Me.btn1_추가.Text = "추가"
        Me.btn1_추가.UseVisualStyleBackColor = False
        '
        'txt1_tab
        '
        Me.txt1_tab.Border.Class = "TextBoxBorder"
        Me.txt1_tab.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt1_tab.Location = New System.Drawing.Point(21, 31)
        Me.txt1_tab.Name = "txt1_tab"
        Me.txt1_tab.PreventEnterBeep = True
        Me.txt1_tab.Size = New System.Drawing.Size(45, 21)
        Me.txt1_tab.TabIndex = 2
        '
        'lbl탭
        '
        Me.lbl탭.AutoSize = True
        Me.lbl탭.Font = New System.Drawing.Font("맑은 고딕", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lbl탭.ForeColor = System.Drawing.Color.Navy
        Me.lbl탭.Location = New System.Drawing.Point(3, 6)
        Me.lbl탭.Name = "lbl탭"
        Me.lbl탭.Size = New System.Drawing.Size(47, 20)
        Me.lbl탭.TabIndex = 0
        Me.lbl탭.Text = " 1. 탭"
        Me.lbl탭.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tab약수가
        '
        Me.tab약수가.BackColor = System.Drawing.Color.Transparent
        Me.tab약수가.CanReorderTabs = True
        Me.tab약수가.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.tab약수가.Controls.Add(Me.pnlYsCodes)
        Me.tab약수가.Controls.Add(Me.TabControlPanel3)
        Me.tab약수가.Controls.Add(Me.TabControlPanel2)
        Me.tab약수가.Controls.Add(Me.TabControlPanel1)
        Me.tab약수가.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tab약수가.Location = New System.Drawing.Point(2, 21)
        Me.tab약수가.Name = "tab약수가"
        Me.tab약수가.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tab약수가.SelectedTabIndex = 0
        Me.tab약수가.Size = New System.Drawing.Size(376, 684)
        Me.tab약수가.TabIndex = 3
        Me.tab약수가.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.tab약수가.Tabs.Add(Me.tabi약수가)
        Me.tab약수가.Tabs.Add(Me.tabi상병)
        Me.tab약수가.Tabs.Add(Me.tabi묶음)
        Me.tab약수가.Tabs.Add(Me.tabi첩약)
        Me.tab약수가.Text = "TabControl1"
        '
        'pnlYsCodes
        '
        Me.pnlYsCodes.Controls.Add(Me.UserYsSearch1)
        Me.pnlYsCodes.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlYsCodes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlYsCodes.Location = New System.Drawing.Point(0, 26)
        Me.pnlYsCodes.Name = "pnlYsCodes"
        Me.pnlYsCodes.Padding = New System.Windows.Forms.Padding(1)
        Me.pnlYsCodes.Size = New System.Drawing.Size(376, 658)
        Me.pnlYsCodes.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.pnlYsCodes.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.pnlYsCodes.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlYsCodes.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.pnlYsCodes.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.pnlYsCodes.Style.GradientAngle = 90
        Me.pnlYsCodes.TabIndex = 1
        Me.pnlYsCodes.TabItem = Me.tabi약수가
        '
        'UserYsSearch1
        '
        Me.UserYsSearch1.BackColor = System.Drawing.Color.White
        Me.UserYsSearch1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UserYsSearch1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserYsSearch1.Location = New System.Drawing.Point(1, 1)
        Me.UserYsSearch1.Name = "UserYsSearch1"
        Me.UserYsSearch1.Size = New System.Drawing.Size(374, 656)
        Me.UserYsSearch1.TabIndex = 17
        Me.UserYsSearch1.비급여 = False
        Me.UserYsSearch1.원내 = True
        '
        'tabi약수가
        '
        Me.tabi약수가.AttachedControl = Me.pnlYsCodes
        Me.tabi약수가.Name = "tabi약수가"
        Me.tabi약수가.Text = "약수가"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.HChoepDataViewer1)
        Me.TabControlPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(376, 658)
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 13
        Me.TabControlPanel3.TabItem = Me.tabi첩약
        '
        'HChoepDataViewer1
        '
        Me.HChoepDataViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HChoepDataViewer1.Location = New System.Drawing.Point(1, 1)
        Me.HChoepDataViewer1.Name = "HChoepDataViewer1"
        Me.HChoepDataViewer1.Size = New System.Drawing.Size(374, 656)
        Me.HChoepDataViewer1.TabIndex = 0
        '
        'tabi첩약
        '
        Me.tabi첩약.AttachedControl = Me.TabControlPanel3
        Me.tabi첩약.Name = "tabi첩약"
        Me.tabi첩약.Text = "첩약"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.UserMcSearch1)
        Me.TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(376, 658)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 9
        Me.TabControlPanel2.TabItem = Me.tabi묶음
        '
        'UserMcSearch1
        '
        Me.UserMcSearch1.BackColor = System.Drawing.Color.White
        Me.UserMcSearch1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UserMcSearch1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserMcSearch1.Location = New System.Drawing.Point(1, 1)
        Me.UserMcSearch1.Name = "UserMcSearch1"
        Me.UserMcSearch1.Size = New System.Drawing.Size(374, 656)
        Me.UserMcSearch1.TabIndex = 0
        '
        'tabi묶음
        '
        Me.tabi묶음.AttachedControl = Me.TabControlPanel2
        Me.tabi묶음.Name = "tabi묶음"
        Me.tabi묶음.Text = "묶음"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.UserSkSearch1)
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(376, 658)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 5
        Me.TabControlPanel1.TabItem = Me.tabi상병
        '
        'UserSkSearch1
        '
        Me.UserSkSearch1.BackColor = System.Drawing.Color.White
        Me.UserSkSearch1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserSkSearch1.Location = New System.Drawing.Point(1, 1)
        Me.UserSkSearch1.Name = "UserSkSearch1"
        Me.UserSkSearch1.Size = New System.Drawing.Size(374, 656)
        Me.UserSkSearch1.TabIndex = 0
        '
        'tabi상병
        '
        Me.tabi상병.AttachedControl = Me.TabControlPanel1
        Me.tabi상병.Name = "tabi상병"
        Me.tabi상병.Text = "상병"
        '
        'spr약수가
        '
        Me.spr약수가.AccessibleDescription = "spr약수가, Sheet1, Row 0, Column 0"
        Me.spr약수가.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spr약수가.ButtonDrawMode = FarPoint.Win.Spread.ButtonDrawModes.CurrentCell
        Me.spr약수가.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spr약수가.EditModeReplace = True
        Me.spr약수가.Location = New System.Drawing.Point(2, 30)
        Me.spr약수가.Name = "spr약수가"
        Me.spr약수가.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr약수가_Sheet1})
        Me.spr약수가.Size = New System.Drawing.Size(877, 481)
        Me.spr약수가.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.spr약수가.TabIndex = 2
        '
        'spr약수가_Sheet1
        '
        Me.spr약수가_Sheet1.Reset()
        Me.spr약수가_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.spr약수가_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr약수가_Sheet1.ColumnCount = 20
        Me.spr약수가_Sheet1.ColumnHeader.RowCount = 2
        Me.spr약수가_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.spr약수가_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr약수가_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr약수가_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr약수가_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr약수가_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.spr약수가_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.spr약수가_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr약수가_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr약수가_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr약수가_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr약수가_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr약수가_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr약수가_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.spr약수가_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.spr약수가_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr약수가_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 0).BackColor = System.Drawing.SystemColors.Control
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 0).RowSpan = 2
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 1).RowSpan = 2
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "명칭"
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 2).RowSpan = 2
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "G"
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 3).RowSpan = 2
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "예"
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 4).RowSpan = 2
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "침술"
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 5).RowSpan = 2
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "혈1"
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 6).RowSpan = 2
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "혈2"
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 7).RowSpan = 2
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "혈3"
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 8).RowSpan = 2
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "일투"
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 9).RowSpan = 2
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "D"
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 10).RowSpan = 2
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "총"
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 11).RowSpan = 2
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "용법"
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 12).RowSpan = 2
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "준용산술"
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 13).RowSpan = 2
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "참고사항"
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 14).ColumnSpan = 3
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "PRN"
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "최소" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "투여간격"
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "1일최대" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "사용량"
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 17).RowSpan = 2
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 17).Value = "Type"
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 18).RowSpan = 2
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 18).Value = "jGubun"
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 19).RowSpan = 2
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 19).Value = "총투고정"
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(1, 14).Value = "1회용량"
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(1, 15).Value = "최소투여간격"
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(1, 16).Value = "1일최대사용량"
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(1, 18).Value = "jGubun"
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(1, 19).Value = "총투고정"
        Me.spr약수가_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr약수가_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr약수가_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr약수가_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr약수가_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.spr약수가_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.spr약수가_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr약수가_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr약수가_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr약수가_Sheet1.ColumnHeader.Rows.Get(1).Height = 27.0!
        Me.spr약수가_Sheet1.Columns.Get(0).CellType = TextCellType1
        Me.spr약수가_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr약수가_Sheet1.Columns.Get(0).Tag = "코드"
        Me.spr약수가_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr약수가_Sheet1.Columns.Get(0).Width = 65.0!
        Me.spr약수가_Sheet1.Columns.Get(1).CellType = TextCellType2
        Me.spr약수가_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr약수가_Sheet1.Columns.Get(1).Tag = "명칭"
        Me.spr약수가_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr약수가_Sheet1.Columns.Get(1).Width = 200.0!
        Me.spr약수가_Sheet1.Columns.Get(2).CellType = TextCellType3
        Me.spr약수가_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr약수가_Sheet1.Columns.Get(2).Tag = "G"
        Me.spr약수가_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr약수가_Sheet1.Columns.Get(2).Width = 18.0!
        Me.spr약수가_Sheet1.Columns.Get(3).CellType = TextCellType4
        Me.spr약수가_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr약수가_Sheet1.Columns.Get(3).Tag = "예"
        Me.spr약수가_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr약수가_Sheet1.Columns.Get(3).Width = 18.0!
        Me.spr약수가_Sheet1.Columns.Get(4).CellType = TextCellType5
        Me.spr약수가_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr약수가_Sheet1.Columns.Get(4).Tag = "침술"
        Me.spr약수가_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr약수가_Sheet1.Columns.Get(4).Width = 30.0!
        Me.spr약수가_Sheet1.Columns.Get(5).CellType = TextCellType6
        Me.spr약수가_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr약수가_Sheet1.Columns.Get(5).Tag = "혈1"
        Me.spr약수가_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr약수가_Sheet1.Columns.Get(5).Width = 38.0!
        Me.spr약수가_Sheet1.Columns.Get(6).CellType = TextCellType7
        Me.spr약수가_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr약수가_Sheet1.Columns.Get(6).Tag = "혈2"
        Me.spr약수가_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr약수가_Sheet1.Columns.Get(6).Width = 38.0!
        Me.spr약수가_Sheet1.Columns.Get(7).CellType = TextCellType8
        Me.spr약수가_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr약수가_Sheet1.Columns.Get(7).Tag = "혈3"
        Me.spr약수가_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr약수가_Sheet1.Columns.Get(7).Width = 38.0!
        NumberCellType1.DecimalPlaces = 4
        NumberCellType1.MaximumValue = 99999.0R
        NumberCellType1.MinimumValue = 0R
        Me.spr약수가_Sheet1.Columns.Get(8).CellType = NumberCellType1
        Me.spr약수가_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr약수가_Sheet1.Columns.Get(8).Tag = "일투"
        Me.spr약수가_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr약수가_Sheet1.Columns.Get(8).Width = 50.0!
        NumberCellType2.DecimalPlaces = 0
        NumberCellType2.MaximumValue = 999.0R
        NumberCellType2.MinimumValue = 1R
        Me.spr약수가_Sheet1.Columns.Get(9).CellType = NumberCellType2
        Me.spr약수가_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr약수가_Sheet1.Columns.Get(9).Tag = "D"
        Me.spr약수가_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr약수가_Sheet1.Columns.Get(9).Width = 18.0!
        NumberCellType3.DecimalPlaces = 0
        NumberCellType3.MaximumValue = 999.0R
        NumberCellType3.MinimumValue = -999.0R
        Me.spr약수가_Sheet1.Columns.Get(10).CellType = NumberCellType3
        Me.spr약수가_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr약수가_Sheet1.Columns.Get(10).Tag = "총"
        Me.spr약수가_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr약수가_Sheet1.Columns.Get(10).Width = 22.0!
        Me.spr약수가_Sheet1.Columns.Get(11).CellType = TextCellType9
        Me.spr약수가_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr약수가_Sheet1.Columns.Get(11).Tag = "용법"
        Me.spr약수가_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr약수가_Sheet1.Columns.Get(12).CellType = TextCellType10
        Me.spr약수가_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr약수가_Sheet1.Columns.Get(12).Tag = "준용산술"
        Me.spr약수가_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr약수가_Sheet1.Columns.Get(12).Width = 64.0!
        Me.spr약수가_Sheet1.Columns.Get(13).CellType = TextCellType11
        Me.spr약수가_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr약수가_Sheet1.Columns.Get(13).Tag = "참고사항"
        Me.spr약수가_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr약수가_Sheet1.Columns.Get(13).Width = 200.0!
        Me.spr약수가_Sheet1.Columns.Get(14).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.spr약수가_Sheet1.Columns.Get(14).CellType = TextCellType12
        Me.spr약수가_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr약수가_Sheet1.Columns.Get(14).Label = "1회용량"
        Me.spr약수가_Sheet1.Columns.Get(14).Tag = "1회용량"
        Me.spr약수가_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr약수가_Sheet1.Columns.Get(14).Width = 45.0!
        Me.spr약수가_Sheet1.Columns.Get(15).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.spr약수가_Sheet1.Columns.Get(15).CellType = TextCellType13
        Me.spr약수가_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr약수가_Sheet1.Columns.Get(15).Label = "최소투여간격"
        Me.spr약수가_Sheet1.Columns.Get(15).Tag = "최소투여간격"
        Me.spr약수가_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr약수가_Sheet1.Columns.Get(15).Width = 55.0!
        Me.spr약수가_Sheet1.Columns.Get(16).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(224, Byte), Integer))
        NumberCellType4.DecimalPlaces = 0
        NumberCellType4.MaximumValue = 9999.0R
        NumberCellType4.MinimumValue = 0R
        Me.spr약수가_Sheet1.Columns.Get(16).CellType = NumberCellType4
        Me.spr약수가_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr약수가_Sheet1.Columns.Get(16).Label = "1일최대사용량"
        Me.spr약수가_Sheet1.Columns.Get(16).Tag = "1일최대사용량"
        Me.spr약수가_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr약수가_Sheet1.Columns.Get(16).Width = 55.0!
        Me.spr약수가_Sheet1.Columns.Get(17).CellType = TextCellType14
        Me.spr약수가_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr약수가_Sheet1.Columns.Get(17).Locked = True
        Me.spr약수가_Sheet1.Columns.Get(17).Tag = "Type"
        Me.spr약수가_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr약수가_Sheet1.Columns.Get(18).CellType = TextCellType15
        Me.spr약수가_Sheet1.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr약수가_Sheet1.Columns.Get(18).Label = "jGubun"
        Me.spr약수가_Sheet1.Columns.Get(18).Tag = "jGubun"
        Me.spr약수가_Sheet1.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr약수가_Sheet1.Columns.Get(19).CellType = TextCellType16
        Me.spr약수가_Sheet1.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr약수가_Sheet1.Columns.Get(19).Label = "총투고정"
        Me.spr약수가_Sheet1.Columns.Get(19).Tag = "총투고정"
        Me.spr약수가_Sheet1.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr약수가_Sheet1.Columns.Get(19).Width = 31.0!
        Me.spr약수가_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr약수가_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr약수가_Sheet1.DefaultStyle.Locked = False
        Me.spr약수가_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.spr약수가_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr약수가_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr약수가_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr약수가_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.spr약수가_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.spr약수가_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr약수가_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr약수가_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.spr약수가_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr약수가_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr약수가_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.spr약수가_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.spr약수가_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr약수가_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr약수가_Sheet1.Protect = True
        Me.spr약수가_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr약수가_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr약수가_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr약수가_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr약수가_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr약수가_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.spr약수가_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.spr약수가_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr약수가_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr약수가_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr약수가_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr약수가_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr약수가_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr약수가_Sheet1.SheetCornerStyle.Locked = False
        Me.spr약수가_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.spr약수가_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr약수가_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr약수가_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'spr상병
        '
        Me.spr상병.AccessibleDescription = "FpSpread2, Sheet1, Row 0, Column 0, "
        Me.spr상병.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spr상병.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spr상병.EditModeReplace = True
        Me.spr상병.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.spr상병.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spr상병.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.spr상병.Location = New System.Drawing.Point(2, 30)
        Me.spr상병.Name = "spr상병"
        Me.spr상병.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr상병_Sheet1})
        Me.spr상병.Size = New System.Drawing.Size(877, 159)
        Me.spr상병.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.spr상병.TabIndex = 4
        Me.spr상병.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.spr상병.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spr상병.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        '
        'spr상병_Sheet1
        '
        Me.spr상병_Sheet1.Reset()
        Me.spr상병_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.spr상병_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr상병_Sheet1.ColumnCount = 3
        Me.spr상병_Sheet1.RowCount = 20
        Me.spr상병_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.spr상병_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr상병_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr상병_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr상병_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr상병_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.spr상병_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.spr상병_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr상병_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr상병_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr상병_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr상병_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr상병_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr상병_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.spr상병_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.spr상병_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr상병_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr상병_Sheet1.ColumnHeader.Cells.Get(0, 0).BackColor = System.Drawing.SystemColors.Control
        Me.spr상병_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.spr상병_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "명칭"
        Me.spr상병_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "영문명칭"
        Me.spr상병_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr상병_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr상병_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr상병_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr상병_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.spr상병_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.spr상병_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr상병_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr상병_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr상병_Sheet1.Columns.Get(0).CellType = TextCellType17
        Me.spr상병_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr상병_Sheet1.Columns.Get(0).Label = "코드"
        Me.spr상병_Sheet1.Columns.Get(0).Tag = "코드"
        Me.spr상병_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr상병_Sheet1.Columns.Get(0).Width = 65.0!
        Me.spr상병_Sheet1.Columns.Get(1).CellType = TextCellType18
        Me.spr상병_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr상병_Sheet1.Columns.Get(1).Label = "명칭"
        Me.spr상병_Sheet1.Columns.Get(1).Tag = "명칭"
        Me.spr상병_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr상병_Sheet1.Columns.Get(1).Width = 200.0!
        Me.spr상병_Sheet1.Columns.Get(2).CellType = TextCellType19
        Me.spr상병_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr상병_Sheet1.Columns.Get(2).Label = "영문명칭"
        Me.spr상병_Sheet1.Columns.Get(2).Tag = "영문명칭"
        Me.spr상병_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr상병_Sheet1.Columns.Get(2).Width = 200.0!
        Me.spr상병_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr상병_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr상병_Sheet1.DefaultStyle.Locked = False
        Me.spr상병_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.spr상병_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr상병_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr상병_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr상병_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.spr상병_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.spr상병_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr상병_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr상병_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.spr상병_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr상병_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr상병_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.spr상병_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.spr상병_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr상병_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr상병_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr상병_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr상병_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr상병_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr상병_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr상병_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.spr상병_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.spr상병_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr상병_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr상병_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr상병_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr상병_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr상병_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr상병_Sheet1.SheetCornerStyle.Locked = False
        Me.spr상병_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.spr상병_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr상병_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr상병_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'TagMenu
        '
        Me.TagMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.탭이동, Me.삭제})
        Me.TagMenu.Name = "TagMenu"
        Me.TagMenu.Size = New System.Drawing.Size(115, 48)
        '
        '탭이동
        '
        Me.탭이동.Name = "탭이동"
        Me.탭이동.Size = New System.Drawing.Size(114, 22)
        Me.탭이동.Text = "탭 이동"
        '
        '삭제
        '
        Me.삭제.Name = "삭제"
        Me.삭제.Size = New System.Drawing.Size(114, 22)
        Me.삭제.Text = "삭제"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.StackPanel2)
        Me.PanelControl1.Controls.Add(Me.StackPanel1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1423, 32)
        Me.PanelControl1.TabIndex = 41
        '
        'StackPanel2
        '
        Me.StackPanel2.Controls.Add(Me.LabelControl1)
        Me.StackPanel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.StackPanel2.Location = New System.Drawing.Point(2, 2)
        Me.StackPanel2.Name = "StackPanel2"
        Me.StackPanel2.Size = New System.Drawing.Size(335, 28)
        Me.StackPanel2.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl1.ImageOptions.SvgImage = CType(resources.GetObject("LabelControl1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.LabelControl1.ImageOptions.SvgImageSize = New System.Drawing.Size(20, 20)
        Me.LabelControl1.Location = New System.Drawing.Point(3, 2)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(289, 24)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "자주 사용하는 나만의 코드를 만드세요."
        '
        'StackPanel1
        '
        Me.StackPanel1.Controls.Add(Me.btnExit)
        Me.StackPanel1.Controls.Add(Me.btnCancel)
        Me.StackPanel1.Controls.Add(Me.btnImportSettings)
        Me.StackPanel1.Controls.Add(Me.btnPrint)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.StackPanel1.LayoutDirection = DevExpress.Utils.Layout.StackPanelLayoutDirection.RightToLeft
        Me.StackPanel1.Location = New System.Drawing.Point(1007, 2)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(414, 28)
        Me.StackPanel1.TabIndex = 0
        '
        'btnExit
        '
        Me.btnExit.ImageOptions.Image = CType(resources.GetObject("btnExit.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExit.Location = New System.Drawing.Point(354, 2)
        Me.btnExit.Margin = New System.Windows.Forms.Padding(1, 3, 3, 3)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(57, 24)
        Me.btnExit.TabIndex = 0
        Me.btnExit.Text = "종료"
        '
        'btnCancel
        '
        Me.btnCancel.ImageOptions.Image = CType(resources.GetObject("btnCancel.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCancel.Location = New System.Drawing.Point(295, 2)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(57, 24)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "취소"
        '
        'btnImportSettings
        '
        Me.btnImportSettings.ImageOptions.Image = CType(resources.GetObject("btnImportSettings.ImageOptions.Image"), System.Drawing.Image)
        Me.btnImportSettings.Location = New System.Drawing.Point(124, 2)
        Me.btnImportSettings.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnImportSettings.Name = "btnImportSettings"
        Me.btnImportSettings.Size = New System.Drawing.Size(169, 24)
        Me.btnImportSettings.TabIndex = 2
        Me.btnImportSettings.Text = "다른사용자 설정가져오기"
        '
        'btnPrint
        '
        Me.btnPrint.ImageOptions.Image = CType(resources.GetObject("btnPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPrint.Location = New System.Drawing.Point(65, 2)
        Me.btnPrint.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(57, 24)
        Me.btnPrint.TabIndex = 3
        Me.btnPrint.Text = "출력"
        '
        'grpSearch
        '
        Me.grpSearch.AppearanceCaption.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.grpSearch.AppearanceCaption.Options.UseFont = True
        Me.grpSearch.Controls.Add(Me.tab약수가)
        Me.grpSearch.Dock = System.Windows.Forms.DockStyle.Right
        Me.grpSearch.Location = New System.Drawing.Point(1043, 35)
        Me.grpSearch.Name = "grpSearch"
        Me.grpSearch.Size = New System.Drawing.Size(380, 707)
        Me.grpSearch.TabIndex = 43
        Me.grpSearch.Text = "조회"
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter1.Location = New System.Drawing.Point(1040, 35)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 707)
        Me.Splitter1.TabIndex = 44
        Me.Splitter1.TabStop = False
        '
        'pnlBody
        '
        Me.pnlBody.Controls.Add(Me.GroupControl3)
        Me.pnlBody.Controls.Add(Me.Splitter3)
        Me.pnlBody.Controls.Add(Me.GroupControl2)
        Me.pnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBody.Location = New System.Drawing.Point(159, 35)
        Me.pnlBody.Name = "pnlBody"
        Me.pnlBody.Size = New System.Drawing.Size(881, 707)
        Me.pnlBody.TabIndex = 45
        '
        'GroupControl3
        '
        Me.GroupControl3.AppearanceCaption.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GroupControl3.AppearanceCaption.Options.UseFont = True
        Me.GroupControl3.CaptionImageOptions.SvgImage = CType(resources.GetObject("GroupControl3.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.GroupControl3.CaptionImageOptions.SvgImageSize = New System.Drawing.Size(25, 25)
        Me.GroupControl3.Controls.Add(Me.chkChongtoFix)
        Me.GroupControl3.Controls.Add(Me.btnDown)
        Me.GroupControl3.Controls.Add(Me.btnUp)
        Me.GroupControl3.Controls.Add(Me.spr약수가)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl3.Location = New System.Drawing.Point(0, 194)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(881, 513)
        Me.GroupControl3.TabIndex = 36
        Me.GroupControl3.Text = " 약수가"
        '
        'chkChongtoFix
        '
        Me.chkChongtoFix.Location = New System.Drawing.Point(722, 6)
        Me.chkChongtoFix.Name = "chkChongtoFix"
        Me.chkChongtoFix.Properties.Caption = "총투고정"
        Me.chkChongtoFix.Size = New System.Drawing.Size(75, 19)
        Me.chkChongtoFix.TabIndex = 20
        '
        'btnDown
        '
        Me.btnDown.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDown.ImageOptions.Image = CType(resources.GetObject("btnDown.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDown.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnDown.Location = New System.Drawing.Point(846, 2)
        Me.btnDown.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnDown.Name = "btnDown"
        Me.btnDown.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnDown.Size = New System.Drawing.Size(31, 27)
        Me.btnDown.TabIndex = 21
        '
        'btnUp
        '
        Me.btnUp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUp.ImageOptions.Image = CType(resources.GetObject("btnUp.ImageOptions.Image"), System.Drawing.Image)
        Me.btnUp.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnUp.Location = New System.Drawing.Point(813, 2)
        Me.btnUp.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnUp.Name = "btnUp"
        Me.btnUp.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnUp.Size = New System.Drawing.Size(31, 27)
        Me.btnUp.TabIndex = 20
        '
        'Splitter3
        '
        Me.Splitter3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter3.Location = New System.Drawing.Point(0, 191)
        Me.Splitter3.Name = "Splitter3"
        Me.Splitter3.Size = New System.Drawing.Size(881, 3)
        Me.Splitter3.TabIndex = 35
        Me.Splitter3.TabStop = False
        '
        'GroupControl2
        '
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.CaptionImageOptions.SvgImage = CType(resources.GetObject("GroupControl2.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.GroupControl2.CaptionImageOptions.SvgImageSize = New System.Drawing.Size(25, 25)
        Me.GroupControl2.Controls.Add(Me.btnDelete)
        Me.GroupControl2.Controls.Add(Me.btnSave)
        Me.GroupControl2.Controls.Add(Me.spr상병)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(881, 191)
        Me.GroupControl2.TabIndex = 0
        Me.GroupControl2.Text = " 상병"
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.ImageOptions.Image = CType(resources.GetObject("btnDelete.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDelete.Location = New System.Drawing.Point(820, 2)
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(57, 27)
        Me.btnDelete.TabIndex = 19
        Me.btnDelete.Text = "삭제"
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.Location = New System.Drawing.Point(761, 2)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(57, 27)
        Me.btnSave.TabIndex = 18
        Me.btnSave.Text = "저장"
        '
        'Splitter2
        '
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter2.Enabled = False
        Me.Splitter2.Location = New System.Drawing.Point(0, 32)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(1423, 3)
        Me.Splitter2.TabIndex = 46
        Me.Splitter2.TabStop = False
        '
        'cms_HanbangYaksuga
        '
        Me.cms_HanbangYaksuga.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.처방경혈선택추가, Me.처방경혈선택추가2, Me.준용명칭등록ToolStripMenuItem})
        Me.cms_HanbangYaksuga.Name = "cms_HanbangYaksuga"
        Me.cms_HanbangYaksuga.Size = New System.Drawing.Size(226, 70)
        '
        '처방경혈선택추가
        '
        Me.처방경혈선택추가.Name = "처방경혈선택추가"
        Me.처방경혈선택추가.Size = New System.Drawing.Size(225, 22)
        Me.처방경혈선택추가.Text = "경혈선택입력"
        '
        '처방경혈선택추가2
        '
        Me.처방경혈선택추가2.Name = "처방경혈선택추가2"
        Me.처방경혈선택추가2.Size = New System.Drawing.Size(225, 22)
        Me.처방경혈선택추가2.Text = "경혈선택입력(혈2부터 입력)"
        Me.처방경혈선택추가2.Visible = False
        '
        '준용명칭등록ToolStripMenuItem
        '
        Me.준용명칭등록ToolStripMenuItem.Name = "준용명칭등록ToolStripMenuItem"
        Me.준용명칭등록ToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.준용명칭등록ToolStripMenuItem.Text = "준용명칭등록"
        Me.준용명칭등록ToolStripMenuItem.Visible = False
        '
        'ctmsYaksuga
        '
        Me.ctmsYaksuga.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.투석실입력, Me.투석실입력취소})
        Me.ctmsYaksuga.Name = "ctmsYaksuga"
        Me.ctmsYaksuga.Size = New System.Drawing.Size(159, 48)
        '
        '투석실입력
        '
        Me.투석실입력.Name = "투석실입력"
        Me.투석실입력.Size = New System.Drawing.Size(158, 22)
        Me.투석실입력.Text = "투석실입력"
        '
        '투석실입력취소
        '
        Me.투석실입력취소.Name = "투석실입력취소"
        Me.투석실입력취소.Size = New System.Drawing.Size(158, 22)
        Me.투석실입력취소.Text = "투석실입력취소"
        '
        'frmHotKey
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1423, 742)
        Me.Controls.Add(Me.pnlBody)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.grpSearch)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Splitter2)
        Me.Controls.Add(Me.PanelControl1)
        Me.DoubleBuffered = True
        Me.IconOptions.Icon = CType(resources.GetObject("frmHotKey.IconOptions.Icon"), System.Drawing.Icon)
        Me.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "frmHotKey"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "핫키 추가"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.tab약수가, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab약수가.ResumeLayout(False)
        Me.pnlYsCodes.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        CType(Me.spr약수가, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr약수가_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr상병, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr상병_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TagMenu.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel2.ResumeLayout(False)
        Me.StackPanel2.PerformLayout()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        CType(Me.grpSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSearch.ResumeLayout(False)
        Me.pnlBody.ResumeLayout(False)
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.chkChongtoFix.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.cms_HanbangYaksuga.ResumeLayout(False)
        Me.ctmsYaksuga.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
