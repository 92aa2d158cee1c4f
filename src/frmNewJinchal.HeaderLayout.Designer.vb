Partial Class frmNewJinchal
    Inherits DevComponents.DotNetBar.OfficeForm

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()

        Me.lblTop_적용.Location = New System.Drawing.Point(877, 28)
        Me.lblTop_적용.Name = "lblTop_적용"
        Me.lblTop_적용.Size = New System.Drawing.Size(47, 21)
        Me.lblTop_적용.TabIndex = 182
        Me.lblTop_적용.Text = "적용"
        Me.lblTop_적용.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txt_HD
        '
        '
        '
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
        Me.com_SjGubun.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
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
        Me.com_Mansung.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.com_Mansung.TabIndex = 179
        '
        'LabelX13
        '
        '
        '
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
        '
        '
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
        'btnTop2_일수
        '
        Me.btnTop2_일수.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTop2_일수.BackColor = System.Drawing.Color.Brown
        Me.btnTop2_일수.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnTop2_일수.Location = New System.Drawing.Point(836, 30)
        Me.btnTop2_일수.Name = "btnTop2_일수"
        Me.btnTop2_일수.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnTop2_일수.Size = New System.Drawing.Size(34, 20)
        Me.btnTop2_일수.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnTop2_일수.TabIndex = 176
        Me.btnTop2_일수.Text = "일수"
        '
        'chkTop2_추가
        '
        Me.chkTop2_추가.AutoSize = True
        '
        '
        '
        Me.chkTop2_추가.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkTop2_추가.Location = New System.Drawing.Point(790, 30)
        Me.chkTop2_추가.Name = "chkTop2_추가"
        Me.chkTop2_추가.Size = New System.Drawing.Size(51, 18)
        Me.chkTop2_추가.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.chkTop2_추가.TabIndex = 175
        Me.chkTop2_추가.Text = "추가"
        Me.chkTop2_추가.TextColor = System.Drawing.Color.Black
        '
        'com_Gyobu
        '
        Me.com_Gyobu.DisplayMember = "Text"
        Me.com_Gyobu.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_Gyobu.DropDownWidth = 120
        Me.com_Gyobu.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.com_Gyobu.FormattingEnabled = True
        Me.com_Gyobu.ItemHeight = 16
        Me.com_Gyobu.Location = New System.Drawing.Point(727, 28)
        Me.com_Gyobu.Name = "com_Gyobu"
        Me.com_Gyobu.Size = New System.Drawing.Size(57, 22)
        Me.com_Gyobu.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.com_Gyobu.TabIndex = 174
        '
        'LabelX11
        '
        '
        '
        '
        Me.LabelX11.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX11.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX11.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX11.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX11.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX11.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX11.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX11.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX11.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX11.ForeColor = System.Drawing.Color.Black
        Me.LabelX11.Location = New System.Drawing.Point(677, 28)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(47, 21)
        Me.LabelX11.TabIndex = 173
        Me.LabelX11.Text = "번호"
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txt_Gigan
        '
        '
        '
        '
        Me.txt_Gigan.Border.Class = "TextBoxBorder"
        Me.txt_Gigan.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Gigan.Location = New System.Drawing.Point(644, 28)
        Me.txt_Gigan.Name = "txt_Gigan"
        Me.txt_Gigan.PreventEnterBeep = True
        Me.txt_Gigan.Size = New System.Drawing.Size(30, 21)
        Me.txt_Gigan.TabIndex = 172
        Me.txt_Gigan.Text = "11"
        '
        'LabelX10
        '
        '
        '
        '
        Me.LabelX10.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX10.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX10.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX10.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX10.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX10.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX10.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX10.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX10.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX10.ForeColor = System.Drawing.Color.Black
        Me.LabelX10.Location = New System.Drawing.Point(595, 28)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(47, 21)
        Me.LabelX10.TabIndex = 171
        Me.LabelX10.Text = "기간"
        Me.LabelX10.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txt_Yewe
        '
        '
        '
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
        '
        '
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
        '
        '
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
        '
        '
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
        '
        '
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
        '
        '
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
        '
        '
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
        '
        '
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
        Me.com_InOut.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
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
        Me.com_Gongsang.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.com_Gongsang.TabIndex = 161
        '
        'LabelX5
        '
        '
        '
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
        Me.LabelX5.Location = New System.Drawing.Point(393, 28)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(36, 21)
        Me.LabelX5.TabIndex = 160
        Me.LabelX5.Text = "구분"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX4
        '
        '
        '
        '
        Me.LabelX4.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX4.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX4.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX4.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX4.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX4.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX4.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX4.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX4.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX4.ForeColor = System.Drawing.Color.Black
        Me.LabelX4.Location = New System.Drawing.Point(393, 3)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(36, 21)
        Me.LabelX4.TabIndex = 159
        Me.LabelX4.Text = "공상"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX3
        '
        '
        '
        '
        Me.LabelX3.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX3.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX3.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX3.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX3.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX3.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX3.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX3.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX3.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.ForeColor = System.Drawing.Color.Black
        Me.LabelX3.Location = New System.Drawing.Point(5, 28)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(47, 21)
        Me.LabelX3.TabIndex = 158
        Me.LabelX3.Text = "이름"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'com_Jinchal
        '
        Me.com_Jinchal.DisplayMember = "Text"
        Me.com_Jinchal.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_Jinchal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.com_Jinchal.DropDownWidth = 120
        Me.com_Jinchal.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.com_Jinchal.FormattingEnabled = True
        Me.com_Jinchal.ItemHeight = 16
        Me.com_Jinchal.Location = New System.Drawing.Point(241, 3)
        Me.com_Jinchal.Name = "com_Jinchal"
        Me.com_Jinchal.Size = New System.Drawing.Size(108, 22)
        Me.com_Jinchal.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.com_Jinchal.TabIndex = 157
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX1.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX1.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX1.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX1.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX1.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX1.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX1.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX1.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.Black
        Me.LabelX1.Location = New System.Drawing.Point(192, 3)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(47, 21)
        Me.LabelX1.TabIndex = 156
        Me.LabelX1.Text = "진료실"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'com_ExamIndex
        '
        Me.com_ExamIndex.DisplayMember = "Text"
        Me.com_ExamIndex.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_ExamIndex.DropDownWidth = 120
        Me.com_ExamIndex.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.com_ExamIndex.FormattingEnabled = True
        Me.com_ExamIndex.ItemHeight = 16
        Me.com_ExamIndex.Location = New System.Drawing.Point(322, 28)
        Me.com_ExamIndex.Name = "com_ExamIndex"
        Me.com_ExamIndex.Size = New System.Drawing.Size(65, 22)
        Me.com_ExamIndex.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.com_ExamIndex.TabIndex = 41
        '
        'com_Chojae
        '
        Me.com_Chojae.DisplayMember = "Text"
        Me.com_Chojae.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_Chojae.DropDownWidth = 160
        Me.com_Chojae.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.com_Chojae.FormattingEnabled = True
        Me.com_Chojae.ItemHeight = 16
        Me.com_Chojae.Location = New System.Drawing.Point(241, 28)
        Me.com_Chojae.Name = "com_Chojae"
        Me.com_Chojae.Size = New System.Drawing.Size(79, 22)
        Me.com_Chojae.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.com_Chojae.TabIndex = 40
        '
        'lblTop_초재진
        '
        '
        '
        '
        Me.lblTop_초재진.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblTop_초재진.BackgroundStyle.BorderBottomWidth = 1
        Me.lblTop_초재진.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.lblTop_초재진.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblTop_초재진.BackgroundStyle.BorderLeftWidth = 1
        Me.lblTop_초재진.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblTop_초재진.BackgroundStyle.BorderRightWidth = 1
        Me.lblTop_초재진.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblTop_초재진.BackgroundStyle.BorderTopWidth = 1
        Me.lblTop_초재진.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTop_초재진.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblTop_초재진.ForeColor = System.Drawing.Color.Black
        Me.lblTop_초재진.Location = New System.Drawing.Point(192, 28)
        Me.lblTop_초재진.Name = "lblTop_초재진"
        Me.lblTop_초재진.Size = New System.Drawing.Size(47, 21)
        Me.lblTop_초재진.TabIndex = 39
        Me.lblTop_초재진.Text = "초재진"
        Me.lblTop_초재진.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txt_Sexage
        '
        '
        '
        '
        Me.txt_Sexage.Border.Class = "TextBoxBorder"
        Me.txt_Sexage.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Sexage.Location = New System.Drawing.Point(121, 28)
        Me.txt_Sexage.Name = "txt_Sexage"
        Me.txt_Sexage.PreventEnterBeep = True
        Me.txt_Sexage.Size = New System.Drawing.Size(65, 21)
        Me.txt_Sexage.TabIndex = 37
        Me.txt_Sexage.Text = "M/31"
        '
        'txt_Suname
        '
        '
        '
        '
        Me.txt_Suname.Border.Class = "TextBoxBorder"
        Me.txt_Suname.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Suname.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txt_Suname.Location = New System.Drawing.Point(54, 28)
        Me.txt_Suname.Name = "txt_Suname"
        Me.txt_Suname.PreventEnterBeep = True
        Me.txt_Suname.Size = New System.Drawing.Size(64, 21)
        Me.txt_Suname.TabIndex = 36
        Me.txt_Suname.Text = "홍길동"
        '
        'com_Yuhyung
        '
        Me.com_Yuhyung.DisplayMember = "Text"
        Me.com_Yuhyung.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_Yuhyung.DropDownWidth = 120
        Me.com_Yuhyung.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.com_Yuhyung.FormattingEnabled = True
        Me.com_Yuhyung.ItemHeight = 16
        Me.com_Yuhyung.Location = New System.Drawing.Point(121, 3)
        Me.com_Yuhyung.Name = "com_Yuhyung"
        Me.com_Yuhyung.Size = New System.Drawing.Size(65, 22)
        Me.com_Yuhyung.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.com_Yuhyung.TabIndex = 35
        '
        'txt_Chart
        '
        '
        '
        '
        Me.txt_Chart.Border.Class = "TextBoxBorder"
        Me.txt_Chart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Chart.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txt_Chart.Location = New System.Drawing.Point(54, 3)
        Me.txt_Chart.Name = "txt_Chart"
        Me.txt_Chart.PreventEnterBeep = True
        Me.txt_Chart.Size = New System.Drawing.Size(64, 21)
        Me.txt_Chart.TabIndex = 34
        Me.txt_Chart.Text = "12345678"
        '
        'lblTop2_차트
        '
        Me.lblTop2_차트.BackColor = System.Drawing.Color.Bisque
        '
        '
        '
        Me.lblTop2_차트.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblTop2_차트.BackgroundStyle.BorderBottomWidth = 1
        Me.lblTop2_차트.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.lblTop2_차트.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblTop2_차트.BackgroundStyle.BorderLeftWidth = 1
        Me.lblTop2_차트.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblTop2_차트.BackgroundStyle.BorderRightWidth = 1
        Me.lblTop2_차트.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblTop2_차트.BackgroundStyle.BorderTopWidth = 1
        Me.lblTop2_차트.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTop2_차트.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblTop2_차트.ForeColor = System.Drawing.Color.Black
        Me.lblTop2_차트.Location = New System.Drawing.Point(5, 3)
        Me.lblTop2_차트.Name = "lblTop2_차트"
        Me.lblTop2_차트.Size = New System.Drawing.Size(47, 21)
        Me.lblTop2_차트.TabIndex = 33
        Me.lblTop2_차트.Text = "차트"
        Me.lblTop2_차트.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.chkPulv)
        Me.FlowLayoutPanel1.Controls.Add(Me.chk_Gongdong)
        Me.FlowLayoutPanel1.Controls.Add(Me.chk_SjHuhyu)
        Me.FlowLayoutPanel1.Controls.Add(Me.chk_Request)
        Me.FlowLayoutPanel1.Controls.Add(Me.chk_NotIbwon)
        Me.FlowLayoutPanel1.Controls.Add(Me.chk_Pregnant)
        Me.FlowLayoutPanel1.Controls.Add(Me.chk_Restrict)
        Me.FlowLayoutPanel1.Controls.Add(Me.chk_Duty)
        Me.FlowLayoutPanel1.Controls.Add(Me.chk_Stat)
        Me.FlowLayoutPanel1.Controls.Add(Me.chk조제료미산정)
        Me.FlowLayoutPanel1.Controls.Add(Me.chkS)
        Me.FlowLayoutPanel1.Controls.Add(Me.chk투석)
        Me.FlowLayoutPanel1.Controls.Add(Me.chk감염X)
        Me.FlowLayoutPanel1.Controls.Add(Me.chkPatientIndex)
        Me.FlowLayoutPanel1.Controls.Add(Me.chkDiff)
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(1186, -1)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(585, 55)
        Me.FlowLayoutPanel1.TabIndex = 17
        '
        'chkPulv
        '
        Me.chkPulv.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkPulv.AutoSize = True
        '
        '
        '
        Me.chkPulv.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPulv.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkPulv.Location = New System.Drawing.Point(0, 0)
        Me.chkPulv.Margin = New System.Windows.Forms.Padding(0)
        Me.chkPulv.Name = "chkPulv"
        Me.chkPulv.Size = New System.Drawing.Size(89, 18)
        Me.chkPulv.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.chkPulv.TabIndex = 189
        Me.chkPulv.Text = "가루약처방"
        '
        'chk_Gongdong
        '
        Me.chk_Gongdong.AutoSize = True
        '
        '
        '
        Me.chk_Gongdong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Gongdong.Location = New System.Drawing.Point(0, 18)
        Me.chk_Gongdong.Margin = New System.Windows.Forms.Padding(0)
        Me.chk_Gongdong.Name = "chk_Gongdong"
        Me.chk_Gongdong.Size = New System.Drawing.Size(76, 18)
        Me.chk_Gongdong.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.chk_Gongdong.TabIndex = 181
        Me.chk_Gongdong.Text = "공동시설"
        Me.chk_Gongdong.TextColor = System.Drawing.Color.Black
        '
        'chk_SjHuhyu
        '
        Me.chk_SjHuhyu.AutoSize = True
        '
        '
        '
        Me.chk_SjHuhyu.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_SjHuhyu.Location = New System.Drawing.Point(0, 36)
        Me.chk_SjHuhyu.Margin = New System.Windows.Forms.Padding(0)
        Me.chk_SjHuhyu.Name = "chk_SjHuhyu"
        Me.chk_SjHuhyu.Size = New System.Drawing.Size(76, 18)
        Me.chk_SjHuhyu.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.chk_SjHuhyu.TabIndex = 182
        Me.chk_SjHuhyu.Text = "후유장애"
        Me.chk_SjHuhyu.TextColor = System.Drawing.Color.Black
        '
        'chk_Request
        '
        Me.chk_Request.AutoSize = True
        '
        '
        '
        Me.chk_Request.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Request.Location = New System.Drawing.Point(89, 0)
        Me.chk_Request.Margin = New System.Windows.Forms.Padding(0)
        Me.chk_Request.Name = "chk_Request"
        Me.chk_Request.Size = New System.Drawing.Size(76, 18)
        Me.chk_Request.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.chk_Request.TabIndex = 183
        Me.chk_Request.Text = "의뢰여부"
        Me.chk_Request.TextColor = System.Drawing.Color.Blue
        '
        'chk_NotIbwon
        '
        Me.chk_NotIbwon.AutoSize = True
        '
        '
        '
        Me.chk_NotIbwon.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_NotIbwon.Location = New System.Drawing.Point(89, 18)
        Me.chk_NotIbwon.Margin = New System.Windows.Forms.Padding(0)
        Me.chk_NotIbwon.Name = "chk_NotIbwon"
        Me.chk_NotIbwon.Size = New System.Drawing.Size(117, 18)
        Me.chk_NotIbwon.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.chk_NotIbwon.TabIndex = 184
        Me.chk_NotIbwon.Text = "상급병실 미적용"
        Me.chk_NotIbwon.TextColor = System.Drawing.Color.Black
        '
        'chk_Pregnant
        '
        Me.chk_Pregnant.AutoSize = True
        '
        '
        '
        Me.chk_Pregnant.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Pregnant.Location = New System.Drawing.Point(89, 36)
        Me.chk_Pregnant.Margin = New System.Windows.Forms.Padding(0)
        Me.chk_Pregnant.Name = "chk_Pregnant"
        Me.chk_Pregnant.Size = New System.Drawing.Size(51, 18)
        Me.chk_Pregnant.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.chk_Pregnant.TabIndex = 185
        Me.chk_Pregnant.Text = "임부"
        Me.chk_Pregnant.TextColor = System.Drawing.Color.Black
        '
        'chk_Restrict
        '
        '
        '
        '
        Me.chk_Restrict.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Restrict.Location = New System.Drawing.Point(206, 0)
        Me.chk_Restrict.Margin = New System.Windows.Forms.Padding(0)
        Me.chk_Restrict.Name = "chk_Restrict"
        Me.chk_Restrict.Size = New System.Drawing.Size(70, 18)
        Me.chk_Restrict.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.chk_Restrict.TabIndex = 186
        Me.chk_Restrict.Text = "급여제한"
        Me.chk_Restrict.TextColor = System.Drawing.Color.Red
        '
        'chk_Duty
        '
        Me.chk_Duty.AutoSize = True
        '
        '
        '
        Me.chk_Duty.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Duty.Location = New System.Drawing.Point(206, 18)
        Me.chk_Duty.Margin = New System.Windows.Forms.Padding(0)
        Me.chk_Duty.Name = "chk_Duty"
        Me.chk_Duty.Size = New System.Drawing.Size(51, 18)
        Me.chk_Duty.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.chk_Duty.TabIndex = 187
        Me.chk_Duty.Text = "과세"
        Me.chk_Duty.TextColor = System.Drawing.Color.Red
        '
        'chk_Stat
        '
        Me.chk_Stat.AutoSize = True
        '
        '
        '
        Me.chk_Stat.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Stat.Location = New System.Drawing.Point(206, 36)
        Me.chk_Stat.Margin = New System.Windows.Forms.Padding(0)
        Me.chk_Stat.Name = "chk_Stat"
        Me.chk_Stat.Size = New System.Drawing.Size(51, 18)
        Me.chk_Stat.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.chk_Stat.TabIndex = 188
        Me.chk_Stat.Text = "응급"
        Me.chk_Stat.TextColor = System.Drawing.Color.Red
        '
        'chk조제료미산정
        '
        Me.chk조제료미산정.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chk조제료미산정.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk조제료미산정.Location = New System.Drawing.Point(276, 0)
        Me.chk조제료미산정.Margin = New System.Windows.Forms.Padding(0)
        Me.chk조제료미산정.Name = "chk조제료미산정"
        Me.chk조제료미산정.Size = New System.Drawing.Size(95, 18)
        Me.chk조제료미산정.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.chk조제료미산정.TabIndex = 174
        Me.chk조제료미산정.Text = "조제료미산정"
        Me.chk조제료미산정.TextColor = System.Drawing.Color.Blue
        Me.chk조제료미산정.Visible = False
        '
        'chkS
        '
        Me.chkS.AutoSize = True
        Me.chkS.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkS.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkS.Location = New System.Drawing.Point(276, 18)
        Me.chkS.Margin = New System.Windows.Forms.Padding(0)
        Me.chkS.Name = "chkS"
        Me.chkS.Size = New System.Drawing.Size(80, 18)
        Me.chkS.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.chkS.TabIndex = 190
        Me.chkS.Text = "호출 안함"
        '
        'chk투석
        '
        Me.chk투석.AutoSize = True
        Me.chk투석.BackColor = System.Drawing.Color.Transparent
        End Sub

End Class
