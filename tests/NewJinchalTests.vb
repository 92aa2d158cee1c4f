Imports System.Reflection
Imports pelnodexModCommon.modCommon
Imports melriLin

' The Western consultation screen 진료실 (frmNewJinchal), made as the start makes it, driven through its handlers.
Public Class NewJinchalTests
    Implements IDisposable

    Const Chart = "00904141"
    ReadOnly Ym As String = Format(Date.Now, "yyyyMM"), Ymd As String = Format(Date.Now, "yyyyMMdd")
    ReadOnly f As frmNewJinchal

    Public Sub New()
        Session()
        Cleanup()
        Sql("cs2002", "INSERT INTO wj (wj_chart, wj_suname, wj_sex, wj_jumin, wj_hptel) VALUES (@p0, '진료환자', 'M', '8001011234567', '010-1111-2222')", Chart)
        Sql("cs2002", "INSERT INTO bh (bh_chart, bh_chymd, bh_yuhyung) VALUES (@p0, '20200101', '04')", Chart)
        Sql("cs2002", "REPLACE INTO ys (ys_code, ys_kormyung, ys_gu, ys_ilto, ys_haesu, ys_chongto) VALUES ('NJ4ORD1', '진료약', '1', 1, 3, 3)")
        Sql("cs2002", "REPLACE INTO sk (sk_code, sk_ymd, sk_kormyung) VALUES ('J069', '20000101', '급성 상기도감염')")
        f = CType(Program.Screens("진료실")(), frmNewJinchal)
        f.Show()
        Application.DoEvents()
    End Sub

    Private Sub Cleanup()
        Sql("cs2002", "DELETE FROM wj WHERE wj_chart = @p0", Chart)
        Sql("cs2002", "DELETE FROM bh WHERE bh_chart = @p0", Chart)
        Sql("cs2002", "DELETE FROM it WHERE it_chart = @p0", Chart)
        Sql("cs2002", "DELETE FROM bsh WHERE bsh_chart = @p0", Chart)
        Sql("cs2002", "DELETE FROM po WHERE po_chart = @p0", Chart)
        Sql("cs2002", "DELETE FROM jsd WHERE jsd_chart = @p0", Chart)
        Sql("cs2002", "DELETE FROM eyeexam WHERE ee_chart = @p0", Chart)
        Sql("cs2002", "DELETE FROM progressnote WHERE prog_chart = @p0", Chart)
        Sql("cs2002", "DELETE FROM sjc WHERE sjc_chart = @p0", Chart)
        Sql("cs2002", "DELETE FROM proghis WHERE ph_chart = @p0", Chart)
        Sql("cs2002", "DELETE FROM ys WHERE ys_code = 'NJ4ORD1'")
        For Each t In {"jr", "jy", "js", "jn", "jc"}
            If Scalar("csjinryo1", "SELECT COUNT(*) FROM information_schema.tables WHERE table_schema = 'csjinryo1' AND table_name = @p0", t & Ym) > 0 Then
                Sql("csjinryo1", $"DELETE FROM {t}{Ym} WHERE {t}_chart = @p0", Chart)
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Close()
        f.Dispose()
        Cleanup()
    End Sub

    Private Function Ctl(Of T)(name As String) As T
        Const flags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
        Dim p = GetType(frmNewJinchal).GetProperty(name, flags)
        Return CType(If(p IsNot Nothing, p.GetValue(f), GetType(frmNewJinchal).GetField(name, flags).GetValue(f)), T)
    End Function

    Private Shared Function Field(o As Object, name As String) As Object
        Const flags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.IgnoreCase
        Dim p = o.GetType().GetProperty(name, flags)
        Return If(p IsNot Nothing, p.GetValue(o), o.GetType().GetField(name, flags).GetValue(o))
    End Function

    Private Function Run(name As String, ParamArray args As Object()) As Object
        Return GetType(frmNewJinchal).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(f, args)
    End Function

    ' The chart typed into the chart box and Enter.
    Private Function OpenChart(typed As String) As List(Of String)
        Return Answering(DialogResult.OK, Sub()
                                              Ctl(Of Control)("txt_Chart").Text = typed
                                              Run("txt_Chart_KeyDown", Nothing, New KeyEventArgs(Keys.Enter))
                                          End Sub)
    End Function

    <Fact>
    Public Sub ChartEnterOpensThePatientsVisit()
        Dim shown = OpenChart("904141")
        Assert.Empty(shown)
        Assert.Equal(Chart, f.JR.Chart)
        Assert.Equal("진료환자", Ctl(Of Control)("txt_Suname").Text)
        Assert.Equal("04", f.JR.Yuhyung)
    End Sub

    ' An order and a diagnosis on the open visit, as the order grid and the diagnosis list take them.
    Private Sub AddOrderAndDiagnosis()
        f.frmPrescription.OrderInsert_Ys("NJ4ORD1", "", "1", 1, 3, 1, "", "", "", False, "", "", "", "", "", "", "")
        f.frmSkcodes.SkInsert("J069", "급성 상기도감염")
    End Sub

    Private Function Rows(table As String) As Long
        Return CLng(Scalar("csjinryo1", $"SELECT COUNT(*) FROM {table}{Ym} WHERE {table}_chart = @p0 AND IFNULL({table}_dc, '') <> '1'", Chart))
    End Function

    <Fact>
    Public Sub SaveWritesTheVisitItsOrdersAndDiagnoses()
        OpenChart(Chart)
        Ctl(Of ComboBox)("com_Chojae").SelectedValue = "1"
        AddOrderAndDiagnosis()
        Dim shown = Answering(DialogResult.OK, Sub() Ctl(Of Object)("btnTop저장").PerformClick())
        Assert.True(Rows("jr") = 1, String.Join(" | ", shown))
        Assert.Equal(1L, Rows("jy"))
        Assert.Equal(1L, Rows("js"))
        Assert.Equal("NJ4ORD1", Scalar("csjinryo1", $"SELECT jy_yscode FROM jy{Ym} WHERE jy_chart = @p0", Chart))
        Assert.Equal("J069", Scalar("csjinryo1", $"SELECT js_skcode FROM js{Ym} WHERE js_chart = @p0", Chart))
        Assert.Equal("", Ctl(Of Control)("txt_Chart").Text)
    End Sub

    ' Without a diagnosis the visit is not saved.
    <Fact>
    Public Sub SaveWithoutDiagnosisIsRefused()
        OpenChart(Chart)
        f.frmPrescription.OrderInsert_Ys("NJ4ORD1", "", "1", 1, 3, 1, "", "", "", False, "", "", "", "", "", "", "")
        Dim shown = Answering(DialogResult.OK, Sub() Ctl(Of Object)("btnTop저장").PerformClick())
        Assert.NotEmpty(shown)
        Assert.Equal(0L, Rows("jr"))
        Assert.Equal(Chart, Ctl(Of Control)("txt_Chart").Text)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheDaysVisit()
        OpenChart(Chart)
        Ctl(Of ComboBox)("com_Chojae").SelectedValue = "1"
        AddOrderAndDiagnosis()
        Answering(DialogResult.OK, Sub() Ctl(Of Object)("btnTop저장").PerformClick())
        Assert.Equal(1L, Rows("jr"))
        OpenChart(Chart)
        Assert.Equal(1, f.frmPrescription.sprCb.Sheets(0).RowCount)
        Dim shown = Answering(DialogResult.Yes, Sub() Ctl(Of Object)("btnTop삭제").PerformClick())
        Assert.True(shown.Any(Function(m) m.Contains("삭제하시겠습니까")), String.Join(" | ", shown))
        Assert.Equal(0L, Rows("jr"))
        Assert.Equal(0L, Rows("jy"))
    End Sub

    <Fact>
    Public Sub CancelEmptiesTheScreen()
        OpenChart(Chart)
        AddOrderAndDiagnosis()
        Ctl(Of Object)("btnTop취소").PerformClick()
        Assert.Equal("", Ctl(Of Control)("txt_Chart").Text)
        Assert.Equal("", Ctl(Of Control)("txt_Suname").Text)
        Assert.True(String.IsNullOrEmpty(f.JR.Chart))
        Assert.Equal(0, f.frmPrescription.sprCb.Sheets(0).RowCount)
        Assert.Equal(0, f.frmSkcodes.sprCBSk.Sheets(0).RowCount)
    End Sub

    ' A hotkey button: its orders into the order grid, its diagnoses into the diagnosis list.
    <Fact>
    Public Sub HotkeyButtonPutsOrdersAndDiagnosesOnTheVisit()
        OpenChart(Chart)
        Dim ys = {New clsHotKey.HotkeyListRecord With {.Code = "NJ4ORD1", .Gu = "1", .ilto = "1", .Haesu = "3"}}
        Dim sk = {New clsHotKey.HotkeyListRecord With {.Code = "J069", .Myung = "급성 상기도감염"}}
        Run("HotKey1_ButtonClicked", ys, sk)
        Assert.Equal("NJ4ORD1", f.frmPrescription.sprCb.Sheets(0).Cells(0, f.frmPrescription.sprCb.Sheets(0).Columns("코드").Index).Value & "")
        Assert.Equal("J069", f.frmSkcodes.sprCBSk.Sheets(0).Cells(0, 0).Value)
    End Sub

    ' The windows the screen opens for the patient: admission record, edit history.
    <Fact>
    Public Sub BarItemsOpenThePatientsWindows()
        Sql("cs2002", "INSERT INTO it (it_chart, it_ibymd, it_teymd, it_jinchal) VALUES (@p0, @p1, '', '01')", Chart, Ymd)
        Sql("cs2002", "INSERT INTO bsh (bsh_itauto, bsh_chart, bsh_ibymd, bsh_bscode) VALUES (LAST_INSERT_ID(), @p0, @p1, '301020301')", Chart, Ymd)
        OpenChart(Chart)
        Answering(DialogResult.OK, Sub()
                                       Run("bBtn입퇴원기록지_ItemClick", Nothing, Nothing)
                                       Run("bBtn진료수정이력조회_ItemClick", Nothing, Nothing)
                                   End Sub)
        Dim forms = Application.OpenForms.Cast(Of Form)().ToList()
        Try
            Assert.Equal(Chart, forms.OfType(Of PatientHistoryForm)().Single()._SSAADModel.pChart)
            Assert.Equal(Chart, Field(forms.OfType(Of frm진료수정이력조회)().Single(), "chart"))
        Finally
            For Each x In forms.Where(Function(o) TypeOf o Is PatientHistoryForm OrElse TypeOf o Is frmChildGrowthGraph OrElse TypeOf o Is frm진료수정이력조회)
                x.Close() : x.Dispose()
            Next
        End Try
    End Sub

    ' The growth-graph button opens the patient's graph window (a patient without measurements is told so first).
    <Fact>
    Public Sub GrowthButtonOpensThePatientsGraph()
        OpenChart(Chart)
        Answering(DialogResult.OK, Sub() Run("btnChildGrowthGraph_Click", Nothing, EventArgs.Empty))
        Dim g = Application.OpenForms.OfType(Of frmChildGrowthGraph)().Single()
        Assert.Equal(Chart, Field(g, "Chart"))
        g.Close() : g.Dispose()
    End Sub

    ' The chart label opens the identity card of the patient (modal).
    <Fact>
    Public Sub ChartLabelAndMenuShowTheIdentityCard()
        OpenChart(Chart)
        Dim menuItem = CType(Field(Ctl(Of ClinicMenu)("Menu1"), "tsmi접수_인적사항조회"), ToolStripMenuItem)
        For Each open As Action In {Sub() Run("lblTop2_차트_Click", Nothing, EventArgs.Empty), Sub() menuItem.PerformClick()}
            Dim seen As wjForm = Nothing
            Dim timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       seen = Application.OpenForms.OfType(Of wjForm)().FirstOrDefault()
                                       If seen IsNot Nothing Then timer.Stop() : seen.Close()
                                   End Sub
            timer.Start()
            open()
            timer.Dispose()
            Assert.Equal(Chart, seen.CurrentRecord.Chart)
            Assert.Equal("8001011234567", seen.CurrentRecord.Jumin)
        Next
    End Sub

    ' The 참고 tab shows the reference notes beside the screen and keeps the tab where it was.
    <Fact>
    Public Sub ReferenceTabShowsTheNotes()
        OpenChart(Chart)
        Dim tab = Ctl(Of DevComponents.DotNetBar.TabControl)("tab_특이")
        Dim before = tab.SelectedTab
        tab.SelectedTab = Ctl(Of DevComponents.DotNetBar.TabItem)("tabi_Chamgo")
        Assert.True(f.frmChamgo.Visible)
        Assert.Same(before, tab.SelectedTab)
    End Sub

    ' A name typed into the name box and Enter: the only patient of that name opens.
    <Fact>
    Public Sub NameEnterOpensTheOnlyMatchingPatient()
        Answering(DialogResult.OK, Sub()
                                       Ctl(Of Control)("txt_Suname").Text = "진료환자"
                                       Run("txt_Suname_KeyDown", Nothing, New KeyEventArgs(Keys.Enter))
                                   End Sub)
        Assert.Equal(Chart, f.JR.Chart)
        Assert.Equal(Chart, Ctl(Of Control)("txt_Chart").Text)
    End Sub

    ' 재저장 on an outpatient: the visit is saved and the screen emptied for the next patient.
    <Fact>
    Public Sub ReSaveSavesTheVisit()
        OpenChart(Chart)
        Ctl(Of ComboBox)("com_Chojae").SelectedValue = "1"
        AddOrderAndDiagnosis()
        Answering(DialogResult.OK, Sub() Ctl(Of Object)("btnTop재저장").PerformClick())
        Assert.Equal(1L, Rows("jr"))
        Assert.Equal("", Ctl(Of Control)("txt_Chart").Text)
    End Sub

    ' F4 (검사): the lab module of the product, for the user and the patient on the screen.
    <Fact>
    Public Sub F4OpensTheLabModuleForThePatient()
        OpenChart(Chart)
        Run("frmEMRJinchal_KeyDown", Nothing, New KeyEventArgs(Keys.F4))
        Dim w = Application.OpenForms.Cast(Of Form)().Single(Function(o) o.Text = "검사")
        Try
            Assert.Contains(Chart, w.Controls(0).Text)
            Assert.Contains("doctor1", w.Controls(0).Text)
        Finally
            w.Close() : w.Dispose()
        End Try
    End Sub

    ' The 검안 input's text (Ctrl+Alt panel) goes into the note box.
    <Fact>
    Public Sub InputHistoryTextGoesIntoTheNoteBox()
        OpenChart(Chart)
        Run("inputController_HistoryToText", "VA 1.0/0.8")
        Assert.Contains("VA 1.0/0.8", Ctl(Of Control)("txt_Jungsang").Text)
    End Sub

    ' The chart box takes numbers only, and only from a user with the 조회 right.
    <Fact>
    Public Sub ChartEnterRefusesTextAndUsersWithoutReadRight()
        Assert.Contains("숫자로만 입력하세요", OpenChart("9OO4141").Single())
        Assert.Equal("", Ctl(Of Control)("txt_Chart").Text)
        f.mUsrR.aSelect = "0"
        Assert.Contains("`조회`권한이 없습니다", OpenChart(Chart).Single())
        Assert.True(String.IsNullOrEmpty(f.JR.Chart))
    End Sub

    ' Leaving the 경과기록 tab with a note being written: asked, and saved on Yes.
    <Fact>
    Public Sub LeavingAProgressNoteBeingWrittenSavesIt()
        OpenChart(Chart)
        Dim tabs = Ctl(Of DevComponents.DotNetBar.TabControl)("sTab_DoctorRecords")
        tabs.SelectedTab = Ctl(Of DevComponents.DotNetBar.TabItem)("stabi_ProgressA")
        CType(Field(f.frmElapsedRecord, "txtNote"), RichTextBox).Text = "기침 호전"
        Dim shown = Answering(DialogResult.Yes, Sub() tabs.SelectedTab = Ctl(Of DevComponents.DotNetBar.TabItem)("stabi_ProgressB"))
        Assert.Contains("작성중인 경과기록지", shown.Single())
        Assert.Equal("기침 호전", Scalar("cs2002", "SELECT prog_memo FROM progressnote WHERE prog_chart = @p0 AND prog_gubun = 'A'", Chart))
    End Sub

    ' EMR 뷰어: the EMR viewer module, for the user and the patient's visit.
    <Fact>
    Public Sub EMRViewerButtonOpensTheViewerForTheVisit()
        OpenChart(Chart)
        Ctl(Of Object)("btnTop_EMR뷰어").PerformClick()
        Dim w = Application.OpenForms.Cast(Of Form)().Single(Function(o) o.Text = "EMR 뷰어")
        Try
            Assert.Contains(Chart & vbCrLf & Ymd, w.Controls(0).Text)
            Assert.Contains("doctor1", w.Controls(0).Text)
        Finally
            w.Close() : w.Dispose()
        End Try
    End Sub

    ' The header (flags, 진찰상담, 검사지표), 주요증상 and 특이사항 are saved with the visit and shown again when it is reopened.
    <Fact>
    Public Sub HeaderAndNotesComeBackWithTheSavedVisit()
        OpenChart(Chart)
        Ctl(Of ComboBox)("com_Chojae").SelectedValue = "1"
        Ctl(Of Object)("chk_Pregnant").Checked = True
        Ctl(Of Object)("chk_Restrict").Checked = True
        Ctl(Of ComboBox)("com_Consult").SelectedValue = "C"
        Dim exam = Ctl(Of ComboBox)("com_ExamIndex")
        f.Activate() : exam.Focus() : Application.DoEvents()
        exam.SelectedValue = "1"
        Ctl(Of Control)("txt_FirstCC").Text = "속쓰림 1주, 야간 악화"
        Ctl(Of Control)("txt_Special").Text = "라텍스 알레르기"
        AddOrderAndDiagnosis()
        Answering(DialogResult.OK, Sub() Ctl(Of Object)("btnTop저장").PerformClick())
        Assert.False(Ctl(Of Object)("chk_Pregnant").Checked)
        Assert.Equal("라텍스 알레르기", Scalar("cs2002", "SELECT wj_chamgo FROM wj WHERE wj_chart = @p0", Chart))
        OpenChart(Chart)
        Assert.True(Ctl(Of Object)("chk_Pregnant").Checked)
        Assert.True(Ctl(Of Object)("chk_Restrict").Checked)
        Assert.Equal("C", Ctl(Of ComboBox)("com_Consult").SelectedValue)
        Assert.Equal("1", exam.SelectedValue)
        Assert.Equal("속쓰림 1주, 야간 악화", Ctl(Of Control)("txt_FirstCC").Text.Trim())
        Assert.Equal("라텍스 알레르기", Ctl(Of Control)("txt_Special").Text.Trim())
    End Sub

    ' A chart number typed short and double-clicked finds the patient, as Enter does.
    <Fact>
    Public Sub ChartDoubleClickFindsANumberTypedShort()
        Ctl(Of Control)("txt_Chart").Text = "904141"
        Answering(DialogResult.OK, Sub() Run("txt_Chart_DoubleClick", Nothing, EventArgs.Empty))
        Assert.Equal(Chart, f.JR.Chart)
    End Sub

    ' Another visit type picked while 초재진 is empty: the patient's visit of that type opens.
    <Fact>
    Public Sub TypePickedWithoutFirstOrRepeatReloadsTheVisit()
        Sql("cs2002", "INSERT INTO bh (bh_chart, bh_chymd, bh_yuhyung) VALUES (@p0, '20190101', '06')", Chart)
        OpenChart(Chart)
        Assert.Null(Ctl(Of ComboBox)("com_Chojae").SelectedValue)
        Ctl(Of ComboBox)("com_Yuhyung").SelectedValue = "06"
        Answering(DialogResult.OK, Sub() Run("ReloadVisit"))
        Assert.Equal("06", f.JR.Yuhyung)
        Assert.Equal(Chart, f.JR.Chart)
    End Sub

    ' 일수: the days of the chosen prescription number go into the period box.
    <Fact>
    Public Sub DaysButtonTakesTheNumbersDays()
        OpenChart(Chart)
        Dim gyobu = Ctl(Of ComboBox)("com_Gyobu")
        gyobu.Items.Add("2:7")
        gyobu.Text = "2:7"
        Ctl(Of Object)("btnTop2_일수").PerformClick()
        Assert.Equal("7", Ctl(Of Control)("txt_Gigan").Text)
    End Sub

    ' 진단 of an inpatient: the operation of his admission (po), and the days since it.
    <Fact>
    Public Sub DiagnosisTabReadsTheOperation()
        Sql("cs2002", "INSERT INTO it (it_chart, it_ibymd, it_teymd, it_jinchal, it_gubun) VALUES (@p0, @p1, '', '01', '1')", Chart, Ymd)
        Sql("cs2002", "INSERT INTO po (po_chart, po_ibymd, po_ymd, po_susulymd, po_remark, po_operation) VALUES (@p0, @p1, @p2, @p2, '충수염', '충수절제술')",
            Chart, Ymd, Format(Date.Now.AddDays(-2), "yyyyMMdd"))
        f.frmCalendar.opt_Ib.Checked = True
        Answering(DialogResult.OK, Sub() f.Main_Display(True))
        ' The switch to inpatients offers the inpatients' consult list.
        Dim consult = Ctl(Of ComboBox)("com_Consult")
        Assert.Contains("4 한방협진", consult.Items.Cast(Of Object)().Select(Function(i) consult.GetItemText(i)))
        OpenChart(Chart)
        Ctl(Of DevComponents.DotNetBar.TabControl)("tab_주요증상").SelectedTab = Ctl(Of DevComponents.DotNetBar.TabItem)("tabi_진단")
        Assert.Equal("충수절제술", Ctl(Of Control)("txt_Operation").Text)
        Assert.Equal("충수염", Ctl(Of Control)("txt_Diagnosis").Text)
        Assert.Equal("2", Ctl(Of Control)("txt_Pod").Text)
    End Sub

    ' Without a patient the edit history opens nothing; without an admission the admission record is refused.
    <Fact>
    Public Sub BarItemsWithoutPatientOrAdmissionOpenNothing()
        Run("bBtn진료수정이력조회_ItemClick", Nothing, Nothing)
        OpenChart(Chart)
        Dim shown = Answering(DialogResult.OK, Sub() Run("bBtn입퇴원기록지_ItemClick", Nothing, Nothing))
        Assert.Contains("입원내역이 없습니다", shown.Single())
        Assert.Empty(Application.OpenForms.Cast(Of Form)().Where(Function(o) TypeOf o Is PatientHistoryForm OrElse TypeOf o Is frm진료수정이력조회))
    End Sub

    ' 입원으로저장 of a visit saved as an outpatient one: the day's one visit becomes the admission's first (초진), its
    ' lines go with it; the admission takes its time and 초재진, and the day's list gets the patient.
    <Fact>
    Public Sub SaveAsAdmissionUpdatesTheAdmission()
        Sql("cs2002", "INSERT INTO it (it_chart, it_ibymd, it_teymd) VALUES (@p0, @p1, '')", Chart, Ymd)
        Sql("cs2002", "UPDATE wj SET wj_suname = 'O''Neil 진료환자' WHERE wj_chart = @p0", Chart)
        OpenChart(Chart)
        Ctl(Of ComboBox)("com_Chojae").SelectedValue = "2"
        AddOrderAndDiagnosis()
        Answering(DialogResult.OK, Sub() Ctl(Of Object)("btnTop저장").PerformClick())
        OpenChart(Chart)
        Answering(DialogResult.Yes, Sub() Run("bBtn입원으로저장_ItemClick", Nothing, Nothing))
        Assert.Equal("1", Scalar("csjinryo1", $"SELECT GROUP_CONCAT(jr_weibgu) FROM jr{Ym} WHERE jr_chart = @p0 AND jr_dc <> '1'", Chart))
        Assert.Equal("1", Scalar("csjinryo1", $"SELECT GROUP_CONCAT(jy_weibgu) FROM jy{Ym} WHERE jy_chart = @p0 AND jy_dc <> '1'", Chart))
        Assert.Equal("1", Scalar("csjinryo1", $"SELECT jr_chojae FROM jr{Ym} WHERE jr_chart = @p0", Chart))
        Assert.Equal("1", Scalar("cs2002", "SELECT it_chojae FROM it WHERE it_chart = @p0", Chart))
        Assert.Equal("O'Neil 진료환자", Scalar("cs2002", "SELECT jsd_suname FROM jsd WHERE jsd_chart = @p0 AND jsd_ymd = @p1", Chart, Ymd))
        Assert.Equal("", Ctl(Of Control)("txt_Chart").Text)
    End Sub

    ' 검안저장: the eye examination written on the 안과검사 tab is saved for the visit.
    <Fact>
    Public Sub EyeExamSaveWritesTheExamination()
        OpenChart(Chart)
        Run("안과검사Load")
        Dim spr = CType(Field(Ctl(Of Object)("User안과검사1"), "spr"), FarPoint.Win.Spread.FpSpread)
        spr.ActiveSheet.Cells(0, 1).Value = "1.0"
        Answering(DialogResult.OK, Sub() Run("btnTop검안저장_Click", Nothing, EventArgs.Empty))
        Assert.Equal("1.0", Scalar("cs2002", "SELECT ee_od FROM eyeexam WHERE ee_chart = @p0 AND ee_ymd = @p1 AND ee_item = '나안시력'", Chart, Ymd))
    End Sub
End Class
