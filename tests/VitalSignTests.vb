Imports System.Reflection
Imports FarPoint.Win.Spread
Imports System.Windows.Forms.DataVisualization.Charting
Imports pelnodexModCommon.modCommon
Imports melriLin

' The vital-signs window (frmSeperateVital), opened as the consultation screen's mSearch opens it when
' 진료실_바이탈사인분리 is on, on rows of table vs of its own charts (VT9xx).
Public Class VitalSignTests
    Implements IDisposable

    ''' <summary>
    ''' Each test starts with an open session and no vs rows for charts beginning VT9, so the row
    ''' and date counts below see only the test's own rows.
    ''' </summary>
    Sub New()
        Session()
        Sql("cs2002", "DELETE FROM vs WHERE vs_chart LIKE 'VT9%'")
    End Sub

    ''' <summary>
    ''' Cleans up the vs rows, the limit and graph-tick entries in baselist, and the saved column
    ''' layout that the tests write, so each later test opens the window with its defaults.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Sql("cs2002", "DELETE FROM vs WHERE vs_chart LIKE 'VT9%'")
        Sql("cs2002", "DELETE FROM baselist WHERE bl_gubun IN ('VSS', '바이탈그래프')")
        Sql("cs2002", "DELETE FROM spreadcol WHERE sc_key LIKE 'frmSeperateVital.%'")
    End Sub

    Private Shared Sub AddVs(chart As String, ymd As String, time As String, Optional high As String = "120", Optional low As String = "80",
                             Optional pulse As String = "70", Optional temp As String = "36.5", Optional weight As String = "",
                             Optional height As String = "", Optional bmi As String = "")
        Sql("cs2002", "INSERT INTO vs (vs_saup, vs_chart, vs_ymd, vs_time, vs_hulap2, vs_hulap1, vs_maekbak, vs_cheon, vs_weight, vs_height, vs_bmi, vs_dc) " &
            "VALUES ('1', @p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, '0')", chart, ymd, time, high, low, pulse, temp, weight, height, bmi)
    End Sub

    ' As frmNewHJinchal.mSearch: one window by name, New + Show, HistoryClear, Environment_Setting, History.
    Private Shared Function Open(chart As String, ymd As String, Optional ibymd As String = "20250101") As frmSeperateVital
        ' Finds an already open window by its name, which is why a second Open returns the same
        ' instance.
        Dim frm = TryCast(Application.OpenForms.Item("frmSeperateVital"), frmSeperateVital)
        If frm Is Nothing Then
            frm = New frmSeperateVital With {.mUsrR = mUsrR, .EMRSign = 0, .EMRSignAuto = "", .TopMost = True}
            frm.Show()
        End If
        ' HistoryClear runs before Environment_Setting and History, so the sheet holds only the
        ' new patient's rows when a window is reused.
        frm.HistoryClear()
        ' The tenth argument (ibymd) sets the date before which rows are greyed, as the colouring
        ' test checks.
        frm.Environment_Setting(mUsrR, 0, "", "1", ymd, chart, "김환자", "1", "1", ibymd, "01", "40", "M", "진료실")
        frm.History(ymd, False)
        ' Lets queued window messages run before the caller reads the controls.
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>
    ''' Reads a control through its property by reflection, with NonPublic included because the
    ''' designer's controls are not public. An unknown name fails inside this call.
    ''' </summary>
    Private Shared Function Ctl(Of T)(frm As Object, name As String) As T
        Return CType(frm.GetType().GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(frm), T)
    End Function

    ' The graph page, where 조회, 체크값 저장 and 출력 sit.
    Private Shared Sub GraphPage(frm As frmSeperateVital)
        ' Page 0 holds the history sheet and page 1 the graph.
        Ctl(Of DevExpress.XtraTab.XtraTabControl)(frm, "XtraTabControl1").SelectedTabPageIndex = 1
    End Sub

    Private Shared Function Sheet(frm As frmSeperateVital) As SheetView
        Return Ctl(Of FpSpread)(frm, "sprVitalHis").Sheets(0)
    End Function

    Private Shared Function Cell(frm As frmSeperateVital, row As Integer, tag As String) As Cell
        ' Finds the column by its tag and not by its position, so lookups still work after the
        ' column editor has reordered the columns.
        Return Sheet(frm).Cells(row, Sheet(frm).Columns(tag).Index)
    End Function

    Private Shared Function Dates(frm As frmSeperateVital) As List(Of String)
        Dim s = Sheet(frm)
        ' Reads 일자 on every row, turns Nothing into "" and drops the blanks. A second row with the
        ' same date shows no date, so this counts dates and not rows.
        Return Enumerable.Range(0, s.RowCount).Select(Function(r) CStr(s.Cells(r, s.Columns("일자").Index).Value & "")).Where(Function(v) v <> "").ToList()
    End Function

    <Fact>
    Public Sub OpensOnceForThePatientWithThirtyDatesAndCloses()
        ' Adds 31 March dates, plus 28 February and a second 20 March row at 18:00 for the same
        ' chart, and one row for VT902 to check the filter by chart.
        For d = 1 To 31
            AddVs("VT901", "202503" & d.ToString("00"), "0900")
        Next
        AddVs("VT901", "20250228", "0900")
        AddVs("VT901", "20250320", "1800")
        AddVs("VT902", "20250320", "0900")
        Dim frm = Open("VT901", "20250331")
        Assert.Equal("VT901", Ctl(Of Label)(frm, "lblChart").Text)
        Assert.Equal("김환자", Ctl(Of Label)(frm, "lblName").Text)
        Dim shown = Dates(frm)
        ' The first load takes 30 dates back from 31 March (31 down to 2 March), which leaves out
        ' 1 March and 28 February.
        Assert.Equal(30, shown.Count)
        Assert.Equal("2025-03-31", shown.First())
        Assert.Equal("2025-03-02", shown.Last())
        ' Rows 0 to 10 hold 31 March back to 21 March, so row 11 is the 18:00 row of 20 March.
        Assert.Equal(31, Sheet(frm).RowCount) ' 20 March twice, newest time first
        Assert.Equal("18:00", Cell(frm, 11, "시간").Value)
        ' The next patient reuses the window.
        Assert.Same(frm, Open("VT902", "20250331"))
        ' After a reuse, only the single row of the new chart remains.
        Assert.Equal(1, Sheet(frm).RowCount)
        ' Closing disposes the window and takes it out of OpenForms, so the next Open builds a new
        ' one.
        Ctl(Of Button)(frm, "btnExit").PerformClick()
        Assert.True(frm.IsDisposed)
        Assert.Null(Application.OpenForms.Item("frmSeperateVital"))
    End Sub

    <Fact>
    Public Sub ScrollingToTheLastRowLoadsTheNextOlderDates()
        ' Adds 40 days, from 2 January to 10 February, which is more than one load of 30 dates.
        For d = 1 To 40
            AddVs("VT903", Format(New Date(2025, 1, 1).AddDays(d), "yyyyMMdd"), "0900")
        Next
        Dim frm = Open("VT903", "20251231")
        Try
            Assert.Equal(30, Sheet(frm).RowCount)
            ' Activating row 29, the last of the first load, pulls in the remaining 10 older dates
            ' without repeating any.
            Sheet(frm).SetActiveCell(29, 0)
            Application.DoEvents()
            Dim shown = Dates(frm)
            Assert.Equal(40, shown.Count)
            Assert.Equal(40, shown.Distinct().Count())
            Assert.Equal("2025-01-02", shown.Last())
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ColoursValuesOutsideTheBaseListLimitsAndWorksOutBlankBmi()
        ' Sets pulse limits of 60 to 100, both temperature limits to 0, and only a maximum for
        ' systolic pressure. REPLACE keeps these rows single when a key already exists.
        Sql("cs2002", "REPLACE INTO baselist (bl_gubun, bl_code, bl_myung) VALUES ('VSS','PulseMin','60'), ('VSS','PulseMax','100'), " &
            "('VSS','BodyTempMin','0'), ('VSS','BodyTempMax','0'), ('VSS','BloodPressureHighMax','140')")
        AddVs("VT904", "20250305", "0900", pulse:="120", temp:="39", high:="190", weight:="70", height:="175")
        AddVs("VT904", "20250304", "0900", pulse:="50", weight:="70", height:="175", bmi:="30.1")
        AddVs("VT904", "20250303", "0900", pulse:="80", weight:="70")
        AddVs("VT904", "20250301", "0900", pulse:="")
        ' With ibymd 20250302, only the 1 March row (row 3, the oldest) falls before that date.
        Dim frm = Open("VT904", "20250331", ibymd:="20250302")
        Try
            ' Pulse 120 is above 100 (red), 50 is below 60 (blue), and 80 is inside the limits
            ' (black).
            Assert.Equal(Color.Red, Cell(frm, 0, "맥박").ForeColor)
            Assert.Equal(Color.Blue, Cell(frm, 1, "맥박").ForeColor)
            Assert.Equal(Color.Black, Cell(frm, 2, "맥박").ForeColor)
            Assert.Equal(Color.Blue, Cell(frm, 3, "맥박").ForeColor)  ' a blank reads as 0
            Assert.Equal(Color.Black, Cell(frm, 0, "체온").ForeColor) ' limits 0 and 0: off
            Assert.Equal(Color.Black, Cell(frm, 0, "혈압고").ForeColor) ' no Min: no limit
            ' BMI is worked out when it is blank: 70 / 1.75² = 22.86, shown as 22.9. A stored 30.1
            ' is kept, and without a height nothing is shown.
            Assert.Equal("22.9", Cell(frm, 0, "BMI").Value)
            Assert.Equal("30.1", Cell(frm, 1, "BMI").Value)
            Assert.Equal("", Cell(frm, 2, "BMI").Value)
            ' Rows before the admission date are greyed in the first four columns.
            Assert.Equal(Color.FromArgb(220, 220, 220), Sheet(frm).Cells(3, 0).BackColor)
            Assert.NotEqual(Color.FromArgb(220, 220, 220), Sheet(frm).Cells(2, 0).BackColor)
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub GraphShowsTheTickedValuesBetweenTheDates()
        ' Only the three March rows fall inside the dates set below. The 09:00 row of 10 March has
        ' a blank systolic value.
        AddVs("VT905", "20250301", "0900", high:="130", pulse:="72")
        AddVs("VT905", "20250310", "0900", high:="", pulse:="90")
        AddVs("VT905", "20250310", "1800", high:="150", pulse:="88")
        AddVs("VT905", "20250420", "0900", high:="170", pulse:="99")
        Dim frm = Open("VT905", "20250430")
        Try
            ' Ticks boxes 0 and 1 and clears the rest. That choice gives the three series asserted
            ' below.
            For i = 0 To 13
                Ctl(Of CheckBox)(frm, "chkS" & i).Checked = i = 0 OrElse i = 1
            Next
            Ctl(Of DateTimePicker)(frm, "dtiSymd").Value = New Date(2025, 3, 1)
            Ctl(Of DateTimePicker)(frm, "dtiEymd").Value = New Date(2025, 3, 31)
            GraphPage(frm)
            Ctl(Of Button)(frm, "btnChtSearch").PerformClick()
            Dim cht = Ctl(Of Chart)(frm, "chtVital")
            Assert.Equal({"혈압(고)", "혈압(저)", "맥박"}, cht.Series.Select(Function(s) s.Name).ToArray())
            Dim high = cht.Series("혈압(고)").Points
            ' The points run oldest first, so index 2 is 10 March 18:00. Its label puts year,
            ' month-day and time on separate lines.
            Assert.Equal(3, high.Count)
            Assert.Equal("2025" & vbCrLf & "03-10" & vbCrLf & "18:00", high(2).AxisLabel)
            Assert.Equal(150.0, high(2).YValues(0))
            ' The blank systolic value becomes an empty point with no label, not a zero.
            Assert.True(high(1).IsEmpty)
            Assert.False(high(1).IsValueShownAsLabel)
            Assert.True(high(0).IsValueShownAsLabel)
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub SwitchingPagesDrawsTheGraphAndReloadsTheHistory()
        AddVs("VT906", "20250310", "0900", pulse:="72")
        Dim frm = Open("VT906", "20250331")
        Try
            Ctl(Of CheckBox)(frm, "chkS1").Checked = True
            Ctl(Of DateTimePicker)(frm, "dtiSymd").Value = New Date(2025, 3, 1)
            Ctl(Of DateTimePicker)(frm, "dtiEymd").Value = New Date(2025, 3, 31)
            Dim tabs = Ctl(Of DevExpress.XtraTab.XtraTabControl)(frm, "XtraTabControl1")
            ' Selecting the graph page draws the chart by itself, without a click on 조회.
            tabs.SelectedTabPageIndex = 1
            Assert.Equal(1, Ctl(Of Chart)(frm, "chtVital").Series("맥박").Points.Count)
            AddVs("VT906", "20250312", "0900", pulse:="80")
            ' Going back to page 0 reads the history again, so the row added meanwhile appears
            ' first (newest first).
            tabs.SelectedTabPageIndex = 0
            Assert.Equal({"2025-03-12", "2025-03-10"}, Dates(frm).ToArray())
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub SavesAndResetsTheWindowLayout()
        ' btnSetting stores the current bounds. A new window then opens at those bounds with a
        ' manual start position, and btnReset clears them again.
        Dim frm As New frmSeperateVital
        frm.Show()
        frm.Bounds = New Rectangle(40, 50, 800, 420)
        Ctl(Of Button)(frm, "btnSetting").PerformClick()
        frm.Dispose()
        frm = New frmSeperateVital
        Assert.Equal(FormStartPosition.Manual, frm.StartPosition)
        Assert.Equal(New Rectangle(40, 50, 800, 420), frm.Bounds)
        frm.Show()
        Ctl(Of Button)(frm, "btnReset").PerformClick()
        frm.Dispose()
        frm = New frmSeperateVital
        Assert.NotEqual(FormStartPosition.Manual, frm.StartPosition)
        frm.Dispose()
    End Sub

    <Fact>
    Public Sub SavesTheTickedValuesForTheNextOpening()
        Dim frm = Open("VT907", "20250331")
        Try
            For i = 0 To 13
                ' Ticks boxes 3 and 13 only. The stale S1 entry added next checks that saving
                ' replaces all earlier entries.
                Ctl(Of CheckBox)(frm, "chkS" & i).Checked = i = 3 OrElse i = 13
            Next
            Sql("cs2002", "REPLACE INTO baselist (bl_gubun, bl_code) VALUES ('바이탈그래프', 'S1')")
            GraphPage(frm)
            Dim shown = Answering(DialogResult.OK, Sub() Ctl(Of Button)(frm, "btnChkSave").PerformClick())
            Assert.Contains("진료실 종료후 다시 열어주셔야 적용됩니다!", shown.Single())
            ' GROUP_CONCAT sorts the codes as text, so S13 comes before S3.
            Assert.Equal("S13,S3", Scalar("cs2002", "SELECT GROUP_CONCAT(bl_code ORDER BY bl_code) FROM baselist WHERE bl_gubun = '바이탈그래프'"))
        Finally
            frm.Dispose()
        End Try
        ' The settings read at the start tick the boxes of a new window.
        SiteSettingsLoad()
        Dim again As New frmSeperateVital
        Assert.True(Ctl(Of CheckBox)(again, "chkS3").Checked)
        Assert.False(Ctl(Of CheckBox)(again, "chkS1").Checked)
        again.Dispose()
    End Sub

    ' Drives the column editor: picks the column named pick, moves it up n times (down when n < 0) and saves.
    Private Shared Sub EditColumns(frm As frmSeperateVital, pick As String, n As Integer)
        ' Polls every 50 ms for the column dialog and fills it in from inside the tick while the
        ' menu click waits on the dialog. The timer stops at the first match so the dialog is
        ' handled once.
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                Dim dlg = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Text = "열 위치 변경")
                If dlg Is Nothing Then Return
                timer.Stop()
                Dim lst = dlg.Controls.OfType(Of ListBox)().Single()
                ' Selects the list entry whose text equals pick. First throws if there is none.
                lst.SelectedIndex = Enumerable.Range(0, lst.Items.Count).First(Function(i) lst.Items(i).ToString() = pick)
                Dim buttons = dlg.Controls.OfType(Of Button)().ToList()
                For k = 1 To Math.Abs(n)
                    ' Clicks ▲ when n is positive and ▼ when it is negative, |n| times, with the
                    ' picked entry still selected.
                    buttons.First(Function(b) b.Text.StartsWith(If(n > 0, "▲", "▼"))).PerformClick()
                Next
                buttons.First(Function(b) b.Text = "저장").PerformClick()
            End Sub
        timer.Start()
        Try
            ' Calls the sheet's private CellClick handler with empty arguments first, as a click
            ' on the sheet would, before opening the editor from the menu.
            frm.GetType().GetMethod("sprVitalHis_CellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, {Nothing, Nothing})
            Ctl(Of ToolStripMenuItem)(frm, "열위치변경ToolStripMenuItem").PerformClick()
        Finally
            timer.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ColumnOrderChangesAndStaysForTheNextOpening()
        For d = 1 To 35
            AddVs("VT908", Format(New Date(2025, 1, 1).AddDays(d), "yyyyMMdd"), "0900", pulse:="66")
        Next
        Dim frm = Open("VT908", "20251231")
        Try
            EditColumns(frm, "맥박", 2)
            ' 맥박 lands at index 4 after two moves up, so it started at index 6.
            Assert.Equal("맥박", Sheet(frm).Columns(4).Tag)
            EditColumns(frm, "일자", -3)
            Assert.Equal("일자", Sheet(frm).Columns(3).Tag)
        Finally
            frm.Dispose()
        End Try
        ' A fresh window reads the saved order again, and the values still sit under their own
        ' column.
        frm = Open("VT908", "20251231")
        Try
            Assert.Equal("맥박", Sheet(frm).Columns(4).Tag)
            Assert.Equal("66", Cell(frm, 0, "맥박").Value)
            ' Paging still finds the last row's date.
            Sheet(frm).SetActiveCell(29, 0)
            Application.DoEvents()
            Assert.Equal(35, Dates(frm).Count)
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub PrintsTheGraphOnThePrinter()
        Dim frm = Open("VT909", "20250331")
        Try
            GraphPage(frm)
            ' This machine has no printer: the printing error is shown.
            Dim shown = Answering(DialogResult.OK, Sub() Ctl(Of Button)(frm, "btnPrint").PerformClick())
            ' The box's title and text are joined into one string. Single fails unless exactly one
            ' box appeared.
            Assert.Contains("printer", shown.Single(), StringComparison.OrdinalIgnoreCase)
        Finally
            frm.Dispose()
        End Try
    End Sub
End Class
