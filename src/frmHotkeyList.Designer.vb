<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHotkeyList
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHotkeyList))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.btnTop_입력 = New DevComponents.DotNetBar.ButtonX()
        Me.btnTop_종료 = New DevComponents.DotNetBar.ButtonX()
        Me.Hotkeylist1 = New melriLin.hotkeylist()
        Me.lnkDispSave = New System.Windows.Forms.LinkLabel()
        Me.lnkDispClear = New System.Windows.Forms.LinkLabel()
        Me.PanelEx1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.PanelEx1.Controls.Add(Me.lnkDispClear)
        Me.PanelEx1.Controls.Add(Me.lnkDispSave)
        Me.PanelEx1.Controls.Add(Me.btnTop_입력)
        Me.PanelEx1.Controls.Add(Me.btnTop_종료)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(778, 32)
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        Me.PanelEx1.Text = " 항목을 체크 후 입력버튼을 누르세요."
        '
        'btnTop_입력
        '
        Me.btnTop_입력.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTop_입력.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTop_입력.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnTop_입력.Location = New System.Drawing.Point(649, 3)
        Me.btnTop_입력.Name = "btnTop_입력"
        Me.btnTop_입력.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnTop_입력.Size = New System.Drawing.Size(62, 26)
        Me.btnTop_입력.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.btnTop_입력.TabIndex = 3
        Me.btnTop_입력.Text = "입력"
        '
        'btnTop_종료
        '
        Me.btnTop_종료.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTop_종료.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTop_종료.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnTop_종료.Location = New System.Drawing.Point(713, 3)
        Me.btnTop_종료.Name = "btnTop_종료"
        Me.btnTop_종료.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnTop_종료.Size = New System.Drawing.Size(62, 26)
        Me.btnTop_종료.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.btnTop_종료.TabIndex = 2
        Me.btnTop_종료.Text = "종료"
        '
        'Hotkeylist1
        '
        Me.Hotkeylist1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Hotkeylist1.Location = New System.Drawing.Point(0, 32)
        Me.Hotkeylist1.Name = "Hotkeylist1"
        Me.Hotkeylist1.Size = New System.Drawing.Size(778, 561)
        Me.Hotkeylist1.TabIndex = 4
        '
        'lnkDispSave
        '
        Me.lnkDispSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkDispSave.AutoSize = True
        Me.lnkDispSave.Location = New System.Drawing.Point(538, 9)
        Me.lnkDispSave.Name = "lnkDispSave"
        Me.lnkDispSave.Size = New System.Drawing.Size(53, 12)
        Me.lnkDispSave.TabIndex = 4
        Me.lnkDispSave.Text = "화면저장"
        '
        'lnkDispClear
        '
        Me.lnkDispClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkDispClear.AutoSize = True
        Me.lnkDispClear.LinkColor = System.Drawing.Color.DimGray
        Me.lnkDispClear.Location = New System.Drawing.Point(597, 9)
        Me.lnkDispClear.Name = "lnkDispClear"
        Me.lnkDispClear.Size = New System.Drawing.Size(41, 12)
        Me.lnkDispClear.TabIndex = 5
        Me.lnkDispClear.Text = "초기화"
        '
        'frmHotkeyList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(778, 593)
        Me.Controls.Add(Me.Hotkeylist1)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmHotkeyList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmHotkeyList"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Hotkeylist1 As hotkeylist
    Friend WithEvents btnTop_입력 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnTop_종료 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lnkDispClear As LinkLabel
    Friend WithEvents lnkDispSave As LinkLabel
End Class
