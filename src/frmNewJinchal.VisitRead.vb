' Loads one visit into the form and then shows it in the form's controls. JinryoRead runs a chain
' of checks and returns the first message that stops the load. If none does, it fills the shared
' structures JR, JN, WJ, It and JC from monthly tables, each named as a prefix plus the first six
' characters of Ymd. ReadJc fills the reference and prescription controls from the JC table using
' the JR just read. InjukSetting copies JR, WJ and It fields into the controls as those structures
' stand, so it shows whatever the last read left in them.
Imports ComPublic
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports pelnodexModCommon.modCommon
Imports pelnodexControls.clsOracleConnect
Imports pelnodexControls
Imports pelnodexHerbs
Imports pelnodexModCommon
Imports pelnodexVarSetup.clsVarSetup
Imports DevComponents.DotNetBar
Imports MySql.Data.MySqlClient

Partial Public Class frmNewJinchal
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements INewJinchal, IPublicMainJin, IPublicNewJinchal

    Public WithEvents txt_Ibymd As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents chk_Stat As DevComponents.DotNetBar.Controls.CheckBoxX
    ''' <summary>
    ''' Passed into JRStructRead during the read and later set from JR.Time by InjukSetting.
    ''' </summary>
    Public WithEvents txt_tdbTime As DevExpress.XtraEditors.TextEdit

    ''' <summary>
    ''' Returns "" when every check passes, or a message string otherwise. Its first character picks
    ''' the handling: an 'N' from the status or Message4Check steps stops the read at once.
    ''' </summary>
    Public Function JinryoRead(ByVal Saup As String, ByVal Weibgu As String, ByVal Chart As String, ByVal Ibymd As String, ByVal Yuhyung As String, ByVal Jinchal As String, ByVal Ymd As String, Optional ByVal Chojae As String = "", Optional ByVal Gongsang As String = "", Optional ByVal jTime As String = "", Optional ByVal Yewe As String = "", Optional ByVal Chymd As String = "", Optional ByVal nDuty As String = "", Optional ByVal examIndex As String = "", Optional ByVal ykAuto As Double = 0, Optional ByVal jdER As String = "", Optional ByVal bohunGubun As String = "00", Optional ByVal itauto As Double = 0, Optional ByVal chauto As Double = 0, Optional ByVal seekTrue As Boolean = False) As String Implements IPublicMain.jinryoRead
        Dim checkMsg As String
        Dim msgKind As String
        Dim resultMsg As String
        Dim kwamok As String
        Dim gyobuTable As String

        ' For Weibgu "1" this loads It and WJ first, so It.Ibymd is ready for the status check
        ' below.
        If Trim(Weibgu) = "1" Then
            Methods.ItRead(It, WJ, CInt(itauto), CInt(chauto), Ibymd, Chart, Yuhyung, Ymd, False)
        End If

        If Trim(Saup) = "" And Trim(Jinchal) = "" Then
            JinchalCheck3(CStr(com_Jinchal.SelectedValue), Ymd, Saup, "", "0")
        End If
        ' A blank Jinchal is looked up in the monthly JR table; for a yyyyMMdd Ymd, Mid(Ymd, 1, 6)
        ' keeps the year and month.
        If Jinchal = "" Then
            Jinchal = Methods.GetJinchal(JRTABLE & Mid(Ymd, 1, 6), It, WJ.Jinchal, Jinchal, CStr(com_Jinchal.SelectedValue), Chart, Weibgu, Yuhyung, Ymd, DbName & Saup, False)
        End If

        checkMsg = PStatusData.GetCheckMsg(mUsrR, Saup, Chart, Weibgu, Ymd, It.Ibymd)
        msgKind = Strings.Left(checkMsg, 1)?.Trim()
        ' For users whose Bu is not "06", an 'N' status ends the read. For "06" users it becomes a
        ' 'P' message and loading goes on; for example "Nabc" turns into "Pabc".
        If msgKind = "N" Then
            If mUsrR.Bu <> "06" Then
                Return checkMsg
            End If
            checkMsg = "P" & Mid(checkMsg, 2)
        ElseIf msgKind = "U" Then
            If mUsrR.Bu = "06" Then
                checkMsg = "P" & Mid(checkMsg, 2)
            Else
                Msg(Mid(checkMsg, 3), MessageBoxButtons.OK, 1, "")
            End If
        End If

        ' kwamok starts as Nothing, and this same variable is later handed to JRStructRead.
        kwamok = Nothing
        resultMsg = Methods.SaupKwamokCheck(Saup, kwamok, Jinchal, Ymd, CStr(com_Jinchal.SelectedValue))
        If resultMsg <> "" Then
            Return resultMsg
        End If

        ' A blank Yuhyung falls back to the value held in WJ, and that value is used for all later
        ' checks and reads.
        If Yuhyung = "" Then Yuhyung = Trim(WJ.Yuhyung)
        resultMsg = Methods.ChartUsingCheck(Saup, Chart, WJ.Suname, Weibgu, Yuhyung, Jinchal, Ymd, mUsrR.ID)
        If resultMsg <> "" Then
            Return resultMsg
        End If

        modDataSeek.jinryoTableCheck(FromEntry, Saup, Ymd, False, Chart)
        KBYS = Methods.KibonRead(Saup, Ymd, Yuhyung, False)
        txt_Special.Text = Trim(WJ.Chamgo)
        ' The Tag keeps the WJ log key next to the note text.
        txt_Special.Tag = clsWj.GetData_Log(Chart, New String() {"wj_logauto"}).logAuto
        ' Stored RTF replaces the plain text set above where it gives that text back.
        If WJ.Rtf <> "" Then txt_Special.Rtf = WJ.Rtf
        Methods.RtfCheck(txt_Special, WJ.Chamgo)

        ' Only a result starting with 'n' or 'N' stops the read; any other non-empty text from
        ' this check is dropped.
        resultMsg = Methods.Message4Check(careR, WJ, Yuhyung, Weibgu, Ymd, Saup, Chart, Jinchal)
        If UCase(Strings.Left(resultMsg, 1)) = "N" Then
            Return resultMsg
        End If

        gyobuTable = KBTABLE & Mid(Ymd, 1, 6)
        ' A True result loads the gyobu, JN and JC data. On False, if Yewe is blank, the gyobu
        ' combo is seeded with the table's highest number and sub-number 0, so a highest value of
        ' 12 gives "12:0". The period comes from WSREC either way.
        If Methods.JRStructRead(JR, JN, WJ, It, JRTABLE, DbName, Saup, Weibgu, Chart, Yuhyung, Jinchal, Ymd, bohunGubun, kwamok, Chojae, jTime, Gongsang, Yewe, nDuty, ykAuto, mUsrR.ID, examIndex, jdER, txt_tdbTime.Text, Nothing, Nothing, Nothing, False) Then
            Methods.GyobuQuery(JR, DbName, gyobuTable, txt_Gigan, com_Gyobu)
            Methods.JnStructRead(JN, JR, WJ, DbName, JNTABLE & Mid(Ymd, 1, 6))
            ReadJc(Ymd, False)
        Else
            If Trim(JR.Yewe) = "" Then
                Dim maxGyobu As Integer = modDataSeek.MaxGyobuQuery(DbName, gyobuTable, Saup, Ymd)
                Dim gyobuSub As Integer = 0
                com_Gyobu.Items.Clear()
                com_Gyobu.Items.Add(CStr(maxGyobu) & ":" & CStr(gyobuSub))
                com_Gyobu.Text = CStr(maxGyobu) & ":" & CStr(gyobuSub)
            End If
            txt_Gigan.Text = CStr(myVal(WSREC.Gigan))
        End If

        ' The status message, possibly rewritten to 'P', is still returned after a successful load
        ' so the caller can act on it.
        If checkMsg <> "" Then
            Return checkMsg
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Needs JR to be filled already; isSelfLoaded is passed straight to JcStructRead.
    ''' </summary>
    Private Sub ReadJc(ByVal ymd As String, Optional isSelfLoaded As Boolean = False)
        Methods.JcStructRead(JC, JR, DbName, JCTABLE & Mid(ymd, 1, 6), frmChamgo, frmPrescription, txt_Joje, txt_Jungsang, isSelfLoaded)
    End Sub

    ''' <summary>
    ''' Only reads JR, WJ, It and Schedule and writes controls. The one exception is JR: Time can be
    ''' replaced by the inDate value and Jr7 is always recomputed.
    ''' </summary>
    Private Sub InjukSetting()
        Dim ibDate As String
        Dim ibwonNm As String
        Dim sjInfoString As String

        com_Yuhyung.SelectedValue = Trim(JR.Yuhyung)
        com_Chojae.SelectedValue = JR.Chojae

        com_Jinchal.SelectedValue = JR.Jinchal
        jMod.Combo.SetInOut(com_InOut)
        jMod.Combo.SetConsult(com_Consult)
        jMod.Combo.Exam(com_ExamIndex, JR.Chojae)

        ' ibDate and JR.Ymd are compared as text against fixed yyyyMMdd cutoffs, which orders
        ' correctly because the width is fixed.
        ibDate = Format(Schedule, "yyyyMMdd")
        ibwonNm = ""
        txt_Chart.Text = JR.Chart

        txt_Suname.Text = JR.Suname
        txt_Sexage.Text = JR.Sex & "/" & JR.Age
        ' Under age 8, the name box is tinted and the age text gains the month count from Gaewol.
        If JR.Age < 8 Then
            txt_Suname.BackColor = ConvertToRbg("FFFFC0")
            txt_Sexage.Text = JR.Sex & "/" & JR.Age & "세 " & JR.Gaewol & "개월"
        Else
            txt_Suname.BackColor = Color.White
        End If

        '/ 선택환자 찾아서 주소읽기
        ibwonNm = Trim(WJ.juso)
        ' With no address in WJ, the name matching WJ.Post is read from pt and Bunji is appended.
        ' If no row matches, ibwonNm stays "".
        If Trim(ibwonNm) = "" Then
            Dim sqlText As String
            Dim mRs As MySqlDataReader

            sqlText = String.Format("SELECT pt_myung FROM pt 
                    WHERE pt_post = '{0}' ", MySqlHelper.EscapeString(WJ.Post & ""))
            mRs = MyReader(myCon, sqlText, WSREC.DbDir)
            If mRs.HasRows Then
                mRs.Read()
                ibwonNm = Trim(mRs!pt_myung & "") & " " & WJ.Bunji
            End If
            mRs.Close()
            mRs.Dispose()
        End If

        ' The "____" placeholder is replaced by characters 9 to 12 of inDate.
        If JR.Time = "____" Then JR.Time = Mid(JR.inDate, 9, 4)
        txt_tdbTime.Text = JR.Time

        txt_Yewe.Text = JR.Yewe
        ' The Gongsang value is shown only for Yuhyung "04" or "05"; every other type forces "0".
        If JR.Yuhyung = "04" Or JR.Yuhyung = "05" Then
            com_Gongsang.SelectedValue = UCase(JR.Gongsang)
        Else
            com_Gongsang.SelectedValue = "0"
        End If
        com_Mansung.SelectedValue = Trim(WJ.Mansung)
        com_Consult.SelectedValue = JR.Jr2

        com_InOut.SelectedValue = JR.Jr1

        If JR.Stat = "1" Then chk_Stat.Checked = True Else chk_Stat.Checked = False

        ' Checked when sjHuhyu is "9", or when the record is unsaved (Auto = 0) and WJ.bhEtc1 is
        ' "1".
        chk_SjHuhyu.Checked = (JR.sjHuhyu = "9" OrElse (JR.Auto = 0 AndAlso WJ.bhEtc1 = "1"))
        If JR.Gongdong = "1" Then chk_Gongdong.Checked = True Else chk_Gongdong.Checked = False
        If Trim(JR.Gongje) = "1" Then chk_Pregnant.Checked = True Else chk_Pregnant.Checked = False
        If JR.Toyak = 1 Then chk_NotIbwon.Checked = True Else chk_NotIbwon.Checked = False
        chkDiff.Checked = Trim(JR.disNumber) = "1"
        chkPatientIndex.Checked = Trim(JR.patientIndex) = "1"

        com_SjGubun.SelectedValue = Trim(JR.sjGubun)

        ' Weibgu "2" enables the exam combo from the cutoff, but restores Etc7 only for saved
        ' records. WhanWha always enables it and restores Etc7. Otherwise the combo is disabled
        ' and cleared.
        If Trim(JR.Weibgu) = "2" And Trim(ibDate) >= "20120401" Then
            com_ExamIndex.Enabled = True
            If JR.Auto > 0 Then com_ExamIndex.SelectedValue = Trim(JR.Etc7)
        ElseIf WhanWha Then
            com_ExamIndex.Enabled = True
            com_ExamIndex.SelectedValue = Trim(JR.Etc7)
        Else
            com_ExamIndex.Enabled = False
            com_ExamIndex.SelectedIndex = -1
        End If

        sjInfoString = clsCommon.GetChartInfoString(WJ, JR, Schedule, ibwonNm)
        tipInfo.SetToolTip(lblTop2_차트, sjInfoString)

        If Trim(JR.Weibgu) = "1" Then
            If IsDate(Format(myVal(It.Ibymd), "0000-00-00")) Then
                txt_Ibymd.Text = Format(myVal(It.Ibymd), "0000-00-00")
                ' Counts days inclusively, so an admission on ibDate itself gives 1 and one three
                ' days earlier gives 4.
                Dim inDays As Integer = DateDiff("d", Format(myVal(It.Ibymd), "0000-00-00"), Format(myVal(ibDate), "0000-00-00")) + 1
                txt_HD.Text = Format(inDays, "#,###")
            End If
            com_Consult.SelectedValue = Trim(JR.Jr2)

            txt_Kwamyung.Text = jMod.GetIbwonKwamokName()
            ' Bscode is split into characters 1-3, 4-7 and 8-9 and joined with "/".
            txt_Byungsil.Text = Strings.Left(It.Bscode, 3) & "/" & Mid(It.Bscode, 4, 4) & "/" & Mid(It.Bscode, 8, 2)
        End If
        JR.Jr7 = clsCommon.GonghyuCheck(JR.Ymd)
        If Trim(JR.Weibgu) = "2" And Trim(JR.Etc8) <> "0" Then
            ' And binds tighter than Or here. So Etc8 "5" applies under Gongsang "4" with Yuhyung
            ' "04"/"05", or under Gongsang "7" with "04".
            If Trim(JR.Gongsang) = "4" And (Trim(JR.Yuhyung) = "04" Or Trim(JR.Yuhyung) = "05") Or Trim(JR.Gongsang) = "7" And Trim(JR.Yuhyung) = "04" Then
                Select Case Trim(JR.Etc8)
                    Case "5"
                        com_Consult.SelectedValue = JR.Etc8
                End Select
            ElseIf (Trim(JR.Yuhyung) = "04" Or Trim(JR.Yuhyung) = "05") And Trim(JR.Ymd) >= "20090701" And JR.Age >= 75 And Trim(WJ.Wj12) >= "1" And Trim(WJ.Wj12) <= "9" Then
                Select Case Trim(JR.Etc8)
                    Case "6"
                        com_Consult.SelectedValue = JR.Etc8
                End Select
            End If
        End If
        ' These two boxes are only ever checked here, never cleared.
        If Trim(JR.Etc6) = "1" Then chk_Duty.Checked = True
        If Trim(JR.Etc13) = "1" Then chk_Restrict.Checked = True
        If WhanWha Or jMod.CheckJinryoRequest Then
            chk_Request.Visible = True
            chk_Request.Checked = Trim(JR.Etc15) = "1"
        Else
            chk_Request.Visible = False
        End If

        ' Shown only for Weibgu "2" when YaksaSangn returns True for this Saup and date.
        chk조제료미산정.Visible = JR.Weibgu = "2" AndAlso Methods.YaksaSangn(JR.Saup, JR.Ymd)
        chk조제료미산정.Checked = JR.jojeNotCalculate = "1"

        chkPulv.Checked = JR.Pulv = "1"
        ' Shown only for Weibgu "1" records dated at or after the cutoff.
        If Trim(JR.Weibgu) = "1" And Trim(JR.Ymd) >= "20210104" Then
            chk감염X.Visible = True
            chk감염X.Checked = JR.notInfectSupervision = "1"
        Else
            chk감염X.Visible = False
        End If

        Dim bubTx As String = Methods.GetBuBcode(JR.Jinchal, JR.Ymd)
        ' Checked only when GetBuBcode returns "20" for this Jinchal and date.
        chk투석.Checked = bubTx = "20"

        ' ibwonNm, which may be "" when no address was found, is passed on; the chart is then
        ' loaded into the patient group control.
        Call InjukInformation(ibwonNm)
        UserPatientBunryu1.ChartLoad(JR.Chart)
    End Sub

End Class
