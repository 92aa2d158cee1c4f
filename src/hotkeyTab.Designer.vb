<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class hotkeyTab
    Inherits System.Windows.Forms.UserControl

    'UserControl은 구성 요소 목록을 지우는 Dispose를 재정의합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tab = New DevComponents.DotNetBar.TabStrip()
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.pnl = New System.Windows.Forms.Panel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'tab
        '
        Me.tab.AutoHideSystemBox = True
        Me.tab.AutoSelectAttachedControl = True
        Me.tab.CanReorderTabs = False
        Me.tab.CloseButtonVisible = False
        Me.tab.Dock = System.Windows.Forms.DockStyle.Top
        Me.tab.Location = New System.Drawing.Point(0, 0)
        Me.tab.Name = "tab"
        Me.tab.SelectedTab = Me.TabItem1
        Me.tab.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tab.Size = New System.Drawing.Size(287, 23)
        Me.tab.Style = DevComponents.DotNetBar.eTabStripStyle.Classic2003
        Me.tab.TabAlignment = DevComponents.DotNetBar.eTabStripAlignment.Bottom
        Me.tab.TabIndex = 0
        Me.tab.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.MultilineWithNavigationBox
        Me.tab.Tabs.Add(Me.TabItem1)
        Me.tab.Text = "TabStrip1"
        '
        'TabItem1
        '
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "TabItem1"
        '
        'pnl
        '
        Me.pnl.BackColor = System.Drawing.Color.White
        Me.pnl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl.Location = New System.Drawing.Point(0, 23)
        Me.pnl.Name = "pnl"
        Me.pnl.Size = New System.Drawing.Size(287, 160)
        Me.pnl.TabIndex = 1
        '
        'hotkeyTab
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.pnl)
        Me.Controls.Add(Me.tab)
        Me.Name = "hotkeyTab"
        Me.Size = New System.Drawing.Size(287, 183)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tab As DevComponents.DotNetBar.TabStrip
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents pnl As Panel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
