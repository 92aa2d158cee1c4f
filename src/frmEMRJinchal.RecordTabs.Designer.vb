Partial Class frmEMRJinchal
    Inherits DevComponents.DotNetBar.OfficeForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Me.TabPl_Elapsed_Record.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPl_Elapsed_Record.Location = New System.Drawing.Point(0, 25)
        Me.TabPl_Elapsed_Record.Name = "TabPl_Elapsed_Record"
        Me.TabPl_Elapsed_Record.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPl_Elapsed_Record.Size = New System.Drawing.Size(501, 378)
        Me.TabPl_Elapsed_Record.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabPl_Elapsed_Record.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabPl_Elapsed_Record.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPl_Elapsed_Record.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPl_Elapsed_Record.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Bottom) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabPl_Elapsed_Record.Style.GradientAngle = 90
        Me.TabPl_Elapsed_Record.TabIndex = 20
        Me.TabPl_Elapsed_Record.TabItem = Me.sTabi_Elapsed_Record
        '
        'sTabi_Elapsed_Record
        '
        Me.sTabi_Elapsed_Record.AttachedControl = Me.TabPl_Elapsed_Record
        Me.sTabi_Elapsed_Record.Name = "sTabi_Elapsed_Record"
        Me.sTabi_Elapsed_Record.Text = "경과기록"
        '
        'pnl_Insulin
        '
        Me.pnl_Insulin.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnl_Insulin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl_Insulin.Location = New System.Drawing.Point(0, 25)
        Me.pnl_Insulin.Name = "pnl_Insulin"
        Me.pnl_Insulin.Padding = New System.Windows.Forms.Padding(1)
        Me.pnl_Insulin.Size = New System.Drawing.Size(501, 378)
        Me.pnl_Insulin.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.pnl_Insulin.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.pnl_Insulin.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnl_Insulin.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.pnl_Insulin.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Bottom) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.pnl_Insulin.Style.GradientAngle = 90
        Me.pnl_Insulin.TabIndex = 80
        Me.pnl_Insulin.TabItem = Me.stabi_insulin
        '
        'stabi_insulin
        '
        Me.stabi_insulin.AttachedControl = Me.pnl_Insulin
        Me.stabi_insulin.Name = "stabi_insulin"
        Me.stabi_insulin.Text = "인슐린"
        '
        'TabPl_PTresult
        '
        Me.TabPl_PTresult.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPl_PTresult.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPl_PTresult.Location = New System.Drawing.Point(0, 25)
        Me.TabPl_PTresult.Name = "TabPl_PTresult"
        Me.TabPl_PTresult.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPl_PTresult.Size = New System.Drawing.Size(501, 378)
        Me.TabPl_PTresult.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabPl_PTresult.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabPl_PTresult.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPl_PTresult.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPl_PTresult.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Bottom) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabPl_PTresult.Style.GradientAngle = 90
        Me.TabPl_PTresult.TabIndex = 76
        Me.TabPl_PTresult.TabItem = Me.sTabi_PTresult
        '
        'sTabi_PTresult
        '
        Me.sTabi_PTresult.AttachedControl = Me.TabPl_PTresult
        Me.sTabi_PTresult.Name = "sTabi_PTresult"
        Me.sTabi_PTresult.Text = "PT경과기록"
        '
        'TabPl_Vital
        '
        Me.TabPl_Vital.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPl_Vital.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPl_Vital.Location = New System.Drawing.Point(0, 25)
        Me.TabPl_Vital.Name = "TabPl_Vital"
        Me.TabPl_Vital.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPl_Vital.Size = New System.Drawing.Size(501, 378)
        Me.TabPl_Vital.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabPl_Vital.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabPl_Vital.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPl_Vital.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPl_Vital.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Bottom) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabPl_Vital.Style.GradientAngle = 90
        Me.TabPl_Vital.TabIndex = 32
        Me.TabPl_Vital.TabItem = Me.sTabi_Vital
        '
        'sTabi_Vital
        '
        Me.sTabi_Vital.AttachedControl = Me.TabPl_Vital
        Me.sTabi_Vital.Name = "sTabi_Vital"
        Me.sTabi_Vital.Text = "Vital Sign"
        '
        'TabPl_Jinryo_Image
        '
        Me.TabPl_Jinryo_Image.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPl_Jinryo_Image.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPl_Jinryo_Image.Location = New System.Drawing.Point(0, 25)
        Me.TabPl_Jinryo_Image.Name = "TabPl_Jinryo_Image"
        Me.TabPl_Jinryo_Image.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPl_Jinryo_Image.Size = New System.Drawing.Size(501, 378)
        Me.TabPl_Jinryo_Image.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabPl_Jinryo_Image.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabPl_Jinryo_Image.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPl_Jinryo_Image.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPl_Jinryo_Image.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Bottom) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabPl_Jinryo_Image.Style.GradientAngle = 90
        Me.TabPl_Jinryo_Image.TabIndex = 9
        Me.TabPl_Jinryo_Image.TabItem = Me.sTabi_Jinryo_Image
        '
        'sTabi_Jinryo_Image
        '
        Me.sTabi_Jinryo_Image.AttachedControl = Me.TabPl_Jinryo_Image
        Me.sTabi_Jinryo_Image.Name = "sTabi_Jinryo_Image"
        Me.sTabi_Jinryo_Image.Text = "진료이미지"
        '
        'TabPl_Treatment
        '
        Me.TabPl_Treatment.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPl_Treatment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPl_Treatment.Location = New System.Drawing.Point(0, 25)
        Me.TabPl_Treatment.Name = "TabPl_Treatment"
        Me.TabPl_Treatment.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPl_Treatment.Size = New System.Drawing.Size(501, 378)
        Me.TabPl_Treatment.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabPl_Treatment.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabPl_Treatment.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPl_Treatment.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPl_Treatment.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Bottom) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabPl_Treatment.Style.GradientAngle = 90
        Me.TabPl_Treatment.TabIndex = 43
        Me.TabPl_Treatment.TabItem = Me.sTabi_Treatment
        '
        'sTabi_Treatment
        '
        Me.sTabi_Treatment.AttachedControl = Me.TabPl_Treatment
        Me.sTabi_Treatment.Name = "sTabi_Treatment"
        Me.sTabi_Treatment.Text = "간호및처치"
        '
        'TabPl_Doctor_Record
        '
        Me.TabPl_Doctor_Record.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPl_Doctor_Record.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPl_Doctor_Record.Location = New System.Drawing.Point(0, 25)
        Me.TabPl_Doctor_Record.Name = "TabPl_Doctor_Record"
        Me.TabPl_Doctor_Record.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPl_Doctor_Record.Size = New System.Drawing.Size(501, 378)
        Me.TabPl_Doctor_Record.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabPl_Doctor_Record.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabPl_Doctor_Record.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPl_Doctor_Record.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPl_Doctor_Record.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Bottom) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabPl_Doctor_Record.Style.GradientAngle = 90
        Me.TabPl_Doctor_Record.TabIndex = 24
        Me.TabPl_Doctor_Record.TabItem = Me.sTabi_Doctor_Record
        '
        'sTabi_Doctor_Record
        '
        Me.sTabi_Doctor_Record.AttachedControl = Me.TabPl_Doctor_Record
        Me.sTabi_Doctor_Record.Name = "sTabi_Doctor_Record"
        Me.sTabi_Doctor_Record.Text = "의사지시기록"
        '
        'TabPl_NurseRecord
        '
        Me.TabPl_NurseRecord.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPl_NurseRecord.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPl_NurseRecord.Location = New System.Drawing.Point(0, 25)
        Me.TabPl_NurseRecord.Name = "TabPl_NurseRecord"
        Me.TabPl_NurseRecord.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPl_NurseRecord.Size = New System.Drawing.Size(501, 378)
        Me.TabPl_NurseRecord.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabPl_NurseRecord.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabPl_NurseRecord.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPl_NurseRecord.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPl_NurseRecord.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Bottom) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabPl_NurseRecord.Style.GradientAngle = 90
        Me.TabPl_NurseRecord.TabIndex = 28
        Me.TabPl_NurseRecord.TabItem = Me.sTabi_Nurse_Record
        '
        'sTabi_Nurse_Record
        '
        Me.sTabi_Nurse_Record.AttachedControl = Me.TabPl_NurseRecord
        Me.sTabi_Nurse_Record.Name = "sTabi_Nurse_Record"
        Me.sTabi_Nurse_Record.Text = "간호기록"
        '
        'TabPl_IOSheet
        '
        Me.TabPl_IOSheet.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPl_IOSheet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPl_IOSheet.Location = New System.Drawing.Point(0, 25)
        Me.TabPl_IOSheet.Name = "TabPl_IOSheet"
        Me.TabPl_IOSheet.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPl_IOSheet.Size = New System.Drawing.Size(501, 378)
        Me.TabPl_IOSheet.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabPl_IOSheet.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabPl_IOSheet.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPl_IOSheet.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPl_IOSheet.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Bottom) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabPl_IOSheet.Style.GradientAngle = 90
        Me.TabPl_IOSheet.TabIndex = 72
        Me.TabPl_IOSheet.TabItem = Me.sTabi_IOSheet
        '
        'sTabi_IOSheet
        '
        Me.sTabi_IOSheet.AttachedControl = Me.TabPl_IOSheet
        Me.sTabi_IOSheet.Name = "sTabi_IOSheet"
        Me.sTabi_IOSheet.Text = "I/O Sheet"
        '
        'TabPl_TPR
        '
        Me.TabPl_TPR.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPl_TPR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPl_TPR.Location = New System.Drawing.Point(0, 25)
        Me.TabPl_TPR.Name = "TabPl_TPR"
        Me.TabPl_TPR.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPl_TPR.Size = New System.Drawing.Size(501, 378)
        Me.TabPl_TPR.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabPl_TPR.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabPl_TPR.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPl_TPR.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPl_TPR.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Bottom) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabPl_TPR.Style.GradientAngle = 90
        Me.TabPl_TPR.TabIndex = 47
        Me.TabPl_TPR.TabItem = Me.sTabi_TPRvb
        '
        'sTabi_TPRvb
        '
        Me.sTabi_TPRvb.AttachedControl = Me.TabPl_TPR
        Me.sTabi_TPRvb.Name = "sTabi_TPRvb"
        Me.sTabi_TPRvb.Text = "임상관찰"
        '
        'pnl_Sunap
        '
        Me.pnl_Sunap.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnl_Sunap.Location = New System.Drawing.Point(0, 739)
        Me.pnl_Sunap.Name = "pnl_Sunap"
        Me.pnl_Sunap.Size = New System.Drawing.Size(501, 44)
        Me.pnl_Sunap.TabIndex = 209
        '
        'Splitter5
        '
        Me.Splitter5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter5.Location = New System.Drawing.Point(501, 336)
        Me.Splitter5.Name = "Splitter5"
        Me.Splitter5.Size = New System.Drawing.Size(2, 447)
        Me.Splitter5.TabIndex = 208
        Me.Splitter5.TabStop = False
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
        Me.sTab_DoctorRecords.Controls.Add(Me.SuperTabControlPanel12)
        Me.sTab_DoctorRecords.Controls.Add(Me.TabControlPanel12)
        Me.sTab_DoctorRecords.Controls.Add(Me.SuperTabControlPanel14)
        Me.sTab_DoctorRecords.Dock = System.Windows.Forms.DockStyle.Right
        Me.sTab_DoctorRecords.Location = New System.Drawing.Point(503, 336)
        Me.sTab_DoctorRecords.Name = "sTab_DoctorRecords"
        Me.sTab_DoctorRecords.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sTab_DoctorRecords.SelectedTabIndex = 0
        Me.sTab_DoctorRecords.Size = New System.Drawing.Size(360, 447)
        Me.sTab_DoctorRecords.Style = DevComponents.DotNetBar.eTabStripStyle.VS2005Document
        Me.sTab_DoctorRecords.TabIndex = 207
        Me.sTab_DoctorRecords.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.MultilineWithNavigationBox
        Me.sTab_DoctorRecords.Tabs.Add(Me.TabItem8)
        Me.sTab_DoctorRecords.Tabs.Add(Me.TabItem11)
        Me.sTab_DoctorRecords.Tabs.Add(Me.stabi_opHistory1)
        Me.sTab_DoctorRecords.Text = "TabControl1"
        '
        'SuperTabControlPanel12
        '
        Me.SuperTabControlPanel12.DisabledBackColor = System.Drawing.Color.Empty
        Me.SuperTabControlPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel12.Location = New System.Drawing.Point(0, 25)
        Me.SuperTabControlPanel12.Name = "SuperTabControlPanel12"
        Me.SuperTabControlPanel12.Padding = New System.Windows.Forms.Padding(1)
        Me.SuperTabControlPanel12.Size = New System.Drawing.Size(360, 422)
        Me.SuperTabControlPanel12.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.SuperTabControlPanel12.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.SuperTabControlPanel12.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.SuperTabControlPanel12.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.SuperTabControlPanel12.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Bottom) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.SuperTabControlPanel12.Style.GradientAngle = 90
        Me.SuperTabControlPanel12.TabIndex = 5
        Me.SuperTabControlPanel12.TabItem = Me.TabItem8
        '
        'TabItem8
        '
        Me.TabItem8.AttachedControl = Me.SuperTabControlPanel12
        Me.TabItem8.Name = "TabItem8"
        Me.TabItem8.Text = "경과 기록"
        '
        'TabControlPanel12
        '
        Me.TabControlPanel12.Controls.Add(Me.uOpHistory1)
        Me.TabControlPanel12.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel12.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel12.Name = "TabControlPanel12"
        Me.TabControlPanel12.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel12.Size = New System.Drawing.Size(360, 422)
        Me.TabControlPanel12.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel12.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel12.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel12.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel12.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Bottom) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel12.Style.GradientAngle = 90
        Me.TabControlPanel12.TabIndex = 13
        Me.TabControlPanel12.TabItem = Me.stabi_opHistory1
        '
        'uOpHistory1
        '
        Me.uOpHistory1.Column1Width = 155
        Me.uOpHistory1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uOpHistory1.Kind_ProgressNote = CType(5, pelnodexControls.userProgressNote.Kind)
        Me.uOpHistory1.Location = New System.Drawing.Point(1, 1)
        Me.uOpHistory1.Name = "uOpHistory1"
        Me.uOpHistory1.Size = New System.Drawing.Size(358, 420)
        Me.uOpHistory1.TabIndex = 3
        '
        'stabi_opHistory1
        '
        Me.stabi_opHistory1.AttachedControl = Me.TabControlPanel12
        Me.stabi_opHistory1.Name = "stabi_opHistory1"
        Me.stabi_opHistory1.Text = "검안실경과기록"
        '
        'SuperTabControlPanel14
        '
        Me.SuperTabControlPanel14.DisabledBackColor = System.Drawing.Color.Empty
        Me.SuperTabControlPanel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel14.Location = New System.Drawing.Point(0, 25)
        Me.SuperTabControlPanel14.Name = "SuperTabControlPanel14"
        Me.SuperTabControlPanel14.Padding = New System.Windows.Forms.Padding(1)
        Me.SuperTabControlPanel14.Size = New System.Drawing.Size(360, 422)
        Me.SuperTabControlPanel14.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.SuperTabControlPanel14.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.SuperTabControlPanel14.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.SuperTabControlPanel14.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.SuperTabControlPanel14.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Bottom) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.SuperTabControlPanel14.Style.GradientAngle = 90
        Me.SuperTabControlPanel14.TabIndex = 9
        Me.SuperTabControlPanel14.TabItem = Me.TabItem11
        '
        'TabItem11
        '
        Me.TabItem11.AttachedControl = Me.SuperTabControlPanel14
        Me.TabItem11.Name = "TabItem11"
        Me.TabItem11.Text = "의사 지시기록"
        '
        'Splitter3
        '
        Me.Splitter3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter3.Location = New System.Drawing.Point(0, 334)
        Me.Splitter3.Name = "Splitter3"
        Me.Splitter3.Size = New System.Drawing.Size(863, 2)
        Me.Splitter3.TabIndex = 121
        Me.Splitter3.TabStop = False
        '
        'pnl_Top
        '
        Me.pnl_Top.Controls.Add(Me.pnl_Jd)
        Me.pnl_Top.Controls.Add(Me.Splitter2)
        Me.pnl_Top.Controls.Add(Me.pnl_topright)
        Me.pnl_Top.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnl_Top.Location = New System.Drawing.Point(0, 0)
        Me.pnl_Top.Name = "pnl_Top"
        Me.pnl_Top.Size = New System.Drawing.Size(863, 334)
        Me.pnl_Top.TabIndex = 120
        '
        'pnl_Jd
        '
        Me.pnl_Jd.Controls.Add(Me.LegacyFontContextJs)
        Me.pnl_Jd.Controls.Add(Me.LegacyFontContextSpecial)
        Me.pnl_Jd.Controls.Add(Me.LegacyFontContextCc)
        Me.pnl_Jd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl_Jd.Location = New System.Drawing.Point(0, 0)
        Me.pnl_Jd.Name = "pnl_Jd"
        Me.pnl_Jd.Size = New System.Drawing.Size(433, 334)
        Me.pnl_Jd.TabIndex = 2
        '
        'LegacyFontContextJs
        '
        Me.LegacyFontContextJs.BackColor = System.Drawing.Color.Sienna
        Me.LegacyFontContextJs.Location = New System.Drawing.Point(69, 161)
        Me.LegacyFontContextJs.Name = "LegacyFontContextJs"
        Me.LegacyFontContextJs.RichTextBox = Me.txt_Jungsang
        Me.LegacyFontContextJs.Size = New System.Drawing.Size(148, 32)
        Me.LegacyFontContextJs.TabIndex = 99
        Me.LegacyFontContextJs.Visible = False
        '
        'LegacyFontContextSpecial
        '
        Me.LegacyFontContextSpecial.BackColor = System.Drawing.Color.Pink
        Me.LegacyFontContextSpecial.Location = New System.Drawing.Point(69, 116)
        Me.LegacyFontContextSpecial.Name = "LegacyFontContextSpecial"
        Me.LegacyFontContextSpecial.RichTextBox = Me.txt_Special
        Me.LegacyFontContextSpecial.Size = New System.Drawing.Size(148, 32)
        Me.LegacyFontContextSpecial.TabIndex = 98
        Me.LegacyFontContextSpecial.Visible = False
        '
        'txt_Special
        '
        Me.txt_Special.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_Special.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_Special.Location = New System.Drawing.Point(1, 1)
        Me.txt_Special.Name = "txt_Special"
        Me.txt_Special.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txt_Special.Size = New System.Drawing.Size(204, 121)
        Me.txt_Special.TabIndex = 94
        Me.txt_Special.Text = ""
        '
        'LegacyFontContextCc
        '
        Me.LegacyFontContextCc.BackColor = System.Drawing.Color.Pink
        Me.LegacyFontContextCc.Location = New System.Drawing.Point(69, 81)
        Me.LegacyFontContextCc.Name = "LegacyFontContextCc"
        Me.LegacyFontContextCc.RichTextBox = Me.txt_FirstCC
        Me.LegacyFontContextCc.Size = New System.Drawing.Size(148, 28)
        Me.LegacyFontContextCc.TabIndex = 97
        Me.LegacyFontContextCc.Visible = False
        '
        'txt_FirstCC
        '
        Me.txt_FirstCC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_FirstCC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_FirstCC.Location = New System.Drawing.Point(1, 1)
        Me.txt_FirstCC.Name = "txt_FirstCC"
        Me.txt_FirstCC.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txt_FirstCC.Size = New System.Drawing.Size(218, 121)
        Me.txt_FirstCC.TabIndex = 95
        Me.txt_FirstCC.Text = ""
        '
        'Splitter2
        '
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter2.Location = New System.Drawing.Point(433, 0)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(2, 334)
        Me.Splitter2.TabIndex = 1
        Me.Splitter2.TabStop = False
        '
        'pnl_topright
        '
        Me.pnl_topright.Controls.Add(Me.sTab_sp)
        Me.pnl_topright.Controls.Add(Me.Splitter6)
        Me.pnl_topright.Controls.Add(Me.sTab_Jn)
        Me.pnl_topright.Controls.Add(Me.FlowLayoutPanel2)
        Me.pnl_topright.Controls.Add(Me.Splitter4)
        Me.pnl_topright.Controls.Add(Me.pnl_Sk)
        Me.pnl_topright.Controls.Add(Me.Panel3)
        Me.pnl_topright.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnl_topright.Location = New System.Drawing.Point(435, 0)
        Me.pnl_topright.Name = "pnl_topright"
        Me.pnl_topright.Size = New System.Drawing.Size(428, 334)
        Me.pnl_topright.TabIndex = 0
        '
        'sTab_sp
        '
        Me.sTab_sp.BackColor = System.Drawing.Color.Transparent
        Me.sTab_sp.CanReorderTabs = True
        Me.sTab_sp.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.sTab_sp.ColorScheme.TabBackground2 = System.Drawing.Color.Transparent
        Me.sTab_sp.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.sTab_sp.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.sTab_sp.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.sTab_sp.Controls.Add(Me.TabControlPanel3)
        Me.sTab_sp.Controls.Add(Me.TabControlPanel10)
        Me.sTab_sp.Controls.Add(Me.TabPl_Food)
        Me.sTab_sp.Controls.Add(Me.TabControlPanel4)
        Me.sTab_sp.Controls.Add(Me.TabControlPanel5)
        Me.sTab_sp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sTab_sp.Location = New System.Drawing.Point(222, 0)
        Me.sTab_sp.Name = "sTab_sp"
        Me.sTab_sp.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sTab_sp.SelectedTabIndex = 0
        Me.sTab_sp.Size = New System.Drawing.Size(206, 148)
        Me.sTab_sp.Style = DevComponents.DotNetBar.eTabStripStyle.VS2005Document
        Me.sTab_sp.TabIndex = 209
        Me.sTab_sp.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.sTab_sp.Tabs.Add(Me.tabi_Tki)
        Me.sTab_sp.Tabs.Add(Me.tabi_joje)
        Me.sTab_sp.Tabs.Add(Me.tabi_Food)
        Me.sTab_sp.Tabs.Add(Me.tabi_Chamgo)
        Me.sTab_sp.Tabs.Add(Me.TabItem15)
        Me.sTab_sp.Text = "TabControl1"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.txt_Special)
        Me.TabControlPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(206, 123)
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Bottom) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 1
        Me.TabControlPanel3.TabItem = Me.tabi_Tki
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
        Me.TabControlPanel10.Size = New System.Drawing.Size(206, 123)
        Me.TabControlPanel10.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel10.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel10.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.TabControlPanel10.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Bottom) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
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
        Me.TabPl_Food.Size = New System.Drawing.Size(206, 123)
        Me.TabPl_Food.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabPl_Food.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabPl_Food.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPl_Food.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPl_Food.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Bottom) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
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
        Me.TabControlPanel4.Size = New System.Drawing.Size(206, 123)
        Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.TabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Bottom) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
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
        Me.TabControlPanel5.Size = New System.Drawing.Size(206, 123)
        Me.TabControlPanel5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel5.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Bottom) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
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
        Me.txt_Joje.Size = New System.Drawing.Size(204, 121)
        Me.txt_Joje.TabIndex = 95
        Me.txt_Joje.Text = ""
        '
        'tabi_joje
        '
        Me.tabi_joje.AttachedControl = Me.TabControlPanel5
        Me.tabi_joje.Name = "tabi_joje"
        Me.tabi_joje.Text = "조제"
        '
        'Splitter6
        '
        Me.Splitter6.Location = New System.Drawing.Point(220, 0)
        Me.Splitter6.Name = "Splitter6"
        Me.Splitter6.Size = New System.Drawing.Size(2, 148)
        Me.Splitter6.TabIndex = 208
        Me.Splitter6.TabStop = False
        '
        'sTab_Jn
        '
        Me.sTab_Jn.BackColor = System.Drawing.Color.Transparent
        Me.sTab_Jn.CanReorderTabs = False
        Me.sTab_Jn.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.sTab_Jn.ColorScheme.TabBackground2 = System.Drawing.Color.Transparent
        Me.sTab_Jn.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.sTab_Jn.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.sTab_Jn.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.sTab_Jn.Controls.Add(Me.TabControlPanel8)
        Me.sTab_Jn.Controls.Add(Me.TabControlPanel6)
        Me.sTab_Jn.Controls.Add(Me.TabControlPanel9)
        Me.sTab_Jn.Controls.Add(Me.TabControlPanel7)
        Me.sTab_Jn.Dock = System.Windows.Forms.DockStyle.Left
        Me.sTab_Jn.Location = New System.Drawing.Point(0, 0)
        Me.sTab_Jn.Name = "sTab_Jn"
        Me.sTab_Jn.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sTab_Jn.SelectedTabIndex = 0
        Me.sTab_Jn.Size = New System.Drawing.Size(220, 148)
        Me.sTab_Jn.Style = DevComponents.DotNetBar.eTabStripStyle.VS2005Document
        Me.sTab_Jn.TabIndex = 207
        Me.sTab_Jn.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.MultilineWithNavigationBox
        Me.sTab_Jn.Tabs.Add(Me.tabi_Jujung)
        Me.sTab_Jn.Tabs.Add(Me.tabi_Dayjung)
        Me.sTab_Jn.Tabs.Add(Me.tabi_Jindan)
        Me.sTab_Jn.Tabs.Add(Me.tabi_Ward)
        Me.sTab_Jn.Text = "TabControl1"
        '
        'TabControlPanel6
        '
        Me.TabControlPanel6.Controls.Add(Me.txt_FirstCC)
        Me.TabControlPanel6.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel6.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel6.Name = "TabControlPanel6"
        Me.TabControlPanel6.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel6.Size = New System.Drawing.Size(220, 123)
        Me.TabControlPanel6.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel6.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel6.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel6.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Bottom) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel6.Style.GradientAngle = 90
        Me.TabControlPanel6.TabIndex = 1
        Me.TabControlPanel6.TabItem = Me.tabi_Jujung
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
        Me.TabControlPanel8.Controls.Add(Me.txt_Jungsang1)
        Me.TabControlPanel8.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel8.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel8.Name = "TabControlPanel8"
        Me.TabControlPanel8.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel8.Size = New System.Drawing.Size(220, 123)
        Me.TabControlPanel8.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel8.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel8.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel8.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Bottom) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel8.Style.GradientAngle = 90
        Me.TabControlPanel8.TabIndex = 5
        Me.TabControlPanel8.TabItem = Me.tabi_Dayjung
        '
        'txt_Jungsang1
        '
        Me.txt_Jungsang1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_Jungsang1.Location = New System.Drawing.Point(1, 51)
        Me.txt_Jungsang1.Name = "txt_Jungsang1"
        Me.txt_Jungsang1.ReadOnly = True
        Me.txt_Jungsang1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txt_Jungsang1.Size = New System.Drawing.Size(80, 71)
        Me.txt_Jungsang1.TabIndex = 95
        Me.txt_Jungsang1.Text = ""
        '
        'tabi_Dayjung
        '
        Me.tabi_Dayjung.AttachedControl = Me.TabControlPanel8
        Me.tabi_Dayjung.Name = "tabi_Dayjung"
        Me.tabi_Dayjung.Text = "당일증상"
        '
        'TabControlPanel9
        '
        Me.TabControlPanel9.Controls.Add(Me.txt_Pod)
        Me.TabControlPanel9.Controls.Add(Me.txt_Diagnosis)
        Me.TabControlPanel9.Controls.Add(Me.txt_Opymd)
        Me.TabControlPanel9.Controls.Add(Me.LabelX3)
        Me.TabControlPanel9.Controls.Add(Me.txt_Operation)
        Me.TabControlPanel9.Controls.Add(Me.LabelX1)
        Me.TabControlPanel9.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel9.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel9.Name = "TabControlPanel9"
        Me.TabControlPanel9.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel9.Size = New System.Drawing.Size(220, 123)
        Me.TabControlPanel9.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel9.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel9.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel9.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel9.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Bottom) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel9.Style.GradientAngle = 90
        Me.TabControlPanel9.TabIndex = 9
        Me.TabControlPanel9.TabItem = Me.tabi_Jindan
        '
        'txt_Pod
        '
        Me.txt_Pod.BackColor = System.Drawing.Color.White
        Me.txt_Pod.Border.Class = "TextBoxBorder"
        Me.txt_Pod.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Pod.Location = New System.Drawing.Point(80, 27)
        Me.txt_Pod.Name = "txt_Pod"
        Me.txt_Pod.PreventEnterBeep = True
        Me.txt_Pod.ReadOnly = True
        Me.txt_Pod.Size = New System.Drawing.Size(70, 21)
        Me.txt_Pod.TabIndex = 90
        '
        'txt_Diagnosis
        '
        Me.txt_Diagnosis.BackColor = System.Drawing.Color.White
        Me.txt_Diagnosis.Border.Class = "TextBoxBorder"
        Me.txt_Diagnosis.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Diagnosis.Location = New System.Drawing.Point(9, 51)
        Me.txt_Diagnosis.Multiline = True
        Me.txt_Diagnosis.Name = "txt_Diagnosis"
        Me.txt_Diagnosis.PreventEnterBeep = True
        Me.txt_Diagnosis.ReadOnly = True
        Me.txt_Diagnosis.Size = New System.Drawing.Size(204, 33)
        Me.txt_Diagnosis.TabIndex = 86
        '
        'txt_Opymd
        '
        Me.txt_Opymd.BackColor = System.Drawing.Color.White
        Me.txt_Opymd.Border.Class = "TextBoxBorder"
        Me.txt_Opymd.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Opymd.Location = New System.Drawing.Point(80, 3)
        Me.txt_Opymd.Name = "txt_Opymd"
        Me.txt_Opymd.PreventEnterBeep = True
        Me.txt_Opymd.ReadOnly = True
        Me.txt_Opymd.Size = New System.Drawing.Size(107, 21)
        Me.txt_Opymd.TabIndex = 91
        '
        'LabelX3
        '
        Me.LabelX3.AutoSize = True
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.FontBold = True
        Me.LabelX3.ForeColor = System.Drawing.Color.Black
        Me.LabelX3.Location = New System.Drawing.Point(40, 29)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(34, 16)
        Me.LabelX3.SymbolSize = 10.0!
        Me.LabelX3.TabIndex = 89
        Me.LabelX3.Text = "POD"
        '
        'txt_Operation
        '
        Me.txt_Operation.BackColor = System.Drawing.Color.White
        Me.txt_Operation.Border.Class = "TextBoxBorder"
        Me.txt_Operation.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Operation.Location = New System.Drawing.Point(9, 87)
        Me.txt_Operation.Multiline = True
        Me.txt_Operation.Name = "txt_Operation"
        Me.txt_Operation.PreventEnterBeep = True
        Me.txt_Operation.ReadOnly = True
        Me.txt_Operation.Size = New System.Drawing.Size(204, 35)
        Me.txt_Operation.TabIndex = 87
        '
        'LabelX1
        '
        Me.LabelX1.AutoSize = True
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.FontBold = True
        Me.LabelX1.ForeColor = System.Drawing.Color.Black
        Me.LabelX1.Location = New System.Drawing.Point(18, 6)
    End Sub

End Class
