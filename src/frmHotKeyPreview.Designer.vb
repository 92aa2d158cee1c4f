<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmHotKeyPreview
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHotKeyPreview))
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NumberCellType1 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType2 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType3 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NumberCellType4 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbButton = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.DiagnosisSpread = New FarPoint.Win.Spread.FpSpread(FarPoint.Win.Spread.LegacyBehaviors.None, CType(resources.GetObject("resource1"), Object))
        Me.sprSk_Sheet1 = Me.DiagnosisSpread.GetSheet(0)
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.spr약수가 = New FarPoint.Win.Spread.FpSpread()
        Me.spr약수가_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbTab = New DevExpress.XtraEditors.ComboBoxEdit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.cmbButton.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.DiagnosisSpread, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.spr약수가, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr약수가_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.cmbTab.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.PanelControl5)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(800, 55)
        Me.PanelControl1.TabIndex = 0
        '
        'PanelControl5
        '
        Me.PanelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl5.Appearance.Options.UseBackColor = True
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.cmbTab)
        Me.PanelControl5.Controls.Add(Me.LabelControl4)
        Me.PanelControl5.Controls.Add(Me.cmbButton)
        Me.PanelControl5.Controls.Add(Me.LabelControl3)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(800, 30)
        Me.PanelControl5.TabIndex = 3
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl4.ImageOptions.Image = CType(resources.GetObject("LabelControl4.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl4.Location = New System.Drawing.Point(3, 6)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(44, 20)
        Me.LabelControl4.TabIndex = 3
        Me.LabelControl4.Text = "탭 : "
        '
        'cmbButton
        '
        Me.cmbButton.Location = New System.Drawing.Point(225, 6)
        Me.cmbButton.Name = "cmbButton"
        Me.cmbButton.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbButton.Size = New System.Drawing.Size(100, 18)
        Me.cmbButton.TabIndex = 2
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl3.ImageOptions.Image = CType(resources.GetObject("LabelControl3.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl3.Location = New System.Drawing.Point(170, 6)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(45, 20)
        Me.LabelControl3.TabIndex = 1
        Me.LabelControl3.Text = "버튼"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl1.ImageOptions.Image = CType(resources.GetObject("LabelControl1.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl1.Location = New System.Drawing.Point(14, 32)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(45, 20)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "상병"
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.DiagnosisSpread)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 55)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(800, 106)
        Me.PanelControl2.TabIndex = 1
        '
        'DiagnosisSpread
        '
        Me.DiagnosisSpread.AccessibleDescription = "Book1, Sheet1, Row 0, Column 0"
        Me.DiagnosisSpread.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DiagnosisSpread.Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.DiagnosisSpread.Location = New System.Drawing.Point(0, 0)
        Me.DiagnosisSpread.Name = "DiagnosisSpread"
        Me.DiagnosisSpread.Size = New System.Drawing.Size(800, 106)
        Me.DiagnosisSpread.TabIndex = 0
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.spr약수가)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(0, 186)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(800, 264)
        Me.PanelControl3.TabIndex = 2
        '
        'spr약수가
        '
        Me.spr약수가.AccessibleDescription = "spr약수가, Sheet1, Row 0, Column 0"
        Me.spr약수가.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spr약수가.ButtonDrawMode = FarPoint.Win.Spread.ButtonDrawModes.CurrentCell
        Me.spr약수가.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spr약수가.EditModeReplace = True
        Me.spr약수가.Location = New System.Drawing.Point(0, 0)
        Me.spr약수가.Name = "spr약수가"
        Me.spr약수가.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr약수가_Sheet1})
        Me.spr약수가.Size = New System.Drawing.Size(800, 264)
        Me.spr약수가.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.spr약수가.TabIndex = 3
        '
        'spr약수가_Sheet1
        '
        Me.spr약수가_Sheet1.Reset()
        Me.spr약수가_Sheet1.SheetName = "Sheet1"
        Me.spr약수가_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr약수가_Sheet1.ColumnCount = 18
        Me.spr약수가_Sheet1.ColumnHeader.RowCount = 2
        Me.spr약수가_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.spr약수가_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr약수가_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr약수가_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr약수가_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr약수가_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.spr약수가_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.spr약수가_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr약수가_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr약수가_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr약수가_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr약수가_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr약수가_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr약수가_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.spr약수가_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.spr약수가_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr약수가_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 0).BackColor = System.Drawing.SystemColors.Control
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 0).RowSpan = 2
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 1).RowSpan = 2
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "명칭"
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 2).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 2).RowSpan = 2
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "G"
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 3).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 3).RowSpan = 2
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "예"
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 4).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 4).RowSpan = 2
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "침술"
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 5).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 5).RowSpan = 2
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "혈1"
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 6).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 6).RowSpan = 2
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "혈2"
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 7).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 7).RowSpan = 2
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "혈3"
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 8).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 8).RowSpan = 2
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "일투"
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 9).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 9).RowSpan = 2
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "D"
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 10).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 10).RowSpan = 2
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "총"
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 11).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 11).RowSpan = 2
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "용법"
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 12).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 12).RowSpan = 2
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "준용산술"
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 13).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 13).RowSpan = 2
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "참고사항"
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 14).ColumnSpan = 3
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 14).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "PRN"
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 15).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "최소" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "투여간격"
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 16).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "1일최대" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "사용량"
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 17).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 17).RowSpan = 2
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(0, 17).Value = "Type"
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(1, 0).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(1, 1).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(1, 2).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(1, 3).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(1, 4).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(1, 5).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(1, 6).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(1, 7).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(1, 8).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(1, 9).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(1, 10).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(1, 11).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(1, 12).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(1, 13).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(1, 14).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(1, 14).Value = "1회용량"
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(1, 15).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(1, 15).Value = "최소투여간격"
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(1, 16).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(1, 16).Value = "1일최대사용량"
        Me.spr약수가_Sheet1.ColumnHeader.Cells.Get(1, 17).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr약수가_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr약수가_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr약수가_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr약수가_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr약수가_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.spr약수가_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.spr약수가_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr약수가_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr약수가_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr약수가_Sheet1.ColumnHeader.Rows.Get(1).Height = 27.0!
        '열 사용자 지정
        Me.spr약수가_Sheet1.Columns.Get(0).CellType = TextCellType1
        Me.spr약수가_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr약수가_Sheet1.Columns.Get(0).Tag = "코드"
        Me.spr약수가_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr약수가_Sheet1.Columns.Get(0).Width = 65.0!
        Me.spr약수가_Sheet1.Columns.Get(1).CellType = TextCellType2
        Me.spr약수가_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr약수가_Sheet1.Columns.Get(1).Tag = "명칭"
        Me.spr약수가_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr약수가_Sheet1.Columns.Get(1).Width = 200.0!
        Me.spr약수가_Sheet1.Columns.Get(2).CellType = TextCellType3
        Me.spr약수가_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr약수가_Sheet1.Columns.Get(2).Tag = "G"
        Me.spr약수가_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr약수가_Sheet1.Columns.Get(2).Width = 18.0!
        Me.spr약수가_Sheet1.Columns.Get(3).CellType = TextCellType4
        Me.spr약수가_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr약수가_Sheet1.Columns.Get(3).Tag = "예"
        Me.spr약수가_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr약수가_Sheet1.Columns.Get(3).Width = 18.0!
        Me.spr약수가_Sheet1.Columns.Get(4).CellType = TextCellType5
        Me.spr약수가_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr약수가_Sheet1.Columns.Get(4).Tag = "침술"
        Me.spr약수가_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr약수가_Sheet1.Columns.Get(4).Width = 30.0!
        Me.spr약수가_Sheet1.Columns.Get(5).CellType = TextCellType6
        Me.spr약수가_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr약수가_Sheet1.Columns.Get(5).Tag = "혈1"
        Me.spr약수가_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr약수가_Sheet1.Columns.Get(5).Width = 38.0!
        Me.spr약수가_Sheet1.Columns.Get(6).CellType = TextCellType7
        Me.spr약수가_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr약수가_Sheet1.Columns.Get(6).Tag = "혈2"
        Me.spr약수가_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr약수가_Sheet1.Columns.Get(6).Width = 38.0!
        Me.spr약수가_Sheet1.Columns.Get(7).CellType = TextCellType8
        Me.spr약수가_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr약수가_Sheet1.Columns.Get(7).Tag = "혈3"
        Me.spr약수가_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr약수가_Sheet1.Columns.Get(7).Width = 38.0!
        NumberCellType1.DecimalPlaces = 4
        NumberCellType1.MaximumValue = 99999.0R
        NumberCellType1.MinimumValue = 0R
        Me.spr약수가_Sheet1.Columns.Get(8).CellType = NumberCellType1
        Me.spr약수가_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr약수가_Sheet1.Columns.Get(8).Tag = "일투"
        Me.spr약수가_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr약수가_Sheet1.Columns.Get(8).Width = 50.0!
        NumberCellType2.DecimalPlaces = 0
        NumberCellType2.MaximumValue = 999.0R
        NumberCellType2.MinimumValue = 1.0R
        Me.spr약수가_Sheet1.Columns.Get(9).CellType = NumberCellType2
        Me.spr약수가_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr약수가_Sheet1.Columns.Get(9).Tag = "D"
        Me.spr약수가_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr약수가_Sheet1.Columns.Get(9).Width = 18.0!
        NumberCellType3.DecimalPlaces = 0
        NumberCellType3.MaximumValue = 999.0R
        NumberCellType3.MinimumValue = -999.0R
        Me.spr약수가_Sheet1.Columns.Get(10).CellType = NumberCellType3
        Me.spr약수가_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr약수가_Sheet1.Columns.Get(10).Tag = "총"
        Me.spr약수가_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr약수가_Sheet1.Columns.Get(10).Width = 22.0!
        Me.spr약수가_Sheet1.Columns.Get(11).CellType = TextCellType9
        Me.spr약수가_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr약수가_Sheet1.Columns.Get(11).Tag = "용법"
        Me.spr약수가_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr약수가_Sheet1.Columns.Get(12).CellType = TextCellType10
        Me.spr약수가_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr약수가_Sheet1.Columns.Get(12).Tag = "준용산술"
        Me.spr약수가_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr약수가_Sheet1.Columns.Get(12).Width = 64.0!
        Me.spr약수가_Sheet1.Columns.Get(13).CellType = TextCellType11
        Me.spr약수가_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr약수가_Sheet1.Columns.Get(13).Tag = "참고사항"
        Me.spr약수가_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr약수가_Sheet1.Columns.Get(13).Width = 200.0!
        Me.spr약수가_Sheet1.Columns.Get(14).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.spr약수가_Sheet1.Columns.Get(14).CellType = TextCellType12
        Me.spr약수가_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr약수가_Sheet1.Columns.Get(14).Label = "1회용량"
        Me.spr약수가_Sheet1.Columns.Get(14).Tag = "1회용량"
        Me.spr약수가_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr약수가_Sheet1.Columns.Get(14).Width = 45.0!
        Me.spr약수가_Sheet1.Columns.Get(15).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.spr약수가_Sheet1.Columns.Get(15).CellType = TextCellType13
        Me.spr약수가_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr약수가_Sheet1.Columns.Get(15).Label = "최소투여간격"
        Me.spr약수가_Sheet1.Columns.Get(15).Tag = "최소투여간격"
        Me.spr약수가_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr약수가_Sheet1.Columns.Get(15).Width = 55.0!
        Me.spr약수가_Sheet1.Columns.Get(16).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(224, Byte), Integer))
        NumberCellType4.DecimalPlaces = 0
        NumberCellType4.MaximumValue = 9999.0R
        NumberCellType4.MinimumValue = 0R
        Me.spr약수가_Sheet1.Columns.Get(16).CellType = NumberCellType4
        Me.spr약수가_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr약수가_Sheet1.Columns.Get(16).Label = "1일최대사용량"
        Me.spr약수가_Sheet1.Columns.Get(16).Tag = "1일최대사용량"
        Me.spr약수가_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr약수가_Sheet1.Columns.Get(16).Width = 55.0!
        Me.spr약수가_Sheet1.Columns.Get(17).CellType = TextCellType14
        Me.spr약수가_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr약수가_Sheet1.Columns.Get(17).Locked = True
        Me.spr약수가_Sheet1.Columns.Get(17).Tag = "Type"
        Me.spr약수가_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr약수가_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr약수가_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr약수가_Sheet1.DefaultStyle.Locked = False
        Me.spr약수가_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.spr약수가_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr약수가_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr약수가_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr약수가_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.spr약수가_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.spr약수가_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr약수가_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr약수가_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.spr약수가_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr약수가_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr약수가_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.spr약수가_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.spr약수가_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr약수가_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr약수가_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.spr약수가_Sheet1.Protect = True
        Me.spr약수가_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr약수가_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr약수가_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr약수가_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr약수가_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr약수가_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.spr약수가_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.spr약수가_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr약수가_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr약수가_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr약수가_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.spr약수가_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.spr약수가_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr약수가_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr약수가_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr약수가_Sheet1.SheetCornerStyle.Locked = False
        Me.spr약수가_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.spr약수가_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr약수가_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr약수가_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.LabelControl2)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(0, 161)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(800, 25)
        Me.PanelControl4.TabIndex = 3
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl2.ImageOptions.Image = CType(resources.GetObject("LabelControl2.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl2.Location = New System.Drawing.Point(14, 2)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(57, 20)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "약수가"
        '
        'cmbTab
        '
        Me.cmbTab.Location = New System.Drawing.Point(53, 6)
        Me.cmbTab.Name = "cmbTab"
        Me.cmbTab.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTab.Size = New System.Drawing.Size(100, 18)
        Me.cmbTab.TabIndex = 4
        '
        'frmHotKeyPreview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.PanelControl4)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmHotKeyPreview"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "미리보기"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.PanelControl5.PerformLayout()
        CType(Me.cmbButton.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.DiagnosisSpread, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.spr약수가, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr약수가_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        CType(Me.cmbTab.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DiagnosisSpread As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spr약수가 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spr약수가_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprSk_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmbButton As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbTab As DevExpress.XtraEditors.ComboBoxEdit
End Class
