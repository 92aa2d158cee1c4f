<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHotkeyList2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHotkeyList2))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.btnTop_입력 = New DevComponents.DotNetBar.ButtonX()
        Me.btnTop_종료 = New DevComponents.DotNetBar.ButtonX()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.Hotkeylist1 = New melriLin.hotkeylist()
        Me.HotkeyTab1 = New melriLin.hotkeyTab()
        Me.lnkDispClear = New System.Windows.Forms.LinkLabel()
        Me.lnkDispSave = New System.Windows.Forms.LinkLabel()
        Me.PanelEx1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx1.Controls.Add(Me.lnkDispClear)
        Me.PanelEx1.Controls.Add(Me.lnkDispSave)
        Me.PanelEx1.Controls.Add(Me.btnTop_입력)
        Me.PanelEx1.Controls.Add(Me.btnTop_종료)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1134, 32)
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 4
        Me.PanelEx1.Text = " 항목을 체크 후 입력버튼을 누르세요."
        '
        'btnTop_입력
        '
        Me.btnTop_입력.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTop_입력.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTop_입력.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnTop_입력.Location = New System.Drawing.Point(1005, 3)
        Me.btnTop_입력.Name = "btnTop_입력"
        Me.btnTop_입력.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnTop_입력.Size = New System.Drawing.Size(62, 26)
        Me.btnTop_입력.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnTop_입력.TabIndex = 3
        Me.btnTop_입력.Text = "입력"
        '
        'btnTop_종료
        '
        Me.btnTop_종료.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTop_종료.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTop_종료.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnTop_종료.Location = New System.Drawing.Point(1069, 3)
        Me.btnTop_종료.Name = "btnTop_종료"
        Me.btnTop_종료.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnTop_종료.Size = New System.Drawing.Size(62, 26)
        Me.btnTop_종료.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnTop_종료.TabIndex = 2
        Me.btnTop_종료.Text = "종료"
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(287, 32)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 668)
        Me.Splitter1.TabIndex = 6
        Me.Splitter1.TabStop = False
        '
        'Hotkeylist1
        '
        Me.Hotkeylist1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Hotkeylist1.Location = New System.Drawing.Point(290, 32)
        Me.Hotkeylist1.Name = "Hotkeylist1"
        Me.Hotkeylist1.Size = New System.Drawing.Size(844, 668)
        Me.Hotkeylist1.TabIndex = 7
        '
        'HotkeyTab1
        '
        Me.HotkeyTab1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HotkeyTab1.Dock = System.Windows.Forms.DockStyle.Left
        Me.HotkeyTab1.Location = New System.Drawing.Point(0, 32)
        Me.HotkeyTab1.Name = "HotkeyTab1"
        Me.HotkeyTab1.Size = New System.Drawing.Size(287, 668)
        Me.HotkeyTab1.TabIndex = 5
        '
        'lnkDispClear
        '
        Me.lnkDispClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkDispClear.AutoSize = True
        Me.lnkDispClear.LinkColor = System.Drawing.Color.DimGray
        Me.lnkDispClear.Location = New System.Drawing.Point(953, 10)
        Me.lnkDispClear.Name = "lnkDispClear"
        Me.lnkDispClear.Size = New System.Drawing.Size(41, 12)
        Me.lnkDispClear.TabIndex = 7
        Me.lnkDispClear.Text = "초기화"
        '
        'lnkDispSave
        '
        Me.lnkDispSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkDispSave.AutoSize = True
        Me.lnkDispSave.Location = New System.Drawing.Point(894, 10)
        Me.lnkDispSave.Name = "lnkDispSave"
        Me.lnkDispSave.Size = New System.Drawing.Size(53, 12)
        Me.lnkDispSave.TabIndex = 6
        Me.lnkDispSave.Text = "화면저장"
        '
        'frmHotkeyList2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1134, 700)
        Me.Controls.Add(Me.Hotkeylist1)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.HotkeyTab1)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmHotkeyList2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmHotkeyList2"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btnTop_입력 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnTop_종료 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents HotkeyTab1 As hotkeyTab
    Friend WithEvents Splitter1 As Splitter
    Friend WithEvents Hotkeylist1 As hotkeylist
    Friend WithEvents lnkDispClear As LinkLabel
    Friend WithEvents lnkDispSave As LinkLabel
End Class
