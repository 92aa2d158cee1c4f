Partial Class frmNewJinchal
    Inherits DevComponents.DotNetBar.OfficeForm

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNewJinchal))
        Me.TabControlPanel8.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel8.Name = "TabControlPanel8"
        Me.TabControlPanel8.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel8.Size = New System.Drawing.Size(262, 161)
        Me.TabControlPanel8.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel8.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel8.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel8.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel8.Style.GradientAngle = 90
        Me.TabControlPanel8.TabIndex = 5
        Me.TabControlPanel8.TabItem = Me.tabi_Dayjung
        '
        'txt_Jungsang
        '
        Me.txt_Jungsang.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_Jungsang.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_Jungsang.Location = New System.Drawing.Point(1, 1)
        Me.txt_Jungsang.Name = "txt_Jungsang"
        Me.txt_Jungsang.ReadOnly = True
        Me.txt_Jungsang.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txt_Jungsang.Size = New System.Drawing.Size(260, 159)
        Me.txt_Jungsang.TabIndex = 95
        Me.txt_Jungsang.Text = ""
        '
        'tabi_Dayjung
        '
        Me.tabi_Dayjung.AttachedControl = Me.TabControlPanel8
        Me.tabi_Dayjung.Name = "tabi_Dayjung"
        Me.tabi_Dayjung.Text = "당일증상"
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
        'TabControlPanel7
        '
        Me.TabControlPanel7.Controls.Add(Me.txt_WardMemo)
        Me.TabControlPanel7.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel7.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel7.Name = "TabControlPanel7"
        Me.TabControlPanel7.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel7.Size = New System.Drawing.Size(262, 161)
        Me.TabControlPanel7.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel7.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel7.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel7.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel7.Style.GradientAngle = 90
        Me.TabControlPanel7.TabIndex = 13
        Me.TabControlPanel7.TabItem = Me.tabi_Ward
        '
        'txt_WardMemo
        '
        Me.txt_WardMemo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_WardMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_WardMemo.Location = New System.Drawing.Point(1, 1)
        Me.txt_WardMemo.Name = "txt_WardMemo"
        Me.txt_WardMemo.ReadOnly = True
        Me.txt_WardMemo.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txt_WardMemo.Size = New System.Drawing.Size(260, 159)
        Me.txt_WardMemo.TabIndex = 95
        Me.txt_WardMemo.Text = ""
        '
        'tabi_Ward
        '
        Me.tabi_Ward.AttachedControl = Me.TabControlPanel7
        Me.tabi_Ward.Name = "tabi_Ward"
        Me.tabi_Ward.Text = "병동"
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
        '
        '
        '
        Me.tab_특이.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.tab_특이.ColorScheme.TabBackground2 = System.Drawing.Color.Transparent
        Me.tab_특이.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.tab_특이.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.tab_특이.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.tab_특이.Controls.Add(Me.TabControlPanel3)
        Me.tab_특이.Controls.Add(Me.TabControlPanel10)
        Me.tab_특이.Controls.Add(Me.TabPl_Food)
        Me.tab_특이.Controls.Add(Me.TabControlPanel4)
        Me.tab_특이.Controls.Add(Me.TabControlPanel5)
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
        Me.tab_특이.Tabs.Add(Me.tabi_joje)
        Me.tab_특이.Tabs.Add(Me.tabi_Food)
        Me.tab_특이.Tabs.Add(Me.tabi_Chamgo)
        Me.tab_특이.Tabs.Add(Me.TabItem15)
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
        'TabControlPanel10
        '
        Me.TabControlPanel10.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel10.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel10.Name = "TabControlPanel10"
        Me.TabControlPanel10.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel10.Size = New System.Drawing.Size(262, 143)
        Me.TabControlPanel10.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel10.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel10.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.TabControlPanel10.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel10.Style.GradientAngle = 90
        Me.TabControlPanel10.TabIndex = 26
        Me.TabControlPanel10.TabItem = Me.TabItem15
        '
        'TabItem15
        '
        Me.TabItem15.AttachedControl = Me.TabControlPanel10
        Me.TabItem15.BackColor = System.Drawing.Color.DodgerBlue
        Me.TabItem15.Name = "TabItem15"
        Me.TabItem15.Text = "치매"
        Me.TabItem15.TextColor = System.Drawing.Color.White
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
        'TabControlPanel5
        '
        Me.TabControlPanel5.Controls.Add(Me.txt_Joje)
        Me.TabControlPanel5.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel5.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel5.Name = "TabControlPanel5"
        Me.TabControlPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel5.Size = New System.Drawing.Size(262, 143)
        Me.TabControlPanel5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel5.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel5.Style.GradientAngle = 90
        Me.TabControlPanel5.TabIndex = 5
        Me.TabControlPanel5.TabItem = Me.tabi_joje
        '
        'txt_Joje
        '
        Me.txt_Joje.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_Joje.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_Joje.Location = New System.Drawing.Point(1, 1)
        Me.txt_Joje.Name = "txt_Joje"
        Me.txt_Joje.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txt_Joje.Size = New System.Drawing.Size(260, 141)
        Me.txt_Joje.TabIndex = 95
        Me.txt_Joje.Text = ""
        '
        'tabi_joje
        '
        Me.tabi_joje.AttachedControl = Me.TabControlPanel5
        Me.tabi_joje.Name = "tabi_joje"
        Me.tabi_joje.Text = "조제"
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
        'split우측
        '
        Me.split우측.BackColor = System.Drawing.Color.Azure
        Me.split우측.Dock = System.Windows.Forms.DockStyle.Right
        Me.split우측.Location = New System.Drawing.Point(1468, 0)
        Me.split우측.Name = "split우측"
        Me.split우측.Size = New System.Drawing.Size(3, 923)
        Me.split우측.TabIndex = 235
        Me.split우측.TabStop = False
        '
        'pnl우측
        '
        Me.pnl우측.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnl우측.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnl우측.Controls.Add(Me.sTab_과거력)
        Me.pnl우측.Controls.Add(Me.Splitter7)
        Me.pnl우측.Controls.Add(Me.pnl_Cal)
        Me.pnl우측.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnl우측.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnl우측.Location = New System.Drawing.Point(1471, 0)
        Me.pnl우측.Name = "pnl우측"
        Me.pnl우측.Size = New System.Drawing.Size(388, 923)
        Me.pnl우측.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnl우측.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnl우측.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnl우측.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnl우측.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.pnl우측.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Left
        Me.pnl우측.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.pnl우측.Style.GradientAngle = 90
        Me.pnl우측.TabIndex = 226
        '
        'sTab_과거력
        '
        Me.sTab_과거력.BackColor = System.Drawing.Color.Transparent
        Me.sTab_과거력.CanReorderTabs = True
        '
        '
        '
        Me.sTab_과거력.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.sTab_과거력.ColorScheme.TabBackground2 = System.Drawing.Color.Transparent
        Me.sTab_과거력.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.sTab_과거력.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.sTab_과거력.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.sTab_과거력.Controls.Add(Me.TabPl_History)
        Me.sTab_과거력.Controls.Add(Me.TabPl_CodeBr)
        Me.sTab_과거력.Controls.Add(Me.TabPl_YScode)
        Me.sTab_과거력.Controls.Add(Me.TabPl_CodeSk)
        Me.sTab_과거력.Controls.Add(Me.TabPl_Symptom)
        Me.sTab_과거력.Controls.Add(Me.TabPl_CodeMC)
        Me.sTab_과거력.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sTab_과거력.Location = New System.Drawing.Point(0, 216)
        Me.sTab_과거력.Name = "sTab_과거력"
        Me.sTab_과거력.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sTab_과거력.SelectedTabIndex = 0
        Me.sTab_과거력.Size = New System.Drawing.Size(388, 707)
        Me.sTab_과거력.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Dock
        Me.sTab_과거력.TabIndex = 224
        Me.sTab_과거력.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.MultilineNoNavigationBox
        Me.sTab_과거력.Tabs.Add(Me.tabi_과거력)
        Me.sTab_과거력.Tabs.Add(Me.tabi_약수가)
        Me.sTab_과거력.Tabs.Add(Me.tabi_분류별)
        Me.sTab_과거력.Tabs.Add(Me.tabi_상병별)
        Me.sTab_과거력.Tabs.Add(Me.tabi_묶음별)
        Me.sTab_과거력.Tabs.Add(Me.tabi_증상)
        Me.sTab_과거력.Text = "TabControl1"
        '
        'TabPl_History
        '
        Me.TabPl_History.Controls.Add(Me.setting)
        Me.TabPl_History.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPl_History.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPl_History.Location = New System.Drawing.Point(0, 25)
        Me.TabPl_History.Name = "TabPl_History"
        Me.TabPl_History.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPl_History.Size = New System.Drawing.Size(388, 682)
        Me.TabPl_History.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabPl_History.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabPl_History.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPl_History.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPl_History.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPl_History.Style.GradientAngle = 90
        Me.TabPl_History.TabIndex = 5
        Me.TabPl_History.TabItem = Me.tabi_과거력
        '
        'setting
        '
        Me.setting.BackColor = System.Drawing.Color.White
        Me.setting.Location = New System.Drawing.Point(6, 4)
        Me.setting.Name = "setting"
        Me.setting.Size = New System.Drawing.Size(370, 930)
        Me.setting.TabIndex = 0
        Me.setting.Visible = False
        '
        'tabi_과거력
        '
        Me.tabi_과거력.AttachedControl = Me.TabPl_History
        Me.tabi_과거력.Name = "tabi_과거력"
        Me.tabi_과거력.Text = "과거력"
        '
        'TabPl_CodeBr
        '
        Me.TabPl_CodeBr.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPl_CodeBr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPl_CodeBr.Location = New System.Drawing.Point(0, 25)
        Me.TabPl_CodeBr.Name = "TabPl_CodeBr"
        Me.TabPl_CodeBr.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPl_CodeBr.Size = New System.Drawing.Size(388, 682)
        Me.TabPl_CodeBr.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabPl_CodeBr.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabPl_CodeBr.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPl_CodeBr.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPl_CodeBr.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPl_CodeBr.Style.GradientAngle = 90
        Me.TabPl_CodeBr.TabIndex = 20
        Me.TabPl_CodeBr.TabItem = Me.tabi_분류별
        '
        'tabi_분류별
        '
        Me.tabi_분류별.AttachedControl = Me.TabPl_CodeBr
        Me.tabi_분류별.Name = "tabi_분류별"
        Me.tabi_분류별.Text = "분류별"
        '
        'TabPl_YScode
        '
        Me.TabPl_YScode.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPl_YScode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPl_YScode.Location = New System.Drawing.Point(0, 25)
        Me.TabPl_YScode.Name = "TabPl_YScode"
        Me.TabPl_YScode.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPl_YScode.Size = New System.Drawing.Size(388, 682)
        Me.TabPl_YScode.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabPl_YScode.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabPl_YScode.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPl_YScode.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPl_YScode.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPl_YScode.Style.GradientAngle = 90
        Me.TabPl_YScode.TabIndex = 9
        Me.TabPl_YScode.TabItem = Me.tabi_약수가
        '
        'tabi_약수가
        '
        Me.tabi_약수가.AttachedControl = Me.TabPl_YScode
        Me.tabi_약수가.Name = "tabi_약수가"
        Me.tabi_약수가.Text = "약수가"
        '
        'TabPl_CodeSk
        '
        Me.TabPl_CodeSk.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPl_CodeSk.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPl_CodeSk.Location = New System.Drawing.Point(0, 25)
        Me.TabPl_CodeSk.Name = "TabPl_CodeSk"
        Me.TabPl_CodeSk.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPl_CodeSk.Size = New System.Drawing.Size(388, 682)
        Me.TabPl_CodeSk.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabPl_CodeSk.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabPl_CodeSk.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPl_CodeSk.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPl_CodeSk.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPl_CodeSk.Style.GradientAngle = 90
        Me.TabPl_CodeSk.TabIndex = 24
        Me.TabPl_CodeSk.TabItem = Me.tabi_상병별
        '
        'tabi_상병별
        '
        Me.tabi_상병별.AttachedControl = Me.TabPl_CodeSk
        Me.tabi_상병별.Name = "tabi_상병별"
        Me.tabi_상병별.Text = "상병별"
        '
        'TabPl_Symptom
        '
        Me.TabPl_Symptom.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPl_Symptom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPl_Symptom.Location = New System.Drawing.Point(0, 25)
        Me.TabPl_Symptom.Name = "TabPl_Symptom"
        Me.TabPl_Symptom.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPl_Symptom.Size = New System.Drawing.Size(388, 682)
        Me.TabPl_Symptom.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabPl_Symptom.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabPl_Symptom.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPl_Symptom.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPl_Symptom.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPl_Symptom.Style.GradientAngle = 90
        Me.TabPl_Symptom.TabIndex = 32
        Me.TabPl_Symptom.TabItem = Me.tabi_증상
        '
        'tabi_증상
        '
        Me.tabi_증상.AttachedControl = Me.TabPl_Symptom
        Me.tabi_증상.Name = "tabi_증상"
        Me.tabi_증상.Text = "증상"
        '
        'TabPl_CodeMC
        '
        Me.TabPl_CodeMC.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPl_CodeMC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPl_CodeMC.Location = New System.Drawing.Point(0, 25)
        Me.TabPl_CodeMC.Name = "TabPl_CodeMC"
        Me.TabPl_CodeMC.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPl_CodeMC.Size = New System.Drawing.Size(388, 682)
        Me.TabPl_CodeMC.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabPl_CodeMC.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabPl_CodeMC.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPl_CodeMC.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPl_CodeMC.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPl_CodeMC.Style.GradientAngle = 90
        Me.TabPl_CodeMC.TabIndex = 28
        Me.TabPl_CodeMC.TabItem = Me.tabi_묶음별
        '
        'tabi_묶음별
        '
        Me.tabi_묶음별.AttachedControl = Me.TabPl_CodeMC
        Me.tabi_묶음별.Name = "tabi_묶음별"
        Me.tabi_묶음별.Text = "묶음별"
        '
        'Splitter7
        '
        Me.Splitter7.BackColor = System.Drawing.Color.Azure
        Me.Splitter7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter7.Location = New System.Drawing.Point(0, 214)
        Me.Splitter7.Name = "Splitter7"
        Me.Splitter7.Size = New System.Drawing.Size(388, 2)
        Me.Splitter7.TabIndex = 223
        Me.Splitter7.TabStop = False
        '
        'pnl_Cal
        '
        Me.pnl_Cal.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnl_Cal.Location = New System.Drawing.Point(0, 0)
        Me.pnl_Cal.Name = "pnl_Cal"
        Me.pnl_Cal.Size = New System.Drawing.Size(388, 214)
        Me.pnl_Cal.TabIndex = 222
        '
        'lblSave
        '
        '
        '
        '
        Me.lblSave.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSave.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblSave.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.lblSave.Location = New System.Drawing.Point(0, 0)
        Me.lblSave.Name = "lblSave"
        Me.lblSave.Size = New System.Drawing.Size(62, 87)
        Me.lblSave.Symbol = ChrW(&HF0C7)
        Me.lblSave.SymbolColor = System.Drawing.Color.Black
        Me.lblSave.SymbolSize = 25.0!
        Me.lblSave.TabIndex = 0
        '
        'Menu1
        '
        Me.Menu1.BackColor = System.Drawing.Color.White
        Me.Menu1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Menu1.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Menu1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.Menu1.Location = New System.Drawing.Point(0, 82)
        Me.Menu1.Name = "Menu1"
        Me.Menu1.Size = New System.Drawing.Size(39, 923)
        Me.Menu1.TabIndex = 0
        Me.Menu1.Text = "Menu1"
        '
        'PopupMenu1
        '
        Me.PopupMenu1.Manager = Me.BarManager1
        Me.PopupMenu1.Name = "PopupMenu1"
        '
        'ToolStripSeparator
        '
        Me.ToolStripSeparator.Name = "ToolStripSeparator"
        Me.ToolStripSeparator.Size = New System.Drawing.Size(272, 6)
        '
        'tClickCaller
        '
        Me.tClickCaller.Kind = pelnodexControls.TClickCaller.TClickKind.TouchClick
        Me.tClickCaller.ParentForm = Me
        '
        'frmNewJinchal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1898, 1005)
        Me.Controls.Add(Me.pnlBody)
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
        Me.MainMenuStrip = Me.Menu1
        Me.Name = "frmNewJinchal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "신진료실"
        Me.pnl_Top0.ResumeLayout(False)
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        CType(Me.popTop출력, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popTop영수증, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popTop조회, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popTop삭제, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popTop저장, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popTop공통서식, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popTop출력_공통서식, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_Top1.ResumeLayout(False)
        Me.pnl_Top1.PerformLayout()
        CType(Me.txt_tdbTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.pnlBody.ResumeLayout(False)
        Me.pnl_Bottom.ResumeLayout(False)
        Me.PanelEx6.ResumeLayout(False)
        CType(Me.stab_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stab_Main.ResumeLayout(False)
        CType(Me.sTab_DoctorRecords, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sTab_DoctorRecords.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        Me.pnl안과검사.ResumeLayout(False)
        Me.pnl_Top.ResumeLayout(False)
        Me.pnlTop2.ResumeLayout(False)
        Me.PanelEx4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.tab_주요증상, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_주요증상.ResumeLayout(False)
        Me.TabControlPanel6.ResumeLayout(False)
        Me.TabControlPanel8.ResumeLayout(False)
        Me.TabControlPanel9.ResumeLayout(False)
        Me.TabControlPanel9.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TabControlPanel7.ResumeLayout(False)
        CType(Me.tab_특이, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_특이.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        Me.TabControlPanel5.ResumeLayout(False)
        Me.pnl우측.ResumeLayout(False)
        CType(Me.sTab_과거력, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sTab_과거력.ResumeLayout(False)
        Me.TabPl_History.ResumeLayout(False)
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
