Imports DevComponents.Editors
Partial Class frmNewHJinchal
    Inherits DevComponents.DotNetBar.OfficeForm


    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()

        Me.btnTop_호출.Symbol = ChrW(&HF028)
        Me.btnTop_호출.SymbolColor = System.Drawing.Color.RoyalBlue
        Me.btnTop_호출.SymbolSize = 13.0!
        Me.btnTop_호출.TabIndex = 336
        Me.btnTop_호출.TextColor = System.Drawing.Color.Black
        Me.btnTop_호출.Visible = False
        '
        'btnTop_첩약처방
        '
        Me.btnTop_첩약처방.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTop_첩약처방.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.btnTop_첩약처방.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTop_첩약처방.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnTop_첩약처방.Location = New System.Drawing.Point(510, 0)
        Me.btnTop_첩약처방.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btnTop_첩약처방.Name = "btnTop_첩약처방"
        Me.btnTop_첩약처방.Size = New System.Drawing.Size(55, 29)
        Me.btnTop_첩약처방.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnTop_첩약처방.TabIndex = 335
        Me.btnTop_첩약처방.Text = "첩약처방"
        Me.btnTop_첩약처방.TextColor = System.Drawing.Color.Maroon
        '
        'btnTop_당직일지
        '
        Me.btnTop_당직일지.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTop_당직일지.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.btnTop_당직일지.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTop_당직일지.Location = New System.Drawing.Point(442, 0)
        Me.btnTop_당직일지.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btnTop_당직일지.Name = "btnTop_당직일지"
        Me.btnTop_당직일지.Size = New System.Drawing.Size(68, 29)
        Me.btnTop_당직일지.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnTop_당직인계사항입력, Me.bBtn당직일지작성리스트})
        Me.btnTop_당직일지.TabIndex = 334
        Me.btnTop_당직일지.Text = "당직일지"
        Me.btnTop_당직일지.TextColor = System.Drawing.Color.Black
        '
        'btnTop_당직인계사항입력
        '
        Me.btnTop_당직인계사항입력.GlobalItem = False
        Me.btnTop_당직인계사항입력.Name = "btnTop_당직인계사항입력"
        Me.btnTop_당직인계사항입력.Text = "당직인계사항입력"
        '
        'bBtn당직일지작성리스트
        '
        Me.bBtn당직일지작성리스트.GlobalItem = False
        Me.bBtn당직일지작성리스트.Name = "bBtn당직일지작성리스트"
        Me.bBtn당직일지작성리스트.Text = "당직일지 작성 리스트"
        '
        'btnTop_Pacs
        '
        Me.btnTop_Pacs.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTop_Pacs.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.btnTop_Pacs.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTop_Pacs.Location = New System.Drawing.Point(404, 0)
        Me.btnTop_Pacs.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btnTop_Pacs.Name = "btnTop_Pacs"
        Me.btnTop_Pacs.Size = New System.Drawing.Size(38, 29)
        Me.btnTop_Pacs.TabIndex = 318
        Me.btnTop_Pacs.Text = "Pacs" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btnTop_Pacs.TextColor = System.Drawing.Color.Black
        '
        'btnTop_초진차트
        '
        Me.btnTop_초진차트.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTop_초진차트.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.btnTop_초진차트.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTop_초진차트.Location = New System.Drawing.Point(349, 0)
        Me.btnTop_초진차트.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btnTop_초진차트.Name = "btnTop_초진차트"
        Me.btnTop_초진차트.Size = New System.Drawing.Size(55, 29)
        Me.btnTop_초진차트.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnTop_초진차트.TabIndex = 317
        Me.btnTop_초진차트.Text = "초진차트"
        Me.btnTop_초진차트.TextColor = System.Drawing.Color.Black
        '
        ' btnTop_서식관리
        '
        Me.btnTop_서식관리.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTop_서식관리.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.btnTop_서식관리.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTop_서식관리.Location = New System.Drawing.Point(294, 0)
        Me.btnTop_서식관리.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btnTop_서식관리.Name = "btnTop_서식관리"
        Me.btnTop_서식관리.Size = New System.Drawing.Size(55, 29)
        Me.btnTop_서식관리.TabIndex = 316
        Me.btnTop_서식관리.Text = "서식관리"
        Me.btnTop_서식관리.TextColor = System.Drawing.Color.Black
        '
        ' btnTop_Consult
        '
        Me.btnTop_Consult.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTop_Consult.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.btnTop_Consult.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTop_Consult.Location = New System.Drawing.Point(239, 0)
        Me.btnTop_Consult.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btnTop_Consult.Name = "btnTop_Consult"
        Me.btnTop_Consult.Size = New System.Drawing.Size(55, 29)
        Me.btnTop_Consult.TabIndex = 315
        Me.btnTop_Consult.Text = "Consult"
        Me.btnTop_Consult.TextColor = System.Drawing.Color.Black
        '
        ' btnTop_차트
        '
        Me.btnTop_차트.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTop_차트.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.btnTop_차트.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTop_차트.Location = New System.Drawing.Point(206, 0)
        Me.btnTop_차트.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btnTop_차트.Name = "btnTop_차트"
        Me.btnTop_차트.Size = New System.Drawing.Size(33, 29)
        Me.btnTop_차트.TabIndex = 313
        Me.btnTop_차트.Text = "차트"
        Me.btnTop_차트.TextColor = System.Drawing.Color.Black
        '
        ' btnTop_판독
        '
        Me.btnTop_판독.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTop_판독.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.btnTop_판독.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTop_판독.Location = New System.Drawing.Point(173, 0)
        Me.btnTop_판독.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btnTop_판독.Name = "btnTop_판독"
        Me.btnTop_판독.Size = New System.Drawing.Size(33, 29)
        Me.btnTop_판독.TabIndex = 310
        Me.btnTop_판독.Text = "판독"
        Me.btnTop_판독.TextColor = System.Drawing.Color.Black
        '
        ' btnTop_방사
        '
        Me.btnTop_방사.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTop_방사.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.btnTop_방사.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTop_방사.Location = New System.Drawing.Point(140, 0)
        Me.btnTop_방사.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btnTop_방사.Name = "btnTop_방사"
        Me.btnTop_방사.Size = New System.Drawing.Size(33, 29)
        Me.btnTop_방사.TabIndex = 309
        Me.btnTop_방사.Text = "방사"
        Me.btnTop_방사.TextColor = System.Drawing.Color.Black
        '
        ' btnTop_검사
        '
        Me.btnTop_검사.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTop_검사.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.btnTop_검사.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTop_검사.Location = New System.Drawing.Point(107, 0)
        Me.btnTop_검사.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btnTop_검사.Name = "btnTop_검사"
        Me.btnTop_검사.Size = New System.Drawing.Size(33, 29)
        Me.btnTop_검사.TabIndex = 308
        Me.btnTop_검사.Text = "검사"
        Me.btnTop_검사.TextColor = System.Drawing.Color.Black
        '
        ' btnTop_공통서식
        '
        Me.btnTop_공통서식.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnTop_공통서식.Appearance.ForeColor = System.Drawing.Color.Green
        Me.btnTop_공통서식.Appearance.Options.UseFont = True
        Me.btnTop_공통서식.Appearance.Options.UseForeColor = True
        Me.btnTop_공통서식.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTop_공통서식.DropDownControl = Me.popTop공통서식
        Me.btnTop_공통서식.Location = New System.Drawing.Point(52, 0)
        Me.btnTop_공통서식.MenuManager = Me.BarManager1
        Me.btnTop_공통서식.Name = "btnTop_공통서식"
        Me.btnTop_공통서식.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnTop_공통서식.Size = New System.Drawing.Size(55, 29)
        Me.btnTop_공통서식.TabIndex = 342
        Me.btnTop_공통서식.Text = "공통" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "서식"
        '
        ' popTop공통서식
        '
        Me.popTop공통서식.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn서식메인), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtnMMSE), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtnGDS), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtnCDR), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn통증평가기록지), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn중증도평가도구)})
        Me.popTop공통서식.Manager = Me.BarManager1
        Me.popTop공통서식.Name = "popTop공통서식"
        '
        'btnTop_EMR뷰어
        '
        Me.btnTop_EMR뷰어.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTop_EMR뷰어.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.btnTop_EMR뷰어.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTop_EMR뷰어.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnTop_EMR뷰어.Location = New System.Drawing.Point(0, 0)
        Me.btnTop_EMR뷰어.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btnTop_EMR뷰어.Name = "btnTop_EMR뷰어"
        Me.btnTop_EMR뷰어.Size = New System.Drawing.Size(52, 29)
        Me.btnTop_EMR뷰어.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnTop_EMR뷰어.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnTop_열람관리})
        Me.btnTop_EMR뷰어.TabIndex = 273
        Me.btnTop_EMR뷰어.Text = "EMR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "뷰어"
        Me.btnTop_EMR뷰어.TextColor = System.Drawing.Color.Green
        '
        ' btnTop_열람관리
        '
        Me.btnTop_열람관리.GlobalItem = False
        Me.btnTop_열람관리.Name = "btnTop_열람관리"
        Me.btnTop_열람관리.Text = "열람관리"
        '
        'pnl_Top1
        '
        Me.pnl_Top1.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnl_Top1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.pnl_Top1.Controls.Add(Me.txt_tdbTime)
        Me.pnl_Top1.Controls.Add(Me.txt_SmartCheck)
        Me.pnl_Top1.Controls.Add(Me.LabelX2)
        Me.pnl_Top1.Controls.Add(Me.UserPatientBunryu1)
        Me.pnl_Top1.Controls.Add(Me.com_Consult)
        Me.pnl_Top1.Controls.Add(Me.lblTop_적용)
        Me.pnl_Top1.Controls.Add(Me.txt_HD)
        Me.pnl_Top1.Controls.Add(Me.FlowLayoutPanel1)
        Me.pnl_Top1.Controls.Add(Me.com_SjGubun)
        Me.pnl_Top1.Controls.Add(Me.com_Mansung)
        Me.pnl_Top1.Controls.Add(Me.LabelX13)
        Me.pnl_Top1.Controls.Add(Me.LabelX12)
        Me.pnl_Top1.Controls.Add(Me.txt_Yewe)
        Me.pnl_Top1.Controls.Add(Me.LabelX9)
        Me.pnl_Top1.Controls.Add(Me.txt_Kwamyung)
        Me.pnl_Top1.Controls.Add(Me.LabelX8)
        Me.pnl_Top1.Controls.Add(Me.txt_Byungsil)
        Me.pnl_Top1.Controls.Add(Me.txt_Ibymd)
        Me.pnl_Top1.Controls.Add(Me.LabelX7)
        Me.pnl_Top1.Controls.Add(Me.LabelX6)
        Me.pnl_Top1.Controls.Add(Me.com_InOut)
        Me.pnl_Top1.Controls.Add(Me.com_Gongsang)
        Me.pnl_Top1.Controls.Add(Me.LabelX5)
        Me.pnl_Top1.Controls.Add(Me.LabelX4)
        Me.pnl_Top1.Controls.Add(Me.LabelX3)
        Me.pnl_Top1.Controls.Add(Me.com_Jinchal)
        Me.pnl_Top1.Controls.Add(Me.LabelX1)
        Me.pnl_Top1.Controls.Add(Me.com_ExamIndex)
        Me.pnl_Top1.Controls.Add(Me.com_Chojae)
        Me.pnl_Top1.Controls.Add(Me.lblTop_초재진)
        Me.pnl_Top1.Controls.Add(Me.txt_SexAge)
        Me.pnl_Top1.Controls.Add(Me.txt_Suname)
        Me.pnl_Top1.Controls.Add(Me.com_Yuhyung)
        Me.pnl_Top1.Controls.Add(Me.txt_Chart)
        Me.pnl_Top1.Controls.Add(Me.lblTop2_차트)
        Me.pnl_Top1.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnl_Top1.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnl_Top1.Location = New System.Drawing.Point(0, 29)
        Me.pnl_Top1.Name = "pnl_Top1"
        Me.pnl_Top1.Size = New System.Drawing.Size(1904, 53)
        Me.pnl_Top1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnl_Top1.Style.BackColor1.Color = System.Drawing.Color.Azure
        Me.pnl_Top1.Style.BackColor2.Color = System.Drawing.Color.Azure
        Me.pnl_Top1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnl_Top1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnl_Top1.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.pnl_Top1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnl_Top1.Style.GradientAngle = 90
        Me.pnl_Top1.TabIndex = 20
        '
        'txt_tdbTime
        '
        Me.txt_tdbTime.Location = New System.Drawing.Point(351, 3)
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
        'txt_SmartCheck
        '
        Me.txt_SmartCheck.Border.Class = "TextBoxBorder"
        Me.txt_SmartCheck.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_SmartCheck.Location = New System.Drawing.Point(927, 5)
        Me.txt_SmartCheck.Name = "txt_SmartCheck"
        Me.txt_SmartCheck.PreventEnterBeep = True
        Me.txt_SmartCheck.Size = New System.Drawing.Size(51, 21)
        Me.txt_SmartCheck.TabIndex = 186
        Me.txt_SmartCheck.Visible = False
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX2.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX2.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX2.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX2.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX2.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX2.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX2.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX2.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.Black
        Me.LabelX2.Location = New System.Drawing.Point(1598, 2)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(34, 48)
        Me.LabelX2.TabIndex = 185
        Me.LabelX2.Text = "환자" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "분류"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'UserPatientBunryu1
        '
        Me.UserPatientBunryu1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UserPatientBunryu1.BackColor = System.Drawing.Color.Transparent
        Me.UserPatientBunryu1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UserPatientBunryu1.Location = New System.Drawing.Point(1635, 2)
        Me.UserPatientBunryu1.Name = "UserPatientBunryu1"
        Me.UserPatientBunryu1.Size = New System.Drawing.Size(266, 48)
        Me.UserPatientBunryu1.TabIndex = 184
        '
        'com_Consult
        '
        Me.com_Consult.DisplayMember = "Text"
        Me.com_Consult.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_Consult.DropDownWidth = 350
        Me.com_Consult.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.com_Consult.FormattingEnabled = True
        Me.com_Consult.ItemHeight = 16
        Me.com_Consult.Location = New System.Drawing.Point(926, 28)
        Me.com_Consult.Name = "com_Consult"
        Me.com_Consult.Size = New System.Drawing.Size(51, 22)
        Me.com_Consult.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.com_Consult.TabIndex = 183
        '
        'lblTop_적용
        '
        Me.lblTop_적용.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblTop_적용.BackgroundStyle.BorderBottomWidth = 1
        Me.lblTop_적용.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.lblTop_적용.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblTop_적용.BackgroundStyle.BorderLeftWidth = 1
        Me.lblTop_적용.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblTop_적용.BackgroundStyle.BorderRightWidth = 1
        Me.lblTop_적용.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblTop_적용.BackgroundStyle.BorderTopWidth = 1
        Me.lblTop_적용.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTop_적용.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblTop_적용.ForeColor = System.Drawing.Color.Black
        Me.lblTop_적용.Location = New System.Drawing.Point(877, 28)
        Me.lblTop_적용.Name = "lblTop_적용"
        Me.lblTop_적용.Size = New System.Drawing.Size(47, 21)
        Me.lblTop_적용.TabIndex = 182
        Me.lblTop_적용.Text = "적용"
        Me.lblTop_적용.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txt_HD
        '
        Me.txt_HD.Border.Class = "TextBoxBorder"
        Me.txt_HD.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_HD.Location = New System.Drawing.Point(641, 3)
        Me.txt_HD.Name = "txt_HD"
        Me.txt_HD.PreventEnterBeep = True
        Me.txt_HD.Size = New System.Drawing.Size(33, 21)
        Me.txt_HD.TabIndex = 181
        Me.txt_HD.Text = "11"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.chk_Gongdong)
        Me.FlowLayoutPanel1.Controls.Add(Me.chk_SjHuhyu)
        Me.FlowLayoutPanel1.Controls.Add(Me.chk_Request)
        Me.FlowLayoutPanel1.Controls.Add(Me.chk_NotIbwon)
        Me.FlowLayoutPanel1.Controls.Add(Me.chk_Pregnant)
        Me.FlowLayoutPanel1.Controls.Add(Me.chk_Restrict)
        Me.FlowLayoutPanel1.Controls.Add(Me.chk_Duty)
        Me.FlowLayoutPanel1.Controls.Add(Me.chk_Stat)
        Me.FlowLayoutPanel1.Controls.Add(Me.chkdiff)
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(1188, -1)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(407, 55)
        Me.FlowLayoutPanel1.TabIndex = 17
        '
        'chk_Gongdong
        '
        Me.chk_Gongdong.AutoSize = True
        Me.chk_Gongdong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Gongdong.Location = New System.Drawing.Point(0, 0)
        Me.chk_Gongdong.Margin = New System.Windows.Forms.Padding(0)
        Me.chk_Gongdong.Name = "chk_Gongdong"
        Me.chk_Gongdong.Size = New System.Drawing.Size(76, 18)
        Me.chk_Gongdong.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chk_Gongdong.TabIndex = 181
        Me.chk_Gongdong.Text = "공동시설"
        Me.chk_Gongdong.TextColor = System.Drawing.Color.Black
        '
        'chk_SjHuhyu
        '
        Me.chk_SjHuhyu.AutoSize = True
        Me.chk_SjHuhyu.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_SjHuhyu.Location = New System.Drawing.Point(0, 18)
        Me.chk_SjHuhyu.Margin = New System.Windows.Forms.Padding(0)
        Me.chk_SjHuhyu.Name = "chk_SjHuhyu"
        Me.chk_SjHuhyu.Size = New System.Drawing.Size(76, 18)
        Me.chk_SjHuhyu.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chk_SjHuhyu.TabIndex = 182
        Me.chk_SjHuhyu.Text = "후유장애"
        Me.chk_SjHuhyu.TextColor = System.Drawing.Color.Black
        '
        'chk_Request
        '
        Me.chk_Request.AutoSize = True
        Me.chk_Request.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Request.Location = New System.Drawing.Point(0, 36)
        Me.chk_Request.Margin = New System.Windows.Forms.Padding(0)
        Me.chk_Request.Name = "chk_Request"
        Me.chk_Request.Size = New System.Drawing.Size(76, 18)
        Me.chk_Request.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chk_Request.TabIndex = 183
        Me.chk_Request.Text = "의뢰여부"
        Me.chk_Request.TextColor = System.Drawing.Color.Blue
        '
        'chk_NotIbwon
        '
        Me.chk_NotIbwon.AutoSize = True
        Me.chk_NotIbwon.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_NotIbwon.Location = New System.Drawing.Point(76, 0)
        Me.chk_NotIbwon.Margin = New System.Windows.Forms.Padding(0)
        Me.chk_NotIbwon.Name = "chk_NotIbwon"
        Me.chk_NotIbwon.Size = New System.Drawing.Size(117, 18)
        Me.chk_NotIbwon.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chk_NotIbwon.TabIndex = 184
        Me.chk_NotIbwon.Text = "상급병실 미적용"
        Me.chk_NotIbwon.TextColor = System.Drawing.Color.Black
        '
        'chk_Pregnant
        '
        Me.chk_Pregnant.AutoSize = True
        Me.chk_Pregnant.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Pregnant.Location = New System.Drawing.Point(76, 18)
        Me.chk_Pregnant.Margin = New System.Windows.Forms.Padding(0)
        Me.chk_Pregnant.Name = "chk_Pregnant"
        Me.chk_Pregnant.Size = New System.Drawing.Size(51, 18)
        Me.chk_Pregnant.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chk_Pregnant.TabIndex = 185
        Me.chk_Pregnant.Text = "임부"
        Me.chk_Pregnant.TextColor = System.Drawing.Color.Blue
        '
        'chk_Restrict
        '
        Me.chk_Restrict.AutoSize = True
        Me.chk_Restrict.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Restrict.Location = New System.Drawing.Point(76, 36)
        Me.chk_Restrict.Margin = New System.Windows.Forms.Padding(0)
        Me.chk_Restrict.Name = "chk_Restrict"
        Me.chk_Restrict.Size = New System.Drawing.Size(76, 18)
        Me.chk_Restrict.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chk_Restrict.TabIndex = 186
        Me.chk_Restrict.Text = "급여제한"
        Me.chk_Restrict.TextColor = System.Drawing.Color.Red
        '
        'chk_Duty
        '
        Me.chk_Duty.AutoSize = True
        Me.chk_Duty.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Duty.Location = New System.Drawing.Point(193, 0)
        Me.chk_Duty.Margin = New System.Windows.Forms.Padding(0)
        Me.chk_Duty.Name = "chk_Duty"
        Me.chk_Duty.Size = New System.Drawing.Size(51, 18)
        Me.chk_Duty.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chk_Duty.TabIndex = 187
        Me.chk_Duty.Text = "과세"
        Me.chk_Duty.TextColor = System.Drawing.Color.Red
        '
        'chk_Stat
        '
        Me.chk_Stat.AutoSize = True
        Me.chk_Stat.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Stat.Location = New System.Drawing.Point(193, 18)
        Me.chk_Stat.Margin = New System.Windows.Forms.Padding(0)
        Me.chk_Stat.Name = "chk_Stat"
        Me.chk_Stat.Size = New System.Drawing.Size(51, 18)
        Me.chk_Stat.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chk_Stat.TabIndex = 188
        Me.chk_Stat.Text = "응급"
        Me.chk_Stat.TextColor = System.Drawing.Color.Red
        '
        'chkdiff
        '
        Me.chkdiff.AutoSize = True
        Me.chkdiff.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkdiff.Location = New System.Drawing.Point(193, 36)
        Me.chkdiff.Margin = New System.Windows.Forms.Padding(0)
        Me.chkdiff.Name = "chkdiff"
        Me.chkdiff.Size = New System.Drawing.Size(51, 18)
        Me.chkdiff.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkdiff.TabIndex = 189
        Me.chkdiff.Text = "차등"
        Me.chkdiff.TextColor = System.Drawing.Color.Black
        '
        'com_SjGubun
        '
        Me.com_SjGubun.DisplayMember = "Text"
        Me.com_SjGubun.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_SjGubun.DropDownWidth = 120
        Me.com_SjGubun.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.com_SjGubun.FormattingEnabled = True
        Me.com_SjGubun.ItemHeight = 16
        Me.com_SjGubun.Location = New System.Drawing.Point(1131, 28)
        Me.com_SjGubun.Name = "com_SjGubun"
        Me.com_SjGubun.Size = New System.Drawing.Size(51, 22)
        Me.com_SjGubun.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.com_SjGubun.TabIndex = 180
        '
        'com_Mansung
        '
        Me.com_Mansung.DisplayMember = "Text"
        Me.com_Mansung.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_Mansung.DropDownWidth = 120
        Me.com_Mansung.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.com_Mansung.FormattingEnabled = True
        Me.com_Mansung.ItemHeight = 16
        Me.com_Mansung.Location = New System.Drawing.Point(1029, 28)
        Me.com_Mansung.Name = "com_Mansung"
        Me.com_Mansung.Size = New System.Drawing.Size(51, 22)
        Me.com_Mansung.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.com_Mansung.TabIndex = 179
        '
        'LabelX13
        '
        Me.LabelX13.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX13.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX13.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX13.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX13.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX13.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX13.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX13.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX13.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX13.ForeColor = System.Drawing.Color.Black
        Me.LabelX13.Location = New System.Drawing.Point(1083, 28)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(47, 21)
        Me.LabelX13.TabIndex = 178
        Me.LabelX13.Text = "산재"
        Me.LabelX13.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX12
        '
        Me.LabelX12.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX12.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX12.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX12.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX12.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX12.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX12.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX12.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX12.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX12.ForeColor = System.Drawing.Color.Black
        Me.LabelX12.Location = New System.Drawing.Point(980, 28)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(47, 21)
        Me.LabelX12.TabIndex = 177
        Me.LabelX12.Text = "만성"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txt_Yewe
        '
        Me.txt_Yewe.Border.Class = "TextBoxBorder"
        Me.txt_Yewe.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Yewe.ForeColor = System.Drawing.Color.Red
        Me.txt_Yewe.Location = New System.Drawing.Point(565, 28)
        Me.txt_Yewe.Name = "txt_Yewe"
        Me.txt_Yewe.PreventEnterBeep = True
        Me.txt_Yewe.Size = New System.Drawing.Size(24, 21)
        Me.txt_Yewe.TabIndex = 170
        Me.txt_Yewe.Text = "*"
        '
        'LabelX9
        '
        Me.LabelX9.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX9.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX9.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX9.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX9.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX9.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX9.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX9.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX9.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX9.ForeColor = System.Drawing.Color.Black
        Me.LabelX9.Location = New System.Drawing.Point(515, 28)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(47, 21)
        Me.LabelX9.TabIndex = 169
        Me.LabelX9.Text = "예외"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txt_Kwamyung
        '
        Me.txt_Kwamyung.Border.Class = "TextBoxBorder"
        Me.txt_Kwamyung.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Kwamyung.Location = New System.Drawing.Point(877, 3)
        Me.txt_Kwamyung.Name = "txt_Kwamyung"
        Me.txt_Kwamyung.PreventEnterBeep = True
        Me.txt_Kwamyung.Size = New System.Drawing.Size(305, 21)
        Me.txt_Kwamyung.TabIndex = 168
        Me.txt_Kwamyung.Text = "M/31"
        '
        'LabelX8
        '
        Me.LabelX8.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX8.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX8.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX8.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX8.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX8.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX8.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX8.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX8.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX8.ForeColor = System.Drawing.Color.Black
        Me.LabelX8.Location = New System.Drawing.Point(828, 3)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(47, 21)
        Me.LabelX8.TabIndex = 167
        Me.LabelX8.Text = "과목명"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txt_Byungsil
        '
        Me.txt_Byungsil.Border.Class = "TextBoxBorder"
        Me.txt_Byungsil.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Byungsil.Location = New System.Drawing.Point(727, 3)
        Me.txt_Byungsil.Name = "txt_Byungsil"
        Me.txt_Byungsil.PreventEnterBeep = True
        Me.txt_Byungsil.Size = New System.Drawing.Size(90, 21)
        Me.txt_Byungsil.TabIndex = 166
        Me.txt_Byungsil.Text = "200/1000/11"
        Me.txt_Byungsil.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Ibymd
        '
        Me.txt_Ibymd.Border.Class = "TextBoxBorder"
        Me.txt_Ibymd.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Ibymd.Location = New System.Drawing.Point(565, 3)
        Me.txt_Ibymd.Name = "txt_Ibymd"
        Me.txt_Ibymd.PreventEnterBeep = True
        Me.txt_Ibymd.Size = New System.Drawing.Size(73, 21)
        Me.txt_Ibymd.TabIndex = 165
        Me.txt_Ibymd.Text = "2019-12-15"
        Me.txt_Ibymd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelX7
        '
        Me.LabelX7.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX7.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX7.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX7.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX7.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX7.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX7.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX7.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX7.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX7.ForeColor = System.Drawing.Color.Black
        Me.LabelX7.Location = New System.Drawing.Point(515, 3)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(47, 21)
        Me.LabelX7.TabIndex = 164
        Me.LabelX7.Text = "입원일"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX6
        '
        Me.LabelX6.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX6.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX6.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX6.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX6.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX6.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX6.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX6.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX6.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX6.ForeColor = System.Drawing.Color.Black
        Me.LabelX6.Location = New System.Drawing.Point(677, 3)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(47, 21)
        Me.LabelX6.TabIndex = 163
        Me.LabelX6.Text = "병실"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'com_InOut
        '
        Me.com_InOut.DisplayMember = "Text"
        Me.com_InOut.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_InOut.DropDownWidth = 350
        Me.com_InOut.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.com_InOut.FormattingEnabled = True
        Me.com_InOut.ItemHeight = 16
        Me.com_InOut.Location = New System.Drawing.Point(432, 28)
        Me.com_InOut.Name = "com_InOut"
        Me.com_InOut.Size = New System.Drawing.Size(77, 22)
        Me.com_InOut.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.com_InOut.TabIndex = 162
        '
        'com_Gongsang
        '
        Me.com_Gongsang.DisplayMember = "Text"
        Me.com_Gongsang.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_Gongsang.DropDownHeight = 200
        Me.com_Gongsang.DropDownWidth = 150
        Me.com_Gongsang.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.com_Gongsang.FormattingEnabled = True
        Me.com_Gongsang.IntegralHeight = False
        Me.com_Gongsang.ItemHeight = 16
        Me.com_Gongsang.Location = New System.Drawing.Point(432, 3)
        Me.com_Gongsang.Name = "com_Gongsang"
        Me.com_Gongsang.Size = New System.Drawing.Size(77, 22)
        Me.com_Gongsang.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.com_Gongsang.TabIndex = 161
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX5.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX5.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX5.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX5.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX5.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX5.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX5.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX5.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX5.ForeColor = System.Drawing.Color.Black
    End Sub

End Class
