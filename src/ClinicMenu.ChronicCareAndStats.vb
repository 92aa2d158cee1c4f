' Adds menu handlers to ClinicMenu that open chronic-care, referral, statistics, note, consent and
' form screens, mostly by loading an external DLL class by name through DllReflection and making
' late-bound calls on it. Most patient-bound calls pass fields of the shared PatientRecord
' together with CurrentUser, and the chronic-care screen calls stop with a message when no chart
' is selected. Grouped handlers pick their target from the clicked item's Tag or Name, so those
' values must match the cases below. RebuildFormMenu and the MouseEnter handler keep the form and
' certificate drop-downs in step with the current state.
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports pelnodexControls
Imports pelnodexModels
Imports pelnodexModCommon
Imports cspRefInterface


Partial Public Class ClinicMenu
    Inherits MenuStrip

    '#Region "만성질환포괄평가 및 케어플랜"
    Private Sub nhicInterfaceCall(ByVal service_Code As String, ByVal tabFlag As String, Optional ByVal colValue1 As String = "", Optional ByVal colValue2 As String = "", Optional ByVal colValue3 As String = "", Optional ByVal colValue4 As String = "")
        ' The setup value is split on commas and only its second field is read: "N,Y" gives "Y",
        ' and a value with no second field gives "N".
        Dim strUseFlag = Split(modCommon.clientSetupRead("0002", "152"), ",")
        Dim useFlag As String = If(UBound(strUseFlag) >= 1 AndAlso UCase(strUseFlag(1)) = "Y", "Y", "N")

        ' The module is held as Object, so the method call below is bound at run time and a wrong
        ' name or argument count fails only when it runs.
        Dim nhicModule As Object = DllReflection("cspCareSupply.dll", "clsNhicInterface")

        ' The six empty positions skip optional parameters, so tabFlag lands as the thirteenth
        ' argument.
        nhicModule.nhicInterfaceCall(useFlag, service_Code, colValue1, colValue2, colValue3, colValue4, , , , , , , tabFlag)
    End Sub


    ''' <summary>
    ''' Each of these handlers passes only a fixed key string to MediConLoad; the key is the only
    ''' thing that tells the screens apart.
    ''' </summary>
    Private Sub tsmi기타_건강보험공단연계_일차의료만성질환_환자등록_Click(sender As Object, e As EventArgs) Handles tsmi기타_건강보험공단연계_일차의료만성질환_환자등록.Click
        MediConLoad("환자등록")
    End Sub

    Private Sub tsmi기타_건강보험공단연계_일차의료만성질환_의원현황조회_Click(sender As Object, e As EventArgs) Handles tsmi기타_건강보험공단연계_일차의료만성질환_의원현황조회.Click
        MediConLoad("의원현황조회")
    End Sub
    Private Sub tsmi기타_건강보험공단연계_일차의료만성질환_개별환자조회_Click(sender As Object, e As EventArgs) Handles tsmi기타_건강보험공단연계_일차의료만성질환_개별환자조회.Click
        MediConLoad("개별환자조회")
    End Sub
    Private Sub tsmi기타_건강보험공단연계_일차의료만성질환_바우처조회및결과등록_Click(sender As Object, e As EventArgs) Handles tsmi기타_건강보험공단연계_일차의료만성질환_바우처조회및결과등록.Click
        MediConLoad("바우처조회및결과등록")
    End Sub
    Private Sub tsmi기타_건강보험공단연계_일차의료만성질환_바우처청구내역조회_Click(sender As Object, e As EventArgs) Handles tsmi기타_건강보험공단연계_일차의료만성질환_바우처청구내역조회.Click
        MediConLoad("바우처청구내역조회")
    End Sub
    Private Sub tsmi기타_건강보험공단연계_일차의료만성질환_포괄평가케어플랜_Click(sender As Object, e As EventArgs) Handles tsmi기타_건강보험공단연계_일차의료만성질환_포괄평가케어플랜.Click
        MediConLoad("포괄평가케어플랜")
    End Sub
    Private Sub tsmi기타_건강보험공단연계_일차의료만성질환_교육상담_Click(sender As Object, e As EventArgs) Handles tsmi기타_건강보험공단연계_일차의료만성질환_교육상담.Click
        MediConLoad("교육상담")
    End Sub
    Private Sub tsmi기타_건강보험공단연계_일차의료만성질환_소그룹교육_Click(sender As Object, e As EventArgs) Handles tsmi기타_건강보험공단연계_일차의료만성질환_소그룹교육.Click
        MediConLoad("소그룹교육")
    End Sub
    Private Sub tsmi기타_건강보험공단연계_일차의료만성질환_환자모니터링_Click(sender As Object, e As EventArgs) Handles tsmi기타_건강보험공단연계_일차의료만성질환_환자모니터링.Click
        MediConLoad("환자모니터링")
    End Sub
    Private Sub tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스문자상담_Click(sender As Object, e As EventArgs) Handles tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스문자상담.Click
        MediConLoad("비대면서비스문자상담")
    End Sub
    Private Sub tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스전화상담_Click(sender As Object, e As EventArgs) Handles tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스전화상담.Click
        MediConLoad("비대면서비스전화상담")
    End Sub
    Private Sub tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스혈압혈당등록_Click(sender As Object, e As EventArgs) Handles tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스혈압혈당등록.Click
        MediConLoad("비대면서비스혈압혈당등록")
    End Sub
    Private Sub tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스신체활동_Click(sender As Object, e As EventArgs) Handles tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스신체활동.Click
        MediConLoad("비대면서비스신체활동")
    End Sub
    Private Sub tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스영양식생활_Click(sender As Object, e As EventArgs) Handles tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스영양식생활.Click
        MediConLoad("비대면서비스영양식생활")
    End Sub
    Private Sub tsmi기타_건강보험공단연계_일차의료만성질환_중간점검_Click(sender As Object, e As EventArgs) Handles tsmi기타_건강보험공단연계_일차의료만성질환_중간점검.Click
        MediConLoad("중간점검")
    End Sub
    Private Sub tsmi기타_건강보험공단연계_일차의료만성질환_청구내역조회_Click(sender As Object, e As EventArgs) Handles tsmi기타_건강보험공단연계_일차의료만성질환_청구내역조회.Click
        MediConLoad("청구내역조회")
    End Sub

    ''' <summary>
    ''' This item sits outside the chronic-care group but goes through the same MediConLoad path.
    ''' </summary>
    Private Sub tsmi기타_건강보험공단연계_진료지원정보조회_Click(sender As Object, e As EventArgs) Handles tsmi기타_건강보험공단연계_진료지원정보조회.Click
        MediConLoad("진료지원정보조회")
    End Sub


    ''' <summary>
    ''' One handler serves six items and chooses by the sender's Tag, upper-cased so the match
    ''' ignores case; a Tag outside these cases does nothing.
    ''' </summary>
    Private Sub tsmi기타_일차의료만성질환_대상자등록_Click(sender As Object, e As EventArgs) Handles tsmi기타_일차의료만성질환_대상자등록.Click, tsmi기타_일차의료만성질환_포괄평가계획수립.Click, tsmi기타_일차의료만성질환_점검및평가.Click, tsmi기타_일차의료만성질환_환자관리.Click, tsmi기타_일차의료만성질환_교육상담.Click, tsmi기타_일차의료만성질환_모니터링.Click
        Select Case UCase(sender.tag)
            Case "BZ00000048"
                '//대상자등록
                일차의료만성질환대상자등록()
            ' These five tags all share one screen call, which receives the upper-cased tag as its
            ' menu ID.
            Case "BZ00000049", "BZ00000050", "BZ00000051", "BZ00000052", "BZ00000053"
                일차의료만성질환화면호출(UCase(sender.tag))
        End Select
    End Sub

    Private Sub 일차의료만성질환대상자등록()
        ' Trim makes a chart of only spaces count as no patient, so the external call never runs
        ' without a chart.
        If Trim(PatientRecord.Chart) = "" Then
            Msg("환자를 선택후 작업하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Dim nhicModule As Object = DllReflection("cspHiraEFormIntf.dll", "cls일차의료만성질환")

        ' The late-bound call receives the current patient's Saup, Chart, Ymd, Suname and birthDay
        ' plus the logged-in user.
        nhicModule.일차의료만성질환대상자등록(PatientRecord.Saup, PatientRecord.Chart, PatientRecord.Ymd, PatientRecord.Suname, PatientRecord.birthDay, _
                                     CurrentUser)
    End Sub

    Private Sub 일차의료만성질환화면호출(ByVal menuID As String)
        If Trim(PatientRecord.Chart) = "" Then
            Msg("환자를 선택후 작업하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Dim nhicModule As Object = DllReflection("cspHiraEFormIntf.dll", "cls일차의료만성질환")

        ' Unlike registration, this call also passes the menu ID and Jumin.
        nhicModule.일차의료만성질환화면호출(menuID, PatientRecord.Saup, PatientRecord.Chart, PatientRecord.Ymd, PatientRecord.Suname, PatientRecord.birthDay, PatientRecord.Jumin, _
                                     CurrentUser)
    End Sub
    '#End Region


    Private Sub tsmi기타_진료의뢰회송시범사업_송신리스트_Click(sender As Object, e As EventArgs)
        진료의뢰회송시범사업_송신리스트()
    End Sub
    Private Sub 진료의뢰회송시범사업_송신리스트()
        ' Unlike the chronic-care calls, this one checks no chart and passes only Saup and the
        ' user.
        Dim nhicModule As Object = DllReflection("cspHiraEFormIntf.dll", "cls진료의뢰회송시범사업")

        nhicModule.송신리스트(PatientRecord.Saup, CurrentUser)
    End Sub

    Private Sub tsmi통계_청구상병별통계_Click(sender As Object, e As EventArgs) Handles _
                                                                tsmi통계_청구상병별통계.Click,
                                                                tsmi통계_청구행위별통계.Click,
                                                                tsmi통계_청구과목별통계.Click,
                                                                tsmi통계_상병별통계.Click,
                                                                tsmi통계_약수가통계.Click,
                                                                tsmi통계_특정약품소모대장.Click,
                                                                tsmi통계_지역별통계.Click,
                                                                tsmi통계_연령별통계.Click,
                                                                tsmi통계_진료비현황.Click,
                                                                tsmi통계_외래진료현황.Click,
                                                                tsmi통계_시설기호별통계.Click,
                                                                tsmi통계_정신현황조사표.Click,
                                                                tsmi통계_수납현황.Click,
                                                                tsmi통계_미수금현황.Click,
                                                                tsmi통계_수납집계.Click,
                                                                tsmi통계_일일진료실적보고서.Click
        ' The statistics key is the text between the first and second underscore of the item name,
        ' so "tsmi통계_수납현황" gives "수납현황"; a name without an underscore throws here.
        Dim strName As String = Split(sender.Name, "_")(1)
        clsStat.FormLoad(CurrentUser, strName, Hanbang)
    End Sub


    Private Sub tsmi쪽지_Click(sender As Object, e As EventArgs) Handles tsmi쪽지.Click
        Dim t = DllReflection("cspBojo.dll", "clsBojo")
        ' Opens the message window for the logged-in user's ID through a class loaded at run time.
        t.clickmessageShow(True, CurrentUser.ID)
    End Sub

    Private Sub tsmi동의서_Click(sender As Object, e As EventArgs) Handles tsmi동의서.Click
        ' Sends the user ID and the current chart without checking first that a patient is
        ' selected.
        ctmsTabletCall.Show(CurrentUser.ID, PatientRecord.Chart)
    End Sub

    Private Sub TsmiTnote_Click(sender As Object, e As EventArgs)
        ' Schedule is formatted as yyyyMMdd, so the note form receives a date such as 20240105
        ' together with the chart and the kind "진료".
        modCommon.Ref.CspTClick.ShowTnoteForm(New CreateTnoteFormArgs() With {.ParentForm = main, .Chart = PatientRecord.Chart, .Ymd = Schedule.ToString("yyyyMMdd"), .Kind = "진료"})
    End Sub

    Private Sub RebuildFormMenu()
        ' Clearing first keeps items from earlier patients from piling up, because the list below
        ' is rebuilt from the current patient state each time.
        tsmi서식.DropDownItems.Clear()

        tsmi서식.DropDownItems.AddRange(EmrFormContextMenuStrip1.GetToolStripItemList(CurrentUser, PatientRecord.Saup, PatientRecord.Chart, PatientRecord.Ymd, PatientRecord.Weibgu, PatientRecord.Yuhyung, PatientRecord.Jinchal, EMRSignAuto).ToArray())
    End Sub

    Private Async Sub ToolStripMenuItem1_MouseEnter(sender As Object, e As EventArgs)
        Dim menuItem As ToolStripMenuItem = CType(sender, ToolStripMenuItem)

        Dim bTest As Boolean = menuItem Is tsmi제증명
        ' The drop-down is forced open only while the certificate manager reports one as already
        ' open, so hovering keeps the menu open while the user moves between items.
        If _certificateControlManager.IsDropDownOpened AndAlso menuItem IsNot Nothing Then
            If bTest Then
                ' Only the certificate item re-marks the manager as open, so its state stays set
                ' when focus returns to it.
                _certificateControlManager.SetDropDownOpened(True)
            End If

            menuItem.ShowDropDown()
            ' The await resumes on the UI thread after queued UI work has run, and the second
            ' ShowDropDown reopens the menu if that work closed it.
            Await Task.Delay(1)
            menuItem.ShowDropDown()
        End If
    End Sub
End Class
