<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDnTpSave
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDnTpSave))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.sprDnTP = New FarPoint.Win.Spread.FpSpread()
        Me.sprDnTP_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnExit = New DevExpress.XtraEditors.SimpleButton()
        Me.btnReset = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCode = New DevExpress.XtraEditors.TextEdit()
        Me.rtxContents = New System.Windows.Forms.RichTextBox()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.sprDnTP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprDnTP_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.txtCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.sprDnTP)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(608, 450)
        Me.PanelControl1.TabIndex = 0
        '
        'sprDnTP
        '
        Me.sprDnTP.AccessibleDescription = ""
        Me.sprDnTP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprDnTP.Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprDnTP.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprDnTP.Location = New System.Drawing.Point(0, 0)
        Me.sprDnTP.Name = "sprDnTP"
        Me.sprDnTP.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprDnTP_Sheet1})
        Me.sprDnTP.Size = New System.Drawing.Size(608, 450)
        Me.sprDnTP.TabIndex = 0
        Me.sprDnTP.TabStripPolicy = FarPoint.Win.Spread.TabStripPolicy.Always
        '
        'sprDnTP_Sheet1
        '
        Me.sprDnTP_Sheet1.Reset()
        Me.sprDnTP_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprDnTP_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprDnTP_Sheet1.ColumnCount = 2
        Me.sprDnTP_Sheet1.RowCount = 0
        Me.sprDnTP_Sheet1.ActiveColumnIndex = -1
        Me.sprDnTP_Sheet1.ActiveRowIndex = -1
        Me.sprDnTP_Sheet1.ColumnFooter.Columns.Default.Width = 72.0!
        Me.sprDnTP_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDnTP_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDnTP_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprDnTP_Sheet1.ColumnFooter.Rows.Get(0).Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprDnTP_Sheet1.ColumnFooter.Rows.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprDnTP_Sheet1.ColumnFooter.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDnTP_Sheet1.ColumnFooter.Rows.Get(0).Locked = False
        Me.sprDnTP_Sheet1.ColumnFooter.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDnTP_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDnTP_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDnTP_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprDnTP_Sheet1.ColumnHeader.Cells.Get(0, 0).Border = Nothing
        Me.sprDnTP_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprDnTP_Sheet1.ColumnHeader.Cells.Get(0, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprDnTP_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDnTP_Sheet1.ColumnHeader.Cells.Get(0, 0).Locked = False
        Me.sprDnTP_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprDnTP_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDnTP_Sheet1.ColumnHeader.Cells.Get(0, 1).Border = Nothing
        Me.sprDnTP_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprDnTP_Sheet1.ColumnHeader.Cells.Get(0, 1).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprDnTP_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDnTP_Sheet1.ColumnHeader.Cells.Get(0, 1).Locked = False
        Me.sprDnTP_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "내용"
        Me.sprDnTP_Sheet1.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDnTP_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDnTP_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDnTP_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprDnTP_Sheet1.ColumnHeader.Rows.Get(0).Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprDnTP_Sheet1.ColumnHeader.Rows.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprDnTP_Sheet1.ColumnHeader.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDnTP_Sheet1.ColumnHeader.Rows.Get(0).Locked = False
        Me.sprDnTP_Sheet1.ColumnHeader.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDnTP_Sheet1.Columns.Default.Width = 72.0!
        Me.sprDnTP_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprDnTP_Sheet1.Columns.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprDnTP_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprDnTP_Sheet1.Columns.Get(0).Label = "코드"
        Me.sprDnTP_Sheet1.Columns.Get(0).Locked = False
        Me.sprDnTP_Sheet1.Columns.Get(0).Tag = "코드"
        Me.sprDnTP_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDnTP_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprDnTP_Sheet1.Columns.Get(1).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprDnTP_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprDnTP_Sheet1.Columns.Get(1).Label = "내용"
        Me.sprDnTP_Sheet1.Columns.Get(1).Locked = False
        Me.sprDnTP_Sheet1.Columns.Get(1).Tag = "내용"
        Me.sprDnTP_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDnTP_Sheet1.Columns.Get(1).Width = 478.0!
        Me.sprDnTP_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDnTP_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDnTP_Sheet1.DefaultStyle.Locked = False
        Me.sprDnTP_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDnTP_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDnTP_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprDnTP_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDnTP_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDnTP_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprDnTP_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprDnTP_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDnTP_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDnTP_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprDnTP_Sheet1.Rows.Default.Height = 26.0!
        Me.sprDnTP_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDnTP_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDnTP_Sheet1.SheetCornerStyle.Locked = False
        Me.sprDnTP_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDnTP_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.LabelControl3)
        Me.PanelControl2.Controls.Add(Me.rtxContents)
        Me.PanelControl2.Controls.Add(Me.btnExit)
        Me.PanelControl2.Controls.Add(Me.btnReset)
        Me.PanelControl2.Controls.Add(Me.btnSave)
        Me.PanelControl2.Controls.Add(Me.LabelControl2)
        Me.PanelControl2.Controls.Add(Me.LabelControl1)
        Me.PanelControl2.Controls.Add(Me.txtCode)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl2.Location = New System.Drawing.Point(608, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(279, 450)
        Me.PanelControl2.TabIndex = 1
        '
        'btnExit
        '
        Me.btnExit.ImageOptions.Image = CType(resources.GetObject("SimpleButton3.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExit.Location = New System.Drawing.Point(197, 21)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(68, 37)
        Me.btnExit.TabIndex = 6
        Me.btnExit.Text = "종료"
        '
        'btnReset
        '
        Me.btnReset.ImageOptions.Image = CType(resources.GetObject("SimpleButton2.ImageOptions.Image"), System.Drawing.Image)
        Me.btnReset.Location = New System.Drawing.Point(126, 21)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(68, 37)
        Me.btnReset.TabIndex = 5
        Me.btnReset.Text = "리셋"
        '
        'btnSave
        '
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.Location = New System.Drawing.Point(55, 21)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(68, 37)
        Me.btnSave.TabIndex = 4
        Me.btnSave.Text = "저장"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(14, 109)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(31, 15)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "내용 :"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(14, 82)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(35, 15)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "코드 : "
        '
        'txtCode
        '
        Me.txtCode.Location = New System.Drawing.Point(55, 81)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Properties.MaxLength = 8
        Me.txtCode.Size = New System.Drawing.Size(100, 18)
        Me.txtCode.TabIndex = 7
        '
        'rtxContents
        '
        Me.rtxContents.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtxContents.Location = New System.Drawing.Point(55, 109)
        Me.rtxContents.Name = "rtxContents"
        Me.rtxContents.Size = New System.Drawing.Size(210, 329)
        Me.rtxContents.TabIndex = 8
        Me.rtxContents.Text = ""
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(162, 84)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(68, 12)
        Me.LabelControl3.TabIndex = 9
        Me.LabelControl3.Text = "(최대 8자리)"
        '
        'frmDnTpSave
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(887, 450)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmDnTpSave"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "진단 및 치료절차 코드저장"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.sprDnTP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprDnTP_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.txtCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents sprDnTP As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprDnTP_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents btnExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents rtxContents As RichTextBox
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
End Class
