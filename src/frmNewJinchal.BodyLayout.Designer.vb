Partial Class frmNewJinchal
    Inherits DevComponents.DotNetBar.OfficeForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'chk투석
        '
        Me.chk투석.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk투석.Location = New System.Drawing.Point(276, 36)
        Me.chk투석.Margin = New System.Windows.Forms.Padding(0)
        Me.chk투석.Name = "chk투석"
        Me.chk투석.Size = New System.Drawing.Size(92, 18)
        Me.chk투석.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.chk투석.TabIndex = 191
        Me.chk투석.Text = "투석실 전송"
        '
        'chk감염X
        '
        Me.chk감염X.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk감염X.Location = New System.Drawing.Point(371, 0)
        Me.chk감염X.Margin = New System.Windows.Forms.Padding(0)
        Me.chk감염X.Name = "chk감염X"
        Me.chk감염X.Size = New System.Drawing.Size(108, 32)
        Me.chk감염X.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.chk감염X.TabIndex = 192
        Me.chk감염X.Text = "감염예방관리료" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "산정안함"
        Me.chk감염X.TextColor = System.Drawing.Color.Black
        Me.chk감염X.Visible = False
        '
        'chkPatientIndex
        '
        Me.chkPatientIndex.BackColor = System.Drawing.Color.Transparent
        Me.chkPatientIndex.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPatientIndex.Location = New System.Drawing.Point(371, 32)
        Me.chkPatientIndex.Margin = New System.Windows.Forms.Padding(0)
        Me.chkPatientIndex.Name = "chkPatientIndex"
        Me.chkPatientIndex.Size = New System.Drawing.Size(108, 18)
        Me.chkPatientIndex.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.chkPatientIndex.TabIndex = 193
        Me.chkPatientIndex.Text = "가정간호대상자"
        '
        'chkDiff
        '
        Me.chkDiff.AutoSize = True
        Me.chkDiff.BackColor = System.Drawing.Color.Transparent
        Me.chkDiff.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkDiff.Location = New System.Drawing.Point(479, 0)
        Me.chkDiff.Margin = New System.Windows.Forms.Padding(0)
        Me.chkDiff.Name = "chkDiff"
        Me.chkDiff.Size = New System.Drawing.Size(51, 18)
        Me.chkDiff.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.chkDiff.TabIndex = 194
        Me.chkDiff.Text = "차등"
        '
        'ControlContainerItem1
        '
        Me.ControlContainerItem1.AllowItemResize = False
        Me.ControlContainerItem1.GlobalItem = False
        Me.ControlContainerItem1.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.ControlContainerItem1.Name = "ControlContainerItem1"
        '
        'pnlBody
        '
        Me.pnlBody.Controls.Add(Me.pnl_Bottom)
        Me.pnlBody.Controls.Add(Me.Splitter2)
        Me.pnlBody.Controls.Add(Me.pnl_Top)
        Me.pnlBody.Controls.Add(Me.split우측)
        Me.pnlBody.Controls.Add(Me.pnl우측)
        Me.pnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBody.Location = New System.Drawing.Point(39, 82)
        Me.pnlBody.Name = "pnlBody"
        Me.pnlBody.Size = New System.Drawing.Size(1859, 923)
        Me.pnlBody.TabIndex = 225
        '
        'pnl_Bottom
        '
        Me.pnl_Bottom.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnl_Bottom.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.pnl_Bottom.Controls.Add(Me.PanelEx6)
        Me.pnl_Bottom.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnl_Bottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl_Bottom.Location = New System.Drawing.Point(0, 386)
        Me.pnl_Bottom.Name = "pnl_Bottom"
        Me.pnl_Bottom.Size = New System.Drawing.Size(1468, 537)
        Me.pnl_Bottom.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnl_Bottom.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnl_Bottom.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnl_Bottom.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnl_Bottom.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.pnl_Bottom.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.None
        Me.pnl_Bottom.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.pnl_Bottom.Style.GradientAngle = 90
        Me.pnl_Bottom.TabIndex = 262
        '
        'PanelEx6
        '
        Me.PanelEx6.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.PanelEx6.Controls.Add(Me.stab_Main)
        Me.PanelEx6.Controls.Add(Me.pnl_Sunap)
        Me.PanelEx6.Controls.Add(Me.Splitter6)
        Me.PanelEx6.Controls.Add(Me.sTab_DoctorRecords)
        Me.PanelEx6.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx6.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx6.Name = "PanelEx6"
        Me.PanelEx6.Size = New System.Drawing.Size(1468, 537)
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
        Me.stab_Main.Controls.Add(Me.pnl_TsProgressNote)
        Me.stab_Main.Controls.Add(Me.pnl_Insulin)
        Me.stab_Main.Controls.Add(Me.TabPl_TProgressNote)
        Me.stab_Main.Controls.Add(Me.TabPl_PTresult)
        Me.stab_Main.Controls.Add(Me.TabPl_TPR)
        Me.stab_Main.Controls.Add(Me.TabPl_IOSheet)
        Me.stab_Main.Controls.Add(Me.TabPl_Treatment)
        Me.stab_Main.Controls.Add(Me.TabPl_Vital)
        Me.stab_Main.Controls.Add(Me.TabPl_NurseRecord)
        Me.stab_Main.Controls.Add(Me.TabPl_Jinryo_Image)
        Me.stab_Main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.stab_Main.Location = New System.Drawing.Point(0, 0)
        Me.stab_Main.Name = "stab_Main"
        Me.stab_Main.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.stab_Main.SelectedTabIndex = 0
        Me.stab_Main.Size = New System.Drawing.Size(732, 491)
        Me.stab_Main.Style = DevComponents.DotNetBar.eTabStripStyle.VS2005
        Me.stab_Main.TabIndex = 278
        Me.stab_Main.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.MultiLineNoNavigationBox
        Me.stab_Main.Tabs.Add(Me.stabi_처방내역)
        Me.stab_Main.Tabs.Add(Me.stabi_진료이미지)
        Me.stab_Main.Tabs.Add(Me.stabi_간호기록)
        Me.stab_Main.Tabs.Add(Me.stabi_VitalSign)
        Me.stab_Main.Tabs.Add(Me.stabi_간호및처치)
        Me.stab_Main.Tabs.Add(Me.stabi_임상관찰)
        Me.stab_Main.Tabs.Add(Me.stabi_IOSheet)
        Me.stab_Main.Tabs.Add(Me.stabi_PT경과기록)
        Me.stab_Main.Tabs.Add(Me.stabi_인슐린)
        Me.stab_Main.Tabs.Add(Me.stabi_정신치료내역)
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
        Me.TabPl_Prescription.Size = New System.Drawing.Size(732, 466)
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
        'pnl_TsProgressNote
        '
        Me.pnl_TsProgressNote.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnl_TsProgressNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl_TsProgressNote.Location = New System.Drawing.Point(0, 25)
        Me.pnl_TsProgressNote.Name = "pnl_TsProgressNote"
        Me.pnl_TsProgressNote.Padding = New System.Windows.Forms.Padding(1)
        Me.pnl_TsProgressNote.Size = New System.Drawing.Size(732, 466)
        Me.pnl_TsProgressNote.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.pnl_TsProgressNote.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.pnl_TsProgressNote.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnl_TsProgressNote.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.pnl_TsProgressNote.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.pnl_TsProgressNote.Style.GradientAngle = 90
        Me.pnl_TsProgressNote.TabIndex = 105
        Me.pnl_TsProgressNote.TabItem = Me.stabi_정신치료내역
        '
        'stabi_정신치료내역
        '
        Me.stabi_정신치료내역.AttachedControl = Me.pnl_TsProgressNote
        Me.stabi_정신치료내역.Name = "stabi_정신치료내역"
        Me.stabi_정신치료내역.Text = "정신치료내역"
        '
        'pnl_Insulin
        '
        Me.pnl_Insulin.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnl_Insulin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl_Insulin.Location = New System.Drawing.Point(0, 25)
        Me.pnl_Insulin.Name = "pnl_Insulin"
        Me.pnl_Insulin.Padding = New System.Windows.Forms.Padding(1)
        Me.pnl_Insulin.Size = New System.Drawing.Size(732, 466)
        Me.pnl_Insulin.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.pnl_Insulin.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.pnl_Insulin.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnl_Insulin.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.pnl_Insulin.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.pnl_Insulin.Style.GradientAngle = 90
        Me.pnl_Insulin.TabIndex = 80
        Me.pnl_Insulin.TabItem = Me.stabi_인슐린
        '
        'stabi_인슐린
        '
        Me.stabi_인슐린.AttachedControl = Me.pnl_Insulin
        Me.stabi_인슐린.Name = "stabi_인슐린"
        Me.stabi_인슐린.Text = "인슐린"
        '
        'TabPl_TProgressNote
        '
        Me.TabPl_TProgressNote.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPl_TProgressNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPl_TProgressNote.Location = New System.Drawing.Point(0, 25)
        Me.TabPl_TProgressNote.Name = "TabPl_TProgressNote"
        Me.TabPl_TProgressNote.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPl_TProgressNote.Size = New System.Drawing.Size(732, 466)
        Me.TabPl_TProgressNote.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabPl_TProgressNote.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabPl_TProgressNote.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPl_TProgressNote.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPl_TProgressNote.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPl_TProgressNote.Style.GradientAngle = 90
        Me.TabPl_TProgressNote.TabIndex = 133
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
        Me.TabPl_PTresult.Size = New System.Drawing.Size(732, 466)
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
        'TabPl_TPR
        '
        Me.TabPl_TPR.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPl_TPR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPl_TPR.Location = New System.Drawing.Point(0, 25)
        Me.TabPl_TPR.Name = "TabPl_TPR"
        Me.TabPl_TPR.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPl_TPR.Size = New System.Drawing.Size(732, 466)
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
        'TabPl_IOSheet
        '
        Me.TabPl_IOSheet.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPl_IOSheet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPl_IOSheet.Location = New System.Drawing.Point(0, 25)
        Me.TabPl_IOSheet.Name = "TabPl_IOSheet"
        Me.TabPl_IOSheet.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPl_IOSheet.Size = New System.Drawing.Size(732, 466)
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
        'TabPl_Treatment
        '
        Me.TabPl_Treatment.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPl_Treatment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPl_Treatment.Location = New System.Drawing.Point(0, 25)
        Me.TabPl_Treatment.Name = "TabPl_Treatment"
        Me.TabPl_Treatment.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPl_Treatment.Size = New System.Drawing.Size(732, 466)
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
        Me.TabPl_Vital.Size = New System.Drawing.Size(732, 466)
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
        Me.TabPl_NurseRecord.Size = New System.Drawing.Size(732, 466)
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
        'TabPl_Jinryo_Image
        '
        Me.TabPl_Jinryo_Image.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPl_Jinryo_Image.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPl_Jinryo_Image.Location = New System.Drawing.Point(0, 25)
        Me.TabPl_Jinryo_Image.Name = "TabPl_Jinryo_Image"
        Me.TabPl_Jinryo_Image.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPl_Jinryo_Image.Size = New System.Drawing.Size(732, 466)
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
        'pnl_Sunap
        '
        Me.pnl_Sunap.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnl_Sunap.Location = New System.Drawing.Point(0, 491)
        Me.pnl_Sunap.Name = "pnl_Sunap"
        Me.pnl_Sunap.Size = New System.Drawing.Size(732, 46)
        Me.pnl_Sunap.TabIndex = 277
        '
        'Splitter6
        '
        Me.Splitter6.BackColor = System.Drawing.Color.Azure
        Me.Splitter6.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter6.Location = New System.Drawing.Point(732, 0)
        Me.Splitter6.Name = "Splitter6"
        Me.Splitter6.Size = New System.Drawing.Size(3, 537)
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
        Me.sTab_DoctorRecords.Controls.Add(Me.TabControlPanel2)
        Me.sTab_DoctorRecords.Controls.Add(Me.pnl안과검사)
        Me.sTab_DoctorRecords.Controls.Add(Me.pnlProgressB)
        Me.sTab_DoctorRecords.Dock = System.Windows.Forms.DockStyle.Right
        Me.sTab_DoctorRecords.Location = New System.Drawing.Point(735, 0)
        Me.sTab_DoctorRecords.Name = "sTab_DoctorRecords"
        Me.sTab_DoctorRecords.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sTab_DoctorRecords.SelectedTabIndex = 0
        Me.sTab_DoctorRecords.Size = New System.Drawing.Size(733, 537)
        Me.sTab_DoctorRecords.Style = DevComponents.DotNetBar.eTabStripStyle.VS2005
        Me.sTab_DoctorRecords.TabIndex = 212
        Me.sTab_DoctorRecords.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.SingleLine
        Me.sTab_DoctorRecords.Tabs.Add(Me.stabi_ProgressA)
        Me.sTab_DoctorRecords.Tabs.Add(Me.stabi_ProgressB)
        Me.sTab_DoctorRecords.Tabs.Add(Me.stabi_opHistory)
        Me.sTab_DoctorRecords.Tabs.Add(Me.stabi_안과검사)
        Me.sTab_DoctorRecords.Text = "TabControl1"
        '
        'pnlProgressA
        '
        Me.pnlProgressA.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlProgressA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlProgressA.Location = New System.Drawing.Point(0, 25)
        Me.pnlProgressA.Name = "pnlProgressA"
        Me.pnlProgressA.Padding = New System.Windows.Forms.Padding(1)
        Me.pnlProgressA.Size = New System.Drawing.Size(733, 512)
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
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.uOpHistory)
        Me.TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(733, 512)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 13
        Me.TabControlPanel2.TabItem = Me.stabi_opHistory
        '
        'uOpHistory
        '
        Me.uOpHistory.Column1Width = 155
        Me.uOpHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uOpHistory.Kind_ProgressNote = pelnodexControls.userProgressNote.Kind.검안실경과
        Me.uOpHistory.Location = New System.Drawing.Point(1, 1)
        Me.uOpHistory.Name = "uOpHistory"
        Me.uOpHistory.Size = New System.Drawing.Size(731, 510)
        Me.uOpHistory.TabIndex = 1
        '
        'stabi_opHistory
        '
        Me.stabi_opHistory.AttachedControl = Me.TabControlPanel2
        Me.stabi_opHistory.Name = "stabi_opHistory"
        Me.stabi_opHistory.Text = "검안실경과기록"
        '
        'pnl안과검사
        '
        Me.pnl안과검사.Controls.Add(Me.User안과검사1)
        Me.pnl안과검사.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnl안과검사.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl안과검사.Location = New System.Drawing.Point(0, 25)
        Me.pnl안과검사.Name = "pnl안과검사"
        Me.pnl안과검사.Padding = New System.Windows.Forms.Padding(1)
        Me.pnl안과검사.Size = New System.Drawing.Size(733, 512)
        Me.pnl안과검사.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.pnl안과검사.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.pnl안과검사.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnl안과검사.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.pnl안과검사.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.pnl안과검사.Style.GradientAngle = 90
        Me.pnl안과검사.TabIndex = 17
        Me.pnl안과검사.TabItem = Me.stabi_안과검사
        '
        'User안과검사1
        '
        Me.User안과검사1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.User안과검사1.EeLocation = pelnodexControls.Controller.안과검사.EeLocation.처음으로_돌리기
        Me.User안과검사1.Jinchal = Nothing
        Me.User안과검사1.Location = New System.Drawing.Point(1, 1)
        Me.User안과검사1.Name = "User안과검사1"
        Me.User안과검사1.Size = New System.Drawing.Size(731, 510)
        Me.User안과검사1.TabIndex = 0
        '
        'stabi_안과검사
        '
        Me.stabi_안과검사.AttachedControl = Me.pnl안과검사
        Me.stabi_안과검사.Name = "stabi_안과검사"
        Me.stabi_안과검사.Text = "안과검사"
        '
        'pnlProgressB
        '
        Me.pnlProgressB.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlProgressB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlProgressB.Location = New System.Drawing.Point(0, 25)
        Me.pnlProgressB.Name = "pnlProgressB"
        Me.pnlProgressB.Padding = New System.Windows.Forms.Padding(1)
        Me.pnlProgressB.Size = New System.Drawing.Size(733, 512)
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
        'Splitter2
        '
        Me.Splitter2.BackColor = System.Drawing.Color.Azure
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter2.Location = New System.Drawing.Point(0, 383)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(1468, 3)
        Me.Splitter2.TabIndex = 258
        Me.Splitter2.TabStop = False
        '
        'pnl_Top
        '
        Me.pnl_Top.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnl_Top.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.pnl_Top.Controls.Add(Me.DiagnosisPanel)
        Me.pnl_Top.Controls.Add(Me.Splitter5)
        Me.pnl_Top.Controls.Add(Me.pnlTop2)
        Me.pnl_Top.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnl_Top.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnl_Top.Location = New System.Drawing.Point(0, 0)
        Me.pnl_Top.Name = "pnl_Top"
        Me.pnl_Top.Size = New System.Drawing.Size(1468, 383)
        Me.pnl_Top.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnl_Top.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnl_Top.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnl_Top.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnl_Top.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.pnl_Top.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.pnl_Top.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.pnl_Top.Style.GradientAngle = 90
        Me.pnl_Top.TabIndex = 257
        '
        'DiagnosisPanel
        '
        Me.DiagnosisPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.DiagnosisPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.DiagnosisPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.DiagnosisPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DiagnosisPanel.Location = New System.Drawing.Point(0, 0)
        Me.DiagnosisPanel.Name = "DiagnosisPanel"
        Me.DiagnosisPanel.Size = New System.Drawing.Size(729, 383)
        Me.DiagnosisPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.DiagnosisPanel.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.DiagnosisPanel.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.DiagnosisPanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.DiagnosisPanel.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.DiagnosisPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.DiagnosisPanel.Style.GradientAngle = 90
        Me.DiagnosisPanel.TabIndex = 285
        Me.DiagnosisPanel.Text = " "
        '
        'Splitter5
        '
        Me.Splitter5.BackColor = System.Drawing.Color.Azure
        Me.Splitter5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter5.Location = New System.Drawing.Point(729, 0)
        Me.Splitter5.Name = "Splitter5"
        Me.Splitter5.Size = New System.Drawing.Size(3, 383)
        Me.Splitter5.TabIndex = 281
        Me.Splitter5.TabStop = False
        '
        'pnlTop2
        '
        Me.pnlTop2.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlTop2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.pnlTop2.Controls.Add(Me.PanelEx4)
        Me.pnlTop2.Controls.Add(Me.Splitter8)
        Me.pnlTop2.Controls.Add(Me.SkinPanel)
        Me.pnlTop2.Controls.Add(Me.Splitter4)
        Me.pnlTop2.Controls.Add(Me.Panel1)
        Me.pnlTop2.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlTop2.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlTop2.Location = New System.Drawing.Point(732, 0)
        Me.pnlTop2.Name = "pnlTop2"
        Me.pnlTop2.Size = New System.Drawing.Size(736, 383)
        Me.pnlTop2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlTop2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlTop2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pnlTop2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlTop2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlTop2.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.None
        Me.pnlTop2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlTop2.Style.GradientAngle = 90
        Me.pnlTop2.TabIndex = 280
        Me.pnlTop2.Text = " "
        '
        'PanelEx4
        '
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.PanelEx4.Controls.Add(Me.HotKey1)
        Me.PanelEx4.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx4.Location = New System.Drawing.Point(0, 150)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(471, 233)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx4.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 304
        Me.PanelEx4.Text = " "
        '
        'HotKey1
        '
        Me.HotKey1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HotKey1.Location = New System.Drawing.Point(0, 0)
        Me.HotKey1.Name = "HotKey1"
        Me.HotKey1.Size = New System.Drawing.Size(471, 233)
        Me.HotKey1.TabIndex = 17
        '
        'Splitter8
        '
        Me.Splitter8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter8.Location = New System.Drawing.Point(0, 147)
        Me.Splitter8.Name = "Splitter8"
        Me.Splitter8.Size = New System.Drawing.Size(471, 3)
        Me.Splitter8.TabIndex = 303
        Me.Splitter8.TabStop = False
        '
        'SkinPanel
        '
        Me.SkinPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.SkinPanel.Location = New System.Drawing.Point(0, 0)
        Me.SkinPanel.Name = "SkinPanel"
        Me.SkinPanel.Size = New System.Drawing.Size(471, 147)
        Me.SkinPanel.TabIndex = 302
        '
        'Splitter4
        '
        Me.Splitter4.BackColor = System.Drawing.Color.Azure
        Me.Splitter4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter4.Location = New System.Drawing.Point(471, 0)
        Me.Splitter4.Name = "Splitter4"
        Me.Splitter4.Size = New System.Drawing.Size(3, 383)
        Me.Splitter4.TabIndex = 298
        Me.Splitter4.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.tab_주요증상)
        Me.Panel1.Controls.Add(Me.Splitter1)
        Me.Panel1.Controls.Add(Me.tab_특이)
        Me.Panel1.Controls.Add(Me.RichTextBoxFontControler1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(474, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(262, 383)
        Me.Panel1.TabIndex = 0
        '
        'tab_주요증상
        '
        Me.tab_주요증상.BackColor = System.Drawing.Color.Transparent
        Me.tab_주요증상.CanReorderTabs = False
        Me.tab_주요증상.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.tab_주요증상.ColorScheme.TabBackground2 = System.Drawing.Color.Transparent
        Me.tab_주요증상.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.tab_주요증상.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.tab_주요증상.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.tab_주요증상.Controls.Add(Me.TabControlPanel8)
        Me.tab_주요증상.Controls.Add(Me.TabControlPanel6)
        Me.tab_주요증상.Controls.Add(Me.TabControlPanel9)
        Me.tab_주요증상.Controls.Add(Me.TabControlPanel7)
        Me.tab_주요증상.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tab_주요증상.Location = New System.Drawing.Point(0, 26)
        Me.tab_주요증상.Name = "tab_주요증상"
        Me.tab_주요증상.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tab_주요증상.SelectedTabIndex = 0
        Me.tab_주요증상.Size = New System.Drawing.Size(262, 186)
        Me.tab_주요증상.Style = DevComponents.DotNetBar.eTabStripStyle.VS2005
        Me.tab_주요증상.TabIndex = 215
        Me.tab_주요증상.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.MultiLineNoNavigationBox
        Me.tab_주요증상.Tabs.Add(Me.tabi_Jujung)
        Me.tab_주요증상.Tabs.Add(Me.tabi_Dayjung)
        Me.tab_주요증상.Tabs.Add(Me.tabi_진단)
        Me.tab_주요증상.Tabs.Add(Me.tabi_Ward)
        Me.tab_주요증상.Text = "TabControl1"
        '
        'TabControlPanel6
        '
        Me.TabControlPanel6.Controls.Add(Me.txt_FirstCC)
        Me.TabControlPanel6.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel6.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel6.Name = "TabControlPanel6"
        Me.TabControlPanel6.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel6.Size = New System.Drawing.Size(262, 161)
        Me.TabControlPanel6.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel6.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel6.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel6.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel6.Style.GradientAngle = 90
        Me.TabControlPanel6.TabIndex = 1
        Me.TabControlPanel6.TabItem = Me.tabi_Jujung
        '
        'txt_FirstCC
        '
        Me.txt_FirstCC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_FirstCC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_FirstCC.Location = New System.Drawing.Point(1, 1)
        Me.txt_FirstCC.Name = "txt_FirstCC"
        Me.txt_FirstCC.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txt_FirstCC.Size = New System.Drawing.Size(260, 159)
        Me.txt_FirstCC.TabIndex = 95
        Me.txt_FirstCC.Text = ""
        '
        'tabi_Jujung
        '
        Me.tabi_Jujung.AttachedControl = Me.TabControlPanel6
        Me.tabi_Jujung.Name = "tabi_Jujung"
        Me.tabi_Jujung.Text = "주요증상"
        '
        'TabControlPanel8
        '
        Me.TabControlPanel8.Controls.Add(Me.txt_Jungsang)
        Me.TabControlPanel8.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel8.Dock = System.Windows.Forms.DockStyle.Fill
    End Sub
End Class
