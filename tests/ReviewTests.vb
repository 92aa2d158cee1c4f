Imports System.Reflection
Imports pelnodexModCommon.modCommon
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports melriLin

' The discharge review: frmReviewGetData (자료이동: review tables, patient lists, ticks, the review calculation through
' cspCalculate.dll) and frmEMRReview (퇴원심사, the start's fourth screen). Charts R11…, March–April 2031.
Public Class ReviewTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit creates a fresh instance for each test, so this setup and Dispose wrap every test.
    ''' Cleanup runs first so rows left by an aborted run cannot double the patients.
    ''' </summary>
    Public Sub New()
        Session()
        Cleanup()
        ' inpatients: R11A (site 1, from 2031-03-01, open), R11H (site 1, from 2031-03-10, open),
        ' R11B (site 1, ended 2031-01-31: before the period), R11C (site 2)
        For Each p In {({"R11A", "1", "20310301", ""}), ({"R11H", "1", "20310310", ""}), ({"R11B", "1", "20310101", "20310131"}), ({"R11C", "2", "20310301", ""})}
            ' The chart also serves as the name. Each patient gets an it row first, and its ich
            ' and bsh rows are then keyed by the it_auto just created.
            Sql("cs2002", "INSERT INTO it (it_chart, it_ibymd, it_suname, it_sex, it_birthday) VALUES (@p0, @p1, @p0, 'M', '19700101')", p(0), p(2))
            ' MAX(it_auto) picks the row just inserted, because Cleanup removed older R11 rows.
            Dim auto = Scalar("cs2002", "SELECT MAX(it_auto) FROM it WHERE it_chart = @p0", p(0))
            ' An empty end date leaves the stay open; @p3 fills both ch_ibymd and ch_startymd.
            Sql("cs2002", "INSERT INTO ich (ch_itauto, ch_saup, ch_chart, ch_ibymd, ch_startymd, ch_endymd, ch_yuhyung, ch_kwamok) VALUES (@p0, @p1, @p2, @p3, @p3, @p4, '04', '01')", auto, p(1), p(0), p(2), p(3))
            ' bsh_bscode '0010101' is the room the list later shows as 001/0101.
            Sql("cs2002", "INSERT INTO bsh (bsh_itauto, bsh_chart, bsh_ibymd, bsh_ymd, bsh_jinchal, bsh_bscode) VALUES (@p0, @p1, @p2, @p2, '01', '0010101')", auto, p(0), p(2))
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Cleanup()
    End Sub

    ''' <summary>
    ''' Removes everything the tests add. The two review lists are created from the template first,
    ''' so their DELETE cannot hit a missing table.
    ''' </summary>
    Private Shared Sub Cleanup()
        Sql("cs2002", "DELETE FROM ich WHERE ch_chart LIKE 'R11%'")
        Sql("cs2002", "DELETE FROM bsh WHERE bsh_chart LIKE 'R11%'")
        Sql("cs2002", "DELETE FROM it WHERE it_chart LIKE 'R11%'")
        Sql("cs2002", "DELETE FROM doctor WHERE doctor_code = 'R11'")
        Sql("csjinryo1", "DROP TABLE IF EXISTS jr203103, jr203104")
        For Each t In {"rvinlist", "rvlist"}
            Sql("review", "CREATE TABLE IF NOT EXISTS " & t & " LIKE cstemplate." & t)
            Sql("review", "DELETE FROM " & t & " WHERE rv_chart LIKE 'R11%'")
        Next
    End Sub

    ' A designer item or a private method of a first-commit form.
    Private Shared Function Ctl(f As Object, name As String) As Object
        ' Designer controls declared WithEvents are properties, so GetProperty finds them whether
        ' public or not. The result is Object, so callers reach its members by late binding.
        Return f.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(f)
    End Function
    Private Shared Sub Run(f As Object, method As String, ParamArray args() As Object)
        ' Invokes a private instance method, here always an event handler given its sender and
        ' arguments.
        f.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, args)
    End Sub

    ''' <summary>
    ''' firstSetting must return True before the dates are set. The default dates cover March 2031,
    ''' the month in which the setup's stays begin.
    ''' </summary>
    Private Shared Function NewGetData(Optional symd As String = "2031-03-01", Optional eymd As String = "2031-03-31") As frmReviewGetData
        Dim f As New frmReviewGetData
        Assert.True(f.firstSetting("1", False))
        Ctl(f, "dtpSymd").Value = CDate(symd) : Ctl(f, "dtpEymd").Value = CDate(eymd)
        Return f
    End Function
    ' The R11 charts the list shows, in order.
    Private Shared Function Listed(f As Object) As String()
        Dim s = Ctl(f, "sprList").ActiveSheet
        ' Each value is joined with "" so an empty cell reads as "" rather than Nothing; charts
        ' not starting with R11 are skipped.
        Return Enumerable.Range(0, s.RowCount).Select(Function(r) CStr(s.Cells(r, s.Columns("차트번호").Index).Value & "")).Where(Function(c) c.StartsWith("R11")).ToArray()
    End Function
    Private Shared Function Ticked(f As Object) As Boolean()
        Dim s = Ctl(f, "sprList").ActiveSheet
        ' Column 0 holds the tick, and an empty cell counts as unticked.
        Return Enumerable.Range(0, s.RowCount).Select(Function(r) CBool(If(s.Cells(r, 0).Value, False))).ToArray()
    End Function

    <Fact>
    Public Sub FirstSettingCreatesTheReviewTablesAndListsTheSites()
        ' The last two table names carry the current year, so the expected set follows the clock.
        Dim tables = {"rvhis", "rvinlist", "rvlist", "rvdis", "rvref", "rvtr" & Format(Now, "yyyy"), "rvpr" & Format(Now, "yyyy")}
        ' rvinlist and rvlist are kept because Cleanup already made them. The other five are
        ' dropped so that firstSetting has to recreate them.
        Sql("review", "DROP TABLE IF EXISTS rvhis, rvdis, rvref, rvtr" & Format(Now, "yyyy") & ", rvpr" & Format(Now, "yyyy"))
        Using f = NewGetData()
            For Each t In tables
                Assert.Equal(1L, CLng(Scalar("review", "SELECT COUNT(*) FROM information_schema.tables WHERE table_schema = 'review' AND table_name = @p0", t)))
            Next
            Assert.Equal("1 사업자", f.cmbSaup.Text)
            Assert.Equal(0, Ctl(f, "goptWeibgu").SelectedIndex)
        End Using
    End Sub

    <Fact>
    Public Sub SeekListsTheSitesInpatientsOverlappingThePeriod()
        Using f = NewGetData()
            Run(f, "btnSeek_Click", Nothing, EventArgs.Empty)
            ' For site 1 and March 2031, R11B is left out because it ended in January, and R11C
            ' because it is on site 2.
            Assert.Equal({"R11A", "R11H"}, Listed(f))
            Dim s = Ctl(f, "sprList").ActiveSheet
            Dim row = Enumerable.Range(0, s.RowCount).First(Function(r) s.Cells(r, 1).Value & "" = "R11A")
            ' The row's Tag carries the period and Weibgu that the get step later writes to
            ' rvinlist.
            Dim rv As rvSubjectListStructure = s.Rows(row).Tag
            Assert.Equal({"20310301", "20310331", "1"}, {rv.Symd, rv.Eymd, rv.Weibgu})    ' an open stay is cut at the period's end
            ' '0010101' splits into 001 and 0101.
            Assert.Equal("001/0101", s.Cells(row, s.Columns("병실").Index).Value)
        End Using
    End Sub

    <Fact>
    Public Sub SeekListsOutpatientVisitsOfEachMonthsTableLeavingCancelledOnesOut()
        ' Outpatient visits come from one jr table per month, so both months of the period get a
        ' table.
        Sql("csjinryo1", "CREATE TABLE jr203103 LIKE cstemplate.jr")
        Sql("csjinryo1", "CREATE TABLE jr203104 LIKE cstemplate.jr")
        Sql("csjinryo1", "INSERT INTO jr203103 (jr_saup, jr_weibgu, jr_chart, jr_yuhyung, jr_ymd, jr_dc) VALUES ('1','2','R11D','04','20310315',''), ('1','2','R11F','04','20310320','1'), ('1','1','R11I','04','20310320','')")
        Sql("csjinryo1", "INSERT INTO jr203104 (jr_saup, jr_weibgu, jr_chart, jr_yuhyung, jr_ymd, jr_dc) VALUES ('1','2','R11E','04','20310410',''), ('1','2','R11G','04','20310425','')")
        Using f = NewGetData("2031-03-10", "2031-04-20")
            Ctl(f, "goptWeibgu").SelectedIndex = 1
            Run(f, "btnSeek_Click", Nothing, EventArgs.Empty)
            ' Traced: R11D on 03-15 is listed; R11F is dropped by jr_dc '1'; R11I has Weibgu '1';
            ' R11E on 04-10 is listed; R11G on 04-25 falls after the period ends on 04-20.
            Assert.Equal({"R11D", "R11E"}, Listed(f))
        End Using
    End Sub

    <Fact>
    Public Sub SeekChecksTheSiteAndThePeriod()
        Using f = NewGetData("2031-03-31", "2031-03-01")
            ' A start date after the end date is caught first, with one message and no rows
            ' listed.
            Assert.Equal({"알림 시작일자가 종료일자보다 큽니다.!!"}, Answering(DialogResult.OK, Sub() Run(f, "btnSeek_Click", Nothing, EventArgs.Empty)))
            Assert.Empty(Listed(f))
            Ctl(f, "dtpSymd").Value = CDate("2031-03-01") : Ctl(f, "dtpEymd").Value = CDate("2031-03-31")
            ' With the dates set right again, clearing the site selection triggers the second
            ' check.
            f.cmbSaup.SelectedIndex = -1
            Assert.Equal({"알림 사업자를 선택하세요.!!"}, Answering(DialogResult.OK, Sub() Run(f, "btnSeek_Click", Nothing, EventArgs.Empty)))
            Assert.Empty(Listed(f))
        End Using
    End Sub

    <Fact>
    Public Sub HeaderClickAndMenuTickRows()
        Using f = NewGetData()
            f.Show()
            Run(f, "btnSeek_Click", Nothing, EventArgs.Empty)
            Dim header As New FarPoint.Win.Spread.CellClickEventArgs(0, 0, 0, 0, MouseButtons.Left, True, False)
            ' A left click on column 0's header ticks every row; a second click unticks them all.
            Run(f, "sprList_CellClick", Nothing, header)
            Assert.All(Ticked(f), Sub(t) Assert.True(t))
            Run(f, "sprList_CellClick", Nothing, header)
            Assert.All(Ticked(f), Sub(t) Assert.False(t))
            ' a right click opens the menu; 선택 / 선택취소 tick and untick the selected rows
            Run(f, "sprList_CellClick", Nothing, New FarPoint.Win.Spread.CellClickEventArgs(1, 2, 0, 0, MouseButtons.Right, False, False))
            Assert.True(Ctl(f, "cmnuSelect").Visible)
            Ctl(f, "cmnuSelect").Close()
            Dim sheet = Ctl(f, "sprList").ActiveSheet
            ' SelectTo is not public, so reflection sets the selection. Only row 1 ends up ticked
            ' by 선택 and unticked by 선택취소.
            sheet.GetType().GetMethod("SelectTo", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(sheet, {1, 2, False, False})
            ' Both menu items share mnuSelect_Click, and the sender decides whether rows are
            ' ticked or unticked.
            Run(f, "mnuSelect_Click", Ctl(f, "mnuSelect"), EventArgs.Empty)
            Assert.Equal({False, True}, Ticked(f))
            Run(f, "mnuSelect_Click", Ctl(f, "mnuDeSelect"), EventArgs.Empty)
            Assert.Equal({False, False}, Ticked(f))
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub GetSendsTheTickedPatientsToTheReviewCalculation()
        Using f = NewGetData()
            Run(f, "btnSeek_Click", Nothing, EventArgs.Empty)
            ' With nothing ticked, the button stops with one message.
            Assert.Equal({"알림 선택된 환자가 없습니다.!!"}, Answering(DialogResult.OK, Sub() Run(f, "btnGet_Click", Nothing, EventArgs.Empty)))
            Dim s = Ctl(f, "sprList").ActiveSheet
            s.Cells(Array.IndexOf(Listed(f), "R11A"), 0).Value = True
            Run(f, "btnGet_Click", Nothing, EventArgs.Empty)
            ' Only the ticked R11A reaches rvinlist, with its period cut at 2031-03-31 as shown on
            ' the list.
            Assert.Equal("20310301-20310331", Scalar("review", "SELECT GROUP_CONCAT(CONCAT(rv_symd, '-', rv_eymd)) FROM rvinlist WHERE rv_chart LIKE 'R11%'"))
            Assert.Equal("R11A", Scalar("review", "SELECT GROUP_CONCAT(rv_chart) FROM rvinlist WHERE rv_chart LIKE 'R11%'"))
        End Using
    End Sub

    <Fact>
    Public Sub SwitchingInOutAndWesternKoreanClearsTheListAndResetsColumnsAndSites()
        ' A doctor on site 7 with kwamok '85'. Site 7 shows in cmbSaup only while goptYH is on its
        ' second option.
        Sql("cs2002", "INSERT INTO doctor (doctor_code, doctor_ymd, doctor_kwamok, doctor_saup) VALUES ('R11', '20000101', '85', '7')")
        Using f = NewGetData()
            f.Show()
            Run(f, "btnSeek_Click", Nothing, EventArgs.Empty)
            Assert.NotEmpty(Listed(f))
            ' Changing in/out empties the list instead of keeping the other kind's rows.
            Ctl(f, "goptWeibgu").SelectedIndex = 1
            Dim s = Ctl(f, "sprList").ActiveSheet
            Assert.Equal(0, s.RowCount)
            ' For outpatients, 일자 shows while 입원일자 and spnlActing are hidden.
            Assert.True(s.Columns(s.Columns("일자").Index).Visible)
            Assert.False(s.Columns(s.Columns("입원일자").Index).Visible)
            Assert.False(Ctl(f, "spnlActing").Visible)
            Ctl(f, "goptYH").SelectedIndex = 1
            Assert.Contains("7 사업자", f.cmbSaup.Items.Cast(Of Object).Select(Function(i) i.ToString()))
            Ctl(f, "goptYH").SelectedIndex = 0
            Assert.DoesNotContain("7 사업자", f.cmbSaup.Items.Cast(Of Object).Select(Function(i) i.ToString()))
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub StartOpensTheReviewScreenWhoseGetDataButtonOpensTheMovingWindow()
        ' Screens maps a screen name to a factory, and calling the factory builds the form.
        Using r As Form = Program.Screens("퇴원심사")()
            Assert.IsType(Of frmEMRReview)(r)
            r.Show()
            Run(r, "btnGetData_Click", Nothing, EventArgs.Empty)
            Dim g = Application.OpenForms.OfType(Of frmReviewGetData).Single()
            Assert.True(g.Visible)
            ' The window opens on the first in/out option, the same as NewGetData's.
            Assert.Equal(0, Ctl(g, "goptWeibgu").SelectedIndex)
            g.Close()
            r.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ExitButtonsCloseTheirWindows()
        Dim g = NewGetData()
        g.Show()
        ' Closing a form shown without a dialog disposes it, so IsDisposed shows that the button
        ' closed it.
        Run(g, "btnExit_Click", Nothing, EventArgs.Empty)
        Assert.True(g.IsDisposed)
        Dim r As New frmEMRReview
        r.Show()
        Run(r, "ButtonX1_Click", Nothing, EventArgs.Empty)
        Assert.True(r.IsDisposed)
    End Sub

    <Fact>
    Public Sub ListloadShowsThePatientsMovedForReviewOnTheDate()
        ' Only R11J matches the date 2031-03-15: R11K is on site 2, and R11M's period ended in
        ' January.
        Sql("review", "INSERT INTO rvinlist (rv_saup, rv_chart, rv_suname, rv_yuhyung, rv_ibymd, rv_symd, rv_eymd) VALUES ('1','R11J','입원','04','20310301','20310301','20310331'), ('2','R11K','다른사업자','04','20310301','20310301','20310331'), ('1','R11M','지난','04','20310101','20310101','20310131')")
        ' In the outpatient list, R11L is on the chosen date and R11N falls the day after.
        Sql("review", "INSERT INTO rvlist (rv_saup, rv_chart, rv_suname, rv_yuhyung, rv_ymd, rv_symd, rv_eymd) VALUES ('1','R11L','외래','04','20310315','20310315','20310315'), ('1','R11N','다른날','04','20310316','20310316','20310316')")
        Using r As New frmEMRReview
            r.Show()
            Ctl(r, "DateTimeInput1").Value = CDate("2031-03-15")
            ' RadioButton2 selects the list read from rvinlist; RadioButton1 below selects rvlist.
            Ctl(r, "RadioButton2").Checked = True
            Run(r, "btnListload_Click", Nothing, EventArgs.Empty)
            Dim s = Ctl(r, "FpSpread1_Sheet1")
            ' Columns 0 to 4 hold chart, name, yuhyung, rv_ibymd and rv_symd, with dates shown
            ' with dashes.
            Assert.Equal({"R11J", "입원", "04", "2031-03-01", "2031-03-01"}, Enumerable.Range(0, 5).Select(Function(c) CStr(s.Cells(0, c).Value)).ToArray())
            Assert.Equal(1, s.RowCount)
            Ctl(r, "RadioButton1").Checked = True
            Run(r, "btnListload_Click", Nothing, EventArgs.Empty)
            ' The outpatient list reuses the same sheet, and its column 4 now shows the date
            ' 2031-03-15.
            Assert.Equal({"R11L", "2031-03-15"}, {CStr(s.Cells(0, 0).Value), CStr(s.Cells(0, 4).Value)})
            Assert.Equal(1, s.RowCount)
            r.Close()
        End Using
    End Sub
End Class
