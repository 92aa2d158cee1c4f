Partial Class frmNewHJinchal
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        LabelX5.Location = New System.Drawing.Point(393, 28)
        LabelX5.Name = "LabelX5"
        LabelX5.Size = New System.Drawing.Size(36, 21)
        LabelX5.TabIndex = 160
        LabelX5.Text = "구분"
        LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX4
        '
        LabelX4.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        LabelX4.BackgroundStyle.BorderBottomWidth = 1
        LabelX4.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        LabelX4.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        LabelX4.BackgroundStyle.BorderLeftWidth = 1
        LabelX4.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        LabelX4.BackgroundStyle.BorderRightWidth = 1
        LabelX4.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        LabelX4.BackgroundStyle.BorderTopWidth = 1
        LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        LabelX4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        LabelX4.ForeColor = System.Drawing.Color.Black
        LabelX4.Location = New System.Drawing.Point(393, 3)
        LabelX4.Name = "LabelX4"
        LabelX4.Size = New System.Drawing.Size(36, 21)
        LabelX4.TabIndex = 159
        LabelX4.Text = "공상"
        LabelX4.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX3
        '
        LabelX3.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        LabelX3.BackgroundStyle.BorderBottomWidth = 1
        LabelX3.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        LabelX3.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        LabelX3.BackgroundStyle.BorderLeftWidth = 1
        LabelX3.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        LabelX3.BackgroundStyle.BorderRightWidth = 1
        LabelX3.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        LabelX3.BackgroundStyle.BorderTopWidth = 1
        LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        LabelX3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        LabelX3.ForeColor = System.Drawing.Color.Black
        LabelX3.Location = New System.Drawing.Point(5, 28)
        LabelX3.Name = "LabelX3"
        LabelX3.Size = New System.Drawing.Size(47, 21)
        LabelX3.TabIndex = 158
        LabelX3.Text = "이름"
        LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'com_Jinchal
        '
        com_Jinchal.DisplayMember = "Text"
        com_Jinchal.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        com_Jinchal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        com_Jinchal.DropDownWidth = 120
        com_Jinchal.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        com_Jinchal.FormattingEnabled = True
        com_Jinchal.ItemHeight = 16
        com_Jinchal.Location = New System.Drawing.Point(241, 3)
        com_Jinchal.Name = "com_Jinchal"
        com_Jinchal.Size = New System.Drawing.Size(108, 22)
        com_Jinchal.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        com_Jinchal.TabIndex = 157
        '
        'LabelX1
        '
        LabelX1.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        LabelX1.BackgroundStyle.BorderBottomWidth = 1
        LabelX1.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        LabelX1.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        LabelX1.BackgroundStyle.BorderLeftWidth = 1
        LabelX1.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        LabelX1.BackgroundStyle.BorderRightWidth = 1
        LabelX1.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        LabelX1.BackgroundStyle.BorderTopWidth = 1
        LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        LabelX1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        LabelX1.ForeColor = System.Drawing.Color.Black
        LabelX1.Location = New System.Drawing.Point(192, 3)
        LabelX1.Name = "LabelX1"
        LabelX1.Size = New System.Drawing.Size(47, 21)
        LabelX1.TabIndex = 156
        LabelX1.Text = "진료실"
        LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'com_ExamIndex
        '
        com_ExamIndex.DisplayMember = "Text"
        com_ExamIndex.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        com_ExamIndex.DropDownWidth = 120
        com_ExamIndex.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        com_ExamIndex.FormattingEnabled = True
        com_ExamIndex.ItemHeight = 16
        com_ExamIndex.Location = New System.Drawing.Point(322, 28)
        com_ExamIndex.Name = "com_ExamIndex"
        com_ExamIndex.Size = New System.Drawing.Size(65, 22)
        com_ExamIndex.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        com_ExamIndex.TabIndex = 41
        com_ExamIndex.Visible = False
        '
        'com_Chojae
        '
        com_Chojae.DisplayMember = "Text"
        com_Chojae.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        com_Chojae.DropDownWidth = 160
        com_Chojae.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        com_Chojae.FormattingEnabled = True
        com_Chojae.ItemHeight = 16
        com_Chojae.Location = New System.Drawing.Point(241, 28)
        com_Chojae.Name = "com_Chojae"
        com_Chojae.Size = New System.Drawing.Size(79, 22)
        com_Chojae.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        com_Chojae.TabIndex = 40
        '
        'lblTop_초재진
        '
        lblTop_초재진.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        lblTop_초재진.BackgroundStyle.BorderBottomWidth = 1
        lblTop_초재진.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        lblTop_초재진.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        lblTop_초재진.BackgroundStyle.BorderLeftWidth = 1
        lblTop_초재진.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        lblTop_초재진.BackgroundStyle.BorderRightWidth = 1
        lblTop_초재진.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        lblTop_초재진.BackgroundStyle.BorderTopWidth = 1
        lblTop_초재진.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        lblTop_초재진.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        lblTop_초재진.ForeColor = System.Drawing.Color.Black
        lblTop_초재진.Location = New System.Drawing.Point(192, 28)
        lblTop_초재진.Name = "lblTop_초재진"
        lblTop_초재진.Size = New System.Drawing.Size(47, 21)
        lblTop_초재진.TabIndex = 39
        lblTop_초재진.Text = "초재진"
        lblTop_초재진.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txt_SexAge
        '
        '
        '
        '
        txt_SexAge.Border.Class = "TextBoxBorder"
        txt_SexAge.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        txt_SexAge.Location = New System.Drawing.Point(121, 28)
        txt_SexAge.Name = "txt_SexAge"
        txt_SexAge.PreventEnterBeep = True
        txt_SexAge.Size = New System.Drawing.Size(65, 21)
        txt_SexAge.TabIndex = 37
        txt_SexAge.Text = "M/31"
        '
        'txt_Suname
        '
        '
        '
        '
        txt_Suname.Border.Class = "TextBoxBorder"
        txt_Suname.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        txt_Suname.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        txt_Suname.Location = New System.Drawing.Point(54, 28)
        txt_Suname.Name = "txt_Suname"
        txt_Suname.PreventEnterBeep = True
        txt_Suname.Size = New System.Drawing.Size(64, 21)
        txt_Suname.TabIndex = 36
        txt_Suname.Text = "홍길동"
        '
        'com_Yuhyung
        '
        com_Yuhyung.DisplayMember = "Text"
        com_Yuhyung.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        com_Yuhyung.DropDownWidth = 120
        com_Yuhyung.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        com_Yuhyung.FormattingEnabled = True
        com_Yuhyung.ItemHeight = 16
        com_Yuhyung.Location = New System.Drawing.Point(121, 3)
        com_Yuhyung.Name = "com_Yuhyung"
        com_Yuhyung.Size = New System.Drawing.Size(65, 22)
        com_Yuhyung.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        com_Yuhyung.TabIndex = 35
        '
        'txt_Chart
        '
        '
        '
        '
        txt_Chart.Border.Class = "TextBoxBorder"
        txt_Chart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        txt_Chart.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        txt_Chart.Location = New System.Drawing.Point(54, 3)
        txt_Chart.Name = "txt_Chart"
        txt_Chart.PreventEnterBeep = True
        txt_Chart.Size = New System.Drawing.Size(64, 21)
        txt_Chart.TabIndex = 34
        txt_Chart.Text = "12345678"
        '
        'lblTop2_차트
        '
        lblTop2_차트.BackColor = System.Drawing.Color.Bisque
        lblTop2_차트.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        lblTop2_차트.BackgroundStyle.BorderBottomWidth = 1
        lblTop2_차트.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        lblTop2_차트.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        lblTop2_차트.BackgroundStyle.BorderLeftWidth = 1
        lblTop2_차트.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        lblTop2_차트.BackgroundStyle.BorderRightWidth = 1
        lblTop2_차트.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        lblTop2_차트.BackgroundStyle.BorderTopWidth = 1
        lblTop2_차트.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        lblTop2_차트.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        lblTop2_차트.ForeColor = System.Drawing.Color.Black
        lblTop2_차트.Location = New System.Drawing.Point(5, 3)
        lblTop2_차트.Name = "lblTop2_차트"
        lblTop2_차트.Size = New System.Drawing.Size(47, 21)
        lblTop2_차트.TabIndex = 33
        lblTop2_차트.Text = "차트"
        lblTop2_차트.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'pnl우측
        '
        pnl우측.CanvasColor = System.Drawing.SystemColors.Control
        pnl우측.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        pnl우측.Controls.Add(sTab_과거력)
        pnl우측.Controls.Add(Splitter7)
        pnl우측.Controls.Add(pnl_Cal)
        pnl우측.DisabledBackColor = System.Drawing.Color.Empty
        pnl우측.Dock = System.Windows.Forms.DockStyle.Right
        pnl우측.Location = New System.Drawing.Point(1516, 82)
        pnl우측.Name = "pnl우측"
        pnl우측.Size = New System.Drawing.Size(388, 929)
        pnl우측.Style.Alignment = System.Drawing.StringAlignment.Center
        pnl우측.Style.BackColor1.Color = System.Drawing.Color.White
        pnl우측.Style.BackColor2.Color = System.Drawing.Color.White
        pnl우측.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        pnl우측.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        pnl우측.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Left
        pnl우측.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        pnl우측.Style.GradientAngle = 90
        pnl우측.TabIndex = 230
        '
        'sTab_과거력
        '
        sTab_과거력.BackColor = System.Drawing.Color.Transparent
        sTab_과거력.CanReorderTabs = True
        sTab_과거력.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        sTab_과거력.ColorScheme.TabBackground2 = System.Drawing.Color.Transparent
        sTab_과거력.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        sTab_과거력.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        sTab_과거력.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        sTab_과거력.Controls.Add(TabPl_History)
        sTab_과거력.Controls.Add(TabPl_Order)
        sTab_과거력.Controls.Add(TabPl_Symptom)
        sTab_과거력.Controls.Add(TabPl_CodeBr)
        sTab_과거력.Controls.Add(TabPl_YScode)
        sTab_과거력.Controls.Add(TabPl_CodeSk)
        sTab_과거력.Controls.Add(TabPl_CodeMC)
        sTab_과거력.Dock = System.Windows.Forms.DockStyle.Fill
        sTab_과거력.Location = New System.Drawing.Point(0, 216)
        sTab_과거력.Name = "sTab_과거력"
        sTab_과거력.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        sTab_과거력.SelectedTabIndex = 0
        sTab_과거력.Size = New System.Drawing.Size(388, 713)
        sTab_과거력.Style = DevComponents.DotNetBar.eTabStripStyle.Office2010Dock
        sTab_과거력.TabIndex = 224
        sTab_과거력.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.MultilineNoNavigationBox
        sTab_과거력.Tabs.Add(tabi_과거력)
        sTab_과거력.Tabs.Add(tabi_약수가)
        sTab_과거력.Tabs.Add(tabi_분류별)
        sTab_과거력.Tabs.Add(tabi_상병별)
        sTab_과거력.Tabs.Add(tabi_묶음별)
        sTab_과거력.Tabs.Add(tabi_증상)
        sTab_과거력.Tabs.Add(tabi_order)
        sTab_과거력.Text = "TabControl1"
        '
        'TabPl_History
        '
        TabPl_History.Controls.Add(UserFlyOutPanel1)
        TabPl_History.DisabledBackColor = System.Drawing.Color.Empty
        TabPl_History.Dock = System.Windows.Forms.DockStyle.Fill
        TabPl_History.Location = New System.Drawing.Point(0, 25)
        TabPl_History.Name = "TabPl_History"
        TabPl_History.Padding = New System.Windows.Forms.Padding(1)
        TabPl_History.Size = New System.Drawing.Size(388, 688)
        TabPl_History.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        TabPl_History.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        TabPl_History.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        TabPl_History.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        TabPl_History.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        TabPl_History.Style.GradientAngle = 90
        TabPl_History.TabIndex = 5
        TabPl_History.TabItem = tabi_과거력
        '
        'UserFlyOutPanel1
        '
        UserFlyOutPanel1.BackColor = System.Drawing.Color.White
        UserFlyOutPanel1.Controls.Add(setting)
        UserFlyOutPanel1.Location = New System.Drawing.Point(3, 13)
        UserFlyOutPanel1.Name = "UserFlyOutPanel1"
        UserFlyOutPanel1.Size = New System.Drawing.Size(349, 930)
        UserFlyOutPanel1.TabIndex = 0
        UserFlyOutPanel1.TargetControl = btnTop설정
        UserFlyOutPanel1.Visible = False
        '
        'setting
        '
        setting.BackColor = System.Drawing.Color.White
        setting.Dock = System.Windows.Forms.DockStyle.Fill
        setting.Location = New System.Drawing.Point(0, 0)
        setting.Name = "setting"
        setting.SettingKind = melriLin.JinchalSetting.Setting_Kind.한방신진료실
        setting.Size = New System.Drawing.Size(349, 930)
        setting.TabIndex = 0
        '
        'tabi_과거력
        '
        tabi_과거력.AttachedControl = TabPl_History
        tabi_과거력.Name = "tabi_과거력"
        tabi_과거력.Text = "과거력"
        '
        'TabPl_Order
        '
        TabPl_Order.DisabledBackColor = System.Drawing.Color.Empty
        TabPl_Order.Dock = System.Windows.Forms.DockStyle.Fill
        TabPl_Order.Location = New System.Drawing.Point(0, 25)
        TabPl_Order.Name = "TabPl_Order"
        TabPl_Order.Padding = New System.Windows.Forms.Padding(1)
        TabPl_Order.Size = New System.Drawing.Size(388, 688)
        TabPl_Order.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        TabPl_Order.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        TabPl_Order.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        TabPl_Order.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        TabPl_Order.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        TabPl_Order.Style.GradientAngle = 90
        TabPl_Order.TabIndex = 39
        TabPl_Order.TabItem = tabi_order
        '
        'tabi_order
        '
        tabi_order.AttachedControl = TabPl_Order
        tabi_order.Name = "tabi_order"
        tabi_order.Text = "Order"
        '
        'TabPl_Symptom
        '
        TabPl_Symptom.DisabledBackColor = System.Drawing.Color.Empty
        TabPl_Symptom.Dock = System.Windows.Forms.DockStyle.Fill
        TabPl_Symptom.Location = New System.Drawing.Point(0, 25)
        TabPl_Symptom.Name = "TabPl_Symptom"
        TabPl_Symptom.Padding = New System.Windows.Forms.Padding(1)
        TabPl_Symptom.Size = New System.Drawing.Size(388, 688)
        TabPl_Symptom.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        TabPl_Symptom.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        TabPl_Symptom.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        TabPl_Symptom.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        TabPl_Symptom.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        TabPl_Symptom.Style.GradientAngle = 90
        TabPl_Symptom.TabIndex = 32
        TabPl_Symptom.TabItem = tabi_증상
        '
        'tabi_증상
        '
        tabi_증상.AttachedControl = TabPl_Symptom
        tabi_증상.Name = "tabi_증상"
        tabi_증상.Text = "증상"
        '
        'TabPl_CodeBr
        '
        TabPl_CodeBr.DisabledBackColor = System.Drawing.Color.Empty
        TabPl_CodeBr.Dock = System.Windows.Forms.DockStyle.Fill
        TabPl_CodeBr.Location = New System.Drawing.Point(0, 25)
        TabPl_CodeBr.Name = "TabPl_CodeBr"
        TabPl_CodeBr.Padding = New System.Windows.Forms.Padding(1)
        TabPl_CodeBr.Size = New System.Drawing.Size(388, 688)
        TabPl_CodeBr.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        TabPl_CodeBr.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        TabPl_CodeBr.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        TabPl_CodeBr.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        TabPl_CodeBr.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        TabPl_CodeBr.Style.GradientAngle = 90
        TabPl_CodeBr.TabIndex = 20
        TabPl_CodeBr.TabItem = tabi_분류별
        '
        'tabi_분류별
        '
        tabi_분류별.AttachedControl = TabPl_CodeBr
        tabi_분류별.Name = "tabi_분류별"
        tabi_분류별.Text = "분류별"
        '
        'TabPl_YScode
        '
        TabPl_YScode.DisabledBackColor = System.Drawing.Color.Empty
        TabPl_YScode.Dock = System.Windows.Forms.DockStyle.Fill
        TabPl_YScode.Location = New System.Drawing.Point(0, 25)
        TabPl_YScode.Name = "TabPl_YScode"
        TabPl_YScode.Padding = New System.Windows.Forms.Padding(1)
        TabPl_YScode.Size = New System.Drawing.Size(388, 688)
        TabPl_YScode.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        TabPl_YScode.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        TabPl_YScode.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        TabPl_YScode.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        TabPl_YScode.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        TabPl_YScode.Style.GradientAngle = 90
        TabPl_YScode.TabIndex = 9
        TabPl_YScode.TabItem = tabi_약수가
        '
        'tabi_약수가
        '
        tabi_약수가.AttachedControl = TabPl_YScode
        tabi_약수가.Name = "tabi_약수가"
        tabi_약수가.Text = "약수가"
        '
        'TabPl_CodeSk
        '
        TabPl_CodeSk.DisabledBackColor = System.Drawing.Color.Empty
        TabPl_CodeSk.Dock = System.Windows.Forms.DockStyle.Fill
        TabPl_CodeSk.Location = New System.Drawing.Point(0, 25)
        TabPl_CodeSk.Name = "TabPl_CodeSk"
        TabPl_CodeSk.Padding = New System.Windows.Forms.Padding(1)
        TabPl_CodeSk.Size = New System.Drawing.Size(388, 688)
        TabPl_CodeSk.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        TabPl_CodeSk.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        TabPl_CodeSk.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        TabPl_CodeSk.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        TabPl_CodeSk.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        TabPl_CodeSk.Style.GradientAngle = 90
        TabPl_CodeSk.TabIndex = 24
        TabPl_CodeSk.TabItem = tabi_상병별
        '
        'tabi_상병별
        '
        tabi_상병별.AttachedControl = TabPl_CodeSk
        tabi_상병별.Name = "tabi_상병별"
        tabi_상병별.Text = "상병별"
        '
        'TabPl_CodeMC
        '
        TabPl_CodeMC.DisabledBackColor = System.Drawing.Color.Empty
        TabPl_CodeMC.Dock = System.Windows.Forms.DockStyle.Fill
        TabPl_CodeMC.Location = New System.Drawing.Point(0, 25)
        TabPl_CodeMC.Name = "TabPl_CodeMC"
        TabPl_CodeMC.Padding = New System.Windows.Forms.Padding(1)
        TabPl_CodeMC.Size = New System.Drawing.Size(388, 688)
        TabPl_CodeMC.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        TabPl_CodeMC.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        TabPl_CodeMC.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        TabPl_CodeMC.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        TabPl_CodeMC.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        TabPl_CodeMC.Style.GradientAngle = 90
        TabPl_CodeMC.TabIndex = 28
        TabPl_CodeMC.TabItem = tabi_묶음별
        '
        'tabi_묶음별
        '
        tabi_묶음별.AttachedControl = TabPl_CodeMC
        tabi_묶음별.Name = "tabi_묶음별"
        tabi_묶음별.Text = "묶음별"
        '
        'Splitter7
        '
        Splitter7.BackColor = System.Drawing.Color.Azure
        Splitter7.Dock = System.Windows.Forms.DockStyle.Top
        Splitter7.Location = New System.Drawing.Point(0, 214)
        Splitter7.Name = "Splitter7"
        Splitter7.Size = New System.Drawing.Size(388, 2)
        Splitter7.TabIndex = 223
        Splitter7.TabStop = False
        '
        'pnl_Cal
        '
        pnl_Cal.Controls.Add(pnlSave)
        pnl_Cal.Dock = System.Windows.Forms.DockStyle.Top
        pnl_Cal.Location = New System.Drawing.Point(0, 0)
        pnl_Cal.Name = "pnl_Cal"
        pnl_Cal.Size = New System.Drawing.Size(388, 214)
        pnl_Cal.TabIndex = 222
        '
        'pnlSave
        '
        pnlSave.CanvasColor = System.Drawing.SystemColors.Control
        pnlSave.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        pnlSave.Controls.Add(barLoading)
        pnlSave.Controls.Add(lblSymbol)
        pnlSave.DisabledBackColor = System.Drawing.Color.Empty
        pnlSave.Location = New System.Drawing.Point(29, 90)
        pnlSave.Name = "pnlSave"
        pnlSave.Size = New System.Drawing.Size(315, 87)
        pnlSave.Style.Alignment = System.Drawing.StringAlignment.Center
        pnlSave.Style.BackColor1.Color = System.Drawing.Color.DimGray
        pnlSave.Style.BackColor2.Color = System.Drawing.Color.Silver
        pnlSave.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        pnlSave.Style.BorderColor.Color = System.Drawing.Color.Black
        pnlSave.Style.BorderWidth = 5
        pnlSave.Style.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        pnlSave.Style.ForeColor.Color = System.Drawing.Color.White
        pnlSave.Style.GradientAngle = 90
        pnlSave.TabIndex = 12
        pnlSave.Text = "데이터를 저장중 입니다."
        pnlSave.Visible = False
        '
        'barLoading
        '
        barLoading.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        barLoading.ChunkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(170, Byte), Integer))
        barLoading.Location = New System.Drawing.Point(68, 59)
        barLoading.Name = "barLoading"
        barLoading.Size = New System.Drawing.Size(237, 19)
        barLoading.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeXP
        barLoading.TabIndex = 1
        barLoading.Text = "ProgressBarX1"
        barLoading.Value = 20
        '
        'lblSymbol
        '
        lblSymbol.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        lblSymbol.Dock = System.Windows.Forms.DockStyle.Left
        lblSymbol.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        lblSymbol.Location = New System.Drawing.Point(0, 0)
        lblSymbol.Name = "lblSymbol"
        lblSymbol.Size = New System.Drawing.Size(62, 87)
        lblSymbol.Symbol = ChrW(&HF0C7)
        lblSymbol.SymbolColor = System.Drawing.Color.Black
        lblSymbol.SymbolSize = 25.0!
        lblSymbol.TabIndex = 0
        '
        'split우측
        '
        split우측.BackColor = System.Drawing.Color.Azure
        split우측.Dock = System.Windows.Forms.DockStyle.Right
        split우측.Location = New System.Drawing.Point(1513, 82)
        split우측.Name = "split우측"
        split우측.Size = New System.Drawing.Size(3, 929)
        split우측.TabIndex = 236
        split우측.TabStop = False
        '
        'pnl_Top
        '
        pnl_Top.CanvasColor = System.Drawing.SystemColors.Control
        pnl_Top.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        pnl_Top.Controls.Add(pnl_Jd)
        pnl_Top.Controls.Add(Splitter5)
        pnl_Top.Controls.Add(pnlTop2)
        pnl_Top.DisabledBackColor = System.Drawing.Color.Empty
        pnl_Top.Dock = System.Windows.Forms.DockStyle.Top
        pnl_Top.Location = New System.Drawing.Point(39, 82)
        pnl_Top.Name = "pnl_Top"
        pnl_Top.Size = New System.Drawing.Size(1474, 383)
        pnl_Top.Style.Alignment = System.Drawing.StringAlignment.Center
        pnl_Top.Style.BackColor1.Color = System.Drawing.Color.White
        pnl_Top.Style.BackColor2.Color = System.Drawing.Color.White
        pnl_Top.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        pnl_Top.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        pnl_Top.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        pnl_Top.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        pnl_Top.Style.GradientAngle = 90
        pnl_Top.TabIndex = 261
        '
        'pnl_Jd
        '
        pnl_Jd.CanvasColor = System.Drawing.SystemColors.Control
        pnl_Jd.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        pnl_Jd.DisabledBackColor = System.Drawing.Color.Empty
        pnl_Jd.Dock = System.Windows.Forms.DockStyle.Fill
        pnl_Jd.Location = New System.Drawing.Point(0, 0)
        pnl_Jd.Name = "pnl_Jd"
        pnl_Jd.Size = New System.Drawing.Size(735, 383)
        pnl_Jd.Style.Alignment = System.Drawing.StringAlignment.Center
        pnl_Jd.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        pnl_Jd.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        pnl_Jd.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        pnl_Jd.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        pnl_Jd.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        pnl_Jd.Style.GradientAngle = 90
        pnl_Jd.TabIndex = 285
        pnl_Jd.Text = " "
        '
        'Splitter5
        '
        Splitter5.BackColor = System.Drawing.Color.Azure
        Splitter5.Dock = System.Windows.Forms.DockStyle.Right
        Splitter5.Location = New System.Drawing.Point(735, 0)
        Splitter5.Name = "Splitter5"
        Splitter5.Size = New System.Drawing.Size(3, 383)
        Splitter5.TabIndex = 281
        Splitter5.TabStop = False
        '
        'pnlTop2
        '
        pnlTop2.CanvasColor = System.Drawing.SystemColors.Control
        pnlTop2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        pnlTop2.Controls.Add(PanelEx4)
        pnlTop2.Controls.Add(Splitter8)
        pnlTop2.Controls.Add(pnl_Sk)
        pnlTop2.Controls.Add(Splitter4)
        pnlTop2.Controls.Add(Panel1)
        pnlTop2.DisabledBackColor = System.Drawing.Color.Empty
        pnlTop2.Dock = System.Windows.Forms.DockStyle.Right
        pnlTop2.Location = New System.Drawing.Point(738, 0)
        pnlTop2.Name = "pnlTop2"
        pnlTop2.Size = New System.Drawing.Size(736, 383)
        pnlTop2.Style.Alignment = System.Drawing.StringAlignment.Center
        pnlTop2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        pnlTop2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        pnlTop2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        pnlTop2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        pnlTop2.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.None
        pnlTop2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        pnlTop2.Style.GradientAngle = 90
        pnlTop2.TabIndex = 280
        pnlTop2.Text = " "
        '
        'PanelEx4
        '
        PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        PanelEx4.Controls.Add(HotKey1)
        PanelEx4.DisabledBackColor = System.Drawing.Color.Empty
        PanelEx4.Dock = System.Windows.Forms.DockStyle.Fill
        PanelEx4.Location = New System.Drawing.Point(0, 150)
        PanelEx4.Name = "PanelEx4"
        PanelEx4.Size = New System.Drawing.Size(471, 233)
        PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        PanelEx4.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        PanelEx4.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        PanelEx4.Style.GradientAngle = 90
        PanelEx4.TabIndex = 304
        PanelEx4.Text = " "
        '
        'HotKey1
        '
        HotKey1.Dock = System.Windows.Forms.DockStyle.Fill
        HotKey1.Location = New System.Drawing.Point(0, 0)
        HotKey1.Name = "HotKey1"
        HotKey1.Size = New System.Drawing.Size(471, 233)
        HotKey1.TabIndex = 0
        '
        'Splitter8
        '
        Splitter8.Dock = System.Windows.Forms.DockStyle.Top
        Splitter8.Location = New System.Drawing.Point(0, 147)
        Splitter8.Name = "Splitter8"
        Splitter8.Size = New System.Drawing.Size(471, 3)
        Splitter8.TabIndex = 303
        Splitter8.TabStop = False
        '
        'pnl_Sk
        '
        pnl_Sk.Dock = System.Windows.Forms.DockStyle.Top
        pnl_Sk.Location = New System.Drawing.Point(0, 0)
        pnl_Sk.Name = "pnl_Sk"
        pnl_Sk.Size = New System.Drawing.Size(471, 147)
        pnl_Sk.TabIndex = 302
        '
        'Splitter4
        '
        Splitter4.BackColor = System.Drawing.Color.Azure
        Splitter4.Dock = System.Windows.Forms.DockStyle.Right
        Splitter4.Location = New System.Drawing.Point(471, 0)
        Splitter4.Name = "Splitter4"
        Splitter4.Size = New System.Drawing.Size(3, 383)
        Splitter4.TabIndex = 298
        Splitter4.TabStop = False
        '
        'Panel1
        '
        Panel1.Controls.Add(tab_주요증상)
        Panel1.Controls.Add(Splitter1)
        Panel1.Controls.Add(tab_특이)
        Panel1.Controls.Add(RichTextBoxFontControler1)
        Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Panel1.Location = New System.Drawing.Point(474, 0)
        Panel1.Name = "Panel1"
        Panel1.Size = New System.Drawing.Size(262, 383)
        Panel1.TabIndex = 0
        '
        'tab_주요증상
        '
        tab_주요증상.BackColor = System.Drawing.Color.Transparent
        tab_주요증상.CanReorderTabs = False
        tab_주요증상.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        tab_주요증상.ColorScheme.TabBackground2 = System.Drawing.Color.Transparent
        tab_주요증상.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        tab_주요증상.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        tab_주요증상.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        tab_주요증상.Controls.Add(TabControlPanel6)
        tab_주요증상.Controls.Add(TabControlPanel8)
        tab_주요증상.Controls.Add(TabControlPanel7)
        tab_주요증상.Controls.Add(TabControlPanel9)
        tab_주요증상.Dock = System.Windows.Forms.DockStyle.Fill
        tab_주요증상.Location = New System.Drawing.Point(0, 26)
        tab_주요증상.Name = "tab_주요증상"
        tab_주요증상.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        tab_주요증상.SelectedTabIndex = 0
        tab_주요증상.Size = New System.Drawing.Size(262, 186)
        tab_주요증상.Style = DevComponents.DotNetBar.eTabStripStyle.Office2010Dock
        tab_주요증상.TabIndex = 215
        tab_주요증상.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        tab_주요증상.Tabs.Add(tabi_Jujung)
        tab_주요증상.Tabs.Add(tabi_Dayjung)
        tab_주요증상.Tabs.Add(tabi_진단)
        tab_주요증상.Tabs.Add(tabi_Ward)
        tab_주요증상.Text = "TabControl1"
        '
        'TabControlPanel6
        '
        TabControlPanel6.Controls.Add(txt_FirstCC)
        TabControlPanel6.DisabledBackColor = System.Drawing.Color.Empty
        TabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        TabControlPanel6.Location = New System.Drawing.Point(0, 25)
        TabControlPanel6.Name = "TabControlPanel6"
        TabControlPanel6.Padding = New System.Windows.Forms.Padding(1)
        TabControlPanel6.Size = New System.Drawing.Size(262, 161)
        TabControlPanel6.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        TabControlPanel6.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        TabControlPanel6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        TabControlPanel6.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        TabControlPanel6.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        TabControlPanel6.Style.GradientAngle = 90
        TabControlPanel6.TabIndex = 1
        TabControlPanel6.TabItem = tabi_Jujung
        '
        'txt_FirstCC
        '
        txt_FirstCC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        txt_FirstCC.Dock = System.Windows.Forms.DockStyle.Fill
        txt_FirstCC.Location = New System.Drawing.Point(1, 1)
        txt_FirstCC.Name = "txt_FirstCC"
        txt_FirstCC.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        txt_FirstCC.Size = New System.Drawing.Size(260, 159)
        txt_FirstCC.TabIndex = 95
        txt_FirstCC.Text = ""
        '
        'tabi_Jujung
        '
        tabi_Jujung.AttachedControl = TabControlPanel6
        tabi_Jujung.Name = "tabi_Jujung"
        tabi_Jujung.Text = "주요증상"
        '
        'TabControlPanel8
        '
        TabControlPanel8.Controls.Add(txt_Jungsang)
        TabControlPanel8.DisabledBackColor = System.Drawing.Color.Empty
        TabControlPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        TabControlPanel8.Location = New System.Drawing.Point(0, 25)
        TabControlPanel8.Name = "TabControlPanel8"
        TabControlPanel8.Padding = New System.Windows.Forms.Padding(1)
        TabControlPanel8.Size = New System.Drawing.Size(262, 161)
        TabControlPanel8.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        TabControlPanel8.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        TabControlPanel8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        TabControlPanel8.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        TabControlPanel8.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        TabControlPanel8.Style.GradientAngle = 90
        TabControlPanel8.TabIndex = 5
        TabControlPanel8.TabItem = tabi_Dayjung
        '
        'txt_Jungsang
        '
        txt_Jungsang.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        txt_Jungsang.Dock = System.Windows.Forms.DockStyle.Fill
        txt_Jungsang.Location = New System.Drawing.Point(1, 1)
        txt_Jungsang.Name = "txt_Jungsang"
        txt_Jungsang.ReadOnly = True
        txt_Jungsang.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        txt_Jungsang.Size = New System.Drawing.Size(260, 159)
        txt_Jungsang.TabIndex = 95
        txt_Jungsang.Text = ""
        '
        'tabi_Dayjung
        '
        tabi_Dayjung.AttachedControl = TabControlPanel8
        tabi_Dayjung.Name = "tabi_Dayjung"
        tabi_Dayjung.Text = "당일증상"
        '
        'TabControlPanel7
        '
        TabControlPanel7.Controls.Add(txt_WardMemo)
        TabControlPanel7.DisabledBackColor = System.Drawing.Color.Empty
        TabControlPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        TabControlPanel7.Location = New System.Drawing.Point(0, 25)
        TabControlPanel7.Name = "TabControlPanel7"
        TabControlPanel7.Padding = New System.Windows.Forms.Padding(1)
        TabControlPanel7.Size = New System.Drawing.Size(262, 161)
        TabControlPanel7.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        TabControlPanel7.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        TabControlPanel7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        TabControlPanel7.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        TabControlPanel7.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        TabControlPanel7.Style.GradientAngle = 90
        TabControlPanel7.TabIndex = 13
        TabControlPanel7.TabItem = tabi_Ward
        '
        'txt_WardMemo
        '
        txt_WardMemo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        txt_WardMemo.Dock = System.Windows.Forms.DockStyle.Fill
        txt_WardMemo.Location = New System.Drawing.Point(1, 1)
        txt_WardMemo.Name = "txt_WardMemo"
        txt_WardMemo.ReadOnly = True
        txt_WardMemo.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
    End Sub

End Class
