Imports FarPoint.Win.Spread
Imports pelnodexModCommon.modCommon
Imports melriLin

' 진료수정이력조회 (frm진료수정이력조회), opened as the consultation screens' bBtn진료수정이력조회 will open it: for the
' current patient and visit date, the change history of its records in seven tabs.
Public Class EditHistoryTests
    Implements IDisposable

    ''' <summary>
    ''' Chart is the patient the form opens on. Other is a second chart whose 20250310 row lies
    ''' inside both searched periods, so D0404 never appearing in an expected list shows that the
    ''' search filters by chart.
    ''' </summary>
    Const Chart = "E12-001", Other = "E12-002"

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets fresh seed rows. Cleanup runs
    ''' first so rows left by a run that stopped before Dispose cannot double up.
    ''' </summary>
    Public Sub New()
        Session()
        Cleanup()
        Sql("cs2002", "INSERT INTO wj (wj_chart, wj_suname) VALUES (@p0, '이력환자')", Chart)
        ' The dates bracket the default period of 20250215 to 20250315. 20250201 falls before it
        ' and 20250316 after it, so the first tab opens with only J069 and B0202. The period
        ' 20250201 to 20250310 set later picks A0101 and J069.
        For Each r In {({Chart, "20250201", "처방", "A0101"}), ({Chart, "20250310", "상병", "J069"}), ({Chart, "20250315", "처방", "B0202"}),
                       ({Chart, "20250316", "처방", "C0303"}), ({Other, "20250310", "처방", "D0404"})}
            ' @p1 serves as the visit date and, with a time appended by CONCAT, as the change
            ' time: 20250310 becomes 20250310103000, which the grid shows as 2025-03-10 10:30:00.
            Sql("cs2002", "INSERT INTO jinryohis (jh_chart, jh_ymd, jh_weibgu, jh_gubun, jh_code, jh_myung, jh_memo, jh_action, jh_user, jh_uptime) " &
                "VALUES (@p0, @p1, '2', @p2, @p3, '명칭', '1/3/3', '수정', 'doctor1', CONCAT(@p1, '103000'))", r(0), r(1), r(2), r(3))
        Next
        ' The A row is expected in the 경과기록 tab and the B row, with its 삭제 action, in the 의사지시기록
        ' tab, so gubun splits this one table across two tabs.
        Sql("cs2002", "INSERT INTO proghis (ph_chart, ph_gubun, ph_ymd, ph_memo, ph_action, ph_user, ph_uptime) VALUES " &
            "(@p0, 'A', '20250310', '경과 메모', '수정', 'doctor1', '20250310110000'), (@p0, 'B', '20250311', '지시 메모', '삭제', 'doctor1', '20250311110000')", Chart)
        ' Each remaining history table gets a single row dated inside the default period, so each
        ' of the other tabs is checked against exactly one row.
        Sql("cs2002", "INSERT INTO ganhohis (gh_chart, gh_ymd, gh_time, gh_memo, gh_action, gh_user, gh_uptime) VALUES (@p0, '20250312', '0900', '간호 메모', '입력', 'nurse9', '20250312090500')", Chart)
        Sql("cs2002", "INSERT INTO tuyakhis (ty_chart, ty_ymd, ty_time, ty_code, ty_myung, ty_memo, ty_action, ty_user, ty_uptime) VALUES (@p0, '20250313', '1000', 'INJ1', '주사약', '1A', '입력', 'nurse9', '20250313100500')", Chart)
        Sql("cs2002", "INSERT INTO fchis (fc_chart, fc_ymd, fc_item, fc_memo, fc_action, fc_user, fc_uptime) VALUES (@p0, '20250301', '주소', '초진 메모', '수정', 'doctor1', '20250301100000')", Chart)
        Sql("cs2002", "INSERT INTO formhis (fh_chart, fh_ymd, fh_code, fh_myung, fh_memo, fh_action, fh_user, fh_uptime) VALUES (@p0, '20250302', 'F01', '동의서', '', '입력', 'doctor1', '20250302100000')", Chart)
    End Sub

    ''' <summary>
    ''' Removes the patient row and every row of both charts from the six history tables; it runs
    ''' before seeding and again from Dispose.
    ''' </summary>
    Private Sub Cleanup()
        Sql("cs2002", "DELETE FROM wj WHERE wj_chart = @p0", Chart)
        ' Each entry pairs a table with its column prefix, split on the space: "ganhohis gh" gives
        ' DELETE FROM ganhohis WHERE gh_chart IN (@p0, @p1).
        For Each t In {"jinryohis jh", "proghis ph", "ganhohis gh", "tuyakhis ty", "fchis fc", "formhis fh"}
            Dim p = t.Split(" "c)
            Sql("cs2002", $"DELETE FROM {p(0)} WHERE {p(1)}_chart IN (@p0, @p1)", Chart, Other)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Cleanup()
    End Sub

    ' As the handler will: New frm진료수정이력조회(user, saup, weibgu, chart, yuhyung, jinchal, ymd, hanbang).Show().
    Private Function Open() As frm진료수정이력조회
        ' The form derives its default start date from the visit date 20250315 given here, one
        ' month earlier, which the first test reads back as 2025-02-15.
        Dim f As New frm진료수정이력조회(mUsrR, "1", "2", Chart, "00", "01", "20250315", False)
        f.Show()
        ' DoEvents processes the messages queued by Show, so the work the form does on appearing
        ' is done before a test reads its controls.
        Application.DoEvents()
        Return f
    End Function

    ' A Friend member (control, field) of the form or list, as the program reaches it.
    Private Shared Function M(o As Object, name As String) As Object
        ' A property is tried first because VB exposes a WithEvents control as a property; a name
        ' with no property falls through to GetField.
        Const flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic
        Dim p = o.GetType().GetProperty(name, flags)
        ' The result is Object, so callers reach Text, Value, SelectedTab and PerformClick through
        ' late binding.
        Return If(p IsNot Nothing, p.GetValue(o), o.GetType().GetField(name, flags).GetValue(o))
    End Function

    Private Shared Function Sheet(list As Object) As SheetView
        Return CType(M(list, "spr"), FpSpread).Sheets(0)
    End Function

    Private Shared Function Column(list As Object, label As String) As String()
        Dim sheet = EditHistoryTests.Sheet(list)
        ' Values come back in sheet row order, so the array assertions also check how each tab
        ' sorts its rows; CStr turns an empty cell into an empty string.
        Return Enumerable.Range(0, sheet.RowCount).Select(Function(r) CStr(sheet.Cells(r, sheet.Columns(label).Index).Value)).ToArray()
    End Function

    <Fact>
    Public Sub OpensOnThePatientWithTheMonthBeforeTheVisit()
        Using f = Open()
            Assert.Equal("이력환자", M(f, "ltxtSuname").Text)
            Assert.Equal(New Date(2025, 2, 15), M(f, "dtiSymd").Value.Date)
            ' the 진료정보 tab: this patient's rows from 2025-02-15 to 2025-03-15, ends included
            Assert.Equal({"J069", "B0202"}, Column(M(f, "User진료변경이력1"), "코드"))
            ' Visit dates are stored as yyyyMMdd but shown with dashes.
            Assert.Equal({"2025-03-10", "2025-03-15"}, Column(M(f, "User진료변경이력1"), "진료일자"))
            ' The worker column is expected to show a name for the stored user id rather than the
            ' id itself.
            Assert.Equal("김의사", Column(M(f, "User진료변경이력1"), "작업자")(0))
            Assert.Equal("2025-03-10 10:30:00", Column(M(f, "User진료변경이력1"), "작업일시")(0))
        End Using
    End Sub

    <Fact>
    Public Sub SearchesThePeriodChosen()
        Using f = Open()
            M(f, "dtiSymd").Value = New Date(2025, 2, 1)
            M(f, "dtiEymd").Value = New Date(2025, 3, 10)
            ' Search reloads the first tab for 2025-02-01 through 2025-03-10, both ends included.
            ' A0101 and J069 qualify, and B0202 and C0303 fall after the end. The Other chart's
            ' D0404 on 20250310 is filtered out.
            M(f, "btnSearch").PerformClick()
            Assert.Equal({"A0101", "J069"}, Column(M(f, "User진료변경이력1"), "코드"))
        End Using
    End Sub

    <Fact>
    Public Sub EachTabLoadsItsOwnHistoryWhenShown()
        Using f = Open()
            ' nothing but the first tab loads before it is shown
            Assert.Equal(0, Sheet(M(f, "User간호기록이력1")).RowCount)
            ' Setting SelectedTab is what triggers a tab's load, so each list is read only after
            ' its tab is chosen.
            M(f, "tab").SelectedTab = M(f, "tabi경과기록")
            Assert.Equal({"경과 메모"}, Column(M(f, "User경과기록이력1"), "내용"))
            M(f, "tab").SelectedTab = M(f, "tabi의사지시기록")
            Assert.Equal({"삭제"}, Column(M(f, "User의사지시기록이력1"), "작업"))
            Assert.Equal({"지시 메모"}, Column(M(f, "User의사지시기록이력1"), "내용"))
            M(f, "tab").SelectedTab = M(f, "tabi간호기록")
            Assert.Equal({"간호 메모"}, Column(M(f, "User간호기록이력1"), "내용"))
            ' The worker column here is expected to hold nurse9, the id as seeded.
            Assert.Equal({"nurse9"}, Column(M(f, "User간호기록이력1"), "작업자"))
            M(f, "tab").SelectedTab = M(f, "tabi투약주사기록")
            Assert.Equal({"주사약"}, Column(M(f, "User투약주사기록1"), "약품명"))
            M(f, "tab").SelectedTab = M(f, "tabi초진차트")
            Assert.Equal({"초진 메모"}, Column(M(f, "User초진차트이력1"), "내용"))
            M(f, "tab").SelectedTab = M(f, "tabi서식")
            Assert.Equal({"동의서"}, Column(M(f, "User서식이력1"), "서식명"))
        End Using
    End Sub

    <Fact>
    Public Sub PrintsTheTabShown()
        Using f = Open()
            M(f, "tab").SelectedTab = M(f, "tabi의사지시기록")
            M(f, "btnPrint").PerformClick()   ' no printer here: the print is traced, the layout stays on the sheet
            Dim header = Sheet(M(f, "User의사지시기록이력1")).PrintInfo.Header
            Assert.Contains("의사지시기록 수정이력", header)
            Assert.Contains("차트번호 : " & Chart, header)
            Assert.Contains("기간 : 2025-02-15 ~ 2025-03-15", header)
            ' The header of a tab that was not printed stays Nothing, so printing touches only the
            ' shown tab's sheet.
            Assert.Null(Sheet(M(f, "User경과기록이력1")).PrintInfo.Header)
        End Using
    End Sub

    <Fact>
    Public Sub ClosesOnExit()
        ' There is no Using here, because the exit button must close the form itself; a closed
        ' modeless form is disposed, which IsDisposed confirms.
        Dim f = Open()
        M(f, "btnExit").PerformClick()
        Assert.True(f.IsDisposed)
    End Sub
End Class
