Partial Class frmNewHJinchal
    Inherits DevComponents.DotNetBar.OfficeForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNewHJinchal))
        Me.txt_WardMemo.Size = New System.Drawing.Size(260, 159)
        Me.txt_WardMemo.TabIndex = 95
        Me.txt_WardMemo.Text = ""
        Me.tabi_Ward.AttachedControl = Me.TabControlPanel7
        Me.tabi_Ward.Name = "tabi_Ward"
        Me.tabi_Ward.Text = "병동"
        '
        'TabControlPanel9
        '
        Me.TabControlPanel9.Controls.Add(Me.TableLayoutPanel1)
        Me.TabControlPanel9.Controls.Add(Me.txt_Pod)
        Me.TabControlPanel9.Controls.Add(Me.txt_Opymd)
        Me.TabControlPanel9.Controls.Add(Me.LabelX14)
        Me.TabControlPanel9.Controls.Add(Me.LabelX15)
        Me.TabControlPanel9.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel9.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel9.Name = "TabControlPanel9"
        Me.TabControlPanel9.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel9.Size = New System.Drawing.Size(262, 161)
        Me.TabControlPanel9.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel9.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel9.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel9.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel9.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel9.Style.GradientAngle = 90
        Me.TabControlPanel9.TabIndex = 9
        Me.TabControlPanel9.TabItem = Me.tabi_진단
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.txt_Diagnosis, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txt_Operation, 0, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(18, 51)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(240, 106)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'txt_Diagnosis
        '
        Me.txt_Diagnosis.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txt_Diagnosis.Border.Class = "TextBoxBorder"
        Me.txt_Diagnosis.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Diagnosis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_Diagnosis.Location = New System.Drawing.Point(3, 3)
        Me.txt_Diagnosis.Multiline = True
        Me.txt_Diagnosis.Name = "txt_Diagnosis"
        Me.txt_Diagnosis.PreventEnterBeep = True
        Me.txt_Diagnosis.ReadOnly = True
        Me.txt_Diagnosis.Size = New System.Drawing.Size(234, 47)
        Me.txt_Diagnosis.TabIndex = 86
        '
        'txt_Operation
        '
        Me.txt_Operation.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txt_Operation.Border.Class = "TextBoxBorder"
        Me.txt_Operation.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Operation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_Operation.Location = New System.Drawing.Point(3, 56)
        Me.txt_Operation.Multiline = True
        Me.txt_Operation.Name = "txt_Operation"
        Me.txt_Operation.PreventEnterBeep = True
        Me.txt_Operation.ReadOnly = True
        Me.txt_Operation.Size = New System.Drawing.Size(234, 47)
        Me.txt_Operation.TabIndex = 87
        '
        'txt_Pod
        '
        Me.txt_Pod.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txt_Pod.Border.Class = "TextBoxBorder"
        Me.txt_Pod.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Pod.Location = New System.Drawing.Point(80, 27)
        Me.txt_Pod.Name = "txt_Pod"
        Me.txt_Pod.PreventEnterBeep = True
        Me.txt_Pod.ReadOnly = True
        Me.txt_Pod.Size = New System.Drawing.Size(70, 21)
        Me.txt_Pod.TabIndex = 90
        '
        'txt_Opymd
        '
        Me.txt_Opymd.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txt_Opymd.Border.Class = "TextBoxBorder"
        Me.txt_Opymd.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Opymd.Location = New System.Drawing.Point(80, 3)
        Me.txt_Opymd.Name = "txt_Opymd"
        Me.txt_Opymd.PreventEnterBeep = True
        Me.txt_Opymd.ReadOnly = True
        Me.txt_Opymd.Size = New System.Drawing.Size(97, 21)
        Me.txt_Opymd.TabIndex = 91
        '
        'LabelX14
        '
        Me.LabelX14.AutoSize = True
        Me.LabelX14.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.FontBold = True
        Me.LabelX14.ForeColor = System.Drawing.Color.Black
        Me.LabelX14.Location = New System.Drawing.Point(40, 29)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(34, 16)
        Me.LabelX14.SymbolSize = 10.0!
        Me.LabelX14.TabIndex = 89
        Me.LabelX14.Text = "POD"
        '
        'LabelX15
        '
        Me.LabelX15.AutoSize = True
        Me.LabelX15.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX15.FontBold = True
        Me.LabelX15.ForeColor = System.Drawing.Color.Black
        Me.LabelX15.Location = New System.Drawing.Point(18, 6)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(56, 18)
        Me.LabelX15.SymbolSize = 10.0!
        Me.LabelX15.TabIndex = 88
        Me.LabelX15.Text = "수술일자"
        '
        'tabi_진단
        '
        Me.tabi_진단.AttachedControl = Me.TabControlPanel9
        Me.tabi_진단.Name = "tabi_진단"
        Me.tabi_진단.Text = "진단"
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter1.Location = New System.Drawing.Point(0, 212)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(262, 3)
        Me.Splitter1.TabIndex = 218
        Me.Splitter1.TabStop = False
        '
        'tab_특이
        '
        Me.tab_특이.BackColor = System.Drawing.Color.Transparent
        Me.tab_특이.CanReorderTabs = True
        Me.tab_특이.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.tab_특이.ColorScheme.TabBackground2 = System.Drawing.Color.Transparent
        Me.tab_특이.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.tab_특이.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.tab_특이.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.tab_특이.Controls.Add(Me.TabControlPanel3)
        Me.tab_특이.Controls.Add(Me.TabPl_Food)
        Me.tab_특이.Controls.Add(Me.TabControlPanel4)
        Me.tab_특이.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tab_특이.Location = New System.Drawing.Point(0, 215)
        Me.tab_특이.Name = "tab_특이"
        Me.tab_특이.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tab_특이.SelectedTabIndex = 0
        Me.tab_특이.Size = New System.Drawing.Size(262, 168)
        Me.tab_특이.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Dock
        Me.tab_특이.TabIndex = 216
        Me.tab_특이.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.tab_특이.Tabs.Add(Me.tabi_Tki)
        Me.tab_특이.Tabs.Add(Me.tabi_Food)
        Me.tab_특이.Tabs.Add(Me.tabi_Chamgo)
        Me.tab_특이.Text = "TabControl1"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.txt_Special)
        Me.TabControlPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(262, 143)
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 1
        Me.TabControlPanel3.TabItem = Me.tabi_Tki
        '
        'txt_Special
        '
        Me.txt_Special.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_Special.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_Special.Location = New System.Drawing.Point(1, 1)
        Me.txt_Special.Name = "txt_Special"
        Me.txt_Special.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txt_Special.Size = New System.Drawing.Size(260, 141)
        Me.txt_Special.TabIndex = 94
        Me.txt_Special.Text = ""
        '
        'tabi_Tki
        '
        Me.tabi_Tki.AttachedControl = Me.TabControlPanel3
        Me.tabi_Tki.Name = "tabi_Tki"
        Me.tabi_Tki.Text = "특이"
        '
        'TabPl_Food
        '
        Me.TabPl_Food.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPl_Food.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPl_Food.Location = New System.Drawing.Point(0, 25)
        Me.TabPl_Food.Name = "TabPl_Food"
        Me.TabPl_Food.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPl_Food.Size = New System.Drawing.Size(262, 143)
        Me.TabPl_Food.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabPl_Food.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabPl_Food.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPl_Food.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPl_Food.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPl_Food.Style.GradientAngle = 90
        Me.TabPl_Food.TabIndex = 9
        Me.TabPl_Food.TabItem = Me.tabi_Food
        '
        'tabi_Food
        '
        Me.tabi_Food.AttachedControl = Me.TabPl_Food
        Me.tabi_Food.Name = "tabi_Food"
        Me.tabi_Food.Text = "식이"
        '
        'TabControlPanel4
        '
        Me.TabControlPanel4.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(262, 143)
        Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.TabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel4.Style.GradientAngle = 90
        Me.TabControlPanel4.TabIndex = 13
        Me.TabControlPanel4.TabItem = Me.tabi_Chamgo
        '
        'tabi_Chamgo
        '
        Me.tabi_Chamgo.AttachedControl = Me.TabControlPanel4
        Me.tabi_Chamgo.BackColor = System.Drawing.Color.DodgerBlue
        Me.tabi_Chamgo.Name = "tabi_Chamgo"
        Me.tabi_Chamgo.Text = "참고"
        Me.tabi_Chamgo.TextColor = System.Drawing.Color.White
        '
        'RichTextBoxFontControler1
        '
        Me.RichTextBoxFontControler1.BackColor = System.Drawing.Color.Transparent
        Me.RichTextBoxFontControler1.Dock = System.Windows.Forms.DockStyle.Top
        Me.RichTextBoxFontControler1.Location = New System.Drawing.Point(0, 0)
        Me.RichTextBoxFontControler1.Name = "RichTextBoxFontControler1"
        Me.RichTextBoxFontControler1.Size = New System.Drawing.Size(262, 26)
        Me.RichTextBoxFontControler1.TabIndex = 217
        '
        'Splitter2
        '
        Me.Splitter2.BackColor = System.Drawing.Color.Azure
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter2.Location = New System.Drawing.Point(39, 465)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(1474, 3)
        Me.Splitter2.TabIndex = 262
        Me.Splitter2.TabStop = False
        '
        'pnl_Bottom
        '
        Me.pnl_Bottom.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnl_Bottom.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnl_Bottom.Controls.Add(Me.PanelEx6)
        Me.pnl_Bottom.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnl_Bottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl_Bottom.Location = New System.Drawing.Point(39, 468)
        Me.pnl_Bottom.Name = "pnl_Bottom"
        Me.pnl_Bottom.Size = New System.Drawing.Size(1474, 543)
        Me.pnl_Bottom.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnl_Bottom.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnl_Bottom.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnl_Bottom.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnl_Bottom.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.pnl_Bottom.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.None
        Me.pnl_Bottom.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.pnl_Bottom.Style.GradientAngle = 90
        Me.pnl_Bottom.TabIndex = 266
        '
        'PanelEx6
        '
        Me.PanelEx6.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx6.Controls.Add(Me.stab_Main)
        Me.PanelEx6.Controls.Add(Me.pnl_Sunap)
        Me.PanelEx6.Controls.Add(Me.Splitter6)
        Me.PanelEx6.Controls.Add(Me.sTab_DoctorRecords)
        Me.PanelEx6.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx6.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx6.Name = "PanelEx6"
        Me.PanelEx6.Size = New System.Drawing.Size(1474, 543)
        Me.PanelEx6.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx6.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx6.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx6.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx6.Style.GradientAngle = 90
        Me.PanelEx6.TabIndex = 277
        Me.PanelEx6.Text = " "
        '
        'stab_Main
        '
        Me.stab_Main.BackColor = System.Drawing.Color.Transparent
        Me.stab_Main.CanReorderTabs = False
        Me.stab_Main.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.stab_Main.ColorScheme.TabBackground2 = System.Drawing.Color.Transparent
        Me.stab_Main.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.stab_Main.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.stab_Main.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.stab_Main.Controls.Add(Me.TabPl_Prescription)
        Me.stab_Main.Controls.Add(Me.TabPl_TProgressNote)
        Me.stab_Main.Controls.Add(Me.TabPl_PTresult)
        Me.stab_Main.Controls.Add(Me.TabPl_Jinryo_Image)
        Me.stab_Main.Controls.Add(Me.TabPl_IOSheet)
        Me.stab_Main.Controls.Add(Me.TabPl_TPR)
        Me.stab_Main.Controls.Add(Me.TabPl_Treatment)
        Me.stab_Main.Controls.Add(Me.TabPl_Vital)
        Me.stab_Main.Controls.Add(Me.TabPl_NurseRecord)
        Me.stab_Main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.stab_Main.Location = New System.Drawing.Point(0, 0)
        Me.stab_Main.Name = "stab_Main"
        Me.stab_Main.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.stab_Main.SelectedTabIndex = 0
        Me.stab_Main.Size = New System.Drawing.Size(738, 497)
        Me.stab_Main.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Dock
        Me.stab_Main.TabIndex = 278
        Me.stab_Main.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.stab_Main.Tabs.Add(Me.stabi_처방내역)
        Me.stab_Main.Tabs.Add(Me.stabi_진료이미지)
        Me.stab_Main.Tabs.Add(Me.stabi_간호기록)
        Me.stab_Main.Tabs.Add(Me.stabi_VitalSign)
        Me.stab_Main.Tabs.Add(Me.stabi_간호및처치)
        Me.stab_Main.Tabs.Add(Me.stabi_임상관찰)
        Me.stab_Main.Tabs.Add(Me.stabi_IOSheet)
        Me.stab_Main.Tabs.Add(Me.stabi_PT경과기록)
        Me.stab_Main.Tabs.Add(Me.stabi_투석실경과기록)
        Me.stab_Main.Text = "TabControl1"
        '
        'TabPl_Prescription
        '
        Me.TabPl_Prescription.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPl_Prescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPl_Prescription.Location = New System.Drawing.Point(0, 25)
        Me.TabPl_Prescription.Name = "TabPl_Prescription"
        Me.TabPl_Prescription.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPl_Prescription.Size = New System.Drawing.Size(738, 472)
        Me.TabPl_Prescription.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabPl_Prescription.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabPl_Prescription.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPl_Prescription.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPl_Prescription.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPl_Prescription.Style.GradientAngle = 90
        Me.TabPl_Prescription.TabIndex = 5
        Me.TabPl_Prescription.TabItem = Me.stabi_처방내역
        '
        'stabi_처방내역
        '
        Me.stabi_처방내역.AttachedControl = Me.TabPl_Prescription
        Me.stabi_처방내역.Name = "stabi_처방내역"
        Me.stabi_처방내역.Text = "처방내역"
        '
        'TabPl_TProgressNote
        '
        Me.TabPl_TProgressNote.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPl_TProgressNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPl_TProgressNote.Location = New System.Drawing.Point(0, 25)
        Me.TabPl_TProgressNote.Name = "TabPl_TProgressNote"
        Me.TabPl_TProgressNote.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPl_TProgressNote.Size = New System.Drawing.Size(738, 472)
        Me.TabPl_TProgressNote.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabPl_TProgressNote.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabPl_TProgressNote.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPl_TProgressNote.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPl_TProgressNote.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPl_TProgressNote.Style.GradientAngle = 90
        Me.TabPl_TProgressNote.TabIndex = 98
        Me.TabPl_TProgressNote.TabItem = Me.stabi_투석실경과기록
        '
        'stabi_투석실경과기록
        '
        Me.stabi_투석실경과기록.AttachedControl = Me.TabPl_TProgressNote
        Me.stabi_투석실경과기록.Name = "stabi_투석실경과기록"
        Me.stabi_투석실경과기록.Text = "투석실경과기록"
        '
        'TabPl_PTresult
        '
        Me.TabPl_PTresult.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPl_PTresult.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPl_PTresult.Location = New System.Drawing.Point(0, 25)
        Me.TabPl_PTresult.Name = "TabPl_PTresult"
        Me.TabPl_PTresult.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPl_PTresult.Size = New System.Drawing.Size(738, 472)
        Me.TabPl_PTresult.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabPl_PTresult.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabPl_PTresult.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPl_PTresult.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPl_PTresult.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPl_PTresult.Style.GradientAngle = 90
        Me.TabPl_PTresult.TabIndex = 76
        Me.TabPl_PTresult.TabItem = Me.stabi_PT경과기록
        '
        'stabi_PT경과기록
        '
        Me.stabi_PT경과기록.AttachedControl = Me.TabPl_PTresult
        Me.stabi_PT경과기록.Name = "stabi_PT경과기록"
        Me.stabi_PT경과기록.Text = "PT경과기록"
        '
        'TabPl_Jinryo_Image
        '
        Me.TabPl_Jinryo_Image.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPl_Jinryo_Image.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPl_Jinryo_Image.Location = New System.Drawing.Point(0, 25)
        Me.TabPl_Jinryo_Image.Name = "TabPl_Jinryo_Image"
        Me.TabPl_Jinryo_Image.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPl_Jinryo_Image.Size = New System.Drawing.Size(738, 472)
        Me.TabPl_Jinryo_Image.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabPl_Jinryo_Image.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabPl_Jinryo_Image.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPl_Jinryo_Image.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPl_Jinryo_Image.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPl_Jinryo_Image.Style.GradientAngle = 90
        Me.TabPl_Jinryo_Image.TabIndex = 9
        Me.TabPl_Jinryo_Image.TabItem = Me.stabi_진료이미지
        '
        'stabi_진료이미지
        '
        Me.stabi_진료이미지.AttachedControl = Me.TabPl_Jinryo_Image
        Me.stabi_진료이미지.Name = "stabi_진료이미지"
        Me.stabi_진료이미지.Text = "진료이미지"
        '
        'TabPl_IOSheet
        '
        Me.TabPl_IOSheet.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPl_IOSheet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPl_IOSheet.Location = New System.Drawing.Point(0, 25)
        Me.TabPl_IOSheet.Name = "TabPl_IOSheet"
        Me.TabPl_IOSheet.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPl_IOSheet.Size = New System.Drawing.Size(738, 472)
        Me.TabPl_IOSheet.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabPl_IOSheet.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabPl_IOSheet.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPl_IOSheet.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPl_IOSheet.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPl_IOSheet.Style.GradientAngle = 90
        Me.TabPl_IOSheet.TabIndex = 72
        Me.TabPl_IOSheet.TabItem = Me.stabi_IOSheet
        '
        'stabi_IOSheet
        '
        Me.stabi_IOSheet.AttachedControl = Me.TabPl_IOSheet
        Me.stabi_IOSheet.Name = "stabi_IOSheet"
        Me.stabi_IOSheet.Text = "I/O Sheet"
        '
        'TabPl_TPR
        '
        Me.TabPl_TPR.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPl_TPR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPl_TPR.Location = New System.Drawing.Point(0, 25)
        Me.TabPl_TPR.Name = "TabPl_TPR"
        Me.TabPl_TPR.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPl_TPR.Size = New System.Drawing.Size(738, 472)
        Me.TabPl_TPR.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabPl_TPR.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabPl_TPR.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPl_TPR.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPl_TPR.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPl_TPR.Style.GradientAngle = 90
        Me.TabPl_TPR.TabIndex = 47
        Me.TabPl_TPR.TabItem = Me.stabi_임상관찰
        '
        'stabi_임상관찰
        '
        Me.stabi_임상관찰.AttachedControl = Me.TabPl_TPR
        Me.stabi_임상관찰.Name = "stabi_임상관찰"
        Me.stabi_임상관찰.Text = "임상관찰"
        '
        'TabPl_Treatment
        '
        Me.TabPl_Treatment.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPl_Treatment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPl_Treatment.Location = New System.Drawing.Point(0, 25)
        Me.TabPl_Treatment.Name = "TabPl_Treatment"
        Me.TabPl_Treatment.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPl_Treatment.Size = New System.Drawing.Size(738, 472)
        Me.TabPl_Treatment.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabPl_Treatment.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabPl_Treatment.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPl_Treatment.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPl_Treatment.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPl_Treatment.Style.GradientAngle = 90
        Me.TabPl_Treatment.TabIndex = 43
        Me.TabPl_Treatment.TabItem = Me.stabi_간호및처치
        '
        'stabi_간호및처치
        '
        Me.stabi_간호및처치.AttachedControl = Me.TabPl_Treatment
        Me.stabi_간호및처치.Name = "stabi_간호및처치"
        Me.stabi_간호및처치.Text = "간호및처치"
        '
        'TabPl_Vital
        '
        Me.TabPl_Vital.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPl_Vital.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPl_Vital.Location = New System.Drawing.Point(0, 25)
        Me.TabPl_Vital.Name = "TabPl_Vital"
        Me.TabPl_Vital.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPl_Vital.Size = New System.Drawing.Size(738, 472)
        Me.TabPl_Vital.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabPl_Vital.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabPl_Vital.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPl_Vital.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPl_Vital.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPl_Vital.Style.GradientAngle = 90
        Me.TabPl_Vital.TabIndex = 32
        Me.TabPl_Vital.TabItem = Me.stabi_VitalSign
        '
        'stabi_VitalSign
        '
        Me.stabi_VitalSign.AttachedControl = Me.TabPl_Vital
        Me.stabi_VitalSign.Name = "stabi_VitalSign"
        Me.stabi_VitalSign.Text = "Vital Sign"
        '
        'TabPl_NurseRecord
        '
        Me.TabPl_NurseRecord.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPl_NurseRecord.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPl_NurseRecord.Location = New System.Drawing.Point(0, 25)
        Me.TabPl_NurseRecord.Name = "TabPl_NurseRecord"
        Me.TabPl_NurseRecord.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPl_NurseRecord.Size = New System.Drawing.Size(738, 472)
        Me.TabPl_NurseRecord.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabPl_NurseRecord.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabPl_NurseRecord.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPl_NurseRecord.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPl_NurseRecord.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPl_NurseRecord.Style.GradientAngle = 90
        Me.TabPl_NurseRecord.TabIndex = 28
        Me.TabPl_NurseRecord.TabItem = Me.stabi_간호기록
        '
        'stabi_간호기록
        '
        Me.stabi_간호기록.AttachedControl = Me.TabPl_NurseRecord
        Me.stabi_간호기록.Name = "stabi_간호기록"
        Me.stabi_간호기록.Text = "간호기록"
        '
        'pnl_Sunap
        '
        Me.pnl_Sunap.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnl_Sunap.Location = New System.Drawing.Point(0, 497)
        Me.pnl_Sunap.Name = "pnl_Sunap"
        Me.pnl_Sunap.Size = New System.Drawing.Size(738, 46)
        Me.pnl_Sunap.TabIndex = 277
        '
        'Splitter6
        '
        Me.Splitter6.BackColor = System.Drawing.Color.Azure
        Me.Splitter6.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter6.Location = New System.Drawing.Point(738, 0)
        Me.Splitter6.Name = "Splitter6"
        Me.Splitter6.Size = New System.Drawing.Size(3, 543)
        Me.Splitter6.TabIndex = 274
        Me.Splitter6.TabStop = False
        '
        'sTab_DoctorRecords
        '
        Me.sTab_DoctorRecords.BackColor = System.Drawing.Color.Transparent
        Me.sTab_DoctorRecords.CanReorderTabs = True
        Me.sTab_DoctorRecords.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.sTab_DoctorRecords.ColorScheme.TabBackground2 = System.Drawing.Color.Transparent
        Me.sTab_DoctorRecords.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.sTab_DoctorRecords.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.sTab_DoctorRecords.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.sTab_DoctorRecords.Controls.Add(Me.pnlProgressA)
        Me.sTab_DoctorRecords.Controls.Add(Me.pnlProgressB)
        Me.sTab_DoctorRecords.Dock = System.Windows.Forms.DockStyle.Right
        Me.sTab_DoctorRecords.Location = New System.Drawing.Point(741, 0)
        Me.sTab_DoctorRecords.Name = "sTab_DoctorRecords"
        Me.sTab_DoctorRecords.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sTab_DoctorRecords.SelectedTabIndex = 0
        Me.sTab_DoctorRecords.Size = New System.Drawing.Size(733, 543)
        Me.sTab_DoctorRecords.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Dock
        Me.sTab_DoctorRecords.TabIndex = 212
        Me.sTab_DoctorRecords.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.MultilineNoNavigationBox
        Me.sTab_DoctorRecords.Tabs.Add(Me.stabi_ProgressA)
        Me.sTab_DoctorRecords.Tabs.Add(Me.stabi_ProgressB)
        Me.sTab_DoctorRecords.Text = "TabControl1"
        '
        'pnlProgressA
        '
        Me.pnlProgressA.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlProgressA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlProgressA.Location = New System.Drawing.Point(0, 25)
        Me.pnlProgressA.Name = "pnlProgressA"
        Me.pnlProgressA.Padding = New System.Windows.Forms.Padding(1)
        Me.pnlProgressA.Size = New System.Drawing.Size(733, 518)
        Me.pnlProgressA.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.pnlProgressA.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.pnlProgressA.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlProgressA.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.pnlProgressA.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.pnlProgressA.Style.GradientAngle = 90
        Me.pnlProgressA.TabIndex = 5
        Me.pnlProgressA.TabItem = Me.stabi_ProgressA
        '
        'stabi_ProgressA
        '
        Me.stabi_ProgressA.AttachedControl = Me.pnlProgressA
        Me.stabi_ProgressA.Name = "stabi_ProgressA"
        Me.stabi_ProgressA.Text = "경과 기록"
        '
        'pnlProgressB
        '
        Me.pnlProgressB.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlProgressB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlProgressB.Location = New System.Drawing.Point(0, 25)
        Me.pnlProgressB.Name = "pnlProgressB"
        Me.pnlProgressB.Padding = New System.Windows.Forms.Padding(1)
        Me.pnlProgressB.Size = New System.Drawing.Size(733, 518)
        Me.pnlProgressB.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.pnlProgressB.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.pnlProgressB.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlProgressB.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.pnlProgressB.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.pnlProgressB.Style.GradientAngle = 90
        Me.pnlProgressB.TabIndex = 9
        Me.pnlProgressB.TabItem = Me.stabi_ProgressB
        '
        'stabi_ProgressB
        '
        Me.stabi_ProgressB.AttachedControl = Me.pnlProgressB
        Me.stabi_ProgressB.Name = "stabi_ProgressB"
        Me.stabi_ProgressB.Text = "의사 지시기록"
        '
        'Menu1
        '
        Me.Menu1.BackColor = System.Drawing.Color.White
        Me.Menu1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Menu1.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Menu1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.Menu1.Location = New System.Drawing.Point(0, 82)
        Me.Menu1.Name = "Menu1"
        Me.Menu1.Size = New System.Drawing.Size(39, 929)
        Me.Menu1.TabIndex = 21
        Me.Menu1.Text = "Menu1"
        '
        'popTop출력_공통서식
        '
        Me.popTop출력_공통서식.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn서식메인), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtnGDS), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtnCDR), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn통증평가기록지)})
        Me.popTop출력_공통서식.Manager = Me.BarManager1
        Me.popTop출력_공통서식.Name = "popTop출력_공통서식"
        '
        'tClickCaller
        '
        Me.tClickCaller.Kind = pelnodexControls.TClickCaller.TClickKind.App
        Me.tClickCaller.ParentForm = Me
        '
        'frmNewHJinchal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1904, 1011)
        Me.Controls.Add(Me.pnl_Bottom)
        Me.Controls.Add(Me.Splitter2)
        Me.Controls.Add(Me.pnl_Top)
        Me.Controls.Add(Me.split우측)
        Me.Controls.Add(Me.pnl우측)
        Me.Controls.Add(Me.Menu1)
        Me.Controls.Add(Me.pnl_Top1)
        Me.Controls.Add(Me.pnl_Top0)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmNewHJinchal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "신한방진료실"
        Me.pnl_Top0.ResumeLayout(False)
        CType(Me.pop첩약처방, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        CType(Me.popTop출력, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popTop영수증, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popTop조회, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popTop삭제, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popTop저장, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popTop공통서식, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_Top1.ResumeLayout(False)
        CType(Me.txt_tdbTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.pnl우측.ResumeLayout(False)
        CType(Me.sTab_과거력, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sTab_과거력.ResumeLayout(False)
        Me.TabPl_History.ResumeLayout(False)
        Me.UserFlyOutPanel1.ResumeLayout(False)
        Me.pnl_Cal.ResumeLayout(False)
        Me.pnlSave.ResumeLayout(False)
        Me.pnl_Top.ResumeLayout(False)
        Me.pnlTop2.ResumeLayout(False)
        Me.PanelEx4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.tab_주요증상, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_주요증상.ResumeLayout(False)
        Me.TabControlPanel6.ResumeLayout(False)
        Me.TabControlPanel8.ResumeLayout(False)
        Me.TabControlPanel7.ResumeLayout(False)
        Me.TabControlPanel9.ResumeLayout(False)
        Me.TabControlPanel9.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.tab_특이, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_특이.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        Me.pnl_Bottom.ResumeLayout(False)
        Me.PanelEx6.ResumeLayout(False)
        CType(Me.stab_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stab_Main.ResumeLayout(False)
        CType(Me.sTab_DoctorRecords, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sTab_DoctorRecords.ResumeLayout(False)
        CType(Me.popTop출력_공통서식, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
