' Fills the form's header controls from the shared _mainRecord, _workRecord and _treatmentRecord
' fields and builds the window title from patient details. While it does so, it writes a few
' derived values (Time, Jr2, Jr7) back into _mainRecord. Those records must be loaded before
' InjukSetting runs, and InjukSetting ends by calling InjukInformation so the title reflects the
' same data. Tab-change handlers load each tab's content on demand through jMod.uCtrl.DataLoad,
' passing one Kind value per tab, and the OpenFlag field suppresses that loading while the form is
' opening. The remaining helpers dock the right-hand panel according to a setting and keep the tab
' order and control sizes in mySet.
Imports ComPublic
Imports pelnodexModCommon
Partial Public Class frmNewHJinchal
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements ComPublic.IPublicMain
    Implements INewJinchal
    Implements IPublicMainJin

    Public Sub InjukSetting()
        ''입국등록인경우 
        jMod.Combo.SetInOut(com_InOut)
        jMod.Combo.SetConsult(com_Consult)
        ' Schedule is formatted as fixed-width yyyyMMdd, so the later plain string comparisons
        ' against literals such as "20120401" order correctly as dates.
        Dim Shdlymd As String = Format(Schedule, "yyyyMMdd")
        txt_Chart.Text = _mainRecord.Chart
        txt_Suname.Text = _mainRecord.Suname
        ' Patients under 8 get a tinted name box and a months part in the sex/age text, for
        ' example "M/3세 5개월"; everyone else gets "M/40".
        If _mainRecord.Age < 8 Then
            txt_Suname.BackColor = ConvertToRbg("FFFFC0")
            txt_SexAge.Text = _mainRecord.Sex + "/" & _mainRecord.Age & "세 " & _mainRecord.Gaewol & "개월"
        Else
            txt_Suname.BackColor = System.Drawing.Color.White
            txt_SexAge.Text = _mainRecord.Sex & "/" & _mainRecord.Age
        End If
        ChojaeSetting() '초진/재진 로드
        com_Yuhyung.SelectedValue = Trim(_mainRecord.Yuhyung)
        com_Chojae.SelectedValue = _mainRecord.Chojae
        com_Jinchal.SelectedValue = _mainRecord.Jinchal
        ' A Time of "____" is replaced by characters 9 to 12 of inDate and stored back into
        ' _mainRecord, so later code sees the filled value.
        If _mainRecord.Time = "____" Then
            _mainRecord.Time = Mid(_mainRecord.inDate, 9, 4)
        End If
        txt_tdbTime.Text = Ttrim(_mainRecord.Time)
        txt_Yewe.Text = _mainRecord.Yewe

        If _mainRecord.Yuhyung = "04" Or _mainRecord.Yuhyung = "05" Then
            com_Gongsang.SelectedValue = UCase(_mainRecord.Gongsang)
        Else
            com_Gongsang.SelectedValue = "0" '0:"기타"
        End If
        com_Mansung.SelectedValue = Trim(_workRecord.Mansung)

        com_Consult.SelectedValue = _mainRecord.Jr2
        com_InOut.SelectedValue = _mainRecord.Jr1
        chk_Stat.Checked = If(_mainRecord.Stat = "1", True, False)
        ' The box is checked when sjHuhyu is "9". Otherwise it is checked only when Auto is 0 and
        ' bhEtc1 is "1".
        chk_SjHuhyu.Checked = If(_mainRecord.sjHuhyu = "9", True, If(_mainRecord.Auto = 0 AndAlso _workRecord.bhEtc1 = "1", True, False))
        chk_Gongdong.Checked = If(_mainRecord.Gongdong = "1", True, False)
        chk_Pregnant.Checked = If(Trim(_mainRecord.Gongje) = "1", True, False)
        chk_NotIbwon.Checked = _mainRecord.Toyak = 1
        chkdiff.Checked = If(Trim(_mainRecord.disNumber) = "1", True, False)
        com_SjGubun.SelectedValue = Trim(_mainRecord.sjGubun)
        If Trim(_mainRecord.Weibgu) = "2" And Trim(Shdlymd) >= "20120401" Then '보훈유형코드 추가(중증외상여부)
            com_ExamIndex.Enabled = True
            com_ExamIndex.SelectedValue = Trim(_mainRecord.Etc7)
        End If
        ' Enabling the exam index here needs every part of this condition to hold. Which It6 value
        ' qualifies depends on whether Setup104 is "Y": it must be "9" when Setup104 is "Y" and
        ' "1" otherwise.
        If _mainRecord.Ymd >= "20150715" And UCase(WSREC.Setup238) = "Y" And _mainRecord.Weibgu = "1" _
              And _treatmentRecord.It5 = "1" And (UCase(WSREC.Setup104) <> "Y" And _treatmentRecord.It6 = "1" Or UCase(WSREC.Setup104) = "Y" And _treatmentRecord.It6 = "9") Then '2015-07
            com_ExamIndex.Enabled = True
            com_ExamIndex.SelectedValue = Trim(_mainRecord.Etc7)
        Else
            com_ExamIndex.Enabled = False
            com_ExamIndex.SelectedIndex = -1
        End If

        ' The chart label's tooltip carries the combined chart information built from the work and
        ' main records, the schedule and the address.
        Dim sToolTip As String = clsCommon.GetChartInfoString(_workRecord, _mainRecord, Schedule, _workRecord.juso)
        tipInfo.SetToolTip(lblTop2_차트, sToolTip)

        If Trim(_mainRecord.Weibgu) = "1" Then
            ' An empty or "0" Jr2 compares below "1" as a string, so ConsultCheck computes a value
            ' and stores it into _mainRecord before the consult combo is set.
            If Trim(_mainRecord.Jr2) < "1" Then
                _mainRecord.Jr2 = ConsultCheck(_mainRecord.Saup, _mainRecord.Weibgu, _mainRecord.Chart, _mainRecord.Yuhyung, _mainRecord.Jinchal, _mainRecord.Ymd, _treatmentRecord.Ibymd)
            End If
            com_Consult.SelectedValue = Trim(_mainRecord.Jr2)  '진찰상담코드 call (2002.2.)
        End If
        ' Jr7 is always recomputed from the visit date, whatever it held before.
        _mainRecord.Jr7 = clsCommon.GonghyuCheck(_mainRecord.Ymd)

        ''재원중에 처방등록,한방처방등록 에서 진찰한경우 기존 진료과로 등록되지않게
        If PGNAME = "처방등록" Or PGNAME = "한방처방등록" Then
            ' This applies only when the form was opened from one of the two named programs and an
            ' existing record is found for the chart on the schedule date.
            If JrExist(_mainRecord.Chart, Shdlymd, _mainRecord.Saup, HANBANG, JRTABLE) = True Then '0812
                If PJINCHAL = "" Then
                    Dim oSeek As String
                    ' An empty result from ConsultJinchalSeek leaves the record's own Jinchal
                    ' selected.
                    oSeek = ConsultJinchalSeek(_mainRecord.Chart, _treatmentRecord.Ibymd, Format(Schedule, "yyyyMMdd"), _treatmentRecord.Jaboyn)
                    If oSeek = "" Then
                        com_Jinchal.SelectedValue = _mainRecord.Jinchal
                    Else
                        Dim fds As Boolean = False
                        ' The combo items are matched by key instead of by SelectedValue. If no
                        ' item's key equals oSeek, the selection falls back to the record's
                        ' Jinchal.
                        For Each dds In com_Jinchal.Items
                            If dds.key = oSeek Then
                                com_Jinchal.SelectedItem = dds
                                fds = True
                                Exit For
                            End If
                        Next
                        If fds = False Then com_Jinchal.SelectedValue = _mainRecord.Jinchal
                    End If
                End If


            End If
        End If

        ' For Weibgu "2" with a non-zero Etc8, Etc8 can override the consult combo, but only in
        ' two cases: the value "5" in the first branch, or the value "6" in the second branch,
        ' which also requires age 75 or more and a Wj12 from "1" to "9".
        If Trim(_mainRecord.Weibgu) = "2" And Trim(_mainRecord.Etc8) <> "0" Then
            If Trim(_mainRecord.Gongsang) = "4" And (Trim(_mainRecord.Yuhyung) = "04" Or Trim(_mainRecord.Yuhyung) = "05") Or _
                   Trim(_mainRecord.Gongsang) = "7" And Trim(_mainRecord.Yuhyung) = "04" Then
                Select Case Trim(_mainRecord.Etc8)
                    Case "5" : com_Consult.SelectedValue = _mainRecord.Etc8
                End Select
            ElseIf (Trim(_mainRecord.Yuhyung) = "04" Or Trim(_mainRecord.Yuhyung) = "05") And Trim(_mainRecord.Ymd) >= "20090701" And _mainRecord.Age >= 75 And Trim(_workRecord.Wj12) >= "1" And Trim(_workRecord.Wj12) <= "9" Then '접수 내 진료시 '상담7-1
                Select Case Trim(_mainRecord.Etc8)
                    Case "6" : com_Consult.SelectedValue = _mainRecord.Etc8
                End Select
            End If
        End If


        chk_Duty.Checked = If(_mainRecord.Etc6 = "1", True, False)
        chk_Restrict.Checked = If(_mainRecord.Etc13 = "1", True, False)
        chk_Request.Visible = jMod.CheckJinryoRequest
        ' The request box is checked only when the request feature is on; when it is off, the box
        ' is also hidden.
        chk_Request.Checked = If(jMod.CheckJinryoRequest AndAlso _mainRecord.Etc15 = "1", True, False)
        If Trim(_mainRecord.Weibgu) = "1" Then
            txt_Ibymd.Text = sFormat(_treatmentRecord.Ibymd, "0000-00-00")
            If IsDate(sFormat(_treatmentRecord.Ibymd, "0000-00-00")) = True Then
                ' The day count includes the admission day. An Ibymd two days before Ymd gives
                ' DateDiff 2 plus 1, so 3 is shown. The count is skipped when Ibymd does not form
                ' a valid date.
                txt_HD.Text = DateDiff("d", sFormat(_treatmentRecord.Ibymd, "0000-00-00"), sFormat(_mainRecord.Ymd, "0000-00-00")) + 1
            End If
            ' Bscode is converted to a number and shown in three groups, so a non-numeric code
            ' becomes 0 before formatting.
            txt_Byungsil.Text = Format(myVal(_treatmentRecord.Bscode), "000/0000/00")
        End If '외래or입원
        txt_Kwamyung.Text = jMod.GetIbwonKwamokName()

        InjukInformation()
        UserPatientBunryu1.ChartLoad(_mainRecord.Chart) '2020-09-08
    End Sub

    '타이틀에 환자기본사항
    Public Sub InjukInformation()
        If WSREC.TitleInfoSetting = False Then Exit Sub
        Dim Hpext As String = If(_workRecord.hpTel <> "", String.Format("휴대폰번호:{0} ", _workRecord.hpTel), "")
        ' Only the first seven characters of Jumin are shown, formatted as six digits, a hyphen
        ' and one digit.
        Dim rrn = String.Format("주민번호:{0}****** ", sFormat(Mid(_workRecord.Jumin, 1, 7), "000000-0"))  '뒤 6자리 숨김
        Dim sjgbn As String = "" : Dim SJGubun As String = "" : Dim Saupmyung As String = "" : Dim Sagoymd As String = ""
        Dim Jumin As String = "" : Dim Piboname As String = ""

        If _mainRecord.SaupKiho <> "" Then
            Jumin = String.Format("사업기호:{0} ", _mainRecord.SaupKiho)
        End If

        Saupmyung = If(_workRecord.Saupmyung <> "" And _mainRecord.Yuhyung >= "05", String.Format("사업명칭:{0} ", _workRecord.Saupmyung), "")
        If _mainRecord.Jungno <> "" Then
            sjgbn = String.Format("증번호:{0} ", _mainRecord.Jungno)
        End If

        Dim buk As String = ""

        ' The class text is produced only for Yuhyung "05" with a Jongbl above "0". Codes other
        ' than 1, 2, 4, 7 and 9 leave SJGubun empty.
        If Trim(_mainRecord.Yuhyung) = "05" And Trim(_mainRecord.Jongbl) <> "" And Trim(_mainRecord.Jongbl) > "0" Then
            Select Case _mainRecord.Jongbl
                Case 1 : SJGubun = "종별:1 종 "
                Case 2 : SJGubun = "종별:2 종 "
                Case 4 : SJGubun = "종별:행려 "
                Case 7 : SJGubun = "종별:장애 "
                Case 9 : SJGubun = "종별:노숙자및외국인 "
            End Select
        End If

        Piboname = If(_workRecord.Piboname <> "", String.Format("피보성명:{0} ", _workRecord.Piboname), "")

        Dim Sagoyn As String = ""
        Dim sGubun As String = ""
        Dim uOkymd As String = ""  '20070720 '사고 '승인일자
        ' Only Yuhyung "07" and "08" add the extra labelled fields. Both reuse the same
        ' work-record columns under different captions.
        Select Case Trim(_mainRecord.Yuhyung)
            Case "07"
                Sagoyn = If(_workRecord.Sagoymd <> "", String.Format("차량번호:{0} ", _workRecord.Upchemyung), "")
                sGubun = If(_workRecord.Sungkiho <> "", String.Format("가해자명:{0} ", _workRecord.Sungkiho), "")
                If Len(_workRecord.Sagoymd) = 8 Then '2015-03-04 
                    Dim nDate As String = Format(Val(_workRecord.Sagoymd), "0000-00-00")
                    ' The day count includes the accident day. An accident three days before
                    ' Schedule shows " (4일) ". The count is built only when Sagoymd has exactly 8
                    ' characters.
                    Dim res = Schedule - CDate(nDate)
                    buk = " (" & res.Days + 1 & "일) "
                    Sagoymd = "사고일자:" & Trim(_workRecord.Sagoymd) & buk & " "
                Else
                    Sagoymd = " "
                End If
                uOkymd = If(_workRecord.Okymd <> "", String.Format("사고시각: {0} ", _workRecord.Okymd), "")
            Case "08"
                Sagoyn = If(_workRecord.Sagoymd <> "", String.Format("업 체 명:{0} ", _workRecord.Upchemyung), "")
                sGubun = If(_workRecord.Sungkiho <> "", String.Format("성립기호:{0} ", _workRecord.Sungkiho), "")
                Sagoymd = If(_workRecord.Sagoymd <> "", String.Format("발생일자:{0} ", _workRecord.Sagoymd), "")
                uOkymd = If(_workRecord.Okymd <> "", String.Format("승인일자:{0} ", _workRecord.Okymd), "")
        End Select
        Dim sju As String = If(_workRecord.juso <> "", String.Format("주소:{0} ", _workRecord.juso), "")
        Dim dmd = LTrim(rrn) & LTrim(Hpext) & LTrim(SJGubun) & LTrim(Saupmyung) & LTrim(Piboname) & LTrim(sju) & LTrim(sGubun) & LTrim(Sagoyn) & LTrim(Sagoymd) & LTrim(uOkymd)
        ' The title has the form "PGNAME[user ID] details". LTrim strips the lone space that
        ' Sagoymd holds when it has no date.
        Me.Text = String.Format("{0}[{1}] {2}", PGNAME, _currentUser.ID, dmd)
    End Sub

    Private Sub stab_Main_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles stab_Main.SelectedTabChanged
        ' When tabMoving is Nothing, the null-conditional comparison yields Nothing, which If
        ' treats as false, so the data still loads.
        If tabMoving?.IsWorking = True Then Exit Sub
        If OpenFlag = True Then Exit Sub
        SelectedTabDataLoad_On_stab_main()
    End Sub

    Private Sub sTab_DoctorRecords_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles sTab_DoctorRecords.SelectedTabChanged
        If OpenFlag = True Then Exit Sub '첫로드면 
        ' The tab being left is checked with DoctorRecord_WrittingCheck before the newly selected
        ' tab is read.
        Select Case e.OldTab.Name
            Case stabi_ProgressA.Name : DoctorRecord_WrittingCheck("A")
            Case stabi_ProgressB.Name : DoctorRecord_WrittingCheck("B")
        End Select
        ProgressRead()

    End Sub

    Private Sub ProgressRead()
        Dim TabName As String = sTab_DoctorRecords.SelectedTab.Name
        Select Case TabName
            Case stabi_ProgressA.Name
                jMod.uCtrl.DataLoad(JinModule.UserControlLib.Kind.경과기록)
            Case stabi_ProgressB.Name
                jMod.uCtrl.DataLoad(JinModule.UserControlLib.Kind.의사지시기록)
        End Select
    End Sub

    Private Sub SelectedTabDataLoad_On_stab_main()
        ' Without a chart, or during opening, the strip is forced back to its first tab and
        ' nothing is loaded.
        If txt_Chart.Text = "" Or OpenFlag = True Then
            stab_Main.SelectedTabIndex = 0
            Exit Sub '첫로드면 
        End If
        Dim TabName As String = stab_Main.SelectedTab.Name
        Select Case TabName
            Case stabi_진료이미지.Name : jMod.uCtrl.DataLoad(JinModule.UserControlLib.Kind.진료이미지)
            Case stabi_간호기록.Name : jMod.uCtrl.DataLoad(JinModule.UserControlLib.Kind.간호기록)
            Case stabi_VitalSign.Name : jMod.uCtrl.DataLoad(JinModule.UserControlLib.Kind.VitalSign)
            Case stabi_간호및처치.Name : jMod.uCtrl.DataLoad(JinModule.UserControlLib.Kind.간호및처치)
            Case stabi_임상관찰.Name : jMod.uCtrl.DataLoad(JinModule.UserControlLib.Kind.임상관찰기록지)
            Case stabi_IOSheet.Name : jMod.uCtrl.DataLoad(JinModule.UserControlLib.Kind.IOSheet)
            Case stabi_PT경과기록.Name : jMod.uCtrl.DataLoad(JinModule.UserControlLib.Kind.PT경과기록)
            Case stabi_투석실경과기록.Name : jMod.uCtrl.DataLoad(JinModule.UserControlLib.Kind.투석실경과기록)
        End Select
    End Sub

    Private Sub tab_특이_SelectedTabChanging(sender As Object, e As DevComponents.DotNetBar.TabStripTabChangingEventArgs) Handles tab_특이.SelectedTabChanging
        If OpenFlag = True Then Exit Sub

        If _mainRecord.Chart = "" Then
            ' OpenFlag is raised around the index reset so the Changing event it re-raises exits
            ' at the guard above. The requested change itself is then cancelled.
            OpenFlag = True
            tab_특이.SelectedTabIndex = 0
            e.Cancel = True
            OpenFlag = False
            Exit Sub
        End If
        Select Case e.NewTab.Text
            Case "참고"
                ' When the panel is enabled, the notes window opens at the form's location and the
                ' tab switch is cancelled, so the current tab stays selected. Otherwise the tab
                ' switches normally.
                If StackPanel1.Enabled = True Then '권한
                    Dim Loc0 As Point = Me.Location
                    jMod.Forms.Show_참고사항(Loc0)
                    e.Cancel = True
                End If
            Case "식이"
                frmfood.Environment_Setting()
        End Select
    End Sub

    Private Sub tab_주요증상_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles tab_주요증상.SelectedTabChanged
        ' The diagnosis tab reloads surgery data each time it is selected.
        If tab_주요증상.SelectedTab.Text = "진단" Then

            PORead()
        End If
    End Sub

    Private Sub PORead()
        '수술
        Dim Shdlymd As String = Format(Schedule, "yyyyMMdd")
        ' Single quotes in the chart and admission date are doubled so the values stay inside the
        ' SQL string literals.
        Dim p As PoModel = PoData.GetModel("po_susulymd, po_remark, po_operation", String.Format("AND po_chart = '{0}' AND po_ibymd = '{1}'", Replace(_mainRecord.Chart, "'", "''"), Replace(_treatmentRecord.Ibymd, "'", "''")))
        Dim pb As Integer
        If p.hasData Then
            If IsDateYmd(p.susulymd) = True Then
                ' pb is the number of days from the surgery date to the schedule date; surgery two
                ' days earlier gives 2. When it is 0 (same day or an invalid date), txt_Pod keeps
                ' whatever text it already had.
                pb = DateDiff("d", Format(Val(p.susulymd), "0000-00-00"), Format(Val(Shdlymd), "0000-00-00"))
            End If
            txt_Opymd.Text = Dtrim(p.susulymd)
            If pb <> 0 Then txt_Pod.Text = pb '2003/2/2
            txt_Diagnosis.Text = p.remark
            txt_Operation.Text = p.operation
        End If
    End Sub

    Private Sub stab_과거력_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles sTab_과거력.SelectedTabChanged
        If txt_Chart.Text = "" Then
            sTab_과거력.SelectedTabIndex = 0
            Exit Sub
        End If

        Select Case sTab_과거력.SelectedTab.Name
            ' The 과거력 tab needs no loading; the other tabs each load their own Kind.
            Case tabi_과거력.Name : Exit Sub
            Case tabi_약수가.Name : jMod.uCtrl.DataLoad(JinModule.UserControlLib.Kind.약수가)
            Case tabi_분류별.Name : jMod.uCtrl.DataLoad(JinModule.UserControlLib.Kind.분류별)
            Case tabi_상병별.Name : jMod.uCtrl.DataLoad(JinModule.UserControlLib.Kind.상병별)
            Case tabi_묶음별.Name : jMod.uCtrl.DataLoad(JinModule.UserControlLib.Kind.묶음별)
            Case tabi_증상.Name : jMod.uCtrl.DataLoad(JinModule.UserControlLib.Kind.증상)
        End Select
    End Sub

    Private Sub DisplaySet()
        ' The panel and its splitter are docked to the same side so the splitter stays next to the
        ' panel.
        If setting.prop화면디스플레이 = 화면디스플레이.왼쪽 Then
            pnl우측.Dock = DockStyle.Left
            split우측.Dock = DockStyle.Left
        Else
            pnl우측.Dock = DockStyle.Right
            split우측.Dock = DockStyle.Right
        End If
    End Sub
    ''' <summary>탭 이동 순서 로드</summary>
    Private Sub SettingLoad_TabMoving()
        tabMoving.Load(mySet.NewHJinchal_TabMainSetting)
    End Sub
    ''' <summary>탭 이동 순서 저장</summary>
    Private Sub SettingSave_TabMoving()
        Dim sSetting As String = tabMoving.GetSaveString()
        ' An empty save string leaves the previously stored order untouched instead of overwriting
        ' it.
        If sSetting = "" Then Exit Sub
        mySet.NewHJinchal_TabMainSetting = sSetting
        mySet.Save()
    End Sub
    ''' <summary>탭 이동 순서 설정 제거</summary>
    Private Sub SettingClear_TabMoving()
        ' Setting the value to Nothing and saving makes the next SettingLoad_TabMoving read no
        ' stored order.
        mySet.NewHJinchal_TabMainSetting = Nothing
        mySet.Save()
    End Sub

    Private Sub ControlsLoad()
        ' A missing size collection makes the null-conditional comparison Nothing, which counts as
        ' false, so the form opens maximized, as it does for an empty collection.
        If mySet.NewHJinchal_ControlsSize?.Count > 0 Then
            ControlsSize_Load(Me, mySet.NewHJinchal_ControlsSize)
        Else
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub
End Class
