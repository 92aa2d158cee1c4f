' Declares seven interfaces that fix the member signatures other classes must supply: attaching a
' NonConfrontController, clearing routines, searches returning SkSearchModel lists, growth charts
' drawn on DevExpress panels, accessors that hand back records and a form, and admission-record
' loading, saving and printing on FarPoint spreads. None of them holds state or logic. Data moves
' only through parameters, return values and ByRef arguments. The imports let these signatures
' name types from those namespaces and classes without qualification.
Imports ComPublic
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports pelnodexVarSetup.clsVarSetup

''' <summary>
''' Implementers expose a string property and accept a controller through SetController. The
''' interface itself fixes no order between SetController, the property and Close.
''' </summary>
Public Interface INonConfront
    Property NonConfront As String
    Sub SetController(controller As NonConfrontController)
    Sub Close()
End Interface

Public Interface IMain
    Sub Clear_IB()
    Sub Clear_Sub()
    Sub Clear_Data()
End Interface

Public Interface IJsSeek
    Function Search(Info As InfoDto) As List(Of SkSearchModel)
    Function GetFromJs(Info As InfoDto) As List(Of SkSearchModel)
End Interface

Public Interface IChildGrowthGraph
    ''' <summary>
    ''' A caller that leaves out the optional arguments passes Sage 0, Eage 0, RangeSelect False and
    ''' TypeGubun "0", so implementations see those values.
    ''' </summary>
    Sub GraphByDev(pnlGraph As DevExpress.XtraEditors.PanelControl, Gubun As String, Chart As String, Optional Sage As Double = 0, Optional Eage As Double = 0, Optional RangeSelect As Boolean = False, Optional TypeGubun As String = "0")
    Sub GraphWeightByHeight(pnlGraph As DevExpress.XtraEditors.PanelControl, Chart As String, Optional Sage As Double = 0, Optional Eage As Double = 0, Optional RangeSelect As Boolean = False, Optional TypeGubun As String = "0")
    Function DataOfGrowth(Gubun As String, Gender As String, Optional Sage As Double = 0, Optional Eage As Double = 0) As Dictionary(Of String, List(Of Double))
    Sub AddSeries(ChartControl As DevExpress.XtraCharts.ChartControl, XList As List(Of String), data As List(Of Double), seriesName As String, seriesColor As Color, seriesType As DevExpress.XtraCharts.ViewType, Gubun As String, Optional MinY As Double = 0, Optional MaxY As Double = 0, Optional PatientBool As Boolean = False, Optional MinRange As Double = 0, Optional MaxRange As Double = 0, Optional Gender As String = "", Optional GrowGubun As String = "")
    Function PatientData(Chart As String, Gubun As String) As Dictionary(Of Integer, List(Of String))
    Function RecordRange(Chart As String, Gubun As String, Optional GraphGubun As String = "0") As String
    Function RecordRangeWeight(Chart As String, Gubun As String) As String
    ''' <summary>
    ''' YList is ByRef, so an implementation can fill it or replace the caller's list outright, in
    ''' addition to the List(Of Double) it returns.
    ''' </summary>
    Function WbHGraph(TypeGubun As String, Chart As String, Pdic As Dictionary(Of Integer, List(Of String)), ByRef YList As List(Of String), RangeSelect As Boolean, Optional Sage As Double = 0, Optional Eage As Double = 0) As List(Of Double)
    Function BMIGraph(TypeGubun As String, Chart As String, Pdic As Dictionary(Of Integer, List(Of String)), ByRef YList As List(Of String), RangeSelect As Boolean, Optional Sage As Double = 0, Optional Eage As Double = 0) As List(Of Double)
    Function MROUND(Number As Double, Multiple As Double) As Double
    Function MROUND1(Number As Double, Multiple As Double) As Double

End Interface

Public Interface INewJinchal
    Function GetMUsrR() As userRecord
    Function GetHanBang() As Boolean
    Function GetJR() As jrRecord
    Function GetFrmSkCodes() As frmSkCodes
End Interface

''' <summary>
''' IRecord has no access modifier, so it is Friend and usable only inside this assembly, unlike the
''' Public interfaces around it.
''' </summary>
Interface IRecord
    Property Mf As frm진료수정이력조회
    Sub ListLoad()
    Sub Print()
End Interface

Public Interface IAdmissionRecord
    ''' <summary>
    ''' Juso and Tel are ByRef, so this Sub returns its results through the caller's variables
    ''' rather than a return value.
    ''' </summary>
    Sub pData(Chart As String, ByRef Juso As String, ByRef Tel As String)
    Sub JinComboSet(Ymd As String, cmbObj As Object, Optional Hanbang As Boolean = False)
    Sub JaeIbHistoryQuery(Ymd As String)
    Sub HistoryLoad(_EMRSsAadModel As EMRSsAadModel, SvHis As FarPoint.Win.Spread.SheetView)
    Function pDataList(_EMRSsAadModel As EMRSsAadModel) As List(Of EMRSsAadModel)
    Function IlsuChk(Ibymd As String, TeYmd As String) As Integer
    Function GetDischargeDate(Teymd As String, _EMRSsAadModel As EMRSsAadModel) As String
    Function TelDisplay(Tel As String) As String
    Function PiboNameSeek(Chart As String) As String
    Function skResult(skCode As String) As String
    Function ysResult(yscode As String) As String
    Function Save(_EMRSsAadModel As EMRSsAadModel) As Boolean
    Function GetSsaadAuto(Ymd As String, Chart As String) As Integer
    Sub AddValues(_EMRSsAadModel As EMRSsAadModel)
    Sub DnTPListLoad(Sv As FarPoint.Win.Spread.SheetView)
    Sub DnTPSave(ID As String, Code As String, Contents As String)
    Function ssaadSeek(Ymd As String, Chart As String, Yuhyung As String) As Boolean
    Sub SsAadDel(Ymd As String, Chart As String)
    Sub PrintSsAaD(sprObj As FarPoint.Win.Spread.FpSpread, _EMRSsAadModel As EMRSsAadModel)
    Sub printNow(sprObj As FarPoint.Win.Spread.FpSpread)
    ''' <summary>
    ''' ibYmd, Teymd and bsCode are ByRef, so the caller receives all three through its own
    ''' variables.
    ''' </summary>
    Sub ibYmdSeek(Chart As String, ByRef ibYmd As String, ByRef Teymd As String, ByRef bsCode As String)
    Function HLogoSeek(Saup As String) As Image

End Interface
