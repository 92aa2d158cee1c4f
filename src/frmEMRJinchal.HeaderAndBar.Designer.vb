Partial Public Class frmEMRJinchal
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements ComPublic.IPublicMainJin, ComPublic.IPublicMain, ComPublic.IPublicNewJinchal


    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Me.LabelX11.TabIndex = 135
        Me.LabelX11.Text = "번호"
        '
        'LabelX10
        '
        Me.LabelX10.AutoSize = True
        Me.LabelX10.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX10.ForeColor = System.Drawing.Color.Black
        Me.LabelX10.Location = New System.Drawing.Point(308, 32)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(31, 18)
        Me.LabelX10.SymbolSize = 10.0!
        Me.LabelX10.TabIndex = 134
        Me.LabelX10.Text = "기간"
        '
        'LabelX7
        '
        Me.LabelX7.AutoSize = True
        Me.LabelX7.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX7.ForeColor = System.Drawing.Color.Black
        Me.LabelX7.Location = New System.Drawing.Point(236, 32)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(31, 18)
        Me.LabelX7.SymbolSize = 10.0!
        Me.LabelX7.TabIndex = 128
        Me.LabelX7.Text = "예외"
        '
        'lab_Suname
        '
        Me.lab_Suname.AutoSize = True
        Me.lab_Suname.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lab_Suname.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lab_Suname.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lab_Suname.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lab_Suname.Location = New System.Drawing.Point(3, 32)
        Me.lab_Suname.Name = "lab_Suname"
        Me.lab_Suname.Size = New System.Drawing.Size(56, 18)
        Me.lab_Suname.SymbolSize = 10.0!
        Me.lab_Suname.TabIndex = 121
        Me.lab_Suname.Text = "수진자명"
        '
        'lab_Chart
        '
        Me.lab_Chart.BackColor = System.Drawing.Color.Bisque
        '
        '
        '
        Me.lab_Chart.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lab_Chart.BackgroundStyle.BorderBottomWidth = 1
        Me.lab_Chart.BackgroundStyle.BorderColor = System.Drawing.Color.Black
        Me.lab_Chart.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lab_Chart.BackgroundStyle.BorderLeftWidth = 1
        Me.lab_Chart.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lab_Chart.BackgroundStyle.BorderRightWidth = 1
        Me.lab_Chart.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lab_Chart.BackgroundStyle.BorderTopWidth = 1
        Me.lab_Chart.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lab_Chart.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lab_Chart.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lab_Chart.Location = New System.Drawing.Point(3, 3)
        Me.lab_Chart.Name = "lab_Chart"
        Me.lab_Chart.Size = New System.Drawing.Size(56, 23)
        Me.lab_Chart.SymbolSize = 10.0!
        Me.lab_Chart.TabIndex = 118
        Me.lab_Chart.Text = "차트번호"
        '
        'lab_SexAge
        '
        Me.lab_SexAge.AutoSize = True
        Me.lab_SexAge.BackColor = System.Drawing.Color.Transparent
        Me.lab_SexAge.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lab_SexAge.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lab_SexAge.Location = New System.Drawing.Point(140, 33)
        Me.lab_SexAge.Name = "lab_SexAge"
        Me.lab_SexAge.Size = New System.Drawing.Size(40, 12)
        Me.lab_SexAge.TabIndex = 34
        Me.lab_SexAge.Text = " /  세"
        '
        'txt_Suname
        '
        Me.txt_Suname.Border.Class = "TextBoxBorder"
        Me.txt_Suname.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Suname.Font = New System.Drawing.Font("돋움", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txt_Suname.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txt_Suname.Location = New System.Drawing.Point(62, 28)
        Me.txt_Suname.Name = "txt_Suname"
        Me.txt_Suname.PreventEnterBeep = True
        Me.txt_Suname.Size = New System.Drawing.Size(73, 23)
        Me.txt_Suname.TabIndex = 33
        '
        'com_ExamIndex
        '
        Me.com_ExamIndex.DisplayMember = "Text"
        Me.com_ExamIndex.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_ExamIndex.DropDownWidth = 120
        Me.com_ExamIndex.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.com_ExamIndex.FormattingEnabled = True
        Me.com_ExamIndex.ItemHeight = 16
        Me.com_ExamIndex.Location = New System.Drawing.Point(136, 53)
        Me.com_ExamIndex.Name = "com_ExamIndex"
        Me.com_ExamIndex.Size = New System.Drawing.Size(58, 22)
        Me.com_ExamIndex.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_ExamIndex.TabIndex = 31
        '
        'com_Yuhyung
        '
        Me.com_Yuhyung.DisplayMember = "Text"
        Me.com_Yuhyung.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_Yuhyung.DropDownWidth = 120
        Me.com_Yuhyung.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.com_Yuhyung.FormattingEnabled = True
        Me.com_Yuhyung.ItemHeight = 16
        Me.com_Yuhyung.Location = New System.Drawing.Point(136, 3)
        Me.com_Yuhyung.Name = "com_Yuhyung"
        Me.com_Yuhyung.Size = New System.Drawing.Size(81, 22)
        Me.com_Yuhyung.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_Yuhyung.TabIndex = 29
        '
        'txt_Chart
        '
        Me.txt_Chart.Border.Class = "TextBoxBorder"
        Me.txt_Chart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Chart.Font = New System.Drawing.Font("돋움", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txt_Chart.Location = New System.Drawing.Point(62, 3)
        Me.txt_Chart.Name = "txt_Chart"
        Me.txt_Chart.PreventEnterBeep = True
        Me.txt_Chart.Size = New System.Drawing.Size(73, 23)
        Me.txt_Chart.TabIndex = 28
        Me.txt_Chart.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lab_Chojae
        '
        Me.lab_Chojae.AutoSize = True
        Me.lab_Chojae.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lab_Chojae.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lab_Chojae.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lab_Chojae.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lab_Chojae.Location = New System.Drawing.Point(4, 56)
        Me.lab_Chojae.Name = "lab_Chojae"
        Me.lab_Chojae.Size = New System.Drawing.Size(44, 18)
        Me.lab_Chojae.SymbolSize = 10.0!
        Me.lab_Chojae.TabIndex = 119
        Me.lab_Chojae.Text = "초재진"
        '
        'LabelX2
        '
        Me.LabelX2.AutoSize = True
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.LabelX2.Location = New System.Drawing.Point(223, 6)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(44, 18)
        Me.LabelX2.SymbolSize = 10.0!
        Me.LabelX2.TabIndex = 120
        Me.LabelX2.Text = "진료실"
        '
        'LabelX9
        '
        Me.LabelX9.AutoSize = True
        Me.LabelX9.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX9.ForeColor = System.Drawing.Color.Black
        Me.LabelX9.Location = New System.Drawing.Point(370, 30)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(31, 18)
        Me.LabelX9.SymbolSize = 10.0!
        Me.LabelX9.TabIndex = 137
        Me.LabelX9.Text = "만성"
        '
        'txt_SmartCheck
        '
        Me.txt_SmartCheck.Border.Class = "TextBoxBorder"
        Me.txt_SmartCheck.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_SmartCheck.Location = New System.Drawing.Point(82, 29)
        Me.txt_SmartCheck.Name = "txt_SmartCheck"
        Me.txt_SmartCheck.PreventEnterBeep = True
        Me.txt_SmartCheck.Size = New System.Drawing.Size(51, 21)
        Me.txt_SmartCheck.TabIndex = 0
        Me.txt_SmartCheck.Visible = False
        '
        'LabelX22
        '
        Me.LabelX22.AutoSize = True
        Me.LabelX22.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX22.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX22.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX22.ForeColor = System.Drawing.Color.MidnightBlue
        Me.LabelX22.Location = New System.Drawing.Point(525, 46)
        Me.LabelX22.Name = "LabelX22"
        Me.LabelX22.Size = New System.Drawing.Size(65, 18)
        Me.LabelX22.SymbolSize = 10.0!
        Me.LabelX22.TabIndex = 139
        Me.LabelX22.Text = "휴대전화 :"
        '
        'LabelX21
        '
        Me.LabelX21.AutoSize = True
        Me.LabelX21.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX21.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX21.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX21.ForeColor = System.Drawing.Color.MidnightBlue
        Me.LabelX21.Location = New System.Drawing.Point(549, 25)
        Me.LabelX21.Name = "LabelX21"
        Me.LabelX21.Size = New System.Drawing.Size(41, 16)
        Me.LabelX21.SymbolSize = 10.0!
        Me.LabelX21.TabIndex = 127
        Me.LabelX21.Text = "Xray :"
        '
        'LabelX20
        '
        Me.LabelX20.AutoSize = True
        Me.LabelX20.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX20.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX20.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX20.ForeColor = System.Drawing.Color.MidnightBlue
        Me.LabelX20.Location = New System.Drawing.Point(525, 3)
        Me.LabelX20.Name = "LabelX20"
        Me.LabelX20.Size = New System.Drawing.Size(65, 18)
        Me.LabelX20.SymbolSize = 10.0!
        Me.LabelX20.TabIndex = 126
        Me.LabelX20.Text = "사업명칭 :"
        '
        'LabelX19
        '
        Me.LabelX19.AutoSize = True
        Me.LabelX19.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX19.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX19.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX19.ForeColor = System.Drawing.Color.MidnightBlue
        Me.LabelX19.Location = New System.Drawing.Point(364, 24)
        Me.LabelX19.Name = "LabelX19"
        Me.LabelX19.Size = New System.Drawing.Size(52, 18)
        Me.LabelX19.SymbolSize = 10.0!
        Me.LabelX19.TabIndex = 125
        Me.LabelX19.Text = "증번호 :"
        '
        'LabelX18
        '
        Me.LabelX18.AutoSize = True
        Me.LabelX18.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX18.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX18.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX18.ForeColor = System.Drawing.Color.MidnightBlue
        Me.LabelX18.Location = New System.Drawing.Point(351, 3)
        Me.LabelX18.Name = "LabelX18"
        Me.LabelX18.Size = New System.Drawing.Size(65, 18)
        Me.LabelX18.SymbolSize = 10.0!
        Me.LabelX18.TabIndex = 124
        Me.LabelX18.Text = "사업기호 :"
        '
        'LabelX17
        '
        Me.LabelX17.AutoSize = True
        Me.LabelX17.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX17.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX17.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX17.ForeColor = System.Drawing.Color.MidnightBlue
        Me.LabelX17.Location = New System.Drawing.Point(203, 24)
        Me.LabelX17.Name = "LabelX17"
        Me.LabelX17.Size = New System.Drawing.Size(40, 18)
        Me.LabelX17.SymbolSize = 10.0!
        Me.LabelX17.TabIndex = 123
        Me.LabelX17.Text = "종별 :"
        '
        'LabelX16
        '
        Me.LabelX16.AutoSize = True
        Me.LabelX16.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX16.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX16.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX16.ForeColor = System.Drawing.Color.MidnightBlue
        Me.LabelX16.Location = New System.Drawing.Point(178, 3)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(65, 18)
        Me.LabelX16.SymbolSize = 10.0!
        Me.LabelX16.TabIndex = 122
        Me.LabelX16.Text = "피보성명 :"
        '
        'LabelX15
        '
        Me.LabelX15.AutoSize = True
        Me.LabelX15.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX15.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX15.ForeColor = System.Drawing.Color.MidnightBlue
        Me.LabelX15.Location = New System.Drawing.Point(29, 46)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(40, 18)
        Me.LabelX15.SymbolSize = 10.0!
        Me.LabelX15.TabIndex = 121
        Me.LabelX15.Text = "주소 :"
        '
        'LabelX6
        '
        Me.LabelX6.AutoSize = True
        Me.LabelX6.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX6.ForeColor = System.Drawing.Color.MidnightBlue
        Me.LabelX6.Location = New System.Drawing.Point(4, 24)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(65, 18)
        Me.LabelX6.SymbolSize = 10.0!
        Me.LabelX6.TabIndex = 120
        Me.LabelX6.Text = "전화번호 :"
        '
        'LabelX4
        '
        Me.LabelX4.AutoSize = True
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX4.ForeColor = System.Drawing.Color.MidnightBlue
        Me.LabelX4.Location = New System.Drawing.Point(4, 3)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(65, 18)
        Me.LabelX4.SymbolSize = 10.0!
        Me.LabelX4.TabIndex = 119
        Me.LabelX4.Text = "주민번호 :"
        '
        'SuperTabControlPanel11
        '
        Me.SuperTabControlPanel11.Controls.Add(Me.TextBoxX7)
        Me.SuperTabControlPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel11.Location = New System.Drawing.Point(0, 22)
        Me.SuperTabControlPanel11.Name = "SuperTabControlPanel11"
        Me.SuperTabControlPanel11.Size = New System.Drawing.Size(200, 177)
        Me.SuperTabControlPanel11.TabIndex = 0
        Me.SuperTabControlPanel11.TabItem = Me.tab_Js_
        '
        'TextBoxX7
        '
        '
        '
        '
        Me.TextBoxX7.Border.Class = "TextBoxBorder"
        Me.TextBoxX7.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxX7.Font = New System.Drawing.Font("돋움", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TextBoxX7.Location = New System.Drawing.Point(0, 0)
        Me.TextBoxX7.Multiline = True
        Me.TextBoxX7.Name = "TextBoxX7"
        Me.TextBoxX7.PreventEnterBeep = True
        Me.TextBoxX7.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxX7.Size = New System.Drawing.Size(200, 177)
        Me.TextBoxX7.TabIndex = 194
        '
        'tab_Js_
        '
        Me.tab_Js_.AttachedControl = Me.SuperTabControlPanel11
        Me.tab_Js_.GlobalItem = False
        Me.tab_Js_.Name = "tab_Js_"
        Me.tab_Js_.Text = "병동"
        '
        'comboItem1
        '
        Me.comboItem1.Text = "6"
        '
        'comboItem2
        '
        Me.comboItem2.Text = "7"
        '
        'comboItem3
        '
        Me.comboItem3.Text = "8"
        '
        'comboItem4
        '
        Me.comboItem4.Text = "9"
        '
        'comboItem5
        '
        Me.comboItem5.Text = "10"
        '
        'comboItem6
        '
        Me.comboItem6.Text = "11"
        '
        'comboItem7
        '
        Me.comboItem7.Text = "12"
        '
        'comboItem8
        '
        Me.comboItem8.Text = "13"
        '
        'comboItem9
        '
        Me.comboItem9.Text = "14"
        '
        'SlideClose
        '
        Me.SlideClose.Interval = 1
        '
        'btnMulriSchedule
        '
        Me.btnMulriSchedule.BeginGroup = True
        Me.btnMulriSchedule.ImagePaddingVertical = 20
        Me.btnMulriSchedule.Name = "btnMulriSchedule"
        Me.btnMulriSchedule.Text = "물리치료스케줄현황"
        '
        'pnl_MainMenu
        '
        Me.pnl_MainMenu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl_MainMenu.Controls.Add(Me.tab_MainInfo)
        Me.pnl_MainMenu.Controls.Add(Me.Panel2)
        Me.pnl_MainMenu.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnl_MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.pnl_MainMenu.Name = "pnl_MainMenu"
        Me.pnl_MainMenu.Size = New System.Drawing.Size(1264, 79)
        Me.pnl_MainMenu.TabIndex = 214
        '
        'tab_MainInfo
        '
        Me.tab_MainInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.tab_MainInfo.CanReorderTabs = False
        Me.tab_MainInfo.ColorScheme.TabBorder = System.Drawing.Color.DodgerBlue
        Me.tab_MainInfo.ColorScheme.TabItemBackground = System.Drawing.Color.White
        Me.tab_MainInfo.ColorScheme.TabItemBorder = System.Drawing.Color.LightSteelBlue
        Me.tab_MainInfo.ColorScheme.TabItemHotBorderDark = System.Drawing.Color.White
        Me.tab_MainInfo.ColorScheme.TabItemHotBorderLight = System.Drawing.Color.White
        Me.tab_MainInfo.ColorScheme.TabItemSelectedBorderDark = System.Drawing.Color.DodgerBlue
        Me.tab_MainInfo.ColorScheme.TabItemSelectedBorderLight = System.Drawing.Color.DodgerBlue
        Me.tab_MainInfo.ColorScheme.TabPanelBackground = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.tab_MainInfo.ColorScheme.TabPanelBackground2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.tab_MainInfo.ColorScheme.TabPanelBorder = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tab_MainInfo.Controls.Add(Me.TabControlPanel1)
        Me.tab_MainInfo.Controls.Add(Me.TabControlPanel2)
        Me.tab_MainInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.tab_MainInfo.Location = New System.Drawing.Point(0, 0)
        Me.tab_MainInfo.Name = "tab_MainInfo"
        Me.tab_MainInfo.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tab_MainInfo.SelectedTabIndex = 0
        Me.tab_MainInfo.Size = New System.Drawing.Size(954, 79)
        Me.tab_MainInfo.Style = DevComponents.DotNetBar.eTabStripStyle.VS2005Document
        Me.tab_MainInfo.TabAlignment = DevComponents.DotNetBar.eTabStripAlignment.Left
        Me.tab_MainInfo.TabIndex = 214
        Me.tab_MainInfo.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.MultilineWithNavigationBox
        Me.tab_MainInfo.Tabs.Add(Me.TabItem1)
        Me.tab_MainInfo.Tabs.Add(Me.TabItem2)
        Me.tab_MainInfo.Text = "TabControl1"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.txt_tdbTime)
        Me.TabControlPanel1.Controls.Add(Me.FlowLayoutPanel4)
        Me.TabControlPanel1.Controls.Add(Me.LabelX23)
        Me.TabControlPanel1.Controls.Add(Me.UserPatientBunryu1)
        Me.TabControlPanel1.Controls.Add(Me.com_Chojae)
        Me.TabControlPanel1.Controls.Add(Me.com_Mansung)
        Me.TabControlPanel1.Controls.Add(Me.com_Gyobu)
        Me.TabControlPanel1.Controls.Add(Me.txt_Gigan)
        Me.TabControlPanel1.Controls.Add(Me.txt_Kwamyung)
        Me.TabControlPanel1.Controls.Add(Me.lab_Chart)
        Me.TabControlPanel1.Controls.Add(Me.txt_SmartCheck)
        Me.TabControlPanel1.Controls.Add(Me.lbl_Kwamyung)
        Me.TabControlPanel1.Controls.Add(Me.txt_Byungsil)
        Me.TabControlPanel1.Controls.Add(Me.LabelX9)
        Me.TabControlPanel1.Controls.Add(Me.lbl_Byunsil)
        Me.TabControlPanel1.Controls.Add(Me.LabelX2)
        Me.TabControlPanel1.Controls.Add(Me.txt_HD)
        Me.TabControlPanel1.Controls.Add(Me.lab_Chojae)
        Me.TabControlPanel1.Controls.Add(Me.txt_Ibymd)
        Me.TabControlPanel1.Controls.Add(Me.txt_Chart)
        Me.TabControlPanel1.Controls.Add(Me.lbl_Ibymd)
        Me.TabControlPanel1.Controls.Add(Me.com_Yuhyung)
        Me.TabControlPanel1.Controls.Add(Me.lab_Consult)
        Me.TabControlPanel1.Controls.Add(Me.com_ExamIndex)
        Me.TabControlPanel1.Controls.Add(Me.com_Consult)
        Me.TabControlPanel1.Controls.Add(Me.txt_Suname)
        Me.TabControlPanel1.Controls.Add(Me.lab_SexAge)
        Me.TabControlPanel1.Controls.Add(Me.lab_Suname)
        Me.TabControlPanel1.Controls.Add(Me.com_Jinchal)
        Me.TabControlPanel1.Controls.Add(Me.LabelX7)
        Me.TabControlPanel1.Controls.Add(Me.LabelX10)
        Me.TabControlPanel1.Controls.Add(Me.LabelX11)
        Me.TabControlPanel1.Controls.Add(Me.txt_Yewe)
        Me.TabControlPanel1.Controls.Add(Me.chk_Add)
        Me.TabControlPanel1.Controls.Add(Me.btn_Ilsu)
        Me.TabControlPanel1.Controls.Add(Me.com_SjGubun)
        Me.TabControlPanel1.Controls.Add(Me.LabelX8)
        Me.TabControlPanel1.Controls.Add(Me.LabelX13)
        Me.TabControlPanel1.Controls.Add(Me.com_Gongsang)
        Me.TabControlPanel1.Controls.Add(Me.com_InOut)
        Me.TabControlPanel1.Controls.Add(Me.LabelX12)
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(38, 0)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(916, 79)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Top Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItem1
        '
        'txt_tdbTime
        '
        Me.txt_tdbTime.Location = New System.Drawing.Point(195, 53)
        Me.txt_tdbTime.MenuManager = Me.BarManager1
        Me.txt_tdbTime.Name = "txt_tdbTime"
        Me.txt_tdbTime.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.txt_tdbTime.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.txt_tdbTime.Properties.Appearance.Options.UseBorderColor = True
        Me.txt_tdbTime.Properties.Appearance.Options.UseFont = True
        Me.txt_tdbTime.Properties.AppearanceDisabled.BorderColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.txt_tdbTime.Properties.AppearanceDisabled.Options.UseBorderColor = True
        Me.txt_tdbTime.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.txt_tdbTime.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txt_tdbTime.Properties.AutoHeight = False
        Me.txt_tdbTime.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txt_tdbTime.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.SimpleMaskManager))
        Me.txt_tdbTime.Properties.MaskSettings.Set("mask", "90:00")
        Me.txt_tdbTime.Properties.UseMaskAsDisplayFormat = True
        Me.txt_tdbTime.Size = New System.Drawing.Size(36, 22)
        Me.txt_tdbTime.TabIndex = 188
        '
        'BarManager1
        '
        Me.BarManager1.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("저장", New System.Guid("f239ccc3-ea15-4d0e-b4db-bbf04b4a5d41")), New DevExpress.XtraBars.BarManagerCategory("삭제", New System.Guid("ff401d3c-9ee6-4980-bed1-4d22be095c04")), New DevExpress.XtraBars.BarManagerCategory("조회", New System.Guid("3967be0c-9bc6-4415-ae2d-15b37377ffb5")), New DevExpress.XtraBars.BarManagerCategory("영수증", New System.Guid("cd5a1032-7850-4324-b3fa-09abec2cd116")), New DevExpress.XtraBars.BarManagerCategory("출력", New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")), New DevExpress.XtraBars.BarManagerCategory("출력/공통서식", New System.Guid("882115aa-2bf7-4c82-8e97-3a880f1538e1")), New DevExpress.XtraBars.BarManagerCategory("종료", New System.Guid("10113f2b-4fc8-490a-b120-48bee8d4a2c5"))})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.bBtn입원으로저장, Me.bBtn청구사전점검, Me.bBtn월삭제, Me.bBtn처방, Me.bBtn예방접종, Me.bBtn일괄전자서명, Me.bBtn전자서명내역조회, Me.bBtn똑딱어드민웹뷰, Me.bBtnHbA1c, Me.bBtn마약류의료쇼핑방지조회, Me.bBtn마약류의료쇼핑방지키등록, Me.bBtn유형변환, Me.bBtn처방코드변환, Me.bBtn입원환자약정수납, Me.bBtn케어약정수납, Me.bBtn위탁진료관리, Me.bBtn수납대장, Me.bBtn발행번호, Me.bBtn처방전출력, Me.bBtn의무기록출력, Me.bBtn청구명단출력, Me.bBtn진료비내역서출력, Me.bBtn진료비납입확인서, Me.bBtn채혈업무, Me.bBtn산재후유증상등록, Me.bBtn진료명단일괄변경, Me.bBtn자보산재환자리스트, Me.bBtn수액바코드출력, Me.bBtn입퇴원기록지, Me.bBtn상급병실일괄미적용, Me.bBtn외래마약향정출력, Me.bBtn투석마약향정출력, Me.bBtnGDS, Me.bBtnCDR, Me.bBtn통증평가기록지, Me.bBtn공통서식, Me.bBtnMMSE, Me.bBtn당직일지, Me.bBtn당직인계사항입력, Me.bBtn설정, Me.bBtn단축키, Me.bBtn안경처방전출력, Me.bBtn미비기록관리, Me.bBtn중증도판정도구, Me.bBtn당직일지작성리스트, Me.bBtn서식메인, Me.bbtn환자안전사고보고})
        Me.BarManager1.MaxItemId = 54
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1})
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1264, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 862)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1264, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 862)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1264, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 862)
        '
        'bBtn입원으로저장
        '
        Me.bBtn입원으로저장.Caption = "입원으로저장"
        Me.bBtn입원으로저장.CategoryGuid = New System.Guid("f239ccc3-ea15-4d0e-b4db-bbf04b4a5d41")
        Me.bBtn입원으로저장.Id = 0
        Me.bBtn입원으로저장.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn입원으로저장.Name = "bBtn입원으로저장"
        '
        'bBtn청구사전점검
        '
        Me.bBtn청구사전점검.Caption = "청구사전점검"
        Me.bBtn청구사전점검.CategoryGuid = New System.Guid("f239ccc3-ea15-4d0e-b4db-bbf04b4a5d41")
        Me.bBtn청구사전점검.Id = 1
        Me.bBtn청구사전점검.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn청구사전점검.Name = "bBtn청구사전점검"
        '
        'bBtn월삭제
        '
        Me.bBtn월삭제.Caption = "월삭제"
        Me.bBtn월삭제.CategoryGuid = New System.Guid("ff401d3c-9ee6-4980-bed1-4d22be095c04")
        Me.bBtn월삭제.Id = 2
        Me.bBtn월삭제.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn월삭제.Name = "bBtn월삭제"
        '
        'bBtn처방
        '
        Me.bBtn처방.Caption = "처방"
        Me.bBtn처방.CategoryGuid = New System.Guid("3967be0c-9bc6-4415-ae2d-15b37377ffb5")
        Me.bBtn처방.Id = 3
        Me.bBtn처방.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn처방.Name = "bBtn처방"
        '
        'bBtn예방접종
        '
        Me.bBtn예방접종.Caption = "예방접종"
        Me.bBtn예방접종.CategoryGuid = New System.Guid("3967be0c-9bc6-4415-ae2d-15b37377ffb5")
        Me.bBtn예방접종.Id = 4
        Me.bBtn예방접종.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn예방접종.Name = "bBtn예방접종"
        '
        'bBtn일괄전자서명
        '
        Me.bBtn일괄전자서명.Caption = "일괄전자서명"
        Me.bBtn일괄전자서명.CategoryGuid = New System.Guid("3967be0c-9bc6-4415-ae2d-15b37377ffb5")
        Me.bBtn일괄전자서명.Id = 5
        Me.bBtn일괄전자서명.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn일괄전자서명.Name = "bBtn일괄전자서명"
        '
        'bBtn전자서명내역조회
        '
        Me.bBtn전자서명내역조회.Caption = "전자서명내역조회"
        Me.bBtn전자서명내역조회.CategoryGuid = New System.Guid("3967be0c-9bc6-4415-ae2d-15b37377ffb5")
        Me.bBtn전자서명내역조회.Id = 6
        Me.bBtn전자서명내역조회.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn전자서명내역조회.Name = "bBtn전자서명내역조회"
        '
        'bBtn똑딱어드민웹뷰
        '
        Me.bBtn똑딱어드민웹뷰.Caption = "똑딱어드민웹뷰"
        Me.bBtn똑딱어드민웹뷰.CategoryGuid = New System.Guid("3967be0c-9bc6-4415-ae2d-15b37377ffb5")
        Me.bBtn똑딱어드민웹뷰.Id = 9
        Me.bBtn똑딱어드민웹뷰.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn똑딱어드민웹뷰.Name = "bBtn똑딱어드민웹뷰"
        '
        'bBtnHbA1c
        '
        Me.bBtnHbA1c.Caption = "HbA1c 조회"
        Me.bBtnHbA1c.CategoryGuid = New System.Guid("3967be0c-9bc6-4415-ae2d-15b37377ffb5")
        Me.bBtnHbA1c.Id = 10
        Me.bBtnHbA1c.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtnHbA1c.Name = "bBtnHbA1c"
        '
        'bBtn마약류의료쇼핑방지조회
        '
        Me.bBtn마약류의료쇼핑방지조회.Caption = "마약류 의료 쇼핑 방지 조회"
        Me.bBtn마약류의료쇼핑방지조회.CategoryGuid = New System.Guid("3967be0c-9bc6-4415-ae2d-15b37377ffb5")
        Me.bBtn마약류의료쇼핑방지조회.Id = 11
        Me.bBtn마약류의료쇼핑방지조회.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn마약류의료쇼핑방지조회.Name = "bBtn마약류의료쇼핑방지조회"
        '
        'bBtn마약류의료쇼핑방지키등록
        '
        Me.bBtn마약류의료쇼핑방지키등록.Caption = "마약류 의료 쇼핑 방지 키 등록"
        Me.bBtn마약류의료쇼핑방지키등록.CategoryGuid = New System.Guid("3967be0c-9bc6-4415-ae2d-15b37377ffb5")
        Me.bBtn마약류의료쇼핑방지키등록.Id = 12
        Me.bBtn마약류의료쇼핑방지키등록.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn마약류의료쇼핑방지키등록.Name = "bBtn마약류의료쇼핑방지키등록"
        '
        'bBtn유형변환
        '
        Me.bBtn유형변환.Caption = "유형변환"
        Me.bBtn유형변환.CategoryGuid = New System.Guid("ff401d3c-9ee6-4980-bed1-4d22be095c04")
        Me.bBtn유형변환.Id = 13
        Me.bBtn유형변환.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn유형변환.Name = "bBtn유형변환"
        '
        'bBtn처방코드변환
        '
        Me.bBtn처방코드변환.Caption = "처방코드변환"
        Me.bBtn처방코드변환.CategoryGuid = New System.Guid("ff401d3c-9ee6-4980-bed1-4d22be095c04")
        Me.bBtn처방코드변환.Id = 14
        Me.bBtn처방코드변환.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn처방코드변환.Name = "bBtn처방코드변환"
        '
        'bBtn입원환자약정수납
        '
        Me.bBtn입원환자약정수납.Caption = "입원환자약정수납"
        Me.bBtn입원환자약정수납.CategoryGuid = New System.Guid("ff401d3c-9ee6-4980-bed1-4d22be095c04")
        Me.bBtn입원환자약정수납.Id = 15
        Me.bBtn입원환자약정수납.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn입원환자약정수납.Name = "bBtn입원환자약정수납"
        '
        'bBtn케어약정수납
        '
        Me.bBtn케어약정수납.Caption = "케어약정수납"
        Me.bBtn케어약정수납.CategoryGuid = New System.Guid("ff401d3c-9ee6-4980-bed1-4d22be095c04")
        Me.bBtn케어약정수납.Id = 16
        Me.bBtn케어약정수납.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn케어약정수납.Name = "bBtn케어약정수납"
        '
        'bBtn위탁진료관리
        '
        Me.bBtn위탁진료관리.Caption = "위탁진료관리"
        Me.bBtn위탁진료관리.CategoryGuid = New System.Guid("ff401d3c-9ee6-4980-bed1-4d22be095c04")
        Me.bBtn위탁진료관리.Id = 17
        Me.bBtn위탁진료관리.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn위탁진료관리.Name = "bBtn위탁진료관리"
        '
        'bBtn수납대장
        '
        Me.bBtn수납대장.Caption = "수납대장"
        Me.bBtn수납대장.CategoryGuid = New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")
        Me.bBtn수납대장.Id = 18
        Me.bBtn수납대장.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn수납대장.Name = "bBtn수납대장"
        '
        'bBtn발행번호
        '
        Me.bBtn발행번호.Caption = "발행번호"
        Me.bBtn발행번호.CategoryGuid = New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")
        Me.bBtn발행번호.Id = 19
        Me.bBtn발행번호.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn발행번호.Name = "bBtn발행번호"
        '
        'bBtn처방전출력
        '
        Me.bBtn처방전출력.Caption = "처방전출력"
        Me.bBtn처방전출력.CategoryGuid = New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")
        Me.bBtn처방전출력.Id = 20
        Me.bBtn처방전출력.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn처방전출력.Name = "bBtn처방전출력"
        '
        'bBtn의무기록출력
        '
        Me.bBtn의무기록출력.Caption = "의무기록출력"
        Me.bBtn의무기록출력.CategoryGuid = New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")
        Me.bBtn의무기록출력.Id = 21
        Me.bBtn의무기록출력.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn의무기록출력.Name = "bBtn의무기록출력"
        '
        'bBtn청구명단출력
        '
        Me.bBtn청구명단출력.Caption = "청구명단출력"
        Me.bBtn청구명단출력.CategoryGuid = New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")
        Me.bBtn청구명단출력.Id = 22
        Me.bBtn청구명단출력.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn청구명단출력.Name = "bBtn청구명단출력"
        Me.bBtn청구명단출력.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'bBtn진료비내역서출력
        '
        Me.bBtn진료비내역서출력.Caption = "진료비내역서출력"
        Me.bBtn진료비내역서출력.CategoryGuid = New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")
        Me.bBtn진료비내역서출력.Id = 23
        Me.bBtn진료비내역서출력.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn진료비내역서출력.Name = "bBtn진료비내역서출력"
        '
        'bBtn진료비납입확인서
        '
        Me.bBtn진료비납입확인서.Caption = "진료비납입확인서"
        Me.bBtn진료비납입확인서.CategoryGuid = New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")
        Me.bBtn진료비납입확인서.Id = 24
        Me.bBtn진료비납입확인서.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn진료비납입확인서.Name = "bBtn진료비납입확인서"
        '
        'bBtn채혈업무
        '
        Me.bBtn채혈업무.Caption = "채혈업무"
        Me.bBtn채혈업무.CategoryGuid = New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")
        Me.bBtn채혈업무.Id = 25
        Me.bBtn채혈업무.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn채혈업무.Name = "bBtn채혈업무"
        '
        'bBtn산재후유증상등록
        '
        Me.bBtn산재후유증상등록.Caption = "산재후유증상등록"
        Me.bBtn산재후유증상등록.CategoryGuid = New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")
        Me.bBtn산재후유증상등록.Id = 26
        Me.bBtn산재후유증상등록.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn산재후유증상등록.Name = "bBtn산재후유증상등록"
        '
        'bBtn진료명단일괄변경
        '
        Me.bBtn진료명단일괄변경.Caption = "진료명단일괄변경"
        Me.bBtn진료명단일괄변경.CategoryGuid = New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")
        Me.bBtn진료명단일괄변경.Id = 27
        Me.bBtn진료명단일괄변경.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn진료명단일괄변경.Name = "bBtn진료명단일괄변경"
        '
        'bBtn자보산재환자리스트
        '
        Me.bBtn자보산재환자리스트.Caption = "자보산재환자리스트"
        Me.bBtn자보산재환자리스트.CategoryGuid = New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")
        Me.bBtn자보산재환자리스트.Id = 28
        Me.bBtn자보산재환자리스트.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn자보산재환자리스트.Name = "bBtn자보산재환자리스트"
        '
        'bBtn수액바코드출력
        '
        Me.bBtn수액바코드출력.Caption = "수액바코드출력"
        Me.bBtn수액바코드출력.CategoryGuid = New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")
        Me.bBtn수액바코드출력.Id = 29
        Me.bBtn수액바코드출력.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn수액바코드출력.Name = "bBtn수액바코드출력"
        '
        'bBtn입퇴원기록지
        '
        Me.bBtn입퇴원기록지.Caption = "입퇴원기록지"
        Me.bBtn입퇴원기록지.CategoryGuid = New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")
        Me.bBtn입퇴원기록지.Id = 30
        Me.bBtn입퇴원기록지.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn입퇴원기록지.Name = "bBtn입퇴원기록지"
        '
        'bBtn상급병실일괄미적용
        '
        Me.bBtn상급병실일괄미적용.Caption = "상급병실일괄미적용"
        Me.bBtn상급병실일괄미적용.CategoryGuid = New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")
        Me.bBtn상급병실일괄미적용.Id = 34
        Me.bBtn상급병실일괄미적용.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn상급병실일괄미적용.Name = "bBtn상급병실일괄미적용"
        '
        'bBtn외래마약향정출력
        '
        Me.bBtn외래마약향정출력.Caption = "외래 마약/향정 출력"
        Me.bBtn외래마약향정출력.CategoryGuid = New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")
        Me.bBtn외래마약향정출력.Id = 35
        Me.bBtn외래마약향정출력.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn외래마약향정출력.Name = "bBtn외래마약향정출력"
        '
        'bBtn투석마약향정출력
        '
        Me.bBtn투석마약향정출력.Caption = "투석 마약/향정 출력"
        Me.bBtn투석마약향정출력.CategoryGuid = New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")
        Me.bBtn투석마약향정출력.Id = 36
        Me.bBtn투석마약향정출력.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn투석마약향정출력.Name = "bBtn투석마약향정출력"
        '
        'bBtnGDS
        '
        Me.bBtnGDS.Caption = "GDS"
        Me.bBtnGDS.CategoryGuid = New System.Guid("882115aa-2bf7-4c82-8e97-3a880f1538e1")
        Me.bBtnGDS.Id = 39
        Me.bBtnGDS.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtnGDS.Name = "bBtnGDS"
        '
        'bBtnCDR
        '
        Me.bBtnCDR.Caption = "CDR"
        Me.bBtnCDR.CategoryGuid = New System.Guid("882115aa-2bf7-4c82-8e97-3a880f1538e1")
        Me.bBtnCDR.Id = 40
        Me.bBtnCDR.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtnCDR.Name = "bBtnCDR"
        '
        'bBtn통증평가기록지
        '
        Me.bBtn통증평가기록지.Caption = "통증평가기록지"
        Me.bBtn통증평가기록지.CategoryGuid = New System.Guid("882115aa-2bf7-4c82-8e97-3a880f1538e1")
        Me.bBtn통증평가기록지.Id = 41
        Me.bBtn통증평가기록지.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn통증평가기록지.Name = "bBtn통증평가기록지"
        '
        'bBtn공통서식
        '
        Me.bBtn공통서식.Caption = "공통서식"
        Me.bBtn공통서식.CategoryGuid = New System.Guid("3967be0c-9bc6-4415-ae2d-15b37377ffb5")
        Me.bBtn공통서식.Id = 42
        Me.bBtn공통서식.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn공통서식.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn서식메인), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtnMMSE), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtnGDS), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtnCDR), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn통증평가기록지), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn중증도판정도구)})
        Me.bBtn공통서식.Name = "bBtn공통서식"
        '
        'bBtn서식메인
        '
        Me.bBtn서식메인.Caption = "서식메인"
        Me.bBtn서식메인.Id = 52
        Me.bBtn서식메인.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn서식메인.Name = "bBtn서식메인"
        '
        'bBtnMMSE
        '
        Me.bBtnMMSE.Caption = "MMSE"
        Me.bBtnMMSE.CategoryGuid = New System.Guid("882115aa-2bf7-4c82-8e97-3a880f1538e1")
        Me.bBtnMMSE.Id = 43
        Me.bBtnMMSE.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtnMMSE.ItemInMenuAppearance.Normal.Options.UseFont = True
        Me.bBtnMMSE.Name = "bBtnMMSE"
        '
        'bBtn중증도판정도구
        '
        Me.bBtn중증도판정도구.Caption = "중증도판정도구"
        Me.bBtn중증도판정도구.CategoryGuid = New System.Guid("882115aa-2bf7-4c82-8e97-3a880f1538e1")
        Me.bBtn중증도판정도구.Id = 50

    End Sub


End Class
