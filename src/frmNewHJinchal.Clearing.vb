' Resets and reloads the form for a patient lookup. JnSeek clears the header area and sub-forms,
' splits a combined code into a chart number and a two-character suffix, and passes them to JrSet
' for the scheduled day. Clearing has three layers: Clear_IB resets header controls, counters, the
' window title and the room combo; Clear_Sub resets tab selections and then each hosted sub-form;
' Clear_Data replaces the in-memory records and arrays. Clear_All runs the three in that order.
' The record-clear routines set each field they list to an empty string or zero.
Imports System.Windows.Forms
Imports ComPubToolKit
Imports ComPubToolKit.User
Imports pelnodexCalculateStructure
Imports cspControls
Imports pelnodexModCommon

Partial Public Class frmNewHJinchal
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Declared WithEvents so Handles clauses elsewhere in the class can bind to it; Clear_IB
    ''' empties its text on every reset.
    ''' </summary>
    Public WithEvents txt_tdbTime As DevExpress.XtraEditors.TextEdit



    ''' <summary>
    ''' Declared WithEvents so event handlers in the partial class can attach to it through Handles
    ''' clauses.
    ''' </summary>
    Private WithEvents tabMoving As pelnodexModCommon.TabMoving

#Region "[진찰]"
    ''' <summary>
    ''' Loads a patient from a combined code: characters 1-8 are the chart number and 9-10 the
    ''' disease part. For example, "1234567801" gives ChartNo "12345678" and Disease "01". Mid
    ''' returns a shorter or empty string when the code is shorter, so no exception is raised here.
    ''' </summary>
    Public Sub JnSeek(ByVal Code As String, Optional ByVal Jinchal As String = "")

        ' Clearing runs first so that nothing from the previous patient survives into the JrSet
        ' load below.
        Clear_IB()
        Clear_Sub()

        Dim ChartNo As String = Mid(Code, 1, 8)
        Dim Disease As String = Mid(Code, 9, 2)
        ' The scheduled date is formatted as yyyyMMdd, for example 20240305, which is the string
        ' form JrSet and Clear_IB use for the day.
        Dim myymd As String = Format(Schedule, "yyyyMMdd")

        '자동접수 - 부득이하게 dll에서 조회 후 진찰 심사처리(심사가 자동으로 결정에 행 조작시 문제있음
        If PJINCHAL <> "" Then
            ' A non-empty PJINCHAL always overrides the Jinchal argument, including a value the
            ' caller passed explicitly.
            Jinchal = PJINCHAL
        End If

        ' The chart box is filled before JrSet runs, so code called during the load can already
        ' read the chart number from the screen.
        txt_Chart.Text = ChartNo
        JrSet(ChartNo, Disease, Jinchal, myymd)
        ' After loading, focus moves to the "진료내역" sheet of the prescription sub-form.
        Call frmPrescription.LastFocus(frmPrescription.sprCb.Sheets("진료내역"), True)

    End Sub
#End Region

#Region "지우기 or 결과Setting"
    ''' <summary>
    ''' The order is screen controls, then tabs and sub-forms, then in-memory records, so the UI is
    ''' empty before the data behind it is replaced.
    ''' </summary>
    Private Sub Clear_All()
        Call Clear_IB()
        Call Clear_Sub()
        Call Clear_Data()
    End Sub

    ''' <summary>
    ''' Replaces the main and note records with new instances and initializes them, and resets the
    ''' work, treatment and care records in place. It also sets the chart, symptom and exam arrays
    ''' back to a single element at index 0, so callers can expect them to be empty but never
    ''' Nothing.
    ''' </summary>
    Public Sub Clear_Data()

        _mainRecord = New clsCalculateStructure.jrRecord
        _mainRecord.Initialize()
        _noteRecord = New clsCalculateStructure.jnRecord
        _noteRecord.Initialize()
        ReDim _chartRecords(0)
        ReDim _symptomRecords(0)
        ReDim _exRecords(0)
        _workRecord.Initialize()
        _treatmentRecord.Initialize()
        careR.Initialize()
        _ganhoData = New Methods.GanhoRec

    End Sub
    ''' <summary>
    ''' Resets the header part of the screen for a new patient. It reads client setup values, zeroes
    ''' the sequence counters and totals, blanks text boxes and check boxes, rebuilds the window
    ''' title, and repopulates the room combo for the scheduled day.
    ''' </summary>
    Public Sub Clear_IB()

        modCommon.clientSetupRead("0002", "126")
        modCommon.clientSetupRead("0002", "110")
        ' Only the value read for key "84" is stored, in SETUP111.
        SETUP111 = modCommon.clientSetupRead("0002", "84")

        ' The sequence maxima restart at 0, so numbering for the next patient's rows starts over.
        _maxExamSequence = 0
        _maxSequence = 0
        SCHONGTO = 0
        SHAESU = 0

        txt_Chart.Text = ""
        txt_Suname.Text = ""         '성명
        txt_Suname.BackColor = Color.White

        txt_Diagnosis.Text = ""      '상병명
        txt_FirstCC.Text = ""        '주증상 첫화면
        txt_Jungsang.Text = ""       '주증상
        txt_Operation.Text = ""      '수술정보
        txt_Opymd.Text = ""          '수술일자
        txt_Pod.Text = ""            'POD
        txt_SmartCheck.Text = ""
        txt_Special.Text = ""        '특이사항
        txt_Special.Tag = Nothing
        txt_tdbTime.Text = ""
        txt_WardMemo.Text = ""       '병동메모

        txt_Yewe.Text = ""           '예외환자
        txt_SexAge.Text = ""         '성별/나이

        com_Gongsang.SelectedIndex = -1   '서식  
        com_Consult.SelectedIndex = -1

        ' Index 0 is selected only when the combo has items; setting it on an empty combo would
        ' throw.
        If com_InOut.Items.Count > 0 Then com_InOut.SelectedIndex = 0   '내원경로     

        Call ChojaeSetting()    '초재진구분 설정

        chk_Duty.Checked = False        '당번
        chk_Gongdong.Checked = False    '공동
        chk_NotIbwon.Checked = False    '미입원
        chk_Pregnant.Checked = False    '임부
        chk_Request.Checked = False     '요청
        chk_Restrict.Checked = False    '제한
        chk_SjHuhyu.Checked = False     '재진휴유
        chk_Stat.Checked = False        '응급
        chkdiff.Checked = False         '미분납진료 확인하기

        ' chkdiff is shown only when Weibgu, after trimming, equals "2"; any other value hides it.
        ' Its checked state was already cleared above.
        If Trim(Weibgu) = "2" Then
            chkdiff.Visible = True
        Else
            chkdiff.Visible = False     '내특정일 경우만 사용
        End If

        chk_Request.Checked = False
        chk_Request.Visible = False

        ' The manual voice-call button appears only when the setting allows manual calls and the
        ' TTS object reports it is in use.
        btnTop_호출.Visible = setting.Prop수동음성호출 AndAlso tts.Use

        txt_Ibymd.Text = ""          '최종입원일
        txt_HD.Text = ""
        txt_Byungsil.Text = ""
        txt_Kwamyung.Text = ""       '최종과명
        ' Removes all tooltips attached by tipInfo, so hints from the previous patient do not
        ' remain on the controls.
        tipInfo.RemoveAll()

        '타이틀
        If PGNAME = "한방처방등록" Then  '처방등록용 처방예제 출력하기
            Text = "한방처방등록[" & _currentUser.ID & "] "
        ElseIf JINSU = False Then
            Text = "한방수납등록[" & _currentUser.ID & "] "
        Else
            Text = "한방진료실[" & _currentUser.ID & "] "
        End If

        Dim myymd As String = Format(Schedule, "yyyyMMdd")

        '전원처리 된것 추가
        If Trim(Weibgu) = "2" And JINSU = True And Trim(UCase(WSREC.Setup86)) = "Y" Then
            ' This runs before SetJinchal below, so it reads the combo's selected value as it
            ' stood before the combo is set again for PJINCHAL and the day.
            jinryoIngUpdate(com_Jinchal.SelectedValue, myymd, "0", "", "", clsGoodoc, False)
        End If
        jMod.Combo.SetJinchal(com_Jinchal, PJINCHAL, myymd)

        UserPatientBunryu1.Clear()
    End Sub
#End Region

    ''' <summary>
    ''' On load, OpenFlag is reset and the name box is switched to the Hangul IME, so typing a name
    ''' starts in Korean input.
    ''' </summary>
    Private Sub frmEMRJinchal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        OpenFlag = False
        txt_Suname.ImeMode = Windows.Forms.ImeMode.Hangul
    End Sub

#Region "진찰실 경고창 이동"
    Public Sub Clear_Sub()

        '처방내역 초기화
        sTab_과거력.SelectedTabIndex = 0

        ' When tab fixing is on, the main tab returns to the fixed index instead of the first tab.
        stab_Main.SelectedTabIndex = If(tabFixing.isTabFixing, tabFixing.fixingTabIndex, 0)
        ' The symptom tab opens on the user-configured default tab, not always on the first one.
        tab_주요증상.SelectedTabIndex = setting.Prop주요증상기본탭설정
        tab_특이.SelectedTabIndex = 0

        Call Clear_Sub_UC()

    End Sub
#End Region

#Region "사용자 컨트롤 클리어"

    ''' <summary>
    ''' frmChamgo is created with the screen, so the mCancel call always has its sub-form.
    ''' </summary>
    Private Sub Clear_Sub_UC()
        ' Each hosted sub-form clears its own state. The order-batch sub-form clears its batch
        ' orders through batchOrderClear, not through mCancel.
        frmCalendar.calClear()
        frmPrescription.mCancel()
        frmSkcodes.mCancel()
        frmHistory.mCancel()
        frmsprSunap.mCancel()
        frmDoctorRecord.mCancel()
        frmElapsedRecord.mCancel()
        frmChamgo.mCancel()
        frmHsubOrder.batchOrderClear()
    End Sub
#End Region

    ''' <summary>
    ''' The record is taken ByRef, so the assignments reach the caller's variable even when jrRecord
    ''' is a value type. Numeric fields become 0, and text fields, including the Etc, Jr and jrEtc
    ''' groups, become empty strings.
    ''' </summary>
    Public Sub jrRecordClear(ByRef ojrR As clsCalculateStructure.jrRecord)
        ojrR.Auto = 0
        ojrR.Saup = ""
        ojrR.Weibgu = ""
        ojrR.Chart = ""
        ojrR.Yuhyung = ""
        ojrR.Jinchal = ""
        ojrR.Dd = ""
        ojrR.Ymd = ""
        ojrR.Chojae = ""
        ojrR.Yewe = ""
        ojrR.Time = ""
        ojrR.Jy = ""
        ojrR.Gongje = ""
        ojrR.Gongsang = ""
        ojrR.Toyak = 0
        ojrR.Chong = 0
        ojrR.Bon = 0
        ojrR.Chung = 0
        ojrR.Bigub = 0
        ojrR.Gyobu = 0
        ojrR.Chongto = 0
        ojrR.Gigan = 0
        ojrR.Cherbang = ""
        ojrR.ChkTime = ""
        ojrR.Username = ""

        ojrR.Suname = ""
        ojrR.Jumin = ""
        ojrR.Sex = ""
        ojrR.Age = 0
        ojrR.Gaewol = ""
        ojrR.SaupKiho = ""
        ojrR.Jungno = ""
        ojrR.Piboname = ""
        ojrR.Jongbl = ""
        ojrR.Kwamok = ""
        ojrR.SisulKiho = ""

        ojrR.sjHuhyu = ""
        ojrR.sjGubun = ""
        ojrR.Stat = ""
        ojrR.Simsa = ""
        ojrR.Gongdong = ""

        ojrR.Caltext = ""
        ojrR.DC = ""
        ojrR.Vcode = ""

        ojrR.Np = ""
        ojrR.disNumber = ""
        ojrR.teChongto = 0

        ojrR.inDate = ""
        ojrR.docDate = ""
        ojrR.upDate = ""
        ojrR.dcDate = ""
        ojrR.docUser = ""
        ojrR.upUser = ""
        ojrR.dcUser = ""

        ojrR.docSign = ""
        ojrR.inSign = ""
        ojrR.upSign = ""
        ojrR.dcSign = ""

        ojrR.inCert = ""
        ojrR.docCert = ""
        ojrR.upCert = ""
        ojrR.dcCert = ""

        ojrR.signFile = ""

        ojrR.Etc1 = ""
        ojrR.Etc2 = ""
        ojrR.Etc3 = ""
        ojrR.Etc4 = ""
        ojrR.Etc5 = ""
        ojrR.Etc6 = ""
        ojrR.Etc7 = ""
        ojrR.Etc8 = ""
        ojrR.Etc9 = ""
        ojrR.Etc10 = ""
        ojrR.Etc11 = ""
        ojrR.Etc12 = ""
        ojrR.Etc13 = ""
        ojrR.Etc14 = ""
        ojrR.Etc15 = ""
        ojrR.Etc16 = ""
        ojrR.Etc17 = ""
        ojrR.Etc18 = ""
        ojrR.Etc19 = ""
        ojrR.Etc20 = ""

        ojrR.Jr1 = ""
        ojrR.Jr2 = ""
        ojrR.Jr3 = ""
        ojrR.Jr4 = ""
        ojrR.Jr5 = ""
        ojrR.Jr6 = ""
        ojrR.Jr7 = ""
        ojrR.Jr8 = ""
        ojrR.Jr9 = ""
        ojrR.Jr10 = ""
        ojrR.Jr11 = ""
        ojrR.Jr12 = ""
        ojrR.Jr13 = ""
        ojrR.Jr14 = ""
        ojrR.Jr15 = ""
        ojrR.Jr16 = ""
        ojrR.Jr17 = ""
        ojrR.Jr18 = ""
        ojrR.Jr19 = ""
        ojrR.Jr20 = ""

        ojrR.encType = ""
        ojrR.birthDay = ""

        '한방 이후 sps21에 사용자 정보
        ojrR.skCode = ""
        ojrR.skKwamok = ""
        ojrR.bohunGubun = ""

        ojrR.jrEtc1 = ""
        ojrR.jrEtc2 = ""
        ojrR.jrEtc3 = ""
        ojrR.jrEtc4 = ""
        ojrR.jrEtc5 = ""
        ojrR.jrEtc6 = ""
        ojrR.jrEtc7 = ""
        ojrR.jrEtc8 = ""
        ojrR.jrEtc9 = ""
        ojrR.jrEtc10 = ""


    End Sub

    ''' <summary>
    ''' Sets each listed jyRecord field to 0 or an empty string. These include the current values,
    ''' their p- and o-prefixed counterparts, the audit fields, and the Etc, Jy and jyEtc groups.
    ''' </summary>
    Public Sub jyRecordClear(ByVal ojyR As clsCalculateStructure.jyRecord)
        ojyR.Auto = 0
        ojyR.oAuto = 0
        ojyR.jrAuto = 0
        ojyR.Saup = ""
        ojyR.Weibgu = ""
        ojyR.Chart = ""
        ojyR.Yuhyung = ""
        ojyR.Jinchal = ""
        ojyR.Dd = ""
        ojyR.Ymd = ""
        ojyR.Dup = 0
        ojyR.mcAuto = 0
        ojyR.ysCode = ""
        ojyR.Myung = ""
        ojyR.Gu = ""
        ojyR.Wecode = ""
        ojyR.Danga = 0
        ojyR.Jumsu = 0
        ojyR.Ilto = 0
        ojyR.Haesu = 0
        ojyR.Chongto = 0
        ojyR.Htoyak = 0
        ojyR.Yongbup = ""
        ojyR.Simya = ""
        ojyR.Changeymd = ""
        ojyR.Extendcode = ""
        ojyR.Gyobu = 0
        ojyR.Kumak = 0
        ojyR.hCode = ""
        ojyR.mCode = ""
        ojyR.Yakgu = ""
        ojyR.Sutakgu = ""
        ojyR.Yoyangno = ""
        ojyR.Gumsaymd = ""
        ojyR.Gasan = ""
        ojyR.Yewe = ""

        ojyR.dCode = ""
        ojyR.Amp = ""
        ojyR.yCode = ""
        ojyR.Tejang = 0

        ojyR.ghChk = ""
        ojyR.smChk = ""
        ojyR.naiChk = ""
        ojyR.xrayChk = ""
        ojyR.maChk = ""
        ojyR.ycodeChk = ""
        ojyR.noinChk = ""
        ojyR.gsChk = ""
        ojyR.weChk = ""

        ojyR.AddPct = 0
        ojyR.MinusPct = 0
        ojyR.Send = ""
        ojyR.bCode = ""
        ojyR.jCode = ""
        ojyR.Dur = ""
        ojyR.Age = ""
        ojyR.AgeDanwi = ""
        ojyR.Sungbun = ""
        ojyR.NotLDRG = ""
        ojyR.Bigup = ""
        ojyR.Bohoon = ""
        ojyR.NotJumsu = ""
        ojyR.spCode = ""
        ojyR.Giwang = ""
        ojyR.dpGubun = ""
        ojyR.dpCode = ""
        ojyR.SutakKiho = ""
        ojyR.Chamgo = ""
        ojyR.BaseIlto = 0
        ojyR.Bs = ""
        ojyR.rIlto = 0
        ojyR.mIlto = 0
        ojyR.lIlto = 0
        ojyR.dIlto = 0
        ojyR.bIlto = 0
        ojyR.ybChasu = ""
        ojyR.mcCode = ""
        ojyR.OldJy = 0
        ojyR.OldJyAuto = 0

        ojyR.Jy1 = ""
        ojyR.Jy2 = ""
        ojyR.Jy3 = ""
        ojyR.Jy4 = ""
        ojyR.Jy5 = ""
        ojyR.Jy6 = ""
        ojyR.Jy7 = ""
        ojyR.Jy8 = ""
        ojyR.Jy9 = ""
        ojyR.Jy10 = ""
        ojyR.Username = ""
        ojyR.Gonghyu = ""
        ojyR.Stat = ""

        ojyR.pGu = ""
        ojyR.pWecode = ""
        ojyR.pIlto = 0
        ojyR.pHaesu = 0
        ojyR.pChongto = 0
        ojyR.pYongbup = ""
        ojyR.pSimya = ""
        ojyR.pGonghyu = ""
        ojyR.pStat = ""
        ojyR.pGsChk = ""
        ojyR.pExtendcode = ""
        ojyR.pChamgo = ""
        ojyR.pGiwang = ""
        ojyR.pdpGubun = ""
        ojyR.pdpCode = ""
        ojyR.pSend = ""

        ojyR.oGu = ""
        ojyR.oWecode = ""
        ojyR.oIlto = 0
        ojyR.oHaesu = 0
        ojyR.oChongto = 0
        ojyR.oYongbup = ""
        ojyR.oSimya = ""
        ojyR.oGonghyu = ""
        ojyR.oStat = ""
        ojyR.oGsChk = ""
        ojyR.oExtendcode = ""
        ojyR.oChamgo = ""
        ojyR.oGiwang = ""
        ojyR.odpGubun = ""
        ojyR.odpCode = ""
        ojyR.oSend = ""
        ojyR.Changed = ""
        ojyR.DC = ""
        ojyR.OrderDay = ""
        ojyR.OrderChongto = 0

        ojyR.TewonYak = ""
        ojyR.docDate = ""
        ojyR.dcDate = ""
        ojyR.puDate = ""
        ojyR.actDate = ""
        ojyR.docUser = ""
        ojyR.upUser = ""
        ojyR.dcUser = ""
        ojyR.puUser = ""
        ojyR.actUser = ""

        ojyR.inSign = ""
        ojyR.docSign = ""
        ojyR.upSign = ""
        ojyR.dcSign = ""
        ' puSign and actSign are set to 0, while the other sign fields here are set to an empty
        ' string.
        ojyR.puSign = 0
        ojyR.actSign = 0

        ojyR.inCert = ""
        ojyR.docCert = ""
        ojyR.upCert = ""
        ojyR.dcCert = ""
        ojyR.puCert = ""
        ojyR.actCert = ""

        ojyR.Etc1 = ""
        ojyR.Etc2 = ""
        ojyR.Etc3 = ""
        ojyR.Etc4 = ""
        ojyR.Etc5 = ""
        ojyR.Etc6 = ""
        ojyR.Etc7 = ""
        ojyR.Etc8 = ""
        ojyR.Etc9 = ""
        ojyR.Etc10 = ""
        ojyR.Etc11 = ""
        ojyR.Etc12 = ""
        ojyR.Etc13 = ""
        ojyR.Etc14 = ""
        ojyR.Etc15 = ""

        ojyR.Jy11 = ""
        ojyR.Jy12 = ""
        ojyR.Jy13 = ""
        ojyR.Jy14 = ""
        ojyR.Jy15 = ""
        ojyR.Jy16 = ""
        ojyR.Jy17 = ""
        ojyR.Jy18 = ""
        ojyR.Jy19 = ""
        ojyR.Jy20 = ""
        ojyR.Jy21 = ""
        ojyR.Jy22 = ""
        ojyR.Jy23 = ""
        ojyR.Jy24 = ""
        ojyR.Jy25 = ""
        ojyR.Jy26 = ""
        ojyR.Jy27 = ""
        ojyR.Jy28 = ""
        ojyR.Jy29 = ""
        ojyR.Jy30 = ""
        ojyR.Jy31 = ""
        ojyR.Jy32 = ""
        ojyR.Jy33 = ""
        ojyR.Jy34 = ""
        ojyR.Jy35 = ""
        ojyR.Jy36 = ""
        ojyR.Jy37 = ""
        ojyR.Jy38 = ""
        ojyR.Jy39 = ""
        ojyR.Jy40 = ""

        ojyR.durType = ""
        ojyR.durReason = ""

        ojyR.inJinchal = ""
        ojyR.docKind = ""
        ojyR.docMeonheo = ""
        ojyR.dcReason = ""

        ojyR.hyMediCheck = ""       '수동여부판단
        ojyR.erUse = ""             '응급입력구분 20210917 추가

        ojyR.accoutCheck = ""       '20220711 추가 회음부산도촬영

        ojyR.orderNumber = ""       '처방전 순번
        ojyR.durNumber = ""         '병용금기 처방전번호

        ojyR.jyEtc1 = ""
        ojyR.jyEtc2 = ""
        ojyR.jyEtc3 = ""
        ojyR.jyEtc4 = ""
        ojyR.jyEtc5 = ""
        ojyR.jyEtc6 = ""
        ojyR.jyEtc7 = ""
        ojyR.jyEtc8 = ""
        ojyR.jyEtc9 = ""
        ojyR.jyEtc10 = ""

    End Sub

    ''' <summary>
    ''' Clears only the identity, insurance and the Jn1 to Jn5 fields of the jnRecord; it has no
    ''' numeric fields to reset.
    ''' </summary>
    Public Sub jnRecordClear(ByVal ojnR As clsCalculateStructure.jnRecord)
        ojnR.Saup = ""
        ojnR.Weibgu = ""
        ojnR.Chart = ""
        ojnR.Yuhyung = ""
        ojnR.Jinchal = ""

        ojnR.SaupKiho = ""
        ojnR.Suname = ""
        ojnR.Jumin = ""
        ojnR.Jungno = ""
        ojnR.Piboname = ""
        ojnR.Jongbl = ""

        ojnR.Gongje = ""
        ojnR.Gongsang = ""
        ojnR.Username = ""

        ojnR.Jn1 = ""
        ojnR.Jn2 = ""
        ojnR.Jn3 = ""
        ojnR.Jn4 = ""
        ojnR.Jn5 = ""

    End Sub

    ''' <summary>
    ''' Resets the same field list as InsulinRecordClear, with Auto, Dup, Ilto, Haesu, Chongto and
    ''' the sign fields set to 0 and the rest set to empty strings. The member Usernmae is used as
    ''' it is spelled.
    ''' </summary>
    Public Sub prnRecordClear(ByVal oprnR As prnRecord)
        oprnR.Auto = 0
        oprnR.Saup = ""
        oprnR.Chart = ""
        oprnR.Ibymd = ""
        oprnR.Ymd = ""
        oprnR.Eymd = ""
        oprnR.Gubun = ""
        oprnR.Dup = 0
        oprnR.ysCode = ""
        oprnR.ysMyung = ""
        oprnR.Ilto = 0
        oprnR.Haesu = 0
        oprnR.Chongto = 0
        oprnR.Yongbup = ""
        oprnR.Chamgo = ""
        oprnR.hCode = ""
        oprnR.mCode = ""
        oprnR.Usernmae = ""
        oprnR.DC = ""
        oprnR.inDate = ""
        oprnR.Update = ""
        oprnR.dcDate = ""
        oprnR.upUser = ""
        oprnR.dcUser = ""
        oprnR.inSign = 0
        oprnR.upSign = 0
        oprnR.dcSign = 0
        oprnR.inCert = ""
        oprnR.upCert = ""
        oprnR.dcCert = ""
        oprnR.Etc1 = ""
        oprnR.Etc2 = ""
        oprnR.Etc3 = ""
        oprnR.Etc4 = ""
        oprnR.Etc5 = ""
    End Sub

    ''' <summary>
    ''' Its field list matches prnRecordClear exactly, so a field added to one record type needs a
    ''' matching line in both routines if they are to stay alike.
    ''' </summary>
    Public Sub InsulinRecordClear(ByVal oInsulR As InsulinRecord)
        oInsulR.Auto = 0
        oInsulR.Saup = ""
        oInsulR.Chart = ""
        oInsulR.Ibymd = ""
        oInsulR.Ymd = ""
        oInsulR.Eymd = ""
        oInsulR.Gubun = ""
        oInsulR.Dup = 0
        oInsulR.ysCode = ""
        oInsulR.ysMyung = ""
        oInsulR.Ilto = 0
        oInsulR.Haesu = 0
        oInsulR.Chongto = 0
        oInsulR.Yongbup = ""
        oInsulR.Chamgo = ""
        oInsulR.hCode = ""
        oInsulR.mCode = ""
        oInsulR.Usernmae = ""
        oInsulR.DC = ""
        oInsulR.inDate = ""
        oInsulR.Update = ""
        oInsulR.dcDate = ""
        oInsulR.upUser = ""
        oInsulR.dcUser = ""
        oInsulR.inSign = 0
        oInsulR.upSign = 0
        oInsulR.dcSign = 0
        oInsulR.inCert = ""
        oInsulR.upCert = ""
        oInsulR.dcCert = ""
        oInsulR.Etc1 = ""
        oInsulR.Etc2 = ""
        oInsulR.Etc3 = ""
        oInsulR.Etc4 = ""
        oInsulR.Etc5 = ""
    End Sub
End Class
