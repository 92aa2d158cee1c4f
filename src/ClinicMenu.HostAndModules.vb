Imports pelnodexCalculateStructure.clsCalculateStructure
Imports pelnodexVarSetup.clsVarSetup
Imports pelnodexModCommon.modCommon

' The menu's host entry and the values it reads from the host screen (frmNewJinchal, frmNewHJinchal, frmEMRJinchal).
Partial Public Class ClinicMenu
    Inherits MenuStrip

    ''' <summary>
    ''' Call this before any menu item is used. PatientRecord, CurrentUser and the other properties
    ''' read from main. tsmi제증명_Click and the other handlers use _certificateControlManager, which
    ''' is created here. Only the MouseEnter handler of tsmi제증명 checks it for Nothing with ?. first.
    ''' </summary>
    Public Sub onLoad(main As Object)
        Me.main = main
        _certificateControlManager = New CertificateControlManager
        ' Each lambda reads Me.main when it is invoked, not when it is created, so it calls
        ' whatever host was stored last.
        Clear_IB = Sub() Me.main.Clear_IB()
        Clear_Sub = Sub() Me.main.Clear_Sub()
        Clear_Data = Sub() Me.main.Clear_Data()
        ' GetMethod with only a name finds public methods only. If the host has no public
        ' PatientMedicineGuide, the delegate stays Nothing and the inpatient medication item falls
        ' back to tsmiModule_Click.
        If main.GetType().GetMethod("PatientMedicineGuide") IsNot Nothing Then patientMedicineGuide = Sub() Me.main.PatientMedicineGuide()
        ' These two Subs have no Handles clause, so this is their only wiring. Calling onLoad a
        ' second time would attach them again, and one click would then run them twice.
        AddHandler tsmiTnote.Click, AddressOf TsmiTnote_Click
        AddHandler tsmi기타_진료의뢰회송시범사업_송신리스트.Click, AddressOf tsmi기타_진료의뢰회송시범사업_송신리스트_Click
        ' OfType skips top-level entries that are not ToolStripMenuItem, so those get neither
        ' handler.
        For Each topItem In Items.OfType(Of ToolStripMenuItem)()
            AddHandler topItem.MouseEnter, AddressOf ToolStripMenuItem1_MouseEnter
            ' Opening any other top-level drop-down stops the certificate control and hides it.
            ' The certificate item is left out so that opening its own drop-down does not close
            ' it.
            If topItem IsNot tsmi제증명 Then AddHandler topItem.DropDownOpened, Sub() _certificateControlManager.StopTickAndHide()
        Next
        ' Leaving the menu restarts the manager's tick. Entering another item's drop-down stops it
        ' again through the handler above.
        AddHandler MenuDeactivate, Sub() _certificateControlManager.StartTick()
    End Sub

    ' The host names these differently: JR/mUsrR/Js (frmNewJinchal), JrRecord/UserRecord/JsRecords (frmEMRJinchal),
    ' _mainRecord/_currentUser/_symptomRecords (frmNewHJinchal, where HANBANG and EMRSignAuto are private).
    Private Function HostValue(ParamArray names() As String) As Object
        ' Names are tried in the order given, so a host that exposes more than one of them gives
        ' the value of the first match. The lookup runs on every property read and nothing is
        ' cached here.
        Return pelnodexModCommon.modCommon.HostValue(main, names)
    End Function

    Private ReadOnly Property PatientRecord As jrRecord
        Get
            ' The Object from HostValue is converted to jrRecord on return, so each read reflects
            ' the host's current patient.
            Return HostValue(HostJrNames)
        End Get
    End Property
    Private ReadOnly Property CurrentUser As userRecord
        Get
            Return HostValue("mUsrR", "UserRecord", "_currentUser")
        End Get
    End Property
    Private ReadOnly Property JS As jsRecord()
        Get
            Return HostValue("Js", "JsRecords", "_symptomRecords")
        End Get
    End Property
    Private ReadOnly Property Schedule As Date
        Get
            Return HostValue("Schedule")
        End Get
    End Property
    Private ReadOnly Property Hanbang As Boolean
        Get
            ' An Object that is Nothing converts to False here, so a host without HANBANG reads as
            ' not herbal.
            Return HostValue("HANBANG")
        End Get
    End Property
    Private ReadOnly Property EMRSignAuto As String
        Get
            ' If(x, "") turns a missing value into "", so RebuildFormMenu never receives Nothing
            ' for the auto-sign flag.
            Return If(HostValue("EMRSignAuto"), "")
        End Get
    End Property

    ' The NHIS chronic-care screens: the 비대면서비스 items are tabs of one screen.
    Private Sub MediConLoad(screenName As String)
        ' The prefix is six characters long, so Substring(6) leaves the tab name. For example,
        ' "비대면서비스문자상담" goes out as service "비대면서비스" with tab "문자상담". Other screen names are sent
        ' whole, with an empty tab. Changing the prefix means changing the 6 as well.
        If screenName.StartsWith("비대면서비스") Then
            nhicInterfaceCall("비대면서비스", screenName.Substring(6), PatientRecord.Chart)
        Else
            nhicInterfaceCall(screenName, "", PatientRecord.Chart)
        End If
    End Sub

    Private Sub tsmi서식_Click(sender As Object, e As EventArgs) Handles tsmi서식.Click
        ' The items are rebuilt on each click so they match the patient selected now. The
        ' drop-down is then opened explicitly over the new items.
        RebuildFormMenu()
        tsmi서식.ShowDropDown()
    End Sub

    Private Sub tsmi제증명_Click(sender As Object, e As EventArgs) Handles tsmi제증명.Click
        ' The opened state is set before the list loads, the same state
        ' ToolStripMenuItem1_MouseEnter records for this item while a drop-down is open.
        _certificateControlManager.SetDropDownOpened(True)
        _certificateControlManager.LoadCertificateList(main, PatientRecord, CurrentUser, JS)
    End Sub

    Private Sub tsmi제증명_MouseEnter(sender As Object, e As EventArgs) Handles tsmi제증명.MouseEnter
        ' The ?. covers a MouseEnter that fires before onLoad has created the manager. In that
        ' case nothing loads.
        _certificateControlManager?.LoadByMouseEnter(main, PatientRecord, CurrentUser, JS)
    End Sub

    Private Sub tsmi정신과_격리강박리스트_Click(sender As Object, e As EventArgs) Handles tsmi정신과_격리강박리스트.Click
        ' The call is late-bound on the object DllReflection returns, so a wrong member name shows
        ' up only when the item is clicked.
        DllReflection("pelnodexPsyTheraphy.dll", "clsPsyTheraphy").AllConfClick(0)
    End Sub

    ' The inpatient medication guide of the host screen (frmEMRJinchal), else the product's module of that name.
    Private Sub tsmi기타_입원환자복약지도정보_Click(sender As Object, e As EventArgs) Handles tsmi기타_입원환자복약지도정보.Click
        ' On a host without the method, the item opens through the module list by its Text, like
        ' the items below.
        If patientMedicineGuide IsNot Nothing Then patientMedicineGuide.Invoke() Else tsmiModule_Click(sender, e)
    End Sub

    ' The other items open screens of the product's other modules.
    ' 인적사항조회: the patient's identity card, as the screen's own chart label opens it (lblTop2_차트, lab_Chart on frmEMRJinchal).
    Private Sub tsmi접수_인적사항조회_Click(sender As Object, e As EventArgs) Handles tsmi접수_인적사항조회.Click
        ' Non-public methods are searched too, because the host's label handlers need not be
        ' public.
        Const flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public
        ' lblTop2_차트_Click is tried first and lab_Chart_Click second. If the host has neither,
        ' opener is Nothing and the click does nothing.
        Dim opener = If(main.GetType().GetMethod("lblTop2_차트_Click", flags), main.GetType().GetMethod("lab_Chart_Click", flags))
        ' The handler receives this menu item as sender, not the label it normally serves.
        opener?.Invoke(main, {sender, e})
    End Sub

    Private Sub tsmiModule_Click(sender As Object, e As EventArgs) Handles _
            tsmi기초_공휴일등록.Click,
            tsmi기초_약수가등록.Click,
            tsmi기초_상병등록.Click,
            tsmi기초_묶음등록.Click,
            tsmi기초_사업장기호등록.Click,
            tsmi기초_우편번호등록.Click,
            tsmi기초_기타코드등록.Click,
            tsmi기초_분류코드등록.Click,
            tsmi기초_EDI코드등록.Click,
            tsmi기초_DRG코드등록.Click,
            tsmi기초_의뢰기관등록.Click,
            tsmi기초_병원관련등록.Click,
            tsmi기초_증상등록.Click,
            tsmi기초_식이기초등록.Click,
            tsmi기초_의사등록.Click,
            tsmi기초_병실등록.Click,
            tsmi기타업무_위탁검사접수.Click,
            tsmi기타업무_위탁검사결과조회.Click,
            tsmi기타업무_처방일괄입력.Click,
            tsmi기타업무_버발오더일괄확인.Click,
            tsmi기타업무_장기요양점검표일괄확인.Click,
            tsmi기타업무_오더일자별리스트.Click,
            tsmi기타업무_오더월별리스트.Click,
            tsmi기타업무_병실현황판.Click,
            tsmi기타업무_일자별물리치료스케줄.Click,
            tsmi기타업무_환자별물리치료스케줄현황.Click,
            tsmi기타업무_특정처방조회.Click,
            tsmi기타업무_환자체크리스트.Click,
            tsmi기타업무_의료급여진료확인리스트.Click,
            tsmi기타업무_방사선판독점검리스트.Click,
            tsmi기타업무_현금영수증승인리스트.Click,
            tsmi기타업무_발병일자리스트.Click,
            tsmi기타업무_DUR사유리스트.Click,
            tsmi기타업무_DUR조제점검.Click,
            tsmi기타업무_전동전실리스트.Click,
            tsmi기타업무_전과리스트.Click,
            tsmi기타업무_특정기호환자리스트.Click,
            tsmi기타업무_환자별특정기호체크리스트.Click,
            tsmi기타업무_명세서참고사항일괄입력.Click,
            tsmi기타업무_Kardex.Click,
            tsmi기타업무_추나요법관리시스템.Click,
            tsmi기타업무_첩약관리시스템_첩약내역조회.Click,
            tsmi기타업무_첩약관리시스템_첩약내역등록.Click,
            tsmi기타업무_첩약관리시스템_첩약관리시스템.Click,
            tsmi기타업무_첩약관리시스템_첩약동의서.Click,
            tsmi기타업무_첩약관리시스템_첩약동의리스트.Click,
            tsmi기타업무_마약류투약내역조회약품리스트.Click,
            tsmi접수_접수.Click,
            tsmi접수_입퇴원조회.Click,
            tsmi접수_접수대기출력.Click,
            tsmi접수_가족조회.Click,
            tsmi접수_예약대기자.Click,
            tsmi접수_환자분류리스트.Click,
            tsmi지원_병동등록.Click,
            tsmi지원_입퇴원등록.Click,
            tsmi지원_장기요양점검표.Click,
            tsmi지원_DRG점검표.Click,
            tsmi지원_예약.Click,
            tsmi지원_물리치료스케줄현황.Click,
            tsmi지원_물리치료스케줄데이터체크.Click,
            tsmi지원_약국.Click,
            tsmi지원_주사실.Click,
            tsmi지원_검사실.Click,
            tsmi지원_물리치료실.Click,
            tsmi지원_방사선실.Click,
            tsmi지원_방사선판독실.Click,
            tsmi지원_수술실.Click,
            tsmi지원_투석실.Click,
            tsmi지원_탕제실.Click,
            tsmi지원_한방물리치료실.Click,
            tsmi지원_한방검사실.Click,
            tsmi지원_침구실.Click,
            tsmi지원_영양실.Click,
            tsmi지원_검안실.Click,
            tsmi지원_AIVIS연동.Click,
            tsmi지원_AIVIS안구이미지.Click,
            tsmi지원_지원실결과리스트.Click,
            tsmi지원_지원실별집계.Click,
            tsmi정신과_집단정신치료역동상호작용적.Click,
            tsmi정신과_집단정신치료지지표현적.Click,
            tsmi정신과_작업및오락요법기록지.Click,
            tsmi정신과_집단정신치료정신치료극.Click,
            tsmi정신과_인지행동치료_집단.Click,
            tsmi정신과_정신의학적재활요법.Click,
            tsmi정신과_개인정신치료I.Click,
            tsmi정신과_개인정신치료II.Click,
            tsmi정신과_개인정신치료III.Click,
            tsmi정신과_개인정신치료IV.Click,
            tsmi정신과_개인정신치료V.Click,
            tsmi정신과_개인정신치료기록일괄확인.Click,
            tsmi정신과_정신치료일괄서명.Click,
            tsmi정신과_정신치료기록조회.Click,
            tsmi정신과_정신치료통계.Click,
            tsmi정신과_응급치료.Click,
            tsmi기타_이미지.Click,
            tsmi기타_지시오더.Click,
            tsmi기타_지시오더리스트.Click,
            tsmi기타_지시오더일괄종료.Click,
            tsmi기타_DRG분류별상병수술조회.Click,
            tsmi기타_Transfer요청리스트.Click,
            tsmi기타_일자별환자기록지.Click,
            tsmi기타_외출외박리스트.Click,
            tsmi기타_치매검사결과리스트.Click,
            tsmi기타_특정질병환자정보조회DUR.Click,
            tsmi기타_환자특정정보기초등록.Click,
            tsmi기타_감염병관리시스템.Click,
            tsmi기타_진료정보교류사업_송수신리스트.Click,
            tsmi기타_진료정보교류사업_동의서작성.Click,
            tsmi기타_진료정보교류사업_철회서작성.Click,
            tsmi기타_진료정보교류사업_진료의뢰서작성.Click,
            tsmi기타_진료정보교류사업_진료회송서작성.Click,
            tsmi기타_진료정보교류사업_진료회신서작성.Click,
            tsmi기타_진료정보교류사업_진료기록요약지작성.Click
        ' The screen is chosen by the item's displayed Text, not by its Name. Changing a caption
        ' therefore changes which module screen it asks for.
        DllReflection("cspModules.dll", "clsModules").Show(sender.Text, CurrentUser, PatientRecord.Chart)
    End Sub

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then
            ' The ?. covers a menu disposed without onLoad ever having run. Managed parts are
            ' released only when disposing is True.
            _certificateControlManager?.Dispose()
            components?.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
