<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmEMRSsAadPrint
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
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEMRSsAadPrint))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.sprPrint = New FarPoint.Win.Spread.FpSpread()
        Me.sprPrint_Sheet1 = New FarPoint.Win.Spread.SheetView()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.sprPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprPrint_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.sprPrint)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(993, 450)
        Me.PanelControl1.TabIndex = 0
        '
        'sprPrint
        '
        Me.sprPrint.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprPrint.Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprPrint.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprPrint.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer1.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer1.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprPrint.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprPrint.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.sprPrint.Location = New System.Drawing.Point(0, 0)
        Me.sprPrint.Name = "sprPrint"
        Me.sprPrint.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprPrint_Sheet1})
        Me.sprPrint.Size = New System.Drawing.Size(993, 450)
        Me.sprPrint.TabIndex = 0
        Me.sprPrint.TabStripPolicy = FarPoint.Win.Spread.TabStripPolicy.Always
        Me.sprPrint.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprPrint.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer2.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer2.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprPrint.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        '
        'sprPrint_Sheet1
        '
        Me.sprPrint_Sheet1.Reset()
        Me.sprPrint_Sheet1.SheetName = "Sheet1"
        Me.sprPrint_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprPrint_Sheet1.ColumnCount = 36
        Me.sprPrint_Sheet1.ColumnHeader.RowCount = 0
        Me.sprPrint_Sheet1.RowCount = 50
        Me.sprPrint_Sheet1.RowHeader.ColumnCount = 0
        Me.sprPrint_Sheet1.ColumnFooter.Columns.Default.Width = 72.0!
        Me.sprPrint_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPrint_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPrint_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprPrint_Sheet1.ColumnFooter.Rows.Get(0).Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprPrint_Sheet1.ColumnFooter.Rows.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprPrint_Sheet1.ColumnFooter.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprPrint_Sheet1.ColumnFooter.Rows.Get(0).Locked = False
        Me.sprPrint_Sheet1.ColumnFooter.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.sprPrint_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPrint_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPrint_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprPrint_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPrint_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPrint_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprPrint_Sheet1.Columns.Default.Width = 72.0!
        Me.sprPrint_Sheet1.Columns.Get(0).Width = 18.0!
        Me.sprPrint_Sheet1.Columns.Get(1).Width = 18.0!
        Me.sprPrint_Sheet1.Columns.Get(2).Width = 18.0!
        Me.sprPrint_Sheet1.Columns.Get(3).Width = 18.0!
        Me.sprPrint_Sheet1.Columns.Get(4).Width = 18.0!
        Me.sprPrint_Sheet1.Columns.Get(5).Width = 18.0!
        Me.sprPrint_Sheet1.Columns.Get(6).Width = 18.0!
        Me.sprPrint_Sheet1.Columns.Get(7).Width = 18.0!
        Me.sprPrint_Sheet1.Columns.Get(8).Width = 18.0!
        Me.sprPrint_Sheet1.Columns.Get(9).Width = 18.0!
        Me.sprPrint_Sheet1.Columns.Get(10).Width = 18.0!
        Me.sprPrint_Sheet1.Columns.Get(11).Width = 18.0!
        Me.sprPrint_Sheet1.Columns.Get(12).Width = 18.0!
        Me.sprPrint_Sheet1.Columns.Get(13).Width = 18.0!
        Me.sprPrint_Sheet1.Columns.Get(14).Width = 18.0!
        Me.sprPrint_Sheet1.Columns.Get(15).Width = 18.0!
        Me.sprPrint_Sheet1.Columns.Get(16).Width = 18.0!
        Me.sprPrint_Sheet1.Columns.Get(17).Width = 18.0!
        Me.sprPrint_Sheet1.Columns.Get(18).Width = 18.0!
        Me.sprPrint_Sheet1.Columns.Get(19).Width = 18.0!
        Me.sprPrint_Sheet1.Columns.Get(20).Width = 18.0!
        Me.sprPrint_Sheet1.Columns.Get(21).Width = 18.0!
        Me.sprPrint_Sheet1.Columns.Get(22).Width = 18.0!
        Me.sprPrint_Sheet1.Columns.Get(23).Width = 18.0!
        Me.sprPrint_Sheet1.Columns.Get(24).Width = 18.0!
        Me.sprPrint_Sheet1.Columns.Get(25).Width = 18.0!
        Me.sprPrint_Sheet1.Columns.Get(26).Width = 18.0!
        Me.sprPrint_Sheet1.Columns.Get(27).Width = 18.0!
        Me.sprPrint_Sheet1.Columns.Get(28).Width = 18.0!
        Me.sprPrint_Sheet1.Columns.Get(29).Width = 18.0!
        Me.sprPrint_Sheet1.Columns.Get(30).Width = 18.0!
        Me.sprPrint_Sheet1.Columns.Get(31).Width = 18.0!
        Me.sprPrint_Sheet1.Columns.Get(32).Width = 18.0!
        Me.sprPrint_Sheet1.Columns.Get(33).Width = 18.0!
        Me.sprPrint_Sheet1.Columns.Get(34).Width = 18.0!
        Me.sprPrint_Sheet1.Columns.Get(35).Width = 18.0!
        Me.sprPrint_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPrint_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPrint_Sheet1.DefaultStyle.Locked = False
        Me.sprPrint_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPrint_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPrint_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprPrint_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPrint_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPrint_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprPrint_Sheet1.Protect = True
        Me.sprPrint_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprPrint_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPrint_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPrint_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprPrint_Sheet1.Rows.Default.Height = 26.0!
        Me.sprPrint_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPrint_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPrint_Sheet1.SheetCornerStyle.Locked = False
        Me.sprPrint_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.sprPrint_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'frmEMRSsAadPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(993, 450)
        Me.Controls.Add(Me.PanelControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmEMRSsAadPrint"
        Me.Text = "SsAadPrint"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.sprPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprPrint_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Public WithEvents sprPrint As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprPrint_Sheet1 As FarPoint.Win.Spread.SheetView
End Class
