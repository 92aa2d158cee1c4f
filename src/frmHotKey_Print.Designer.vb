<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHotKey_Print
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
        Dim FlatColumnFooterRenderer5 As FarPoint.Win.Spread.CellType.FlatColumnFooterRenderer = New FarPoint.Win.Spread.CellType.FlatColumnFooterRenderer()
        Dim FlatColumnHeaderRenderer4 As FarPoint.Win.Spread.CellType.FlatColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatColumnHeaderRenderer()
        Dim FlatFilterBarHeaderRenderer3 As FarPoint.Win.Spread.CellType.FlatFilterBarHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatFilterBarHeaderRenderer()
        Dim FlatRowHeaderRenderer2 As FarPoint.Win.Spread.CellType.FlatRowHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatRowHeaderRenderer()
        Dim FlatFocusIndicatorRenderer1 As FarPoint.Win.Spread.FlatFocusIndicatorRenderer = New FarPoint.Win.Spread.FlatFocusIndicatorRenderer(2, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.White)
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim ColumnHeaderFlatOffice2016White As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnHeaderFlatOffice2016White")
        Dim FlatColumnHeaderRenderer3 As FarPoint.Win.Spread.CellType.FlatColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatColumnHeaderRenderer()
        Dim FilterBarFlatOffice2016White As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarFlatOffice2016White")
        Dim FilterBarCellType4 As FarPoint.Win.Spread.CellType.FilterBarCellType = New FarPoint.Win.Spread.CellType.FilterBarCellType()
        Dim FilterBarHeaderFlatOffice2016White As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarHeaderFlatOffice2016White")
        Dim FlatFilterBarHeaderRenderer2 As FarPoint.Win.Spread.CellType.FlatFilterBarHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatFilterBarHeaderRenderer()
        Dim ColumnFooterFlatOffice2016White As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnFooterFlatOffice2016White")
        Dim FlatColumnFooterRenderer4 As FarPoint.Win.Spread.CellType.FlatColumnFooterRenderer = New FarPoint.Win.Spread.CellType.FlatColumnFooterRenderer()
        Dim RowHeaderFlatOffice2016White As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("RowHeaderFlatOffice2016White")
        Dim FlatRowHeaderRenderer3 As FarPoint.Win.Spread.CellType.FlatRowHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatRowHeaderRenderer()
        Dim CornerHeaderFlatOffice2016White As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerHeaderFlatOffice2016White")
        Dim FlatCornerHeaderRenderer1 As FarPoint.Win.Spread.CellType.FlatCornerHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatCornerHeaderRenderer()
        Dim DataAreaDefault As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim GeneralCellType7 As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType()
        Dim CustomSkin2 As FarPoint.Win.Spread.SpreadSkin = New FarPoint.Win.Spread.SpreadSkin()
        Dim ColumnFooterFlatOffice2016White1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnFooterFlatOffice2016White")
        Dim FlatColumnFooterRenderer1 As FarPoint.Win.Spread.CellType.FlatColumnFooterRenderer = New FarPoint.Win.Spread.CellType.FlatColumnFooterRenderer()
        Dim ColumnHeaderFlatOffice2016White1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnHeaderFlatOffice2016White")
        Dim FlatColumnHeaderRenderer1 As FarPoint.Win.Spread.CellType.FlatColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatColumnHeaderRenderer()
        Dim CornerHeaderFlatOffice2016White1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerHeaderFlatOffice2016White")
        Dim FlatCornerHeaderRenderer As FarPoint.Win.Spread.CellType.FlatCornerHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatCornerHeaderRenderer()
        Dim DataAreaDefault1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim GeneralCellType5 As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType()
        Dim FilterBarFlatOffice2016White1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarFlatOffice2016White")
        Dim FilterBarCellType5 As FarPoint.Win.Spread.CellType.FilterBarCellType = New FarPoint.Win.Spread.CellType.FilterBarCellType()
        Dim FilterBarHeaderFlatOffice2016White1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarHeaderFlatOffice2016White")
        Dim FlatFilterBarHeaderRenderer As FarPoint.Win.Spread.CellType.FlatFilterBarHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatFilterBarHeaderRenderer()
        Dim FlatInterfaceRenderer4 As FarPoint.Win.Spread.FlatInterfaceRenderer = New FarPoint.Win.Spread.FlatInterfaceRenderer()
        Dim RowHeaderFlatOffice2016White1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("RowHeaderFlatOffice2016White")
        Dim FlatRowHeaderRenderer As FarPoint.Win.Spread.CellType.FlatRowHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatRowHeaderRenderer()
        Dim FlatScrollBarRenderer4 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim Office2016White2 As FarPoint.Win.Spread.StatusBarSkin = New FarPoint.Win.Spread.StatusBarSkin()
        Dim FlatScrollBarRenderer3 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NumberCellType4 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType5 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType6 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHotKey_Print))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.cmbTop_User = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnTop_출력 = New DevComponents.DotNetBar.ButtonX()
        Me.btnTop_엑셀 = New DevComponents.DotNetBar.ButtonX()
        Me.btnTop_종료 = New DevComponents.DotNetBar.ButtonX()
        Me.spr = New FarPoint.Win.Spread.FpSpread()
        Me.spr_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx1.SuspendLayout()
        CType(Me.spr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FlatColumnFooterRenderer5
        '
        CType(FlatColumnFooterRenderer5, FarPoint.Win.Spread.CellType.BaseHeaderFlatStyleRenderer).ActiveFontStyle = System.Drawing.FontStyle.Regular
        CType(FlatColumnFooterRenderer5, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).Name = "FlatColumnFooterRenderer1"
        CType(FlatColumnFooterRenderer5, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).PictureZoomEffect = False
        CType(FlatColumnFooterRenderer5, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).TextRotationAngle = 0R
        CType(FlatColumnFooterRenderer5, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).ZoomFactor = 1.0!
        '
        'FlatColumnHeaderRenderer4
        '
        CType(FlatColumnHeaderRenderer4, FarPoint.Win.Spread.CellType.BaseHeaderFlatStyleRenderer).ActiveFontStyle = System.Drawing.FontStyle.Regular
        CType(FlatColumnHeaderRenderer4, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).Name = "FlatColumnHeaderRenderer1"
        CType(FlatColumnHeaderRenderer4, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).PictureZoomEffect = False
        CType(FlatColumnHeaderRenderer4, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).TextRotationAngle = 0R
        CType(FlatColumnHeaderRenderer4, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).ZoomFactor = 1.0!
        '
        'FlatFilterBarHeaderRenderer3
        '
        CType(FlatFilterBarHeaderRenderer3, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).Name = "FlatFilterBarHeaderRenderer1"
        CType(FlatFilterBarHeaderRenderer3, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).PictureZoomEffect = False
        CType(FlatFilterBarHeaderRenderer3, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).TextRotationAngle = 0R
        CType(FlatFilterBarHeaderRenderer3, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).ZoomFactor = 1.0!
        '
        'FlatRowHeaderRenderer2
        '
        CType(FlatRowHeaderRenderer2, FarPoint.Win.Spread.CellType.BaseHeaderFlatStyleRenderer).ActiveFontStyle = System.Drawing.FontStyle.Regular
        CType(FlatRowHeaderRenderer2, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).Name = "FlatRowHeaderRenderer1"
        CType(FlatRowHeaderRenderer2, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).PictureZoomEffect = False
        CType(FlatRowHeaderRenderer2, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).TextRotationAngle = 0R
        CType(FlatRowHeaderRenderer2, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).ZoomFactor = 1.0!
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.PanelEx1.Controls.Add(Me.cmbTop_User)
        Me.PanelEx1.Controls.Add(Me.Label1)
        Me.PanelEx1.Controls.Add(Me.btnTop_출력)
        Me.PanelEx1.Controls.Add(Me.btnTop_엑셀)
        Me.PanelEx1.Controls.Add(Me.btnTop_종료)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(901, 32)
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = CType(51, DevComponents.DotNetBar.eColorSchemePart)
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = CType(52, DevComponents.DotNetBar.eColorSchemePart)
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = CType(53, DevComponents.DotNetBar.eColorSchemePart)
        Me.PanelEx1.Style.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = CType(54, DevComponents.DotNetBar.eColorSchemePart)
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 4
        '
        'cmbTop_User
        '
        Me.cmbTop_User.DisplayMember = "Text"
        Me.cmbTop_User.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbTop_User.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTop_User.FormattingEnabled = True
        Me.cmbTop_User.ItemHeight = 18
        Me.cmbTop_User.Location = New System.Drawing.Point(58, 4)
        Me.cmbTop_User.Name = "cmbTop_User"
        Me.cmbTop_User.Size = New System.Drawing.Size(149, 24)
        Me.cmbTop_User.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.cmbTop_User.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 15)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "사용자"
        '
        'btnTop_출력
        '
        Me.btnTop_출력.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTop_출력.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTop_출력.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnTop_출력.Location = New System.Drawing.Point(708, 3)
        Me.btnTop_출력.Name = "btnTop_출력"
        Me.btnTop_출력.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnTop_출력.Size = New System.Drawing.Size(62, 26)
        Me.btnTop_출력.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.btnTop_출력.TabIndex = 4
        Me.btnTop_출력.Text = "출력"
        '
        'btnTop_엑셀
        '
        Me.btnTop_엑셀.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTop_엑셀.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTop_엑셀.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnTop_엑셀.Location = New System.Drawing.Point(772, 3)
        Me.btnTop_엑셀.Name = "btnTop_엑셀"
        Me.btnTop_엑셀.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnTop_엑셀.Size = New System.Drawing.Size(62, 26)
        Me.btnTop_엑셀.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.btnTop_엑셀.TabIndex = 3
        Me.btnTop_엑셀.Text = "엑셀"
        '
        'btnTop_종료
        '
        Me.btnTop_종료.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTop_종료.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTop_종료.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnTop_종료.Location = New System.Drawing.Point(836, 3)
        Me.btnTop_종료.Name = "btnTop_종료"
        Me.btnTop_종료.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnTop_종료.Size = New System.Drawing.Size(62, 26)
        Me.btnTop_종료.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.btnTop_종료.TabIndex = 2
        Me.btnTop_종료.Text = "종료"
        '
        'spr
        '
        Me.spr.AccessibleDescription = "spr, Sheet1, Row 0, Column 0, "
        Me.spr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spr.ButtonDrawMode = FarPoint.Win.Spread.ButtonDrawModes.CurrentCell
        Me.spr.Dock = System.Windows.Forms.DockStyle.Fill
        FlatFocusIndicatorRenderer1.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spr.FocusRenderer = FlatFocusIndicatorRenderer1
        Me.spr.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.spr.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.spr.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spr.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.spr.HorizontalScrollBar.TabIndex = 275
        Me.spr.Location = New System.Drawing.Point(0, 32)
        Me.spr.Name = "spr"
        ColumnHeaderFlatOffice2016White.BackColor = System.Drawing.Color.White
        ColumnHeaderFlatOffice2016White.ForeColor = System.Drawing.SystemColors.ControlText
        ColumnHeaderFlatOffice2016White.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        ColumnHeaderFlatOffice2016White.NoteIndicatorColor = System.Drawing.Color.Red
        FlatColumnHeaderRenderer3.BackColor = System.Drawing.SystemColors.Control
        FlatColumnHeaderRenderer3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        FlatColumnHeaderRenderer3.ForeColor = System.Drawing.SystemColors.ControlText
        FlatColumnHeaderRenderer3.Name = ""
        FlatColumnHeaderRenderer3.PictureZoomEffect = False
        FlatColumnHeaderRenderer3.RightToLeft = System.Windows.Forms.RightToLeft.No
        FlatColumnHeaderRenderer3.TextRotationAngle = 0R
        FlatColumnHeaderRenderer3.ZoomFactor = 1.0!
        ColumnHeaderFlatOffice2016White.Renderer = FlatColumnHeaderRenderer3
        ColumnHeaderFlatOffice2016White.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        ColumnHeaderFlatOffice2016White.VisualStyles = FarPoint.Win.VisualStyles.Off
        FilterBarFlatOffice2016White.BackColor = System.Drawing.Color.White
        FilterBarCellType4.FormatString = ""
        FilterBarFlatOffice2016White.CellType = FilterBarCellType4
        FilterBarFlatOffice2016White.ForeColor = System.Drawing.SystemColors.ControlText
        FilterBarFlatOffice2016White.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        FilterBarFlatOffice2016White.NoteIndicatorColor = System.Drawing.Color.Red
        FilterBarFlatOffice2016White.Renderer = FilterBarCellType4
        FilterBarFlatOffice2016White.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        FilterBarFlatOffice2016White.VisualStyles = FarPoint.Win.VisualStyles.Off
        FilterBarHeaderFlatOffice2016White.BackColor = System.Drawing.Color.White
        FilterBarHeaderFlatOffice2016White.ForeColor = System.Drawing.SystemColors.ControlText
        FilterBarHeaderFlatOffice2016White.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        FilterBarHeaderFlatOffice2016White.NoteIndicatorColor = System.Drawing.Color.Red
        FlatFilterBarHeaderRenderer2.BackColor = System.Drawing.SystemColors.Control
        FlatFilterBarHeaderRenderer2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        FlatFilterBarHeaderRenderer2.ForeColor = System.Drawing.SystemColors.ControlText
        FlatFilterBarHeaderRenderer2.Name = ""
        FlatFilterBarHeaderRenderer2.PictureZoomEffect = False
        FlatFilterBarHeaderRenderer2.RightToLeft = System.Windows.Forms.RightToLeft.No
        FlatFilterBarHeaderRenderer2.TextRotationAngle = 0R
        FlatFilterBarHeaderRenderer2.ZoomFactor = 1.0!
        FilterBarHeaderFlatOffice2016White.Renderer = FlatFilterBarHeaderRenderer2
        FilterBarHeaderFlatOffice2016White.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        FilterBarHeaderFlatOffice2016White.VisualStyles = FarPoint.Win.VisualStyles.Off
        ColumnFooterFlatOffice2016White.BackColor = System.Drawing.Color.White
        ColumnFooterFlatOffice2016White.ForeColor = System.Drawing.SystemColors.ControlText
        ColumnFooterFlatOffice2016White.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        ColumnFooterFlatOffice2016White.NoteIndicatorColor = System.Drawing.Color.Red
        FlatColumnFooterRenderer4.BackColor = System.Drawing.SystemColors.Control
        FlatColumnFooterRenderer4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        FlatColumnFooterRenderer4.ForeColor = System.Drawing.SystemColors.ControlText
        FlatColumnFooterRenderer4.Name = ""
        FlatColumnFooterRenderer4.PictureZoomEffect = False
        FlatColumnFooterRenderer4.RightToLeft = System.Windows.Forms.RightToLeft.No
        FlatColumnFooterRenderer4.TextRotationAngle = 0R
        FlatColumnFooterRenderer4.ZoomFactor = 1.0!
        ColumnFooterFlatOffice2016White.Renderer = FlatColumnFooterRenderer4
        ColumnFooterFlatOffice2016White.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        ColumnFooterFlatOffice2016White.VisualStyles = FarPoint.Win.VisualStyles.Off
        RowHeaderFlatOffice2016White.BackColor = System.Drawing.Color.White
        RowHeaderFlatOffice2016White.ForeColor = System.Drawing.SystemColors.ControlText
        RowHeaderFlatOffice2016White.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        RowHeaderFlatOffice2016White.NoteIndicatorColor = System.Drawing.Color.Red
        FlatRowHeaderRenderer3.BackColor = System.Drawing.SystemColors.Control
        FlatRowHeaderRenderer3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        FlatRowHeaderRenderer3.ForeColor = System.Drawing.SystemColors.ControlText
        FlatRowHeaderRenderer3.Name = ""
        FlatRowHeaderRenderer3.PictureZoomEffect = False
        FlatRowHeaderRenderer3.RightToLeft = System.Windows.Forms.RightToLeft.No
        FlatRowHeaderRenderer3.TextRotationAngle = 0R
        FlatRowHeaderRenderer3.ZoomFactor = 1.0!
        RowHeaderFlatOffice2016White.Renderer = FlatRowHeaderRenderer3
        RowHeaderFlatOffice2016White.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        RowHeaderFlatOffice2016White.VisualStyles = FarPoint.Win.VisualStyles.Off
        CornerHeaderFlatOffice2016White.BackColor = System.Drawing.Color.White
        CornerHeaderFlatOffice2016White.ForeColor = System.Drawing.SystemColors.ControlText
        CornerHeaderFlatOffice2016White.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        CornerHeaderFlatOffice2016White.NoteIndicatorColor = System.Drawing.Color.Red
        CornerHeaderFlatOffice2016White.Renderer = FlatCornerHeaderRenderer1
        CornerHeaderFlatOffice2016White.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CornerHeaderFlatOffice2016White.VisualStyles = FarPoint.Win.VisualStyles.Off
        DataAreaDefault.BackColor = System.Drawing.SystemColors.Window
        DataAreaDefault.CellType = GeneralCellType7
        DataAreaDefault.ForeColor = System.Drawing.SystemColors.WindowText
        DataAreaDefault.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        DataAreaDefault.NoteIndicatorColor = System.Drawing.Color.Red
        DataAreaDefault.Renderer = GeneralCellType7
        DataAreaDefault.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        DataAreaDefault.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {ColumnHeaderFlatOffice2016White, FilterBarFlatOffice2016White, FilterBarHeaderFlatOffice2016White, ColumnFooterFlatOffice2016White, RowHeaderFlatOffice2016White, CornerHeaderFlatOffice2016White, DataAreaDefault})
        Me.spr.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr_Sheet1})
        Me.spr.Size = New System.Drawing.Size(901, 599)
        ColumnFooterFlatOffice2016White1.BackColor = System.Drawing.Color.White
        ColumnFooterFlatOffice2016White1.ForeColor = System.Drawing.SystemColors.ControlText
        ColumnFooterFlatOffice2016White1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        ColumnFooterFlatOffice2016White1.NoteIndicatorColor = System.Drawing.Color.Red
        FlatColumnFooterRenderer1.ActiveFontStyle = System.Drawing.FontStyle.Regular
        FlatColumnFooterRenderer1.Name = ""
        FlatColumnFooterRenderer1.PictureZoomEffect = False
        FlatColumnFooterRenderer1.TextRotationAngle = 0R
        FlatColumnFooterRenderer1.ZoomFactor = 1.0!
        ColumnFooterFlatOffice2016White1.Renderer = FlatColumnFooterRenderer1
        ColumnFooterFlatOffice2016White1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        ColumnFooterFlatOffice2016White1.VisualStyles = FarPoint.Win.VisualStyles.Off
        CustomSkin2.ColumnFooterDefaultStyle = ColumnFooterFlatOffice2016White1
        ColumnHeaderFlatOffice2016White1.BackColor = System.Drawing.Color.White
        ColumnHeaderFlatOffice2016White1.ForeColor = System.Drawing.SystemColors.ControlText
        ColumnHeaderFlatOffice2016White1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        ColumnHeaderFlatOffice2016White1.NoteIndicatorColor = System.Drawing.Color.Red
        FlatColumnHeaderRenderer1.ActiveFontStyle = System.Drawing.FontStyle.Regular
        FlatColumnHeaderRenderer1.Name = ""
        FlatColumnHeaderRenderer1.PictureZoomEffect = False
        FlatColumnHeaderRenderer1.TextRotationAngle = 0R
        FlatColumnHeaderRenderer1.ZoomFactor = 1.0!
        ColumnHeaderFlatOffice2016White1.Renderer = FlatColumnHeaderRenderer1
        ColumnHeaderFlatOffice2016White1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        ColumnHeaderFlatOffice2016White1.VisualStyles = FarPoint.Win.VisualStyles.Off
        CustomSkin2.ColumnHeaderDefaultStyle = ColumnHeaderFlatOffice2016White1
        CornerHeaderFlatOffice2016White1.BackColor = System.Drawing.Color.White
        CornerHeaderFlatOffice2016White1.ForeColor = System.Drawing.SystemColors.ControlText
        CornerHeaderFlatOffice2016White1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        CornerHeaderFlatOffice2016White1.NoteIndicatorColor = System.Drawing.Color.Red
        CornerHeaderFlatOffice2016White1.Renderer = FlatCornerHeaderRenderer
        CornerHeaderFlatOffice2016White1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CornerHeaderFlatOffice2016White1.VisualStyles = FarPoint.Win.VisualStyles.Off
        CustomSkin2.CornerDefaultStyle = CornerHeaderFlatOffice2016White1
        DataAreaDefault1.BackColor = System.Drawing.SystemColors.Window
        DataAreaDefault1.CellType = GeneralCellType5
        DataAreaDefault1.ForeColor = System.Drawing.SystemColors.WindowText
        DataAreaDefault1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        DataAreaDefault1.NoteIndicatorColor = System.Drawing.Color.Red
        DataAreaDefault1.Renderer = GeneralCellType5
        DataAreaDefault1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        DataAreaDefault1.VisualStyles = FarPoint.Win.VisualStyles.Off
        CustomSkin2.DefaultStyle = DataAreaDefault1
        FilterBarFlatOffice2016White1.BackColor = System.Drawing.Color.White
        FilterBarCellType5.FormatString = ""
        FilterBarFlatOffice2016White1.CellType = FilterBarCellType5
        FilterBarFlatOffice2016White1.ForeColor = System.Drawing.SystemColors.ControlText
        FilterBarFlatOffice2016White1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        FilterBarFlatOffice2016White1.NoteIndicatorColor = System.Drawing.Color.Red
        FilterBarFlatOffice2016White1.Renderer = FilterBarCellType5
        FilterBarFlatOffice2016White1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        FilterBarFlatOffice2016White1.VisualStyles = FarPoint.Win.VisualStyles.Off
        CustomSkin2.FilterBarDefaultStyle = FilterBarFlatOffice2016White1
        FilterBarHeaderFlatOffice2016White1.BackColor = System.Drawing.Color.White
        FilterBarHeaderFlatOffice2016White1.ForeColor = System.Drawing.SystemColors.ControlText
        FilterBarHeaderFlatOffice2016White1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        FilterBarHeaderFlatOffice2016White1.NoteIndicatorColor = System.Drawing.Color.Red
        FlatFilterBarHeaderRenderer.Name = ""
        FlatFilterBarHeaderRenderer.PictureZoomEffect = False
        FlatFilterBarHeaderRenderer.TextRotationAngle = 0R
        FlatFilterBarHeaderRenderer.ZoomFactor = 1.0!
        FilterBarHeaderFlatOffice2016White1.Renderer = FlatFilterBarHeaderRenderer
        FilterBarHeaderFlatOffice2016White1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        FilterBarHeaderFlatOffice2016White1.VisualStyles = FarPoint.Win.VisualStyles.Off
        CustomSkin2.FilterBarHeaderDefaultStyle = FilterBarHeaderFlatOffice2016White1
        CustomSkin2.FocusRenderer = FlatFocusIndicatorRenderer1
        FlatInterfaceRenderer4.ArrowColorDisabled = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer))
        FlatInterfaceRenderer4.ArrowColorEnabled = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatInterfaceRenderer4.SplitBarBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        CustomSkin2.InterfaceRenderer = FlatInterfaceRenderer4
        CustomSkin2.Name = "CustomSkin2"
        RowHeaderFlatOffice2016White1.BackColor = System.Drawing.Color.White
        RowHeaderFlatOffice2016White1.ForeColor = System.Drawing.SystemColors.ControlText
        RowHeaderFlatOffice2016White1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        RowHeaderFlatOffice2016White1.NoteIndicatorColor = System.Drawing.Color.Red
        FlatRowHeaderRenderer.ActiveFontStyle = System.Drawing.FontStyle.Regular
        FlatRowHeaderRenderer.Name = ""
        FlatRowHeaderRenderer.PictureZoomEffect = False
        FlatRowHeaderRenderer.TextRotationAngle = 0R
        FlatRowHeaderRenderer.ZoomFactor = 1.0!
        RowHeaderFlatOffice2016White1.Renderer = FlatRowHeaderRenderer
        RowHeaderFlatOffice2016White1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        RowHeaderFlatOffice2016White1.VisualStyles = FarPoint.Win.VisualStyles.Off
        CustomSkin2.RowHeaderDefaultStyle = RowHeaderFlatOffice2016White1
        FlatScrollBarRenderer4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CustomSkin2.ScrollBarRenderer = FlatScrollBarRenderer4
        CustomSkin2.SelectionRenderer = New FarPoint.Win.Spread.FlatSelectionRenderer()
        Office2016White2.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(70, Byte), Integer))
        Office2016White2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Office2016White2.ForeColor = System.Drawing.Color.White
        Office2016White2.Name = "Office2016White"
        Office2016White2.ZoomButtonHoverColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(103, Byte), Integer))
        Office2016White2.ZoomSliderColor = System.Drawing.Color.White
        Office2016White2.ZoomSliderHoverColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(103, Byte), Integer))
        Office2016White2.ZoomSliderTrackColor = System.Drawing.Color.White
        CustomSkin2.StatusBarSkin = Office2016White2
        Me.spr.Skin = CustomSkin2
        Me.spr.TabIndex = 5
        Me.spr.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.spr.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spr.VerticalScrollBar.Renderer = FlatScrollBarRenderer3
        Me.spr.VerticalScrollBar.TabIndex = 276
        '
        'spr_Sheet1
        '
        Me.spr_Sheet1.Reset()
        Me.spr_Sheet1.SheetName = "Sheet1"
        ' Formulas and custom names must be loaded with R1C1 reference style
        Me.spr_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr_Sheet1.ColumnCount = 16
        Me.spr_Sheet1.RowCount = 1
        Me.spr_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.spr_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "Tab"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "Button"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "구분"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 3).BackColor = System.Drawing.SystemColors.Control
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "코드"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "명칭"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "G"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "예"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "침술"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "혈1"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "혈2"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "혈3"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "일투"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "D"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "총"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "용법"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "참고사항"
        Me.spr_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.spr_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(0).Label = "Tab"
        Me.spr_Sheet1.Columns.Get(0).Locked = True
        Me.spr_Sheet1.Columns.Get(0).Tag = "Tab"
        Me.spr_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(1).CellType = TextCellType5
        Me.spr_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(1).Label = "Button"
        Me.spr_Sheet1.Columns.Get(1).Locked = True
        Me.spr_Sheet1.Columns.Get(1).Tag = "Button"
        Me.spr_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(1).Width = 80.0!
        Me.spr_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.Columns.Get(2).Label = "구분"
        Me.spr_Sheet1.Columns.Get(2).Locked = True
        Me.spr_Sheet1.Columns.Get(2).Tag = "구분"
        Me.spr_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(2).Width = 50.0!
        Me.spr_Sheet1.Columns.Get(3).CellType = TextCellType6
        Me.spr_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(3).Label = "코드"
        Me.spr_Sheet1.Columns.Get(3).Locked = True
        Me.spr_Sheet1.Columns.Get(3).Tag = "코드"
        Me.spr_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(3).Width = 65.0!
        Me.spr_Sheet1.Columns.Get(4).CellType = TextCellType7
        Me.spr_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(4).Label = "명칭"
        Me.spr_Sheet1.Columns.Get(4).Locked = True
        Me.spr_Sheet1.Columns.Get(4).Tag = "명칭"
        Me.spr_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(4).Width = 200.0!
        Me.spr_Sheet1.Columns.Get(5).CellType = TextCellType8
        Me.spr_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(5).Label = "G"
        Me.spr_Sheet1.Columns.Get(5).Locked = True
        Me.spr_Sheet1.Columns.Get(5).Tag = "G"
        Me.spr_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(5).Width = 18.0!
        Me.spr_Sheet1.Columns.Get(6).CellType = TextCellType9
        Me.spr_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(6).Label = "예"
        Me.spr_Sheet1.Columns.Get(6).Locked = True
        Me.spr_Sheet1.Columns.Get(6).Tag = "예"
        Me.spr_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(6).Width = 18.0!
        Me.spr_Sheet1.Columns.Get(7).CellType = TextCellType10
        Me.spr_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(7).Label = "침술"
        Me.spr_Sheet1.Columns.Get(7).Locked = True
        Me.spr_Sheet1.Columns.Get(7).Tag = "침술"
        Me.spr_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(7).Width = 30.0!
        Me.spr_Sheet1.Columns.Get(8).CellType = TextCellType11
        Me.spr_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(8).Label = "혈1"
        Me.spr_Sheet1.Columns.Get(8).Locked = True
        Me.spr_Sheet1.Columns.Get(8).Tag = "혈1"
        Me.spr_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(8).Width = 38.0!
        Me.spr_Sheet1.Columns.Get(9).CellType = TextCellType12
        Me.spr_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(9).Label = "혈2"
        Me.spr_Sheet1.Columns.Get(9).Locked = True
        Me.spr_Sheet1.Columns.Get(9).Tag = "혈2"
        Me.spr_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(9).Width = 38.0!
        Me.spr_Sheet1.Columns.Get(10).CellType = TextCellType13
        Me.spr_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(10).Label = "혈3"
        Me.spr_Sheet1.Columns.Get(10).Locked = True
        Me.spr_Sheet1.Columns.Get(10).Tag = "혈3"
        Me.spr_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(10).Width = 38.0!
        NumberCellType4.DecimalPlaces = 4
        NumberCellType4.MaximumValue = 99999.0R
        NumberCellType4.MinimumValue = 0R
        Me.spr_Sheet1.Columns.Get(11).CellType = NumberCellType4
        Me.spr_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_Sheet1.Columns.Get(11).Label = "일투"
        Me.spr_Sheet1.Columns.Get(11).Locked = True
        Me.spr_Sheet1.Columns.Get(11).Tag = "일투"
        Me.spr_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(11).Width = 50.0!
        NumberCellType5.DecimalPlaces = 0
        NumberCellType5.MaximumValue = 999.0R
        NumberCellType5.MinimumValue = 1.0R
        Me.spr_Sheet1.Columns.Get(12).CellType = NumberCellType5
        Me.spr_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_Sheet1.Columns.Get(12).Label = "D"
        Me.spr_Sheet1.Columns.Get(12).Locked = True
        Me.spr_Sheet1.Columns.Get(12).Tag = "D"
        Me.spr_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(12).Width = 18.0!
        NumberCellType6.DecimalPlaces = 0
        NumberCellType6.MaximumValue = 999.0R
        NumberCellType6.MinimumValue = -999.0R
        Me.spr_Sheet1.Columns.Get(13).CellType = NumberCellType6
        Me.spr_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_Sheet1.Columns.Get(13).Label = "총"
        Me.spr_Sheet1.Columns.Get(13).Locked = True
        Me.spr_Sheet1.Columns.Get(13).Tag = "총"
        Me.spr_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(13).Width = 22.0!
        Me.spr_Sheet1.Columns.Get(14).CellType = TextCellType14
        Me.spr_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(14).Label = "용법"
        Me.spr_Sheet1.Columns.Get(14).Locked = True
        Me.spr_Sheet1.Columns.Get(14).Tag = "용법"
        Me.spr_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(15).CellType = TextCellType15
        Me.spr_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(15).Label = "참고사항"
        Me.spr_Sheet1.Columns.Get(15).Locked = True
        Me.spr_Sheet1.Columns.Get(15).Tag = "참고사항"
        Me.spr_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(15).Width = 200.0!
        Me.spr_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Sheet1.DefaultStyle.Locked = False
        Me.spr_Sheet1.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.spr_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.spr_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.spr_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.spr_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.spr_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'frmHotKey_Print
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(901, 631)
        Me.Controls.Add(Me.spr)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frmHotKey_Print"
        Me.Text = "핫키 출력"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        CType(Me.spr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label1 As Label
    Friend WithEvents btnTop_출력 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnTop_엑셀 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnTop_종료 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmbTop_User As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents spr As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spr_Sheet1 As FarPoint.Win.Spread.SheetView
End Class
