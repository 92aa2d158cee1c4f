Partial Class frmNewHJinchal
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNewHJinchal))
        Me.pnl_Top0 = New DevComponents.DotNetBar.PanelEx()
        Me.btnTop환자안전사고보고 = New DevComponents.DotNetBar.ButtonX()
        Me.btnHerbs = New DevExpress.XtraEditors.DropDownButton()
        Me.pop첩약처방 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.bBtn첩약약재단가등록 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn첩약기준처방등록 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn첩약조제탕전등록 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn첩약약재구입등록 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn첩약처방리스트 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.bBtn입원으로저장 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn청구사전점검 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn월삭제 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn처방 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn일괄전자서명 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn전자서명내역조회 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn진료수정이력조회 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn유형변환 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn처방코드변환 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn입원환자약정수납 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn수납대장 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn발행번호 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn의무기록출력 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn진료비내역서출력 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn진료비납입확인서 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn산재후유증상등록 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn자보산재환자리스트 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtnGDS = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtnCDR = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn통증평가기록지 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn공통서식 = New DevExpress.XtraBars.BarSubItem()
        Me.bBtn서식메인 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtnMMSE = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn중증도평가도구 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn미비기록관리 = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.btnTop종료 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTop단축키 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTop설정 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTopPrint = New DevExpress.XtraEditors.DropDownButton()
        Me.popTop출력 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.btnTop영수증 = New DevExpress.XtraEditors.DropDownButton()
        Me.popTop영수증 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.btnTop조회 = New DevExpress.XtraEditors.DropDownButton()
        Me.popTop조회 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.btnTop취소 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTop삭제 = New DevExpress.XtraEditors.DropDownButton()
        Me.popTop삭제 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.btnTop재저장 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTop저장 = New DevExpress.XtraEditors.DropDownButton()
        Me.popTop저장 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.btnTop_호출 = New DevComponents.DotNetBar.ButtonX()
        Me.btnTop_첩약처방 = New DevComponents.DotNetBar.ButtonX()
        Me.btnTop_당직일지 = New DevComponents.DotNetBar.ButtonX()
        Me.btnTop_당직인계사항입력 = New DevComponents.DotNetBar.ButtonItem()
        Me.bBtn당직일지작성리스트 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnTop_Pacs = New DevComponents.DotNetBar.ButtonX()
        Me.btnTop_초진차트 = New DevComponents.DotNetBar.ButtonX()
        Me.btnTop_서식관리 = New DevComponents.DotNetBar.ButtonX()
        Me.btnTop_Consult = New DevComponents.DotNetBar.ButtonX()
        Me.btnTop_차트 = New DevComponents.DotNetBar.ButtonX()
        Me.btnTop_판독 = New DevComponents.DotNetBar.ButtonX()
        Me.btnTop_방사 = New DevComponents.DotNetBar.ButtonX()
        Me.btnTop_검사 = New DevComponents.DotNetBar.ButtonX()
        Me.btnTop_공통서식 = New DevExpress.XtraEditors.DropDownButton()
        Me.popTop공통서식 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.btnTop_EMR뷰어 = New DevComponents.DotNetBar.ButtonX()
        Me.btnTop_열람관리 = New DevComponents.DotNetBar.ButtonItem()
        Me.pnl_Top1 = New DevComponents.DotNetBar.PanelEx()
        Me.txt_tdbTime = New DevExpress.XtraEditors.TextEdit()
        Me.txt_SmartCheck = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.UserPatientBunryu1 = New pelnodexControls.UserPatientBunryu()
        Me.com_Consult = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lblTop_적용 = New DevComponents.DotNetBar.LabelX()
        Me.txt_HD = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.chk_Gongdong = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_SjHuhyu = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_Request = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_NotIbwon = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_Pregnant = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_Restrict = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_Duty = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_Stat = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkdiff = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.com_SjGubun = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.com_Mansung = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.txt_Yewe = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.txt_Kwamyung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.txt_Byungsil = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Ibymd = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.com_InOut = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.com_Gongsang = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.com_Jinchal = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.com_ExamIndex = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.com_Chojae = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lblTop_초재진 = New DevComponents.DotNetBar.LabelX()
        Me.txt_SexAge = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Suname = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.com_Yuhyung = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txt_Chart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblTop2_차트 = New DevComponents.DotNetBar.LabelX()
        Me.pnl우측 = New DevComponents.DotNetBar.PanelEx()
        Me.sTab_과거력 = New DevComponents.DotNetBar.TabControl()
        Me.TabPl_History = New DevComponents.DotNetBar.TabControlPanel()
        Me.UserFlyOutPanel1 = New pelnodexControls.UserFlyOutPanel()
        Me.setting = New melriLin.JinchalSetting()
        Me.tabi_과거력 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_Order = New DevComponents.DotNetBar.TabControlPanel()
        Me.tabi_order = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_Symptom = New DevComponents.DotNetBar.TabControlPanel()
        Me.tabi_증상 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_CodeBr = New DevComponents.DotNetBar.TabControlPanel()
        Me.tabi_분류별 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_YScode = New DevComponents.DotNetBar.TabControlPanel()
        Me.tabi_약수가 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_CodeSk = New DevComponents.DotNetBar.TabControlPanel()
        Me.tabi_상병별 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_CodeMC = New DevComponents.DotNetBar.TabControlPanel()
        Me.tabi_묶음별 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.Splitter7 = New System.Windows.Forms.Splitter()
        Me.pnl_Cal = New System.Windows.Forms.Panel()
        Me.pnlSave = New DevComponents.DotNetBar.PanelEx()
        Me.barLoading = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.lblSymbol = New DevComponents.DotNetBar.LabelX()
        Me.split우측 = New System.Windows.Forms.Splitter()
        Me.pnl_Top = New DevComponents.DotNetBar.PanelEx()
        Me.pnl_Jd = New DevComponents.DotNetBar.PanelEx()
        Me.Splitter5 = New System.Windows.Forms.Splitter()
        Me.pnlTop2 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.HotKey1 = New melriLin.HotKey()
        Me.Splitter8 = New System.Windows.Forms.Splitter()
        Me.pnl_Sk = New System.Windows.Forms.Panel()
        Me.Splitter4 = New System.Windows.Forms.Splitter()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.tab_주요증상 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel6 = New DevComponents.DotNetBar.TabControlPanel()
        Me.txt_FirstCC = New System.Windows.Forms.RichTextBox()
        Me.tabi_Jujung = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel8 = New DevComponents.DotNetBar.TabControlPanel()
        Me.txt_Jungsang = New System.Windows.Forms.RichTextBox()
        Me.tabi_Dayjung = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel7 = New DevComponents.DotNetBar.TabControlPanel()
        Me.txt_WardMemo = New System.Windows.Forms.RichTextBox()
        Me.tabi_Ward = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel9 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.txt_Diagnosis = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Operation = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Pod = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Opymd = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.tabi_진단 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.tab_특이 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.txt_Special = New System.Windows.Forms.RichTextBox()
        Me.tabi_Tki = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_Food = New DevComponents.DotNetBar.TabControlPanel()
        Me.tabi_Food = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel()
        Me.tabi_Chamgo = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.RichTextBoxFontControler1 = New pelnodexControls.RichTextBoxFontControler()
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.pnl_Bottom = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx()
        Me.stab_Main = New DevComponents.DotNetBar.TabControl()
        Me.TabPl_Prescription = New DevComponents.DotNetBar.TabControlPanel()
        Me.stabi_처방내역 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_TProgressNote = New DevComponents.DotNetBar.TabControlPanel()
        Me.stabi_투석실경과기록 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_PTresult = New DevComponents.DotNetBar.TabControlPanel()
        Me.stabi_PT경과기록 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_Jinryo_Image = New DevComponents.DotNetBar.TabControlPanel()
        Me.stabi_진료이미지 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_IOSheet = New DevComponents.DotNetBar.TabControlPanel()
        Me.stabi_IOSheet = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_TPR = New DevComponents.DotNetBar.TabControlPanel()
        Me.stabi_임상관찰 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_Treatment = New DevComponents.DotNetBar.TabControlPanel()
        Me.stabi_간호및처치 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_Vital = New DevComponents.DotNetBar.TabControlPanel()
        Me.stabi_VitalSign = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_NurseRecord = New DevComponents.DotNetBar.TabControlPanel()
        Me.stabi_간호기록 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.pnl_Sunap = New System.Windows.Forms.Panel()
        Me.Splitter6 = New System.Windows.Forms.Splitter()
        Me.sTab_DoctorRecords = New DevComponents.DotNetBar.TabControl()
        Me.pnlProgressA = New DevComponents.DotNetBar.TabControlPanel()
        Me.stabi_ProgressA = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.pnlProgressB = New DevComponents.DotNetBar.TabControlPanel()
        Me.stabi_ProgressB = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.Menu1 = New melriLin.ClinicMenu()
        Me.popTop출력_공통서식 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.tClickCaller = New pelnodexControls.TClickCaller(Me.components)
        Me.pnl_Top0.SuspendLayout()
        CType(Me.pop첩약처방, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        CType(Me.popTop출력, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popTop영수증, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popTop조회, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popTop삭제, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popTop저장, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popTop공통서식, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_Top1.SuspendLayout()
        CType(Me.txt_tdbTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.pnl우측.SuspendLayout()
        CType(Me.sTab_과거력, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sTab_과거력.SuspendLayout()
        Me.TabPl_History.SuspendLayout()
        Me.UserFlyOutPanel1.SuspendLayout()
        Me.pnl_Cal.SuspendLayout()
        Me.pnlSave.SuspendLayout()
        Me.pnl_Top.SuspendLayout()
        Me.pnlTop2.SuspendLayout()
        Me.PanelEx4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.tab_주요증상, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_주요증상.SuspendLayout()
        Me.TabControlPanel6.SuspendLayout()
        Me.TabControlPanel8.SuspendLayout()
        Me.TabControlPanel7.SuspendLayout()
        Me.TabControlPanel9.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.tab_특이, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_특이.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        Me.pnl_Bottom.SuspendLayout()
        Me.PanelEx6.SuspendLayout()
        CType(Me.stab_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stab_Main.SuspendLayout()
        CType(Me.sTab_DoctorRecords, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sTab_DoctorRecords.SuspendLayout()
        CType(Me.popTop출력_공통서식, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl_Top0
        '
        Me.pnl_Top0.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnl_Top0.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnl_Top0.Controls.Add(Me.btnTop환자안전사고보고)
        Me.pnl_Top0.Controls.Add(Me.btnHerbs)
        Me.pnl_Top0.Controls.Add(Me.StackPanel1)
        Me.pnl_Top0.Controls.Add(Me.btnTop_호출)
        Me.pnl_Top0.Controls.Add(Me.btnTop_첩약처방)
        Me.pnl_Top0.Controls.Add(Me.btnTop_당직일지)
        Me.pnl_Top0.Controls.Add(Me.btnTop_Pacs)
        Me.pnl_Top0.Controls.Add(Me.btnTop_초진차트)
        Me.pnl_Top0.Controls.Add(Me.btnTop_서식관리)
        Me.pnl_Top0.Controls.Add(Me.btnTop_Consult)
        Me.pnl_Top0.Controls.Add(Me.btnTop_차트)
        Me.pnl_Top0.Controls.Add(Me.btnTop_판독)
        Me.pnl_Top0.Controls.Add(Me.btnTop_방사)
        Me.pnl_Top0.Controls.Add(Me.btnTop_검사)
        Me.pnl_Top0.Controls.Add(Me.btnTop_공통서식)
        Me.pnl_Top0.Controls.Add(Me.btnTop_EMR뷰어)
        Me.pnl_Top0.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnl_Top0.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnl_Top0.Location = New System.Drawing.Point(0, 0)
        Me.pnl_Top0.Name = "pnl_Top0"
        Me.pnl_Top0.Size = New System.Drawing.Size(1904, 29)
        Me.pnl_Top0.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnl_Top0.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnl_Top0.Style.BackColor2.Color = System.Drawing.SystemColors.ActiveCaption
        Me.pnl_Top0.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnl_Top0.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnl_Top0.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnl_Top0.Style.GradientAngle = 90
        Me.pnl_Top0.TabIndex = 13
        '
        'btnTop환자안전사고보고
        '
        Me.btnTop환자안전사고보고.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTop환자안전사고보고.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnTop환자안전사고보고.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTop환자안전사고보고.Location = New System.Drawing.Point(726, 0)
        Me.btnTop환자안전사고보고.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btnTop환자안전사고보고.Name = "btnTop환자안전사고보고"
        Me.btnTop환자안전사고보고.Size = New System.Drawing.Size(58, 29)
        Me.btnTop환자안전사고보고.TabIndex = 343
        Me.btnTop환자안전사고보고.Text = "환자안전사고보고"
        Me.btnTop환자안전사고보고.TextColor = System.Drawing.Color.Black
        '
        'btnHerbs
        '
        Me.btnHerbs.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnHerbs.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.btnHerbs.Appearance.Options.UseFont = True
        Me.btnHerbs.Appearance.Options.UseForeColor = True
        Me.btnHerbs.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnHerbs.DropDownControl = Me.pop첩약처방
        Me.btnHerbs.Location = New System.Drawing.Point(601, 0)
        Me.btnHerbs.MenuManager = Me.BarManager1
        Me.btnHerbs.Name = "btnHerbs"
        Me.btnHerbs.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnHerbs.Size = New System.Drawing.Size(125, 29)
        Me.btnHerbs.TabIndex = 0
        Me.btnHerbs.Text = "첩약처방(시범)"
        '
        'pop첩약처방
        '
        Me.pop첩약처방.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn첩약약재단가등록), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn첩약기준처방등록), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn첩약조제탕전등록), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn첩약약재구입등록), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn첩약처방리스트)})
        Me.pop첩약처방.Manager = Me.BarManager1
        Me.pop첩약처방.Name = "pop첩약처방"
        '
        'bBtn첩약약재단가등록
        '
        Me.bBtn첩약약재단가등록.Caption = "약재단가등록"
        Me.bBtn첩약약재단가등록.Id = 50
        Me.bBtn첩약약재단가등록.Name = "bBtn첩약약재단가등록"
        Me.bBtn첩약약재단가등록.Tag = "약재단가등록"
        '
        'bBtn첩약기준처방등록
        '
        Me.bBtn첩약기준처방등록.Caption = "기준처방등록"
        Me.bBtn첩약기준처방등록.Id = 52
        Me.bBtn첩약기준처방등록.Name = "bBtn첩약기준처방등록"
        Me.bBtn첩약기준처방등록.Tag = "기준처방등록"
        '
        'bBtn첩약조제탕전등록
        '
        Me.bBtn첩약조제탕전등록.Caption = "조제/탕전 등록"
        Me.bBtn첩약조제탕전등록.Id = 51
        Me.bBtn첩약조제탕전등록.Name = "bBtn첩약조제탕전등록"
        Me.bBtn첩약조제탕전등록.Tag = "조제/탕전 등록"
        '
        'bBtn첩약약재구입등록
        '
        Me.bBtn첩약약재구입등록.Caption = "약재구입등록"
        Me.bBtn첩약약재구입등록.Id = 53
        Me.bBtn첩약약재구입등록.Name = "bBtn첩약약재구입등록"
        Me.bBtn첩약약재구입등록.Tag = "약재구입등록"
        '
        'bBtn첩약처방리스트
        '
        Me.bBtn첩약처방리스트.Caption = "첩약처방리스트"
        Me.bBtn첩약처방리스트.Id = 46
        Me.bBtn첩약처방리스트.Name = "bBtn첩약처방리스트"
        Me.bBtn첩약처방리스트.Tag = "첩약처방리스트"
        '
        'BarManager1
        '
        Me.BarManager1.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("저장", New System.Guid("f239ccc3-ea15-4d0e-b4db-bbf04b4a5d41")), New DevExpress.XtraBars.BarManagerCategory("삭제", New System.Guid("ff401d3c-9ee6-4980-bed1-4d22be095c04")), New DevExpress.XtraBars.BarManagerCategory("조회", New System.Guid("3967be0c-9bc6-4415-ae2d-15b37377ffb5")), New DevExpress.XtraBars.BarManagerCategory("영수증", New System.Guid("cd5a1032-7850-4324-b3fa-09abec2cd116")), New DevExpress.XtraBars.BarManagerCategory("출력", New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")), New DevExpress.XtraBars.BarManagerCategory("출력/공통서식", New System.Guid("882115aa-2bf7-4c82-8e97-3a880f1538e1")), New DevExpress.XtraBars.BarManagerCategory("첩약처방(시범)", New System.Guid("781bee3d-94b9-49d3-8c1c-29d6fd895fbc"))})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.bBtn입원으로저장, Me.bBtn청구사전점검, Me.bBtn월삭제, Me.bBtn처방, Me.bBtn일괄전자서명, Me.bBtn전자서명내역조회, Me.bBtn진료수정이력조회, Me.bBtn유형변환, Me.bBtn처방코드변환, Me.bBtn입원환자약정수납, Me.bBtn수납대장, Me.bBtn발행번호, Me.bBtn의무기록출력, Me.bBtn진료비내역서출력, Me.bBtn진료비납입확인서, Me.bBtn산재후유증상등록, Me.bBtn자보산재환자리스트, Me.bBtnGDS, Me.bBtnCDR, Me.bBtn통증평가기록지, Me.bBtn공통서식, Me.bBtnMMSE, Me.bBtn첩약처방리스트, Me.bBtn미비기록관리, Me.bBtn중증도평가도구, Me.bBtn서식메인, Me.bBtn첩약약재단가등록, Me.bBtn첩약조제탕전등록, Me.bBtn첩약기준처방등록, Me.bBtn첩약약재구입등록})
        Me.BarManager1.MaxItemId = 54
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1})
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1904, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 1011)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1904, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 1011)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1904, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 1011)
        '
        'bBtn입원으로저장
        '
        Me.bBtn입원으로저장.Caption = "입원으로저장"
        Me.bBtn입원으로저장.CategoryGuid = New System.Guid("f239ccc3-ea15-4d0e-b4db-bbf04b4a5d41")
        Me.bBtn입원으로저장.Id = 0
        Me.bBtn입원으로저장.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn입원으로저장.Name = "bBtn입원으로저장"
        '
        'bBtn청구사전점검
        '
        Me.bBtn청구사전점검.Caption = "청구사전점검"
        Me.bBtn청구사전점검.CategoryGuid = New System.Guid("f239ccc3-ea15-4d0e-b4db-bbf04b4a5d41")
        Me.bBtn청구사전점검.Id = 1
        Me.bBtn청구사전점검.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn청구사전점검.Name = "bBtn청구사전점검"
        '
        'bBtn월삭제
        '
        Me.bBtn월삭제.Caption = "월삭제"
        Me.bBtn월삭제.CategoryGuid = New System.Guid("ff401d3c-9ee6-4980-bed1-4d22be095c04")
        Me.bBtn월삭제.Id = 2
        Me.bBtn월삭제.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn월삭제.Name = "bBtn월삭제"
        '
        'bBtn처방
        '
        Me.bBtn처방.Caption = "처방"
        Me.bBtn처방.CategoryGuid = New System.Guid("3967be0c-9bc6-4415-ae2d-15b37377ffb5")
        Me.bBtn처방.Id = 3
        Me.bBtn처방.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn처방.Name = "bBtn처방"
        '
        'bBtn일괄전자서명
        '
        Me.bBtn일괄전자서명.Caption = "일괄전자서명"
        Me.bBtn일괄전자서명.CategoryGuid = New System.Guid("3967be0c-9bc6-4415-ae2d-15b37377ffb5")
        Me.bBtn일괄전자서명.Id = 5
        Me.bBtn일괄전자서명.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn일괄전자서명.Name = "bBtn일괄전자서명"
        '
        'bBtn전자서명내역조회
        '
        Me.bBtn전자서명내역조회.Caption = "전자서명내역조회"
        Me.bBtn전자서명내역조회.CategoryGuid = New System.Guid("3967be0c-9bc6-4415-ae2d-15b37377ffb5")
        Me.bBtn전자서명내역조회.Id = 6
        Me.bBtn전자서명내역조회.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn전자서명내역조회.Name = "bBtn전자서명내역조회"
        '
        'bBtn진료수정이력조회
        '
        Me.bBtn진료수정이력조회.Caption = "진료수정이력조회"
        Me.bBtn진료수정이력조회.CategoryGuid = New System.Guid("3967be0c-9bc6-4415-ae2d-15b37377ffb5")
        Me.bBtn진료수정이력조회.Id = 7
        Me.bBtn진료수정이력조회.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn진료수정이력조회.Name = "bBtn진료수정이력조회"
        '
        'bBtn유형변환
        '
        Me.bBtn유형변환.Caption = "유형변환"
        Me.bBtn유형변환.CategoryGuid = New System.Guid("cd5a1032-7850-4324-b3fa-09abec2cd116")
        Me.bBtn유형변환.Id = 13
        Me.bBtn유형변환.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn유형변환.Name = "bBtn유형변환"
        '
        'bBtn처방코드변환
        '
        Me.bBtn처방코드변환.Caption = "처방코드변환"
        Me.bBtn처방코드변환.CategoryGuid = New System.Guid("cd5a1032-7850-4324-b3fa-09abec2cd116")
        Me.bBtn처방코드변환.Id = 14
        Me.bBtn처방코드변환.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn처방코드변환.Name = "bBtn처방코드변환"
        '
        'bBtn입원환자약정수납
        '
        Me.bBtn입원환자약정수납.Caption = "입원환자약정수납"
        Me.bBtn입원환자약정수납.CategoryGuid = New System.Guid("cd5a1032-7850-4324-b3fa-09abec2cd116")
        Me.bBtn입원환자약정수납.Id = 15
        Me.bBtn입원환자약정수납.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn입원환자약정수납.Name = "bBtn입원환자약정수납"
        '
        'bBtn수납대장
        '
        Me.bBtn수납대장.Caption = "수납대장"
        Me.bBtn수납대장.CategoryGuid = New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")
        Me.bBtn수납대장.Id = 18
        Me.bBtn수납대장.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn수납대장.Name = "bBtn수납대장"
        '
        'bBtn발행번호
        '
        Me.bBtn발행번호.Caption = "발행번호"
        Me.bBtn발행번호.CategoryGuid = New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")
        Me.bBtn발행번호.Id = 19
        Me.bBtn발행번호.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn발행번호.Name = "bBtn발행번호"
        '
        'bBtn의무기록출력
        '
        Me.bBtn의무기록출력.Caption = "의무기록출력"
        Me.bBtn의무기록출력.CategoryGuid = New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")
        Me.bBtn의무기록출력.Id = 21
        Me.bBtn의무기록출력.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn의무기록출력.Name = "bBtn의무기록출력"
        '
        'bBtn진료비내역서출력
        '
        Me.bBtn진료비내역서출력.Caption = "진료비내역서출력"
        Me.bBtn진료비내역서출력.CategoryGuid = New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")
        Me.bBtn진료비내역서출력.Id = 23
        Me.bBtn진료비내역서출력.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn진료비내역서출력.Name = "bBtn진료비내역서출력"
        '
        'bBtn진료비납입확인서
        '
        Me.bBtn진료비납입확인서.Caption = "진료비납입확인서"
        Me.bBtn진료비납입확인서.CategoryGuid = New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")
        Me.bBtn진료비납입확인서.Id = 24
        Me.bBtn진료비납입확인서.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn진료비납입확인서.Name = "bBtn진료비납입확인서"
        '
        'bBtn산재후유증상등록
        '
        Me.bBtn산재후유증상등록.Caption = "산재후유증상등록"
        Me.bBtn산재후유증상등록.CategoryGuid = New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")
        Me.bBtn산재후유증상등록.Id = 26
        Me.bBtn산재후유증상등록.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn산재후유증상등록.Name = "bBtn산재후유증상등록"
        '
        'bBtn자보산재환자리스트
        '
        Me.bBtn자보산재환자리스트.Caption = "자보산재환자리스트"
        Me.bBtn자보산재환자리스트.CategoryGuid = New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")
        Me.bBtn자보산재환자리스트.Id = 28
        Me.bBtn자보산재환자리스트.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn자보산재환자리스트.Name = "bBtn자보산재환자리스트"
        '
        'bBtnGDS
        '
        Me.bBtnGDS.Caption = "GDS"
        Me.bBtnGDS.CategoryGuid = New System.Guid("882115aa-2bf7-4c82-8e97-3a880f1538e1")
        Me.bBtnGDS.Id = 39
        Me.bBtnGDS.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtnGDS.Name = "bBtnGDS"
        '
        'bBtnCDR
        '
        Me.bBtnCDR.Caption = "CDR"
        Me.bBtnCDR.CategoryGuid = New System.Guid("882115aa-2bf7-4c82-8e97-3a880f1538e1")
        Me.bBtnCDR.Id = 40
        Me.bBtnCDR.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtnCDR.Name = "bBtnCDR"
        '
        'bBtn통증평가기록지
        '
        Me.bBtn통증평가기록지.Caption = "통증평가기록지"
        Me.bBtn통증평가기록지.CategoryGuid = New System.Guid("882115aa-2bf7-4c82-8e97-3a880f1538e1")
        Me.bBtn통증평가기록지.Id = 41
        Me.bBtn통증평가기록지.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn통증평가기록지.Name = "bBtn통증평가기록지"
        '
        'bBtn공통서식
        '
        Me.bBtn공통서식.Caption = "공통서식"
        Me.bBtn공통서식.CategoryGuid = New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")
        Me.bBtn공통서식.Id = 42
        Me.bBtn공통서식.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn공통서식.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn서식메인), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtnMMSE), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtnGDS), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtnCDR), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn통증평가기록지), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn중증도평가도구)})
        Me.bBtn공통서식.Name = "bBtn공통서식"
        '
        'bBtn서식메인
        '
        Me.bBtn서식메인.Caption = "서식메인"
        Me.bBtn서식메인.Id = 49
        Me.bBtn서식메인.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn서식메인.Name = "bBtn서식메인"
        '
        'bBtnMMSE
        '
        Me.bBtnMMSE.Caption = "MMSE"
        Me.bBtnMMSE.CategoryGuid = New System.Guid("882115aa-2bf7-4c82-8e97-3a880f1538e1")
        Me.bBtnMMSE.Id = 43
        Me.bBtnMMSE.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtnMMSE.ItemInMenuAppearance.Normal.Options.UseFont = True
        Me.bBtnMMSE.Name = "bBtnMMSE"
        '
        'bBtn중증도평가도구
        '
        Me.bBtn중증도평가도구.Caption = "중증도평가도구"
        Me.bBtn중증도평가도구.CategoryGuid = New System.Guid("882115aa-2bf7-4c82-8e97-3a880f1538e1")
        Me.bBtn중증도평가도구.Id = 48
        Me.bBtn중증도평가도구.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn중증도평가도구.Name = "bBtn중증도평가도구"
        '
        'bBtn미비기록관리
        '
        Me.bBtn미비기록관리.Caption = "미비기록관리"
        Me.bBtn미비기록관리.Id = 47
        Me.bBtn미비기록관리.Name = "bBtn미비기록관리"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'StackPanel1
        '
        Me.StackPanel1.Controls.Add(Me.btnTop종료)
        Me.StackPanel1.Controls.Add(Me.btnTop단축키)
        Me.StackPanel1.Controls.Add(Me.btnTop설정)
        Me.StackPanel1.Controls.Add(Me.btnTopPrint)
        Me.StackPanel1.Controls.Add(Me.btnTop영수증)
        Me.StackPanel1.Controls.Add(Me.btnTop조회)
        Me.StackPanel1.Controls.Add(Me.btnTop취소)
        Me.StackPanel1.Controls.Add(Me.btnTop삭제)
        Me.StackPanel1.Controls.Add(Me.btnTop재저장)
        Me.StackPanel1.Controls.Add(Me.btnTop저장)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.StackPanel1.LayoutDirection = DevExpress.Utils.Layout.StackPanelLayoutDirection.RightToLeft
        Me.StackPanel1.Location = New System.Drawing.Point(1167, 0)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(737, 29)
        Me.StackPanel1.TabIndex = 283
        '
        'btnTop종료
        '
        Me.btnTop종료.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btnTop종료.Appearance.Options.UseForeColor = True
        Me.btnTop종료.ImageOptions.Image = CType(resources.GetObject("btnTop종료.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTop종료.Location = New System.Drawing.Point(677, 0)
        Me.btnTop종료.Margin = New System.Windows.Forms.Padding(0)
        Me.btnTop종료.Name = "btnTop종료"
        Me.btnTop종료.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnTop종료.Size = New System.Drawing.Size(60, 28)
        Me.btnTop종료.TabIndex = 351
        Me.btnTop종료.Text = "종료"
        '
        'btnTop단축키
        '
        Me.btnTop단축키.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btnTop단축키.Appearance.Options.UseForeColor = True
        Me.btnTop단축키.ImageOptions.Image = CType(resources.GetObject("btnTop단축키.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTop단축키.Location = New System.Drawing.Point(612, 0)
        Me.btnTop단축키.Margin = New System.Windows.Forms.Padding(0)
        Me.btnTop단축키.Name = "btnTop단축키"
        Me.btnTop단축키.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnTop단축키.Size = New System.Drawing.Size(65, 28)
        Me.btnTop단축키.TabIndex = 350
        Me.btnTop단축키.Text = "단축키"
        '
        'btnTop설정
        '
        Me.btnTop설정.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btnTop설정.Appearance.Options.UseForeColor = True
        Me.btnTop설정.ImageOptions.Image = CType(resources.GetObject("btnTop설정.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTop설정.Location = New System.Drawing.Point(552, 0)
        Me.btnTop설정.Margin = New System.Windows.Forms.Padding(0)
        Me.btnTop설정.Name = "btnTop설정"
        Me.btnTop설정.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnTop설정.Size = New System.Drawing.Size(60, 28)
        Me.btnTop설정.TabIndex = 349
        Me.btnTop설정.Text = "설정"
        '
        'btnTopPrint
        '
        Me.btnTopPrint.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.[Show]
        Me.btnTopPrint.DropDownControl = Me.popTop출력
        Me.btnTopPrint.ImageOptions.Image = CType(resources.GetObject("btnTopPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTopPrint.Location = New System.Drawing.Point(477, 0)
        Me.btnTopPrint.Margin = New System.Windows.Forms.Padding(0)
        Me.btnTopPrint.Name = "btnTopPrint"
        Me.btnTopPrint.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnTopPrint.Size = New System.Drawing.Size(75, 28)
        Me.btnTopPrint.TabIndex = 348
        Me.btnTopPrint.Text = "출력"
        '
        'popTop출력
        '
        Me.popTop출력.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn수납대장), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn발행번호), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn의무기록출력), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn진료비내역서출력), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn진료비납입확인서), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn산재후유증상등록), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn자보산재환자리스트), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn공통서식)})
        Me.popTop출력.Manager = Me.BarManager1
        Me.popTop출력.Name = "popTop출력"
        '
        'btnTop영수증
        '
        Me.btnTop영수증.DropDownControl = Me.popTop영수증
        Me.btnTop영수증.ImageOptions.Image = CType(resources.GetObject("btnTop영수증.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTop영수증.Location = New System.Drawing.Point(397, 0)
        Me.btnTop영수증.Margin = New System.Windows.Forms.Padding(0)
        Me.btnTop영수증.Name = "btnTop영수증"
        Me.btnTop영수증.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnTop영수증.Size = New System.Drawing.Size(80, 28)
        Me.btnTop영수증.TabIndex = 347
        Me.btnTop영수증.Text = "영수증"
        '
        'popTop영수증
        '
        Me.popTop영수증.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn유형변환), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn처방코드변환), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn입원환자약정수납)})
        Me.popTop영수증.Manager = Me.BarManager1
        Me.popTop영수증.Name = "popTop영수증"
        '
        'btnTop조회
        '
        Me.btnTop조회.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.[Show]
        Me.btnTop조회.DropDownControl = Me.popTop조회
        Me.btnTop조회.ImageOptions.Image = CType(resources.GetObject("btnTop조회.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTop조회.Location = New System.Drawing.Point(322, 0)
        Me.btnTop조회.Margin = New System.Windows.Forms.Padding(0)
        Me.btnTop조회.Name = "btnTop조회"
        Me.btnTop조회.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnTop조회.Size = New System.Drawing.Size(75, 28)
        Me.btnTop조회.TabIndex = 346
        Me.btnTop조회.Text = "조회"
        '
        'popTop조회
        '
        Me.popTop조회.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn처방), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn일괄전자서명), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn전자서명내역조회), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn진료수정이력조회), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn미비기록관리, True)})
        Me.popTop조회.Manager = Me.BarManager1
        Me.popTop조회.Name = "popTop조회"
        '
        'btnTop취소
        '
        Me.btnTop취소.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btnTop취소.Appearance.Options.UseForeColor = True
        Me.btnTop취소.ImageOptions.Image = CType(resources.GetObject("btnTop취소.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTop취소.Location = New System.Drawing.Point(262, 0)
        Me.btnTop취소.Margin = New System.Windows.Forms.Padding(0)
        Me.btnTop취소.Name = "btnTop취소"
        Me.btnTop취소.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnTop취소.Size = New System.Drawing.Size(60, 28)
        Me.btnTop취소.TabIndex = 344
        Me.btnTop취소.Text = "취소"
        '
        'btnTop삭제
        '
        Me.btnTop삭제.DropDownControl = Me.popTop삭제
        Me.btnTop삭제.ImageOptions.Image = CType(resources.GetObject("btnTop삭제.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTop삭제.Location = New System.Drawing.Point(187, 0)
        Me.btnTop삭제.Margin = New System.Windows.Forms.Padding(0)
        Me.btnTop삭제.Name = "btnTop삭제"
        Me.btnTop삭제.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnTop삭제.Size = New System.Drawing.Size(75, 28)
        Me.btnTop삭제.TabIndex = 345
        Me.btnTop삭제.Text = "삭제"
        '
        'popTop삭제
        '
        Me.popTop삭제.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn월삭제)})
        Me.popTop삭제.Manager = Me.BarManager1
        Me.popTop삭제.Name = "popTop삭제"
        '
        'btnTop재저장
        '
        Me.btnTop재저장.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnTop재저장.Appearance.ForeColor = System.Drawing.Color.Purple
        Me.btnTop재저장.Appearance.Options.UseFont = True
        Me.btnTop재저장.Appearance.Options.UseForeColor = True
        Me.btnTop재저장.ImageOptions.Image = CType(resources.GetObject("btnTop재저장.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTop재저장.Location = New System.Drawing.Point(107, 0)
        Me.btnTop재저장.Margin = New System.Windows.Forms.Padding(0)
        Me.btnTop재저장.Name = "btnTop재저장"
        Me.btnTop재저장.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnTop재저장.Size = New System.Drawing.Size(80, 28)
        Me.btnTop재저장.TabIndex = 342
        Me.btnTop재저장.Text = "재저장&R"
        '
        'btnTop저장
        '
        Me.btnTop저장.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnTop저장.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.btnTop저장.Appearance.Options.UseFont = True
        Me.btnTop저장.Appearance.Options.UseForeColor = True
        Me.btnTop저장.DropDownControl = Me.popTop저장
        Me.btnTop저장.ImageOptions.Image = CType(resources.GetObject("btnTop저장.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTop저장.Location = New System.Drawing.Point(27, 0)
        Me.btnTop저장.Margin = New System.Windows.Forms.Padding(0)
        Me.btnTop저장.Name = "btnTop저장"
        Me.btnTop저장.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnTop저장.Size = New System.Drawing.Size(80, 28)
        Me.btnTop저장.TabIndex = 341
        Me.btnTop저장.Text = "저장&S"
        '
        'popTop저장
        '
        Me.popTop저장.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn입원으로저장), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn청구사전점검)})
        Me.popTop저장.Manager = Me.BarManager1
        Me.popTop저장.Name = "popTop저장"
        '
        'btnTop_호출
        '
        Me.btnTop_호출.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTop_호출.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnTop_호출.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTop_호출.Font = New System.Drawing.Font("굴림", 8.5!)
        Me.btnTop_호출.Location = New System.Drawing.Point(565, 0)
        Me.btnTop_호출.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btnTop_호출.Name = "btnTop_호출"
        Me.btnTop_호출.Size = New System.Drawing.Size(36, 29)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

End Class
