<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class hotkeylist
    Inherits System.Windows.Forms.UserControl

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
    Friend WithEvents spr As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spr_Sheet1 As FarPoint.Win.Spread.SheetView


    ''' <summary>
    ''' 필수 메서드입니다. 
    ''' 이 메서드의 내용을 코드 편집기에서 수정하지 마세요.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim FlatColumnFooterRenderer1 As FarPoint.Win.Spread.CellType.FlatColumnFooterRenderer = New FarPoint.Win.Spread.CellType.FlatColumnFooterRenderer()
        Dim FlatColumnHeaderRenderer1 As FarPoint.Win.Spread.CellType.FlatColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatColumnHeaderRenderer()
        Dim FlatFilterBarHeaderRenderer1 As FarPoint.Win.Spread.CellType.FlatFilterBarHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatFilterBarHeaderRenderer()
        Dim FlatRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.FlatRowHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatRowHeaderRenderer()
        Dim FlatColumnHeaderRenderer2 As FarPoint.Win.Spread.CellType.FlatColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatColumnHeaderRenderer()
        Dim FlatFilterBarHeaderRenderer2 As FarPoint.Win.Spread.CellType.FlatFilterBarHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatFilterBarHeaderRenderer()
        Dim FlatColumnFooterRenderer2 As FarPoint.Win.Spread.CellType.FlatColumnFooterRenderer = New FarPoint.Win.Spread.CellType.FlatColumnFooterRenderer()
        Dim FlatRowHeaderRenderer2 As FarPoint.Win.Spread.CellType.ColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatRowHeaderRenderer()
        Dim FlatColumnFooterRenderer3 As FarPoint.Win.Spread.CellType.FlatColumnFooterRenderer = New FarPoint.Win.Spread.CellType.FlatColumnFooterRenderer()
        Dim FlatColumnHeaderRenderer3 As FarPoint.Win.Spread.CellType.FlatColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatColumnHeaderRenderer()
        Dim FlatFilterBarHeaderRenderer3 As FarPoint.Win.Spread.CellType.FlatFilterBarHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatFilterBarHeaderRenderer()
        Dim FlatRowHeaderRenderer3 As FarPoint.Win.Spread.CellType.FlatRowHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatRowHeaderRenderer()
        Dim FlatFocusIndicatorRenderer1 As FarPoint.Win.Spread.FlatFocusIndicatorRenderer = New FarPoint.Win.Spread.FlatFocusIndicatorRenderer(2, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.White)
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim NamedStyle14 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnHeaderFlatOffice2016White")
        Dim FlatColumnHeaderRenderer4 As FarPoint.Win.Spread.CellType.FlatColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatColumnHeaderRenderer()
        Dim NamedStyle17 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarFlatOffice2016White")
        Dim FilterBarCellType1 As FarPoint.Win.Spread.CellType.FilterBarCellType = New FarPoint.Win.Spread.CellType.FilterBarCellType()
        Dim NamedStyle8 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarHeaderFlatOffice2016White")
        Dim FlatFilterBarHeaderRenderer4 As FarPoint.Win.Spread.CellType.FlatFilterBarHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatFilterBarHeaderRenderer()
        Dim NamedStyle11 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnFooterFlatOffice2016White")
        Dim FlatColumnFooterRenderer4 As FarPoint.Win.Spread.CellType.FlatColumnFooterRenderer = New FarPoint.Win.Spread.CellType.FlatColumnFooterRenderer()
        Dim NamedStyle10 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("RowHeaderFlatOffice2016White")
        Dim FlatRowHeaderRenderer4 As FarPoint.Win.Spread.CellType.FlatRowHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatRowHeaderRenderer()
        Dim NamedStyle9 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerHeaderFlatOffice2016White")
        Dim FlatCornerHeaderRenderer1 As FarPoint.Win.Spread.CellType.FlatCornerHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatCornerHeaderRenderer()
        Dim NamedStyle7 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim GeneralCellType6 As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType()
        Dim SpreadSkin1 As FarPoint.Win.Spread.SpreadSkin = New FarPoint.Win.Spread.SpreadSkin()
        Dim NamedStyle4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnFooterFlatOffice2016White")
        Dim FlatColumnFooterRenderer5 As FarPoint.Win.Spread.CellType.FlatColumnFooterRenderer = New FarPoint.Win.Spread.CellType.FlatColumnFooterRenderer()
        Dim NamedStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnHeaderFlatOffice2016White")
        Dim FlatColumnHeaderRenderer5 As FarPoint.Win.Spread.CellType.FlatColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatColumnHeaderRenderer()
        Dim NamedStyle5 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerHeaderFlatOffice2016White")
        Dim FlatCornerHeaderRenderer2 As FarPoint.Win.Spread.CellType.FlatCornerHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatCornerHeaderRenderer()
        Dim NamedStyle6 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim GeneralCellType7 As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType()
        Dim NamedStyle15 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarFlatOffice2016White")
        Dim FilterBarCellType2 As FarPoint.Win.Spread.CellType.FilterBarCellType = New FarPoint.Win.Spread.CellType.FilterBarCellType()
        Dim NamedStyle16 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarHeaderFlatOffice2016White")
        Dim FlatFilterBarHeaderRenderer5 As FarPoint.Win.Spread.CellType.FlatFilterBarHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatFilterBarHeaderRenderer()
        Dim FlatInterfaceRenderer1 As FarPoint.Win.Spread.FlatInterfaceRenderer = New FarPoint.Win.Spread.FlatInterfaceRenderer()
        Dim NamedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("RowHeaderFlatOffice2016White")
        Dim FlatRowHeaderRenderer5 As FarPoint.Win.Spread.CellType.FlatRowHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatRowHeaderRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim StatusBarSkin1 As FarPoint.Win.Spread.StatusBarSkin = New FarPoint.Win.Spread.StatusBarSkin()
        Dim FlatScrollBarRenderer3 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim CheckBoxCellType2 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(hotkeylist))
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NumberCellType2 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType3 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType4 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NumberCellType5 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Me.spr = New FarPoint.Win.Spread.FpSpread()
        Me.spr_Sheet1 = New FarPoint.Win.Spread.SheetView()
        CType(Me.spr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FlatColumnFooterRenderer1
        '
        CType(FlatColumnFooterRenderer1, FarPoint.Win.Spread.CellType.BaseHeaderFlatStyleRenderer).ActiveFontStyle = System.Drawing.FontStyle.Regular
        CType(FlatColumnFooterRenderer1, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).Name = "FlatColumnFooterRenderer1"
        CType(FlatColumnFooterRenderer1, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).PictureZoomEffect = False
        CType(FlatColumnFooterRenderer1, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).TextRotationAngle = 0R
        CType(FlatColumnFooterRenderer1, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).ZoomFactor = 1.0!
        '
        'FlatColumnHeaderRenderer1
        '
        CType(FlatColumnHeaderRenderer1, FarPoint.Win.Spread.CellType.BaseHeaderFlatStyleRenderer).ActiveFontStyle = System.Drawing.FontStyle.Regular
        CType(FlatColumnHeaderRenderer1, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).Name = "FlatColumnHeaderRenderer1"
        CType(FlatColumnHeaderRenderer1, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).PictureZoomEffect = False
        CType(FlatColumnHeaderRenderer1, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).TextRotationAngle = 0R
        CType(FlatColumnHeaderRenderer1, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).ZoomFactor = 1.0!
        '
        'FlatFilterBarHeaderRenderer1
        '
        CType(FlatFilterBarHeaderRenderer1, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).Name = "FlatFilterBarHeaderRenderer1"
        CType(FlatFilterBarHeaderRenderer1, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).PictureZoomEffect = False
        CType(FlatFilterBarHeaderRenderer1, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).TextRotationAngle = 0R
        CType(FlatFilterBarHeaderRenderer1, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).ZoomFactor = 1.0!
        '
        'FlatRowHeaderRenderer1
        '
        CType(FlatRowHeaderRenderer1, FarPoint.Win.Spread.CellType.BaseHeaderFlatStyleRenderer).ActiveFontStyle = System.Drawing.FontStyle.Regular
        CType(FlatRowHeaderRenderer1, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).Name = "FlatRowHeaderRenderer1"
        CType(FlatRowHeaderRenderer1, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).PictureZoomEffect = False
        CType(FlatRowHeaderRenderer1, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).TextRotationAngle = 0R
        CType(FlatRowHeaderRenderer1, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).ZoomFactor = 1.0!
        '
        'FlatColumnHeaderRenderer2
        '
        CType(FlatColumnHeaderRenderer2, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).BackColor = System.Drawing.SystemColors.Control
        CType(FlatColumnHeaderRenderer2, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        CType(FlatColumnHeaderRenderer2, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).ForeColor = System.Drawing.SystemColors.ControlText
        CType(FlatColumnHeaderRenderer2, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).Name = "FlatColumnHeaderRenderer2"
        CType(FlatColumnHeaderRenderer2, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).PictureZoomEffect = False
        CType(FlatColumnHeaderRenderer2, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).RightToLeft = System.Windows.Forms.RightToLeft.No
        CType(FlatColumnHeaderRenderer2, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).TextRotationAngle = 0R
        CType(FlatColumnHeaderRenderer2, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).ZoomFactor = 1.0!
        '
        'FlatFilterBarHeaderRenderer2
        '
        CType(FlatFilterBarHeaderRenderer2, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).BackColor = System.Drawing.SystemColors.Control
        CType(FlatFilterBarHeaderRenderer2, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        CType(FlatFilterBarHeaderRenderer2, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).ForeColor = System.Drawing.SystemColors.ControlText
        CType(FlatFilterBarHeaderRenderer2, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).Name = "FlatFilterBarHeaderRenderer2"
        CType(FlatFilterBarHeaderRenderer2, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).PictureZoomEffect = False
        CType(FlatFilterBarHeaderRenderer2, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).RightToLeft = System.Windows.Forms.RightToLeft.No
        CType(FlatFilterBarHeaderRenderer2, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).TextRotationAngle = 0R
        CType(FlatFilterBarHeaderRenderer2, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).ZoomFactor = 1.0!
        '
        'FlatColumnFooterRenderer2
        '
        CType(FlatColumnFooterRenderer2, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).BackColor = System.Drawing.SystemColors.Control
        CType(FlatColumnFooterRenderer2, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        CType(FlatColumnFooterRenderer2, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).ForeColor = System.Drawing.SystemColors.ControlText
        CType(FlatColumnFooterRenderer2, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).Name = "FlatColumnFooterRenderer2"
        CType(FlatColumnFooterRenderer2, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).PictureZoomEffect = False
        CType(FlatColumnFooterRenderer2, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).RightToLeft = System.Windows.Forms.RightToLeft.No
        CType(FlatColumnFooterRenderer2, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).TextRotationAngle = 0R
        CType(FlatColumnFooterRenderer2, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).ZoomFactor = 1.0!
        '
        'FlatRowHeaderRenderer2
        '
        FlatRowHeaderRenderer2.BackColor = System.Drawing.SystemColors.Control
        FlatRowHeaderRenderer2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        FlatRowHeaderRenderer2.ForeColor = System.Drawing.SystemColors.ControlText
        FlatRowHeaderRenderer2.Name = "FlatRowHeaderRenderer2"
        FlatRowHeaderRenderer2.PictureZoomEffect = False
        FlatRowHeaderRenderer2.RightToLeft = System.Windows.Forms.RightToLeft.No
        FlatRowHeaderRenderer2.TextRotationAngle = 0R
        FlatRowHeaderRenderer2.ZoomFactor = 1.0!
        '
        'FlatColumnFooterRenderer3
        '
        CType(FlatColumnFooterRenderer3, FarPoint.Win.Spread.CellType.BaseHeaderFlatStyleRenderer).ActiveFontStyle = System.Drawing.FontStyle.Regular
        CType(FlatColumnFooterRenderer3, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).Name = "FlatColumnFooterRenderer3"
        CType(FlatColumnFooterRenderer3, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).PictureZoomEffect = False
        CType(FlatColumnFooterRenderer3, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).TextRotationAngle = 0R
        CType(FlatColumnFooterRenderer3, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).ZoomFactor = 1.0!
        '
        'FlatColumnHeaderRenderer3
        '
        CType(FlatColumnHeaderRenderer3, FarPoint.Win.Spread.CellType.BaseHeaderFlatStyleRenderer).ActiveFontStyle = System.Drawing.FontStyle.Regular
        CType(FlatColumnHeaderRenderer3, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).Name = "FlatColumnHeaderRenderer3"
        CType(FlatColumnHeaderRenderer3, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).PictureZoomEffect = False
        CType(FlatColumnHeaderRenderer3, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).TextRotationAngle = 0R
        CType(FlatColumnHeaderRenderer3, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).ZoomFactor = 1.0!
        '
        'FlatFilterBarHeaderRenderer3
        '
        CType(FlatFilterBarHeaderRenderer3, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).Name = "FlatFilterBarHeaderRenderer3"
        CType(FlatFilterBarHeaderRenderer3, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).PictureZoomEffect = False
        CType(FlatFilterBarHeaderRenderer3, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).TextRotationAngle = 0R
        CType(FlatFilterBarHeaderRenderer3, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).ZoomFactor = 1.0!
        '
        'FlatRowHeaderRenderer3
        '
        CType(FlatRowHeaderRenderer3, FarPoint.Win.Spread.CellType.BaseHeaderFlatStyleRenderer).ActiveFontStyle = System.Drawing.FontStyle.Regular
        CType(FlatRowHeaderRenderer3, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).Name = "FlatRowHeaderRenderer3"
        CType(FlatRowHeaderRenderer3, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).PictureZoomEffect = False
        CType(FlatRowHeaderRenderer3, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).TextRotationAngle = 0R
        CType(FlatRowHeaderRenderer3, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).ZoomFactor = 1.0!
        '
        'spr
        '
        Me.spr.AccessibleDescription = "spr, Sheet1, Row 0, Column 0, "
        Me.spr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spr.ButtonDrawMode = FarPoint.Win.Spread.ButtonDrawModes.CurrentCell
        Me.spr.Dock = System.Windows.Forms.DockStyle.Fill
        FlatFocusIndicatorRenderer1.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spr.FocusRenderer = FlatFocusIndicatorRenderer1
        Me.spr.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.spr.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spr.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.spr.HorizontalScrollBar.TabIndex = 256
        Me.spr.Location = New System.Drawing.Point(0, 0)
        Me.spr.Name = "spr"
        NamedStyle14.BackColor = System.Drawing.Color.White
        NamedStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle14.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle14.NoteIndicatorColor = System.Drawing.Color.Red
        FlatColumnHeaderRenderer4.BackColor = System.Drawing.SystemColors.Control
        FlatColumnHeaderRenderer4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        FlatColumnHeaderRenderer4.ForeColor = System.Drawing.SystemColors.ControlText
        FlatColumnHeaderRenderer4.Name = ""
        FlatColumnHeaderRenderer4.PictureZoomEffect = False
        FlatColumnHeaderRenderer4.RightToLeft = System.Windows.Forms.RightToLeft.No
        FlatColumnHeaderRenderer4.TextRotationAngle = 0R
        FlatColumnHeaderRenderer4.ZoomFactor = 1.0!
        NamedStyle14.Renderer = FlatColumnHeaderRenderer4
        NamedStyle14.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle14.VisualStyles = FarPoint.Win.VisualStyles.Auto
        NamedStyle17.BackColor = System.Drawing.Color.White
        FilterBarCellType1.FormatString = ""
        NamedStyle17.CellType = FilterBarCellType1
        NamedStyle17.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle17.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle17.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle17.Renderer = FilterBarCellType1
        NamedStyle17.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle17.VisualStyles = FarPoint.Win.VisualStyles.Auto
        NamedStyle8.BackColor = System.Drawing.Color.White
        NamedStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle8.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle8.NoteIndicatorColor = System.Drawing.Color.Red
        FlatFilterBarHeaderRenderer4.BackColor = System.Drawing.SystemColors.Control
        FlatFilterBarHeaderRenderer4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        FlatFilterBarHeaderRenderer4.ForeColor = System.Drawing.SystemColors.ControlText
        FlatFilterBarHeaderRenderer4.Name = ""
        FlatFilterBarHeaderRenderer4.PictureZoomEffect = False
        FlatFilterBarHeaderRenderer4.RightToLeft = System.Windows.Forms.RightToLeft.No
        FlatFilterBarHeaderRenderer4.TextRotationAngle = 0R
        FlatFilterBarHeaderRenderer4.ZoomFactor = 1.0!
        NamedStyle8.Renderer = FlatFilterBarHeaderRenderer4
        NamedStyle8.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle8.VisualStyles = FarPoint.Win.VisualStyles.Auto
        NamedStyle11.BackColor = System.Drawing.Color.White
        NamedStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle11.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle11.NoteIndicatorColor = System.Drawing.Color.Red
        FlatColumnFooterRenderer4.BackColor = System.Drawing.SystemColors.Control
        FlatColumnFooterRenderer4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        FlatColumnFooterRenderer4.ForeColor = System.Drawing.SystemColors.ControlText
        FlatColumnFooterRenderer4.Name = ""
        FlatColumnFooterRenderer4.PictureZoomEffect = False
        FlatColumnFooterRenderer4.RightToLeft = System.Windows.Forms.RightToLeft.No
        FlatColumnFooterRenderer4.TextRotationAngle = 0R
        FlatColumnFooterRenderer4.ZoomFactor = 1.0!
        NamedStyle11.Renderer = FlatColumnFooterRenderer4
        NamedStyle11.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle11.VisualStyles = FarPoint.Win.VisualStyles.Auto
        NamedStyle10.BackColor = System.Drawing.Color.White
        NamedStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle10.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle10.NoteIndicatorColor = System.Drawing.Color.Red
        FlatRowHeaderRenderer4.BackColor = System.Drawing.SystemColors.Control
        FlatRowHeaderRenderer4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        FlatRowHeaderRenderer4.ForeColor = System.Drawing.SystemColors.ControlText
        FlatRowHeaderRenderer4.Name = ""
        FlatRowHeaderRenderer4.PictureZoomEffect = False
        FlatRowHeaderRenderer4.RightToLeft = System.Windows.Forms.RightToLeft.No
        FlatRowHeaderRenderer4.TextRotationAngle = 0R
        FlatRowHeaderRenderer4.ZoomFactor = 1.0!
        NamedStyle10.Renderer = FlatRowHeaderRenderer4
        NamedStyle10.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle10.VisualStyles = FarPoint.Win.VisualStyles.Auto
        NamedStyle9.BackColor = System.Drawing.Color.White
        NamedStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle9.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle9.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle9.Renderer = FlatCornerHeaderRenderer1
        NamedStyle9.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle9.VisualStyles = FarPoint.Win.VisualStyles.Auto
        NamedStyle7.BackColor = System.Drawing.SystemColors.Window
        NamedStyle7.CellType = GeneralCellType6
        NamedStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        NamedStyle7.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle7.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle7.Renderer = GeneralCellType6
        NamedStyle7.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle7.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle14, NamedStyle17, NamedStyle8, NamedStyle11, NamedStyle10, NamedStyle9, NamedStyle7})
        Me.spr.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr_Sheet1})
        Me.spr.Size = New System.Drawing.Size(850, 669)
        NamedStyle4.BackColor = System.Drawing.Color.White
        NamedStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle4.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle4.NoteIndicatorColor = System.Drawing.Color.Red
        CType(FlatColumnFooterRenderer5, FarPoint.Win.Spread.CellType.BaseHeaderFlatStyleRenderer).ActiveFontStyle = System.Drawing.FontStyle.Regular
        CType(FlatColumnFooterRenderer5, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).Name = ""
        CType(FlatColumnFooterRenderer5, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).PictureZoomEffect = False
        CType(FlatColumnFooterRenderer5, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).TextRotationAngle = 0R
        CType(FlatColumnFooterRenderer5, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).ZoomFactor = 1.0!
        NamedStyle4.Renderer = FlatColumnFooterRenderer5
        NamedStyle4.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle4.VisualStyles = FarPoint.Win.VisualStyles.Auto
        SpreadSkin1.ColumnFooterDefaultStyle = NamedStyle4
        NamedStyle2.BackColor = System.Drawing.Color.White
        NamedStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle2.NoteIndicatorColor = System.Drawing.Color.Red
        CType(FlatColumnHeaderRenderer5, FarPoint.Win.Spread.CellType.BaseHeaderFlatStyleRenderer).ActiveFontStyle = System.Drawing.FontStyle.Regular
        CType(FlatColumnHeaderRenderer5, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).Name = ""
        CType(FlatColumnHeaderRenderer5, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).PictureZoomEffect = False
        CType(FlatColumnHeaderRenderer5, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).TextRotationAngle = 0R
        CType(FlatColumnHeaderRenderer5, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).ZoomFactor = 1.0!
        NamedStyle2.Renderer = FlatColumnHeaderRenderer5
        NamedStyle2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle2.VisualStyles = FarPoint.Win.VisualStyles.Auto
        SpreadSkin1.ColumnHeaderDefaultStyle = NamedStyle2
        NamedStyle5.BackColor = System.Drawing.Color.White
        NamedStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle5.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle5.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle5.Renderer = FlatCornerHeaderRenderer2
        NamedStyle5.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle5.VisualStyles = FarPoint.Win.VisualStyles.Auto
        SpreadSkin1.CornerDefaultStyle = NamedStyle5
        NamedStyle6.BackColor = System.Drawing.SystemColors.Window
        NamedStyle6.CellType = GeneralCellType7
        NamedStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        NamedStyle6.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle6.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle6.Renderer = GeneralCellType7
        NamedStyle6.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle6.VisualStyles = FarPoint.Win.VisualStyles.Auto
        SpreadSkin1.DefaultStyle = NamedStyle6
        NamedStyle15.BackColor = System.Drawing.Color.White
        FilterBarCellType2.FormatString = ""
        NamedStyle15.CellType = FilterBarCellType2
        NamedStyle15.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle15.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle15.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle15.Renderer = FilterBarCellType2
        NamedStyle15.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle15.VisualStyles = FarPoint.Win.VisualStyles.Auto
        SpreadSkin1.FilterBarDefaultStyle = NamedStyle15
        NamedStyle16.BackColor = System.Drawing.Color.White
        NamedStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle16.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle16.NoteIndicatorColor = System.Drawing.Color.Red
        CType(FlatFilterBarHeaderRenderer5, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).Name = ""
        CType(FlatFilterBarHeaderRenderer5, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).PictureZoomEffect = False
        CType(FlatFilterBarHeaderRenderer5, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).TextRotationAngle = 0R
        CType(FlatFilterBarHeaderRenderer5, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).ZoomFactor = 1.0!
        NamedStyle16.Renderer = FlatFilterBarHeaderRenderer5
        NamedStyle16.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle16.VisualStyles = FarPoint.Win.VisualStyles.Auto
        SpreadSkin1.FilterBarHeaderDefaultStyle = NamedStyle16
        SpreadSkin1.FocusRenderer = FlatFocusIndicatorRenderer1
        FlatInterfaceRenderer1.ArrowColorDisabled = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer))
        FlatInterfaceRenderer1.ArrowColorEnabled = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatInterfaceRenderer1.SplitBarBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        SpreadSkin1.InterfaceRenderer = FlatInterfaceRenderer1
        SpreadSkin1.Name = "CustomSkin2"
        NamedStyle1.BackColor = System.Drawing.Color.White
        NamedStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle1.NoteIndicatorColor = System.Drawing.Color.Red
        CType(FlatRowHeaderRenderer5, FarPoint.Win.Spread.CellType.BaseHeaderFlatStyleRenderer).ActiveFontStyle = System.Drawing.FontStyle.Regular
        CType(FlatRowHeaderRenderer5, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).Name = ""
        CType(FlatRowHeaderRenderer5, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).PictureZoomEffect = False
        CType(FlatRowHeaderRenderer5, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).TextRotationAngle = 0R
        CType(FlatRowHeaderRenderer5, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).ZoomFactor = 1.0!
        NamedStyle1.Renderer = FlatRowHeaderRenderer5
        NamedStyle1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle1.VisualStyles = FarPoint.Win.VisualStyles.Auto
        SpreadSkin1.RowHeaderDefaultStyle = NamedStyle1
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        SpreadSkin1.ScrollBarRenderer = FlatScrollBarRenderer2
        SpreadSkin1.SelectionRenderer = New FarPoint.Win.Spread.FlatSelectionRenderer()
        StatusBarSkin1.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(70, Byte), Integer))
        StatusBarSkin1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        StatusBarSkin1.ForeColor = System.Drawing.Color.White
        StatusBarSkin1.Name = "Office2016White"
        StatusBarSkin1.ZoomButtonHoverColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(103, Byte), Integer))
        StatusBarSkin1.ZoomSliderColor = System.Drawing.Color.White
        StatusBarSkin1.ZoomSliderHoverColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(103, Byte), Integer))
        StatusBarSkin1.ZoomSliderTrackColor = System.Drawing.Color.White
        SpreadSkin1.StatusBarSkin = StatusBarSkin1
        Me.spr.Skin = SpreadSkin1
        Me.spr.TabIndex = 3
        Me.spr.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.spr.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spr.VerticalScrollBar.Renderer = FlatScrollBarRenderer3
        Me.spr.VerticalScrollBar.TabIndex = 257
        '
        'spr_Sheet1
        '
        Me.spr_Sheet1.Reset()
        Me.spr_Sheet1.SheetName = "Sheet1"
        Me.spr_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr_Sheet1.ColumnCount = 17
        Me.spr_Sheet1.ColumnHeader.RowCount = 2
        Me.spr_Sheet1.RowCount = 1
        Me.spr_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.spr_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 0).RowSpan = 2
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 1).BackColor = System.Drawing.SystemColors.Control
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 1).RowSpan = 2
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "코드"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 2).RowSpan = 2
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "명칭"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 3).RowSpan = 2
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "G"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 4).RowSpan = 2
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "예"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 5).RowSpan = 2
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "침술"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 6).RowSpan = 2
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "혈1"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 7).RowSpan = 2
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "혈2"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 8).RowSpan = 2
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "혈3"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 9).RowSpan = 2
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "일투"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 10).RowSpan = 2
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "D"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 11).RowSpan = 2
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "총"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 12).RowSpan = 2
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "용법"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 13).RowSpan = 2
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "참고사항"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 14).ColumnSpan = 3
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "PRN"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "최소" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "투여간격"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "1일최대" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "사용량"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(1, 14).Value = "1회용량"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(1, 15).Value = "최소투여간격"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(1, 16).Value = "1일최대사용량"
        Me.spr_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.spr_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Sheet1.ColumnHeader.Rows.Get(1).Height = 30.0!
        CheckBoxCellType2.Picture.False = CType(resources.GetObject("resource.False"), System.Drawing.Image)
        CheckBoxCellType2.Picture.FalseDisabled = CType(resources.GetObject("resource.FalseDisabled"), System.Drawing.Image)
        CheckBoxCellType2.Picture.FalsePressed = CType(resources.GetObject("resource.FalsePressed"), System.Drawing.Image)
        CheckBoxCellType2.Picture.True = CType(resources.GetObject("resource.True"), System.Drawing.Image)
        CheckBoxCellType2.Picture.TrueDisabled = CType(resources.GetObject("resource.TrueDisabled"), System.Drawing.Image)
        CheckBoxCellType2.Picture.TruePressed = CType(resources.GetObject("resource.TruePressed"), System.Drawing.Image)
        Me.spr_Sheet1.Columns.Get(0).CellType = CheckBoxCellType2
        Me.spr_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_Sheet1.Columns.Get(0).Locked = False
        Me.spr_Sheet1.Columns.Get(0).Tag = "C"
        Me.spr_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(0).Width = 33.0!
        Me.spr_Sheet1.Columns.Get(1).CellType = TextCellType2
        Me.spr_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(1).Locked = True
        Me.spr_Sheet1.Columns.Get(1).Tag = "코드"
        Me.spr_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(1).Width = 65.0!
        Me.spr_Sheet1.Columns.Get(2).CellType = TextCellType3
        Me.spr_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(2).Locked = True
        Me.spr_Sheet1.Columns.Get(2).Tag = "명칭"
        Me.spr_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(2).Width = 200.0!
        Me.spr_Sheet1.Columns.Get(3).CellType = TextCellType4
        Me.spr_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(3).Locked = True
        Me.spr_Sheet1.Columns.Get(3).Tag = "G"
        Me.spr_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(3).Width = 18.0!
        Me.spr_Sheet1.Columns.Get(4).CellType = TextCellType5
        Me.spr_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(4).Locked = True
        Me.spr_Sheet1.Columns.Get(4).Tag = "예"
        Me.spr_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(4).Width = 18.0!
        Me.spr_Sheet1.Columns.Get(5).CellType = TextCellType6
        Me.spr_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(5).Locked = True
        Me.spr_Sheet1.Columns.Get(5).Tag = "침술"
        Me.spr_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(5).Width = 30.0!
        Me.spr_Sheet1.Columns.Get(6).CellType = TextCellType7
        Me.spr_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(6).Locked = True
        Me.spr_Sheet1.Columns.Get(6).Tag = "혈1"
        Me.spr_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(6).Width = 38.0!
        Me.spr_Sheet1.Columns.Get(7).CellType = TextCellType8
        Me.spr_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(7).Locked = True
        Me.spr_Sheet1.Columns.Get(7).Tag = "혈2"
        Me.spr_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(7).Width = 38.0!
        Me.spr_Sheet1.Columns.Get(8).CellType = TextCellType9
        Me.spr_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(8).Locked = True
        Me.spr_Sheet1.Columns.Get(8).Tag = "혈3"
        Me.spr_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(8).Width = 38.0!
        NumberCellType2.DecimalPlaces = 4
        NumberCellType2.MaximumValue = 99999.0R
        NumberCellType2.MinimumValue = 0R
        Me.spr_Sheet1.Columns.Get(9).CellType = NumberCellType2
        Me.spr_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_Sheet1.Columns.Get(9).Locked = True
        Me.spr_Sheet1.Columns.Get(9).Tag = "일투"
        Me.spr_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(9).Width = 50.0!
        NumberCellType3.DecimalPlaces = 0
        NumberCellType3.MaximumValue = 999.0R
        NumberCellType3.MinimumValue = 1.0R
        Me.spr_Sheet1.Columns.Get(10).CellType = NumberCellType3
        Me.spr_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_Sheet1.Columns.Get(10).Locked = True
        Me.spr_Sheet1.Columns.Get(10).Tag = "D"
        Me.spr_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(10).Width = 18.0!
        NumberCellType4.DecimalPlaces = 0
        NumberCellType4.MaximumValue = 999.0R
        NumberCellType4.MinimumValue = -999.0R
        Me.spr_Sheet1.Columns.Get(11).CellType = NumberCellType4
        Me.spr_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_Sheet1.Columns.Get(11).Locked = True
        Me.spr_Sheet1.Columns.Get(11).Tag = "총"
        Me.spr_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(11).Width = 22.0!
        Me.spr_Sheet1.Columns.Get(12).CellType = TextCellType10
        Me.spr_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(12).Locked = True
        Me.spr_Sheet1.Columns.Get(12).Tag = "용법"
        Me.spr_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(13).CellType = TextCellType11
        Me.spr_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(13).Locked = True
        Me.spr_Sheet1.Columns.Get(13).Tag = "참고사항"
        Me.spr_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(13).Width = 200.0!
        Me.spr_Sheet1.Columns.Get(14).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.spr_Sheet1.Columns.Get(14).CellType = TextCellType12
        Me.spr_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(14).Label = "1회용량"
        Me.spr_Sheet1.Columns.Get(14).Locked = True
        Me.spr_Sheet1.Columns.Get(14).Tag = "1회용량"
        Me.spr_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(14).Width = 45.0!
        Me.spr_Sheet1.Columns.Get(15).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.spr_Sheet1.Columns.Get(15).CellType = TextCellType13
        Me.spr_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(15).Label = "최소투여간격"
        Me.spr_Sheet1.Columns.Get(15).Locked = True
        Me.spr_Sheet1.Columns.Get(15).Tag = "최소투여간격"
        Me.spr_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(15).Width = 55.0!
        Me.spr_Sheet1.Columns.Get(16).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(224, Byte), Integer))
        NumberCellType5.DecimalPlaces = 0
        NumberCellType5.MaximumValue = 9999.0R
        NumberCellType5.MinimumValue = 0R
        Me.spr_Sheet1.Columns.Get(16).CellType = NumberCellType5
        Me.spr_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.Columns.Get(16).Label = "1일최대사용량"
        Me.spr_Sheet1.Columns.Get(16).Locked = True
        Me.spr_Sheet1.Columns.Get(16).Tag = "1일최대사용량"
        Me.spr_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(16).Width = 55.0!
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
        Me.spr_Sheet1.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.spr_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.spr_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.spr_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.spr_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'hotkeylist
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.spr)
        Me.Name = "hotkeylist"
        Me.Size = New System.Drawing.Size(850, 669)
        CType(Me.spr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
