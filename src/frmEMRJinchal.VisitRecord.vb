' Fills a visit record (jrRecord) from this form's controls before it is calculated or saved, and
' supplies helpers for the prescription-days combo, a duplicate-medicine prompt, a status lookup
' and deletion. jrRecordSetting reads the room lookup, rejects records missing key fields, then
' maps checkboxes and combos onto flag fields, resetting values that do not apply to the patient's
' type, admission or date. gyobuSeekFromCombo and CherbangIlsu both parse com_Gyobu entries shaped
' "number:days". medDuplicate can block its caller until a reference form is closed, and mDelete
' hands deletion to frmPrescription.IlDelete with the form-level JrRecord.
Option Strict Off
Option Explicit On

Imports DevComponents.DotNetBar
Imports pelnodexHerbs
Imports pelnodexCalculateStructure
Imports ComPublic
Imports pelnodexModCommon

Partial Public Class frmEMRJinchal
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements ComPublic.IPublicMainJin
    Implements ComPublic.IPublicMain
    Implements ComPublic.IPublicNewJinchal

    ''' <summary>
    ''' Its SelectedValue is passed to bohunIndexCheck when setting Etc8 in jrRecordSetting.
    ''' </summary>
    Public WithEvents com_Consult As DevComponents.DotNetBar.Controls.ComboBoxEx


    ''' <summary>
    ''' 진찰라인 기본셋팅
    ''' </summary>
    ''' <param name="ojrR"></param>
    ''' <param name="Ymd"></param>
    ''' <param name="Jinchal"></param>
    ''' <param name="Gigan"></param>
    ''' <param name="saveGubun">0:계산</param>
    ''' <param name="daegiYn"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function jrRecordSetting(ByRef ojrR As clsCalculateStructure.jrRecord, ByVal Ymd As String,
                                        ByVal Jinchal As String, ByRef Gigan As Integer, ByVal saveGubun As Integer, ByVal daegiYn As Boolean) As Boolean
        Dim SaupWeib As String

        SaupWeib = ""

        ojrR.Jinchal = Jinchal  '진찰코드
        ojrR.Jr5 = ""
        ojrR.Jr6 = ""
        ' Jr5 and Jr6 are blanked before the lookup, and the returned string is then read by fixed
        ' position rather than by field.
        SaupWeib = JinchalCheck2(ojrR.Jinchal, Ymd, ojrR.Jr5, ojrR.Jr6, "", "")

        ' Characters 2–3 give the trimmed Saup and characters 4–5 give Kwamok; for a returned
        ' "A0103", Saup is "01" and Kwamok "03".
        ojrR.Saup = Trim(Mid(SaupWeib, 2, 2))
        ojrR.Kwamok = Mid(SaupWeib, 4, 2)

        ' The caller must already have set Weibgu, Yuhyung, Chart and Chojae. On failure the
        ' function returns False with Jinchal, Jr5, Jr6, Saup and Kwamok already written to ojrR.
        If Trim(ojrR.Saup) = "" Or Trim(ojrR.Weibgu) = "" Or Trim(ojrR.Yuhyung) = "" Or Trim(ojrR.Chart) = "" Or Trim(ojrR.Chojae) = "" Or Trim(ojrR.Jinchal) = "" Then
            Msg("자료가 정확하지 않습니다.!!!(진찰실, 외래입원구분, 차트번호,유형,초재진구분누락)", MessageBoxButtons.OK, 1, "")
            txt_Chart.Focus()
            jrRecordSetting = False
            Exit Function
        End If

        Dim myInput As String

        myInput = Replace(Replace(txt_tdbTime.Text, ":", ""), " ", "")
        ' Colons and spaces are stripped, so "09:30" and "0930" both give "0930". Anything that is
        ' not four digits forming a valid hour and minute, such as "25:00", falls back to the
        ' current time as HHmm.
        ojrR.Time = If(Len(myInput) = 4 AndAlso IsNumeric(myInput) AndAlso IsDate(Strings.Left(myInput, 2) & ":" & Mid(myInput, 3, 2)), myInput, Format(Now, "HHmm"))

        ojrR.Yewe = Trim(txt_Yewe.Text)

        If chk_Stat.Checked Then
            ojrR.Stat = "1"
        Else
            ojrR.Stat = "0"
        End If

        ojrR.Gongsang = CType(com_Gongsang.SelectedValue, String)

        ' Joint treatment is only recorded for outpatients (Weibgu "1"). For any other Weibgu it
        ' is 0 even when checked.
        If chk_Gongdong.Checked And Trim(ojrR.Weibgu) = "1" Then
            '외래
            ojrR.Gongdong = 1
        Else
            ojrR.Gongdong = 0
        End If

        ' The inpatient test reads Weibgu from the form-level JrRecord, while the other tests in
        ' this function read ojrR.
        ojrR.patientIndex = If(Trim(JrRecord.Weibgu) = "2" And chkPatientIndex.Checked, "1", "0")

        ' Only Yuhyung "08" keeps sjHuhyu (9 when checked) and the combo's sjGubun; every other
        ' type gets 0 for both.
        If Trim(ojrR.Yuhyung) = "08" Then
            If chk_SjHuhyu.Checked Then
                ojrR.sjHuhyu = 9
            Else
                ojrR.sjHuhyu = 0
            End If

            ojrR.sjGubun = com_SjGubun.SelectedValue
        Else
            ojrR.sjHuhyu = 0
            ojrR.sjGubun = 0
        End If


        If chk_Duty.Checked Then
            ojrR.Etc6 = "1"
        Else
            ojrR.Etc6 = "0"
        End If

        ' This runs before the Gongsang normalisation below, so the index is computed from the
        ' combo's raw Gongsang value.
        If UCase(WSREC.Setup122) = "Y" Then
            '보훈지수
            ojrR.Etc8 = bohunIndexCheck(ojrR.Yuhyung, ojrR.Ymd, ojrR.Gongsang,
                                            com_Consult.SelectedValue, WjtRecord.Wj12, ojrR.Age)
        Else
            ojrR.Etc8 = "0"
        End If


        ' Dates are compared as yyyyMMdd strings, which orders correctly only while Ymd keeps that
        ' eight-digit form.
        If Trim(ojrR.Yuhyung) = "04" And Trim(ojrR.Ymd) >= "20140701" And chk_Restrict.Checked Then
            '입원제한환자
            ojrR.Etc13 = "1"
        Else
            ojrR.Etc13 = "0"
        End If

        '임신,수유
        If chk_Pregnant.Checked Then
            ojrR.Gongje = "1"
        Else
            ojrR.Gongje = "0"
        End If

        If chk_NotIbwon.Checked Then '입원치료불가능 
            ojrR.Toyak = 1
        Else
            ojrR.Toyak = 0
        End If

        ' Gigan is an output parameter; a blank or non-numeric period gives 0.
        If IsNumeric(Trim(txt_Gigan.Text)) Then
            Gigan = CType(txt_Gigan.Text, Integer)
        Else
            Gigan = 0
        End If

        ' A Gongsang code survives only for matching patient types. 1, 8, 9, C, E, F, G and 7 need
        ' Yuhyung "04", while 4 and H accept "04" or "05". Any other code becomes "0"; for
        ' example, "H" with Yuhyung "01" is reset to "0".
        Select Case UCase(ojrR.Gongsang)
            Case "1", "8", "9", "C", "E", "F", "G"
                If Trim(ojrR.Yuhyung) <> "04" Then
                    ojrR.Gongsang = "0"
                End If
            Case "4", "H"
                If Trim(ojrR.Yuhyung) <> "04" And Trim(ojrR.Yuhyung) <> "05" Then
                    ojrR.Gongsang = "0"
                End If
            Case "7"
                If Trim(ojrR.Yuhyung) <> "04" Then
                    ojrR.Gongsang = "0"
                End If
            Case Else
                ojrR.Gongsang = "0"
        End Select

        If Trim(ojrR.Username) = "" Then
            ojrR.Username = UserRecord.ID
        End If

        ' A check save (saveGubun 1) outside the waiting list sets "1". Otherwise an existing "1"
        ' is kept for adjusted prescriptions, and any other value is forced to "0".
        If saveGubun = 1 And daegiYn = False Then
            ojrR.ChkTime = "1" '데이타 체크
        ElseIf UCase(Trim(ojrR.ChkTime)) <> "1" Then '조정처방인경우 값 유지.
            ojrR.ChkTime = "0" '데이타 체크
        End If

        ojrR.Etc7 = com_ExamIndex.SelectedValue

        ojrR.Np = 0
        ojrR.Etc14 = 0

        ' The request flag applies only from 20150715 onward, and the Chojae check below can still
        ' clear it.
        If Trim(ojrR.Ymd) >= "20150715" And chk_Request.Checked Then
            'AR코드 의뢰
            ojrR.Etc15 = 1
        Else
            ojrR.Etc15 = 0
        End If

        '조재료미산정
        ojrR.jojeNotCalculate = If(chk조제료미산정.Checked, "1", "")

        ' Chojae "3" or "4" overrides the request flag to 0 regardless of the checkbox.
        Select Case UCase(ojrR.Chojae)
            Case "3", "4"
                ojrR.Etc15 = 0
        End Select

        ojrR.birthDay = BirthDaySeek(ojrR.Jumin)

        ojrR.skKwamok = ""
        ojrR.skCode = ""
        ojrR.Vcode = ""

        ojrR.notInfectSupervision = If(chk감염X.Checked, "1", "0")

        ' Only element 1 is read, and only when the array's upper bound exceeds 0, so element 0 is
        ' never used. Dots are removed from the code, so "J45.9" becomes "J459".
        If UBound(JsRecords) > 0 Then
            ojrR.skCode = Replace(JsRecords(1).skCode, ".", "")
            ojrR.Vcode = JsRecords(1).SpecialCode
            ojrR.skKwamok = JsRecords(1).Kwamok
        End If

        '보훈구분 설정.
        ojrR.bohunGubun = ""
        ' This must stay after the Gongsang normalisation and the Etc8 assignment, because both
        ' values are passed in.
        If UCase(WSREC.Setup122) = "Y" Then
            ojrR.bohunGubun = bohunGubunSeek(ojrR.Weibgu, ojrR.Yuhyung, ojrR.Ymd,
                                    ojrR.Gongsang, ojrR.Etc8, WjtRecord.Wj12, ojrR.Age, ItRecord.It18, ItRecord.Jaboyn)
        End If

        ojrR.disNumber = "0"
        ' The flag is set only for inpatients (Weibgu "2") with Yuhyung "04" on or after 20240701
        ' when the box is checked; it is otherwise "0".
        If Trim(ojrR.Weibgu) = "2" And Trim(ojrR.Yuhyung) = "04" And Trim(ojrR.Ymd) >= "20240701" And chkdiff.Checked Then
            '다제내성균감염
            ojrR.disNumber = "1"
        End If

        jrRecordSetting = True
    End Function

    ''' <summary>
    ''' The number before any colon is taken, so "3:7" gives 3. When that yields 0, the highest
    ''' value is looked up in the month table (KBTABLE plus yyyyMM) and written back to the combo as
    ''' "n:0".
    ''' </summary>
    Private Function gyobuSeekFromCombo(ByVal Saup As String, ByVal Ymd As String) As Integer
        Dim tmpGyobu As String
        Dim iGyobu As Integer

        tmpGyobu = Trim(com_Gyobu.Text)
        If InStr(tmpGyobu, ":") = 0 Then
            iGyobu = myVal(tmpGyobu)
        Else
            iGyobu = myVal(Split(tmpGyobu, ":")(0))
        End If

        If iGyobu = 0 Then
            iGyobu = MaxGyobuQuery(DbName, KBTABLE & Mid(Ymd, 1, 6), Saup, Ymd)
            com_Gyobu.Text = iGyobu & ":" & 0
        End If

        gyobuSeekFromCombo = iGyobu
    End Function


    ''' <summary>
    ''' Scans com_Gyobu entries for the first one whose leading number equals sGyobu and returns its
    ''' days part, so "2: 14" gives 14 for sGyobu 2. It returns 0 when nothing matches, and entries
    ''' without a numeric days part are skipped.
    ''' </summary>
    Public Function CherbangIlsu(ByVal sGyobu As Integer) As Integer Implements IPublicMainJin.CherbangIlsu
        Dim ii As Integer
        Dim Temp() As String
        Dim IsuTemp0 As String
        Dim IsuTemp1 As String
        Dim iynsu As Integer

        IsuTemp0 = ""
        IsuTemp1 = ""
        iynsu = 0
        With com_Gyobu
            For ii = 0 To .Items.Count - 1
                Temp = Split(.Items(ii), ":")
                IsuTemp0 = Temp(0)
                If UBound(Temp) >= 1 Then
                    IsuTemp1 = Trim(Temp(1))
                Else
                    IsuTemp1 = ""
                End If

                If IsNumeric(IsuTemp0) And IsNumeric(IsuTemp1) Then
                    If CInt(IsuTemp0) = sGyobu Then
                        iynsu = IsuTemp1
                        Exit For
                    End If
                End If
            Next ii
        End With

        CherbangIlsu = iynsu
    End Function

    ''' <summary>
    ''' Returns True only when the user declines to continue; every other path returns False.
    ''' </summary>
    Public Function medDuplicate(ByVal wJr As clsCalculateStructure.jrRecord, ByVal tJy() As clsCalculateStructure.jyRecord, ByVal Ymd As String) As Boolean Implements IPublicMainJin.medDuplicate
        Dim ii As Integer
        Dim MsgString As String
        Dim iChk As Boolean
        Dim cChk As Boolean

        medDuplicate = False

        iChk = True '이상없음
        cChk = False 'Check한적이 있는가
        With tJy
            For ii = 0 To UBound(tJy)
                ' Only lines with hCode "03", mCode "10", an empty Wecode and a non-empty Sungbun
                ' are checked. Sungbun characters 1–4 and character 7 are passed on, and the scan
                ' stops at the first check returning False.
                If Trim(tJy(ii).hCode) = "03" And Trim(tJy(ii).mCode) = "10" And Trim(tJy(ii).Wecode) = "" And Trim(tJy(ii).Sungbun) <> "" Then
                    If medDuplicateCheck(wJr, Ymd, tJy(ii).yCode, tJy(ii).Myung, Mid(tJy(ii).Sungbun, 1, 4),
                                         Mid(tJy(ii).Sungbun, 7, 1), "") = False Then
                        iChk = False
                        Exit For
                    Else
                        cChk = True
                    End If
                End If
            Next ii
        End With

        ' The prompt appears only when at least one line was checked and every check returned
        ' True.
        If cChk = True And iChk = True Then
            MsgString = Format(Val(wJr.Ymd), "0000년 00월 00일") & " 의 원외처방 의약품중 내복약이 처방일수가 중복되었습니다.!!" & vbCrLf
            MsgString = MsgString & "그래도 계속 처방하시겠습니까?"

            If Msg(MsgString, MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then
                medDuplicate = True
            Else
                With frmChamgo
                    .tab_Main.SelectedTabIndex = 0 '내복약
                    .Tab_Display(0)
                    .Visible = True
                    .TopMost = True
                    .com_Chamgo.SelectedIndex = -1
                    .com_Chamgo.SelectedValue = "CT001"

                    ' DoEvents keeps the UI responsive while this loop holds the caller until the
                    ' reference form hides itself.
                    Do
                        System.Windows.Forms.Application.DoEvents()
                    Loop Until .Visible = False
                    .TopMost = False
                End With
            End If
        End If

    End Function
    ''' <summary>
    ''' Reads jr_etc12 for the row matching jr_auto from the given table in database DbName &amp;
    ''' Saup. It returns "0" when no row exists or the value is below 1; blank counts as 0 through
    ''' Val.
    ''' </summary>
    Public Function jrEcStatusSeek(ByVal jrTbl As String, ByVal jrAuto As Double, ByVal Saup As String) As String
        Dim tVBL As New DataTable

        Dim SQL As String
        Dim tmp As String

        tmp = ""

        SQL = ""
        SQL = SQL & vbLf & "SELECT jr_etc12"
        SQL = SQL & vbLf & "FROM " & jrTbl & " "
        SQL = SQL & vbLf & "WHERE jr_auto = " & jrAuto & " "

        tVBL = My_SELECT(myCon, SQL, DbName & Saup)

        If tVBL.Rows.Count = 0 Then
            tmp = 0
        Else
            tmp = Trim(tVBL.Rows(0).Item("jr_etc12") & "")
            If Val(tmp) < 1 Then tmp = 0
        End If

        jrEcStatusSeek = tmp

        tVBL = Nothing
    End Function
    ''' <summary>
    ''' 삭제
    ''' </summary>
    ''' <param name="Saup">사업장</param>
    ''' <param name="Weibgu">외래/입원</param>
    ''' <param name="Chart">차트번호</param>
    ''' <param name="Suname">수진자</param>
    ''' <param name="Yuhyung">유형</param>
    ''' <param name="Jinchal">진찰실</param>
    ''' <param name="Ymd">변경일자</param>
    ''' <param name="NotGsChk">공단심사 확인</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function mDelete(ByVal Saup As String, ByVal Weibgu As String, ByVal Chart As String,
                                ByVal Suname As String, ByVal Yuhyung As String,
                                ByVal Jinchal As String, ByVal Ymd As String,
                                Optional ByVal NotGsChk As Boolean = False, Optional ByVal signFile As String = "", Optional ByVal bohunGubun As String = "00") As Boolean Implements ComPublic.IPublicNewJinchal.mDelete
        Dim DbName1 As String, JyTblNm As String

        DbName1 = DbName & Saup
        JyTblNm = JYTABLE & Strings.Left(Ymd, 6)

        ' The result is whatever IlDelete returns, with deletion driven by the form-level JrRecord
        ' and its Weibgu.
        mDelete = frmPrescription.IlDelete(JrRecord, JrRecord.Weibgu, Ymd, False, bohunGubun:=bohunGubun)
    End Function

End Class
