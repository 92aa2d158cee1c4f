' Loads a patient's treatment encounter into the form (JinryoRead) and saves it back (SaveRtn,
' which hands off to JinryoSave). JinryoRead resolves the room, checks the patient status and
' chart usage, and loads settings and the special-note box. It then either reads the existing
' records from monthly tables or, for a new record, puts automatic codes into the prescription
' grid. SaveRtn reuses the _mainRecord, _treatmentRecord and _workRecord fields that JinryoRead
' filled, plus the note Tag it set. It guards against re-entry with the shared Saving flag, which
' each exit path after the guard clears.
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports ComPublic
Imports ComPublic.Models
Imports pelnodexModels
Imports System.Security.Cryptography
Imports pelnodexControls
Imports pelnodexControls.uComControls
Imports ComPublic.Prescription
Imports pelnodexModels.Extensions.PropertyExtensions
Imports Dapper
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports pelnodexCalculateStructure
Imports ComPublic.Chart
Imports pelnodexCalculateStructure.Smdb
Imports ComPublic.Prescription.Models
Partial Public Class frmNewHJinchal
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements INewJinchal
    Implements IPublicMain, IPublicMainJin
#Region "변수선언부분"

#End Region


    ''' <summary>
    ''' Returns "" when the load succeeds. Otherwise it returns a blocking message: a status message
    ''' for non-"06" users, or a message from the saup/kwamok, chart-usage or Message4Check check.
    ''' When the load finishes, a non-blocking status message may also be returned.
    ''' </summary>
    Public Function JinryoRead(ByVal Saup As String, ByVal Weibgu As String, ByVal Chart As String, ByVal Ibymd As String, ByVal Yuhyung As String, ByVal Jinchal As String, ByVal Ymd As String,
                               Optional ByVal Chojae As String = "", Optional ByVal Gongsang As String = "", Optional ByVal jTime As String = "", Optional ByVal Yewe As String = "", Optional ByVal Chymd As String = "",
                               Optional ByVal nDuty As String = "", Optional ByVal examIndex As String = "", Optional ByVal ykAuto As Double = 0, Optional ByVal jdER As String = "", Optional ByVal bohunGubun As String = "00",
                               Optional ByVal itauto As Double = 0, Optional ByVal chauto As Double = 0, Optional ByVal seekTrue As Boolean = False) As String Implements IPublicMain.jinryoRead
        Dim dbHisTable As String = DDTABLESeek(Chart, True)
        TableCreate(myCon, "hhistory", WSREC.DBDir, dbHisTable)
        If Trim(PGNAME) = "한방진료실" Or (Trim(Weibgu) = "1" And Trim(_treatmentRecord.Jaboyn) < "1") Then seekTrue = True
        ' Inpatient loads (Weibgu "1") fill _treatmentRecord and _workRecord through ItRead before
        ' the later checks and auto-code steps read them.
        If Trim(Weibgu) = "1" Then ItRead(_treatmentRecord, _workRecord, itauto, chauto, Ibymd, Chart, Yuhyung, Ymd, True)
100:    If Trim(Saup) = "" And Trim(Jinchal) = "" Then JinchalCheck3(com_Jinchal.SelectedValue, Ymd, Saup, "", "0")

200:    If Jinchal = "" Then
            ' The room table name is JRTABLE followed by the first six characters of Ymd, the
            ' year-month part of a yyyyMMdd string. The same monthly suffix is used for the KB, JN
            ' and JC tables below.
            Jinchal = GetJinchal(JRTABLE & Mid(Ymd, 1, 6), _treatmentRecord, _workRecord.Jinchal, Jinchal, com_Jinchal.SelectedValue, Chart, Weibgu,
            Yuhyung, Ymd, DbName & Saup, HANBANG)
        End If
202:    Dim PStatusRay As String = PStatusData.GetCheckMsg(_currentUser, Saup, Chart, Weibgu, Ymd, _treatmentRecord.Ibymd)
        ' For an "N" status, users whose Bu is not "06" are stopped here. For Bu "06", "N" and "U"
        ' are both rewritten to a "P" prefix, and loading continues. Other users with "U" see the
        ' text from the third character on, which skips the prefix and one separator. The message
        ' is still returned at the end.
        Select Case Strings.Left(PStatusRay, 1)?.Trim
            Case "N"
                If _currentUser.Bu <> "06" Then Return PStatusRay
                PStatusRay = "P" + Mid(PStatusRay, 2)
            Case "U"
                If _currentUser.Bu = "06" Then
                    PStatusRay = "P" + Mid(PStatusRay, 2)
                Else
                    Msg(Mid(PStatusRay, 3), MessageBoxButtons.OK, 1, "")
                End If
        End Select

310:    Dim chkMsg As String
        Dim Kwamok As String = Nothing
        ' Any non-empty message from the saup/kwamok check aborts the load before chart usage is
        ' checked.
        chkMsg = SaupKwamokCheck(Saup, Kwamok, Jinchal, Ymd, com_Jinchal.SelectedValue)
        If chkMsg <> "" Then Return chkMsg
        ' An empty Yuhyung argument falls back to the insurance type stored on the work record.
        If Yuhyung = "" Then Yuhyung = Trim(_workRecord.Yuhyung)
800:    chkMsg = ChartUsingCheck(Saup, Chart, _workRecord.Suname,
                                Weibgu, Yuhyung, Jinchal, Ymd, _currentUser.ID)
        If chkMsg <> "" Then Return chkMsg

810:    jinryoTableCheck(FromEntry, Saup, Ymd, True, Chart)

820:    KBYS = KibonRead(Saup, Ymd, Yuhyung, True)

830:    txt_Special.Text = Trim(_workRecord.Chamgo)
        ' The Tag keeps the log value read at load time. SaveRtn passes it with the current text
        ' to CheckChamgoChanged to decide whether the note changed.
        txt_Special.Tag = clsWj.GetData_Log(Chart, "wj_logauto".Split(","c)).logAuto
850:    If _workRecord.Rtf <> "" Then txt_Special.Rtf = _workRecord.Rtf
        ' When stored RTF exists, it replaces the plain Chamgo text set above.
        Methods.RtfCheck(txt_Special, _workRecord.Chamgo)

900:    chkMsg = Message4Check(careR, _workRecord, Yuhyung, Weibgu, Ymd, Saup, Chart, Jinchal)

1000:   If UCase(Strings.Left(chkMsg, 1)) = "N" Then Return chkMsg

1010:   Dim dbKbTable As String = KBTABLE & Mid(Ymd, 1, 6)

1020:   Dim ddd As String = Nothing
        Dim DayTime As String = Nothing

        Dim nGunmu As String = Nothing
1030:   If JRStructRead(_mainRecord, _noteRecord, _workRecord, _treatmentRecord, JRTABLE, DbName, Saup, Weibgu, Chart, Yuhyung, Jinchal, Ymd, bohunGubun,
                        Kwamok, Chojae, jTime, Gongsang, Yewe, nDuty, ykAuto, _currentUser.ID, examIndex,
                        "", txt_tdbTime.Text, DayTime, ddd, nGunmu, True) Then
            ' JRStructRead returning True means an existing record was found, so its notes and
            ' chart records are loaded from the monthly JN and JC tables.
            JnStructRead(_noteRecord, _mainRecord, _workRecord, DbName, JNTABLE & Mid(Ymd, 1, 6))
1035:       JcStructRead(_chartRecords, _mainRecord, DbName, JCTABLE & Mid(Ymd, 1, 6), frmChamgo, frmPrescription, Nothing, txt_Jungsang, False)

        Else '신규저장
1045:       Dim SprEdit As Action(Of Object, Object, Object) =
                Sub(ysCode, row, orderChk)
                    ' Every auto-insert below calls this with row -1 and orderChk "N".
                    frmPrescription.SprInput(New SprInputDto With {.ysCode = ysCode, .row = row, .orderChk = orderChk})
                End Sub
1050:       If Trim(_mainRecord.Weibgu) = "1" And Trim(_treatmentRecord.Jaboyn) < "1" Then
1060:           If Trim(_treatmentRecord.Sikdae) <> "" And Not (UCase(WSREC.Setup202) = "Y" And Trim(Ymd) >= Trim(WSREC.Setup203)) Then
                    SprEdit(_treatmentRecord.Sikdae, -1, "N")
                End If
1070:           If Trim(_treatmentRecord.It7) <> "" And Not (UCase(WSREC.Setup202) = "Y" And Trim(Ymd) >= Trim(WSREC.Setup203)) Then
                    SprEdit(_treatmentRecord.It7, -1, "N")
                End If
1080:           If Trim(ddd) > "0" And Trim(nGunmu) <> "" Then
                    ' Only one of these codes is inserted. nGunmu is used when ddd is above "0",
                    ' or when DayTime is a single character from "3" to "6". Otherwise Chamoney is
                    ' used, if set. DayTime "4" gives "4" > "2" and "4" < "7", so nGunmu is
                    ' inserted.
                    SprEdit(nGunmu, -1, "N")
                ElseIf Trim(DayTime) > "2" And Trim(DayTime) < "7" And Trim(nGunmu) <> "" Then
                    SprEdit(nGunmu, -1, "N")
                ElseIf Trim(_treatmentRecord.Chamoney) <> "" Then
                    SprEdit(_treatmentRecord.Chamoney, -1, "N")
                End If
1090:           frmPrescription.LeaveRow(_mainRecord, True, False)
            End If
        End If
1999:   If PStatusRay <> "" Then
            ' Reaching here means no blocking check fired, so any remaining "P" or "U" status text
            ' is handed back to the caller.
            Return PStatusRay
        Else
            Return ""
        End If
    End Function


    Public Function SaveRtn(ByVal SaveGubun As Integer, Optional ByVal EMRCertTrue As Boolean = False) As Boolean Implements IPublicMain.SaveRtn
        Dim WereToIbwon As Boolean
        ' Unlike in JinryoRead, dbHisTable here holds the schedule date as yyyyMMdd. It is passed
        ' as the date argument to SkExists, GetCheckMsg, SetJr2 and Show_Sunap.
        Dim dbHisTable As String = Format(Schedule, "yyyyMMdd")
        ' ibGubun is "1" (inpatient) when the calendar's inpatient option is checked, otherwise
        ' "2".
        Dim ibGubun As String = IIf(frmCalendar.opt_Ib.Checked, "1", "2")
        ' A second call while a save is running returns False without touching the flag that the
        ' first call owns.
        If Not Saving Then Saving = True Else Return False


11000:  If Trim(_currentUser.aInsert) <> "1" Then
            Msg(_currentUser.Name & "님은 `입력`권한이 없습니다.!!" + vbCrLf + vbCrLf + "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            GoTo ErrorExit
        End If
11050:  If Trim(ibGubun) = "1" And SaveGubun = 3 Then
            Msg("입원인경우 '입원으로저장'을 사용할수없습니다.!!!", MessageBoxButtons.OK, 1, "")
            GoTo ErrorExit
        End If
11100:  If Trim(txt_Chart.Text) = "" Then
            Msg("차트번호를 확인하세요.!!!", MessageBoxButtons.OK, 1, "")
            txt_Chart.Focus()
            GoTo ErrorExit
        End If
11200:  If Trim(com_Yuhyung.Text) = "" Then
            Msg("보험유형을 확인하세요.!!!", MessageBoxButtons.OK, 1, "")
            com_Yuhyung.Focus()
            GoTo ErrorExit
        End If
11300:  If Trim(com_Jinchal.Text) = "" Then
            Msg("한방진료실을 확인하세요.!!!", MessageBoxButtons.OK, 1, "")
            com_Jinchal.Focus()
            GoTo ErrorExit
        End If
11400:  _mainRecord.Chojae = com_Chojae.SelectedValue
        ' Chojae must be a single character "1" to "9" or "A" to "E". An empty value and anything
        ' else both stop the save with the same message.
        If Trim(_mainRecord.Chojae) = "" Then
            Msg("초재진을 확인하세요.!!" + vbCrLf + "저장되지 않았습니다.!", MessageBoxButtons.OK, 1, "")
            com_Chojae.Focus()
            GoTo ErrorExit
        ElseIf Not ((Trim(_mainRecord.Chojae) >= "1" And Trim(_mainRecord.Chojae) <= "9") Or Trim(_mainRecord.Chojae) = "A" Or Trim(_mainRecord.Chojae) = "B" Or
                    Trim(_mainRecord.Chojae) = "C" Or Trim(_mainRecord.Chojae) = "D" Or Trim(_mainRecord.Chojae) = "E") Then
            Msg("초재진을 확인하세요.!!" + vbCrLf + "저장되지 않았습니다.!", MessageBoxButtons.OK, 1, "")
            com_Chojae.Focus()
            GoTo ErrorExit
        End If

        Dim WjChamgoIndex = clsWj.CheckChamgoChanged(_mainRecord.Chart, Val(txt_Special.Tag), txt_Special.Text)
        ' Only results 1 and 2 let the save continue. The accepted index is passed on to
        ' JinryoSave.
        If Not (WjChamgoIndex = 1 Or WjChamgoIndex = 2) Then
            Saving = False
            Return False
        End If

11476:  If Trim(SaveGubun) = "3" Then
            ' Save mode 3 always records Chojae "1" and flags WereToIbwon. Mode 3 is rejected
            ' earlier for inpatients. It is downgraded to mode 1 unless the 이전입원으로저장 setting is
            ' on.
            _mainRecord.Chojae = "1"
            WereToIbwon = True
            If Not BaseListR.진료실.이전입원으로저장 Then
                SaveGubun = 1
            End If
        End If

        '임종실


11495:  If UCase(WKSREC(_mainRecord.Saup).kSetup4) = "Y" AndAlso _treatmentRecord.lastRoom = "1" AndAlso Trim(_mainRecord.Chojae) <> "E" AndAlso
            Msg("입퇴원등록시 임종실로 구분되어 있는 환자입니다. 입원구분을 확인하세요!!" + vbCrLf +
                  "임종실구분을 하지 않은 상태로 저장하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then GoTo ErrorExit

11500:  Dim Jinchal As String = com_Jinchal.SelectedValue
        ' The save stops if the diagnosis check fails, or if the first symptom code may not be
        ' used as the main diagnosis.
        If Not frmSkcodes.SkExists(dbHisTable, _mainRecord.Yuhyung, ibGubun, _symptomRecords) OrElse clsSk.주상병사용불가([get](_symptomRecords, 1).skCode) Then GoTo ErrorExit

11550:  Dim chkMsg As String = PStatusData.GetCheckMsg(_currentUser, _mainRecord.Saup, _mainRecord.Chart, ibGubun, dbHisTable, _treatmentRecord.Ibymd)
        ' Unlike the load path, any non-empty status message blocks the save here, whatever the
        ' user's Bu. The text is shown from its third character.
        If chkMsg <> "" Then Msg(Mid(chkMsg, 3), MessageBoxButtons.OK, 1, "") : GoTo ErrorExit
        Call jMod.SaveRtn.SetJr1(com_InOut, _mainRecord)

11600:  _mainRecord.Jr2 = com_Consult.SelectedValue

11800:  _mainRecord.signFile = ""
        Select Case EMRSIGN
            ' Mode 1 needs a successful signature request. Mode 2 takes the preset sign file but
            ' still needs a non-zero EMRSignAuto. Any other EMRSIGN value saves without a
            ' signature.
            Case 1
                '별도 설정된 수기로 하는 것 외에는 무조건 사인을 하여야 함.
                If EMRSignRequest(_currentUser, _mainRecord.signFile, "한방진료실", _mainRecord.Ymd, PJINCHAL, EMRSignAuto, EMRDocSignAuto) = False Then Msg("사인을 하셔야 저장 할 수 있습니다.!!", MessageBoxButtons.OK, 1, "") : GoTo ErrorExit
            Case 2
                _mainRecord.signFile = EMRSignFile
                If Val(EMRSignAuto) = 0 Then Msg("사인을 하셔야 저장 할 수 있습니다.!!", MessageBoxButtons.OK, 1, "") : GoTo ErrorExit
        End Select

        ' Only programs whose name ends in 진료실 need certificate permission.
        If Strings.Right(PGNAME, 3) = "진료실" Then If Not clsCert.Permission(_currentUser) Then Saving = False : GoTo ErrorExit2


        Call jMod.SaveRtn.SetJr2(dbHisTable, Jinchal, _mainRecord)

        ' SetJr13 runs only when the request feature is available and the request box is checked.
        If jMod.CheckJinryoRequest AndAlso chk_Request.Checked Then Call jMod.SetJr13()

        Call jMod.Forms.Show_WDrg()

        Call jMod.Forms.ShowNonConfront()
        frmPrescription.LastFocus(Nothing, False)

        ' daegiYn is False only for an outpatient save whose selected tab is tagged 완료. It is
        ' passed to both JinryoSave and Show_Sunap.
        Dim daegiYn As Boolean = IIf(ibGubun = "2" And Trim(CType(_formJdIb.Tab_Main.SelectedTab.Tag, String)) = "완료", False, True)
        If JinryoSave(New JrSaveDto With {.Js = _symptomRecords, .Ymd = Format(Schedule, "yyyyMMdd"), .Jinchal = Jinchal, .SaveGubun = SaveGubun,
                      .DaegiYn = daegiYn, .WjChamgoIndex = WjChamgoIndex, .WereToIbwon = WereToIbwon}) Then
            Saving = False
            jMod.Forms.Show_Sunap(_mainRecord, dbHisTable, daegiYn, SaveGubun)
            ' Supporting forms stay open when the 진료실_저장시지원실결과미종료 setting is on.
            If Not SettingsBool.진료실_저장시지원실결과미종료 Then Call CloseFormsBySave()

            Return True
        End If
        ' A failed JinryoSave falls through to the shared exit, which clears Saving.
        GoTo ErrorExit

ErrorExit2:
ErrorExit:
        ' Both labels share this reset, so the flag is cleared on every failure path after the
        ' re-entry guard.
        Saving = False
        Return False
    End Function

    Public Function JinryoSave(ByVal dto As JrSaveDto) As Boolean
        ' The result comes only from JrSave. The chief-complaint, classification and history saves
        ' below still run when it fails.
        JinryoSave = frmPrescription.JrSave(Nothing, Nothing, Nothing, _mainRecord, dto)
        Call New JinModule.SaveLib(Me).Jujung(Trim(txt_FirstCC.Text), txt_FirstCC.Rtf)
        ' Patient classification is saved only for program names ending in 진료실 or 수납등록.
        If Strings.Right(PGNAME, 3) = "진료실" OrElse Strings.Right(PGNAME, 4) = "수납등록" Then
            UserPatientBunryu1.Save(_mainRecord.Chart)
        End If
        frmPrescription.AllHistorySave()
    End Function

End Class
