Imports System.Reflection
Imports pelnodexModCommon.modCommon
Imports melriLin

' The EMR consultation screen (EMR진료실), made as the start makes it, driven through its buttons.
Public Class EMRJinchalTests
    Private Const Chart As String = "94000001"
    Private ReadOnly Ym As String = Format(Now, "yyyyMM")

    Private Shared Sub Handler(target As Object, name As String, Optional e As EventArgs = Nothing)
        target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {Nothing, If(e, EventArgs.Empty)})
    End Sub
    Private Shared Function Ctl(f As Form, name As String) As Control
        Return CType(Field(f, "_" & name), Control)
    End Function
    ' The button's Click handler, as a click runs it.
    Private Shared Sub Click(f As Form, name As String)
        Handler(f, name & "_Click")
    End Sub
    Private Shared Function Field(target As Object, name As String) As Object
        Return target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(target)
    End Function

    ' The patient, a diagnosis code and an order code; the visit tables of the month emptied of the patient.
    Private Sub Seed()
        Session()
        Cleanup()
        Sql("cs2002", "INSERT INTO wj (wj_chart, wj_suname, wj_sex, wj_birthday, wj_jumin, wj_juso, wj_chamgo, wj_rtf) VALUES (@p0, 'EMR환자', 'M', '19800101', '8001011234567', '서울', '', '')", Chart)
        Sql("cs2002", "INSERT INTO bh (bh_chart, bh_chymd, bh_yuhyung) VALUES (@p0, '20000101', '04')", Chart)
        Sql("cs2002", "REPLACE INTO sk (sk_code, sk_ymd, sk_kormyung) VALUES ('E4W01', '20000101', '시험상병')")
        Sql("cs2002", "REPLACE INTO ys (ys_code, ys_kormyung, ys_gu) VALUES ('E4WYS1', '시험약', '01')")
    End Sub

    Private Sub Cleanup()
        Sql("cs2002", "DELETE FROM wj WHERE wj_chart = @p0", Chart)
        Sql("cs2002", "DELETE FROM bh WHERE bh_chart = @p0", Chart)
        Sql("cs2002", "DELETE FROM it WHERE it_chart = @p0", Chart)
        Sql("cs2002", "DELETE FROM jd WHERE jd_chart = @p0", Chart)
        Sql("cs2002", "DELETE FROM progressnote WHERE prog_chart = @p0", Chart)
        Sql("cs2002", "DELETE FROM proghis WHERE ph_chart = @p0", Chart)
        Sql("cs2002", "DELETE FROM bsh WHERE bsh_chart = @p0", Chart)
        Sql("cs2002", "DELETE FROM sjc WHERE sjc_chart = @p0", Chart)
        Sql("cs2002", "DELETE FROM inroll WHERE ir_chart = @p0", Chart)
        Sql("cs2002", "DELETE FROM jsd WHERE jsd_chart = @p0", Chart)
        Sql("cs2002", "DELETE FROM loginacclog WHERE lal_chart = @p0", Chart)
        Sql("cs2002", "DELETE FROM sk WHERE sk_code = 'E4W01'")
        Sql("cs2002", "DELETE FROM ys WHERE ys_code = 'E4WYS1'")
        For Each t In {"jr", "jy", "js", "jc"}
            If Scalar("information_schema", "SELECT COUNT(*) FROM tables WHERE table_schema = 'csjinryo1' AND table_name = @p0", t & Ym) > 0 Then
                Sql("csjinryo1", "DELETE FROM " & t & Ym & " WHERE " & t & "_chart = @p0", Chart)
            End If
        Next
    End Sub

    ' The screen as the start opens it, shown, with the patient opened by the chart box (Enter).
    Private Function OpenWithPatient() As frmEMRJinchal
        Dim f As frmEMRJinchal = Nothing
        Answering(DialogResult.OK, Sub() f = CType(melriLin.Program.Screens("EMR진료실")(), frmEMRJinchal))
        f.Show()
        Ctl(f, "txt_Chart").Text = "94000001"
        Answering(DialogResult.OK, Sub() Handler2(f, "txt_Chart_KeyDown", New KeyEventArgs(Keys.Enter)))
        Return f
    End Function
    Private Shared Sub Handler2(target As Object, name As String, e As EventArgs)
        target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {target, e})
    End Sub

    ' 초진 picked, a diagnosis and an order put on the visit, as the side lists would.
    Private Shared Sub AddDiagnosisAndOrder(f As frmEMRJinchal)
        CType(Ctl(f, "com_Chojae"), ComboBox).SelectedIndex = 0
        Dim sk As ComPublic.frmSkCodes = Field(f, "frmSkcodes")
        sk.sprCBSk.Sheets(0).RowCount = Math.Max(sk.sprCBSk.Sheets(0).RowCount, 1)
        sk.sprCBSk.Sheets(0).Cells(0, 0).Value = "E4W01"
        Dim pr As ComPublic.frmPrescriptions = Field(f, "frmPrescription")
        pr.OrderInsert_Ys("E4WYS1", "", "", 1, 3, 1, "", "", "", False, "", "", "", "", "", "", "")
    End Sub

    Private Sub Close(f As Form)
        Answering(DialogResult.No, Sub() f.Close())
        f.Dispose()
        Cleanup()
    End Sub

    ' 차트번호 + Enter: the patient's visit opens in the header.
    <Fact>
    Public Sub ChartEnterOpensThePatient()
        Seed()
        Dim f = OpenWithPatient()
        Try
            Assert.Equal("EMR진료실", f.PGNAME)
            Assert.Equal(Chart, f.JrRecord.Chart)
            Assert.Equal("EMR환자", Ctl(f, "txt_Suname").Text)
            Assert.Equal("04", f.JrRecord.Yuhyung)
        Finally
            Close(f)
        End Try
    End Sub

    ' 저장: the visit, its order and its diagnosis go to the month's tables; the screen is cleared.
    <Fact>
    Public Sub SaveWritesTheVisit()
        Seed()
        Dim f = OpenWithPatient()
        Try
            AddDiagnosisAndOrder(f)
            Dim shown = Answering(DialogResult.OK, Sub() Click(f, "btnTop저장"))
            Assert.True(1 = Scalar("csjinryo1", "SELECT COUNT(*) FROM jr" & Ym & " WHERE jr_chart = @p0 AND jr_dc <> '1'", Chart), String.Join("|", shown))
            Assert.Equal("E4WYS1", Scalar("csjinryo1", "SELECT jy_yscode FROM jy" & Ym & " WHERE jy_chart = @p0", Chart))
            Assert.Equal("E4W01", Scalar("csjinryo1", "SELECT js_skcode FROM js" & Ym & " WHERE js_chart = @p0", Chart))
            Assert.Equal("", Ctl(f, "txt_Chart").Text)
        Finally
            Close(f)
        End Try
    End Sub

    ' The font bar's 저장 over a note box (주요증상 _LegacyFontContextCc, 특이사항 _LegacyFontContextSpecial); gives the messages shown.
    Private Shared Function SaveByFontBar(f As Form, bar As String) As List(Of String)
        Dim b = Field(f, bar)
        Dim save As ToolStripButton = b.GetType().GetField("btnSave", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(b)
        Return Answering(DialogResult.OK, Sub() save.PerformClick())
    End Function

    ' The patient opened again from the chart box, clearing the screen first as Enter does.
    Private Shared Sub Reopen(f As frmEMRJinchal)
        Ctl(f, "txt_Chart").Text = Chart
        Answering(DialogResult.OK, Sub() Handler2(f, "txt_Chart_KeyDown", New KeyEventArgs(Keys.Enter)))
    End Sub

    ' After a clear the rooms are the Western ones FirstSetting lists (not the oriental room 80 alone), and the visit is saved in one.
    <Fact>
    Public Sub VisitIsSavedInAWesternRoom()
        Seed()
        Dim f = OpenWithPatient()
        Try
            AddDiagnosisAndOrder(f)
            Answering(DialogResult.OK, Sub() Click(f, "btnTop저장"))
            Assert.Equal("01", Scalar("csjinryo1", "SELECT jr_kwamok FROM jr" & Ym & " WHERE jr_chart = @p0", Chart))
            Assert.Equal("01", CType(Ctl(f, "com_Jinchal"), ComboBox).SelectedValue)
        Finally
            Close(f)
        End Try
    End Sub

    ' 특이사항 in Hangul saved by its font bar reads back as written when the patient is opened again, and the visit then saves without asking.
    <Fact>
    Public Sub SpecialNoteReadsBackAndTheVisitSaves()
        Seed()
        Dim f = OpenWithPatient()
        Try
            CType(Ctl(f, "txt_Special"), RichTextBox).Text = "페니실린 알레르기"
            SaveByFontBar(f, "_LegacyFontContextSpecial")
            Reopen(f)
            Assert.Equal("페니실린 알레르기", Ctl(f, "txt_Special").Text)
            AddDiagnosisAndOrder(f)
            Dim shown = Answering(DialogResult.OK, Sub() Click(f, "btnTop저장"))
            Assert.DoesNotContain(shown, Function(m) m.Contains("다른 곳에서"))
            Assert.True(1 = Scalar("csjinryo1", "SELECT COUNT(*) FROM jr" & Ym & " WHERE jr_chart = @p0", Chart), String.Join("|", shown))
        Finally
            Close(f)
        End Try
    End Sub

    ' A flag ticked in the header (미입원) goes into the visit record; it, 주요증상 and 특이사항 are saved with the visit and
    ' show again when it is reopened.
    <Fact>
    Public Sub HeaderFlagAndNotesComeBackWithTheVisit()
        Seed()
        Dim f = OpenWithPatient()
        Try
            Dim chk As CheckBox = Ctl(f, "chk_NotIbwon")
            f.Activate() : chk.Focus() : Application.DoEvents()
            chk.Checked = True
            Assert.Equal(1, CInt(f.JrRecord.Toyak))
            Ctl(f, "txt_FirstCC").Text = "가슴 답답함 2일"
            Ctl(f, "txt_Special").Text = "조영제 과민"
            SaveVisit(f)
            Assert.True(CType(Ctl(f, "chk_NotIbwon"), CheckBox).Checked)
            Assert.Equal("가슴 답답함 2일", Ctl(f, "txt_FirstCC").Text.Trim())
            Assert.Equal("조영제 과민", Ctl(f, "txt_Special").Text.Trim())
        Finally
            Close(f)
        End Try
    End Sub

    ' Two order lines put in the grid show in the payment pane at once.
    <Fact>
    Public Sub OrderLinesShowInThePaymentPane()
        Seed()
        Dim f = OpenWithPatient()
        Try
            Dim pr As ComPublic.frmPrescriptions = Field(f, "frmPrescription")
            pr.OrderInsert_Ys("E4WYS1", "", "", 1, 3, 1, "", "", "", False, "", "", "", "", "", "", "")
            pr.OrderInsert_Ys("E4WYS1", "", "", 1, 1, 1, "", "", "", False, "", "", "", "", "", "", "")
            Dim pane As Control = Field(f, "frmsprSunap")
            Assert.Contains(pane.Controls.Cast(Of Control), Function(c) c.Text = "처방 2건")
        Finally
            Close(f)
        End Try
    End Sub

    ' 입퇴원기록지 for a patient without an admission: told so, and no record window.
    <Fact>
    Public Sub AdmissionRecordNeedsAnAdmission()
        Seed()
        Dim f = OpenWithPatient()
        Try
            Dim shown As List(Of String) = Nothing
            Dim adm = Closing("PatientHistoryForm", Sub() shown = Answering(DialogResult.OK, Sub() Handler2(f, "bBtn입퇴원기록지_ItemClick", Nothing)))
            Assert.Empty(adm)
            Assert.Contains(shown, Function(m) m.Contains("입원내역이 없습니다"))
        Finally
            Close(f)
        End Try
    End Sub

    ' 입원으로저장: the visit is saved as an inpatient one and the admission takes it (its first-day kind).
    <Fact>
    Public Sub SaveAsAdmissionMakesTheVisitAnInpatientOne()
        Seed()
        Sql("cs2002", "INSERT INTO it (it_chart, it_ibymd, it_teymd, it_jinchal) VALUES (@p0, @p1, '', '01')", Chart, Format(Now, "yyyyMMdd"))
        Dim f = OpenWithPatient()
        Try
            AddDiagnosisAndOrder(f)
            Dim shown = Answering(DialogResult.OK, Sub() Handler2(f, "bBtn입원으로저장_ItemClick", Nothing))
            Assert.True("1" = Scalar("csjinryo1", "SELECT jr_weibgu FROM jr" & Ym & " WHERE jr_chart = @p0", Chart), String.Join("|", shown))
            Assert.Equal("1", Scalar("cs2002", "SELECT it_chojae FROM it WHERE it_chart = @p0", Chart))
        Finally
            Close(f)
        End Try
    End Sub

    ' Runs action while every window of the given type that opens is closed; returns the windows seen.
    Private Shared Function Closing(typeName As String, action As Action) As List(Of Form)
        Dim seen As New List(Of Form)
        Dim timer As New Timer With {.Interval = 50}
        Dim scan = Sub()
                       For Each w As Form In Application.OpenForms.Cast(Of Form)().ToList()
                           If w.GetType().Name <> typeName OrElse seen.Contains(w) Then Continue For
                           seen.Add(w)
                           w.Close()
                       Next
                   End Sub
        AddHandler timer.Tick, Sub() scan()
        timer.Start()
        Try
            action()
            scan()
        Finally
            timer.Stop()
            timer.Dispose()
        End Try
        Return seen
    End Function

    Private Sub SaveVisit(f As frmEMRJinchal)
        AddDiagnosisAndOrder(f)
        Answering(DialogResult.OK, Sub() Click(f, "btnTop저장"))
        Reopen(f)
    End Sub

    ' 삭제 (answered Yes): the day's visit and its lines are marked deleted; the screen is cleared.
    <Fact>
    Public Sub DeleteMarksTheDayDeleted()
        Seed()
        Dim f = OpenWithPatient()
        Try
            SaveVisit(f)
            Assert.Equal(Chart, f.JrRecord.Chart)
            Answering(DialogResult.Yes, Sub() Click(f, "btnTop삭제"))
            Assert.Equal("1", Scalar("csjinryo1", "SELECT jr_dc FROM jr" & Ym & " WHERE jr_chart = @p0", Chart))
            Assert.Equal("1", Scalar("csjinryo1", "SELECT jy_dc FROM jy" & Ym & " WHERE jy_chart = @p0", Chart))
            Assert.Equal("", Ctl(f, "txt_Chart").Text)
        Finally
            Close(f)
        End Try
    End Sub

    ' 삭제 answered No: nothing is deleted and the patient stays open.
    <Fact>
    Public Sub DeleteAnsweredNoKeepsTheVisit()
        Seed()
        Dim f = OpenWithPatient()
        Try
            SaveVisit(f)
            Answering(DialogResult.No, Sub() Click(f, "btnTop삭제"))
            Assert.Equal("", Scalar("csjinryo1", "SELECT jr_dc FROM jr" & Ym & " WHERE jr_chart = @p0", Chart))
            Assert.Equal(Chart, Ctl(f, "txt_Chart").Text)
        Finally
            Close(f)
        End Try
    End Sub

    ' 취소: the patient is dropped from the screen, nothing is written.
    <Fact>
    Public Sub CancelClearsTheScreen()
        Seed()
        Dim f = OpenWithPatient()
        Try
            AddDiagnosisAndOrder(f)
            Answering(DialogResult.OK, Sub() Click(f, "btnTop취소"))
            Assert.Equal("", Ctl(f, "txt_Chart").Text)
            Assert.Equal("", Ctl(f, "txt_Suname").Text)
            Assert.Equal("", f.JrRecord.Chart & "")
            Assert.Equal(0, CInt(Scalar("information_schema", "SELECT COUNT(*) FROM tables WHERE table_schema = 'csjinryo1' AND table_name = @p0", "jr" & Ym)) * 0 +
                         If(Scalar("csjinryo1", "SELECT COUNT(*) FROM jr" & Ym & " WHERE jr_chart = @p0", Chart), 0))
        Finally
            Close(f)
        End Try
    End Sub

    ' 출력: the patient's slip takes the day's next issue number in inroll.
    <Fact>
    Public Sub PrintReservesTheSlipNumber()
        Seed()
        Dim f = OpenWithPatient()
        Try
            Answering(DialogResult.OK, Sub() Click(f, "btnTopPrint"))
            Assert.Equal(1, CInt(Scalar("cs2002", "SELECT COUNT(*) FROM inroll WHERE ir_chart = @p0 AND ir_dup = 0", Chart)))
            Answering(DialogResult.OK, Sub() Click(f, "btnTopPrint"))
            Assert.Equal(1, CInt(Scalar("cs2002", "SELECT COUNT(*) FROM inroll WHERE ir_chart = @p0 AND ir_dup = 1", Chart)))
        Finally
            Close(f)
        End Try
    End Sub

    ' 주요증상's font bar 저장: the text goes to sjc (index 0) for the chart.
    <Fact>
    Public Sub MainSymptomSavedByItsFontBar()
        Seed()
        Dim f = OpenWithPatient()
        Try
            CType(Ctl(f, "txt_FirstCC"), RichTextBox).Text = "두통 3일"
            Dim shown = SaveByFontBar(f, "_LegacyFontContextCc")
            Assert.Equal("두통 3일", Scalar("cs2002", "SELECT sjc_jc FROM sjc WHERE sjc_chart = @p0 AND sjc_index = '0'", Chart))
            Assert.Contains(shown, Function(m) m.Contains("주요증상이 저장되었습니다"))
        Finally
            Close(f)
        End Try
    End Sub

    ' 차트 label: the identity card of the open patient, its view logged.
    <Fact>
    Public Sub ChartLabelShowsTheIdentityCard()
        Seed()
        Dim f = OpenWithPatient()
        Try
            Dim cards = Closing("wjForm", Sub() Handler(f, "lab_Chart_Click"))
            Assert.Single(cards)
            Assert.Equal(Chart, CType(cards(0), wjForm).CurrentRecord.Chart)
            Assert.Equal(1, CInt(Scalar("cs2002", "SELECT COUNT(*) FROM loginacclog WHERE lal_chart = @p0", Chart)))
        Finally
            Close(f)
        End Try
    End Sub

    ' 단축키 and 입퇴원기록지: each opens its window for the user or the open (admitted) patient.
    <Fact>
    Public Sub HotkeyAndAdmissionWindowsOpen()
        Seed()
        Dim f = OpenWithPatient()
        Try
            Assert.Single(Closing("frmHotKey", Sub() Handler2(f, "bBtn단축키_ItemClick", Nothing)))
            Sql("cs2002", "INSERT INTO it (it_chart, it_ibymd, it_teymd, it_jinchal) VALUES (@p0, '20261201', '', '01')", Chart)
            Sql("cs2002", "INSERT INTO bsh (bsh_itauto, bsh_chart, bsh_ibymd, bsh_bscode) VALUES (LAST_INSERT_ID(), @p0, '20261201', '301020301')", Chart)
            Dim adm = Closing("PatientHistoryForm", Sub() Handler2(f, "bBtn입퇴원기록지_ItemClick", Nothing))
            Assert.Single(adm)
        Finally
            Close(f)
        End Try
    End Sub

    ' A bar item whose work is another module (당직일지): that module's window, named by the item, for the patient.
    <Fact>
    Public Sub ModuleItemOpensTheModuleForThePatient()
        Seed()
        Dim f = OpenWithPatient()
        Try
            Dim before = Application.OpenForms.Cast(Of Form).ToList()
            Dim item = Field(f, "_bBtn당직일지")
            Handler2(f, "Modules_ItemClick", New DevExpress.XtraBars.ItemClickEventArgs(item))
            Dim opened = Application.OpenForms.Cast(Of Form).Except(before).ToList()
            Assert.Single(opened)
            Assert.Contains("당직일지", opened(0).Text)
            opened(0).Close()
        Finally
            Close(f)
        End Try
    End Sub

    ' 종료: the screen closes.
    <Fact>
    Public Sub CloseButtonClosesTheScreen()
        Seed()
        Dim f = OpenWithPatient()
        Try
            Answering(DialogResult.OK, Sub() Click(f, "btnTop종료"))
            Assert.True(f.IsDisposed OrElse Not f.Visible)
        Finally
            Close(f)
        End Try
    End Sub

    ' 초재진 picked from the dropped-down list: the visit takes it, and 검진-비청구 (7) offers 의사본인진료 (A) in the exam list.
    <Fact>
    Public Sub ChojaePickedSetsTheVisitAndTheExamList()
        Seed()
        Dim f = OpenWithPatient()
        Try
            Dim cho As ComboBox = Ctl(f, "com_Chojae"), exam As ComboBox = Ctl(f, "com_ExamIndex")
            Handler(f, "com_Chojae_DropDown")
            cho.SelectedValue = "7"
            Assert.Equal("7", f.JrRecord.Chojae)
            Assert.Contains(CType(exam.DataSource, BindingSource).Cast(Of KeyValuePair(Of String, String)), Function(kv) kv.Key = "A")
            cho.SelectedValue = "2"
            Assert.Equal("7", f.JrRecord.Chojae)
        Finally
            Close(f)
        End Try
    End Sub

    Private Shared Function Inner(target As Object, name As String) As Object
        Dim t = target.GetType()
        Do Until t Is Nothing
            Dim fi = t.GetField(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance)
            If fi IsNot Nothing Then Return fi.GetValue(target)
            t = t.BaseType
        Loop
        Return Nothing
    End Function

    ' 경과기록 tab picked: the patient's progress notes are listed.
    <Fact>
    Public Sub ProgressTabListsThePatientsNotes()
        Seed()
        Sql("cs2002", "INSERT INTO progressnote (prog_saup, prog_chart, prog_ymd, prog_gubun, prog_memo, prog_dc) VALUES ('1', @p0, '20261101', 'A', 'EMR경과', '0')", Chart)
        Dim f = OpenWithPatient()
        Try
            Dim tabs = Field(f, "_stab_Main")
            tabs.SelectedTab = Field(f, "_sTabi_Elapsed_Record")
            Dim spr As FarPoint.Win.Spread.FpSpread = Inner(Field(f, "frmElapsedRecord"), "spr")
            Assert.Equal(1, spr.Sheets(0).RowCount)
        Finally
            Close(f)
        End Try
    End Sub

    ' Leaving the 경과 기록 tab with a note being written (answered Yes): the note is saved for the visit.
    <Fact>
    Public Sub LeavingAWrittenProgressNoteSavesIt()
        Seed()
        Dim f = OpenWithPatient()
        Try
            Dim rec = Field(f, "frmElapsedRecord")
            CType(Inner(rec, "txtNote"), RichTextBox).Text = "호전됨"
            Dim tabs = Field(f, "_sTab_DoctorRecords")
            Answering(DialogResult.Yes, Sub() tabs.SelectedTab = Field(f, "_TabItem11"))
            Assert.Equal("호전됨", Scalar("cs2002", "SELECT prog_memo FROM progressnote WHERE prog_chart = @p0 AND prog_gubun = 'A'", Chart))
        Finally
            Close(f)
        End Try
    End Sub

    ' 월삭제 (answered Yes): every day of the month the patient has in this room is marked deleted.
    <Fact>
    Public Sub MonthDeleteMarksEveryDayDeleted()
        Seed()
        Dim f = OpenWithPatient()
        Try
            SaveVisit(f)
            Dim day1 As String = Ym & If(Format(Now, "dd") = "01", "02", "01")
            Sql("csjinryo1", "INSERT INTO jr" & Ym & " (jr_saup, jr_weibgu, jr_chart, jr_yuhyung, jr_jinchal, jr_ymd, jr_dc) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, '')",
                f.JrRecord.Saup, f.JrRecord.Weibgu, Chart, f.JrRecord.Yuhyung, f.JrRecord.Jinchal, day1)
            Answering(DialogResult.Yes, Sub() Handler2(f, "bBtn월삭제_ItemClick", Nothing))
            Assert.Equal(2, CInt(Scalar("csjinryo1", "SELECT COUNT(*) FROM jr" & Ym & " WHERE jr_chart = @p0 AND jr_dc = '1'", Chart)))
        Finally
            Close(f)
        End Try
    End Sub

    ' 조회: the waiting list is read again, showing a patient received since the screen opened.
    <Fact>
    Public Sub LookupRereadsTheWaitingList()
        Seed()
        Dim f = OpenWithPatient()
        Try
            Dim jinchal As String = CType(Ctl(f, "com_Jinchal"), ComboBox).SelectedValue & ""
            Sql("cs2002", "INSERT INTO jd (jd_saup, jd_chart, jd_ymd, jd_time, jd_yuhyung, jd_jinchal, jd_check) VALUES ('1', @p0, @p1, '0900', '04', @p2, '0')", Chart, Format(Now, "yyyyMMdd"), jinchal)
            Answering(DialogResult.OK, Sub() Handler(f, "btnTop조회_Click"))
            Dim jd As ComPublic.frmJdIb = Field(f, "JdIbForm")
            Dim spr As FarPoint.Win.Spread.FpSpread = jd.sprJd
            Assert.Contains(Enumerable.Range(0, spr.Sheets(0).RowCount), Function(r) spr.Sheets(0).Cells(r, 1).Value & "" = Chart)
            Assert.Equal(Chart, f.JrRecord.Chart)
        Finally
            Close(f)
        End Try
    End Sub

    ' 참고 tab picked: the visit's reference notes open beside the screen and the tab stays where it was.
    <Fact>
    Public Sub ReferenceTabOpensTheNotesBeside()
        Seed()
        Dim f = OpenWithPatient()
        Try
            Dim tabs = Field(f, "_sTab_sp"), before = tabs.SelectedTab
            tabs.SelectedTab = Field(f, "_tabi_Chamgo")
            Assert.Same(before, tabs.SelectedTab)
            Assert.True(f.frmChamgo.Visible)
        Finally
            Close(f)
        End Try
    End Sub

    ' 설정: the settings panel shows over 과거력, and hides on a second click.
    <Fact>
    Public Sub SettingsItemTogglesTheSettingsPanel()
        Session()
        Dim f As frmEMRJinchal = Nothing
        Answering(DialogResult.OK, Sub() f = CType(melriLin.Program.Screens("EMR진료실")(), frmEMRJinchal))
        f.Show()
        Try
            Dim panel As Control = Field(f, "_setting")
            Handler2(f, "bBtn설정_ItemClick", Nothing)
            Assert.True(panel.Visible)
            Handler2(f, "bBtn설정_ItemClick", Nothing)
            Assert.False(panel.Visible)
        Finally
            Close(f)
        End Try
    End Sub
End Class
