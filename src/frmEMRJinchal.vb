' Declares the fields of a designer-marked partial form class that inherits DotNetBar's OfficeForm
' and implements three ComPublic interfaces. Being Partial, these declarations merge with any
' other Partial declarations of frmEMRJinchal into one class. The fields fall into two groups.
' WithEvents references cover the form's controls: text boxes, labels, tab controls with their
' panels, splitters, combo items, a timer and font contexts. Plain state covers child-form
' references, calculation-structure records, flags, database table-name strings and signature
' settings.
Imports System.Drawing.Printing
Imports System.Threading
Imports ComPublic.Calbari
Imports ComPublic.CodeSearch
Imports pelnodexCalculateStructure
Imports pelnodexControls.ControlExtensions
Imports pelnodexHerbs.ExtractorV01
Imports pelnodexModelConverter
Imports pelnodexModComRecord
Imports pelnodexModCommon
Imports pelnodexModels
Imports pelnodexVarSetup
Imports DevExpressLib
Imports GrapeCity.Win.Editors.Fields
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.NumUtils

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmEMRJinchal
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements ComPublic.IPublicMainJin, ComPublic.IPublicMain, ComPublic.IPublicNewJinchal

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents field lets methods with a Handles clause on it receive its events, and VB
    ''' rewires those handlers whenever the field is reassigned. Friend exposes the field to any
    ''' code in the same assembly.
    ''' </summary>
    Friend WithEvents txt_SmartCheck As DevComponents.DotNetBar.Controls.TextBoxX
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread, so a Tick handler can touch
    ''' controls directly without Invoke.
    ''' </summary>
    Friend WithEvents SlideClose As System.Windows.Forms.Timer
    Friend WithEvents lab_Consult As DevComponents.DotNetBar.LabelX
    Friend WithEvents txt_Kwamyung As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lbl_Kwamyung As DevComponents.DotNetBar.LabelX
    Friend WithEvents txt_Byungsil As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lbl_Byunsil As DevComponents.DotNetBar.LabelX
    Friend WithEvents txt_HD As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txt_Ibymd As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lbl_Ibymd As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnMulriSchedule As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelX22 As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' These ComboItem entries exist only as individually named fields. Their order in a combo
    ''' box's item list is set where they are added, not by these declarations.
    ''' </summary>
    Friend WithEvents ComboItem10 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem11 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem12 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem13 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem14 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem15 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem16 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem17 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem18 As DevComponents.Editors.ComboItem
    ''' <summary>
    ''' In a DotNetBar TabControl, each TabItem is paired with the TabControlPanel that holds its
    ''' content, as in TabControlPanel1 with TabItem1.
    ''' </summary>
    Friend WithEvents tab_MainInfo As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents panelEx1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' A WinForms Splitter resizes the control docked just before it in the docking order. Changing
    ''' the panels' z-order therefore changes which panel the splitter drags.
    ''' </summary>
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents pnl_Side As System.Windows.Forms.Panel
    Friend WithEvents pnl_Cal As DevComponents.DotNetBar.PanelEx
    Friend WithEvents pnl_Top As System.Windows.Forms.Panel
    Friend WithEvents pnl_Jd As System.Windows.Forms.Panel
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents pnl_topright As System.Windows.Forms.Panel
    Friend WithEvents pnl_Sk As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents pnl_MainMenu As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Splitter3 As System.Windows.Forms.Splitter
    Friend WithEvents Splitter5 As System.Windows.Forms.Splitter
    Friend WithEvents sTab_DoctorRecords As DevComponents.DotNetBar.TabControl
    Friend WithEvents SuperTabControlPanel12 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem8 As DevComponents.DotNetBar.TabItem
    Friend WithEvents SuperTabControlPanel14 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem11 As DevComponents.DotNetBar.TabItem
    ''' <summary>
    ''' stab_Main follows the same pairing: each TabPl_ panel goes with an sTabi_ item of the same
    ''' suffix.
    ''' </summary>
    Friend WithEvents stab_Main As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabPl_Prescription As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents sTabi_Prescription As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabPl_Elapsed_Record As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents sTabi_Elapsed_Record As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabPl_Doctor_Record As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents sTabi_Doctor_Record As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabPl_Jinryo_Image As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents sTabi_Jinryo_Image As DevComponents.DotNetBar.TabItem
    Friend WithEvents pnl_Insulin As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents stabi_insulin As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabPl_PTresult As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents sTabi_PTresult As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabPl_IOSheet As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents sTabi_IOSheet As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabPl_TPR As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents sTabi_TPRvb As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabPl_Treatment As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents sTabi_Treatment As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabPl_Vital As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents CheckS As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents tClickCaller As pelnodexControls.TClickCaller
    Friend WithEvents ComboItem28 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem29 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem30 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem31 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem32 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem33 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem34 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem35 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem36 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem19 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem20 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem21 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem22 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem23 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem24 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem25 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem26 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem27 As DevComponents.Editors.ComboItem
    ''' <summary>
    ''' The two LegacyFontContext fields share a type, while LegacyFontContextJs is declared as
    ''' LegacyFontContext2. They are not interchangeable without a conversion.
    ''' </summary>
    Friend WithEvents LegacyFontContextCc As LegacyFontContext
    Friend WithEvents LegacyFontContextSpecial As LegacyFontContext
    Friend WithEvents TabPl_TProgressNote As DevComponents.DotNetBar.TabControlPanel
    ''' <summary>
    ''' VB identifiers may contain Unicode letters, so this Hangul field name is legal and must be
    ''' referenced exactly as written.
    ''' </summary>
    Friend WithEvents stabi_투석실경과기록 As DevComponents.DotNetBar.TabItem
    Friend WithEvents LegacyFontContextJs As LegacyFontContext2
    Friend WithEvents txt_Jungsang As RichTextBoxEx

    ''' <summary>
    ''' prop is Public and not WithEvents, so outside code can read or replace it, but no Handles
    ''' clause can bind to its events.
    ''' </summary>
    Public prop As JinchalProp
    Private jMod As JinModule
    Private TtsLibrary As JinModule.TTSLib
    ''' <summary>
    ''' Dim at class level declares a Private field, the same as the Private keyword used just
    ''' above.
    ''' </summary>
    Dim tabFixing As TabFixing
    ''' <summary>
    ''' tabMoving is WithEvents so its events can be handled by name, unlike tabFixing just above
    ''' it.
    ''' </summary>
    Friend WithEvents tabMoving As TabMoving

    Dim inputController As InputController

    ''' <summary>
    ''' A Boolean field starts as False until assigned.
    ''' </summary>
    Dim isMinimized As Boolean

    ''' <summary>
    ''' Declared As Object, so calls on these are late-bound and resolved at run time. A missing
    ''' member surfaces only when the call runs.
    ''' </summary>
    Public clsGoodoc As Object
    Public clsDdocdoc As Object

    ''' <summary>
    ''' These child-form references start as Nothing, so code must assign them before using any
    ''' member.
    ''' </summary>
    Public frmNurseRecord As ComPublic.frmNurseRecords2

    Public frmInsulinData As ComPublic.frmInsulinData

    Public frmTsProgressNote As ComPublic.frmTsProg

    ''' <summary>
    ''' Unlike the Public child-form fields above, these two are Private and reachable only inside
    ''' the class.
    ''' </summary>
    Private _frmPTresult As ComPublic.frmPTresult
    Private _frmJinryoImage As ComPublic.frmJinryoImage

    Public frmChamgo As ComPublic.frmConsultation
    Dim tipInfo As ToolTip

    Dim smNet As ZalriLixNetworks

    ''' <summary>
    ''' These three interface-typed fields from HiraDur hold no instance until assigned.
    ''' </summary>
    Public durClient As HiraDur.IHIRAClient
    Public durPres As HiraDur.IHIRAPrescription
    Public durRltSet As HiraDur.IHIRAResultSet

    Public JrRecord As pelnodexCalculateStructure.clsCalculateStructure.jrRecord

    ''' <summary>
    ''' An array declared with empty parentheses is Nothing until ReDim or assignment, so reading
    ''' Length or indexing before then throws NullReferenceException.
    ''' </summary>
    Public JyRecords() As pelnodexCalculateStructure.clsCalculateStructure.jyRecord
    Public JsRecords() As pelnodexCalculateStructure.clsCalculateStructure.jsRecord
    Public JcRecords() As pelnodexCalculateStructure.clsCalculateStructure.jcRecord
    Public JnRecord As pelnodexCalculateStructure.clsCalculateStructure.jnRecord
    Public ItRecord As pelnodexCalculateStructure.clsCalculateStructure.ittRecord
    Public WjtRecord As pelnodexCalculateStructure.clsCalculateStructure.wjtRecord
    Public KBYS As pelnodexCalculateStructure.clsCalculateStructure.kibonRecord

    Public careR As pelnodexCalculateStructure.clsCalculateStructure.careSupplyRecord

    Public UserRecord As pelnodexVarSetup.clsVarSetup.userRecord

    Public GanhoRecord As Methods.GanhoRec

    ''' <summary>
    ''' All Boolean flags here default to False. Code reading them before assignment sees False
    ''' rather than an error.
    ''' </summary>
    Public PGNAME As String
    Public FromEntry As Boolean
    Public JINSU As Boolean
    Public HANBANG As Boolean
    Public Saving As Boolean

    Public OpenFlag As Boolean

    ''' <summary>
    ''' A Date field defaults to Date.MinValue until assigned, so an unset Schedule is
    ''' distinguishable only by comparing against that value.
    ''' </summary>
    Public Schedule As Date

    Public Weibgu As String

    Public CheckCode As String

    Public Yuhyung As String

    '카카오알림톡 보내기용
    Public PJINCHAL As String

    Public Recode As String

    Public SujungJi As String
    Public SETUP111 As String

    Public Ordernumber As String

    Public SETUPGROUPTREE As String

    '전자서명설정
    Public EMRCertTrue As Boolean
    ''' <summary>
    ''' Integer fields start at 0 until assigned.
    ''' </summary>
    Public EMRSIGN As Integer
    Public EMRSignFile As String
    Public EMRSignAuto As String
    Public EMRDocSignAuto As String
    Public EmrJinsuLevel As Integer
    Public JINSUNAME As String

    ''' <summary>
    ''' These counters are Double rather than an integer type, so they default to 0.0. Arithmetic on
    ''' them follows floating-point rules.
    ''' </summary>
    Public MaxJySequence As Double
    Public MaxJiSequence As Double
    Public SCHONGTO As Double

    Public SHAESU As Double
    Public DbName As String

    ''' <summary>
    ''' The table-name strings start as Nothing. Calling a member such as Length on one before
    ''' assignment throws NullReferenceException.
    ''' </summary>
    Public JRTABLE As String
    Public JCTABLE As String
    Public JSTABLE As String
    Public JNTABLE As String
    Public JYTABLE As String
    Public JITABLE As String
    Public KBTABLE As String
    Public DDTABLE As String
    Public SNTABLE As String
    Public CHTABLE As String
    Public LATABLE As String
    Public SYTABLE As String
    Public JITEM As String
    Public SKTABLE As String


    ''' <summary>
    ''' Like clsGoodoc, these Private Object fields are late-bound. Unlike it, code outside the
    ''' class cannot reach them.
    ''' </summary>
    Dim clsCareObject As Object
    Dim clsPatientInfo As Object

    Public LogAuto As Double

    ''' <summary>
    ''' rtfText is a plain Private RichTextBox field, not WithEvents. No Handles clause can attach
    ''' to it, and it is not one of the WithEvents control fields above.
    ''' </summary>
    Dim rtfText As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' ChojaeRe defaults to False like the other Boolean fields.
    ''' </summary>
    Dim ChojaeRe As Boolean
End Class
