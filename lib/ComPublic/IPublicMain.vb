' Stands in for the in-house library ComPublic: the contracts the consultation screens implement for the
' sub-forms they host (the sub-forms hold the screen as Public_Main), and the small types beside them.
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports pelnodexModCommon.modCommon

Namespace ComPublic
    Public Interface IPublicMain
        ''' <summary>
        ''' frmCalendar calls a member of this name late-bound on its Public_Main with True when the
        ''' user switches between outpatient and inpatient.
        ''' </summary>
        Sub Main_Display(Optional JdIbLoad As Boolean = True)
        Sub ChojaeSetting()
        ''' <summary>
        ''' preCheckMessage is ByRef, so an implementation can hand text back through the caller's
        ''' variable.
        ''' </summary>
        Sub Read_JinryoGaesan(Optional SdCheck As Boolean = False, Optional preCheckStart As Boolean = False, Optional ByRef preCheckMessage As String = "")
        Function jinryoRead(Saup As String, Weibgu As String, Chart As String, Ibymd As String, Yuhyung As String, Jinchal As String, Ymd As String,
                            Optional Chojae As String = "", Optional Gongsang As String = "", Optional jTime As String = "", Optional Yewe As String = "", Optional Chymd As String = "",
                            Optional nDuty As String = "", Optional examIndex As String = "", Optional ykAuto As Double = 0, Optional jdER As String = "", Optional bohunGubun As String = "00",
                            Optional itauto As Double = 0, Optional chauto As Double = 0, Optional seekTrue As Boolean = False) As String
        Function SaveRtn(SaveGubun As Integer, Optional EMRCertTrue As Boolean = False) As Boolean
    End Interface

    ''' <summary>
    ''' Inherits IPublicMain, so a screen implementing this must also supply every IPublicMain
    ''' member.
    ''' </summary>
    Public Interface IPublicMainJin
        Inherits IPublicMain
        Sub Read_IB(jdR As JdIbRecord)
        ''' <summary>
        ''' frmCalendar calls a member of this name after it has set the host's Schedule to the
        ''' picked day, and only once a chart has been marked.
        ''' </summary>
        Sub Read_CalDB()
        Function DoctorRecord_WrittingCheck(Optional Gubun As String = "") As Boolean
        Sub RollPrintObject(Roll() As RollJy)
        Sub RollPrintDirect(Roll() As RollJy, pMethod As String)
        Sub InsertMessageSending(wJr As jrRecord, bsCode As String, ysCode As String, ysMyung As String, bCode As String, Optional minusTrue As Boolean = False, Optional Symd As String = "", Optional Eymd As String = "")
        Sub UpdateMessageSending(wJr As jrRecord, bsCode As String, ysCode As String, ysMyung As String, bCode As String, Optional minusTrue As Boolean = False, Optional Symd As String = "", Optional Eymd As String = "")
        Function medDuplicate(wJr As jrRecord, tJy() As jyRecord, Ymd As String) As Boolean
        ''' <summary>
        ''' Read-write, unlike buBCode below, which implementers expose for reading only.
        ''' </summary>
        Property ChkPulvState As Boolean
        ReadOnly Property buBCode As String
        Function CherbangIlsu(sGyobu As Integer) As Integer
    End Interface

    ''' <summary>
    ''' Stands apart from IPublicMain, so a screen can offer mDelete without the rest of the screen
    ''' contract.
    ''' </summary>
    Public Interface IPublicNewJinchal
        Function mDelete(Saup As String, Weibgu As String, Chart As String, Suname As String, Yuhyung As String, Jinchal As String, Ymd As String,
                         Optional NotGsChk As Boolean = False, Optional signFile As String = "", Optional bohunGubun As String = "00") As Boolean
    End Interface

    ' A delegate for the screens' show/hide-while-loading actions.
    Public Delegate Sub BoolAction(Of T)(value As T)

    ' The chart head the screens keep beside the visit.
    Public Structure ctRecord
        ''' <summary>
        ''' Both fields are declared in one statement. A new ctRecord holds Nothing in each, not an
        ''' empty string, so compare with &amp; "" before testing for "".
        ''' </summary>
        Public Saup, Chart As String
    End Structure
End Namespace
