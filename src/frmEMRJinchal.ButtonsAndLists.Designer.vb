Imports DevComponents.DotNetBar

Partial Class frmEMRJinchal
    Inherits DevComponents.DotNetBar.OfficeForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEMRJinchal))
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(56, 18)
        Me.LabelX1.SymbolSize = 10.0!
        Me.LabelX1.TabIndex = 88
        Me.LabelX1.Text = "수술일자"
        Me.tabi_Jindan.AttachedControl = Me.TabControlPanel9
        Me.tabi_Jindan.Name = "tabi_Jindan"
        Me.tabi_Jindan.Text = "진단"
        Me.TabControlPanel7.Controls.Add(Me.txt_WardMemo)
        Me.TabControlPanel7.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel7.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel7.Name = "TabControlPanel7"
        Me.TabControlPanel7.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel7.Size = New System.Drawing.Size(220, 123)
        Me.TabControlPanel7.Style.BackColor1.Color = System.Drawing.Color.FromArgb(253, 253, 254)
        Me.TabControlPanel7.Style.BackColor2.Color = System.Drawing.Color.FromArgb(157, 188, 227)
        Me.TabControlPanel7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel7.Style.BorderColor.Color = System.Drawing.Color.FromArgb(146, 165, 199)
        Me.TabControlPanel7.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel7.Style.GradientAngle = 90
        Me.TabControlPanel7.TabIndex = 13
        Me.TabControlPanel7.TabItem = Me.tabi_Ward
        Me.txt_WardMemo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_WardMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_WardMemo.Location = New System.Drawing.Point(1, 1)
        Me.txt_WardMemo.Name = "txt_WardMemo"
        Me.txt_WardMemo.ReadOnly = True
        Me.txt_WardMemo.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txt_WardMemo.Size = New System.Drawing.Size(218, 121)
        Me.txt_WardMemo.TabIndex = 95
        Me.txt_WardMemo.Text = ""
        Me.tabi_Ward.AttachedControl = Me.TabControlPanel7
        Me.tabi_Ward.Name = "tabi_Ward"
        Me.tabi_Ward.Text = "병동"
        Me.FlowLayoutPanel2.Controls.Add(Me.btn_Viewer)
        Me.FlowLayoutPanel2.Controls.Add(Me.btn_ddnonftf)
        Me.FlowLayoutPanel2.Controls.Add(Me.btn_Gumsa)
        Me.FlowLayoutPanel2.Controls.Add(Me.btn_Xray)
        Me.FlowLayoutPanel2.Controls.Add(Me.btn_Pandok)
        Me.FlowLayoutPanel2.Controls.Add(Me.btn_bloodIn)
        Me.FlowLayoutPanel2.Controls.Add(Me.btn_Capture)
        Me.FlowLayoutPanel2.Controls.Add(Me.btn_Chart)
        Me.FlowLayoutPanel2.Controls.Add(Me.btnSelf)
        Me.FlowLayoutPanel2.Controls.Add(Me.btn_Consult)
        Me.FlowLayoutPanel2.Controls.Add(Me.btn_Field)
        Me.FlowLayoutPanel2.Controls.Add(Me.btnFirstChart)
        Me.FlowLayoutPanel2.Controls.Add(Me.btnPacs)
        Me.FlowLayoutPanel2.Controls.Add(Me.btnSusulYeyak)
        Me.FlowLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(0, 148)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(428, 31)
        Me.FlowLayoutPanel2.TabIndex = 206
        Me.FlowLayoutPanel2.WrapContents = False
        Me.btn_Viewer.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_Viewer.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_Viewer.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btn_Viewer.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_Viewer.Location = New System.Drawing.Point(1, 2)
        Me.btn_Viewer.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btn_Viewer.Name = "btn_Viewer"
        Me.btn_Viewer.Size = New System.Drawing.Size(41, 27)
        Me.btn_Viewer.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_Viewer.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn열람관리})
        Me.btn_Viewer.TabIndex = 0
        Me.btn_Viewer.Text = "EMR" & vbCrLf & "뷰어"
        Me.btn열람관리.GlobalItem = False
        Me.btn열람관리.Name = "btn열람관리"
        Me.btn열람관리.Text = "열람관리"
        Me.btn_ddnonftf.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_ddnonftf.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btn_ddnonftf.Location = New System.Drawing.Point(43, 2)
        Me.btn_ddnonftf.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btn_ddnonftf.Name = "btn_ddnonftf"
        Me.btn_ddnonftf.Size = New System.Drawing.Size(41, 27)
        Me.btn_ddnonftf.SymbolSize = 15.0!
        Me.btn_ddnonftf.TabIndex = 273
        Me.btn_ddnonftf.Text = "화상진료"
        Me.btn_Gumsa.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_Gumsa.Location = New System.Drawing.Point(85, 2)
        Me.btn_Gumsa.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btn_Gumsa.Name = "btn_Gumsa"
        Me.btn_Gumsa.Size = New System.Drawing.Size(29, 27)
        Me.btn_Gumsa.TabIndex = 261
        Me.btn_Gumsa.Text = "검사"
        Me.btn_Gumsa.TextColor = System.Drawing.Color.White
        Me.btn_Xray.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_Xray.Location = New System.Drawing.Point(115, 2)
        Me.btn_Xray.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btn_Xray.Name = "btn_Xray"
        Me.btn_Xray.Size = New System.Drawing.Size(29, 27)
        Me.btn_Xray.TabIndex = 262
        Me.btn_Xray.Text = "방사"
        Me.btn_Xray.TextColor = System.Drawing.Color.White
        Me.btn_Pandok.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_Pandok.Location = New System.Drawing.Point(145, 2)
        Me.btn_Pandok.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btn_Pandok.Name = "btn_Pandok"
        Me.btn_Pandok.Size = New System.Drawing.Size(29, 27)
        Me.btn_Pandok.TabIndex = 263
        Me.btn_Pandok.Text = "판독"
        Me.btn_Pandok.TextColor = System.Drawing.Color.White
        Me.btn_bloodIn.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_bloodIn.Location = New System.Drawing.Point(175, 2)
        Me.btn_bloodIn.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btn_bloodIn.Name = "btn_bloodIn"
        Me.btn_bloodIn.Size = New System.Drawing.Size(29, 27)
        Me.btn_bloodIn.TabIndex = 264
        Me.btn_bloodIn.Text = "수혈"
        Me.btn_bloodIn.TextColor = System.Drawing.Color.White
        Me.btn_Capture.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_Capture.Location = New System.Drawing.Point(205, 2)
        Me.btn_Capture.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btn_Capture.Name = "btn_Capture"
        Me.btn_Capture.Size = New System.Drawing.Size(29, 27)
        Me.btn_Capture.TabIndex = 265
        Me.btn_Capture.Text = "캡쳐"
        Me.btn_Capture.TextColor = System.Drawing.Color.White
        Me.btn_Chart.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_Chart.Location = New System.Drawing.Point(235, 2)
        Me.btn_Chart.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btn_Chart.Name = "btn_Chart"
        Me.btn_Chart.Size = New System.Drawing.Size(29, 27)
        Me.btn_Chart.TabIndex = 266
        Me.btn_Chart.Text = "차트"
        Me.btn_Chart.TextColor = System.Drawing.Color.White
        Me.btnSelf.Location = New System.Drawing.Point(265, 2)
        Me.btnSelf.LookAndFeel.SkinName = "Blueprint"
        Me.btnSelf.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnSelf.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btnSelf.Name = "btnSelf"
        Me.btnSelf.Size = New System.Drawing.Size(42, 27)
        Me.btnSelf.TabIndex = 0
        Me.btnSelf.Text = "지참약"
        Me.btn_Consult.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_Consult.Location = New System.Drawing.Point(308, 2)
        Me.btn_Consult.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btn_Consult.Name = "btn_Consult"
        Me.btn_Consult.Size = New System.Drawing.Size(34, 27)
        Me.btn_Consult.TabIndex = 266
        Me.btn_Consult.Text = "Consult"
        Me.btn_Consult.TextColor = System.Drawing.Color.White
        Me.btn_Field.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_Field.Location = New System.Drawing.Point(343, 2)
        Me.btn_Field.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btn_Field.Name = "btn_Field"
        Me.btn_Field.Size = New System.Drawing.Size(34, 27)
        Me.btn_Field.TabIndex = 269
        Me.btn_Field.Text = "서식관리"
        Me.btn_Field.TextColor = System.Drawing.Color.White
        Me.btnFirstChart.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnFirstChart.Location = New System.Drawing.Point(378, 2)
        Me.btnFirstChart.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btnFirstChart.Name = "btnFirstChart"
        Me.btnFirstChart.Size = New System.Drawing.Size(33, 27)
        Me.btnFirstChart.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btnFirstChart.TabIndex = 270
        Me.btnFirstChart.Text = "초진차트"
        Me.btnFirstChart.TextColor = System.Drawing.Color.White
        Me.btnPacs.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPacs.Location = New System.Drawing.Point(412, 2)
        Me.btnPacs.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btnPacs.Name = "btnPacs"
        Me.btnPacs.Size = New System.Drawing.Size(34, 27)
        Me.btnPacs.TabIndex = 271
        Me.btnPacs.Text = "Pacs" & vbCrLf
        Me.btnPacs.TextColor = System.Drawing.Color.White
        Me.btnSusulYeyak.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSusulYeyak.Location = New System.Drawing.Point(447, 2)
        Me.btnSusulYeyak.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btnSusulYeyak.Name = "btnSusulYeyak"
        Me.btnSusulYeyak.Size = New System.Drawing.Size(34, 27)
        Me.btnSusulYeyak.TabIndex = 272
        Me.btnSusulYeyak.Text = "수술예약"
        Me.btnSusulYeyak.TextColor = System.Drawing.Color.White
        Me.Splitter4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter4.Location = New System.Drawing.Point(0, 179)
        Me.Splitter4.Name = "Splitter4"
        Me.Splitter4.Size = New System.Drawing.Size(428, 2)
        Me.Splitter4.TabIndex = 11
        Me.Splitter4.TabStop = False
        Me.pnl_Sk.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnl_Sk.Location = New System.Drawing.Point(0, 181)
        Me.pnl_Sk.Name = "pnl_Sk"
        Me.pnl_Sk.Size = New System.Drawing.Size(428, 132)
        Me.pnl_Sk.TabIndex = 2
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.btnChildGrowthGraph)
        Me.Panel3.Controls.Add(Me.btn출생신고)
        Me.Panel3.Controls.Add(Me.btnCommonForm)
        Me.Panel3.Controls.Add(Me.chkPulv)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 313)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(428, 21)
        Me.Panel3.TabIndex = 10
        Me.btnChildGrowthGraph.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnChildGrowthGraph.BackColor = System.Drawing.Color.SlateGray
        Me.btnChildGrowthGraph.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnChildGrowthGraph.Location = New System.Drawing.Point(148, 1)
        Me.btnChildGrowthGraph.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btnChildGrowthGraph.Name = "btnChildGrowthGraph"
        Me.btnChildGrowthGraph.Size = New System.Drawing.Size(95, 17)
        Me.btnChildGrowthGraph.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnChildGrowthGraph.TabIndex = 7
        Me.btnChildGrowthGraph.Text = "소아성장그래프"
        Me.btnChildGrowthGraph.TextColor = System.Drawing.Color.White
        Me.btnChildGrowthGraph.Visible = False
        Me.btn출생신고.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn출생신고.BackColor = System.Drawing.Color.SlateGray
        Me.btn출생신고.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btn출생신고.Location = New System.Drawing.Point(74, 1)
        Me.btn출생신고.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btn출생신고.Name = "btn출생신고"
        Me.btn출생신고.Size = New System.Drawing.Size(72, 17)
        Me.btn출생신고.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn출생신고.TabIndex = 6
        Me.btn출생신고.Text = "출생신고"
        Me.btn출생신고.TextColor = System.Drawing.Color.White
        Me.btn출생신고.Visible = False
        Me.btnCommonForm.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCommonForm.BackColor = System.Drawing.Color.SlateGray
        Me.btnCommonForm.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnCommonForm.Location = New System.Drawing.Point(1, 1)
        Me.btnCommonForm.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btnCommonForm.Name = "btnCommonForm"
        Me.btnCommonForm.Size = New System.Drawing.Size(72, 17)
        Me.btnCommonForm.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCommonForm.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnCommonForm_Main, Me.btnCommonForm_MMSE, Me.btnCommonForm_GDS, Me.btnCommonForm_CDR, Me.btnCommonForm_통증평가기록, Me.btnCommonForm_중증도판정도구})
        Me.btnCommonForm.TabIndex = 5
        Me.btnCommonForm.Text = "공통서식"
        Me.btnCommonForm.TextColor = System.Drawing.Color.White
        Me.btnCommonForm_Main.GlobalItem = False
        Me.btnCommonForm_Main.Name = "btnCommonForm_Main"
        Me.btnCommonForm_Main.Text = "서식메인"
        Me.btnCommonForm_MMSE.GlobalItem = False
        Me.btnCommonForm_MMSE.Name = "btnCommonForm_MMSE"
        Me.btnCommonForm_MMSE.Text = "MMSE"
        Me.btnCommonForm_GDS.GlobalItem = False
        Me.btnCommonForm_GDS.Name = "btnCommonForm_GDS"
        Me.btnCommonForm_GDS.Text = "GDS"
        Me.btnCommonForm_CDR.GlobalItem = False
        Me.btnCommonForm_CDR.Name = "btnCommonForm_CDR"
        Me.btnCommonForm_CDR.Text = "CDR"
        Me.btnCommonForm_통증평가기록.GlobalItem = False
        Me.btnCommonForm_통증평가기록.Name = "btnCommonForm_통증평가기록"
        Me.btnCommonForm_통증평가기록.Text = "통증평가기록지"
        Me.btnCommonForm_중증도판정도구.GlobalItem = False
        Me.btnCommonForm_중증도판정도구.Name = "btnCommonForm_중증도판정도구"
        Me.btnCommonForm_중증도판정도구.Text = "중증도판정도구"
        Me.chkPulv.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkPulv.AutoSize = True
        Me.chkPulv.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPulv.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkPulv.Location = New System.Drawing.Point(335, 1)
        Me.chkPulv.Name = "chkPulv"
        Me.chkPulv.Size = New System.Drawing.Size(89, 18)
        Me.chkPulv.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPulv.TabIndex = 0
        Me.chkPulv.Text = "가루약처방"
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter1.Location = New System.Drawing.Point(863, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(2, 783)
        Me.Splitter1.TabIndex = 119
        Me.Splitter1.TabStop = False
        Me.pnl_Side.Controls.Add(Me.sTab_List)
        Me.pnl_Side.Controls.Add(Me.Splitter7)
        Me.pnl_Side.Controls.Add(Me.pnl_Cal)
        Me.pnl_Side.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnl_Side.Location = New System.Drawing.Point(865, 0)
        Me.pnl_Side.Name = "pnl_Side"
        Me.pnl_Side.Size = New System.Drawing.Size(360, 783)
        Me.pnl_Side.TabIndex = 118
        Me.sTab_List.BackColor = System.Drawing.Color.Transparent
        Me.sTab_List.CanReorderTabs = True
        Me.sTab_List.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.sTab_List.ColorScheme.TabBackground2 = System.Drawing.Color.Transparent
        Me.sTab_List.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(215, 230, 249), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(199, 220, 248), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(179, 208, 245), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(215, 229, 247), 1.0!)})
        Me.sTab_List.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(255, 253, 235), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(255, 236, 168), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(255, 218, 89), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(255, 230, 141), 1.0!)})
        Me.sTab_List.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(253, 253, 254), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(253, 253, 254), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(253, 253, 254), 1.0!)})
        Me.sTab_List.Controls.Add(Me.TabPl_History)
        Me.sTab_List.Controls.Add(Me.TabPl_Symptom)
        Me.sTab_List.Controls.Add(Me.TabPl_CodeMC)
        Me.sTab_List.Controls.Add(Me.TabPl_CodeSk)
        Me.sTab_List.Controls.Add(Me.TabPl_CodeBr)
        Me.sTab_List.Controls.Add(Me.TabPl_YScode)
        Me.sTab_List.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sTab_List.Location = New System.Drawing.Point(0, 195)
        Me.sTab_List.Name = "sTab_List"
        Me.sTab_List.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sTab_List.SelectedTabIndex = 0
        Me.sTab_List.Size = New System.Drawing.Size(360, 588)
        Me.sTab_List.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Document
        Me.sTab_List.TabIndex = 209
        Me.sTab_List.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.MultiLineFit
        Me.sTab_List.Tabs.Add(Me.TabItem3)
        Me.sTab_List.Tabs.Add(Me.TabItem7)
        Me.sTab_List.Tabs.Add(Me.TabItem5)
        Me.sTab_List.Tabs.Add(Me.GeneralTab)
        Me.sTab_List.Tabs.Add(Me.TabItem6)
        Me.sTab_List.Tabs.Add(Me.TabItem4)
        Me.sTab_List.Text = "TabControl1"
        Me.TabPl_History.Controls.Add(Me.setting)
        Me.TabPl_History.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPl_History.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPl_History.Location = New System.Drawing.Point(0, 25)
        Me.TabPl_History.Name = "TabPl_History"
        Me.TabPl_History.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPl_History.Size = New System.Drawing.Size(360, 563)
        Me.TabPl_History.Style.BackColor1.Color = System.Drawing.Color.FromArgb(253, 253, 254)
        Me.TabPl_History.Style.BackColor2.Color = System.Drawing.Color.FromArgb(157, 188, 227)
        Me.TabPl_History.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPl_History.Style.BorderColor.Color = System.Drawing.Color.FromArgb(146, 165, 199)
        Me.TabPl_History.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPl_History.Style.GradientAngle = 90
        Me.TabPl_History.TabIndex = 5
        Me.TabPl_History.TabItem = Me.TabItem3
        Me.setting.BackColor = System.Drawing.Color.White
        Me.setting.Location = New System.Drawing.Point(12, 13)
        Me.setting.Name = "setting"
        Me.setting.SettingKind = JinchalSetting.Setting_Kind.구진료실
        Me.setting.Size = New System.Drawing.Size(326, 850)
        Me.setting.TabIndex = 94
        Me.setting.Visible = False
        Me.TabItem3.AttachedControl = Me.TabPl_History
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "과거력"
        Me.TabPl_Symptom.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPl_Symptom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPl_Symptom.Location = New System.Drawing.Point(0, 25)
        Me.TabPl_Symptom.Name = "TabPl_Symptom"
        Me.TabPl_Symptom.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPl_Symptom.Size = New System.Drawing.Size(360, 563)
        Me.TabPl_Symptom.Style.BackColor1.Color = System.Drawing.Color.FromArgb(253, 253, 254)
        Me.TabPl_Symptom.Style.BackColor2.Color = System.Drawing.Color.FromArgb(157, 188, 227)
        Me.TabPl_Symptom.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPl_Symptom.Style.BorderColor.Color = System.Drawing.Color.FromArgb(146, 165, 199)
        Me.TabPl_Symptom.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPl_Symptom.Style.GradientAngle = 90
        Me.TabPl_Symptom.TabIndex = 32
        Me.TabPl_Symptom.TabItem = Me.TabItem4
        Me.TabItem4.AttachedControl = Me.TabPl_Symptom
        Me.TabItem4.Name = "TabItem4"
        Me.TabItem4.Text = "증상"
        Me.TabPl_CodeMC.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPl_CodeMC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPl_CodeMC.Location = New System.Drawing.Point(0, 25)
        Me.TabPl_CodeMC.Name = "TabPl_CodeMC"
        Me.TabPl_CodeMC.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPl_CodeMC.Size = New System.Drawing.Size(360, 563)
        Me.TabPl_CodeMC.Style.BackColor1.Color = System.Drawing.Color.FromArgb(253, 253, 254)
        Me.TabPl_CodeMC.Style.BackColor2.Color = System.Drawing.Color.FromArgb(157, 188, 227)
        Me.TabPl_CodeMC.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPl_CodeMC.Style.BorderColor.Color = System.Drawing.Color.FromArgb(146, 165, 199)
        Me.TabPl_CodeMC.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPl_CodeMC.Style.GradientAngle = 90
        Me.TabPl_CodeMC.TabIndex = 28
        Me.TabPl_CodeMC.TabItem = Me.TabItem6
        Me.TabItem6.AttachedControl = Me.TabPl_CodeMC
        Me.TabItem6.Name = "TabItem6"
        Me.TabItem6.Text = "묶음별"
        Me.TabPl_CodeSk.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPl_CodeSk.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPl_CodeSk.Location = New System.Drawing.Point(0, 25)
        Me.TabPl_CodeSk.Name = "TabPl_CodeSk"
        Me.TabPl_CodeSk.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPl_CodeSk.Size = New System.Drawing.Size(360, 563)
        Me.TabPl_CodeSk.Style.BackColor1.Color = System.Drawing.Color.FromArgb(253, 253, 254)
        Me.TabPl_CodeSk.Style.BackColor2.Color = System.Drawing.Color.FromArgb(157, 188, 227)
        Me.TabPl_CodeSk.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPl_CodeSk.Style.BorderColor.Color = System.Drawing.Color.FromArgb(146, 165, 199)
        Me.TabPl_CodeSk.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPl_CodeSk.Style.GradientAngle = 90
        Me.TabPl_CodeSk.TabIndex = 24
        Me.TabPl_CodeSk.TabItem = Me.GeneralTab
        Me.GeneralTab.AttachedControl = Me.TabPl_CodeSk
        Me.GeneralTab.Name = "tabi"
        Me.GeneralTab.Text = "상병별"
        Me.TabPl_CodeBr.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPl_CodeBr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPl_CodeBr.Location = New System.Drawing.Point(0, 25)
        Me.TabPl_CodeBr.Name = "TabPl_CodeBr"
        Me.TabPl_CodeBr.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPl_CodeBr.Size = New System.Drawing.Size(360, 563)
        Me.TabPl_CodeBr.Style.BackColor1.Color = System.Drawing.Color.FromArgb(253, 253, 254)
        Me.TabPl_CodeBr.Style.BackColor2.Color = System.Drawing.Color.FromArgb(157, 188, 227)
        Me.TabPl_CodeBr.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPl_CodeBr.Style.BorderColor.Color = System.Drawing.Color.FromArgb(146, 165, 199)
        Me.TabPl_CodeBr.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPl_CodeBr.Style.GradientAngle = 90
        Me.TabPl_CodeBr.TabIndex = 20
        Me.TabPl_CodeBr.TabItem = Me.TabItem5
        Me.TabItem5.AttachedControl = Me.TabPl_CodeBr
        Me.TabItem5.Name = "TabItem5"
        Me.TabItem5.Text = "분류별"
        Me.TabPl_YScode.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPl_YScode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPl_YScode.Location = New System.Drawing.Point(0, 25)
        Me.TabPl_YScode.Name = "TabPl_YScode"
        Me.TabPl_YScode.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPl_YScode.Size = New System.Drawing.Size(360, 563)
        Me.TabPl_YScode.Style.BackColor1.Color = System.Drawing.Color.FromArgb(253, 253, 254)
        Me.TabPl_YScode.Style.BackColor2.Color = System.Drawing.Color.FromArgb(157, 188, 227)
        Me.TabPl_YScode.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPl_YScode.Style.BorderColor.Color = System.Drawing.Color.FromArgb(146, 165, 199)
        Me.TabPl_YScode.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPl_YScode.Style.GradientAngle = 90
        Me.TabPl_YScode.TabIndex = 9
        Me.TabPl_YScode.TabItem = Me.TabItem7
        Me.TabItem7.AttachedControl = Me.TabPl_YScode
        Me.TabItem7.Name = "TabItem7"
        Me.TabItem7.Text = "약수가"
        Me.Splitter7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter7.Location = New System.Drawing.Point(0, 193)
        Me.Splitter7.Name = "Splitter7"
        Me.Splitter7.Size = New System.Drawing.Size(360, 2)
        Me.Splitter7.TabIndex = 208
        Me.Splitter7.TabStop = False
        Me.pnl_Cal.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnl_Cal.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnl_Cal.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnl_Cal.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnl_Cal.Location = New System.Drawing.Point(0, 0)
        Me.pnl_Cal.Name = "pnl_Cal"
        Me.pnl_Cal.Size = New System.Drawing.Size(360, 193)
        Me.pnl_Cal.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnl_Cal.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnl_Cal.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pnl_Cal.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnl_Cal.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnl_Cal.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnl_Cal.Style.GradientAngle = 90
        Me.pnl_Cal.TabIndex = 5
        Me.pnl_Cal.Text = "cal"
        Me.ComboItem28.Text = "6"
        Me.ComboItem29.Text = "7"
        Me.ComboItem30.Text = "8"
        Me.ComboItem31.Text = "9"
        Me.ComboItem32.Text = "10"
        Me.ComboItem33.Text = "11"
        Me.ComboItem34.Text = "12"
        Me.ComboItem35.Text = "13"
        Me.ComboItem36.Text = "14"
        Me.ComboItem19.Text = "6"
        Me.ComboItem20.Text = "7"
        Me.ComboItem21.Text = "8"
        Me.ComboItem22.Text = "9"
        Me.ComboItem23.Text = "10"
        Me.ComboItem24.Text = "11"
        Me.ComboItem25.Text = "12"
        Me.ComboItem26.Text = "13"
        Me.ComboItem27.Text = "14"
        Me.TabItem9.AttachedControl = Me.TabControlPanel4
        Me.TabItem9.BackColor = System.Drawing.Color.DodgerBlue
        Me.TabItem9.Name = "TabItem9"
        Me.TabItem9.Text = "참고"
        Me.TabItem9.TextColor = System.Drawing.Color.White
        Me.TabItem10.AttachedControl = Me.TabControlPanel4
        Me.TabItem10.BackColor = System.Drawing.Color.DodgerBlue
        Me.TabItem10.Name = "TabItem10"
        Me.TabItem10.Text = "참고"
        Me.TabItem10.TextColor = System.Drawing.Color.White
        Me.TabItem12.AttachedControl = Me.TabControlPanel4
        Me.TabItem12.BackColor = System.Drawing.Color.DodgerBlue
        Me.TabItem12.Name = "TabItem12"
        Me.TabItem12.Text = "참고"
        Me.TabItem12.TextColor = System.Drawing.Color.White
        Me.TabItem13.AttachedControl = Me.TabControlPanel4
        Me.TabItem13.BackColor = System.Drawing.Color.DodgerBlue
        Me.TabItem13.Name = "TabItem13"
        Me.TabItem13.Text = "참고"
        Me.TabItem13.TextColor = System.Drawing.Color.White
        Me.TabItem14.AttachedControl = Me.TabControlPanel4
        Me.TabItem14.BackColor = System.Drawing.Color.DodgerBlue
        Me.TabItem14.Name = "TabItem14"
        Me.TabItem14.Text = "참고"
        Me.TabItem14.TextColor = System.Drawing.Color.White
        Me.TabControl1.BackColor = System.Drawing.Color.Transparent
        Me.TabControl1.CanReorderTabs = True
        Me.TabControl1.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl1.ColorScheme.TabBackground2 = System.Drawing.Color.Transparent
        Me.TabControl1.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(173, 208, 240), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(140, 195, 254), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(111, 172, 238), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(147, 188, 225), 1.0!)})
        Me.TabControl1.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(207, 231, 255), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(194, 224, 255), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(141, 195, 255), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(159, 206, 255), 1.0!)})
        Me.TabControl1.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(223, 217, 204), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(252, 170, 91), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(246, 160, 66), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(255, 255, 255), 1.0!)})
        Me.TabControl1.Controls.Add(Me.TabControlPanel11)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = -1
        Me.TabControl1.Size = New System.Drawing.Size(256, 152)
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControlPanel11.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel11.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel11.Name = "TabControlPanel11"
        Me.TabControlPanel11.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel11.Size = New System.Drawing.Size(256, 126)
        Me.TabControlPanel11.Style.BackColor1.Color = System.Drawing.Color.FromArgb(142, 179, 231)
        Me.TabControlPanel11.Style.BackColor2.Color = System.Drawing.Color.FromArgb(223, 237, 254)
        Me.TabControlPanel11.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel11.Style.BorderColor.Color = System.Drawing.Color.FromArgb(59, 97, 156)
        Me.TabControlPanel11.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel11.Style.GradientAngle = 90
        Me.TabControlPanel11.TabIndex = 13
        Me.TabItem16.AttachedControl = Me.TabControlPanel4
        Me.TabItem16.BackColor = System.Drawing.Color.DodgerBlue
        Me.TabItem16.Name = "TabItem16"
        Me.TabItem16.Text = "참고"
        Me.TabItem16.TextColor = System.Drawing.Color.White
        Me.Menu1.BackColor = System.Drawing.Color.White
        Me.Menu1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Menu1.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Menu1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.Menu1.Location = New System.Drawing.Point(0, 79)
        Me.Menu1.Name = "Menu1"
        Me.Menu1.Size = New System.Drawing.Size(39, 783)
        Me.Menu1.TabIndex = 94
        Me.Menu1.Text = "Menu1"
        Me.popTop출력_공통서식.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bBtnGDS), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtnCDR), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn통증평가기록지)})
        Me.popTop출력_공통서식.Manager = Me.BarManager1
        Me.popTop출력_공통서식.Name = "popTop출력_공통서식"
        Me.tsmi2일차의료만성질환.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi3대상자등록, Me.tsmi3포괄평가계획수립, Me.tsmi3점검및평가, Me.tsmi3환자관리, Me.tsmi3교육상담, Me.tsmi3모니터링})
        Me.tsmi2일차의료만성질환.Name = "tsmi2일차의료만성질환"
        Me.tsmi2일차의료만성질환.Size = New System.Drawing.Size(256, 22)
        Me.tsmi2일차의료만성질환.Text = "일차의료만성질환"
        Me.tsmi3대상자등록.Name = "tsmi3대상자등록"
        Me.tsmi3대상자등록.Size = New System.Drawing.Size(175, 22)
        Me.tsmi3대상자등록.Tag = "BZ00000048"
        Me.tsmi3대상자등록.Text = "대상자등록"
        Me.tsmi3포괄평가계획수립.Name = "tsmi3포괄평가계획수립"
        Me.tsmi3포괄평가계획수립.Size = New System.Drawing.Size(175, 22)
        Me.tsmi3포괄평가계획수립.Tag = "BZ00000049"
        Me.tsmi3포괄평가계획수립.Text = "포괄평가/계획수립"
        Me.tsmi3점검및평가.Name = "tsmi3점검및평가"
        Me.tsmi3점검및평가.Size = New System.Drawing.Size(175, 22)
        Me.tsmi3점검및평가.Tag = "BZ00000051"
        Me.tsmi3점검및평가.Text = "점검 및 평가"
        Me.tsmi3환자관리.Name = "tsmi3환자관리"
        Me.tsmi3환자관리.Size = New System.Drawing.Size(175, 22)
        Me.tsmi3환자관리.Tag = "BZ00000053"
        Me.tsmi3환자관리.Text = "환자관리"
        Me.tsmi3교육상담.Name = "tsmi3교육상담"
        Me.tsmi3교육상담.Size = New System.Drawing.Size(175, 22)
        Me.tsmi3교육상담.Tag = "BZ00000052"
        Me.tsmi3교육상담.Text = "교육상담"
        Me.tsmi3모니터링.Name = "tsmi3모니터링"
        Me.tsmi3모니터링.Size = New System.Drawing.Size(175, 22)
        Me.tsmi3모니터링.Tag = "BZ00000050"
        Me.tsmi3모니터링.Text = "모니터링"
        Me.tClickCaller.Kind = pelnodexControls.TClickCaller.TClickKind.Form
        Me.tClickCaller.ParentForm = Me
        Me.txt_Jungsang.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_Jungsang.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_Jungsang.Location = New System.Drawing.Point(1, 1)
        Me.txt_Jungsang.Name = "txt_Jungsang"
        Me.txt_Jungsang.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txt_Jungsang.Size = New System.Drawing.Size(218, 121)
        Me.txt_Jungsang.TabIndex = 96
        Me.txt_Jungsang.Text = ""
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(225, 235, 245)
        Me.ClientSize = New System.Drawing.Size(1264, 862)
        Me.Controls.Add(Me.panelEx1)
        Me.Controls.Add(Me.Menu1)
        Me.Controls.Add(Me.pnl_MainMenu)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        MyBase.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.Menu1
        Me.MinimumSize = New System.Drawing.Size(1280, 900)
        Me.Name = "frmEMRJinchal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "진료실"
        Me.SuperTabControlPanel11.ResumeLayout(False)
        Me.pnl_MainMenu.ResumeLayout(False)
        CType(Me.tab_MainInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_MainInfo.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.TabControlPanel1.PerformLayout()
        CType(Me.txt_tdbTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel4.ResumeLayout(False)
        Me.FlowLayoutPanel4.PerformLayout()
        Me.TabControlPanel2.ResumeLayout(False)
        Me.TabControlPanel2.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.popTop종료, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popTop저장, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popTop영수증, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popTop조회, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popTop출력, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popTop삭제, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelEx1.ResumeLayout(False)
        CType(Me.stab_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stab_Main.ResumeLayout(False)
        Me.TabPl_opHistory.ResumeLayout(False)
        CType(Me.sTab_DoctorRecords, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sTab_DoctorRecords.ResumeLayout(False)
        Me.TabControlPanel12.ResumeLayout(False)
        Me.pnl_Top.ResumeLayout(False)
        Me.pnl_Jd.ResumeLayout(False)
        Me.pnl_topright.ResumeLayout(False)
        CType(Me.sTab_sp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sTab_sp.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        Me.TabControlPanel5.ResumeLayout(False)
        CType(Me.sTab_Jn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sTab_Jn.ResumeLayout(False)
        Me.TabControlPanel6.ResumeLayout(False)
        Me.TabControlPanel8.ResumeLayout(False)
        Me.TabControlPanel9.ResumeLayout(False)
        Me.TabControlPanel9.PerformLayout()
        Me.TabControlPanel7.ResumeLayout(False)
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.pnl_Side.ResumeLayout(False)
        CType(Me.sTab_List, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sTab_List.ResumeLayout(False)
        Me.TabPl_History.ResumeLayout(False)
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        CType(Me.popTop출력_공통서식, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
