Partial Class frmEMRJinchal
    Inherits DevComponents.DotNetBar.OfficeForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEMRJinchal))
        Me.bBtn중증도판정도구.Name = "bBtn중증도판정도구"
        Me.bBtn당직일지.Caption = "당직일지"
        Me.bBtn당직일지.CategoryGuid = New System.Guid("3967be0c-9bc6-4415-ae2d-15b37377ffb5")
        Me.bBtn당직일지.Id = 44
        Me.bBtn당직일지.Name = "bBtn당직일지"
        Me.bBtn당직인계사항입력.Caption = "당직인계사항입력"
        Me.bBtn당직인계사항입력.CategoryGuid = New System.Guid("3967be0c-9bc6-4415-ae2d-15b37377ffb5")
        Me.bBtn당직인계사항입력.Id = 45
        Me.bBtn당직인계사항입력.Name = "bBtn당직인계사항입력"
        Me.bBtn설정.Caption = "설정"
        Me.bBtn설정.Id = 46
        Me.bBtn설정.ImageOptions.Image = CType(resources.GetObject("bBtn설정.ImageOptions.Image"), System.Drawing.Image)
        Me.bBtn설정.ImageOptions.LargeImage = CType(resources.GetObject("bBtn설정.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bBtn설정.Name = "bBtn설정"
        Me.bBtn단축키.Caption = "단축키"
        Me.bBtn단축키.Id = 47
        Me.bBtn단축키.ImageOptions.Image = CType(resources.GetObject("bBtn단축키.ImageOptions.Image"), System.Drawing.Image)
        Me.bBtn단축키.ImageOptions.LargeImage = CType(resources.GetObject("bBtn단축키.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bBtn단축키.Name = "bBtn단축키"
        Me.bBtn안경처방전출력.Caption = "안경처방전출력"
        Me.bBtn안경처방전출력.CategoryGuid = New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")
        Me.bBtn안경처방전출력.Id = 48
        Me.bBtn안경처방전출력.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn안경처방전출력.Name = "bBtn안경처방전출력"
        Me.bBtn미비기록관리.Caption = "미비기록관리"
        Me.bBtn미비기록관리.Id = 49
        Me.bBtn미비기록관리.Name = "bBtn미비기록관리"
        Me.bBtn당직일지작성리스트.Caption = "당직일지 작성 리스트"
        Me.bBtn당직일지작성리스트.CategoryGuid = New System.Guid("3967be0c-9bc6-4415-ae2d-15b37377ffb5")
        Me.bBtn당직일지작성리스트.Id = 51
        Me.bBtn당직일지작성리스트.Name = "bBtn당직일지작성리스트"
        Me.bbtn환자안전사고보고.Caption = "환자안전사고보고"
        Me.bbtn환자안전사고보고.Id = 53
        Me.bbtn환자안전사고보고.Name = "bbtn환자안전사고보고"
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        Me.FlowLayoutPanel4.BackColor = System.Drawing.Color.Transparent
        Me.FlowLayoutPanel4.Controls.Add(Me.chk_Gongdong)
        Me.FlowLayoutPanel4.Controls.Add(Me.chk_SjHuhyu)
        Me.FlowLayoutPanel4.Controls.Add(Me.chk_Request)
        Me.FlowLayoutPanel4.Controls.Add(Me.chk_Restrict)
        Me.FlowLayoutPanel4.Controls.Add(Me.chk_Duty)
        Me.FlowLayoutPanel4.Controls.Add(Me.chk_Stat)
        Me.FlowLayoutPanel4.Controls.Add(Me.chk감염X)
        Me.FlowLayoutPanel4.Controls.Add(Me.chkS)
        Me.FlowLayoutPanel4.Controls.Add(Me.chk_Pregnant)
        Me.FlowLayoutPanel4.Controls.Add(Me.chk조제료미산정)
        Me.FlowLayoutPanel4.Controls.Add(Me.chk_NotIbwon)
        Me.FlowLayoutPanel4.Controls.Add(Me.chk투석)
        Me.FlowLayoutPanel4.Controls.Add(Me.chkPatientIndex)
        Me.FlowLayoutPanel4.Controls.Add(Me.chkdiff)
        Me.FlowLayoutPanel4.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel4.Location = New System.Drawing.Point(724, 0)
        Me.FlowLayoutPanel4.Name = "FlowLayoutPanel4"
        Me.FlowLayoutPanel4.Size = New System.Drawing.Size(285, 75)
        Me.FlowLayoutPanel4.TabIndex = 94
        'chk감염X
        Me.chk감염X.AutoSize = True
        Me.chk감염X.BackColor = System.Drawing.Color.Transparent
        Me.chk감염X.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk감염X.Location = New System.Drawing.Point(76, 36)
        Me.chk감염X.Margin = New System.Windows.Forms.Padding(0)
        Me.chk감염X.Name = "chk감염X"
        Me.chk감염X.Size = New System.Drawing.Size(59, 18)
        Me.chk감염X.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk감염X.TabIndex = 176
        Me.chk감염X.Text = "감염X"
        Me.chk감염X.Visible = False
        'chkS
        Me.chkS.AutoSize = True
        Me.chkS.BackColor = System.Drawing.Color.Transparent
        Me.chkS.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkS.Location = New System.Drawing.Point(76, 54)
        Me.chkS.Margin = New System.Windows.Forms.Padding(0)
        Me.chkS.Name = "chkS"
        Me.chkS.Size = New System.Drawing.Size(59, 18)
        Me.chkS.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkS.TabIndex = 174
        Me.chkS.Text = "호출X"
        'chk조제료미산정
        Me.chk조제료미산정.AutoSize = True
        Me.chk조제료미산정.BackColor = System.Drawing.Color.Transparent
        Me.chk조제료미산정.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk조제료미산정.Location = New System.Drawing.Point(135, 18)
        Me.chk조제료미산정.Margin = New System.Windows.Forms.Padding(0)
        Me.chk조제료미산정.Name = "chk조제료미산정"
        Me.chk조제료미산정.Size = New System.Drawing.Size(101, 18)
        Me.chk조제료미산정.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk조제료미산정.TabIndex = 173
        Me.chk조제료미산정.Text = "조제료미산정"
        Me.chk조제료미산정.TextColor = System.Drawing.Color.Blue
        Me.chk조제료미산정.Visible = False
        'chk투석
        Me.chk투석.AutoSize = True
        Me.chk투석.BackColor = System.Drawing.Color.Transparent
        Me.chk투석.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk투석.Location = New System.Drawing.Point(135, 54)
        Me.chk투석.Margin = New System.Windows.Forms.Padding(0)
        Me.chk투석.Name = "chk투석"
        Me.chk투석.Size = New System.Drawing.Size(88, 18)
        Me.chk투석.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk투석.TabIndex = 175
        Me.chk투석.Text = "투석실전송"
        'chkPatientIndex
        Me.chkPatientIndex.AutoSize = True
        Me.chkPatientIndex.BackColor = System.Drawing.Color.Transparent
        Me.chkPatientIndex.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPatientIndex.Location = New System.Drawing.Point(252, 0)
        Me.chkPatientIndex.Margin = New System.Windows.Forms.Padding(0)
        Me.chkPatientIndex.Name = "chkPatientIndex"
        Me.chkPatientIndex.Size = New System.Drawing.Size(113, 18)
        Me.chkPatientIndex.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPatientIndex.TabIndex = 177
        Me.chkPatientIndex.Text = "가정간호대상자"
        'chkdiff
        Me.chkdiff.AutoSize = True
        Me.chkdiff.BackColor = System.Drawing.Color.Transparent
        Me.chkdiff.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkdiff.Location = New System.Drawing.Point(252, 18)
        Me.chkdiff.Margin = New System.Windows.Forms.Padding(0)
        Me.chkdiff.Name = "chkdiff"
        Me.chkdiff.Size = New System.Drawing.Size(51, 18)
        Me.chkdiff.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkdiff.TabIndex = 178
        Me.chkdiff.Text = "차등"
        'LabelX23
        Me.LabelX23.BackColor = System.Drawing.Color.Transparent
        Me.LabelX23.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX23.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX23.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX23.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX23.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX23.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX23.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX23.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX23.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX23.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX23.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX23.ForeColor = System.Drawing.Color.Black
        Me.LabelX23.Location = New System.Drawing.Point(1017, 2)
        Me.LabelX23.Name = "LabelX23"
        Me.LabelX23.Size = New System.Drawing.Size(34, 73)
        Me.LabelX23.TabIndex = 187
        Me.LabelX23.Text = "환자" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "분류"
        Me.LabelX23.TextAlignment = System.Drawing.StringAlignment.Center
        'UserPatientBunryu1
        Me.UserPatientBunryu1.BackColor = System.Drawing.Color.Transparent
        Me.UserPatientBunryu1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UserPatientBunryu1.Location = New System.Drawing.Point(1053, 2)
        Me.UserPatientBunryu1.Name = "UserPatientBunryu1"
        Me.UserPatientBunryu1.Size = New System.Drawing.Size(224, 73)
        Me.UserPatientBunryu1.TabIndex = 186
        'TabItem1
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "기본"
        'TabControlPanel2
        Me.TabControlPanel2.Controls.Add(Me.txtLDRGName)
        Me.TabControlPanel2.Controls.Add(Me.lbl_LDRG)
        Me.TabControlPanel2.Controls.Add(Me.LabelX25)
        Me.TabControlPanel2.Controls.Add(Me.lblSagoYmd)
        Me.TabControlPanel2.Controls.Add(Me.LabelX24)
        Me.TabControlPanel2.Controls.Add(Me.lblHpTel)
        Me.TabControlPanel2.Controls.Add(Me.lbl_XrayNo)
        Me.TabControlPanel2.Controls.Add(Me.lbl_Saupmyung)
        Me.TabControlPanel2.Controls.Add(Me.lbl_Pno)
        Me.TabControlPanel2.Controls.Add(Me.lbl_Saupkiho)
        Me.TabControlPanel2.Controls.Add(Me.lbl_Jongbl)
        Me.TabControlPanel2.Controls.Add(Me.lbl_Piboname)
        Me.TabControlPanel2.Controls.Add(Me.lbl_Juso)
        Me.TabControlPanel2.Controls.Add(Me.lbl_Tel)
        Me.TabControlPanel2.Controls.Add(Me.lbl_Jumin)
        Me.TabControlPanel2.Controls.Add(Me.LabelX4)
        Me.TabControlPanel2.Controls.Add(Me.LabelX6)
        Me.TabControlPanel2.Controls.Add(Me.LabelX15)
        Me.TabControlPanel2.Controls.Add(Me.LabelX22)
        Me.TabControlPanel2.Controls.Add(Me.LabelX16)
        Me.TabControlPanel2.Controls.Add(Me.LabelX17)
        Me.TabControlPanel2.Controls.Add(Me.LabelX18)
        Me.TabControlPanel2.Controls.Add(Me.LabelX19)
        Me.TabControlPanel2.Controls.Add(Me.LabelX20)
        Me.TabControlPanel2.Controls.Add(Me.LabelX21)
        Me.TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(38, 0)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(916, 79)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Right Or DevComponents.DotNetBar.eBorderSide.Top) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.TabIndex = 5
        Me.TabControlPanel2.TabItem = Me.TabItem2
        'txtLDRGName
        Me.txtLDRGName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLDRGName.BackColor = System.Drawing.Color.White
        Me.txtLDRGName.Border.Class = "TextBoxBorder"
        Me.txtLDRGName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtLDRGName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtLDRGName.Location = New System.Drawing.Point(557, 46)
        Me.txtLDRGName.Multiline = True
        Me.txtLDRGName.Name = "txtLDRGName"
        Me.txtLDRGName.PreventEnterBeep = True
        Me.txtLDRGName.ReadOnly = True
        Me.txtLDRGName.Size = New System.Drawing.Size(197, 30)
        Me.txtLDRGName.TabIndex = 155
        Me.txtLDRGName.Visible = False
        'lbl_LDRG
        Me.lbl_LDRG.BackColor = System.Drawing.Color.White
        Me.lbl_LDRG.Border.Class = "TextBoxBorder"
        Me.lbl_LDRG.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbl_LDRG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_LDRG.Location = New System.Drawing.Point(699, 24)
        Me.lbl_LDRG.Name = "lbl_LDRG"
        Me.lbl_LDRG.PreventEnterBeep = True
        Me.lbl_LDRG.ReadOnly = True
        Me.lbl_LDRG.Size = New System.Drawing.Size(100, 21)
        Me.lbl_LDRG.TabIndex = 154
        Me.lbl_LDRG.Visible = False
        'LabelX25
        Me.LabelX25.AutoSize = True
        Me.LabelX25.BackColor = System.Drawing.Color.Transparent
        Me.LabelX25.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX25.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX25.ForeColor = System.Drawing.Color.MidnightBlue
        Me.LabelX25.Location = New System.Drawing.Point(699, 25)
        Me.LabelX25.Name = "LabelX25"
        Me.LabelX25.Size = New System.Drawing.Size(65, 18)
        Me.LabelX25.SymbolSize = 10.0!
        Me.LabelX25.TabIndex = 153
        Me.LabelX25.Text = "장기요양 :"
        Me.LabelX25.Visible = False
        'lblSagoYmd
        Me.lblSagoYmd.BackColor = System.Drawing.Color.White
        Me.lblSagoYmd.Border.Class = "TextBoxBorder"
        Me.lblSagoYmd.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSagoYmd.Location = New System.Drawing.Point(765, 2)
        Me.lblSagoYmd.Name = "lblSagoYmd"
        Me.lblSagoYmd.PreventEnterBeep = True
        Me.lblSagoYmd.ReadOnly = True
        Me.lblSagoYmd.Size = New System.Drawing.Size(100, 21)
        Me.lblSagoYmd.TabIndex = 152
        'LabelX24
        Me.LabelX24.AutoSize = True
        Me.LabelX24.BackColor = System.Drawing.Color.Transparent
        Me.LabelX24.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX24.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX24.ForeColor = System.Drawing.Color.MidnightBlue
        Me.LabelX24.Location = New System.Drawing.Point(699, 3)
        Me.LabelX24.Name = "LabelX24"
        Me.LabelX24.Size = New System.Drawing.Size(65, 18)
        Me.LabelX24.SymbolSize = 10.0!
        Me.LabelX24.TabIndex = 151
        Me.LabelX24.Text = "사고일자 :"
        'lblHpTel
        Me.lblHpTel.BackColor = System.Drawing.Color.White
        Me.lblHpTel.Border.Class = "TextBoxBorder"
        Me.lblHpTel.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblHpTel.Location = New System.Drawing.Point(593, 46)
        Me.lblHpTel.Name = "lblHpTel"
        Me.lblHpTel.PreventEnterBeep = True
        Me.lblHpTel.ReadOnly = True
        Me.lblHpTel.Size = New System.Drawing.Size(100, 21)
        Me.lblHpTel.TabIndex = 150
        'lbl_XrayNo
        Me.lbl_XrayNo.BackColor = System.Drawing.Color.White
        Me.lbl_XrayNo.Border.Class = "TextBoxBorder"
        Me.lbl_XrayNo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbl_XrayNo.Location = New System.Drawing.Point(593, 24)
        Me.lbl_XrayNo.Name = "lbl_XrayNo"
        Me.lbl_XrayNo.PreventEnterBeep = True
        Me.lbl_XrayNo.ReadOnly = True
        Me.lbl_XrayNo.Size = New System.Drawing.Size(100, 21)
        Me.lbl_XrayNo.TabIndex = 149
        'lbl_Saupmyung
        Me.lbl_Saupmyung.BackColor = System.Drawing.Color.White
        Me.lbl_Saupmyung.Border.Class = "TextBoxBorder"
        Me.lbl_Saupmyung.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbl_Saupmyung.Location = New System.Drawing.Point(593, 2)
        Me.lbl_Saupmyung.Name = "lbl_Saupmyung"
        Me.lbl_Saupmyung.PreventEnterBeep = True
        Me.lbl_Saupmyung.ReadOnly = True
        Me.lbl_Saupmyung.Size = New System.Drawing.Size(100, 21)
        Me.lbl_Saupmyung.TabIndex = 148
        'lbl_Pno
        Me.lbl_Pno.BackColor = System.Drawing.Color.White
        Me.lbl_Pno.Border.Class = "TextBoxBorder"
        Me.lbl_Pno.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbl_Pno.Location = New System.Drawing.Point(419, 24)
        Me.lbl_Pno.Name = "lbl_Pno"
        Me.lbl_Pno.PreventEnterBeep = True
        Me.lbl_Pno.ReadOnly = True
        Me.lbl_Pno.Size = New System.Drawing.Size(100, 21)
        Me.lbl_Pno.TabIndex = 147
        'lbl_Saupkiho
        Me.lbl_Saupkiho.BackColor = System.Drawing.Color.White
        Me.lbl_Saupkiho.Border.Class = "TextBoxBorder"
        Me.lbl_Saupkiho.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbl_Saupkiho.Location = New System.Drawing.Point(419, 2)
        Me.lbl_Saupkiho.Name = "lbl_Saupkiho"
        Me.lbl_Saupkiho.PreventEnterBeep = True
        Me.lbl_Saupkiho.ReadOnly = True
        Me.lbl_Saupkiho.Size = New System.Drawing.Size(100, 21)
        Me.lbl_Saupkiho.TabIndex = 146
        'lbl_Jongbl
        Me.lbl_Jongbl.BackColor = System.Drawing.Color.White
        Me.lbl_Jongbl.Border.Class = "TextBoxBorder"
        Me.lbl_Jongbl.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbl_Jongbl.Location = New System.Drawing.Point(245, 24)
        Me.lbl_Jongbl.Name = "lbl_Jongbl"
        Me.lbl_Jongbl.PreventEnterBeep = True
        Me.lbl_Jongbl.ReadOnly = True
        Me.lbl_Jongbl.Size = New System.Drawing.Size(100, 21)
        Me.lbl_Jongbl.TabIndex = 145
        'lbl_Piboname
        Me.lbl_Piboname.BackColor = System.Drawing.Color.White
        Me.lbl_Piboname.Border.Class = "TextBoxBorder"
        Me.lbl_Piboname.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbl_Piboname.Location = New System.Drawing.Point(245, 2)
        Me.lbl_Piboname.Name = "lbl_Piboname"
        Me.lbl_Piboname.PreventEnterBeep = True
        Me.lbl_Piboname.ReadOnly = True
        Me.lbl_Piboname.Size = New System.Drawing.Size(100, 21)
        Me.lbl_Piboname.TabIndex = 144
        'lbl_Juso
        Me.lbl_Juso.BackColor = System.Drawing.Color.White
        Me.lbl_Juso.Border.Class = "TextBoxBorder"
        Me.lbl_Juso.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbl_Juso.Location = New System.Drawing.Point(72, 46)
        Me.lbl_Juso.Multiline = True
        Me.lbl_Juso.Name = "lbl_Juso"
        Me.lbl_Juso.PreventEnterBeep = True
        Me.lbl_Juso.ReadOnly = True
        Me.lbl_Juso.Size = New System.Drawing.Size(447, 30)
        Me.lbl_Juso.TabIndex = 143
        'lbl_Tel
        Me.lbl_Tel.BackColor = System.Drawing.Color.White
        Me.lbl_Tel.Border.Class = "TextBoxBorder"
        Me.lbl_Tel.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbl_Tel.Location = New System.Drawing.Point(72, 24)
        Me.lbl_Tel.Name = "lbl_Tel"
        Me.lbl_Tel.PreventEnterBeep = True
        Me.lbl_Tel.ReadOnly = True
        Me.lbl_Tel.Size = New System.Drawing.Size(100, 21)
        Me.lbl_Tel.TabIndex = 142
        'lbl_Jumin
        Me.lbl_Jumin.BackColor = System.Drawing.Color.White
        Me.lbl_Jumin.Border.Class = "TextBoxBorder"
        Me.lbl_Jumin.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbl_Jumin.Location = New System.Drawing.Point(72, 2)
        Me.lbl_Jumin.Name = "lbl_Jumin"
        Me.lbl_Jumin.PreventEnterBeep = True
        Me.lbl_Jumin.ReadOnly = True
        Me.lbl_Jumin.Size = New System.Drawing.Size(100, 21)
        Me.lbl_Jumin.TabIndex = 141
        'TabItem2
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "인적"
        'Panel2
        Me.Panel2.Controls.Add(Me.btnTop종료)
        Me.Panel2.Controls.Add(Me.btnTop재저장)
        Me.Panel2.Controls.Add(Me.btnTop취소)
        Me.Panel2.Controls.Add(Me.btnTop저장)
        Me.Panel2.Controls.Add(Me.btnTop영수증)
        Me.Panel2.Controls.Add(Me.btnTop조회)
        Me.Panel2.Controls.Add(Me.btnTopPrint)
        Me.Panel2.Controls.Add(Me.btnTop삭제)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(954, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(308, 77)
        Me.Panel2.TabIndex = 0
        'btnTop종료
        Me.btnTop종료.DropDownControl = Me.popTop종료
        Me.btnTop종료.ImageOptions.Image = CType(resources.GetObject("btnTop종료.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTop종료.Location = New System.Drawing.Point(234, 40)
        Me.btnTop종료.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.btnTop종료.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnTop종료.Name = "btnTop종료"
        Me.btnTop종료.Size = New System.Drawing.Size(70, 33)
        Me.btnTop종료.TabIndex = 8
        Me.btnTop종료.Text = "종료"
        'popTop종료
        Me.popTop종료.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn설정), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn단축키)})
        Me.popTop종료.Manager = Me.BarManager1
        Me.popTop종료.Name = "popTop종료"
        'btnTop재저장
        Me.btnTop재저장.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnTop재저장.Appearance.ForeColor = System.Drawing.Color.Purple
        Me.btnTop재저장.Appearance.Options.UseFont = True
        Me.btnTop재저장.Appearance.Options.UseForeColor = True
        Me.btnTop재저장.ImageOptions.Image = CType(resources.GetObject("btnTop재저장.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTop재저장.Location = New System.Drawing.Point(86, 4)
        Me.btnTop재저장.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.btnTop재저장.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnTop재저장.Margin = New System.Windows.Forms.Padding(0)
        Me.btnTop재저장.Name = "btnTop재저장"
        Me.btnTop재저장.Size = New System.Drawing.Size(74, 33)
        Me.btnTop재저장.TabIndex = 2
        Me.btnTop재저장.Text = "재저장&R"
        'btnTop취소
        Me.btnTop취소.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btnTop취소.Appearance.Options.UseForeColor = True
        Me.btnTop취소.ImageOptions.Image = CType(resources.GetObject("btnTop취소.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTop취소.Location = New System.Drawing.Point(162, 40)
        Me.btnTop취소.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.btnTop취소.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnTop취소.Margin = New System.Windows.Forms.Padding(0)
        Me.btnTop취소.Name = "btnTop취소"
        Me.btnTop취소.Size = New System.Drawing.Size(70, 33)
        Me.btnTop취소.TabIndex = 7
        Me.btnTop취소.Text = "취소"
        'btnTop저장
        Me.btnTop저장.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnTop저장.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.btnTop저장.Appearance.Options.UseFont = True
        Me.btnTop저장.Appearance.Options.UseForeColor = True
        Me.btnTop저장.DropDownControl = Me.popTop저장
        Me.btnTop저장.ImageOptions.Image = CType(resources.GetObject("btnTop저장.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTop저장.Location = New System.Drawing.Point(4, 4)
        Me.btnTop저장.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.btnTop저장.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnTop저장.Margin = New System.Windows.Forms.Padding(0)
        Me.btnTop저장.Name = "btnTop저장"
        Me.btnTop저장.Size = New System.Drawing.Size(80, 33)
        Me.btnTop저장.TabIndex = 1
        Me.btnTop저장.Text = "저장&S"
        'popTop저장
        Me.popTop저장.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn입원으로저장), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn청구사전점검)})
        Me.popTop저장.Manager = Me.BarManager1
        Me.popTop저장.Name = "popTop저장"
        'btnTop영수증
        Me.btnTop영수증.DropDownControl = Me.popTop영수증
        Me.btnTop영수증.ImageOptions.Image = CType(resources.GetObject("btnTop영수증.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTop영수증.Location = New System.Drawing.Point(4, 40)
        Me.btnTop영수증.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.btnTop영수증.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnTop영수증.Margin = New System.Windows.Forms.Padding(0)
        Me.btnTop영수증.Name = "btnTop영수증"
        Me.btnTop영수증.Size = New System.Drawing.Size(80, 33)
        Me.btnTop영수증.TabIndex = 5
        Me.btnTop영수증.Text = "영수증"
        'popTop영수증
        Me.popTop영수증.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn유형변환), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn처방코드변환), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn입원환자약정수납), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn케어약정수납), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn위탁진료관리)})
        Me.popTop영수증.Manager = Me.BarManager1
        Me.popTop영수증.Name = "popTop영수증"
        'btnTop조회
        Me.btnTop조회.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnTop조회.DropDownControl = Me.popTop조회
        Me.btnTop조회.ImageOptions.Image = CType(resources.GetObject("btnTop조회.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTop조회.Location = New System.Drawing.Point(86, 40)
        Me.btnTop조회.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.btnTop조회.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnTop조회.Margin = New System.Windows.Forms.Padding(0)
        Me.btnTop조회.Name = "btnTop조회"
        Me.btnTop조회.Size = New System.Drawing.Size(74, 33)
        Me.btnTop조회.TabIndex = 6
        Me.btnTop조회.Text = "조회"
        'popTop조회
        Me.popTop조회.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn처방), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn예방접종), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn일괄전자서명), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn전자서명내역조회), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn당직일지, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn당직인계사항입력), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn당직일지작성리스트), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtnHbA1c, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn똑딱어드민웹뷰, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn마약류의료쇼핑방지조회, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn마약류의료쇼핑방지키등록), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn미비기록관리, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bbtn환자안전사고보고, True)})
        Me.popTop조회.Manager = Me.BarManager1
        Me.popTop조회.Name = "popTop조회"
        'btnTopPrint
        Me.btnTopPrint.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnTopPrint.DropDownControl = Me.popTop출력
        Me.btnTopPrint.ImageOptions.Image = CType(resources.GetObject("btnTopPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTopPrint.Location = New System.Drawing.Point(162, 4)
        Me.btnTopPrint.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.btnTopPrint.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnTopPrint.Margin = New System.Windows.Forms.Padding(0)
        Me.btnTopPrint.Name = "btnTopPrint"
        Me.btnTopPrint.Size = New System.Drawing.Size(70, 33)
        Me.btnTopPrint.TabIndex = 3
        Me.btnTopPrint.Text = "출력"
        'popTop출력
        Me.popTop출력.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn수납대장), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn발행번호), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn처방전출력), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn안경처방전출력), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn의무기록출력), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn청구명단출력), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn진료비내역서출력), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn진료비납입확인서), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn채혈업무), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn산재후유증상등록), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn진료명단일괄변경), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn자보산재환자리스트), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn수액바코드출력), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn입퇴원기록지, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn상급병실일괄미적용, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn외래마약향정출력, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn투석마약향정출력), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn공통서식)})
        Me.popTop출력.Manager = Me.BarManager1
        Me.popTop출력.Name = "popTop출력"
        'btnTop삭제
        Me.btnTop삭제.DropDownControl = Me.popTop삭제
        Me.btnTop삭제.ImageOptions.Image = CType(resources.GetObject("btnTop삭제.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTop삭제.Location = New System.Drawing.Point(234, 4)
        Me.btnTop삭제.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.btnTop삭제.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnTop삭제.Margin = New System.Windows.Forms.Padding(0)
        Me.btnTop삭제.Name = "btnTop삭제"
        Me.btnTop삭제.Size = New System.Drawing.Size(70, 33)
        Me.btnTop삭제.TabIndex = 4
        Me.btnTop삭제.Text = "삭제"
        'popTop삭제
        Me.popTop삭제.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn월삭제)})
        Me.popTop삭제.Manager = Me.BarManager1
        Me.popTop삭제.Name = "popTop삭제"
        'panelEx1
        Me.panelEx1.Controls.Add(Me.stab_Main)
        Me.panelEx1.Controls.Add(Me.pnl_Sunap)
        Me.panelEx1.Controls.Add(Me.Splitter5)
        Me.panelEx1.Controls.Add(Me.sTab_DoctorRecords)
        Me.panelEx1.Controls.Add(Me.Splitter3)
        Me.panelEx1.Controls.Add(Me.pnl_Top)
        Me.panelEx1.Controls.Add(Me.Splitter1)
        Me.panelEx1.Controls.Add(Me.pnl_Side)
        Me.panelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelEx1.Location = New System.Drawing.Point(39, 79)
        Me.panelEx1.Name = "panelEx1"
        Me.panelEx1.Size = New System.Drawing.Size(1225, 783)
        Me.panelEx1.TabIndex = 216
        'stab_Main
        Me.stab_Main.BackColor = System.Drawing.Color.Transparent
        Me.stab_Main.CanReorderTabs = False
        Me.stab_Main.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.stab_Main.ColorScheme.TabBackground2 = System.Drawing.Color.Transparent
        Me.stab_Main.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.stab_Main.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.stab_Main.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.stab_Main.Controls.Add(Me.TabPl_Prescription)
        Me.stab_Main.Controls.Add(Me.TabPl_TProgressNote)
        Me.stab_Main.Controls.Add(Me.TabPl_PsyList)
        Me.stab_Main.Controls.Add(Me.TabPl_opHistory)
        Me.stab_Main.Controls.Add(Me.TabPl_Elapsed_Record)
        Me.stab_Main.Controls.Add(Me.pnl_Insulin)
        Me.stab_Main.Controls.Add(Me.TabPl_PTresult)
        Me.stab_Main.Controls.Add(Me.TabPl_Vital)
        Me.stab_Main.Controls.Add(Me.TabPl_Jinryo_Image)
        Me.stab_Main.Controls.Add(Me.TabPl_Treatment)
        Me.stab_Main.Controls.Add(Me.TabPl_Doctor_Record)
        Me.stab_Main.Controls.Add(Me.TabPl_NurseRecord)
        Me.stab_Main.Controls.Add(Me.TabPl_IOSheet)
        Me.stab_Main.Controls.Add(Me.TabPl_TPR)
        Me.stab_Main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.stab_Main.Location = New System.Drawing.Point(0, 336)
        Me.stab_Main.Name = "stab_Main"
        Me.stab_Main.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.stab_Main.SelectedTabIndex = 0
        Me.stab_Main.Size = New System.Drawing.Size(501, 403)
        Me.stab_Main.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Document
        Me.stab_Main.TabIndex = 212
        Me.stab_Main.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.stab_Main.Tabs.Add(Me.sTabi_Prescription)
        Me.stab_Main.Tabs.Add(Me.sTabi_Jinryo_Image)
        Me.stab_Main.Tabs.Add(Me.sTabi_Elapsed_Record)
        Me.stab_Main.Tabs.Add(Me.sTabi_Doctor_Record)
        Me.stab_Main.Tabs.Add(Me.sTabi_Nurse_Record)
        Me.stab_Main.Tabs.Add(Me.sTabi_Vital)
        Me.stab_Main.Tabs.Add(Me.sTabi_Treatment)
        Me.stab_Main.Tabs.Add(Me.sTabi_TPRvb)
        Me.stab_Main.Tabs.Add(Me.sTabi_IOSheet)
        Me.stab_Main.Tabs.Add(Me.sTabi_PTresult)
        Me.stab_Main.Tabs.Add(Me.stabi_insulin)
        Me.stab_Main.Tabs.Add(Me.stabi_opHistory)
        Me.stab_Main.Tabs.Add(Me.stabi_정신치료내역)
        Me.stab_Main.Tabs.Add(Me.stabi_투석실경과기록)
        Me.stab_Main.Text = "TabControl1"
        'TabPl_Prescription
        Me.TabPl_Prescription.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPl_Prescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPl_Prescription.Location = New System.Drawing.Point(0, 25)
        Me.TabPl_Prescription.Name = "TabPl_Prescription"
        Me.TabPl_Prescription.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPl_Prescription.Size = New System.Drawing.Size(501, 378)
        Me.TabPl_Prescription.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabPl_Prescription.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabPl_Prescription.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPl_Prescription.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPl_Prescription.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPl_Prescription.Style.GradientAngle = 90
        Me.TabPl_Prescription.TabIndex = 5
        Me.TabPl_Prescription.TabItem = Me.sTabi_Prescription
        'sTabi_Prescription
        Me.sTabi_Prescription.AttachedControl = Me.TabPl_Prescription
        Me.sTabi_Prescription.Name = "sTabi_Prescription"
        Me.sTabi_Prescription.Text = "처방내역"
        'TabPl_TProgressNote
        Me.TabPl_TProgressNote.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPl_TProgressNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPl_TProgressNote.Location = New System.Drawing.Point(0, 25)
        Me.TabPl_TProgressNote.Name = "TabPl_TProgressNote"
        Me.TabPl_TProgressNote.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPl_TProgressNote.Size = New System.Drawing.Size(501, 378)
        Me.TabPl_TProgressNote.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabPl_TProgressNote.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabPl_TProgressNote.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPl_TProgressNote.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPl_TProgressNote.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPl_TProgressNote.Style.GradientAngle = 90
        Me.TabPl_TProgressNote.TabIndex = 167
        Me.TabPl_TProgressNote.TabItem = Me.stabi_투석실경과기록
        'stabi_투석실경과기록
        Me.stabi_투석실경과기록.AttachedControl = Me.TabPl_TProgressNote
        Me.stabi_투석실경과기록.Name = "stabi_투석실경과기록"
        Me.stabi_투석실경과기록.Text = "투석실경과기록"
        'TabPl_PsyList
        Me.TabPl_PsyList.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPl_PsyList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPl_PsyList.Location = New System.Drawing.Point(0, 25)
        Me.TabPl_PsyList.Name = "TabPl_PsyList"
        Me.TabPl_PsyList.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPl_PsyList.Size = New System.Drawing.Size(501, 378)
        Me.TabPl_PsyList.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabPl_PsyList.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabPl_PsyList.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPl_PsyList.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPl_PsyList.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPl_PsyList.Style.GradientAngle = 90
        Me.TabPl_PsyList.TabIndex = 130
        Me.TabPl_PsyList.TabItem = Me.stabi_정신치료내역
        'stabi_정신치료내역
        Me.stabi_정신치료내역.AttachedControl = Me.TabPl_PsyList
        Me.stabi_정신치료내역.Name = "stabi_정신치료내역"
        Me.stabi_정신치료내역.Text = "정신치료내역"
        'TabPl_opHistory
        Me.TabPl_opHistory.Controls.Add(Me.uOpHistory)
        Me.TabPl_opHistory.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPl_opHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPl_opHistory.Location = New System.Drawing.Point(0, 25)
        Me.TabPl_opHistory.Name = "TabPl_opHistory"
        Me.TabPl_opHistory.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPl_opHistory.Size = New System.Drawing.Size(501, 378)
        Me.TabPl_opHistory.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabPl_opHistory.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabPl_opHistory.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPl_opHistory.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPl_opHistory.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPl_opHistory.Style.GradientAngle = 90
        Me.TabPl_opHistory.TabIndex = 96
        Me.TabPl_opHistory.TabItem = Me.stabi_opHistory
        'uOpHistory
        Me.uOpHistory.Column1Width = 155
        Me.uOpHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uOpHistory.Kind_ProgressNote = pelnodexControls.userProgressNote.Kind.검안실경과
        Me.uOpHistory.Location = New System.Drawing.Point(1, 1)
        Me.uOpHistory.Name = "uOpHistory"
        Me.uOpHistory.Size = New System.Drawing.Size(499, 376)
        Me.uOpHistory.TabIndex = 2
        'stabi_opHistory
        Me.stabi_opHistory.AttachedControl = Me.TabPl_opHistory
        Me.stabi_opHistory.Name = "stabi_opHistory"
        Me.stabi_opHistory.Text = "검안실경과기록"
        'TabPl_Elapsed_Record
        Me.TabPl_Elapsed_Record.DisabledBackColor = System.Drawing.Color.Empty
    End Sub
End Class
