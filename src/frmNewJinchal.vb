' Declares the fields of a designer-attributed partial form that inherits an Office-style form and
' implements four interfaces. Controls, helpers and sub-form references are held as fields. Those
' marked WithEvents can have their events bound through Handles clauses, and the rest must be
' wired with AddHandler or used directly. Next to them sit records, table-name strings, counters
' and flags kept as form-wide state. Only Gan and PGNAME get initializers, so every other object
' or string field starts as Nothing and every numeric or Boolean field starts at zero or False.
Imports pelnodexVarSetup.clsVarSetup
Imports ComPublic.Variables
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports pelnodexModComSpread.Methods

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmNewJinchal
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements INewJinchal
    Implements ComPublic.IPublicMainJin
    Implements ComPublic.IPublicMain
    Implements ComPublic.IPublicNewJinchal

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' lblSave is Public, unlike the Friend and Private controls below, so code outside the form's
    ''' assembly can reach it.
    ''' </summary>
    Public WithEvents lblSave As DevComponents.DotNetBar.LabelX
    Private WithEvents uOpHistory As pelnodexControls.userProgressNoteOnlyHistory
    Friend WithEvents bBtn당일원내약퇴원약출력미리보기 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn당일원내약주사출력 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn당일원내약주사출력미리보기 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn중증도판정도구 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents btnTop_공통서식 As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents popTop공통서식 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents bBtn당직일지작성리스트 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents bBtn서식메인 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents chkPatientIndex As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents btnTop환자안전사고보고 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents pnl_TsProgressNote As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents stabi_정신치료내역 As DevComponents.DotNetBar.TabItem
    Friend WithEvents btnChildGrowthGraph As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnTop출생신고 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn청구사전점검 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents chkDiff As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents tClickCaller As pelnodexControls.TClickCaller
    Friend WithEvents btnForum로그인 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TabPl_TProgressNote As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents stabi_투석실경과기록 As DevComponents.DotNetBar.TabItem

    '변     수
    Public prop As JinchalProp   '속성
    ''' <summary>
    ''' Dim inside a class declares a Private field, so jMod, tts, tabFixing, smNet and FormLoadChk
    ''' are visible only within this form.
    ''' </summary>
    Dim jMod As JinModule
    Dim tts As JinModule.TTSLib
    Dim tabFixing As pelnodexModCommon.TabFixing
    ''' <summary>
    ''' Because tabMoving and inputController are WithEvents, Handles-bound handlers follow whatever
    ''' instance the field holds. Assigning a new instance detaches the old one automatically, and
    ''' while the field is Nothing no events arrive.
    ''' </summary>
    Dim WithEvents tabMoving As pelnodexModCommon.TabMoving
    Dim WithEvents inputController As InputController

    ' 파지피 터치 관련
    Dim smNet As pelnodexModCommon.SungMinNetworks

    ''' <summary>
    ''' These fields are typed As Object, so member calls on them are resolved by late binding at
    ''' run time. That compiles only with Option Strict Off, and a wrong member name fails only when
    ''' the call executes.
    ''' </summary>
    Public clsGoodoc As Object
    Public clsDdocdoc As Object

    ''' <summary>
    ''' Each sub-form reference stays Nothing until it is assigned, so it must be checked before
    ''' use. frmCodeBR and frmCodeMC share one type, as do frmDoctorRecord and frmElapsedRecord, so
    ''' each pair can hold two independent instances.
    ''' </summary>
    Public frmJd_ib As ComPublic.frmJdIb
    Public frmHistory As ComPublic.frmHistorys
    Public frmCodeBR As ComPublic.frmCodeSearch
    Public frmCodeSK As ComPublic.CodeSearch.UserSkCodeSearch
    Public frmCodeMC As ComPublic.frmCodeSearch
    Public frmYscode As ComPublic.frmYscodes
    Public frmCalendar As ComPublic.frmCalendar
    Public frmSymptom As ComPublic.frmSymptom
    Public frmFood As ComPublic.frmFoods
    Public frmSkcodes As ComPublic.frmSkCodes
    Public frmNurseRecord As ComPublic.frmNurseRecords2
    Public frmVital As ComPublic.frmVital
    Public frmTreatment As ComPublic.frmTreatment
    Public frmTPR As ComPublic.frmTPR
    Public frmIOSheet As ComPublic.frmIOSheet
    Public frmDoctorRecord As ComPublic.frmDoctorRecords
    Public frmElapsedRecord As ComPublic.frmDoctorRecords
    Public frmInsulinData As ComPublic.frmInsulinData
    Public frmPsyList As ComPublic.frmPsyList
    Public frmTsProgressNote As ComPublic.frmTsProg
    Public frmPTresult As ComPublic.frmPTresult
    Public frmsprSunap As ComPublic.frmsprSunap
    Public frmJinryoImage As ComPublic.frmJinryoImage
    Public frmChamgo As ComPublic.frmConsultation '폼추가
    Public durClient As HiraDur.IHIRAClient
    Public durPres As HiraDur.IHIRAPrescription
    Public durRltSet As HiraDur.IHIRAResultSet

    Public JR As pelnodexCalculateStructure.clsCalculateStructure.jrRecord
    ''' <summary>
    ''' Jy, Js and JC are arrays declared without bounds, so they are Nothing until sized with ReDim
    ''' or assigned. Reading Length or an element before that throws NullReferenceException.
    ''' </summary>
    Public Jy() As pelnodexCalculateStructure.clsCalculateStructure.jyRecord
    Public Js() As pelnodexCalculateStructure.clsCalculateStructure.jsRecord
    Public JC() As pelnodexCalculateStructure.clsCalculateStructure.jcRecord
    Public JN As pelnodexCalculateStructure.clsCalculateStructure.jnRecord

    ''' <summary>
    ''' Gan is the only field created with New, so it already holds an instance when the form is
    ''' constructed.
    ''' </summary>
    Public Gan As New Methods.GanhoRec
    Public PGNAME As String = ""
    Public JINSU As Boolean
    Public HANBANG As Boolean
    Public Saving As Boolean
    Public OpenFlag As Boolean
    Public Schedule As Date
    Public Weibgu As String
    Public Chk As String
    Public Yuhyung As String
    Public PJINCHAL As String
    Public Recode As String
    Public SUJUNGJI As String '수정하기로 들어 왔는지를 체크한다.
    Public SETUP111 As String '약제과 오더넘버
    Public Ordernumber As String '약제과 오더넘버
    Public SETUPGROUPTREE As String
    Public EMRCertTrue As Boolean
    Public EMRSIGN As Integer
    Public EMRSignFile As String
    Public EMRSignAuto As String
    Public EMRDocSignAuto As String
    Public EMRJINSU As Integer
    Public JINSUNAME As String
    ''' <summary>
    ''' These Double counters start at 0 until assigned.
    ''' </summary>
    Public MAXJYSEQ As Double
    Public MAXJISEQ As Double
    Public SCHONGTO As Double
    Public SHAESU As Double
    ''' <summary>
    ''' The table-name fields start as Nothing. In VB, concatenating Nothing with &amp; yields empty
    ''' text, so text built from an unset name contains no table name at all rather than raising an
    ''' error.
    ''' </summary>
    Public DbName As String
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
    ''' FormLoadChk starts False, as every Boolean field here does.
    ''' </summary>
    Dim FormLoadChk As Boolean
    Public LogAuto As Double

    Private tipInfo As ToolTip
End Class
