<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmSeperateVital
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
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim DateTimeCellType1 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSeperateVital))
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim NumberCellType1 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType2 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType3 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType4 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType5 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType6 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType7 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NumberCellType8 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.pnlMain = New DevExpress.XtraEditors.PanelControl()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.sprVitalHis = New FarPoint.Win.Spread.FpSpread()
        Me.CMS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.열위치변경ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.sprVitalHis_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.pnl_Graph = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.chtVital = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.pnlGraph_Top = New DevComponents.DotNetBar.PanelEx()
        Me.btnPrint = New DevComponents.DotNetBar.ButtonX()
        Me.btnChtSearch = New DevComponents.DotNetBar.ButtonX()
        Me.chkS13 = New System.Windows.Forms.CheckBox()
        Me.chkS12 = New System.Windows.Forms.CheckBox()
        Me.chkS11 = New System.Windows.Forms.CheckBox()
        Me.chkS10 = New System.Windows.Forms.CheckBox()
        Me.chkS9 = New System.Windows.Forms.CheckBox()
        Me.chkS8 = New System.Windows.Forms.CheckBox()
        Me.chkS7 = New System.Windows.Forms.CheckBox()
        Me.chkS6 = New System.Windows.Forms.CheckBox()
        Me.chkS5 = New System.Windows.Forms.CheckBox()
        Me.chkS4 = New System.Windows.Forms.CheckBox()
        Me.chkS3 = New System.Windows.Forms.CheckBox()
        Me.chkS2 = New System.Windows.Forms.CheckBox()
        Me.chkS1 = New System.Windows.Forms.CheckBox()
        Me.chkS0 = New System.Windows.Forms.CheckBox()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.dtiEymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtiSymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.lblHistory = New DevComponents.DotNetBar.LabelX()
        Me.pnlTop = New DevExpress.XtraEditors.PanelControl()
        Me.btnExit = New DevExpress.XtraEditors.SimpleButton()
        Me.btnReset = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSetting = New DevExpress.XtraEditors.SimpleButton()
        Me.lblName = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblChart = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnChkSave = New DevComponents.DotNetBar.ButtonX()
        CType(Me.pnlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMain.SuspendLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.sprVitalHis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMS.SuspendLayout()
        CType(Me.sprVitalHis_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        Me.pnl_Graph.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        CType(Me.chtVital, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGraph_Top.SuspendLayout()
        CType(Me.dtiEymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiSymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlMain
        '
        Me.pnlMain.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlMain.Controls.Add(Me.XtraTabControl1)
        Me.pnlMain.Controls.Add(Me.lblHistory)
        Me.pnlMain.Controls.Add(Me.pnlTop)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 0)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(973, 450)
        Me.pnlMain.TabIndex = 0
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(25, 35)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(948, 415)
        Me.XtraTabControl1.TabIndex = 4
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.sprVitalHis)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(946, 389)
        Me.XtraTabPage1.Text = "데이터"
        '
        'sprVitalHis
        '
        Me.sprVitalHis.AccessibleDescription = "sprVitalHis, 당일내역, Row 0, Column 0"
        Me.sprVitalHis.AccessibleName = "ComPublic.frmVital.sprVital"
        Me.sprVitalHis.ContextMenuStrip = Me.CMS
        Me.sprVitalHis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprVitalHis.Location = New System.Drawing.Point(0, 0)
        Me.sprVitalHis.Name = "sprVitalHis"
        Me.sprVitalHis.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprVitalHis_Sheet1})
        Me.sprVitalHis.Size = New System.Drawing.Size(946, 389)
        Me.sprVitalHis.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprVitalHis.TabIndex = 4
        '
        'CMS
        '
        Me.CMS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.열위치변경ToolStripMenuItem})
        Me.CMS.Name = "CMS"
        Me.CMS.Size = New System.Drawing.Size(143, 26)
        '
        '열위치변경ToolStripMenuItem
        '
        Me.열위치변경ToolStripMenuItem.Name = "열위치변경ToolStripMenuItem"
        Me.열위치변경ToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.열위치변경ToolStripMenuItem.Text = "열 위치 변경"
        '
        'sprVitalHis_Sheet1
        '
        Me.sprVitalHis_Sheet1.Reset()
        Me.sprVitalHis_Sheet1.SheetName = "당일내역"
        Me.sprVitalHis_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        '設定行列數
        Me.sprVitalHis_Sheet1.ColumnCount = 27
        Me.sprVitalHis_Sheet1.RowCount = 30
        Me.sprVitalHis_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprVitalHis_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprVitalHis_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprVitalHis_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprVitalHis_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprVitalHis_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprVitalHis_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprVitalHis_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprVitalHis_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprVitalHis_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprVitalHis_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprVitalHis_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprVitalHis_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprVitalHis_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprVitalHis_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprVitalHis_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprVitalHis_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        '設定欄抬頭標題
        Me.sprVitalHis_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "일자"
        Me.sprVitalHis_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "시간"
        Me.sprVitalHis_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "담당자"
        Me.sprVitalHis_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "C"
        Me.sprVitalHis_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "혈압(고)"
        Me.sprVitalHis_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "혈압(저)"
        Me.sprVitalHis_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "맥박"
        Me.sprVitalHis_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "호흡"
        Me.sprVitalHis_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "체온"
        Me.sprVitalHis_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "체중(kg)"
        Me.sprVitalHis_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "신장(cm)"
        Me.sprVitalHis_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "BMI(kg/㎡)"
        Me.sprVitalHis_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "BST"
        Me.sprVitalHis_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "SPO2"
        Me.sprVitalHis_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "InTake"
        Me.sprVitalHis_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "Urine"
        Me.sprVitalHis_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "Stools"
        Me.sprVitalHis_Sheet1.ColumnHeader.Cells.Get(0, 17).Value = "Total Fluids"
        Me.sprVitalHis_Sheet1.ColumnHeader.Cells.Get(0, 18).Value = "Blood"
        Me.sprVitalHis_Sheet1.ColumnHeader.Cells.Get(0, 19).Value = "Aspiration"
        Me.sprVitalHis_Sheet1.ColumnHeader.Cells.Get(0, 20).Value = "Drainage"
        Me.sprVitalHis_Sheet1.ColumnHeader.Cells.Get(0, 21).Value = "Vomitus"
        Me.sprVitalHis_Sheet1.ColumnHeader.Cells.Get(0, 22).Value = "비고"
        Me.sprVitalHis_Sheet1.ColumnHeader.Cells.Get(0, 23).Value = "Username"
        Me.sprVitalHis_Sheet1.ColumnHeader.Cells.Get(0, 24).Value = "Auto"
        Me.sprVitalHis_Sheet1.ColumnHeader.Cells.Get(0, 25).Value = "입력일시"
        Me.sprVitalHis_Sheet1.ColumnHeader.Cells.Get(0, 26).Value = "일괄"
        Me.sprVitalHis_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprVitalHis_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprVitalHis_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprVitalHis_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprVitalHis_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprVitalHis_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprVitalHis_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprVitalHis_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprVitalHis_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprVitalHis_Sheet1.Columns.Get(0).CellType = TextCellType1
        Me.sprVitalHis_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(0).Label = "일자"
        Me.sprVitalHis_Sheet1.Columns.Get(0).Locked = True
        Me.sprVitalHis_Sheet1.Columns.Get(0).Tag = "일자"
        Me.sprVitalHis_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(0).Width = 75.0!
        DateTimeCellType1.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
        DateTimeCellType1.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType1.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
        DateTimeCellType1.EditorValue = FarPoint.Win.Spread.CellType.DateTimeEditorValue.DateTime
        DateTimeCellType1.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType1.TimeDefault = New Date(2025, 4, 15, 14, 8, 6, 0)
        DateTimeCellType1.UserDefinedFormat = "HH:mm"
        Me.sprVitalHis_Sheet1.Columns.Get(1).CellType = DateTimeCellType1
        Me.sprVitalHis_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(1).Label = "시간"
        Me.sprVitalHis_Sheet1.Columns.Get(1).Locked = True
        Me.sprVitalHis_Sheet1.Columns.Get(1).Tag = "시간"
        Me.sprVitalHis_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(2).CellType = TextCellType2
        Me.sprVitalHis_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(2).Label = "담당자"
        Me.sprVitalHis_Sheet1.Columns.Get(2).Locked = True
        Me.sprVitalHis_Sheet1.Columns.Get(2).Tag = "담당자"
        Me.sprVitalHis_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CheckBoxCellType1.Picture.False = CType(resources.GetObject("resource.False"), System.Drawing.Image)
        CheckBoxCellType1.Picture.FalseDisabled = CType(resources.GetObject("resource.FalseDisabled"), System.Drawing.Image)
        CheckBoxCellType1.Picture.FalsePressed = CType(resources.GetObject("resource.FalsePressed"), System.Drawing.Image)
        CheckBoxCellType1.Picture.True = CType(resources.GetObject("resource.True"), System.Drawing.Image)
        CheckBoxCellType1.Picture.TrueDisabled = CType(resources.GetObject("resource.TrueDisabled"), System.Drawing.Image)
        CheckBoxCellType1.Picture.TruePressed = CType(resources.GetObject("resource.TruePressed"), System.Drawing.Image)
        Me.sprVitalHis_Sheet1.Columns.Get(3).CellType = CheckBoxCellType1
        Me.sprVitalHis_Sheet1.Columns.Get(3).Label = "C"
        Me.sprVitalHis_Sheet1.Columns.Get(3).Locked = True
        Me.sprVitalHis_Sheet1.Columns.Get(3).Tag = "C"
        Me.sprVitalHis_Sheet1.Columns.Get(3).Width = 20.0!
        Me.sprVitalHis_Sheet1.Columns.Get(4).BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        NumberCellType1.DecimalPlaces = 0
        NumberCellType1.MaximumValue = 999.0R
        NumberCellType1.MinimumValue = 0.0R
        Me.sprVitalHis_Sheet1.Columns.Get(4).CellType = NumberCellType1
        Me.sprVitalHis_Sheet1.Columns.Get(4).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprVitalHis_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(4).Label = "혈압(고)"
        Me.sprVitalHis_Sheet1.Columns.Get(4).Locked = True
        Me.sprVitalHis_Sheet1.Columns.Get(4).Tag = "혈압고"
        Me.sprVitalHis_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(5).BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        NumberCellType2.DecimalPlaces = 0
        NumberCellType2.MaximumValue = 999.0R
        NumberCellType2.MinimumValue = 0.0R
        Me.sprVitalHis_Sheet1.Columns.Get(5).CellType = NumberCellType2
        Me.sprVitalHis_Sheet1.Columns.Get(5).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprVitalHis_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(5).Label = "혈압(저)"
        Me.sprVitalHis_Sheet1.Columns.Get(5).Locked = True
        Me.sprVitalHis_Sheet1.Columns.Get(5).Tag = "혈압저"
        Me.sprVitalHis_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(6).BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        NumberCellType3.DecimalPlaces = 0
        NumberCellType3.MaximumValue = 999.0R
        NumberCellType3.MinimumValue = 0.0R
        Me.sprVitalHis_Sheet1.Columns.Get(6).CellType = NumberCellType3
        Me.sprVitalHis_Sheet1.Columns.Get(6).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprVitalHis_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(6).Label = "맥박"
        Me.sprVitalHis_Sheet1.Columns.Get(6).Locked = True
        Me.sprVitalHis_Sheet1.Columns.Get(6).Tag = "맥박"
        Me.sprVitalHis_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(7).BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        NumberCellType4.DecimalPlaces = 0
        NumberCellType4.MaximumValue = 999.0R
        NumberCellType4.MinimumValue = 0.0R
        Me.sprVitalHis_Sheet1.Columns.Get(7).CellType = NumberCellType4
        Me.sprVitalHis_Sheet1.Columns.Get(7).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprVitalHis_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(7).Label = "호흡"
        Me.sprVitalHis_Sheet1.Columns.Get(7).Locked = True
        Me.sprVitalHis_Sheet1.Columns.Get(7).Tag = "호흡"
        Me.sprVitalHis_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(8).BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        NumberCellType5.DecimalPlaces = 1
        NumberCellType5.MaximumValue = 999.0R
        NumberCellType5.MinimumValue = 0.0R
        Me.sprVitalHis_Sheet1.Columns.Get(8).CellType = NumberCellType5
        Me.sprVitalHis_Sheet1.Columns.Get(8).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprVitalHis_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(8).Label = "체온"
        Me.sprVitalHis_Sheet1.Columns.Get(8).Locked = True
        Me.sprVitalHis_Sheet1.Columns.Get(8).Tag = "체온"
        Me.sprVitalHis_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(9).BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        NumberCellType6.DecimalPlaces = 1
        NumberCellType6.FixedPoint = False
        NumberCellType6.MaximumValue = 900.0R
        NumberCellType6.MinimumValue = 0.0R
        Me.sprVitalHis_Sheet1.Columns.Get(9).CellType = NumberCellType6
        Me.sprVitalHis_Sheet1.Columns.Get(9).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprVitalHis_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(9).Label = "체중(kg)"
        Me.sprVitalHis_Sheet1.Columns.Get(9).Locked = True
        Me.sprVitalHis_Sheet1.Columns.Get(9).Tag = "체중"
        Me.sprVitalHis_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(10).BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        NumberCellType7.DecimalPlaces = 1
        NumberCellType7.FixedPoint = False
        NumberCellType7.MaximumValue = 900.0R
        NumberCellType7.MinimumValue = 0.0R
        Me.sprVitalHis_Sheet1.Columns.Get(10).CellType = NumberCellType7
        Me.sprVitalHis_Sheet1.Columns.Get(10).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprVitalHis_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(10).Label = "신장(cm)"
        Me.sprVitalHis_Sheet1.Columns.Get(10).Locked = True
        Me.sprVitalHis_Sheet1.Columns.Get(10).Tag = "신장"
        Me.sprVitalHis_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(11).BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprVitalHis_Sheet1.Columns.Get(11).CellType = TextCellType3
        Me.sprVitalHis_Sheet1.Columns.Get(11).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprVitalHis_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(11).Label = "BMI(kg/㎡)"
        Me.sprVitalHis_Sheet1.Columns.Get(11).Locked = True
        Me.sprVitalHis_Sheet1.Columns.Get(11).Tag = "BMI"
        Me.sprVitalHis_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(11).Width = 75.0!
        Me.sprVitalHis_Sheet1.Columns.Get(12).BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprVitalHis_Sheet1.Columns.Get(12).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprVitalHis_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(12).Label = "BST"
        Me.sprVitalHis_Sheet1.Columns.Get(12).Locked = True
        Me.sprVitalHis_Sheet1.Columns.Get(12).Tag = "BST"
        Me.sprVitalHis_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(13).BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        NumberCellType8.DecimalPlaces = 1
        NumberCellType8.MaximumValue = 999.0R
        NumberCellType8.MinimumValue = 0.0R
        Me.sprVitalHis_Sheet1.Columns.Get(13).CellType = NumberCellType8
        Me.sprVitalHis_Sheet1.Columns.Get(13).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprVitalHis_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(13).Label = "SPO2"
        Me.sprVitalHis_Sheet1.Columns.Get(13).Locked = True
        Me.sprVitalHis_Sheet1.Columns.Get(13).Tag = "SPO2"
        Me.sprVitalHis_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(14).BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprVitalHis_Sheet1.Columns.Get(14).CellType = TextCellType4
        Me.sprVitalHis_Sheet1.Columns.Get(14).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprVitalHis_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(14).Label = "InTake"
        Me.sprVitalHis_Sheet1.Columns.Get(14).Locked = True
        Me.sprVitalHis_Sheet1.Columns.Get(14).Tag = "InTake"
        Me.sprVitalHis_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(15).CellType = TextCellType5
        Me.sprVitalHis_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(15).Label = "Urine"
        Me.sprVitalHis_Sheet1.Columns.Get(15).Locked = True
        Me.sprVitalHis_Sheet1.Columns.Get(15).Tag = "Urine"
        Me.sprVitalHis_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(16).CellType = TextCellType6
        Me.sprVitalHis_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(16).Label = "Stools"
        Me.sprVitalHis_Sheet1.Columns.Get(16).Locked = True
        Me.sprVitalHis_Sheet1.Columns.Get(16).Tag = "Stools"
        Me.sprVitalHis_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(16).Width = 43.0!
        Me.sprVitalHis_Sheet1.Columns.Get(17).CellType = TextCellType7
        Me.sprVitalHis_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(17).Label = "Total Fluids"
        Me.sprVitalHis_Sheet1.Columns.Get(17).Locked = True
        Me.sprVitalHis_Sheet1.Columns.Get(17).Tag = "Total Fluids"
        Me.sprVitalHis_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(17).Width = 73.0!
        Me.sprVitalHis_Sheet1.Columns.Get(18).CellType = TextCellType8
        Me.sprVitalHis_Sheet1.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(18).Label = "Blood"
        Me.sprVitalHis_Sheet1.Columns.Get(18).Locked = True
        Me.sprVitalHis_Sheet1.Columns.Get(18).Tag = "Blood"
        Me.sprVitalHis_Sheet1.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(18).Width = 40.0!
        Me.sprVitalHis_Sheet1.Columns.Get(19).CellType = TextCellType9
        Me.sprVitalHis_Sheet1.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(19).Label = "Aspiration"
        Me.sprVitalHis_Sheet1.Columns.Get(19).Locked = True
        Me.sprVitalHis_Sheet1.Columns.Get(19).Tag = "Aspiration"
        Me.sprVitalHis_Sheet1.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(19).Width = 64.0!
        Me.sprVitalHis_Sheet1.Columns.Get(20).CellType = TextCellType10
        Me.sprVitalHis_Sheet1.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(20).Label = "Drainage"
        Me.sprVitalHis_Sheet1.Columns.Get(20).Locked = True
        Me.sprVitalHis_Sheet1.Columns.Get(20).Tag = "Drainage"
        Me.sprVitalHis_Sheet1.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(20).Width = 58.0!
        Me.sprVitalHis_Sheet1.Columns.Get(21).CellType = TextCellType11
        Me.sprVitalHis_Sheet1.Columns.Get(21).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(21).Label = "Vomitus"
        Me.sprVitalHis_Sheet1.Columns.Get(21).Locked = True
        Me.sprVitalHis_Sheet1.Columns.Get(21).Tag = "Vomitus"
        Me.sprVitalHis_Sheet1.Columns.Get(21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(21).Width = 52.0!
        TextCellType12.ReadOnly = True
        Me.sprVitalHis_Sheet1.Columns.Get(22).CellType = TextCellType12
        Me.sprVitalHis_Sheet1.Columns.Get(22).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprVitalHis_Sheet1.Columns.Get(22).Label = "비고"
        Me.sprVitalHis_Sheet1.Columns.Get(22).Tag = "비고"
        Me.sprVitalHis_Sheet1.Columns.Get(22).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(22).Width = 230.0!
        Me.sprVitalHis_Sheet1.Columns.Get(23).CellType = TextCellType13
        Me.sprVitalHis_Sheet1.Columns.Get(23).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprVitalHis_Sheet1.Columns.Get(23).Label = "Username"
        Me.sprVitalHis_Sheet1.Columns.Get(23).Locked = True
        Me.sprVitalHis_Sheet1.Columns.Get(23).Tag = "Username"
        Me.sprVitalHis_Sheet1.Columns.Get(23).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(23).Width = 65.0!
        Me.sprVitalHis_Sheet1.Columns.Get(24).CellType = TextCellType14
        Me.sprVitalHis_Sheet1.Columns.Get(24).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(24).Label = "Auto"
        Me.sprVitalHis_Sheet1.Columns.Get(24).Locked = True
        Me.sprVitalHis_Sheet1.Columns.Get(24).Tag = "Auto"
        Me.sprVitalHis_Sheet1.Columns.Get(24).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(24).Width = 33.0!
        Me.sprVitalHis_Sheet1.Columns.Get(25).CellType = TextCellType15
        Me.sprVitalHis_Sheet1.Columns.Get(25).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(25).Label = "입력일시"
        Me.sprVitalHis_Sheet1.Columns.Get(25).Locked = True
        Me.sprVitalHis_Sheet1.Columns.Get(25).Tag = "입력일시"
        Me.sprVitalHis_Sheet1.Columns.Get(25).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(25).Width = 120.0!
        Me.sprVitalHis_Sheet1.Columns.Get(26).CellType = TextCellType16
        Me.sprVitalHis_Sheet1.Columns.Get(26).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(26).Label = "일괄"
        Me.sprVitalHis_Sheet1.Columns.Get(26).Locked = True
        Me.sprVitalHis_Sheet1.Columns.Get(26).Tag = "일괄"
        Me.sprVitalHis_Sheet1.Columns.Get(26).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVitalHis_Sheet1.Columns.Get(26).Width = 31.0!
        Me.sprVitalHis_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprVitalHis_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprVitalHis_Sheet1.DefaultStyle.Locked = False
        Me.sprVitalHis_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprVitalHis_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprVitalHis_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprVitalHis_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprVitalHis_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprVitalHis_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprVitalHis_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprVitalHis_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprVitalHis_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprVitalHis_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprVitalHis_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprVitalHis_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprVitalHis_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprVitalHis_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprVitalHis_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprVitalHis_Sheet1.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.SystemColors.ControlLightLight, System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer)))
        Me.sprVitalHis_Sheet1.Protect = True
        Me.sprVitalHis_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprVitalHis_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprVitalHis_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprVitalHis_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprVitalHis_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprVitalHis_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprVitalHis_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprVitalHis_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprVitalHis_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprVitalHis_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprVitalHis_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprVitalHis_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprVitalHis_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprVitalHis_Sheet1.SheetCornerStyle.Locked = False
        Me.sprVitalHis_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprVitalHis_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprVitalHis_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprVitalHis_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.SystemColors.ControlLightLight, System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer)))
        Me.sprVitalHis_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.pnl_Graph)
        Me.XtraTabPage2.Controls.Add(Me.pnlGraph_Top)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(946, 389)
        Me.XtraTabPage2.Text = "그래프"
        '
        'pnl_Graph
        '
        Me.pnl_Graph.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnl_Graph.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnl_Graph.Controls.Add(Me.PanelEx1)
        Me.pnl_Graph.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnl_Graph.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl_Graph.Location = New System.Drawing.Point(0, 54)
        Me.pnl_Graph.Name = "pnl_Graph"
        Me.pnl_Graph.Size = New System.Drawing.Size(946, 335)
        Me.pnl_Graph.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnl_Graph.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnl_Graph.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pnl_Graph.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnl_Graph.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnl_Graph.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnl_Graph.Style.GradientAngle = 90
        Me.pnl_Graph.TabIndex = 29
        Me.pnl_Graph.Text = "pnl_Graph"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.chtVital)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(946, 335)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 26
        Me.PanelEx1.Text = "PanelEx1"
        '
        'chtVital
        '
        ChartArea1.Name = "ChartArea1"
        Me.chtVital.ChartAreas.Add(ChartArea1)
        Me.chtVital.Dock = System.Windows.Forms.DockStyle.Fill
        Legend1.Name = "Legend1"
        Me.chtVital.Legends.Add(Legend1)
        Me.chtVital.Location = New System.Drawing.Point(0, 0)
        Me.chtVital.Name = "chtVital"
        Series1.ChartArea = "ChartArea1"
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Me.chtVital.Series.Add(Series1)
        Me.chtVital.Size = New System.Drawing.Size(946, 335)
        Me.chtVital.TabIndex = 0
        Me.chtVital.Text = "Chart1"
        '
        'pnlGraph_Top
        '
        Me.pnlGraph_Top.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlGraph_Top.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlGraph_Top.Controls.Add(Me.btnChkSave)
        Me.pnlGraph_Top.Controls.Add(Me.btnPrint)
        Me.pnlGraph_Top.Controls.Add(Me.btnChtSearch)
        Me.pnlGraph_Top.Controls.Add(Me.chkS13)
        Me.pnlGraph_Top.Controls.Add(Me.chkS12)
        Me.pnlGraph_Top.Controls.Add(Me.chkS11)
        Me.pnlGraph_Top.Controls.Add(Me.chkS10)
        Me.pnlGraph_Top.Controls.Add(Me.chkS9)
        Me.pnlGraph_Top.Controls.Add(Me.chkS8)
        Me.pnlGraph_Top.Controls.Add(Me.chkS7)
        Me.pnlGraph_Top.Controls.Add(Me.chkS6)
        Me.pnlGraph_Top.Controls.Add(Me.chkS5)
        Me.pnlGraph_Top.Controls.Add(Me.chkS4)
        Me.pnlGraph_Top.Controls.Add(Me.chkS3)
        Me.pnlGraph_Top.Controls.Add(Me.chkS2)
        Me.pnlGraph_Top.Controls.Add(Me.chkS1)
        Me.pnlGraph_Top.Controls.Add(Me.chkS0)
        Me.pnlGraph_Top.Controls.Add(Me.LabelX2)
        Me.pnlGraph_Top.Controls.Add(Me.LabelX1)
        Me.pnlGraph_Top.Controls.Add(Me.dtiEymd)
        Me.pnlGraph_Top.Controls.Add(Me.dtiSymd)
        Me.pnlGraph_Top.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlGraph_Top.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlGraph_Top.Location = New System.Drawing.Point(0, 0)
        Me.pnlGraph_Top.Name = "pnlGraph_Top"
        Me.pnlGraph_Top.Size = New System.Drawing.Size(946, 54)
        Me.pnlGraph_Top.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlGraph_Top.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlGraph_Top.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pnlGraph_Top.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlGraph_Top.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlGraph_Top.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlGraph_Top.Style.GradientAngle = 90
        Me.pnlGraph_Top.TabIndex = 12
        '
        'btnPrint
        '
        Me.btnPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnPrint.Location = New System.Drawing.Point(864, 13)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(75, 28)
        Me.btnPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnPrint.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF0F6)
        Me.btnPrint.SymbolSize = 13.0!
        Me.btnPrint.TabIndex = 18
        Me.btnPrint.Text = "출력"
        Me.btnPrint.Visible = True
        '
        'btnChtSearch
        '
        Me.btnChtSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnChtSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnChtSearch.Location = New System.Drawing.Point(787, 13)
        Me.btnChtSearch.Name = "btnChtSearch"
        Me.btnChtSearch.Size = New System.Drawing.Size(75, 28)
        Me.btnChtSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnChtSearch.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF01D)
        Me.btnChtSearch.SymbolSize = 13.0!
        Me.btnChtSearch.TabIndex = 17
        Me.btnChtSearch.Text = "조회"
        '
        'chkS13
        '
        Me.chkS13.AutoSize = True
        Me.chkS13.Location = New System.Drawing.Point(626, 31)
        Me.chkS13.Name = "chkS13"
        Me.chkS13.Size = New System.Drawing.Size(70, 18)
        Me.chkS13.TabIndex = 16
        Me.chkS13.Text = "Vomitus"
        Me.chkS13.UseVisualStyleBackColor = True
        '
        'chkS12
        '
        Me.chkS12.AutoSize = True
        Me.chkS12.Location = New System.Drawing.Point(547, 31)
        Me.chkS12.Name = "chkS12"
        Me.chkS12.Size = New System.Drawing.Size(72, 18)
        Me.chkS12.TabIndex = 15
        Me.chkS12.Text = "drainage"
        Me.chkS12.UseVisualStyleBackColor = True
        '
        'chkS11
        '
        Me.chkS11.AutoSize = True
        Me.chkS11.Location = New System.Drawing.Point(461, 31)
        Me.chkS11.Name = "chkS11"
        Me.chkS11.Size = New System.Drawing.Size(79, 18)
        Me.chkS11.TabIndex = 14
        Me.chkS11.Text = "Aspiration"
        Me.chkS11.UseVisualStyleBackColor = True
        '
        'chkS10
        '
        Me.chkS10.AutoSize = True
        Me.chkS10.Location = New System.Drawing.Point(399, 31)
        Me.chkS10.Name = "chkS10"
        Me.chkS10.Size = New System.Drawing.Size(56, 18)
        Me.chkS10.TabIndex = 13
        Me.chkS10.Text = "Blood"
        Me.chkS10.UseVisualStyleBackColor = True
        '
        'chkS9
        '
        Me.chkS9.AutoSize = True
        Me.chkS9.Location = New System.Drawing.Point(342, 31)
        Me.chkS9.Name = "chkS9"
        Me.chkS9.Size = New System.Drawing.Size(50, 18)
        Me.chkS9.TabIndex = 12
        Me.chkS9.Text = "Fluid"
        Me.chkS9.UseVisualStyleBackColor = True
        '
        'chkS8
        '
        Me.chkS8.AutoSize = True
        Me.chkS8.Location = New System.Drawing.Point(277, 31)
        Me.chkS8.Name = "chkS8"
        Me.chkS8.Size = New System.Drawing.Size(59, 18)
        Me.chkS8.TabIndex = 11
        Me.chkS8.Text = "Stools"
        Me.chkS8.UseVisualStyleBackColor = True
        '
        'chkS7
        '
        Me.chkS7.AutoSize = True
        Me.chkS7.Location = New System.Drawing.Point(218, 31)
        Me.chkS7.Name = "chkS7"
        Me.chkS7.Size = New System.Drawing.Size(54, 18)
        Me.chkS7.TabIndex = 10
        Me.chkS7.Text = "Urine"
        Me.chkS7.UseVisualStyleBackColor = True
        '
        'chkS6
        '
        Me.chkS6.AutoSize = True
        Me.chkS6.Location = New System.Drawing.Point(626, 7)
        Me.chkS6.Name = "chkS6"
        Me.chkS6.Size = New System.Drawing.Size(46, 18)
        Me.chkS6.TabIndex = 9
        Me.chkS6.Text = "체중"
        Me.chkS6.UseVisualStyleBackColor = True
        '
        'chkS5
        '
        Me.chkS5.AutoSize = True
        Me.chkS5.Checked = True
        Me.chkS5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkS5.Location = New System.Drawing.Point(547, 7)
        Me.chkS5.Name = "chkS5"
        Me.chkS5.Size = New System.Drawing.Size(64, 18)
        Me.chkS5.TabIndex = 8
        Me.chkS5.Text = "InTake"
        Me.chkS5.UseVisualStyleBackColor = True
        '
        'chkS4
        '
        Me.chkS4.AutoSize = True
        Me.chkS4.Checked = True
        Me.chkS4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkS4.Location = New System.Drawing.Point(461, 7)
        Me.chkS4.Name = "chkS4"
        Me.chkS4.Size = New System.Drawing.Size(48, 18)
        Me.chkS4.TabIndex = 7
        Me.chkS4.Text = "BST"
        Me.chkS4.UseVisualStyleBackColor = True
        '
        'chkS3
        '
        Me.chkS3.AutoSize = True
        Me.chkS3.Checked = True
        Me.chkS3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkS3.Location = New System.Drawing.Point(399, 7)
        Me.chkS3.Name = "chkS3"
        Me.chkS3.Size = New System.Drawing.Size(46, 18)
        Me.chkS3.TabIndex = 6
        Me.chkS3.Text = "체온"
        Me.chkS3.UseVisualStyleBackColor = True
        '
        'chkS2
        '
        Me.chkS2.AutoSize = True
        Me.chkS2.Checked = True
        Me.chkS2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkS2.Location = New System.Drawing.Point(342, 7)
        Me.chkS2.Name = "chkS2"
        Me.chkS2.Size = New System.Drawing.Size(46, 18)
        Me.chkS2.TabIndex = 5
        Me.chkS2.Text = "호흡"
        Me.chkS2.UseVisualStyleBackColor = True
        '
        'chkS1
        '
        Me.chkS1.AutoSize = True
        Me.chkS1.Checked = True
        Me.chkS1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkS1.Location = New System.Drawing.Point(277, 7)
        Me.chkS1.Name = "chkS1"
        Me.chkS1.Size = New System.Drawing.Size(46, 18)
        Me.chkS1.TabIndex = 4
        Me.chkS1.Text = "맥박"
        Me.chkS1.UseVisualStyleBackColor = True
        '
        'chkS0
        '
        Me.chkS0.AutoSize = True
        Me.chkS0.Checked = True
        Me.chkS0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkS0.Location = New System.Drawing.Point(218, 7)
        Me.chkS0.Name = "chkS0"
        Me.chkS0.Size = New System.Drawing.Size(46, 18)
        Me.chkS0.TabIndex = 3
        Me.chkS0.Text = "혈압"
        Me.chkS0.UseVisualStyleBackColor = True
        '
        'LabelX2
        '
        Me.LabelX2.AutoSize = True
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(12, 30)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(61, 18)
        Me.LabelX2.TabIndex = 2
        Me.LabelX2.Text = "종료일자"
        '
        'LabelX1
        '
        Me.LabelX1.AutoSize = True
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(12, 8)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(61, 18)
        Me.LabelX1.TabIndex = 2
        Me.LabelX1.Text = "시작일자"
        '
        'dtiEymd
        '
        '
        '
        '
        Me.dtiEymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiEymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiEymd.ButtonDropDown.Visible = True
        Me.dtiEymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        Me.dtiEymd.IsPopupCalendarOpen = False
        Me.dtiEymd.Location = New System.Drawing.Point(76, 29)
        '
        '
        '
        Me.dtiEymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiEymd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.MonthCalendar.DisplayMonth = New Date(2017, 7, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.MonthCalendar.TodayButtonVisible = True
        Me.dtiEymd.Name = "dtiEymd"
        Me.dtiEymd.Size = New System.Drawing.Size(136, 22)
        Me.dtiEymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtiEymd.TabIndex = 0
        '
        'dtiSymd
        '
        '
        '
        '
        Me.dtiSymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiSymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiSymd.ButtonDropDown.Visible = True
        Me.dtiSymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        Me.dtiSymd.IsPopupCalendarOpen = False
        Me.dtiSymd.Location = New System.Drawing.Point(76, 5)
        '
        '
        '
        Me.dtiSymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiSymd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSymd.MonthCalendar.DisplayMonth = New Date(2017, 7, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtiSymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiSymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiSymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiSymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSymd.MonthCalendar.TodayButtonVisible = True
        Me.dtiSymd.Name = "dtiSymd"
        Me.dtiSymd.Size = New System.Drawing.Size(136, 22)
        Me.dtiSymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtiSymd.TabIndex = 0
        '
        'lblHistory
        '
        Me.lblHistory.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.lblHistory.BackgroundStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblHistory.BackgroundStyle.BackColorGradientAngle = 90
        Me.lblHistory.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblHistory.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblHistory.ForeColor = System.Drawing.Color.White
        Me.lblHistory.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.lblHistory.Location = New System.Drawing.Point(0, 35)
        Me.lblHistory.Name = "lblHistory"
        Me.lblHistory.Size = New System.Drawing.Size(25, 415)
        Me.lblHistory.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF02D)
        Me.lblHistory.SymbolColor = System.Drawing.Color.White
        Me.lblHistory.SymbolSize = 15.0!
        Me.lblHistory.TabIndex = 3
        Me.lblHistory.Text = "과" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "거" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "력"
        Me.lblHistory.TextAlignment = System.Drawing.StringAlignment.Center
        Me.lblHistory.TextLineAlignment = System.Drawing.StringAlignment.Near
        '
        'pnlTop
        '
        Me.pnlTop.Appearance.BackColor = System.Drawing.Color.White
        Me.pnlTop.Appearance.BackColor2 = System.Drawing.Color.White
        Me.pnlTop.Appearance.Options.UseBackColor = True
        Me.pnlTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlTop.Controls.Add(Me.btnExit)
        Me.pnlTop.Controls.Add(Me.btnReset)
        Me.pnlTop.Controls.Add(Me.btnSetting)
        Me.pnlTop.Controls.Add(Me.lblName)
        Me.pnlTop.Controls.Add(Me.Label4)
        Me.pnlTop.Controls.Add(Me.lblChart)
        Me.pnlTop.Controls.Add(Me.Label1)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(973, 35)
        Me.pnlTop.TabIndex = 5
        '
        'btnExit
        '
        Me.btnExit.ImageOptions.Image = CType(resources.GetObject("btnExit.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExit.Location = New System.Drawing.Point(886, 6)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 23)
        Me.btnExit.TabIndex = 10
        Me.btnExit.Text = "종료"
        '
        'btnReset
        '
        Me.btnReset.Location = New System.Drawing.Point(799, 6)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(81, 23)
        Me.btnReset.TabIndex = 9
        Me.btnReset.Text = "화면초기화"
        '
        'btnSetting
        '
        Me.btnSetting.Location = New System.Drawing.Point(715, 6)
        Me.btnSetting.Name = "btnSetting"
        Me.btnSetting.Size = New System.Drawing.Size(81, 23)
        Me.btnSetting.TabIndex = 8
        Me.btnSetting.Text = "화면저장"
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblName.Location = New System.Drawing.Point(220, 11)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(0, 12)
        Me.lblName.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(164, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 14)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "환자명 : "
        '
        'lblChart
        '
        Me.lblChart.AutoSize = True
        Me.lblChart.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblChart.Location = New System.Drawing.Point(92, 11)
        Me.lblChart.Name = "lblChart"
        Me.lblChart.Size = New System.Drawing.Size(0, 12)
        Me.lblChart.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(25, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 14)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "차트번호 : "
        '
        'btnChkSave
        '
        Me.btnChkSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnChkSave.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnChkSave.Location = New System.Drawing.Point(699, 13)
        Me.btnChkSave.Name = "btnChkSave"
        Me.btnChkSave.Size = New System.Drawing.Size(86, 28)
        Me.btnChkSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnChkSave.SymbolSize = 13.0!
        Me.btnChkSave.TabIndex = 19
        Me.btnChkSave.Text = "체크값 저장"
        '
        'frmSeperateVital
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(973, 450)
        Me.Controls.Add(Me.pnlMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSeperateVital"
        Me.Text = "바이탈사인"
        CType(Me.pnlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMain.ResumeLayout(False)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.sprVitalHis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMS.ResumeLayout(False)
        CType(Me.sprVitalHis_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        Me.pnl_Graph.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.chtVital, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGraph_Top.ResumeLayout(False)
        Me.pnlGraph_Top.PerformLayout()
        CType(Me.dtiEymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiSymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop.ResumeLayout(False)
        Me.pnlTop.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlMain As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblHistory As DevComponents.DotNetBar.LabelX
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Private WithEvents sprVitalHis As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprVitalHis_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents pnlGraph_Top As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btnPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnChtSearch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents chkS13 As System.Windows.Forms.CheckBox
    Friend WithEvents chkS12 As System.Windows.Forms.CheckBox
    Friend WithEvents chkS11 As System.Windows.Forms.CheckBox
    Friend WithEvents chkS10 As System.Windows.Forms.CheckBox
    Friend WithEvents chkS9 As System.Windows.Forms.CheckBox
    Friend WithEvents chkS8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkS7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkS6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkS5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkS4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkS3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkS2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkS1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkS0 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtiEymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtiSymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents pnl_Graph As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents chtVital As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents CMS As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 열위치변경ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblChart As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSetting As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnChkSave As DevComponents.DotNetBar.ButtonX
End Class
