' frmNewJinchal's members its interfaces and its libraries call (ports of frmNewHJinchal's and frmEMRJinchal's, in
' this screen's names) and the handlers of its buttons, bar items and header.
Imports MySql.Data.MySqlClient
Imports ComPublic
Imports ComPublic.Prescription.Models
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon

Partial Public Class frmNewJinchal
    Public WaitControl As New WaitControlLib(Me)

    ' A patient picked in the waiting list / inpatient list.
    Public Sub Read_IB(jdR As JdIbRecord) Implements IPublicMainJin.Read_IB
        ' The four values stay empty unless the branches below fill them, so JrSet receives empty
        ' time, first-visit, ER and duty values whenever they are skipped.
        Dim Duty As String = "", jdTime As String = "", jdChojae As String = "", jdER As String = ""
        ' The header, sub-forms and data are cleared before anything from the picked record is
        ' written, so nothing from the previous patient carries over.
        Clear_IB()
        Clear_Sub()
        Clear_Data()
        If SettingsBool.진료실_약수가검색초기화 Then frmYscode.YsInit()

        txt_Chart.Text = jdR.Chart
        txt_Sexage.Text = jdR.Sex & "/" & jdR.Nai
        ' Only Kwase "1" ticks the duty box and sends Duty "1"; any other value leaves Duty empty
        ' for JrSet.
        If jdR.Kwase = "1" Then chk_Duty.Checked = True : Duty = "1"
        ' Time, first-visit and ER are taken from the list record only while the calendar's opt_Ib
        ' option is off; with it on, JrSet gets empty strings for them.
        If frmCalendar.opt_Ib.Checked = False Then
            txt_tdbTime.Text = jdR.Time
            jdTime = jdR.Time
            ' In VB a String compared with Nothing treats Nothing as "", so an empty Chojae also
            ' skips the combo; jdChojae still takes the record's value either way.
            If jdR.Chojae <> Nothing Then com_Chojae.SelectedValue = jdR.Chojae
            jdChojae = jdR.Chojae
            jdER = jdR.ER
            chk_Stat.Checked = (jdER = "Y")
        End If
        ' Ddoc values are set only when jdEtc16 is "1" and ddnonftf is "2" or "3"; otherwise
        ' whatever prop already holds is left as is (the cancel button clears it with Ddoc_Clear).
        If jdR.jdEtc16 = "1" AndAlso (jdR.ddnonftf = "2" OrElse jdR.ddnonftf = "3") Then
            prop.Ddoc_ID = jdR.jdEtc15
            prop.Ddoc_NonFTF = jdR.ddnonftf
        End If
        ' The visit day comes from Schedule as yyyyMMdd, not from the record; for example, a
        ' Schedule of 5 March 2024 is passed as "20240305".
        JrSet(jdR.Chart, jdR.Yuhyung, jdR.Jinchal, Format(Schedule, "yyyyMMdd"), jdChojae, jdR.Gongsang, jdR.Ibymd, jdTime, "", Duty,
              jdR.GumJin, 0, jdER, "00", jdR.itAuto, jdR.ichAuto, False, jdR.ddTextReset)
    End Sub

    ' A day picked in the calendar: the same patient on that day.
    Public Sub Read_CalDB() Implements IPublicMainJin.Read_CalDB
        ' Chart, type and room are read from the header before Clear_Sub runs, and the reload uses
        ' those values.
        Dim Chart As String = txt_Chart.Text
        Dim Yuhyung As String = CStr(com_Yuhyung.SelectedValue)
        Dim Jinchal As String = CStr(com_Jinchal.SelectedValue)
        Clear_Sub()
        ' With no chart number, only the sub-forms are cleared and no visit is loaded.
        If Trim(Chart) = "" Then Exit Sub
        JrSet(Chart, Yuhyung, Jinchal, Format(Schedule, "yyyyMMdd"))
        frmPrescription.LastFocus(Nothing, True)
    End Sub

    ' A progress note / doctor's order being written is saved (asked first unless saved automatically).
    Public Function DoctorRecord_WrittingCheck(Optional Gubun As String = "") As Boolean Implements IPublicMainJin.DoctorRecord_WrittingCheck
        ' An omitted Gubun is "", which equals Nothing for strings, so the selected record tab
        ' decides: stabi_ProgressA gives "A" and stabi_ProgressB gives "B".
        If Gubun = Nothing Then
            If sTab_DoctorRecords.SelectedTab Is stabi_ProgressA Then Gubun = "A"
            If sTab_DoctorRecords.SelectedTab Is stabi_ProgressB Then Gubun = "B"
        End If
        ' Any other Gubun, including a third tab being selected, returns False without touching
        ' either record form.
        If Not (Gubun = "A" Or Gubun = "B") Then Return False
        Dim jrForm As frmDoctorRecords = If(Gubun = "A", frmElapsedRecord, frmDoctorRecord)
        Dim recordTitle As String = If(Gubun = "A", "경과기록지", "의사지시기록지")
        ' Nothing is saved on a screen whose PGNAME ends in "수납등록", or when the chosen record form
        ' reports no text change.
        If Strings.Right(PGNAME, 4) = "수납등록" OrElse Not jrForm.IsTextChanged Then Return False
        ' With auto-save off the user is asked first; answering No discards the text through
        ' mCancel and returns False, so True always means a save happened.
        If SettingsBool.진료실_경과기록자동저장 = False AndAlso Msg("작성중인 " & recordTitle & "가 존재 합니다." & vbCrLf & vbCrLf & "저장하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then
            jrForm.mCancel()
            Return False
        End If
        ' The record is saved against the currently loaded JR, then the form is cancelled so the
        ' saved text is not reported as changed again.
        jrForm.mSave(JR, False)
        jrForm.mCancel()
        Return True
    End Function

    ' The roll receipt: the visit's issue number of the day in inroll (as frmEMRJinchal's).
    Public Sub RollPrintObject(Roll() As RollJy) Implements IPublicMainJin.RollPrintObject
        ' Both print entry points only record the visit's issue number through InRollNumber.
        InRollNumber()
    End Sub
    Public Sub RollPrintDirect(Roll() As RollJy, pMethod As String) Implements IPublicMainJin.RollPrintDirect
        InRollNumber()
    End Sub
    Private Sub InRollNumber()
        ' The key fields are copied from JR once, and the same values feed both SELECTs and the
        ' REPLACE.
        Dim p = New With {.ymd = JR.Ymd, .saup = JR.Saup, .weibgu = JR.Weibgu, .chart = JR.Chart, .yuhyung = JR.Yuhyung, .jinchal = JR.Jinchal}
        ' When kSetup10 is "M" or kSetup28 is "Y" (trimmed, any case), the issue number is looked
        ' up per room; otherwise all rooms of the same patient and type share one row.
        Dim byJinchal As Boolean = UCase(Trim(WKSREC(JR.Saup).kSetup10)) = "M" Or UCase(Trim(WKSREC(JR.Saup).kSetup28)) = "Y"
        ' Rows are ordered by ir_dup descending, so row 0 holds the highest duplicate count; @j is
        ' always passed but is only referenced when byJinchal adds the room condition.
        Dim dt As DataTable = My_SELECT(myCon, "SELECT ir_ilyun, ir_dup FROM inroll WHERE ir_ymd = @y AND ir_saup = @s AND ir_weibgu = @w AND ir_chart = @c AND ir_yuhyung = @u" &
                                        If(byJinchal, " AND ir_jinchal = @j", "") & " ORDER BY ir_dup DESC", WSREC.DBDir,
                                        New MySqlParameter("@y", p.ymd), New MySqlParameter("@s", p.saup), New MySqlParameter("@w", p.weibgu),
                                        New MySqlParameter("@c", p.chart), New MySqlParameter("@u", p.yuhyung), New MySqlParameter("@j", p.jinchal))
        Dim ilyun As Integer, dup As Integer
        ' A first print of the day takes the day's highest ir_ilyun for that saup/weibgu plus one,
        ' with dup left at 0; for example, a highest of 12 gives 13, and an empty day gives IFNULL
        ' 0 + 1 = 1.
        If dt.Rows.Count = 0 Then
            ilyun = Val(My_SELECT(myCon, "SELECT IFNULL(MAX(ir_ilyun), 0) FROM inroll WHERE ir_ymd = @y AND ir_saup = @s AND ir_weibgu = @w", WSREC.DBDir,
                                  New MySqlParameter("@y", p.ymd), New MySqlParameter("@s", p.saup), New MySqlParameter("@w", p.weibgu)).Rows(0)(0) & "") + 1
        Else
            ' A reprint keeps the visit's existing ilyun and raises dup by one; for example, a top
            ' ir_dup of 2 writes 3.
            ilyun = dt.Rows(0)!ir_ilyun : dup = dt.Rows(0)!ir_dup + 1
        End If
        ' REPLACE INTO removes any row clashing on the table's primary or unique key before
        ' inserting, so a reprint never fails on a duplicate key.
        DpExecute(myCon, "REPLACE INTO inroll (ir_ymd, ir_ilyun, ir_dup, ir_saup, ir_weibgu, ir_chart, ir_yuhyung, ir_jinchal) VALUES (@ymd, @ilyun, @dup, @saup, @weibgu, @chart, @yuhyung, @jinchal)",
                  New With {p.ymd, .ilyun = ilyun, .dup = dup, p.saup, p.weibgu, p.chart, p.yuhyung, p.jinchal}, WSREC.DBDir)
    End Sub

    Public Sub InsertMessageSending(wJr As jrRecord, bsCode As String, ysCode As String, ysMyung As String, bCode As String, Optional minusTrue As Boolean = False, Optional Symd As String = "", Optional Eymd As String = "") Implements IPublicMainJin.InsertMessageSending
    End Sub
    Public Sub UpdateMessageSending(wJr As jrRecord, bsCode As String, ysCode As String, ysMyung As String, bCode As String, Optional minusTrue As Boolean = False, Optional Symd As String = "", Optional Eymd As String = "") Implements IPublicMainJin.UpdateMessageSending
    End Sub

    Public Function mDelete(Saup As String, Weibgu As String, Chart As String, Suname As String, Yuhyung As String, Jinchal As String, Ymd As String,
                            Optional NotGsChk As Boolean = False, Optional signFile As String = "", Optional bohunGubun As String = "00") As Boolean Implements IPublicNewJinchal.mDelete
        ' The day is deleted through frmPrescription.IlDelete using the loaded JR and its Weibgu,
        ' the given Ymd and bohunGubun.
        Return frmPrescription.IlDelete(JR, JR.Weibgu, Ymd, False, bohunGubun:=bohunGubun)
    End Function

    ' The header into the visit record before frmPrescription.JrSave writes it (port of frmNewHJinchal's).
    Public Function JrRecordSetting(ByRef ojrR As jrRecord, Ymd As String, Jinchal As String, ByRef Gigan As Integer, saveGubun As Integer, daegiYn As Boolean) As Boolean
        ' Header controls are copied into ojrR; on False the message has already been shown and
        ' ojrR may be partly filled, so the caller must not write it.
        With ojrR
            .Jinchal = Jinchal
            .Jr5 = "" : .Jr6 = ""
            ' Jr5 and Jr6 are emptied before JinchalCheck2; Saup is taken from characters 2–3 of
            ' its result and Kwamok from characters 4–5 (Mid is 1-based).
            Dim tgStr As String = JinchalCheck2(.Jinchal, Ymd, .Jr5, .Jr6, "", "")
            .Saup = Trim(Mid(tgStr, 2, 2))
            .Kwamok = Mid(tgStr, 4, 2)
            ' Every key field must be non-blank after trimming; Or evaluates all six before the
            ' check fails.
            If Trim(.Saup) = "" Or Trim(.Weibgu) = "" Or Trim(.Yuhyung) = "" Or Trim(.Chart) = "" Or Trim(.Chojae) = "" Or Trim(.Jinchal) = "" Then
                Msg("자료가 정확하지 않습니다.!!!(진찰실, 외래입원구분, 차트번호,유형,초재진구분누락)", MessageBoxButtons.OK, 1, "")
                txt_Chart.Focus()
                Return False
            End If
            .Time = GetOnlyNumber(txt_tdbTime.Text)
            ' A time of fewer than four digits is replaced by the current 24-hour time; for
            ' example, "93" at 14:05 becomes "1405".
            If .Time?.Length < 4 Then .Time = Format(DateTime.Now, "HHmm")
            .Yewe = Trim(txt_Yewe.Text)
            .Stat = IIf(chk_Stat.Checked, "1", "0")
            Gigan = 0
            .Gongsang = com_Gongsang.SelectedValue
            ' A gongsang code survives only for certain types: "1", "7", "8", "9", "C", "E", "F",
            ' "G" only with Yuhyung "04"; "4" and "H" with "04" or "05"; anything else becomes
            ' "0". For example, "H" with "05" is kept, while "1" with "05" becomes "0".
            Select Case UCase(.Gongsang)
                Case "1", "7", "8", "9", "C", "E", "F", "G"
                    If Trim(.Yuhyung) <> "04" Then .Gongsang = "0"
                Case "4", "H"
                    If Trim(.Yuhyung) <> "04" And Trim(.Yuhyung) <> "05" Then .Gongsang = "0"
                Case Else
                    .Gongsang = "0"
            End Select
            .Gongdong = IIf(.Weibgu = "1" And chk_Gongdong.Checked, "1", "0")
            ' The current user is written only when no username is set, so an existing author is
            ' kept.
            If Trim(.Username) = "" Then .Username = mUsrR.ID
            ' saveGubun 1 without daegiYn forces ChkTime "1"; otherwise an existing "1" is kept
            ' and any other value becomes "0". For example, saveGubun 3 with ChkTime "1" stays
            ' "1".
            Select Case True
                Case saveGubun = 1 And daegiYn = False
                    .ChkTime = "1"
                Case UCase(Trim(.ChkTime)) = "1"
                Case Else
                    .ChkTime = "0"
            End Select
            ' Both sj fields carry form values only for Yuhyung "08" and are reset to "0" for
            ' every other type.
            If Trim(.Yuhyung) = "08" Then
                .sjHuhyu = IIf(chk_SjHuhyu.Checked, "9", "0")
                .sjGubun = com_SjGubun.SelectedValue
            Else
                .sjHuhyu = "0" : .sjGubun = "0"
            End If
            .Etc8 = "0"
            ' Etc8 stays "0" unless Setup122 is "Y"; bohunGubunSeek below reads the Etc8 computed
            ' here, so this line must come first.
            If UCase(WSREC.Setup122) = "Y" Then .Etc8 = bohunIndexCheck(.Yuhyung, .Ymd, .Gongsang, com_Consult.SelectedValue, WJ.Wj12, .Age)
            ' The yyyyMMdd strings compare correctly as text: "20140630" < "20140701", so visits
            ' before July 2014 always get "0".
            .Etc13 = IIf(Trim(.Yuhyung) = "04" And Trim(.Ymd) >= "20140701" And chk_Restrict.Checked, "1", "0")
            .skCode = "" : .skKwamok = ""
            ' Js(1) is the first diagnosis used; UBound above 0 guarantees index 1 exists. Dots
            ' are stripped from its code, for example "A01.2" becomes "A012".
            If Js IsNot Nothing AndAlso UBound(Js) > 0 Then
                .skCode = Replace(Js(1).skCode, ".", "")
                .skKwamok = Js(1).Kwamok
            End If
            .bohunGubun = ""
            If UCase(WSREC.Setup122) = "Y" Then .bohunGubun = bohunGubunSeek(.Weibgu, .Yuhyung, .Ymd, .Gongsang, .Etc8, WJ.Wj12, .Age, It.It18, It.Jaboyn)
            .Toyak = IIf(chk_NotIbwon.Checked, 1, 0)
            .Gongje = IIf(chk_Pregnant.Checked, "1", "0")
            .Etc15 = If(jMod.CheckJinryoRequest AndAlso chk_Request.Checked, "1", "0")
            ' disNumber is "1" only when Weibgu is "2", Yuhyung is "04", the visit is on or after
            ' 20240701 and chkDiff is ticked.
            .disNumber = If(Trim(.Weibgu) = "2" And Trim(.Yuhyung) = "04" And Trim(.Ymd) >= "20240701" And chkDiff.Checked, "1", "0")
            Return True
        End With
    End Function

    ' Resets the tabs and empties the embedded sub-forms.
    Public Sub Clear_Sub()
        sTab_과거력.SelectedTabIndex = 0
        ' When tab fixing is on, the main tab returns to the fixed index instead of the first tab.
        stab_Main.SelectedTabIndex = If(tabFixing.isTabFixing, tabFixing.fixingTabIndex, 0)
        tab_특이.SelectedTabIndex = 0
        frmCalendar.calClear()
        frmPrescription.mCancel()
        frmSkcodes.mCancel()
        frmHistory.mCancel()
        frmsprSunap.mCancel()
        frmDoctorRecord.mCancel()
        frmElapsedRecord.mCancel()
        frmChamgo.mCancel()
    End Sub

    ' ---- top buttons ----
    Private Sub btnTop저장_Click(sender As Object, e As EventArgs) Handles btnTop저장.Click
        ' If the pre-save check fails, nothing is written and the screen keeps its data.
        If Not jMod.SaveRtn.RunPrecheck(1, False, False, txt_SmartCheck, AddressOf Read_JinryoGaesan) Then Exit Sub
        ' The screen is cleared and the waiting list refreshed only when saveClicked succeeds
        ' inside the transaction; on failure the entered data stays for correction.
        If Transaction(myCon, Function() saveClicked(False)) Then
            Clear_IB()
            Clear_Sub()
            Clear_Data()
            frmJd_ib.mSearch()
            txt_Chart.Focus()
        End If
    End Sub

    ' 입원으로저장: the outpatient visit saved as the admission's first visit, then the admission, the day's list, the
    ' payments and the progress notes follow it (JinModule.SaveLib's steps, as 한방진료실's).
    Private Sub bBtn입원으로저장_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bBtn입원으로저장.ItemClick
        ' IbwonSave receives the visit day and a check it can evaluate, which requires
        ' CanDataUpdate before running SaveRtn(3); the screen is cleared only on success.
        If Transaction(myCon, Function() New JinModule.SaveLib(Me).IbwonSave(Format(Schedule, "yyyyMMdd"), Function() CanDataUpdate AndAlso SaveRtn(3))) Then
            Clear_IB() : Clear_Sub() : Clear_Data()
        End If
    End Sub

    Private Sub btnTop삭제_Click(sender As Object, e As EventArgs) Handles btnTop삭제.Click
        Dim del As New JinModule.DeleteLib(Me, WaitControl)
        ' DeleteLib is given JrSet as a callback so it can reload a chart, type, room and day
        ' after deleting one day.
        del.Delete(JinModule.DeleteLib.Kind.OneDay, Sub(c, y, j, d) JrSet(c, y, j, d))
    End Sub

    Private Sub bBtn월삭제_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bBtn월삭제.ItemClick
        Dim del As New JinModule.DeleteLib(Me, WaitControl)
        ' The same flow as single-day delete, with Kind.AllDay selecting the wider deletion.
        del.Delete(JinModule.DeleteLib.Kind.AllDay, Sub(c, y, j, d) JrSet(c, y, j, d))
    End Sub

    Private Sub btnTop취소_Click(sender As Object, e As EventArgs) Handles btnTop취소.Click
        Clear_IB()
        Clear_Sub()
        Clear_Data()
        ' Unlike a save, cancel also drops the Ddoc values that Read_IB may have set.
        prop.Ddoc_Clear()
        txt_Chart.Focus()
    End Sub

    Private Sub btnTop종료_Click(sender As Object, e As EventArgs) Handles btnTop종료.Click
        Me.Close()
    End Sub

    ' ---- patient lookup ----
    ' A chart number and Enter (as frmEMRJinchal's ChartCheck): padded to eight digits, the header emptied, the visit opened.
    Private Sub txt_Chart_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_Chart.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub
        If Trim(txt_Chart.Text) = "" Then txt_Chart.Focus() : Exit Sub
        ' Non-numeric input is rejected and the box is emptied; numeric input is padded by Format,
        ' for example "123" becomes "00000123".
        If Not IsNumeric(txt_Chart.Text) Then
            Msg("숫자로만 입력하세요", MessageBoxButtons.OK, 1, "")
            txt_Chart.Text = ""
            Exit Sub
        End If
        Dim chart As String = Format(Val(txt_Chart.Text), "00000000")
        ' The lookup permission is checked before anything is cleared, so a refused user keeps the
        ' current screen.
        If Trim(mUsrR.aSelect) <> "1" Then
            Msg(mUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, MessageBoxIcon.Stop, "")
            Exit Sub
        End If
        Clear_IB()
        Clear_Sub()
        txt_Chart.Text = chart
        ' The type is left blank for JrSet, and the room is PJINCHAL when one is set.
        JrSet(chart, "", If(Trim(PJINCHAL) <> "", PJINCHAL, ""), Format(Schedule, "yyyyMMdd"))
    End Sub

    ' ---- peripheral windows ----
    Private Sub btnTop단축키_Click(sender As Object, e As EventArgs) Handles btnTop단축키.Click
        Dim fr As New frmHotKey(HANBANG) With {.CurrentUser = mUsrR}
        fr.ShowDialog()
        ' The hotkey bar is reloaded after the dialog closes so it reflects any edits made in it.
        HotKey1.DataLoad(Me)
    End Sub

    ' A hotkey button: its orders into the order grid, its diagnoses into the diagnosis list.
    Private Sub HotKey1_ButtonClicked(Ys() As clsHotKey.HotkeyListRecord, Sk() As clsHotKey.HotkeyListRecord) Handles HotKey1.ButtonClicked
        ' A Nothing array from the event is treated as empty; each order is inserted with quantity
        ' 1.
        For Each y In If(Ys, {})
            frmPrescription.OrderInsert_Ys(y.Code, y.weCode, y.Gu, y.ilto, y.Haesu, 1, y.Yongbup, y.Chamgo, y.Gubun, False, "", "", "", "", "", "", "")
        Next
        For Each s In If(Sk, {})
            frmSkcodes.SkInsert(s.Code, s.Myung)
        Next
        ' Diagnoses are inserted first and KcRead runs once after all of them.
        frmSkcodes.KcRead()
    End Sub

    ' The admission and discharge record, for a patient with an admission (it/bsh) only.
    Private Sub bBtn입퇴원기록지_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bBtn입퇴원기록지.ItemClick
        Dim ibYmd As String = "", teYmd As String = "", bsCode As String = ""
        ' ibYmd is checked after the lookup; if it is still empty, the message shows and no form
        ' opens.
        Call New EMRSsAadController().ibYmdSeek(JR.Chart & "", ibYmd, teYmd, bsCode)
        If ibYmd = "" Then Msg("입원내역이 없습니다.!!", MessageBoxButtons.OK, 1, "") : Exit Sub
        Dim f As New PatientHistoryForm(New EMRSsAadModel With {.pChart = JR.Chart, .PatientType = JR.Yuhyung, .pJinchal = JR.Jinchal, .pName = JR.Suname,
                                                                .pGender = JR.Sex, .pAge = CStr(JR.Age), .Hanbang = HANBANG})
        f.sUsrR = mUsrR
        f.Show()
    End Sub

    Private Sub btnChildGrowthGraph_Click(sender As Object, e As EventArgs) Handles btnChildGrowthGraph.Click
        Call New frmChildGrowthGraph(JR.Chart).Show()
    End Sub

    Private Sub bBtn진료수정이력조회_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bBtn진료수정이력조회.ItemClick
        If Trim(JR.Chart) = "" Then Exit Sub
        Call New frm진료수정이력조회(mUsrR, JR.Saup, JR.Weibgu, JR.Chart, JR.Yuhyung, JR.Jinchal, JR.Ymd, HANBANG).Show()
    End Sub

    ' The patient's identity card.
    Private Sub lblTop2_차트_Click(sender As Object, e As EventArgs) Handles lblTop2_차트.Click
        If Trim(JR.Chart) = "" Then Exit Sub
        ' Birthday is taken from the first six characters of the Jumin number.
        Dim wjr As New wjForm.WJR_Record With {.Chart = JR.Chart, .Jumin = WJ.Jumin, .Suname = JR.Suname, .MobilePhone = WJ.hpTel, .PiboName = WJ.Piboname,
            .SaupKiho = WJ.SaupKiho, .SaupName = WJ.Saupmyung, .SagoYmd = WJ.Sagoymd, .ReferenceDate = Schedule, .Juso = WJ.juso, .CaseType = JR.Yuhyung,
            .Gender = JR.Sex, .Birthday = Strings.Left(WJ.Jumin, 6)}
        Call New wjForm With {.CurrentUser = mUsrR, .LogAuto = LogAuto, .CurrentRecord = wjr}.ShowDialog()
    End Sub

    ' 참고 opens the reference notes beside the screen instead of the tab; 식이 readies the diet panel.
    Private Sub tab_특이_SelectedTabChanging(sender As Object, e As DevComponents.DotNetBar.TabStripTabChangingEventArgs) Handles tab_특이.SelectedTabChanging
        ' Setting SelectedTabIndex inside this handler raises the event again; OpenFlag makes that
        ' nested call return at once.
        If OpenFlag Then Exit Sub
        ' Without a loaded patient, the strip is forced back to the first tab and the change is
        ' cancelled.
        If Trim(JR.Chart) = "" Then
            OpenFlag = True
            tab_특이.SelectedTabIndex = 0
            e.Cancel = True
            OpenFlag = False
            Exit Sub
        End If
        Select Case e.NewTab.Text
            Case "참고"
                ' While StackPanel1 is enabled, the reference notes open at the form's location
                ' and the tab change is cancelled; when it is disabled, the tab switches normally.
                If StackPanel1.Enabled Then
                    jMod.Forms.Show_참고사항(Me.Location)
                    e.Cancel = True
                End If
            Case "식이"
                frmFood.Environment_Setting()
        End Select
    End Sub

    Private Sub inputController_HistoryToText(text As String) Handles inputController.HistoryToText
        ' Text from the input history is appended at the end of the symptom box, after whatever it
        ' already holds.
        txt_Jungsang.AppendText(text)
    End Sub
End Class
