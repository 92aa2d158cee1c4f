' Declares the designer-managed fields of a partial form class that derives from a DotNetBar
' office form and implements three interfaces, holding menu items, controls, record structures,
' user data and helper objects as form state.
Imports ComPublic

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmNewHJinchal
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements INewJinchal, IPublicMain, IPublicMainJin

    ''' <summary>
    ''' No initializer is given here, so this stays Nothing until it is assigned.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents bBtn첩약조제탕전등록 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn첩약약재구입등록 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents chkdiff As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents tClickCaller As pelnodexControls.TClickCaller
    Friend WithEvents TabPl_TProgressNote As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents stabi_투석실경과기록 As DevComponents.DotNetBar.TabItem

    ''' <summary>
    ''' Being ReadOnly, it can only be set in an initializer or in a constructor of this class.
    ''' </summary>
    Private ReadOnly jMod As JinModule
    Private tts As JinModule.TTSLib
    Private tabFixing As pelnodexModCommon.TabFixing
    Private isMinimized As Boolean
    ''' <summary>
    ''' Typed as Object, so its members are reached only through late binding or a cast.
    ''' </summary>
    Public clsGoodoc As Object

    Private tipInfo As ToolTip

    Public _mainRecord As pelnodexCalculateStructure.clsCalculateStructure.jrRecord
    ''' <summary>
    ''' These arrays start as Nothing rather than empty, so check for Nothing before reading Length.
    ''' </summary>
    Public _exRecords() As pelnodexCalculateStructure.clsCalculateStructure.jyRecord
    Public _symptomRecords() As pelnodexCalculateStructure.clsCalculateStructure.jsRecord
    Public _chartRecords() As pelnodexCalculateStructure.clsCalculateStructure.jcRecord
    Public _noteRecord As pelnodexCalculateStructure.clsCalculateStructure.jnRecord
    Public _treatmentRecord As pelnodexCalculateStructure.clsCalculateStructure.ittRecord
    Public _workRecord As pelnodexCalculateStructure.clsCalculateStructure.wjtRecord
    Public KBYS As pelnodexCalculateStructure.clsCalculateStructure.kibonRecord 'Kbys 변수
    Public careR As pelnodexCalculateStructure.clsCalculateStructure.careSupplyRecord
    Public _currentUser As pelnodexVarSetup.clsVarSetup.userRecord
    Public _chartInfo As ctRecord

    Public _ghCalculations() As GhCal
    Public _ganhoData As Methods.GanhoRec
    ''' <summary>
    ''' DateTime is a value type, so this defaults to DateTime.MinValue.
    ''' </summary>
    Public Schedule As DateTime

    Public clsCareObject As Object
    Public LogAuto As Double
End Class
