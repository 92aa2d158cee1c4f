Imports System.Reflection
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports melriLin

' The Korean-medicine consultation screen (한방진료실) as the start builds it, driven through its own buttons.
Public Class NewHJinchalTests
    Implements IDisposable

    Const Chart As String = "48410001"
    ReadOnly Ymd As String = Format(Now, "yyyyMMdd")
    ReadOnly Ym As String = Format(Now, "yyyyMM")

    Sub New()
        Session()
        Sql("cs2002", "REPLACE INTO wj (wj_chart, wj_suname, wj_jumin, wj_hptel) VALUES (@p0, '한방환자', '8001011234567', '010-1111-2222')", Chart)
        Sql("cs2002", "REPLACE INTO bh (bh_chart, bh_yuhyung, bh_chymd) VALUES (@p0, '06', '20000101')", Chart)
        Sql("cs2002", "REPLACE INTO hsk (sk_code, sk_kormyung, sk_ymd) VALUES ('U2000', '한방상병', '20000101')")
        Sql("cs2002", "REPLACE INTO hys (ys_code, ys_kormyung, ys_gu) VALUES ('W4NHYS1', '한방침술', '40')")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Sql("cs2002", "DELETE FROM wj WHERE wj_chart = @p0", Chart)
        Sql("cs2002", "DELETE FROM bh WHERE bh_chart = @p0", Chart)
        Sql("cs2002", "DELETE FROM hys WHERE ys_code = 'W4NHYS1'")
        Sql("cs2002", "DELETE FROM hsk WHERE sk_code = 'U2000'")
        Sql("cs2002", "DELETE FROM hsjc WHERE sjc_chart = @p0", Chart)
        Sql("cs2002", "DELETE FROM jinryohis WHERE jh_chart = @p0", Chart)
        Sql("cs2002", "DELETE FROM loginacclog WHERE lal_chart = @p0", Chart)
        Sql("cs2002", "DELETE FROM it WHERE it_chart = @p0", Chart)
        Sql("cs2002", "DELETE FROM jsd WHERE jsd_chart = @p0", Chart)
        Sql("cs2002", "DELETE FROM doctor WHERE doctor_code = '84'")
        Sql("cs2002", "DELETE FROM baselist WHERE bl_gubun = '진료실' AND bl_code = '바이탈사인분리'")
        For Each t In {"jr", "jy", "js", "jn", "jc"}
            If Scalar("information_schema", "SELECT COUNT(*) FROM tables WHERE table_schema = 'csmis1' AND table_name = @p0", t & Ym) > 0 Then
                Sql("csmis1", "DELETE FROM " & t & Ym & " WHERE " & t & "_chart = @p0", Chart)
            End If
        Next
    End Sub

    ' A menu entry of the screen chosen (its ItemClick handler, as the menu raises it).
    Private Shared Sub ItemClick(f As Object, name As String)
        Dim item = Ctl(f, name)
        f.GetType().GetMethod(name & "_ItemClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {item, New DevExpress.XtraBars.ItemClickEventArgs(item)})
    End Sub

    Private before As List(Of Form)

    ' The screen as the start makes it, shown; no message box may come up on the way.
    Private Function Open() As frmNewHJinchal
        before = Application.OpenForms.Cast(Of Form)().ToList()
        Dim f As frmNewHJinchal = Nothing
        Assert.Empty(Answering(DialogResult.OK, Sub() f = CType(Program.Screens("한방진료실")(), frmNewHJinchal)))
        f.Show()
        Return f
    End Function

    ' Closes the screen and every window opened since Open.
    Private Sub Done(f As frmNewHJinchal)
        Answering(DialogResult.No, Sub() f.Close())
        f.Dispose()
        For Each w In Application.OpenForms.Cast(Of Form)().Except(before).ToList()
            w.Close() : w.Dispose()
        Next
    End Sub

    Private Shared Function Opened(title As String) As Form
        Return Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(w) w.Text = title)
    End Function

    ' Runs action while the first modal window that opens (other than a message box) is handed to look, then closed.
    Private Shared Sub Modal(look As Action(Of Form), action As Action)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim w = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Modal AndAlso x.GetType().Name <> "MessageBoxForm")
                                   If w Is Nothing Then Return
                                   timer.Stop()
                                   look(w)
                                   w.Close()
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Stop() : timer.Dispose()
        End Try
    End Sub

    Private Shared Function Field(f As Object, name As String) As Object
        Return f.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(f)
    End Function

    ' A control of the screen's designer (WithEvents: a property).
    Private Shared Function Ctl(f As Object, name As String) As Object
        Return f.GetType().GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(f)
    End Function

    Private Shared Sub Click(f As Object, name As String)
        f.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {Nothing, EventArgs.Empty})
    End Sub

    Private Sub Load(f As frmNewHJinchal, Optional chojae As String = "1")
        f.mSearch(Chart, "06", "80", Ymd, chojae)
    End Sub

    Private Shared Sub Key(f As Object, handler As String, keyData As Keys)
        f.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {f, New KeyEventArgs(keyData)})
    End Sub

    ' The screen keeps the name the start gives it: the title and the consultation room's 첩약처방 button follow it.
    <Fact>
    Public Sub TheScreenKeepsItsName()
        Dim f = Open()
        Try
            Assert.True(CType(Ctl(f, "btnTop_첩약처방"), Control).Visible)
            Answering(DialogResult.OK, Sub() Load(f))
            Assert.StartsWith("한방진료실[doctor1]", f.Text)
        Finally
            Done(f)
        End Try
    End Sub

    ' A patient picked loads his visit; with 진료실_바이탈사인분리 on, the vital-signs window opens on him.
    <Fact>
    Public Sub LoadsTheVisitAndTheSeparateVitalSigns()
        Sql("cs2002", "INSERT INTO baselist (bl_gubun, bl_code) VALUES ('진료실', '바이탈사인분리')")
        Dim f = Open()
        Try
            Assert.Empty(Answering(DialogResult.OK, Sub() Load(f)))
            Assert.Equal(Chart, f.txt_Chart.Text)
            Assert.Equal("한방환자", f._mainRecord.Suname)
            Dim vital = TryCast(Application.OpenForms("frmSeperateVital"), frmSeperateVital)
            Assert.NotNull(vital)
            Assert.Equal(Chart, Field(Field(vital, "Gan"), "Chart"))
        Finally
            Done(f)
        End Try
    End Sub

    ' 저장 writes the visit, its order and its diagnosis into the oriental side's monthly tables and clears the screen.
    <Fact>
    Public Sub SaveWritesTheVisitAndClears()
        Dim f = Open()
        Try
            Answering(DialogResult.OK, Sub() Load(f))
            Dim presc As ComPublic.frmPrescriptions = Field(f, "frmPrescription")
            Dim sk As ComPublic.frmSkCodes = Field(f, "frmSkcodes")
            presc.OrderInsert_Ys("W4NHYS1", "", "", 1, 1, 1, "", "", "", False, "", "", "", "", "", "", "")
            sk.SkInsert("U2000", "한방상병")
            Dim shown = Answering(DialogResult.Yes, Sub() Ctl(f, "btnTop저장").PerformClick())
            Assert.Equal(1L, CLng(Scalar("csmis1", "SELECT COUNT(*) FROM jr" & Ym & " WHERE jr_chart = @p0 AND jr_ymd = @p1", Chart, Ymd)))
            Assert.Equal("W4NHYS1", Scalar("csmis1", "SELECT jy_yscode FROM jy" & Ym & " WHERE jy_chart = @p0", Chart))
            Assert.Equal("U2000", Scalar("csmis1", "SELECT js_skcode FROM js" & Ym & " WHERE js_chart = @p0", Chart))
            Assert.Equal("", f.txt_Chart.Text)
        Finally
            Done(f)
        End Try
    End Sub

    ' 주요증상, 특이사항 and 진찰상담 (D, offered with 구분 C) are saved with the visit and read back as typed.
    <Fact>
    Public Sub NotesAndConsultComeBackWithTheSavedVisit()
        Dim f = Open()
        Try
            Answering(DialogResult.OK, Sub() Load(f))
            Dim inOut As ComboBox = Ctl(f, "com_InOut"), consult As ComboBox = Ctl(f, "com_Consult")
            f.Activate() : inOut.Focus() : Application.DoEvents()
            inOut.SelectedValue = "C"
            consult.SelectedValue = "D"
            CType(Ctl(f, "txt_FirstCC"), Control).Text = "요통 3주"
            CType(Ctl(f, "txt_Special"), Control).Text = "아스피린 과민"
            CType(Field(f, "frmPrescription"), ComPublic.frmPrescriptions).OrderInsert_Ys("W4NHYS1", "", "", 1, 1, 1, "", "", "", False, "", "", "", "", "", "", "")
            CType(Field(f, "frmSkcodes"), ComPublic.frmSkCodes).SkInsert("U2000", "한방상병")
            Answering(DialogResult.Yes, Sub() Ctl(f, "btnTop저장").PerformClick())
            Answering(DialogResult.OK, Sub() Load(f))
            Assert.Equal("요통 3주", CType(Ctl(f, "txt_FirstCC"), Control).Text.Trim())
            Assert.Equal("아스피린 과민", CType(Ctl(f, "txt_Special"), Control).Text.Trim())
            Assert.Equal("D", consult.SelectedValue)
        Finally
            Done(f)
        End Try
    End Sub

    ' 삭제 answered No keeps the visit; answered Yes marks the day's visit and its lines deleted and empties the screen.
    <Fact>
    Public Sub DeleteMarksTheDayDeleted()
        For Each t In {"jr", "jy"}
            Sql("csmis1", "CREATE TABLE IF NOT EXISTS " & t & Ym & " LIKE cstemplate." & t)
        Next
        Sql("csmis1", "INSERT INTO jr" & Ym & " (jr_saup, jr_weibgu, jr_chart, jr_yuhyung, jr_jinchal, jr_ymd, jr_chojae, jr_suname, jr_dc) VALUES ('1','2',@p0,'06','80',@p1,'1','한방환자','')", Chart, Ymd)
        Sql("csmis1", "INSERT INTO jy" & Ym & " (jy_saup, jy_weibgu, jy_chart, jy_yuhyung, jy_jinchal, jy_ymd, jy_yscode, jy_myung, jy_dup, jy_dc) VALUES ('1','2',@p0,'06','80',@p1,'W4NHYS1','한방침술',1,'')", Chart, Ymd)
        Dim f = Open()
        Try
            Answering(DialogResult.OK, Sub() Load(f))
            Answering(DialogResult.No, Sub() Ctl(f, "btnTop삭제").PerformClick())
            Assert.Equal("", Scalar("csmis1", "SELECT jr_dc FROM jr" & Ym & " WHERE jr_chart = @p0", Chart))
            Dim asked = Answering(DialogResult.Yes, Sub() Ctl(f, "btnTop삭제").PerformClick())
            Assert.Contains("한방환자님의", asked.First())
            Assert.Equal("1", Scalar("csmis1", "SELECT jr_dc FROM jr" & Ym & " WHERE jr_chart = @p0", Chart))
            Assert.Equal("1", Scalar("csmis1", "SELECT jy_dc FROM jy" & Ym & " WHERE jy_chart = @p0", Chart))
            Assert.Equal("", f.txt_Chart.Text)
        Finally
            Done(f)
        End Try
    End Sub

    ' 취소 empties the screen and the visit.
    <Fact>
    Public Sub CancelClearsTheScreen()
        Dim f = Open()
        Try
            Answering(DialogResult.OK, Sub() Load(f))
            Answering(DialogResult.No, Sub() Ctl(f, "btnTop취소").PerformClick())
            Assert.Equal("", f.txt_Chart.Text)
            Assert.Equal("", f._mainRecord.Chart)
        Finally
            Done(f)
        End Try
    End Sub

    ' A hotkey button: its orders go into the order grid, its diagnoses into the diagnosis list.
    <Fact>
    Public Sub HotkeyButtonPutsOrdersAndDiagnoses()
        Dim f = Open()
        Try
            Answering(DialogResult.OK, Sub() Load(f))
            Dim ys = {New clsHotKey.HotkeyListRecord With {.Code = "W4NHYS1", .ilto = "1", .Haesu = "2"}}
            Dim sk = {New clsHotKey.HotkeyListRecord With {.Code = "U2000", .Myung = "한방상병"}}
            f.GetType().GetMethod("HotKey1_ButtonClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {ys, sk})
            Dim presc As ComPublic.frmPrescriptions = Field(f, "frmPrescription")
            Assert.True(presc.IRYsDupChk("W4NHYS1", ""))
            Dim skGrid = CType(Field(f, "frmSkcodes"), ComPublic.frmSkCodes).sprCBSk.Sheets(0)
            Assert.Equal("U2000", skGrid.Cells(0, 0).Value)
        Finally
            Done(f)
        End Try
    End Sub

    ' 단축키 opens the oriental hotkey editor for the user.
    <Fact>
    Public Sub HotkeyEditorOpensForTheUser()
        Dim f = Open()
        Try
            Dim editor As frmHotKey = Nothing
            Modal(Sub(w) editor = TryCast(w, frmHotKey), Sub() Ctl(f, "btnTop단축키").PerformClick())
            Assert.NotNull(editor)
            Assert.Equal("doctor1", CType(Field(editor, "CurrentUser"), pelnodexVarSetup.clsVarSetup.userRecord).ID)
        Finally
            Done(f)
        End Try
    End Sub

    ' 진료수정이력조회 asks for a patient when none is loaded, else opens the edit history of the visit.
    <Fact>
    Public Sub EditHistoryOpensForTheVisit()
        Dim f = Open()
        Try
            Assert.Contains("환자를 선택", Answering(DialogResult.OK, Sub() ItemClick(f, "bBtn진료수정이력조회")).Single())
            Answering(DialogResult.OK, Sub() Load(f))
            ItemClick(f, "bBtn진료수정이력조회")
            Assert.NotNull(Application.OpenForms("frm진료수정이력조회"))
        Finally
            Done(f)
        End Try
    End Sub

    ' The chart label opens the patient's identity card.
    <Fact>
    Public Sub ChartLabelShowsTheIdentityCard()
        Dim f = Open()
        Try
            Answering(DialogResult.OK, Sub() Load(f))
            Dim name As String = Nothing
            Modal(Sub(w) name = w.Controls.Find("txtSuname", True)(0).Text, Sub() Click(f, "lblTop2_차트_Click"))
            Assert.Equal("한방환자", name)
        Finally
            Done(f)
        End Try
    End Sub

    ' 초진차트 asks for a patient when none is loaded, else opens the patient's first-visit chart.
    <Fact>
    Public Sub FirstVisitChartOpensFromItsButton()
        Dim f = Open()
        Try
            Assert.Contains("환자를 선택하세요", Answering(DialogResult.OK, Sub() Click(f, "btnTop_초진차트_Click")).Single())
            Answering(DialogResult.OK, Sub() Load(f))
            Opened("초진차트")?.Close()
            Click(f, "btnTop_초진차트_Click")
            Assert.NotNull(Opened("초진차트"))
        Finally
            Done(f)
        End Try
    End Sub

    ' The modules no file here holds open for the patient (영수증 here).
    <Fact>
    Public Sub ReceiptOpensTheReceiptModule()
        Dim f = Open()
        Try
            Answering(DialogResult.OK, Sub() Load(f))
            Ctl(f, "btnTop영수증").PerformClick()
            Assert.NotNull(Opened("영수증"))
        Finally
            Done(f)
        End Try
    End Sub

    ' 종료 closes the screen with its hidden reference-note window.
    <Fact>
    Public Sub CloseTakesTheHiddenWindowAlong()
        Dim f = Open()
        Dim chamgo As Form = Field(f, "frmChamgo")
        Try
            Ctl(f, "btnTop종료").PerformClick()
            Assert.True(f.IsDisposed OrElse Not f.Visible)
            Assert.True(chamgo.IsDisposed)
        Finally
            Done(f)
        End Try
    End Sub

    ' A chart number typed in and Enter opens the patient's visit; letters are refused.
    <Fact>
    Public Sub ChartNumberTypedOpensTheVisit()
        Dim f = Open()
        Try
            f.txt_Chart.Text = "48A"
            Assert.Contains("숫자로만", Answering(DialogResult.OK, Sub() Key(f, "txt_Chart_KeyDown", Keys.Enter)).Single())
            Assert.Equal("", f.txt_Chart.Text)
            f.txt_Chart.Text = "48410001"
            Answering(DialogResult.OK, Sub() Key(f, "txt_Chart_KeyDown", Keys.Enter))
            Assert.Equal(Chart, f._mainRecord.Chart)
            Assert.Equal("한방환자", f._mainRecord.Suname)
        Finally
            Done(f)
        End Try
    End Sub

    ' The screen's keys: F4 the lab results, Alt+C 취소, Ctrl+Alt+Shift turns 재저장 into Next.
    <Fact>
    Public Sub KeysReachTheButtons()
        Dim f = Open()
        Try
            Answering(DialogResult.OK, Sub() Load(f))
            Key(f, "frmNewHJinchal_KeyDown", Keys.F4)
            Assert.NotNull(Opened("검사"))
            Key(f, "frmNewHJinchal_KeyDown", Keys.Control Or Keys.Alt Or Keys.Shift Or Keys.N)
            Assert.Equal("Next", Ctl(f, "btnTop재저장").Text)
            Answering(DialogResult.No, Sub() Key(f, "frmNewHJinchal_KeyDown", Keys.Alt Or Keys.C))
            Assert.Equal("", f._mainRecord.Chart)
        Finally
            Done(f)
        End Try
    End Sub

    ' A visit without 초재진 is not saved.
    <Fact>
    Public Sub SaveRefusesAVisitWithoutFirstOrRepeat()
        Dim f = Open()
        Try
            Answering(DialogResult.OK, Sub() Load(f, ""))
            Assert.Contains("초재진을 확인하세요", Answering(DialogResult.OK, Sub() Ctl(f, "btnTop저장").PerformClick()).Single())
            Assert.Equal(Chart, f.txt_Chart.Text)
            Assert.Equal(0L, CLng(Scalar("information_schema", "SELECT COUNT(*) FROM tables WHERE table_schema = 'csmis1' AND table_name = @p0", "jr" & Ym)) *
                             CLng(If(Scalar("csmis1", "SELECT COUNT(*) FROM jr" & Ym & " WHERE jr_chart = @p0", Chart), 0L)))
        Finally
            Done(f)
        End Try
    End Sub

    ' 출력 (answered Yes, the save offered on the way answered No) sends the day's oriental orders to the printer (none here).
    <Fact>
    Public Sub PrintAsksAndPrintsTheOrderSheet()
        Sql("csmis1", "CREATE TABLE IF NOT EXISTS jy" & Ym & " LIKE cstemplate.jy")
        Sql("csmis1", "INSERT INTO jy" & Ym & " (jy_saup, jy_weibgu, jy_chart, jy_yuhyung, jy_jinchal, jy_ymd, jy_yscode, jy_myung, jy_hcode, jy_dup, jy_dc) VALUES ('1','2',@p0,'06','80',@p1,'W4NHYS1','한방침술','03',1,'')", Chart, Ymd)
        Dim f = Open()
        Try
            Answering(DialogResult.OK, Sub() Load(f))
            Dim asked As New List(Of String)
            Dim timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       For Each w In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name = "MessageBoxForm").ToList()
                                           Dim text = CStr(w.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(w))
                                           asked.Add(text)
                                           w.DialogResult = If(text.Contains("출력하시겠습니까"), DialogResult.Yes, DialogResult.No)
                                           w.Close()
                                       Next
                                   End Sub
            timer.Start()
            Try
                Ctl(f, "btnTopPrint").PerformClick()
            Finally
                timer.Stop() : timer.Dispose()
            End Try
            Assert.Equal(2, asked.Count)
            Assert.Contains("출력하시겠습니까", asked(0))
            Assert.Contains("저장하시겠습니까", asked(1))
            Assert.Equal(Chart, f.txt_Chart.Text)
        Finally
            Done(f)
        End Try
    End Sub

    ' The 참고 tab opens the visit's reference notes beside the screen and keeps the tab where it was.
    <Fact>
    Public Sub ReferenceTabOpensTheNotes()
        Dim f = Open()
        Try
            Answering(DialogResult.OK, Sub() Load(f))
            Dim tabs As DevComponents.DotNetBar.TabControl = Ctl(f, "tab_특이")
            Dim was = tabs.SelectedTab
            tabs.SelectedTab = Ctl(f, "tabi_Chamgo")
            Assert.True(CType(Field(f, "frmChamgo"), Form).Visible)
            Assert.Same(was, tabs.SelectedTab)
        Finally
            Done(f)
        End Try
    End Sub

    ' 입원으로저장 of an outpatient visit: the visit is saved as the admission's first visit (초진), the admission takes
    ' its time and 초재진, and the day's list gets the patient.
    <Fact>
    Public Sub SaveAsAdmissionUpdatesTheAdmission()
        Sql("cs2002", "INSERT INTO it (it_chart, it_ibymd, it_teymd) VALUES (@p0, @p1, '')", Chart, Ymd)
        Dim f = Open()
        Try
            Answering(DialogResult.OK, Sub() Load(f, "2"))
            CType(Field(f, "frmSkcodes"), ComPublic.frmSkCodes).SkInsert("U2000", "한방상병")
            Answering(DialogResult.Yes, Sub() ItemClick(f, "bBtn입원으로저장"))
            Assert.Equal("1", Scalar("csmis1", "SELECT jr_chojae FROM jr" & Ym & " WHERE jr_chart = @p0", Chart))
            Assert.Equal("1", Scalar("cs2002", "SELECT it_chojae FROM it WHERE it_chart = @p0", Chart))
            Assert.Equal("한방환자", Scalar("cs2002", "SELECT jsd_suname FROM jsd WHERE jsd_chart = @p0 AND jsd_ymd = @p1", Chart, Ymd))
            Assert.Equal("", f.txt_Chart.Text)
        Finally
            Done(f)
        End Try
    End Sub

    ' Another insurance type picked in the header loads the patient's visit of that type.
    <Fact>
    Public Sub TypePickedReloadsTheVisit()
        Sql("cs2002", "INSERT INTO bh (bh_chart, bh_yuhyung, bh_chymd) VALUES (@p0, '04', '20000101')", Chart)
        Dim f = Open()
        Try
            Answering(DialogResult.OK, Sub() Load(f))
            Dim combo As Control = Ctl(f, "com_Yuhyung")
            f.Activate() : combo.Focus() : Application.DoEvents()
            Assert.True(combo.Focused)
            Answering(DialogResult.OK, Sub() CType(combo, ComboBox).SelectedValue = "04")
            Assert.Equal("04", f._mainRecord.Yuhyung)
            Assert.Equal(Chart, f._mainRecord.Chart)
        Finally
            Done(f)
        End Try
    End Sub

    ' Another doctor's room picked in the header loads the patient's visit in that room.
    <Fact>
    Public Sub RoomPickedReloadsTheVisit()
        Sql("cs2002", "INSERT INTO doctor (doctor_code, doctor_ymd, doctor_myung, doctor_name, doctor_kwamok, doctor_saup, doctor_meonheo, doctor_jungji, doctor_etc3) VALUES ('84', '20000101', '박한의', '박한의', '84', '1', '54321', '', '')")
        Dim f = Open()
        Try
            Answering(DialogResult.OK, Sub() Load(f))
            Dim combo As Control = Ctl(f, "com_Jinchal")
            f.Activate() : combo.Focus() : Application.DoEvents()
            Answering(DialogResult.OK, Sub() CType(combo, ComboBox).SelectedValue = "84")
            Assert.Equal("84", f._mainRecord.Jinchal)
            Assert.Equal(Chart, f._mainRecord.Chart)
        Finally
            Done(f)
        End Try
    End Sub

    ' 서식관리 (shown for inpatients) opens the EMR forms list on the patient.
    <Fact>
    Public Sub FormsButtonOpensTheFormList()
        Sql("cs2002", "INSERT INTO it (it_chart, it_ibymd, it_teymd, it_gubun) VALUES (@p0, @p1, '', '1')", Chart, Ymd)
        Dim f = Open()
        Try
            CType(Field(f, "frmCalendar"), ComPublic.frmCalendar).opt_Ib.Checked = True
            Answering(DialogResult.OK, Sub() f.Main_Display(True))
            Answering(DialogResult.OK, Sub() Load(f))
            Ctl(f, "btnTop_서식관리").PerformClick()
            Assert.Contains(Chart, Opened("EMR 서식 목록").Controls(0).Text)
        Finally
            Done(f)
        End Try
    End Sub

    ' Pacs (shown when the site's ini says so) opens the image viewer on the patient.
    <Fact>
    Public Sub PacsButtonOpensTheViewer()
        Dim f = Open()
        Try
            Answering(DialogResult.OK, Sub() Load(f))
            Click(f, "btnTop_Pacs_Click")
            Assert.Contains(Chart, Opened("PACS").Controls(0).Text)
        Finally
            Done(f)
        End Try
    End Sub

    ' Consult (shown for inpatients) brings up the hidden consultation window.
    <Fact>
    Public Sub ConsultButtonShowsTheConsultation()
        Dim f = Open()
        Try
            Answering(DialogResult.OK, Sub() Load(f))
            Click(f, "btnTop_Consult_Click")
            Assert.True(CType(Field(f, "frmChamgo"), Form).Visible)
        Finally
            Done(f)
        End Try
    End Sub

    ' 재저장 of an inpatient's day, turned into Next, saves and goes on to his next day.
    <Fact>
    Public Sub ResaveNextGoesToTheNextDay()
        Sql("cs2002", "INSERT INTO it (it_chart, it_ibymd, it_teymd, it_gubun) VALUES (@p0, @p1, '', '1')", Chart, Ymd)
        Dim f = Open()
        Try
            CType(Field(f, "frmCalendar"), ComPublic.frmCalendar).opt_Ib.Checked = True
            Answering(DialogResult.OK, Sub() f.Main_Display(True))
            Answering(DialogResult.OK, Sub() Load(f))
            CType(Field(f, "frmSkcodes"), ComPublic.frmSkCodes).SkInsert("U2000", "한방상병")
            Ctl(f, "btnTop재저장").Text = "Next"
            Answering(DialogResult.Yes, Sub() Ctl(f, "btnTop재저장").PerformClick())
            Assert.Equal(1L, CLng(Scalar("csmis1", "SELECT COUNT(*) FROM jr" & Ym & " WHERE jr_chart = @p0 AND jr_ymd = @p1", Chart, Ymd)))
            Assert.Equal(Format(Now.AddDays(1), "yyyyMMdd"), f._mainRecord.Ymd)
            Assert.Equal(Chart, f._mainRecord.Chart)
        Finally
            Done(f)
        End Try
    End Sub

    ' 초재진 picked in the header goes into the visit and fills the exam-index list.
    <Fact>
    Public Sub FirstOrRepeatPickedGoesIntoTheVisit()
        Dim f = Open()
        Try
            Answering(DialogResult.OK, Sub() Load(f))
            Dim combo As ComboBox = Ctl(f, "com_Chojae")
            f.Activate() : combo.Focus() : Application.DoEvents()
            Answering(DialogResult.OK, Sub() combo.SelectedIndex = 1)
            Assert.Equal(CStr(combo.SelectedValue), f._mainRecord.Chojae)
            Assert.NotEqual("1", f._mainRecord.Chojae)
            Assert.True(CType(Ctl(f, "com_ExamIndex"), ComboBox).Items.Count > 0)
        Finally
            Done(f)
        End Try
    End Sub

    ' Two codes typed into the order grid one after the other (each ended with Enter) make two order lines, and the
    ' visit's total follows them.
    <Fact>
    Public Sub TypedCodesGoIntoLinesOfTheirOwn()
        Sql("cs2002", "UPDATE hys SET ys_danga = 1000, ys_ilto = 1, ys_chongto = 1 WHERE ys_code = 'W4NHYS1'")
        Dim f = Open()
        Try
            Answering(DialogResult.OK, Sub() Load(f))
            Dim presc As ComPublic.frmPrescriptions = Field(f, "frmPrescription")
            Dim grid = presc.sprCb, flags = BindingFlags.NonPublic Or BindingFlags.Instance
            presc.LastFocus(Nothing, True)
            For Each code In {"W4NHYS1", "W4NHYS1"}
                GetType(FarPoint.Win.Spread.FpSpread).GetMethod("BeginEdit", flags).Invoke(grid, {code})
                Dim editor = grid.Controls.OfType(Of TextBox)().Single()
                GetType(FarPoint.Win.Spread.FpSpread).GetMethod("EditorKeyDown", flags).Invoke(grid, {editor, New KeyEventArgs(Keys.Enter)})
            Next
            Dim s = grid.Sheets(0), col = s.Columns("코드").Index
            Assert.Equal({"W4NHYS1", "W4NHYS1", ""}, Enumerable.Range(0, s.RowCount).Select(Function(r) s.Cells(r, col).Value & "").ToArray())
            Assert.Equal(2000.0, f._mainRecord.Chong)
        Finally
            Done(f)
        End Try
    End Sub

    ' A name typed and Enter: of two patients of that name, the one picked in the list opens.
    <Fact>
    Public Sub NameTypedOffersThePatientsOfThatName()
        Sql("cs2002", "REPLACE INTO wj (wj_chart, wj_suname, wj_jumin) VALUES ('48410002', '한방환자', '8202021234567')")
        Sql("cs2002", "REPLACE INTO bh (bh_chart, bh_yuhyung, bh_chymd) VALUES ('48410002', '06', '20000101')")
        Dim f = Open()
        Try
            CType(Ctl(f, "txt_Suname"), Control).Text = "한방환자"
            Modal(Sub(w)
                      CType(w.Controls(0), ListBox).SelectedIndex = 1
                      w.DialogResult = DialogResult.OK
                  End Sub, Sub() Answering(DialogResult.OK, Sub() Key(f, "txt_Suname_KeyDown", Keys.Enter)))
            Assert.Equal("48410002", f._mainRecord.Chart)
        Finally
            Done(f)
            Sql("cs2002", "DELETE FROM wj WHERE wj_chart = '48410002'")
            Sql("cs2002", "DELETE FROM bh WHERE bh_chart = '48410002'")
        End Try
    End Sub

    ' Header picks go into the visit: 임부 ticked, 구분 C picked (적용 then offers D).
    <Fact>
    Public Sub HeaderPicksGoIntoTheVisit()
        Dim f = Open()
        Try
            Answering(DialogResult.OK, Sub() Load(f))
            Dim chk As CheckBox = Ctl(f, "chk_Pregnant")
            f.Activate() : chk.Focus() : Application.DoEvents()
            chk.Checked = True
            Assert.Equal("1", f._mainRecord.Gongje)
            Dim inOut As ComboBox = Ctl(f, "com_InOut")
            inOut.Focus() : Application.DoEvents()
            inOut.SelectedValue = "C"
            Assert.Equal("C", f._mainRecord.Jr1)
            Assert.Contains(CType(Ctl(f, "com_Consult"), ComboBox).Items.Cast(Of Object)(), Function(i) i.Key = "D")
        Finally
            Done(f)
        End Try
    End Sub

    ' 첩약처방(시범) and the 공통서식 button open their modules for the patient.
    <Fact>
    Public Sub HerbsAndCommonFormButtonsOpenTheirModules()
        Dim f = Open()
        Try
            Answering(DialogResult.OK, Sub() Load(f))
            For Each name In {"btnHerbs", "btnTop_공통서식"}
                GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Ctl(f, name), {EventArgs.Empty})
            Next
            Assert.NotNull(Opened("첩약처방(시범)"))
            Assert.NotNull(Opened("서식메인"))
        Finally
            Done(f)
        End Try
    End Sub

    ' The batch-order list's lines count in the visit's total: re-saved, jr_chong is the three lines' 6,500, not 3,500.
    <Fact>
    Public Sub BatchOrderLinesCountInTheTotal()
        For Each t In {"jr", "jy"}
            Sql("csmis1", "CREATE TABLE IF NOT EXISTS " & t & Ym & " LIKE cstemplate." & t)
        Next
        Sql("csmis1", "INSERT INTO jr" & Ym & " (jr_saup, jr_weibgu, jr_chart, jr_yuhyung, jr_jinchal, jr_ymd, jr_chojae, jr_suname, jr_dc, jr_chong) VALUES ('1','2',@p0,'06','80',@p1,'1','한방환자','',3500)", Chart, Ymd)
        Sql("csmis1", "INSERT INTO jy" & Ym & " (jy_saup, jy_weibgu, jy_chart, jy_yuhyung, jy_jinchal, jy_ymd, jy_yscode, jy_myung, jy_dup, jy_dc, jy_danga, jy_ilto, jy_chongto) VALUES ('1','2',@p0,'06','80',@p1,'W4NHYS1','한방침술',1,'',3500,1,1)", Chart, Ymd)
        Sql("cs2002", "REPLACE INTO hys (ys_code, ys_kormyung, ys_gu, ys_danga, ys_ilto, ys_chongto) VALUES ('W4NHYS2', '뜸', '40', 2000, 1, 1), ('W4NHYS3', '부항', '40', 1000, 1, 1)")
        Dim f = Open()
        Try
            Answering(DialogResult.OK, Sub() Load(f))
            CType(Field(f, "frmSkcodes"), ComPublic.frmSkCodes).SkInsert("U2000", "한방상병")
            CType(Ctl(f, "sTab_과거력"), DevComponents.DotNetBar.TabControl).SelectedTab = Ctl(f, "tabi_order")
            Dim batch = Field(f, "frmHsubOrder")
            For Each r As DataGridViewRow In CType(Field(batch, "grid"), DataGridView).Rows
                r.Cells(0).Value = r.Cells(1).Value Like "W4NHYS[23]"
            Next
            CType(Field(batch, "btnInput"), Button).PerformClick()
            Answering(DialogResult.Yes, Sub() Ctl(f, "btnTop재저장").PerformClick())
            Assert.Equal(6500D, CDec(Scalar("csmis1", "SELECT jr_chong FROM jr" & Ym & " WHERE jr_chart = @p0", Chart)))
        Finally
            Done(f)
            Sql("cs2002", "DELETE FROM hys WHERE ys_code IN ('W4NHYS2', 'W4NHYS3')")
        End Try
    End Sub

    ' The font bar works on the note box entered last, also once the cursor has left it.
    <Fact>
    Public Sub FontBarWorksOnTheNoteBoxEntered()
        Dim f = Open()
        Try
            Dim special As RichTextBox = Ctl(f, "txt_Special")
            special.Text = "특이사항"
            f.Activate() : special.Focus() : Application.DoEvents()
            special.SelectAll()
            f.txt_Chart.Focus() : Application.DoEvents()
            Dim bar As ToolStrip = CType(Ctl(f, "RichTextBoxFontControler1"), Control).Controls(0)
            bar.Items.Cast(Of ToolStripItem)().First(Function(i) i.Text = "B").PerformClick()
            Assert.True(special.SelectionFont.Bold)
        Finally
            Done(f)
        End Try
    End Sub
End Class
