' Stands in for the in-house ComPublic.frmJdIb, the patient list the consultation screens host: the day's reception
' rows (table jd, by state jd_check) of the doctor picked in the screen, or the inpatients (table it) on that day.
' A double click hands the picked patient to the screen (Public_Main.Read_IB) as a JdIbRecord.
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon

Namespace ComPublic
    ''' <summary>
    ''' One row of the patient list, filled by mSearch. Reception tabs set the Kwase through jdEtc23
    ''' fields, the inpatient tab sets itAuto and ichAuto, and the rest keep their defaults.
    ''' </summary>
    Public Class JdIbRecord
        Public Chart As String = "", Suname As String = "", Sex As String = "", Nai As String = "", Yuhyung As String = "", Jinchal As String = ""
        Public Time As String = "", Chojae As String = "", Gongsang As String = "", Ibymd As String = "", Kwase As String = "", GumJin As String = ""
        Public ER As String = "", ddnonftf As String = "", jdEtc15 As String = "", jdEtc16 As String = "", jdEtc23 As String = "", itEtc21 As String = ""
        Public itAuto As Integer, ichAuto As Integer, ddTextReset As Boolean
    End Class

    ''' <summary>
    ''' Switching tabs reloads the list. rows stays in step with the grid, so a double click hands
    ''' over the record of that row.
    ''' </summary>
    Public Class frmJdIb
        Inherits UserControl

        Public DBNAME As String = "", JITEM As String = "", JRTABLE As String = "", JYTABLE As String = ""
        Public Property Public_Main As Object
        Public Property UseWereSoundAlert As Boolean
        Public WithEvents Tab_Main As New DevComponents.DotNetBar.TabControl With {.Dock = DockStyle.Top, .Height = 24}
        ''' <summary>
        ''' The 상태 column shows the selected tab's title, not the row's own jd_check.
        ''' </summary>
        Public WithEvents sprJd As FarPoint.Win.Spread.FpSpread = NewGrid("시간", "차트", "성명", "성별", "나이", "유형", "초재", "상태")
        ' Tab i lists the reception rows whose jd_check is in Checks(i); tab 4 the inpatients, tab 6 every row.
        ReadOnly Checks()() As String = {New String() {"", "0", "1"}, New String() {"2"}, New String() {"3"}, New String() {"4", "5"}, Nothing, New String() {"9"}, Nothing}
        ''' <summary>
        ''' waiting is the row count of the last 대기 search. It starts at -1, so the first load never
        ''' rings.
        ''' </summary>
        Dim rows As New List(Of JdIbRecord), waiting As Integer = -1

        Sub New()
            ' The tab order must match Checks and the index-4 test in mSearch.
            For Each t In {"대기", "보류", "진료중", "완료", "입원", "취소", "전체"}
                Tab_Main.Tabs.Add(New DevComponents.DotNetBar.TabItem With {.Text = t})
            Next
            Controls.Add(sprJd) : Controls.Add(Tab_Main)
        End Sub

        Private Sub Tab_Main_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles Tab_Main.SelectedTabChanged
            mSearch()
        End Sub

        Public Sub mSearch()
            ' Day and doctor come from the host screen. An empty doctor makes the (@j = '' OR …)
            ' tests pass for every row.
            Dim ymd As String = MainYmd(Public_Main), jinchal As String = MainJinchal(Public_Main), tab As Integer = Tab_Main.SelectedTabIndex
            Dim p = {New MySqlParameter("@y", ymd), New MySqlParameter("@j", jinchal)}
            Dim dt As DataTable
            ' Inpatients admitted on or before the day whose discharge date is blank or not
            ' earlier. ich is joined on the period covering that day; wj values are preferred over
            ' it's own when present.
            If tab = 4 Then
                dt = My_SELECT(myCon, "SELECT it_auto, it_chart AS chart, it_ibtime AS time, it_jinchal AS jinchal, it_gongsang AS gongsang, it_ibymd AS ibymd, it_chojae AS chojae," &
                               " IFNULL(wj_suname, it_suname) AS suname, IFNULL(wj_sex, it_sex) AS sex, IFNULL(wj_birthday, it_birthday) AS birthday, IFNULL(ch_yuhyung, '') AS yuhyung, IFNULL(ch_auto, 0) AS ch_auto" &
                               " FROM it LEFT JOIN wj ON wj_chart = it_chart LEFT JOIN ich ON ch_itauto = it_auto AND ch_startymd <= @y AND (ch_endymd = '' OR ch_endymd >= @y)" &
                               " WHERE it_ibymd <= @y AND (it_teymd = '' OR it_teymd >= @y) AND (@j = '' OR it_jinchal = @j) ORDER BY it_chart", WSREC.DBDir, p)
            Else
                ' The IN list is built from the fixed Checks strings, and IFNULL turns a NULL
                ' jd_check into "", so 대기 also catches rows with no state. Tab 3 gives IN
                ' ('4','5'); a Nothing entry adds no filter.
                Dim w As String = If(Checks(tab) Is Nothing, "", " AND IFNULL(jd_check, '') IN ('" & String.Join("','", Checks(tab)) & "')")
                ' Both queries alias the same column names (with '' AS ibymd here), so the loop
                ' below reads either result the same way.
                dt = My_SELECT(myCon, "SELECT jd.*, jd_chart AS chart, jd_time AS time, jd_jinchal AS jinchal, jd_yuhyung AS yuhyung, jd_chojae AS chojae, jd_gongsang AS gongsang, '' AS ibymd," &
                               " wj_suname AS suname, wj_sex AS sex, wj_birthday AS birthday FROM jd LEFT JOIN wj ON wj_chart = jd_chart" &
                               " WHERE jd_ymd = @y AND (@j = '' OR jd_jinchal = @j)" & w & " ORDER BY jd_time", WSREC.DBDir, p)
            End If
            rows.Clear()
            For Each r As DataRow In dt.Rows
                Dim j As New JdIbRecord With {.Chart = r!chart & "", .Time = r!time & "", .Jinchal = r!jinchal & "", .Yuhyung = r!yuhyung & "", .Chojae = r!chojae & "",
                    .Gongsang = r!gongsang & "", .Ibymd = r!ibymd & "", .Suname = r!suname & "", .Sex = r!sex & "", .Nai = Age(r!birthday & "", ymd)}
                If tab = 4 Then
                    ' ch_auto is 0 when no ich row covers the day, because of the IFNULL.
                    j.itAuto = CInt(myVal(r!it_auto)) : j.ichAuto = CInt(myVal(r!ch_auto))
                Else
                    ' The jd_ columns exist only in the reception query (jd.*), which is why they
                    ' are read only off tab 4.
                    j.Kwase = r!jd_kwase & "" : j.GumJin = r!jd_gumjin & "" : j.ER = r!jd_er & "" : j.ddnonftf = r!jd_nonftf & ""
                    j.jdEtc15 = r!jd_etc15 & "" : j.jdEtc16 = r!jd_etc16 & "" : j.jdEtc23 = r!jd_etc23 & ""
                End If
                rows.Add(j)
            Next
            With sprJd.Sheets(0)
                .RowCount = rows.Count
                For i As Integer = 0 To rows.Count - 1
                    Dim v = {rows(i).Time, rows(i).Chart, rows(i).Suname, rows(i).Sex, rows(i).Nai, rows(i).Yuhyung, rows(i).Chojae, Tab_Main.Tabs(tab).Text}
                    For c As Integer = 0 To v.Length - 1 : .Cells(i, c).Value = v(c) : Next
                Next
            End With
            ' A new patient waiting (tab 대기) rings when the screen asked for it.
            If tab = 0 Then
                ' The sound plays only when the count grows between two 대기 searches: 3 then 4
                ' rings, 4 then 2 does not and lowers the mark to 2. Other tabs leave the mark
                ' alone.
                If UseWereSoundAlert AndAlso waiting >= 0 AndAlso rows.Count > waiting Then Media.SystemSounds.Exclamation.Play()
                waiting = rows.Count
            End If
        End Sub

        Private Shared Function Age(birthday As String, ymd As String) As String
            ' Both values must have at least 8 characters, or the age is "".
            If Len(birthday) < 8 OrElse Len(ymd) < 8 Then Return ""
            Dim a As Integer = CInt(Val(Strings.Left(ymd, 4)) - Val(Strings.Left(birthday, 4)))
            ' Full years: the year difference drops by one while the day's month-day text sorts
            ' before the birthday's. A June birthday seen on a March day gives one year less.
            If Mid(ymd, 5, 4) < Mid(birthday, 5, 4) Then a -= 1
            Return CStr(a)
        End Function

        Private Sub sprJd_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprJd.CellDoubleClick
            If e.Row < 0 OrElse e.Row >= rows.Count OrElse Public_Main Is Nothing Then Return
            ' Public_Main is typed Object, so Read_IB is called late-bound with the row's record.
            Public_Main.Read_IB(rows(e.Row))
        End Sub
    End Class
End Namespace
