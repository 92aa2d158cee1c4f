<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AlertBox
    Inherits System.Windows.Forms.UserControl

    'UserControl은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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
        Me.pnl = New DevComponents.DotNetBar.PanelEx()
        Me.lblSymbol = New DevComponents.DotNetBar.LabelX()
        Me.pnl.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl
        '
        Me.pnl.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnl.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.pnl.Controls.Add(Me.lblSymbol)
        Me.pnl.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl.Location = New System.Drawing.Point(0, 0)
        Me.pnl.Name = "pnl"
        Me.pnl.Size = New System.Drawing.Size(315, 87)
        Me.pnl.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnl.Style.BackColor1.Color = System.Drawing.Color.DimGray
        Me.pnl.Style.BackColor2.Color = System.Drawing.Color.Silver
        Me.pnl.Style.Border = CType(1, DevComponents.DotNetBar.eBorderType)
        Me.pnl.Style.BorderColor.Color = System.Drawing.Color.Black
        Me.pnl.Style.BorderWidth = 5
        Me.pnl.Style.Font = New System.Drawing.Font("휴먼모음T", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.pnl.Style.ForeColor.Color = System.Drawing.Color.White
        Me.pnl.Style.GradientAngle = 90
        Me.pnl.TabIndex = 16
        Me.pnl.Text = "데이터를 저장중 입니다."
        '
        'lblSymbol
        '
        Me.lblSymbol.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSymbol.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblSymbol.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.lblSymbol.Location = New System.Drawing.Point(0, 0)
        Me.lblSymbol.Name = "lblSymbol"
        Me.lblSymbol.Size = New System.Drawing.Size(62, 87)
        Me.lblSymbol.Symbol = ChrW(&HF0C7)
        Me.lblSymbol.SymbolColor = System.Drawing.Color.Black
        Me.lblSymbol.SymbolSize = 25.0!
        Me.lblSymbol.TabIndex = 0
        '
        'AlertBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnl)
        Me.Name = "AlertBox"
        Me.Size = New System.Drawing.Size(315, 87)
        Me.pnl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnl As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lblSymbol As DevComponents.DotNetBar.LabelX

End Class
