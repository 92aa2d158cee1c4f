Imports ComPublic
Partial Public Class frmNewJinchal
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements INewJinchal, IPublicMainJin, IPublicMain, IPublicNewJinchal

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNewJinchal))
        Me.pnl_Top0 = New DevComponents.DotNetBar.PanelEx()
        Me.btnTop출생신고 = New DevComponents.DotNetBar.ButtonX()
        Me.btnChildGrowthGraph = New DevComponents.DotNetBar.ButtonX()
        Me.btnTop환자안전사고보고 = New DevComponents.DotNetBar.ButtonX()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.btnTop종료 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTop단축키 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTop설정 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTopPrint = New DevExpress.XtraEditors.DropDownButton()
        Me.popTop출력 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.bBtn수납대장 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn발행번호 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn처방전출력 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn의무기록출력 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn청구명단출력 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn진료비내역서출력 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn진료비납입확인서 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn채혈업무 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn외래마약향정출력 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn산재후유증상등록 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn진료명단일괄변경 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn자보산재환자리스트 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn수액바코드출력 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn입퇴원기록지 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn상급병실일괄미적용 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn투석마약향정출력 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn공통서식 = New DevExpress.XtraBars.BarSubItem()
        Me.bBtn서식메인 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtnMMSE = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtnGDS = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtnCDR = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn통증평가기록지 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn중증도판정도구 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn당일원내약전체출력 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn당일원내약전체출력미리보기 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn당일원내약퇴원약출력 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn당일원내약퇴원약출력미리보기 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn당일원내약주사출력 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn당일원내약주사출력미리보기 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.bBtn입원으로저장 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn청구사전점검 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn월삭제 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn처방 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn예방접종 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn일괄전자서명 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn전자서명내역조회 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn진료수정이력조회 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn똑딱어드민웹뷰 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtnHbA1c = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn마약류의료쇼핑방지조회 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn마약류의료쇼핑방지키등록 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn유형변환 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn처방코드변환 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn입원환자약정수납 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn케어약정수납 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn위탁진료관리 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn미비기록관리 = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.btnTop영수증 = New DevExpress.XtraEditors.DropDownButton()
        Me.popTop영수증 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.btnTop조회 = New DevExpress.XtraEditors.DropDownButton()
        Me.popTop조회 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.btnTop취소 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTop삭제 = New DevExpress.XtraEditors.DropDownButton()
        Me.popTop삭제 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.btnTop검안저장 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn청구사전점검 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTop재저장 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTop저장 = New DevExpress.XtraEditors.DropDownButton()
        Me.popTop저장 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.btnTop_Forum = New DevComponents.DotNetBar.ButtonX()
        Me.btnForum로그인 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnTop_안과검사 = New DevComponents.DotNetBar.ButtonX()
        Me.btnTop_검안결과 = New DevComponents.DotNetBar.ButtonX()
        Me.btnTop_src = New DevComponents.DotNetBar.ButtonX()
        Me.btnTop_호출 = New DevComponents.DotNetBar.ButtonX()
        Me.btnTop_화상진료 = New DevComponents.DotNetBar.ButtonX()
        Me.btnTop_당직일지 = New DevComponents.DotNetBar.ButtonX()
        Me.btnTop_당직인계사항입력 = New DevComponents.DotNetBar.ButtonItem()
        Me.bBtn당직일지작성리스트 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnTop_수술예약 = New DevComponents.DotNetBar.ButtonX()
        Me.btnTop_Pacs = New DevComponents.DotNetBar.ButtonX()
        Me.btnTop_초진차트 = New DevComponents.DotNetBar.ButtonX()
        Me.btnTop_서식관리 = New DevComponents.DotNetBar.ButtonX()
        Me.btnTop_Consult = New DevComponents.DotNetBar.ButtonX()
        Me.btnTop_지참약 = New DevComponents.DotNetBar.ButtonX()
        Me.btnTop_차트 = New DevComponents.DotNetBar.ButtonX()
        Me.btnTop_캡쳐 = New DevComponents.DotNetBar.ButtonX()
        Me.btnTop_수혈 = New DevComponents.DotNetBar.ButtonX()
        Me.btnTop_판독 = New DevComponents.DotNetBar.ButtonX()
        Me.btnTop_방사 = New DevComponents.DotNetBar.ButtonX()
        Me.btnTop_검사 = New DevComponents.DotNetBar.ButtonX()
        Me.btnTop_공통서식 = New DevExpress.XtraEditors.DropDownButton()
        Me.popTop공통서식 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.btnTop_EMR뷰어 = New DevComponents.DotNetBar.ButtonX()
        Me.popTop출력_공통서식 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.pnl_Top1 = New DevComponents.DotNetBar.PanelEx()
        Me.txt_tdbTime = New DevExpress.XtraEditors.TextEdit()
        Me.txt_SmartCheck = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.UserPatientBunryu1 = New pelnodexControls.UserPatientBunryu()
        Me.com_Consult = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lblTop_적용 = New DevComponents.DotNetBar.LabelX()
        Me.txt_HD = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.com_SjGubun = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.com_Mansung = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.btnTop2_일수 = New DevComponents.DotNetBar.ButtonX()
        Me.chkTop2_추가 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.com_Gyobu = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.txt_Gigan = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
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
        Me.txt_Sexage = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Suname = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.com_Yuhyung = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txt_Chart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblTop2_차트 = New DevComponents.DotNetBar.LabelX()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.chkPulv = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_Gongdong = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_SjHuhyu = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_Request = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_NotIbwon = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_Pregnant = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_Restrict = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_Duty = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_Stat = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk조제료미산정 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkS = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk투석 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk감염X = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPatientIndex = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkDiff = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ControlContainerItem1 = New DevComponents.DotNetBar.ControlContainerItem()
        Me.pnlBody = New System.Windows.Forms.Panel()
        Me.pnl_Bottom = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx()
        Me.stab_Main = New DevComponents.DotNetBar.TabControl()
        Me.TabPl_Prescription = New DevComponents.DotNetBar.TabControlPanel()
        Me.stabi_처방내역 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.pnl_TsProgressNote = New DevComponents.DotNetBar.TabControlPanel()
        Me.stabi_정신치료내역 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.pnl_Insulin = New DevComponents.DotNetBar.TabControlPanel()
        Me.stabi_인슐린 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_TProgressNote = New DevComponents.DotNetBar.TabControlPanel()
        Me.stabi_투석실경과기록 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_PTresult = New DevComponents.DotNetBar.TabControlPanel()
        Me.stabi_PT경과기록 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_TPR = New DevComponents.DotNetBar.TabControlPanel()
        Me.stabi_임상관찰 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_IOSheet = New DevComponents.DotNetBar.TabControlPanel()
        Me.stabi_IOSheet = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_Treatment = New DevComponents.DotNetBar.TabControlPanel()
        Me.stabi_간호및처치 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_Vital = New DevComponents.DotNetBar.TabControlPanel()
        Me.stabi_VitalSign = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_NurseRecord = New DevComponents.DotNetBar.TabControlPanel()
        Me.stabi_간호기록 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_Jinryo_Image = New DevComponents.DotNetBar.TabControlPanel()
        Me.stabi_진료이미지 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.pnl_Sunap = New System.Windows.Forms.Panel()
        Me.Splitter6 = New System.Windows.Forms.Splitter()
        Me.sTab_DoctorRecords = New DevComponents.DotNetBar.TabControl()
        Me.pnlProgressA = New DevComponents.DotNetBar.TabControlPanel()
        Me.stabi_ProgressA = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.uOpHistory = New pelnodexControls.userProgressNoteOnlyHistory()
        Me.stabi_opHistory = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.pnl안과검사 = New DevComponents.DotNetBar.TabControlPanel()
        Me.User안과검사1 = New pelnodexControls.안과검사.User안과검사()
        Me.stabi_안과검사 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.pnlProgressB = New DevComponents.DotNetBar.TabControlPanel()
        Me.stabi_ProgressB = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.pnl_Top = New DevComponents.DotNetBar.PanelEx()
        Me.DiagnosisPanel = New DevComponents.DotNetBar.PanelEx()
        Me.Splitter5 = New System.Windows.Forms.Splitter()
        Me.pnlTop2 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.HotKey1 = New HotKey()
        Me.Splitter8 = New System.Windows.Forms.Splitter()
        Me.SkinPanel = New System.Windows.Forms.Panel()
        Me.Splitter4 = New System.Windows.Forms.Splitter()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.tab_주요증상 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel6 = New DevComponents.DotNetBar.TabControlPanel()
        Me.txt_FirstCC = New System.Windows.Forms.RichTextBox()
        Me.tabi_Jujung = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel8 = New DevComponents.DotNetBar.TabControlPanel()
        Me.txt_Jungsang = New System.Windows.Forms.RichTextBox()
        Me.tabi_Dayjung = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel9 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.txt_Diagnosis = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Operation = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Pod = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Opymd = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.tabi_진단 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel7 = New DevComponents.DotNetBar.TabControlPanel()
        Me.txt_WardMemo = New System.Windows.Forms.RichTextBox()
        Me.tabi_Ward = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.tab_특이 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.txt_Special = New System.Windows.Forms.RichTextBox()
        Me.tabi_Tki = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel10 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem15 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_Food = New DevComponents.DotNetBar.TabControlPanel()
        Me.tabi_Food = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel()
        Me.tabi_Chamgo = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel()
        Me.txt_Joje = New System.Windows.Forms.RichTextBox()
        Me.tabi_joje = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.RichTextBoxFontControler1 = New pelnodexControls.RichTextBoxFontControler()
        Me.split우측 = New System.Windows.Forms.Splitter()
        Me.pnl우측 = New DevComponents.DotNetBar.PanelEx()
        Me.sTab_과거력 = New DevComponents.DotNetBar.TabControl()
        Me.TabPl_History = New DevComponents.DotNetBar.TabControlPanel()
        Me.setting = New melriLin.JinchalSetting()
        Me.tabi_과거력 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_CodeBr = New DevComponents.DotNetBar.TabControlPanel()
        Me.tabi_분류별 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_YScode = New DevComponents.DotNetBar.TabControlPanel()
        Me.tabi_약수가 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_CodeSk = New DevComponents.DotNetBar.TabControlPanel()
        Me.tabi_상병별 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_Symptom = New DevComponents.DotNetBar.TabControlPanel()
        Me.tabi_증상 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_CodeMC = New DevComponents.DotNetBar.TabControlPanel()
        Me.tabi_묶음별 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.Splitter7 = New System.Windows.Forms.Splitter()
        Me.pnl_Cal = New System.Windows.Forms.Panel()
        Me.lblSave = New DevComponents.DotNetBar.LabelX()
        Me.Menu1 = New melriLin.ClinicMenu()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.ToolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.tClickCaller = New pelnodexControls.TClickCaller(Me.components)
        Me.pnl_Top0.SuspendLayout()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        CType(Me.popTop출력, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popTop영수증, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popTop조회, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popTop삭제, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popTop저장, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popTop공통서식, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popTop출력_공통서식, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_Top1.SuspendLayout()
        CType(Me.txt_tdbTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.pnlBody.SuspendLayout()
        Me.pnl_Bottom.SuspendLayout()
        Me.PanelEx6.SuspendLayout()
        CType(Me.stab_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stab_Main.SuspendLayout()
        CType(Me.sTab_DoctorRecords, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sTab_DoctorRecords.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        Me.pnl안과검사.SuspendLayout()
        Me.pnl_Top.SuspendLayout()
        Me.pnlTop2.SuspendLayout()
        Me.PanelEx4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.tab_주요증상, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_주요증상.SuspendLayout()
        Me.TabControlPanel6.SuspendLayout()
        Me.TabControlPanel8.SuspendLayout()
        Me.TabControlPanel9.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabControlPanel7.SuspendLayout()
        CType(Me.tab_특이, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_특이.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        Me.TabControlPanel5.SuspendLayout()
        Me.pnl우측.SuspendLayout()
        CType(Me.sTab_과거력, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sTab_과거력.SuspendLayout()
        Me.TabPl_History.SuspendLayout()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl_Top0
        '
        Me.pnl_Top0.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnl_Top0.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnl_Top0.Controls.Add(Me.btnTop출생신고)
        Me.pnl_Top0.Controls.Add(Me.btnChildGrowthGraph)
        Me.pnl_Top0.Controls.Add(Me.btnTop환자안전사고보고)
        Me.pnl_Top0.Controls.Add(Me.StackPanel1)
        Me.pnl_Top0.Controls.Add(Me.btnTop_Forum)
        Me.pnl_Top0.Controls.Add(Me.btnTop_안과검사)
        Me.pnl_Top0.Controls.Add(Me.btnTop_검안결과)
        Me.pnl_Top0.Controls.Add(Me.btnTop_src)
        Me.pnl_Top0.Controls.Add(Me.btnTop_호출)
        Me.pnl_Top0.Controls.Add(Me.btnTop_화상진료)
        Me.pnl_Top0.Controls.Add(Me.btnTop_당직일지)
        Me.pnl_Top0.Controls.Add(Me.btnTop_수술예약)
        Me.pnl_Top0.Controls.Add(Me.btnTop_Pacs)
        Me.pnl_Top0.Controls.Add(Me.btnTop_초진차트)
        Me.pnl_Top0.Controls.Add(Me.btnTop_서식관리)
        Me.pnl_Top0.Controls.Add(Me.btnTop_Consult)
        Me.pnl_Top0.Controls.Add(Me.btnTop_지참약)
        Me.pnl_Top0.Controls.Add(Me.btnTop_차트)
        Me.pnl_Top0.Controls.Add(Me.btnTop_캡쳐)
        Me.pnl_Top0.Controls.Add(Me.btnTop_수혈)
        Me.pnl_Top0.Controls.Add(Me.btnTop_판독)
        Me.pnl_Top0.Controls.Add(Me.btnTop_방사)
        Me.pnl_Top0.Controls.Add(Me.btnTop_검사)
        Me.pnl_Top0.Controls.Add(Me.btnTop_공통서식)
        Me.pnl_Top0.Controls.Add(Me.btnTop_EMR뷰어)
        Me.pnl_Top0.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnl_Top0.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnl_Top0.Location = New System.Drawing.Point(0, 0)
        Me.pnl_Top0.Name = "pnl_Top0"
        Me.pnl_Top0.Size = New System.Drawing.Size(1898, 29)
        Me.pnl_Top0.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnl_Top0.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnl_Top0.Style.BackColor2.Color = System.Drawing.SystemColors.ActiveCaption
        Me.pnl_Top0.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnl_Top0.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnl_Top0.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnl_Top0.Style.GradientAngle = 90
        Me.pnl_Top0.TabIndex = 9
        '
        'btnTop출생신고
        '
        Me.btnTop출생신고.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTop출생신고.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnTop출생신고.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTop출생신고.Location = New System.Drawing.Point(986, 0)
        Me.btnTop출생신고.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btnTop출생신고.Name = "btnTop출생신고"
        Me.btnTop출생신고.Size = New System.Drawing.Size(40, 29)
        Me.btnTop출생신고.TabIndex = 345
        Me.btnTop출생신고.Text = "출생신고"
        Me.btnTop출생신고.TextColor = System.Drawing.Color.Black
        Me.btnTop출생신고.Visible = False
        '
        'btnChildGrowthGraph
        '
        Me.btnChildGrowthGraph.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnChildGrowthGraph.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnChildGrowthGraph.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnChildGrowthGraph.Location = New System.Drawing.Point(928, 0)
        Me.btnChildGrowthGraph.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btnChildGrowthGraph.Name = "btnChildGrowthGraph"
        Me.btnChildGrowthGraph.Size = New System.Drawing.Size(58, 29)
        Me.btnChildGrowthGraph.TabIndex = 344
        Me.btnChildGrowthGraph.Text = "소아과" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "성장곡선"
        Me.btnChildGrowthGraph.TextColor = System.Drawing.Color.Black
        Me.btnChildGrowthGraph.Visible = False
        '
        'btnTop환자안전사고보고
        '
        Me.btnTop환자안전사고보고.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTop환자안전사고보고.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnTop환자안전사고보고.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTop환자안전사고보고.Location = New System.Drawing.Point(870, 0)
        Me.btnTop환자안전사고보고.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btnTop환자안전사고보고.Name = "btnTop환자안전사고보고"
        Me.btnTop환자안전사고보고.Size = New System.Drawing.Size(58, 29)
        Me.btnTop환자안전사고보고.TabIndex = 342
        Me.btnTop환자안전사고보고.Text = "환자안전사고보고"
        Me.btnTop환자안전사고보고.TextColor = System.Drawing.Color.Black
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
        Me.StackPanel1.Controls.Add(Me.btnTop검안저장)
        Me.StackPanel1.Controls.Add(Me.btn청구사전점검)
        Me.StackPanel1.Controls.Add(Me.btnTop재저장)
        Me.StackPanel1.Controls.Add(Me.btnTop저장)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.StackPanel1.LayoutDirection = DevExpress.Utils.Layout.StackPanelLayoutDirection.RightToLeft
        Me.StackPanel1.Location = New System.Drawing.Point(1011, 0)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(887, 29)
        Me.StackPanel1.TabIndex = 0
        '
        'btnTop종료
        '
        Me.btnTop종료.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btnTop종료.Appearance.Options.UseForeColor = True
        Me.btnTop종료.ImageOptions.Image = CType(resources.GetObject("btnTop종료.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTop종료.Location = New System.Drawing.Point(827, 0)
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
        Me.btnTop단축키.Location = New System.Drawing.Point(762, 0)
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
        Me.btnTop설정.Location = New System.Drawing.Point(702, 0)
        Me.btnTop설정.Margin = New System.Windows.Forms.Padding(0)
        Me.btnTop설정.Name = "btnTop설정"
        Me.btnTop설정.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnTop설정.Size = New System.Drawing.Size(60, 28)
        Me.btnTop설정.TabIndex = 349
        Me.btnTop설정.Text = "설정"
        '
        'btnTopPrint
        '
        Me.btnTopPrint.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnTopPrint.DropDownControl = Me.popTop출력
        Me.btnTopPrint.ImageOptions.Image = CType(resources.GetObject("btnTopPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTopPrint.Location = New System.Drawing.Point(627, 0)
        Me.btnTopPrint.Margin = New System.Windows.Forms.Padding(0)
        Me.btnTopPrint.MenuManager = Me.BarManager1
        Me.btnTopPrint.Name = "btnTopPrint"
        Me.btnTopPrint.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnTopPrint.Size = New System.Drawing.Size(75, 28)
        Me.btnTopPrint.TabIndex = 348
        Me.btnTopPrint.Text = "출력"
        '
        'popTop출력
        '
        Me.popTop출력.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn수납대장), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn발행번호), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn처방전출력), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn의무기록출력), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn청구명단출력), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn진료비내역서출력), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn진료비납입확인서), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn채혈업무), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn외래마약향정출력), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn산재후유증상등록), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn진료명단일괄변경), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn자보산재환자리스트), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn수액바코드출력), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn입퇴원기록지, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn상급병실일괄미적용, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn투석마약향정출력, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn공통서식), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn당일원내약전체출력, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn당일원내약전체출력미리보기), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn당일원내약퇴원약출력), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn당일원내약퇴원약출력미리보기), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn당일원내약주사출력), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn당일원내약주사출력미리보기)})
        Me.popTop출력.Manager = Me.BarManager1
        Me.popTop출력.Name = "popTop출력"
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
        'bBtn처방전출력
        '
        Me.bBtn처방전출력.Caption = "처방전출력"
        Me.bBtn처방전출력.CategoryGuid = New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")
        Me.bBtn처방전출력.Id = 20
        Me.bBtn처방전출력.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn처방전출력.Name = "bBtn처방전출력"
        '
        'bBtn의무기록출력
        '
        Me.bBtn의무기록출력.Caption = "의무기록출력"
        Me.bBtn의무기록출력.CategoryGuid = New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")
        Me.bBtn의무기록출력.Id = 21
        Me.bBtn의무기록출력.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn의무기록출력.Name = "bBtn의무기록출력"
        '
        'bBtn청구명단출력
        '
        Me.bBtn청구명단출력.Caption = "청구명단출력"
        Me.bBtn청구명단출력.CategoryGuid = New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")
        Me.bBtn청구명단출력.Id = 22
        Me.bBtn청구명단출력.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn청구명단출력.Name = "bBtn청구명단출력"
        Me.bBtn청구명단출력.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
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
        'bBtn채혈업무
        '
        Me.bBtn채혈업무.Caption = "채혈업무"
        Me.bBtn채혈업무.CategoryGuid = New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")
        Me.bBtn채혈업무.Id = 25
        Me.bBtn채혈업무.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn채혈업무.Name = "bBtn채혈업무"
        '
        'bBtn외래마약향정출력
        '
        Me.bBtn외래마약향정출력.Caption = "외래 마약/향정 출력"
        Me.bBtn외래마약향정출력.CategoryGuid = New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")
        Me.bBtn외래마약향정출력.Id = 35
        Me.bBtn외래마약향정출력.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn외래마약향정출력.Name = "bBtn외래마약향정출력"
        '
        'bBtn산재후유증상등록
        '
        Me.bBtn산재후유증상등록.Caption = "산재후유증상등록"
        Me.bBtn산재후유증상등록.CategoryGuid = New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")
        Me.bBtn산재후유증상등록.Id = 26
        Me.bBtn산재후유증상등록.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn산재후유증상등록.Name = "bBtn산재후유증상등록"
        '
        'bBtn진료명단일괄변경
        '
        Me.bBtn진료명단일괄변경.Caption = "진료명단일괄변경"
        Me.bBtn진료명단일괄변경.CategoryGuid = New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")
        Me.bBtn진료명단일괄변경.Id = 27
        Me.bBtn진료명단일괄변경.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn진료명단일괄변경.Name = "bBtn진료명단일괄변경"
        '
        'bBtn자보산재환자리스트
        '
        Me.bBtn자보산재환자리스트.Caption = "자보산재환자리스트"
        Me.bBtn자보산재환자리스트.CategoryGuid = New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")
        Me.bBtn자보산재환자리스트.Id = 28
        Me.bBtn자보산재환자리스트.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn자보산재환자리스트.Name = "bBtn자보산재환자리스트"
        '
        'bBtn수액바코드출력
        '
        Me.bBtn수액바코드출력.Caption = "수액바코드출력"
        Me.bBtn수액바코드출력.CategoryGuid = New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")
        Me.bBtn수액바코드출력.Id = 29
        Me.bBtn수액바코드출력.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn수액바코드출력.Name = "bBtn수액바코드출력"
        '
        'bBtn입퇴원기록지
        '
        Me.bBtn입퇴원기록지.Caption = "입퇴원기록지"
        Me.bBtn입퇴원기록지.CategoryGuid = New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")
        Me.bBtn입퇴원기록지.Id = 30
        Me.bBtn입퇴원기록지.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn입퇴원기록지.Name = "bBtn입퇴원기록지"
        '
        'bBtn상급병실일괄미적용
        '
        Me.bBtn상급병실일괄미적용.Caption = "상급병실일괄미적용"
        Me.bBtn상급병실일괄미적용.CategoryGuid = New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")
        Me.bBtn상급병실일괄미적용.Id = 34
        Me.bBtn상급병실일괄미적용.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn상급병실일괄미적용.Name = "bBtn상급병실일괄미적용"
        '
        'bBtn투석마약향정출력
        '
        Me.bBtn투석마약향정출력.Caption = "투석 마약/향정 출력"
        Me.bBtn투석마약향정출력.CategoryGuid = New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")
        Me.bBtn투석마약향정출력.Id = 36
        Me.bBtn투석마약향정출력.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn투석마약향정출력.Name = "bBtn투석마약향정출력"
        '
        'bBtn공통서식
        '
        Me.bBtn공통서식.Caption = "공통서식"
        Me.bBtn공통서식.CategoryGuid = New System.Guid("3967be0c-9bc6-4415-ae2d-15b37377ffb5")
        Me.bBtn공통서식.Id = 42
        Me.bBtn공통서식.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn공통서식.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn서식메인), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtnMMSE), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtnGDS), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtnCDR), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn통증평가기록지), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn중증도판정도구)})
        Me.bBtn공통서식.Name = "bBtn공통서식"
        '
        'bBtn서식메인
        '
        Me.bBtn서식메인.Caption = "서식메인"
        Me.bBtn서식메인.Id = 57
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
        'bBtn중증도판정도구
        '
        Me.bBtn중증도판정도구.Caption = "중증도판정도구"
        Me.bBtn중증도판정도구.CategoryGuid = New System.Guid("882115aa-2bf7-4c82-8e97-3a880f1538e1")
        Me.bBtn중증도판정도구.Id = 56
        Me.bBtn중증도판정도구.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn중증도판정도구.Name = "bBtn중증도판정도구"
        '
        'bBtn당일원내약전체출력
        '
        Me.bBtn당일원내약전체출력.Caption = "당일 원내 약(전체) 출력"
        Me.bBtn당일원내약전체출력.CategoryGuid = New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")
        Me.bBtn당일원내약전체출력.Id = 45
        Me.bBtn당일원내약전체출력.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn당일원내약전체출력.Name = "bBtn당일원내약전체출력"
        '
        'bBtn당일원내약전체출력미리보기
        '
        Me.bBtn당일원내약전체출력미리보기.Caption = "  > 미리보기"
        Me.bBtn당일원내약전체출력미리보기.CategoryGuid = New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")
        Me.bBtn당일원내약전체출력미리보기.Id = 52
        Me.bBtn당일원내약전체출력미리보기.ItemAppearance.Normal.ForeColor = System.Drawing.Color.DodgerBlue
        Me.bBtn당일원내약전체출력미리보기.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn당일원내약전체출력미리보기.ItemAppearance.Normal.Options.UseForeColor = True
        Me.bBtn당일원내약전체출력미리보기.Name = "bBtn당일원내약전체출력미리보기"
        '
        'bBtn당일원내약퇴원약출력
        '
        Me.bBtn당일원내약퇴원약출력.Caption = "당일 원내 약(퇴원약) 출력"
        Me.bBtn당일원내약퇴원약출력.CategoryGuid = New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")
        Me.bBtn당일원내약퇴원약출력.Id = 46
        Me.bBtn당일원내약퇴원약출력.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn당일원내약퇴원약출력.Name = "bBtn당일원내약퇴원약출력"
        '
        'bBtn당일원내약퇴원약출력미리보기
        '
        Me.bBtn당일원내약퇴원약출력미리보기.Caption = "  > 미리보기"
        Me.bBtn당일원내약퇴원약출력미리보기.CategoryGuid = New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")
        Me.bBtn당일원내약퇴원약출력미리보기.Id = 53
        Me.bBtn당일원내약퇴원약출력미리보기.ItemAppearance.Normal.ForeColor = System.Drawing.Color.DodgerBlue
        Me.bBtn당일원내약퇴원약출력미리보기.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn당일원내약퇴원약출력미리보기.ItemAppearance.Normal.Options.UseForeColor = True
        Me.bBtn당일원내약퇴원약출력미리보기.Name = "bBtn당일원내약퇴원약출력미리보기"
        '
        'bBtn당일원내약주사출력
        '
        Me.bBtn당일원내약주사출력.Caption = "당일원내 약+주사 출력"
        Me.bBtn당일원내약주사출력.CategoryGuid = New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")
        Me.bBtn당일원내약주사출력.Id = 54
        Me.bBtn당일원내약주사출력.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn당일원내약주사출력.Name = "bBtn당일원내약주사출력"
        '
        'bBtn당일원내약주사출력미리보기
        '
        Me.bBtn당일원내약주사출력미리보기.Caption = "  > 미리보기"
        Me.bBtn당일원내약주사출력미리보기.CategoryGuid = New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")
        Me.bBtn당일원내약주사출력미리보기.Id = 55
        Me.bBtn당일원내약주사출력미리보기.ItemAppearance.Normal.ForeColor = System.Drawing.Color.DodgerBlue
        Me.bBtn당일원내약주사출력미리보기.ItemAppearance.Normal.Options.UseFont = True
        Me.bBtn당일원내약주사출력미리보기.ItemAppearance.Normal.Options.UseForeColor = True
        Me.bBtn당일원내약주사출력미리보기.Name = "bBtn당일원내약주사출력미리보기"
        '
        'BarManager1
        '
        Me.BarManager1.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("저장", New System.Guid("f239ccc3-ea15-4d0e-b4db-bbf04b4a5d41")), New DevExpress.XtraBars.BarManagerCategory("삭제", New System.Guid("ff401d3c-9ee6-4980-bed1-4d22be095c04")), New DevExpress.XtraBars.BarManagerCategory("조회", New System.Guid("3967be0c-9bc6-4415-ae2d-15b37377ffb5")), New DevExpress.XtraBars.BarManagerCategory("영수증", New System.Guid("cd5a1032-7850-4324-b3fa-09abec2cd116")), New DevExpress.XtraBars.BarManagerCategory("출력", New System.Guid("334f2a18-e18e-4006-9e9d-93900a984193")), New DevExpress.XtraBars.BarManagerCategory("출력/공통서식", New System.Guid("882115aa-2bf7-4c82-8e97-3a880f1538e1"))})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.bBtn입원으로저장, Me.bBtn청구사전점검, Me.bBtn월삭제, Me.bBtn처방, Me.bBtn예방접종, Me.bBtn일괄전자서명, Me.bBtn전자서명내역조회, Me.bBtn진료수정이력조회, Me.bBtn똑딱어드민웹뷰, Me.bBtnHbA1c, Me.bBtn마약류의료쇼핑방지조회, Me.bBtn마약류의료쇼핑방지키등록, Me.bBtn유형변환, Me.bBtn처방코드변환, Me.bBtn입원환자약정수납, Me.bBtn케어약정수납, Me.bBtn위탁진료관리, Me.bBtn수납대장, Me.bBtn발행번호, Me.bBtn처방전출력, Me.bBtn의무기록출력, Me.bBtn청구명단출력, Me.bBtn진료비내역서출력, Me.bBtn진료비납입확인서, Me.bBtn채혈업무, Me.bBtn산재후유증상등록, Me.bBtn진료명단일괄변경, Me.bBtn자보산재환자리스트, Me.bBtn수액바코드출력, Me.bBtn입퇴원기록지, Me.bBtn상급병실일괄미적용, Me.bBtn외래마약향정출력, Me.bBtn투석마약향정출력, Me.bBtnGDS, Me.bBtnCDR, Me.bBtn통증평가기록지, Me.bBtn공통서식, Me.bBtnMMSE, Me.bBtn미비기록관리, Me.bBtn당일원내약전체출력, Me.bBtn당일원내약퇴원약출력, Me.bBtn당일원내약전체출력미리보기, Me.bBtn당일원내약퇴원약출력미리보기, Me.bBtn당일원내약주사출력, Me.bBtn당일원내약주사출력미리보기, Me.bBtn중증도판정도구, Me.bBtn서식메인})
        Me.BarManager1.MaxItemId = 59
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.RepositoryItemButtonEdit1})
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1898, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 1005)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1898, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 1005)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1898, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 1005)
        '
        'bBtn입원으로저장
        '
        Me.bBtn입원으로저장.Caption = "입원으로저장"
        Me.bBtn입원으로저장.CategoryGuid = New System.Guid("f239ccc3-ea15-4d0e-b4db-bbf04b4a5d41")
        Me.bBtn입원으로저장.Id = 0
        Me.bBtn입원으로저장.ItemAppearance.Normal.Options.UseFont = True

        Call InitializeComponentPart2()
        Call InitializeComponentPart3()
        Call InitializeComponentPart4()
        Call InitializeComponentPart5()
    End Sub
End Class
