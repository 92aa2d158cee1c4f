Partial Class frmEMRJinchal
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.txt_Kwamyung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ComboItem10 = New DevComponents.Editors.ComboItem()
        Me.ComboItem11 = New DevComponents.Editors.ComboItem()
        Me.ComboItem12 = New DevComponents.Editors.ComboItem()
        Me.ComboItem13 = New DevComponents.Editors.ComboItem()
        Me.ComboItem14 = New DevComponents.Editors.ComboItem()
        Me.ComboItem15 = New DevComponents.Editors.ComboItem()
        Me.ComboItem16 = New DevComponents.Editors.ComboItem()
        Me.ComboItem17 = New DevComponents.Editors.ComboItem()
        Me.ComboItem18 = New DevComponents.Editors.ComboItem()
        Me.lbl_Kwamyung = New DevComponents.DotNetBar.LabelX()
        Me.txt_Byungsil = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lbl_Byunsil = New DevComponents.DotNetBar.LabelX()
        Me.txt_HD = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Ibymd = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lbl_Ibymd = New DevComponents.DotNetBar.LabelX()
        Me.lab_Consult = New DevComponents.DotNetBar.LabelX()
        Me.com_Consult = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.com_Chojae = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.chk_Pregnant = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.com_Jinchal = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.chk_Request = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_Stat = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_SjHuhyu = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_Restrict = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_NotIbwon = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_Duty = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_Gongdong = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.com_Mansung = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.com_Gongsang = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.com_InOut = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.com_SjGubun = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.btn_Ilsu = New DevComponents.DotNetBar.ButtonX()
        Me.chk_Add = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.com_Gyobu = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txt_Gigan = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Yewe = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.lab_Suname = New DevComponents.DotNetBar.LabelX()
        Me.lab_Chart = New DevComponents.DotNetBar.LabelX()
        Me.lab_SexAge = New System.Windows.Forms.Label()
        Me.txt_Suname = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.com_ExamIndex = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.com_Yuhyung = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txt_Chart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lab_Chojae = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.txt_SmartCheck = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX22 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX21 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX20 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX19 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX18 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX17 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.SuperTabControlPanel11 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TextBoxX7 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.tab_Js_ = New DevComponents.DotNetBar.SuperTabItem()
        Me.comboItem1 = New DevComponents.Editors.ComboItem()
        Me.comboItem2 = New DevComponents.Editors.ComboItem()
        Me.comboItem3 = New DevComponents.Editors.ComboItem()
        Me.comboItem4 = New DevComponents.Editors.ComboItem()
        Me.comboItem5 = New DevComponents.Editors.ComboItem()
        Me.comboItem6 = New DevComponents.Editors.ComboItem()
        Me.comboItem7 = New DevComponents.Editors.ComboItem()
        Me.comboItem8 = New DevComponents.Editors.ComboItem()
        Me.comboItem9 = New DevComponents.Editors.ComboItem()
        Me.SlideClose = New System.Windows.Forms.Timer(Me.components)
        Me.btnMulriSchedule = New DevComponents.DotNetBar.ButtonItem()
        Me.pnl_MainMenu = New System.Windows.Forms.Panel()
        Me.tab_MainInfo = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.txt_tdbTime = New DevExpress.XtraEditors.TextEdit()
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
        Me.bBtn똑딱어드민웹뷰 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtnHbA1c = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn마약류의료쇼핑방지조회 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn마약류의료쇼핑방지키등록 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn유형변환 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn처방코드변환 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn입원환자약정수납 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn케어약정수납 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn위탁진료관리 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn수납대장 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn발행번호 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn처방전출력 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn의무기록출력 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn청구명단출력 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn진료비내역서출력 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn진료비납입확인서 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn채혈업무 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn산재후유증상등록 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn진료명단일괄변경 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn자보산재환자리스트 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn수액바코드출력 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn입퇴원기록지 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn상급병실일괄미적용 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn외래마약향정출력 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn투석마약향정출력 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtnGDS = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtnCDR = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn통증평가기록지 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn공통서식 = New DevExpress.XtraBars.BarSubItem()
        Me.bBtn서식메인 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtnMMSE = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn중증도판정도구 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn당직일지 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn당직인계사항입력 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn설정 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn단축키 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn안경처방전출력 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn미비기록관리 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn당직일지작성리스트 = New DevExpress.XtraBars.BarButtonItem()
        Me.bbtn환자안전사고보고 = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.FlowLayoutPanel4 = New System.Windows.Forms.FlowLayoutPanel()
        Me.chk감염X = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkS = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk조제료미산정 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk투석 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPatientIndex = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkdiff = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX23 = New DevComponents.DotNetBar.LabelX()
        Me.UserPatientBunryu1 = New pelnodexControls.UserPatientBunryu()
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.txtLDRGName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lbl_LDRG = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX25 = New DevComponents.DotNetBar.LabelX()
        Me.lblSagoYmd = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX24 = New DevComponents.DotNetBar.LabelX()
        Me.lblHpTel = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lbl_XrayNo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lbl_Saupmyung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lbl_Pno = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lbl_Saupkiho = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lbl_Jongbl = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lbl_Piboname = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lbl_Juso = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lbl_Tel = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lbl_Jumin = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnTop종료 = New DevExpress.XtraEditors.DropDownButton()
        Me.popTop종료 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.btnTop재저장 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTop취소 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTop저장 = New DevExpress.XtraEditors.DropDownButton()
        Me.popTop저장 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.btnTop영수증 = New DevExpress.XtraEditors.DropDownButton()
        Me.popTop영수증 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.btnTop조회 = New DevExpress.XtraEditors.DropDownButton()
        Me.popTop조회 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.btnTopPrint = New DevExpress.XtraEditors.DropDownButton()
        Me.popTop출력 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.btnTop삭제 = New DevExpress.XtraEditors.DropDownButton()
        Me.popTop삭제 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.panelEx1 = New System.Windows.Forms.Panel()
        Me.stab_Main = New DevComponents.DotNetBar.TabControl()
        Me.TabPl_Prescription = New DevComponents.DotNetBar.TabControlPanel()
        Me.sTabi_Prescription = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_TProgressNote = New DevComponents.DotNetBar.TabControlPanel()
        Me.stabi_투석실경과기록 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_PsyList = New DevComponents.DotNetBar.TabControlPanel()
        Me.stabi_정신치료내역 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_opHistory = New DevComponents.DotNetBar.TabControlPanel()
        Me.uOpHistory = New pelnodexControls.userProgressNoteOnlyHistory()
        Me.stabi_opHistory = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_Elapsed_Record = New DevComponents.DotNetBar.TabControlPanel()
        Me.sTabi_Elapsed_Record = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.pnl_Insulin = New DevComponents.DotNetBar.TabControlPanel()
        Me.stabi_insulin = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_PTresult = New DevComponents.DotNetBar.TabControlPanel()
        Me.sTabi_PTresult = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_Vital = New DevComponents.DotNetBar.TabControlPanel()
        Me.sTabi_Vital = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_Jinryo_Image = New DevComponents.DotNetBar.TabControlPanel()
        Me.sTabi_Jinryo_Image = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_Treatment = New DevComponents.DotNetBar.TabControlPanel()
        Me.sTabi_Treatment = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_Doctor_Record = New DevComponents.DotNetBar.TabControlPanel()
        Me.sTabi_Doctor_Record = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_NurseRecord = New DevComponents.DotNetBar.TabControlPanel()
        Me.sTabi_Nurse_Record = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_IOSheet = New DevComponents.DotNetBar.TabControlPanel()
        Me.sTabi_IOSheet = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_TPR = New DevComponents.DotNetBar.TabControlPanel()
        Me.sTabi_TPRvb = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.pnl_Sunap = New System.Windows.Forms.Panel()
        Me.Splitter5 = New System.Windows.Forms.Splitter()
        Me.sTab_DoctorRecords = New DevComponents.DotNetBar.TabControl()
        Me.SuperTabControlPanel12 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem8 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel12 = New DevComponents.DotNetBar.TabControlPanel()
        Me.uOpHistory1 = New pelnodexControls.userProgressNoteOnlyHistory()
        Me.stabi_opHistory1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.SuperTabControlPanel14 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem11 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.Splitter3 = New System.Windows.Forms.Splitter()
        Me.pnl_Top = New System.Windows.Forms.Panel()
        Me.pnl_Jd = New System.Windows.Forms.Panel()
        Me.LegacyFontContextJs = New LegacyFontContext2()
        Me.LegacyFontContextSpecial = New LegacyFontContext()
        Me.txt_Special = New RichTextBoxEx()
        Me.LegacyFontContextCc = New LegacyFontContext()
        Me.txt_FirstCC = New RichTextBoxEx()
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.pnl_topright = New System.Windows.Forms.Panel()
        Me.sTab_sp = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel()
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
        Me.Splitter6 = New System.Windows.Forms.Splitter()
        Me.sTab_Jn = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel6 = New DevComponents.DotNetBar.TabControlPanel()
        Me.tabi_Jujung = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel8 = New DevComponents.DotNetBar.TabControlPanel()
        Me.txt_Jungsang1 = New System.Windows.Forms.RichTextBox()
        Me.tabi_Dayjung = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel9 = New DevComponents.DotNetBar.TabControlPanel()
        Me.txt_Pod = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Diagnosis = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Opymd = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.txt_Operation = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.tabi_Jindan = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel7 = New DevComponents.DotNetBar.TabControlPanel()
        Me.txt_WardMemo = New System.Windows.Forms.RichTextBox()
        Me.tabi_Ward = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.btn_Viewer = New DevComponents.DotNetBar.ButtonX()
        Me.btn열람관리 = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_ddnonftf = New DevComponents.DotNetBar.ButtonX()
        Me.btn_Gumsa = New DevComponents.DotNetBar.ButtonX()
        Me.btn_Xray = New DevComponents.DotNetBar.ButtonX()
        Me.btn_Pandok = New DevComponents.DotNetBar.ButtonX()
        Me.btn_bloodIn = New DevComponents.DotNetBar.ButtonX()
        Me.btn_Capture = New DevComponents.DotNetBar.ButtonX()
        Me.btn_Chart = New DevComponents.DotNetBar.ButtonX()
        Me.btnSelf = New DevExpress.XtraEditors.SimpleButton()
        Me.btn_Consult = New DevComponents.DotNetBar.ButtonX()
        Me.btn_Field = New DevComponents.DotNetBar.ButtonX()
        Me.btnFirstChart = New DevComponents.DotNetBar.ButtonX()
        Me.btnPacs = New DevComponents.DotNetBar.ButtonX()
        Me.btnSusulYeyak = New DevComponents.DotNetBar.ButtonX()
        Me.Splitter4 = New System.Windows.Forms.Splitter()
        Me.pnl_Sk = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnChildGrowthGraph = New DevComponents.DotNetBar.ButtonX()
        Me.btn출생신고 = New DevComponents.DotNetBar.ButtonX()
        Me.btnCommonForm = New DevComponents.DotNetBar.ButtonX()
        Me.btnCommonForm_Main = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCommonForm_MMSE = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCommonForm_GDS = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCommonForm_CDR = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCommonForm_통증평가기록 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCommonForm_중증도판정도구 = New DevComponents.DotNetBar.ButtonItem()
        Me.chkPulv = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.pnl_Side = New System.Windows.Forms.Panel()
        Me.sTab_List = New DevComponents.DotNetBar.TabControl()
        Me.TabPl_History = New DevComponents.DotNetBar.TabControlPanel()
        Me.setting = New melriLin.JinchalSetting()
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_Symptom = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_CodeMC = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem6 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_CodeSk = New DevComponents.DotNetBar.TabControlPanel()
        Me.GeneralTab = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_CodeBr = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem5 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPl_YScode = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem7 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.Splitter7 = New System.Windows.Forms.Splitter()
        Me.pnl_Cal = New DevComponents.DotNetBar.PanelEx()
        Me.ComboItem28 = New DevComponents.Editors.ComboItem()
        Me.ComboItem29 = New DevComponents.Editors.ComboItem()
        Me.ComboItem30 = New DevComponents.Editors.ComboItem()
        Me.ComboItem31 = New DevComponents.Editors.ComboItem()
        Me.ComboItem32 = New DevComponents.Editors.ComboItem()
        Me.ComboItem33 = New DevComponents.Editors.ComboItem()
        Me.ComboItem34 = New DevComponents.Editors.ComboItem()
        Me.ComboItem35 = New DevComponents.Editors.ComboItem()
        Me.ComboItem36 = New DevComponents.Editors.ComboItem()
        Me.ComboItem19 = New DevComponents.Editors.ComboItem()
        Me.ComboItem20 = New DevComponents.Editors.ComboItem()
        Me.ComboItem21 = New DevComponents.Editors.ComboItem()
        Me.ComboItem22 = New DevComponents.Editors.ComboItem()
        Me.ComboItem23 = New DevComponents.Editors.ComboItem()
        Me.ComboItem24 = New DevComponents.Editors.ComboItem()
        Me.ComboItem25 = New DevComponents.Editors.ComboItem()
        Me.ComboItem26 = New DevComponents.Editors.ComboItem()
        Me.ComboItem27 = New DevComponents.Editors.ComboItem()
        Me.TabItem9 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem10 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem12 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem13 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem14 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel11 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem16 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.Menu1 = New melriLin.ClinicMenu()
        Me.popTop출력_공통서식 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.tsmi2일차의료만성질환 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi3대상자등록 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi3포괄평가계획수립 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi3점검및평가 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi3환자관리 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi3교육상담 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi3모니터링 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tClickCaller = New pelnodexControls.TClickCaller(Me.components)
        Me.txt_Jungsang = New melriLin.RichTextBoxEx()
        Me.SuperTabControlPanel11.SuspendLayout()
        Me.pnl_MainMenu.SuspendLayout()
        CType(Me.tab_MainInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_MainInfo.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        CType(Me.txt_tdbTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel4.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.popTop종료, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popTop저장, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popTop영수증, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popTop조회, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popTop출력, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popTop삭제, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelEx1.SuspendLayout()
        CType(Me.stab_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stab_Main.SuspendLayout()
        Me.TabPl_opHistory.SuspendLayout()
        CType(Me.sTab_DoctorRecords, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sTab_DoctorRecords.SuspendLayout()
        Me.TabControlPanel12.SuspendLayout()
        Me.pnl_Top.SuspendLayout()
        Me.pnl_Jd.SuspendLayout()
        Me.pnl_topright.SuspendLayout()
        CType(Me.sTab_sp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sTab_sp.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        Me.TabControlPanel5.SuspendLayout()
        CType(Me.sTab_Jn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sTab_Jn.SuspendLayout()
        Me.TabControlPanel6.SuspendLayout()
        Me.TabControlPanel8.SuspendLayout()
        Me.TabControlPanel9.SuspendLayout()
        Me.TabControlPanel7.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pnl_Side.SuspendLayout()
        CType(Me.sTab_List, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sTab_List.SuspendLayout()
        Me.TabPl_History.SuspendLayout()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        CType(Me.popTop출력_공통서식, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txt_Kwamyung
        '
        '
        '
        '
        Me.txt_Kwamyung.Border.Class = "TextBoxBorder"
        Me.txt_Kwamyung.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Kwamyung.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txt_Kwamyung.Location = New System.Drawing.Point(532, 53)
        Me.txt_Kwamyung.Name = "txt_Kwamyung"
        Me.txt_Kwamyung.PreventEnterBeep = True
        Me.txt_Kwamyung.Size = New System.Drawing.Size(190, 21)
        Me.txt_Kwamyung.TabIndex = 172
        '
        'ComboItem10
        '
        Me.ComboItem10.Text = "6"
        '
        'ComboItem11
        '
        Me.ComboItem11.Text = "7"
        '
        'ComboItem12
        '
        Me.ComboItem12.Text = "8"
        '
        'ComboItem13
        '
        Me.ComboItem13.Text = "9"
        '
        'ComboItem14
        '
        Me.ComboItem14.Text = "10"
        '
        'ComboItem15
        '
        Me.ComboItem15.Text = "11"
        '
        'ComboItem16
        '
        Me.ComboItem16.Text = "12"
        '
        'ComboItem17
        '
        Me.ComboItem17.Text = "13"
        '
        'ComboItem18
        '
        Me.ComboItem18.Text = "14"
        '
        'lbl_Kwamyung
        '
        Me.lbl_Kwamyung.AutoSize = True
        Me.lbl_Kwamyung.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lbl_Kwamyung.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbl_Kwamyung.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_Kwamyung.ForeColor = System.Drawing.Color.Black
        Me.lbl_Kwamyung.Location = New System.Drawing.Point(485, 55)
        Me.lbl_Kwamyung.Name = "lbl_Kwamyung"
        Me.lbl_Kwamyung.Size = New System.Drawing.Size(44, 18)
        Me.lbl_Kwamyung.SymbolSize = 10.0!
        Me.lbl_Kwamyung.TabIndex = 171
        Me.lbl_Kwamyung.Text = "과목명"
        '
        'txt_Byungsil
        '
        '
        '
        '
        Me.txt_Byungsil.Border.Class = "TextBoxBorder"
        Me.txt_Byungsil.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Byungsil.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txt_Byungsil.Location = New System.Drawing.Point(611, 28)
        Me.txt_Byungsil.Name = "txt_Byungsil"
        Me.txt_Byungsil.PreventEnterBeep = True
        Me.txt_Byungsil.Size = New System.Drawing.Size(111, 21)
        Me.txt_Byungsil.TabIndex = 170
        Me.txt_Byungsil.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_Byunsil
        '
        Me.lbl_Byunsil.AutoSize = True
        Me.lbl_Byunsil.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lbl_Byunsil.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbl_Byunsil.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_Byunsil.ForeColor = System.Drawing.Color.Black
        Me.lbl_Byunsil.Location = New System.Drawing.Point(578, 30)
        Me.lbl_Byunsil.Name = "lbl_Byunsil"
        Me.lbl_Byunsil.Size = New System.Drawing.Size(31, 18)
        Me.lbl_Byunsil.SymbolSize = 10.0!
        Me.lbl_Byunsil.TabIndex = 169
        Me.lbl_Byunsil.Text = "병실"
        '
        'txt_HD
        '
        '
        '
        '
        Me.txt_HD.Border.Class = "TextBoxBorder"
        Me.txt_HD.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_HD.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txt_HD.ForeColor = System.Drawing.Color.Blue
        Me.txt_HD.Location = New System.Drawing.Point(691, 3)
        Me.txt_HD.Name = "txt_HD"
        Me.txt_HD.PreventEnterBeep = True
        Me.txt_HD.Size = New System.Drawing.Size(31, 21)
        Me.txt_HD.TabIndex = 168
        Me.txt_HD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_Ibymd
        '
        '
        '
        '
        Me.txt_Ibymd.Border.Class = "TextBoxBorder"
        Me.txt_Ibymd.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Ibymd.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txt_Ibymd.Location = New System.Drawing.Point(623, 3)
        Me.txt_Ibymd.Name = "txt_Ibymd"
        Me.txt_Ibymd.PreventEnterBeep = True
        Me.txt_Ibymd.Size = New System.Drawing.Size(67, 21)
        Me.txt_Ibymd.TabIndex = 167
        '
        'lbl_Ibymd
        '
        Me.lbl_Ibymd.AutoSize = True
        Me.lbl_Ibymd.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lbl_Ibymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbl_Ibymd.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_Ibymd.ForeColor = System.Drawing.Color.Black
        Me.lbl_Ibymd.Location = New System.Drawing.Point(578, 6)
        Me.lbl_Ibymd.Name = "lbl_Ibymd"
        Me.lbl_Ibymd.Size = New System.Drawing.Size(44, 18)
        Me.lbl_Ibymd.SymbolSize = 10.0!
        Me.lbl_Ibymd.TabIndex = 166
        Me.lbl_Ibymd.Text = "입원일"
        '
        'lab_Consult
        '
        Me.lab_Consult.AutoSize = True
        Me.lab_Consult.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lab_Consult.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lab_Consult.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lab_Consult.ForeColor = System.Drawing.Color.Black
        Me.lab_Consult.Location = New System.Drawing.Point(485, 6)
        Me.lab_Consult.Name = "lab_Consult"
        Me.lab_Consult.Size = New System.Drawing.Size(31, 18)
        Me.lab_Consult.SymbolSize = 10.0!
        Me.lab_Consult.TabIndex = 165
        Me.lab_Consult.Text = "적용"
        '
        'com_Consult
        '
        Me.com_Consult.DisplayMember = "Text"
        Me.com_Consult.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_Consult.DropDownHeight = 200
        Me.com_Consult.DropDownWidth = 350
        Me.com_Consult.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.com_Consult.FormattingEnabled = True
        Me.com_Consult.IntegralHeight = False
        Me.com_Consult.ItemHeight = 16
        Me.com_Consult.Location = New System.Drawing.Point(517, 3)
        Me.com_Consult.Name = "com_Consult"
        Me.com_Consult.Size = New System.Drawing.Size(58, 22)
        Me.com_Consult.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_Consult.TabIndex = 156
        '
        'com_Chojae
        '
        '
        '
        '
        Me.com_Chojae.DisplayMember = "Text"
        Me.com_Chojae.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_Chojae.DropDownWidth = 160
        Me.com_Chojae.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.com_Chojae.FormattingEnabled = True
        Me.com_Chojae.ItemHeight = 16
        Me.com_Chojae.Location = New System.Drawing.Point(62, 53)
        Me.com_Chojae.MaxDropDownItems = 30
        Me.com_Chojae.Name = "com_Chojae"
        Me.com_Chojae.Size = New System.Drawing.Size(73, 22)
        Me.com_Chojae.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_Chojae.TabIndex = 30
        '
        'chk_Pregnant
        '
        Me.chk_Pregnant.AutoSize = True
        Me.chk_Pregnant.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chk_Pregnant.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Pregnant.Location = New System.Drawing.Point(135, 0)
        Me.chk_Pregnant.Margin = New System.Windows.Forms.Padding(0)
        Me.chk_Pregnant.Name = "chk_Pregnant"
        Me.chk_Pregnant.Size = New System.Drawing.Size(51, 18)
        Me.chk_Pregnant.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk_Pregnant.TabIndex = 152
        Me.chk_Pregnant.Text = "임부"
        '
        'com_Jinchal
        '
        Me.com_Jinchal.DisplayMember = "text"
        Me.com_Jinchal.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_Jinchal.DropDownHeight = 200
        Me.com_Jinchal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.com_Jinchal.DropDownWidth = 120
        Me.com_Jinchal.FormattingEnabled = True
        Me.com_Jinchal.IntegralHeight = False
        Me.com_Jinchal.ItemHeight = 16
        Me.com_Jinchal.Location = New System.Drawing.Point(269, 3)
        Me.com_Jinchal.Name = "com_Jinchal"
        Me.com_Jinchal.Size = New System.Drawing.Size(97, 22)
        Me.com_Jinchal.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_Jinchal.TabIndex = 155
        '
        'chk_Request
        '
        Me.chk_Request.AutoSize = True
        Me.chk_Request.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chk_Request.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Request.Location = New System.Drawing.Point(0, 36)
        Me.chk_Request.Margin = New System.Windows.Forms.Padding(0)
        Me.chk_Request.Name = "chk_Request"
        Me.chk_Request.Size = New System.Drawing.Size(76, 18)
        Me.chk_Request.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk_Request.TabIndex = 153
        Me.chk_Request.Text = "의뢰여부"
        Me.chk_Request.TextColor = System.Drawing.Color.Blue
        Me.chk_Request.Visible = False
        '
        'chk_Stat
        '
        Me.chk_Stat.AutoSize = True
        Me.chk_Stat.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chk_Stat.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Stat.Location = New System.Drawing.Point(76, 18)
        Me.chk_Stat.Margin = New System.Windows.Forms.Padding(0)
        Me.chk_Stat.Name = "chk_Stat"
        Me.chk_Stat.Size = New System.Drawing.Size(51, 18)
        Me.chk_Stat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk_Stat.TabIndex = 149
        Me.chk_Stat.Text = "응급"
        Me.chk_Stat.TextColor = System.Drawing.Color.Red
        '
        'chk_SjHuhyu
        '
        Me.chk_SjHuhyu.AutoSize = True
        Me.chk_SjHuhyu.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chk_SjHuhyu.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_SjHuhyu.Location = New System.Drawing.Point(0, 18)
        Me.chk_SjHuhyu.Margin = New System.Windows.Forms.Padding(0)
        Me.chk_SjHuhyu.Name = "chk_SjHuhyu"
        Me.chk_SjHuhyu.Size = New System.Drawing.Size(76, 18)
        Me.chk_SjHuhyu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk_SjHuhyu.TabIndex = 150
        Me.chk_SjHuhyu.Text = "후유장애"
        '
        'chk_Restrict
        '
        Me.chk_Restrict.AutoSize = True
        Me.chk_Restrict.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chk_Restrict.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Restrict.Location = New System.Drawing.Point(0, 54)
        Me.chk_Restrict.Margin = New System.Windows.Forms.Padding(0)
        Me.chk_Restrict.Name = "chk_Restrict"
        Me.chk_Restrict.Size = New System.Drawing.Size(76, 18)
        Me.chk_Restrict.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk_Restrict.TabIndex = 152
        Me.chk_Restrict.Text = "급여제한"
        Me.chk_Restrict.TextColor = System.Drawing.Color.Red
        '
        'chk_NotIbwon
        '
        Me.chk_NotIbwon.AutoSize = True
        Me.chk_NotIbwon.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chk_NotIbwon.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_NotIbwon.Location = New System.Drawing.Point(135, 36)
        Me.chk_NotIbwon.Margin = New System.Windows.Forms.Padding(0)
        Me.chk_NotIbwon.Name = "chk_NotIbwon"
        Me.chk_NotIbwon.Size = New System.Drawing.Size(117, 18)
        Me.chk_NotIbwon.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk_NotIbwon.TabIndex = 152
        Me.chk_NotIbwon.Text = "상급병실 미적용"
        '
        'chk_Duty
        '
        Me.chk_Duty.AutoSize = True
        Me.chk_Duty.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chk_Duty.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Duty.Location = New System.Drawing.Point(76, 0)
        Me.chk_Duty.Margin = New System.Windows.Forms.Padding(0)
        Me.chk_Duty.Name = "chk_Duty"
        Me.chk_Duty.Size = New System.Drawing.Size(51, 18)
        Me.chk_Duty.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk_Duty.TabIndex = 151
        Me.chk_Duty.Text = "과세"
        Me.chk_Duty.TextColor = System.Drawing.Color.Red
        '
        'chk_Gongdong
        '
        Me.chk_Gongdong.AutoSize = True
        Me.chk_Gongdong.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chk_Gongdong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Gongdong.Location = New System.Drawing.Point(0, 0)
        Me.chk_Gongdong.Margin = New System.Windows.Forms.Padding(0)
        Me.chk_Gongdong.Name = "chk_Gongdong"
        Me.chk_Gongdong.Size = New System.Drawing.Size(76, 18)
        Me.chk_Gongdong.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk_Gongdong.TabIndex = 148
        Me.chk_Gongdong.Text = "공동시설"
        '
        'com_Mansung
        '
        Me.com_Mansung.DisplayMember = "Text"
        Me.com_Mansung.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_Mansung.DropDownWidth = 120
        Me.com_Mansung.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.com_Mansung.FormattingEnabled = True
        Me.com_Mansung.ItemHeight = 16
        Me.com_Mansung.Location = New System.Drawing.Point(402, 28)
        Me.com_Mansung.Name = "com_Mansung"
        Me.com_Mansung.Size = New System.Drawing.Size(77, 22)
        Me.com_Mansung.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_Mansung.TabIndex = 136
        '
        'LabelX8
        '
        Me.LabelX8.AutoSize = True
        Me.LabelX8.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX8.ForeColor = System.Drawing.Color.Black
        Me.LabelX8.Location = New System.Drawing.Point(370, 6)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(31, 18)
        Me.LabelX8.SymbolSize = 10.0!
        Me.LabelX8.TabIndex = 135
        Me.LabelX8.Text = "공상"
        '
        'com_Gongsang
        '
        Me.com_Gongsang.DisplayMember = "Text"
        Me.com_Gongsang.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_Gongsang.DropDownHeight = 200
        Me.com_Gongsang.DropDownWidth = 150
        Me.com_Gongsang.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.com_Gongsang.FormattingEnabled = True
        Me.com_Gongsang.IntegralHeight = False
        Me.com_Gongsang.ItemHeight = 16
        Me.com_Gongsang.Location = New System.Drawing.Point(402, 3)
        Me.com_Gongsang.Name = "com_Gongsang"
        Me.com_Gongsang.Size = New System.Drawing.Size(77, 22)
        Me.com_Gongsang.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_Gongsang.TabIndex = 134
        '
        'LabelX12
        '
        Me.LabelX12.AutoSize = True
        Me.LabelX12.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX12.ForeColor = System.Drawing.Color.Black
        Me.LabelX12.Location = New System.Drawing.Point(370, 56)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(31, 18)
        Me.LabelX12.SymbolSize = 10.0!
        Me.LabelX12.TabIndex = 145
        Me.LabelX12.Text = "구분"
        '
        'com_InOut
        '
        Me.com_InOut.DisplayMember = "Text"
        Me.com_InOut.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_InOut.DropDownWidth = 350
        Me.com_InOut.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.com_InOut.FormattingEnabled = True
        Me.com_InOut.ItemHeight = 16
        Me.com_InOut.Location = New System.Drawing.Point(402, 53)
        Me.com_InOut.Name = "com_InOut"
        Me.com_InOut.Size = New System.Drawing.Size(77, 22)
        Me.com_InOut.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_InOut.TabIndex = 144
        '
        'LabelX13
        '
        Me.LabelX13.AutoSize = True
        Me.LabelX13.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX13.ForeColor = System.Drawing.Color.Black
        Me.LabelX13.Location = New System.Drawing.Point(485, 30)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(31, 18)
        Me.LabelX13.SymbolSize = 10.0!
        Me.LabelX13.TabIndex = 143
        Me.LabelX13.Text = "산재"
        '
        'com_SjGubun
        '
        Me.com_SjGubun.DisplayMember = "Text"
        Me.com_SjGubun.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_SjGubun.DropDownWidth = 120
        Me.com_SjGubun.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.com_SjGubun.FormattingEnabled = True
        Me.com_SjGubun.IntegralHeight = False
        Me.com_SjGubun.ItemHeight = 16
        Me.com_SjGubun.Location = New System.Drawing.Point(517, 28)
        Me.com_SjGubun.Name = "com_SjGubun"
        Me.com_SjGubun.Size = New System.Drawing.Size(58, 22)
        Me.com_SjGubun.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_SjGubun.TabIndex = 142
        '
        'btn_Ilsu
        '
        Me.btn_Ilsu.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_Ilsu.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_Ilsu.Location = New System.Drawing.Point(351, 55)
        Me.btn_Ilsu.Name = "btn_Ilsu"
        Me.btn_Ilsu.Size = New System.Drawing.Size(15, 19)
        Me.btn_Ilsu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_Ilsu.TabIndex = 140
        Me.btn_Ilsu.Text = "D"
        '
        'chk_Add
        '
        Me.chk_Add.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chk_Add.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Add.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chk_Add.Location = New System.Drawing.Point(312, 51)
        Me.chk_Add.Name = "chk_Add"
        Me.chk_Add.Size = New System.Drawing.Size(36, 28)
        Me.chk_Add.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk_Add.TabIndex = 139
        Me.chk_Add.Text = "추가"
        Me.chk_Add.TextColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        '
        'com_Gyobu
        '
        Me.com_Gyobu.DisplayMember = "Text"
        Me.com_Gyobu.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_Gyobu.DropDownWidth = 120
        Me.com_Gyobu.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.com_Gyobu.FormattingEnabled = True
        Me.com_Gyobu.ItemHeight = 16
        Me.com_Gyobu.Location = New System.Drawing.Point(269, 53)
        Me.com_Gyobu.Name = "com_Gyobu"
        Me.com_Gyobu.Size = New System.Drawing.Size(41, 22)
        Me.com_Gyobu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_Gyobu.TabIndex = 138
        '
        'txt_Gigan
        '
        '
        '
        '
        Me.txt_Gigan.Border.Class = "TextBoxBorder"
        Me.txt_Gigan.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Gigan.Font = New System.Drawing.Font("돋움", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txt_Gigan.Location = New System.Drawing.Point(343, 28)
        Me.txt_Gigan.Name = "txt_Gigan"
        Me.txt_Gigan.PreventEnterBeep = True
        Me.txt_Gigan.Size = New System.Drawing.Size(23, 23)
        Me.txt_Gigan.TabIndex = 137
        Me.txt_Gigan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_Yewe
        '
        '
        '
        '
        Me.txt_Yewe.Border.Class = "TextBoxBorder"
        Me.txt_Yewe.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Yewe.Font = New System.Drawing.Font("돋움", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txt_Yewe.ForeColor = System.Drawing.Color.Red
        Me.txt_Yewe.Location = New System.Drawing.Point(269, 28)
        Me.txt_Yewe.Name = "txt_Yewe"
        Me.txt_Yewe.PreventEnterBeep = True
        Me.txt_Yewe.Size = New System.Drawing.Size(25, 23)
        Me.txt_Yewe.TabIndex = 136
        '
        'LabelX11
        '
        Me.LabelX11.AutoSize = True
        Me.LabelX11.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX11.ForeColor = System.Drawing.Color.Black
        Me.LabelX11.Location = New System.Drawing.Point(237, 56)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(31, 18)
        Me.LabelX11.SymbolSize = 10.0!
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class
