<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmJsSeek
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmJsSeek))
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim CheckBoxCellType2 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Me.pnlButton = New DevExpress.XtraEditors.PanelControl()
        Me.btnExit = New DevExpress.XtraEditors.SimpleButton()
        Me.btnInput = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlSpread = New DevExpress.XtraEditors.PanelControl()
        Me.sprJs = New FarPoint.Win.Spread.FpSpread()
        Me.sprJs_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.pnlButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlButton.SuspendLayout()
        CType(Me.pnlSpread, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSpread.SuspendLayout()
        CType(Me.sprJs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprJs_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlButton
        '
        Me.pnlButton.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlButton.Controls.Add(Me.LabelControl1)
        Me.pnlButton.Controls.Add(Me.btnExit)
        Me.pnlButton.Controls.Add(Me.btnInput)
        Me.pnlButton.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlButton.Location = New System.Drawing.Point(0, 0)
        Me.pnlButton.Name = "pnlButton"
        Me.pnlButton.Size = New System.Drawing.Size(545, 47)
        Me.pnlButton.TabIndex = 0
        '
        'btnExit
        '
        Me.btnExit.ImageOptions.Image = CType(resources.GetObject("btnExit.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExit.Location = New System.Drawing.Point(438, 7)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(84, 34)
        Me.btnExit.TabIndex = 1
        Me.btnExit.Text = "종료"
        '
        'btnInput
        '
        Me.btnInput.ImageOptions.Image = CType(resources.GetObject("btnInput.ImageOptions.Image"), System.Drawing.Image)
        Me.btnInput.Location = New System.Drawing.Point(348, 7)
        Me.btnInput.Name = "btnInput"
        Me.btnInput.Size = New System.Drawing.Size(84, 34)
        Me.btnInput.TabIndex = 0
        Me.btnInput.Text = "일괄입력"
        '
        'pnlSpread
        '
        Me.pnlSpread.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlSpread.Controls.Add(Me.sprJs)
        Me.pnlSpread.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSpread.Location = New System.Drawing.Point(0, 47)
        Me.pnlSpread.Name = "pnlSpread"
        Me.pnlSpread.Size = New System.Drawing.Size(545, 403)
        Me.pnlSpread.TabIndex = 1
        '
        'sprJs
        '
        Me.sprJs.AccessibleDescription = ""
        Me.sprJs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprJs.Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprJs.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprJs.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer1.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer1.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprJs.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprJs.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprJs.Location = New System.Drawing.Point(0, 0)
        Me.sprJs.Name = "sprJs"
        Me.sprJs.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprJs_Sheet1})
        Me.sprJs.Size = New System.Drawing.Size(545, 403)
        Me.sprJs.TabIndex = 0
        Me.sprJs.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprJs.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer2.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer2.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprJs.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        '
        'sprJs_Sheet1
        '
        Me.sprJs_Sheet1.Reset()
        Me.sprJs_Sheet1.SheetName = "Sheet1"
        '수식 입력줄 보이기/숨기기는 Designer에서 설정 또는 해제할 수 없습니다.
        Me.sprJs_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprJs_Sheet1.ColumnCount = 4
        Me.sprJs_Sheet1.RowCount = 1
        Me.sprJs_Sheet1.ColumnFooter.Columns.Default.Width = 72.0!
        Me.sprJs_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJs_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJs_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprJs_Sheet1.ColumnFooter.Rows.Get(0).Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprJs_Sheet1.ColumnFooter.Rows.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJs_Sheet1.ColumnFooter.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJs_Sheet1.ColumnFooter.Rows.Get(0).Locked = False
        Me.sprJs_Sheet1.ColumnFooter.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJs_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJs_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJs_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprJs_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprJs_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprJs_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprJs_Sheet1.ColumnHeader.Cells.Get(0, 1).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJs_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJs_Sheet1.ColumnHeader.Cells.Get(0, 1).Locked = False
        Me.sprJs_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "코드"
        Me.sprJs_Sheet1.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJs_Sheet1.ColumnHeader.Cells.Get(0, 2).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprJs_Sheet1.ColumnHeader.Cells.Get(0, 2).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJs_Sheet1.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJs_Sheet1.ColumnHeader.Cells.Get(0, 2).Locked = False
        Me.sprJs_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "명칭"
        Me.sprJs_Sheet1.ColumnHeader.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJs_Sheet1.ColumnHeader.Cells.Get(0, 3).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprJs_Sheet1.ColumnHeader.Cells.Get(0, 3).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJs_Sheet1.ColumnHeader.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJs_Sheet1.ColumnHeader.Cells.Get(0, 3).Locked = False
        Me.sprJs_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "게시일자"
        Me.sprJs_Sheet1.ColumnHeader.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJs_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJs_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJs_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprJs_Sheet1.ColumnHeader.Rows.Get(0).Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprJs_Sheet1.ColumnHeader.Rows.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJs_Sheet1.ColumnHeader.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJs_Sheet1.ColumnHeader.Rows.Get(0).Locked = False
        Me.sprJs_Sheet1.ColumnHeader.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJs_Sheet1.Columns.Default.Width = 72.0!
        Me.sprJs_Sheet1.Columns.Get(0).CellType = CheckBoxCellType2
        Me.sprJs_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprJs_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJs_Sheet1.Columns.Get(0).Label = "C"
        Me.sprJs_Sheet1.Columns.Get(0).Tag = "C"
        Me.sprJs_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJs_Sheet1.Columns.Get(0).Width = 19.0!
        Me.sprJs_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprJs_Sheet1.Columns.Get(1).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJs_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJs_Sheet1.Columns.Get(1).Label = "코드"
        Me.sprJs_Sheet1.Columns.Get(1).Locked = False
        Me.sprJs_Sheet1.Columns.Get(1).Tag = "코드"
        Me.sprJs_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJs_Sheet1.Columns.Get(1).Width = 77.0!
        Me.sprJs_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprJs_Sheet1.Columns.Get(2).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJs_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJs_Sheet1.Columns.Get(2).Label = "명칭"
        Me.sprJs_Sheet1.Columns.Get(2).Locked = False
        Me.sprJs_Sheet1.Columns.Get(2).Tag = "명칭"
        Me.sprJs_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJs_Sheet1.Columns.Get(2).Width = 294.0!
        Me.sprJs_Sheet1.Columns.Get(3).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprJs_Sheet1.Columns.Get(3).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJs_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJs_Sheet1.Columns.Get(3).Label = "게시일자"
        Me.sprJs_Sheet1.Columns.Get(3).Locked = False
        Me.sprJs_Sheet1.Columns.Get(3).Tag = "게시일자"
        Me.sprJs_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJs_Sheet1.Columns.Get(3).Width = 98.0!
        Me.sprJs_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJs_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJs_Sheet1.DefaultStyle.Locked = False
        Me.sprJs_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJs_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJs_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprJs_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJs_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJs_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprJs_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprJs_Sheet1.Protect = True
        Me.sprJs_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprJs_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJs_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJs_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprJs_Sheet1.Rows.Default.Height = 26.0!
        Me.sprJs_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprJs_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprJs_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJs_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJs_Sheet1.SheetCornerStyle.Locked = False
        Me.sprJs_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJs_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(24, 18)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(245, 12)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "※ 상병은 최대 6개까지 입력 가능합니다."
        '
        'frmJsSeek
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(545, 450)
        Me.Controls.Add(Me.pnlSpread)
        Me.Controls.Add(Me.pnlButton)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmJsSeek"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "환자상병 일괄입력"
        CType(Me.pnlButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlButton.ResumeLayout(False)
        Me.pnlButton.PerformLayout()
        CType(Me.pnlSpread, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSpread.ResumeLayout(False)
        CType(Me.sprJs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprJs_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlButton As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlSpread As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnInput As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sprJs As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprJs_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
End Class
