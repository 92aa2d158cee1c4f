Imports System.Reflection
Imports FarPoint.Win.Spread
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread
Imports melriLin

' The admission and discharge record (PatientHistoryForm, table ssaad) as the consultation screens open it for an
' admitted patient, with its pickers frmJsSeek, frmDnTpSave and cspSeek's diagnosis search.
Public Class AdmissionRecordTests
    Implements IDisposable

    ''' <summary>
    ''' Every row the tests write is keyed by this chart or by a code starting with I8, which is
    ''' exactly what Cleanup deletes by.
    ''' </summary>
    Const Chart As String = "I8-001"
    ''' <summary>
    ''' The admission began nine days ago; since the day count includes both end days, this stay is
    ''' 10 days long, as txtIlsu and CountsTheDaysInHospital expect.
    ''' </summary>
    Private ReadOnly IbYmd As String = Date.Today.AddDays(-9).ToString("yyyyMMdd")
    Private ReadOnly Today As String = Date.Today.ToString("yyyyMMdd")

    ''' <summary>
    ''' xUnit makes a new instance for each test, so this seeding runs before every test. Cleanup
    ''' runs first so that rows left by an earlier failed run cannot become duplicates.
    ''' </summary>
    Public Sub New()
        Session()
        Cleanup()
        Sql("cs2002", "INSERT INTO wj (wj_chart, wj_suname, wj_juso, wj_bunji, wj_hptel, wj_tel) VALUES (@p0, '입원환자', '서울시 중구', '1-2', '010-1234-5678', '')", Chart)
        Sql("cs2002", "INSERT INTO it (it_chart, it_ibymd, it_teymd, it_jinchal) VALUES (@p0, @p1, '', '01')", Chart, IbYmd)
        ' LAST_INSERT_ID() is the auto key of the it row inserted just before, so this line must
        ' stay directly after that insert. The bed code 301020301 is expected to show as
        ' 301/0203/01.
        Sql("cs2002", "INSERT INTO bsh (bsh_itauto, bsh_chart, bsh_ibymd, bsh_bscode) VALUES (LAST_INSERT_ID(), @p0, @p1, '301020301')", Chart, IbYmd)
        ' There are two insurer rows with different dates, and the form is expected to show 김보험
        ' from the later one.
        Sql("cs2002", "INSERT INTO bh (bh_chart, bh_chymd, bh_piboname) VALUES (@p0, '20200101', '옛보험자'), (@p0, '20260101', '김보험')", Chart)
        Sql("cs2002", "REPLACE INTO sk (sk_code, sk_ymd, sk_kormyung) VALUES ('I8A01', '20200101', '팔번상병 하나'), ('I8A02', '20200101', '팔번상병 둘')")
        ' I8Y1 has two names by date, and the Enter lookup test expects the later name, 팔번절차.
        Sql("cs2002", "REPLACE INTO yj (ys_code, jk_ymd, jk_kormyung) VALUES ('I8Y1', '20200101', '옛절차'), ('I8Y1', '20250101', '팔번절차')")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Cleanup()
    End Sub

    Private Sub Cleanup()
        For Each t In {"wj WHERE wj_chart", "it WHERE it_chart", "bsh WHERE bsh_chart", "bh WHERE bh_chart", "ssaad WHERE aad_chart"}
            Sql("cs2002", "DELETE FROM " & t & " = @p0", Chart)
        Next
        Sql("cs2002", "DELETE FROM sk WHERE sk_code LIKE 'I8%'")
        Sql("cs2002", "DELETE FROM yj WHERE ys_code LIKE 'I8%'")
        Sql("cs2002", "DELETE FROM dntp WHERE dntp_code LIKE 'I8%'")
    End Sub

    ' As the screens' bBtn입퇴원기록지.ItemClick opens it: the model of the current visit, the user, shown.
    Private Function Open() As PatientHistoryForm
        ' PatientType 04 and pJinchal 01 are what the combos are expected to show as "04 보험" and
        ' "01 김의사".
        Dim model As New EMRSsAadModel With {.pChart = Chart, .PatientType = "04", .pJinchal = "01", .pName = "입원환자", .pGender = "남", .pAge = "45", .Hanbang = False}
        Dim f As New PatientHistoryForm(model)
        ' The session user set here is what the form shows in txtStaf and writes as dntp_user
        ' ("doctor1" in the asserts).
        f.sUsrR = mUsrR
        f.Show()
        ' This lets the form's load handlers run before the tests read its controls.
        Application.DoEvents()
        Return f
    End Function

    ' A control of the form (the designer declares them Friend).
    Private Shared Function X(f As Object, name As String) As Object
        ' In VB, designer controls declared WithEvents are properties, so the lookup goes by
        ' property. NonPublic is included to reach Friend members. The Object result is used late
        ' bound by the callers.
        Return f.GetType().GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(f)
    End Function

    Private Shared Sub Handler(f As Object, name As String, ParamArray args() As Object)
        ' This calls a private event handler by name with the given arguments, so grid events such
        ' as ButtonClicked or DialogKey can be fired without a mouse.
        f.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, args)
    End Sub

    ' Runs action while the first form that match finds is handled by work (the modal windows the code opens).
    Private Shared Sub Driving(match As Func(Of Form, Boolean), work As Action(Of Form), action As Action)
        ' The action usually opens a modal window and blocks inside its message loop. The timer
        ' ticks in that loop, finds the first visible matching form, and hands it to work once;
        ' done stops later ticks from handing it over again while work itself pumps messages. If
        ' no such window appears, Assert.True(done) fails.
        Dim done As Boolean = False
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   If done Then Return
                                   Dim f = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Visible AndAlso match(x))
                                   If f Is Nothing Then Return
                                   done = True
                                   work(f)
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            ' The timer is stopped in Finally, so a failing action leaves no timer behind to act
            ' on later tests' windows.
            timer.Stop() : timer.Dispose()
        End Try
        Assert.True(done)
    End Sub

    Private Shared Function Cell(sv As SheetView, row As Integer, tag As String) As String
        ' Adding "" turns an empty (Nothing) cell into "", so blank cells compare equal to "".
        Return CellX(sv, row, tag).Value & ""
    End Function

    <Fact>
    Public Sub OpensTheRecordOfTheAdmittedPatient()
        Using f = Open()
            Assert.Equal(Date.Today.AddDays(-9), X(f, "AdmissionDateEdit").DateTime)
            Assert.Equal("301/0203/01", X(f, "txtBs").Text)
            Assert.Equal("10", X(f, "txtIlsu").Text)
            Assert.Equal("김보험", X(f, "txtBoName").Text)
            Assert.Equal("010-1234-5678", X(f, "txtTel").Text)
            Assert.Equal("서울시 중구 1-2", X(f, "txtJuso").Text)
            Assert.Equal("01 김의사", X(f, "TreatmentComboBox").SelectedItem)
            Assert.Equal("04 보험", X(f, "UsageComboBox").SelectedItem)
            Assert.Equal("doctor1", X(f, "txtStaf").Text)
        End Using
    End Sub

    <Fact>
    Public Sub SavesDeletesCancelsAndCloses()
        Using f = Open()
            ' The save is expected to store row 0's code as aad_skcode1 on today's date, with the
            ' admission date, type 04 and the recovery flag from chkRe, and to list the record
            ' once in the history grid.
            CellX(X(f, "sprSk_Sheet1"), 0, "코드").Value = "I8A01" : CellX(X(f, "sprSk_Sheet1"), 0, "명칭").Value = "팔번상병 하나"
            X(f, "chkRe").Checked = True
            Assert.Contains("저장이 완료되었습니다.", String.Join("|", Answering(DialogResult.OK, Sub() X(f, "btnSave").PerformClick())))
            Assert.Equal("I8A01", Scalar("cs2002", "SELECT aad_skcode1 FROM ssaad WHERE aad_chart = @p0 AND aad_ymd = @p1 AND aad_ibymd = @p2 AND aad_recov = '1' AND aad_check = '1' AND aad_yuhyung = '04'", Chart, Today, IbYmd))
            Assert.Equal(1, X(f, "sprHistory_Sheet1").RowCount)

            ' The same procedure code on both rows stops the save, and what was typed stays on the screen.
            For r = 0 To 1
                CellX(X(f, "sprYs_Sheet1"), r, "코드").Value = "I8Y1" : CellX(X(f, "sprYs_Sheet1"), r, "명칭").Value = "팔번절차"
            Next
            X(f, "chkIm").Checked = True
            Assert.Contains("코드가 같습니다", String.Join("|", Answering(DialogResult.OK, Sub() X(f, "btnSave").PerformClick())))
            Assert.True(X(f, "chkIm").Checked)

            ' Cancel clears the entered grids and check boxes but keeps the patient header, so
            ' txtSuname stays.
            X(f, "btnCancel").PerformClick()
            Assert.Equal("", Cell(X(f, "sprSk_Sheet1"), 0, "코드"))
            Assert.False(X(f, "chkRe").Checked)
            Assert.Equal("입원환자", X(f, "txtSuname").Text)

            ' Answering returns the messages that were shown; they are joined with "|" so a single
            ' Contains can search all of them. A second delete, with nothing left, reports 삭제할 자료가
            ' 없습니다.
            Dim texts = Answering(DialogResult.Yes, Sub() X(f, "btnDel").PerformClick())
            Assert.Contains("자료가 삭제되었습니다.", String.Join("|", texts))
            Assert.Equal(0L, CLng(Scalar("cs2002", "SELECT COUNT(*) FROM ssaad WHERE aad_chart = @p0", Chart)))
            Assert.Equal(0, X(f, "sprHistory_Sheet1").RowCount)
            Assert.Contains("삭제할 자료가 없습니다.", String.Join("|", Answering(DialogResult.OK, Sub() X(f, "btnDel").PerformClick())))

            X(f, "btnExit").PerformClick()
            Assert.True(f.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub PrintsTheRecordOnTheAdmissionForm()
        ' The print path writes "SafePrint" to Trace, and this listener catches it as proof that
        ' printing ran. The listener is removed in Finally so it does not collect traces from
        ' other tests.
        Dim traced As New IO.StringWriter
        Dim listener As New TextWriterTraceListener(traced)
        Trace.Listeners.Add(listener)
        Try
            Using f = Open()
                ' Nothing is ticked or entered yet, so printing only shows the message; after
                ' chkIm is ticked, the print first saves the record (aad_impro = '1') and then
                ' prints.
                Assert.Contains("출력할 내용이 없습니다.", String.Join("|", Answering(DialogResult.OK, Sub() X(f, "btnPrint").PerformClick())))
                Assert.DoesNotContain("SafePrint", traced.ToString())
                X(f, "chkIm").Checked = True
                Answering(DialogResult.OK, Sub() X(f, "btnPrint").PerformClick())
                Assert.Equal("1", Scalar("cs2002", "SELECT aad_impro FROM ssaad WHERE aad_chart = @p0", Chart))
                Assert.Contains("SafePrint", traced.ToString())
            End Using
        Finally
            Trace.Listeners.Remove(listener)
        End Try
    End Sub

    <Fact>
    Public Sub PicksThePatientsDiagnosesInfrmJsSeek()
        ' These are the month tables of the admission month and of today; when both fall in one
        ' month they are the same table and all four rows go into it.
        Dim db = WSREC.JinryoDir & "1", t1 = "js" & Left(IbYmd, 6), t2 = "js" & Left(Today, 6)
        TableExist(myCon, "", db, t1, True) : TableExist(myCon, "", db, t2, True)
        ' I8A09 is marked js_dc = '1' and must not be listed. I8A01 appears in both months but is
        ' expected only once.
        Sql(db, "INSERT INTO " & t1 & " (js_saup, js_weibgu, js_chart, js_ymd, js_skcode, js_dc) VALUES ('1', '1', @p0, @p1, 'I8A01', ''), ('1', '1', @p0, @p1, 'I8A09', '1')", Chart, IbYmd)
        Sql(db, "INSERT INTO " & t2 & " (js_saup, js_weibgu, js_chart, js_ymd, js_skcode, js_dc) VALUES ('1', '1', @p0, @p1, 'I8A02', ''), ('1', '1', @p0, @p1, 'I8A01', '')", Chart, Today)
        Try
            Using f = Open()
                Dim listed As New List(Of String)
                ' The picker ticks every listed row's C column and presses btnInput. Lists are
                ' compared sorted because their order is not asserted, and the third diagnosis row
                ' must stay empty.
                Driving(Function(x) TypeOf x Is frmJsSeek,
                        Sub(js)
                            Dim sv = X(js, "sprJs_Sheet1")
                            For i = 0 To sv.RowCount - 1
                                listed.Add(Cell(sv, i, "코드") & " " & Cell(sv, i, "명칭"))
                                CellX(sv, i, "C").Value = True
                            Next
                            X(js, "btnInput").PerformClick()
                        End Sub,
                        Sub() X(f, "btnSkSeek").PerformClick())
                Assert.Equal({"I8A01 팔번상병 하나", "I8A02 팔번상병 둘"}, listed.OrderBy(Function(x) x).ToArray())
                Assert.Equal({"I8A01", "I8A02"}, {Cell(X(f, "sprSk_Sheet1"), 0, "코드"), Cell(X(f, "sprSk_Sheet1"), 1, "코드")}.OrderBy(Function(x) x).ToArray())
                Assert.Equal("", Cell(X(f, "sprSk_Sheet1"), 2, "코드"))
            End Using
        Finally
            ' Only this chart's rows are removed; the month tables themselves stay.
            Sql(db, "DELETE FROM " & t1 & " WHERE js_chart = @p0", Chart)
            Sql(db, "DELETE FROM " & t2 & " WHERE js_chart = @p0", Chart)
        End Try
    End Sub
    <Fact>
    Public Sub SearchesADiagnosisCodeThroughCspSeek()
        Using f = Open()
            ' The search dialog is found by its title. OnKeyDown and OnCellDoubleClick are
            ' protected, so they are called by reflection to imitate Enter and a double-click on
            ' the single match.
            Driving(Function(x) x.Text = "상병검색",
                    Sub(dlg)
                        Dim txt = dlg.Controls("txtSeek"), grid = DirectCast(dlg.Controls("grdSk"), DataGridView)
                        txt.Text = "상병 둘"
                        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(txt, {New KeyEventArgs(Keys.Enter)})
                        Assert.Equal(1, grid.RowCount)
                        GetType(DataGridView).GetMethod("OnCellDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(0, 0)})
                    End Sub,
                    Sub() Handler(f, "sprSk_ButtonClicked", X(f, "sprSk"), New EditorNotifyEventArgs(3, 2, Nothing)))
            Assert.Equal("I8A02", Cell(X(f, "sprSk_Sheet1"), 3, "코드"))
            Assert.Equal("팔번상병 둘", Cell(X(f, "sprSk_Sheet1"), 3, "명칭"))
        End Using
    End Sub

    <Fact>
    Public Sub SavesAndPicksAProcedureTextInfrmDnTpSave()
        Using f = Open()
            ' The dialog saves a new text under I8P1 for the session user and then double-clicks
            ' its row, found by code because the list order is not fixed, to carry it into sprYs
            ' row 1, the row named in EditorNotifyEventArgs(1, 2, …).
            Driving(Function(x) TypeOf x Is frmDnTpSave,
                    Sub(dn)
                        X(dn, "txtCode").Text = "I8P1" : X(dn, "rtxContents").Text = "팔번 처치 설명"
                        X(dn, "btnSave").PerformClick()
                        Dim sv As SheetView = X(dn, "sprDnTP_Sheet1")
                        Dim row = Enumerable.Range(0, sv.RowCount).First(Function(i) Cell(sv, i, "코드") = "I8P1")
                        Handler(dn, "sprDnTP_CellDoubleClick", X(dn, "sprDnTP"), New CellClickEventArgs(row, 0, 0, 0, MouseButtons.Left, False, False))
                    End Sub,
                    Sub() Handler(f, "sprYs_ButtonClicked", X(f, "sprYs"), New EditorNotifyEventArgs(1, 2, Nothing)))
            Assert.Equal("doctor1", Scalar("cs2002", "SELECT dntp_user FROM dntp WHERE dntp_code = 'I8P1' AND dntp_myung = '팔번 처치 설명'"))
            Assert.Equal("I8P1", Cell(X(f, "sprYs_Sheet1"), 1, "코드"))
            Assert.Equal("팔번 처치 설명", Cell(X(f, "sprYs_Sheet1"), 1, "명칭"))
        End Using
    End Sub

    <Fact>
    Public Sub LooksUpACodesNameByEnterAndDeletesRowsFromTheMenus()
        Using f = Open()
            Dim sk As SheetView = X(f, "sprSk_Sheet1"), ys As SheetView = X(f, "sprYs_Sheet1")
            ' r Mod 2 + 1 gives the codes I8A01, I8A02, I8A01 for rows 0, 1, 2. Enter on the code
            ' cell fills in the name, and the same code may sit on two diagnosis rows.
            For Each r In {0, 1, 2}
                sk.SetActiveCell(r, 1) : CellX(sk, r, 1).Value = "I8A0" & (r Mod 2 + 1)
                Handler(f, "sprSk_DialogKey", X(f, "sprSk"), New DialogKeyEventArgs(Keys.Enter))
            Next
            ys.SetActiveCell(0, 1) : CellX(ys, 0, 1).Value = "I8Y1"
            Handler(f, "sprYs_DialogKey", X(f, "sprYs"), New DialogKeyEventArgs(Keys.Enter))
            Assert.Equal({"팔번상병 하나", "팔번상병 둘", "팔번상병 하나"}, {0, 1, 2}.Select(Function(r) Cell(sk, r, "명칭")).ToArray())
            Assert.Equal("팔번절차", Cell(ys, 0, "명칭"))

            ' Deleting a row empties it in place rather than moving the rows below it up, so the
            ' result is I8A01, "", I8A01. The menu item ending in 1 is sprYs's menu and clears its
            ' row 0.
            sk.SetActiveCell(1, 0)
            X(f, "줄삭제ToolStripMenuItem").PerformClick()
            Assert.Equal({"I8A01", "", "I8A01"}, {0, 1, 2}.Select(Function(r) Cell(sk, r, "코드")).ToArray())
            X(f, "전체삭제ToolStripMenuItem").PerformClick()
            Assert.Equal({"", "", ""}, {0, 1, 2}.Select(Function(r) Cell(sk, r, "코드")).ToArray())
            X(f, "줄삭제ToolStripMenuItem1").PerformClick()
            Assert.Equal("", Cell(ys, 0, "명칭"))
        End Using
    End Sub

    <Fact>
    Public Sub LoadsAnEarlierRecordFromTheHistoryByDoubleClick()
        ' Two records are saved, one on the admission day and one yesterday. Opening the form
        ' loads the newer one (I8A02), and the history lists the older one second, with its date
        ' written as yyyy-MM-dd.
        For Each r In {({IbYmd, "I8A01"}), ({Date.Today.AddDays(-1).ToString("yyyyMMdd"), "I8A02"})}
            Sql("cs2002", "INSERT INTO ssaad (aad_ymd, aad_chart, aad_yuhyung, aad_check, aad_jinchal, aad_ibymd, aad_skcode1, aad_skmyung1) VALUES (@p0, @p1, '04', '1', '01', @p2, @p3, @p3)", r(0), Chart, IbYmd, r(1))
        Next
        Using f = Open()
            Dim his As SheetView = X(f, "sprHistory_Sheet1")
            Assert.Equal("I8A02", Cell(X(f, "sprSk_Sheet1"), 0, "코드"))
            Assert.Equal(2, his.RowCount)
            Assert.Equal(Date.Today.AddDays(-9).ToString("yyyy-MM-dd"), Cell(his, 1, "과거력"))
            Handler(f, "sprHistory_CellDoubleClick", X(f, "sprHistory"), New CellClickEventArgs(1, 0, 0, 0, MouseButtons.Left, False, False))
            Assert.Equal("I8A01", Cell(X(f, "sprSk_Sheet1"), 0, "코드"))
        End Using
    End Sub

    ' The form prints the ward (the first group of the bed code 000/0000/00) and the room under the spelled title.
    <Fact>
    Public Sub LaysOutWardRoomAndTitleOnTheAdmissionForm()
        Dim rep As New frmEMRSsAadPrint
        Dim spr As FpSpread = rep.sprPrint
        Dim c As New EMRSsAadController
        ' BirthDate carries the bed code here. Its first group, 001, is expected at (7, 4) and the
        ' room 0203 at (7, 12).
        c.PrintSsAaD(spr, New EMRSsAadModel With {.pChart = Chart, .BirthDate = "001/0203/01", .PatientType = "05", .ReadmissionFlag = "0", .SkCode1 = "I8A01", .SkMyung1 = "팔번상병 하나"})
        Dim sv = spr.ActiveSheet
        Assert.Equal("001", sv.Cells(7, 4).Value)
        Assert.Equal("0203", sv.Cells(7, 12).Value)
        Assert.Equal("ADMISSION AND DISCHARGE", sv.Cells(5, 17).Value)
        Assert.Equal("팔번상병 하나", sv.Cells(15, 3).Value)
        rep.Dispose()
    End Sub

    ' The two procedure rows may not hold the same code, or, both without a code, the same text.
    <Fact>
    Public Sub RefusesToSaveDuplicateProcedures()
        Using f = Open()
            Dim ys As SheetView = X(f, "sprYs_Sheet1")
            ' Two refused cases: the same code on both rows, and both rows without a code but with
            ' the same text. Neither case may write an ssaad row.
            For Each codes In {({"I8Y1", "I8Y1"}), ({"", ""})}
                For r = 0 To 1
                    CellX(ys, r, "코드").Value = codes(r) : CellX(ys, r, "명칭").Value = "같은 절차"
                Next
                Assert.Contains("진단 및 치료절차 코드가 같습니다. 같은 내용은 삭제해주세요!", String.Join("|", Answering(DialogResult.OK, Sub() X(f, "btnSave").PerformClick())))
                Assert.Equal(0L, CLng(Scalar("cs2002", "SELECT COUNT(*) FROM ssaad WHERE aad_chart = @p0", Chart)))
            Next
            ' Once the codes differ the save goes through, and row 1's code is stored as
            ' aad_sucode2.
            CellX(ys, 1, "코드").Value = "I8Y2"
            Assert.Contains("저장이 완료되었습니다.", String.Join("|", Answering(DialogResult.OK, Sub() X(f, "btnSave").PerformClick())))
            Assert.Equal("I8Y2", Scalar("cs2002", "SELECT aad_sucode2 FROM ssaad WHERE aad_chart = @p0", Chart))
        End Using
    End Sub

    ' Days in hospital count both end days; an open stay (no date, 0001 or 9999) counts to today.
    <Fact>
    Public Sub CountsTheDaysInHospital()
        Dim c As New EMRSsAadController
        ' 30 November to 2 December counts November 30, December 1 and December 2, so 3 days; one
        ' day in and out counts 1.
        Assert.Equal(1, c.IlsuChk("20261130", "20261130"))
        Assert.Equal(3, c.IlsuChk("20261130", "20261202"))
        For Each teYmd In {"", "00010101", "99991231"}
            Assert.Equal(10, c.IlsuChk(IbYmd, teYmd))
        Next
    End Sub

    ' Phone numbers kept as digits are shown grouped: mobile and area codes, Seoul's 02, and local numbers.
    <Fact>
    Public Sub FormatsPhoneNumbers()
        Dim c As New EMRSsAadController
        ' Mobile and area codes split 3-4-4 at 11 digits and 3-3-4 at 10. Seoul's 02 splits 2-3-4
        ' or 2-4-4. Local numbers split 3-4 or 4-4, and a shorter string is returned unchanged.
        Assert.Equal("010-1234-5678", c.TelDisplay("01012345678"))
        Assert.Equal("011-123-4567", c.TelDisplay("0111234567"))
        Assert.Equal("02-123-4567", c.TelDisplay("021234567"))
        Assert.Equal("02-1234-5678", c.TelDisplay("0212345678"))
        Assert.Equal("031-123-4567", c.TelDisplay("0311234567"))
        Assert.Equal("031-1234-5678", c.TelDisplay("03112345678"))
        Assert.Equal("123-4567", c.TelDisplay("1234567"))
        Assert.Equal("1234-5678", c.TelDisplay("12345678"))
        Assert.Equal("123", c.TelDisplay("123"))
    End Sub
End Class
