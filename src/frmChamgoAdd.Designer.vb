<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChamgoAdd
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmChamgoAdd))
        Me.SuperTabControl1 = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.lab_Chart = New DevComponents.DotNetBar.LabelX()
        Me.txtName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.chkG = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txtF = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.chkF = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txtG = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.chkE = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkA = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkD = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkB = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkC = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.btnSave = New DevComponents.DotNetBar.ButtonItem()
        Me.btnExit = New DevComponents.DotNetBar.ButtonItem()
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControl1.SuspendLayout()
        Me.SuperTabControlPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SuperTabControl1
        '
        '
        'SuperTabControl1.ControlBox.CloseBox
        '
        Me.SuperTabControl1.ControlBox.CloseBox.Name = ""
        '
        'SuperTabControl1.ControlBox.MenuBox
        '
        Me.SuperTabControl1.ControlBox.MenuBox.Name = ""
        Me.SuperTabControl1.ControlBox.Name = ""
        Me.SuperTabControl1.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabControl1.ControlBox.MenuBox, Me.SuperTabControl1.ControlBox.CloseBox})
        Me.SuperTabControl1.ControlBox.Visible = False
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel1)
        Me.SuperTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControl1.Name = "SuperTabControl1"
        Me.SuperTabControl1.ReorderTabsEnabled = True
        Me.SuperTabControl1.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.SuperTabControl1.SelectedTabIndex = 0
        Me.SuperTabControl1.Size = New System.Drawing.Size(618, 325)
        Me.SuperTabControl1.TabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SuperTabControl1.TabIndex = 7
        Me.SuperTabControl1.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1, Me.btnSave, Me.btnExit})
        Me.SuperTabControl1.Text = "SuperTabControl1"
        '
        'SuperTabControlPanel1
        '
        Me.SuperTabControlPanel1.Controls.Add(Me.lab_Chart)
        Me.SuperTabControlPanel1.Controls.Add(Me.txtName)
        Me.SuperTabControlPanel1.Controls.Add(Me.chkG)
        Me.SuperTabControlPanel1.Controls.Add(Me.txtF)
        Me.SuperTabControlPanel1.Controls.Add(Me.chkF)
        Me.SuperTabControlPanel1.Controls.Add(Me.txtG)
        Me.SuperTabControlPanel1.Controls.Add(Me.chkE)
        Me.SuperTabControlPanel1.Controls.Add(Me.chkA)
        Me.SuperTabControlPanel1.Controls.Add(Me.chkD)
        Me.SuperTabControlPanel1.Controls.Add(Me.chkB)
        Me.SuperTabControlPanel1.Controls.Add(Me.chkC)
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Location = New System.Drawing.Point(0, 35)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Size = New System.Drawing.Size(618, 290)
        Me.SuperTabControlPanel1.TabIndex = 1
        Me.SuperTabControlPanel1.TabItem = Me.SuperTabItem1
        '
        'lab_Chart
        '
        Me.lab_Chart.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lab_Chart.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lab_Chart.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lab_Chart.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lab_Chart.Location = New System.Drawing.Point(3, 6)
        Me.lab_Chart.Name = "lab_Chart"
        Me.lab_Chart.Size = New System.Drawing.Size(68, 25)
        Me.lab_Chart.Symbol = ChrW(&HF0DA)
        Me.lab_Chart.SymbolSize = 10.0!
        Me.lab_Chart.TabIndex = 130
        Me.lab_Chart.Text = "특정내역"
        '
        'txtName
        '
        '
        '
        '
        Me.txtName.Border.Class = "TextBoxBorder"
        Me.txtName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtName.Location = New System.Drawing.Point(97, 6)
        Me.txtName.Name = "txtName"
        Me.txtName.PreventEnterBeep = True
        Me.txtName.Size = New System.Drawing.Size(494, 21)
        Me.txtName.TabIndex = 120
        '
        'chkG
        '
        Me.chkG.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkG.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkG.Location = New System.Drawing.Point(97, 228)
        Me.chkG.Name = "chkG"
        Me.chkG.Size = New System.Drawing.Size(402, 23)
        Me.chkG.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.chkG.TabIndex = 123
        Me.chkG.Text = "A~F에 해당하지 않는 사유"
        '
        'txtF
        '
        '
        '
        '
        Me.txtF.Border.Class = "TextBoxBorder"
        Me.txtF.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtF.Enabled = False
        Me.txtF.Location = New System.Drawing.Point(115, 203)
        Me.txtF.Name = "txtF"
        Me.txtF.PreventEnterBeep = True
        Me.txtF.Size = New System.Drawing.Size(476, 21)
        Me.txtF.TabIndex = 121
        '
        'chkF
        '
        Me.chkF.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkF.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkF.Location = New System.Drawing.Point(97, 178)
        Me.chkF.Name = "chkF"
        Me.chkF.Size = New System.Drawing.Size(402, 23)
        Me.chkF.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.chkF.TabIndex = 124
        Me.chkF.Text = "F. 행위비급여 목록 진료행위"
        '
        'txtG
        '
        '
        '
        '
        Me.txtG.Border.Class = "TextBoxBorder"
        Me.txtG.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtG.Enabled = False
        Me.txtG.Location = New System.Drawing.Point(115, 257)
        Me.txtG.Name = "txtG"
        Me.txtG.PreventEnterBeep = True
        Me.txtG.Size = New System.Drawing.Size(476, 21)
        Me.txtG.TabIndex = 122
        '
        'chkE
        '
        Me.chkE.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkE.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkE.Location = New System.Drawing.Point(97, 149)
        Me.chkE.Name = "chkE"
        Me.chkE.Size = New System.Drawing.Size(402, 23)
        Me.chkE.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.chkE.TabIndex = 125
        Me.chkE.Text = "E. 검사"
        '
        'chkA
        '
        Me.chkA.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkA.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkA.Location = New System.Drawing.Point(97, 33)
        Me.chkA.Name = "chkA"
        Me.chkA.Size = New System.Drawing.Size(402, 23)
        Me.chkA.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.chkA.TabIndex = 126
        Me.chkA.Text = "A. 원외처방전발급"
        '
        'chkD
        '
        Me.chkD.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkD.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkD.Location = New System.Drawing.Point(97, 120)
        Me.chkD.Name = "chkD"
        Me.chkD.Size = New System.Drawing.Size(402, 23)
        Me.chkD.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.chkD.TabIndex = 127
        Me.chkD.Text = "D. 처치 및 수술"
        '
        'chkB
        '
        Me.chkB.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkB.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkB.Location = New System.Drawing.Point(97, 62)
        Me.chkB.Name = "chkB"
        Me.chkB.Size = New System.Drawing.Size(402, 23)
        Me.chkB.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.chkB.TabIndex = 128
        Me.chkB.Text = "B. 원내직접조제(경구,외용제,주사제등)"
        '
        'chkC
        '
        Me.chkC.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkC.Location = New System.Drawing.Point(97, 91)
        Me.chkC.Name = "chkC"
        Me.chkC.Size = New System.Drawing.Size(402, 23)
        Me.chkC.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.chkC.TabIndex = 129
        Me.chkC.Text = "C. 이학요법"
        '
        'SuperTabItem1
        '
        Me.SuperTabItem1.AttachedControl = Me.SuperTabControlPanel1
        Me.SuperTabItem1.GlobalItem = False
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Text = "JT018"
        '
        'btnSave
        '
        Me.btnSave.BeginGroup = True
        Me.btnSave.ImagePosition = CType(2, DevComponents.DotNetBar.eImagePosition)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Symbol = ChrW(&HF046)
        '
        'btnExit
        '
        Me.btnExit.ImagePosition = CType(2, DevComponents.DotNetBar.eImagePosition)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Symbol = ChrW(&HF011)
        Me.btnExit.SymbolColor = System.Drawing.Color.Red
        '
        'frmChamgoAdd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(618, 325)
        Me.Controls.Add(Me.SuperTabControl1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmChamgoAdd"
        Me.Text = "참고사항입력"
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControl1.ResumeLayout(False)
        Me.SuperTabControlPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SuperTabControl1 As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents SuperTabControlPanel1 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents lab_Chart As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents chkG As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents txtF As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents chkF As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents txtG As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents chkE As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkA As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkD As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkB As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkC As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents SuperTabItem1 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonItem
End Class
