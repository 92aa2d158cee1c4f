' Stands in for the in-house ComPublic.frmHistorys, the past-visit tab of the consultation screens: the patient's
' visits from the monthly visit tables jr<yyyyMM> (newest first; up to the visit's day unless the history setting asks
' for the later ones too), and for the visit clicked its diagnoses (js<yyyyMM>) and orders (jy<yyyyMM>).
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon

Namespace ComPublic
    ''' <summary>
    ''' Options for frmHistorys.mSearch: FormClear empties both grids first, and Ymd is the upper
    ''' bound on visit dates when HistoryAfterNow is 0.
    ''' </summary>
    Public Class ComPublicMSearchArgs
        Public Property Ymd As String = ""
        Public Property FormClear As Boolean
        ' The history setting's index: 0 lists the visits up to Ymd, any other value the later ones too.
        Public Property HistoryAfterNow As Integer
        Public Property DdTextReset As Boolean
    End Class

    ''' <summary>
    ''' The visit grid and the list visits are kept in step, row for row, so a clicked row index
    ''' picks its DataRow. The detail grid is filled only by a click on a visit.
    ''' </summary>
    Public Class frmHistorys
        Inherits UserControl

        Public Property Public_Main As Object
        ''' <summary>
        ''' mSearch fills these columns from jr_ymd, jr_weibgu ("1" shows 입원, anything else 외래),
        ''' jr_jinchal, jr_yuhyung and jr_kwamok, in that order.
        ''' </summary>
        Public WithEvents sprJr As FarPoint.Win.Spread.FpSpread = NewGrid("일자", "구분", "진료의", "유형", "진찰")
        Public sprDetail As FarPoint.Win.Spread.FpSpread = NewGrid("구분", "코드", "명칭", "일투", "횟수", "총투")
        ''' <summary>
        ''' db is the schema chosen by the last mSearch; the click handler reads the month tables
        ''' from that same schema.
        ''' </summary>
        Dim visits As New List(Of DataRow), db As String = ""

        Sub New()
            sprDetail.Dock = DockStyle.Bottom : sprDetail.Height = 200
            sprDetail.Sheets(0).Columns(2).Width = 200
            Controls.Add(sprJr) : Controls.Add(sprDetail)
        End Sub

        ''' <summary>
        ''' Clearing visits along with the grids makes later clicks on the visit grid fall outside
        ''' the index guard and do nothing.
        ''' </summary>
        Public Sub mCancel()
            visits.Clear()
            sprJr.Sheets(0).RowCount = 0 : sprDetail.Sheets(0).RowCount = 0
        End Sub

        ''' <summary>
        ''' Lists the schema's tables named by the visit-table prefix plus six digits, newest name
        ''' first. Each table's rows are then appended newest day first, so the whole list runs
        ''' newest first across months: a "04" month's visits come before a "03" month's.
        ''' </summary>
        Public Sub mSearch(args As ComPublicMSearchArgs)
            If args.FormClear Then mCancel()
            Dim jr = MainJr(Public_Main)
            ' With no chart the method returns. The grids keep what they showed, unless FormClear
            ' already emptied them.
            If jr.Chart = "" Then Return
            Dim jrTable As String = Pick("", Public_Main, "JRTABLE", "jr")
            db = VisitDb("", jr.Saup, Public_Main)
            ' With prefix "jr" the pattern is ^jr[0-9]{6}$. It matches a name such as jr202403 but
            ' not jr itself or any other suffix.
            Dim tables = My_SELECT(myCon, "SELECT table_name FROM information_schema.tables WHERE table_schema = @db AND table_name REGEXP @t ORDER BY table_name DESC", "",
                                   New MySqlParameter("@db", db), New MySqlParameter("@t", "^" & jrTable & "[0-9]{6}$"))
            ' The list is rebuilt even when FormClear is off, so no visit is ever counted twice.
            visits.Clear()
            For Each t As DataRow In tables.Rows
                ' The table name comes from information_schema, since a parameter cannot name a
                ' table. @y is passed on every query but is used only when HistoryAfterNow is 0,
                ' and the date test compares the stored text.
                Dim dt = My_SELECT(myCon, "SELECT * FROM " & t(0) & " WHERE jr_chart = @c AND IFNULL(jr_dc, '') <> '1'" & If(args.HistoryAfterNow = 0, " AND jr_ymd <= @y", "") &
                                   " ORDER BY jr_ymd DESC", db, New MySqlParameter("@c", jr.Chart), New MySqlParameter("@y", args.Ymd))
                visits.AddRange(dt.Rows.Cast(Of DataRow))
            Next
            With sprJr.Sheets(0)
                .RowCount = visits.Count
                For i As Integer = 0 To visits.Count - 1
                    Dim r = visits(i)
                    Dim v = {r!jr_ymd & "", If(r!jr_weibgu & "" = "1", "입원", "외래"), r!jr_jinchal & "", r!jr_yuhyung & "", r!jr_kwamok & ""}
                    For c As Integer = 0 To v.Length - 1 : .Cells(i, c).Value = v(c) : Next
                Next
            End With
            ' Any detail rows shown belonged to a visit of the previous list.
            sprDetail.Sheets(0).RowCount = 0
        End Sub

        ' The clicked visit's diagnoses and orders.
        Private Sub sprJr_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprJr.CellClick
            ' Header clicks (negative row) and rows without a matching visit are ignored.
            If e.Row < 0 OrElse e.Row >= visits.Count Then Return
            ' ym is the first six characters of the visit date. It selects the diagnosis and order
            ' tables of the same month as the visit table.
            Dim r = visits(e.Row), ym As String = Strings.Left(r!jr_ymd & "", 6)
            ' Each call builds a new parameter array, so the two queries never share parameter
            ' objects.
            Dim p = Function() {New MySqlParameter("@s", r!jr_saup & ""), New MySqlParameter("@w", r!jr_weibgu & ""), New MySqlParameter("@c", r!jr_chart & ""),
                     New MySqlParameter("@u", r!jr_yuhyung & ""), New MySqlParameter("@j", r!jr_jinchal & ""), New MySqlParameter("@y", r!jr_ymd & "")}
            Dim rows As New List(Of Object())
            ' Each pair is a table prefix and the text written in the 구분 column. Diagnoses are
            ' listed before orders.
            For Each k In {("js", "상병"), ("jy", "처방")}
                Dim table As String = Pick("", Public_Main, k.Item1.ToUpper() & "TABLE", k.Item1) & ym
                ' A month without that table is skipped instead of failing the query.
                If Not TableExist(myCon, "", db, table) Then Continue For
                ' Both selects return five columns so their rows share one layout. A diagnosis
                ' gets the sk_kormyung of its code's latest sk_ymd, and zeros for the three amount
                ' columns.
                Dim f As String = If(k.Item1 = "js", "js_skcode, (SELECT sk_kormyung FROM " & WSREC.DBDir & ".sk WHERE sk_code = js_skcode ORDER BY sk_ymd DESC LIMIT 1), 0, 0, 0", "jy_yscode, jy_myung, jy_ilto, jy_haesu, jy_chongto")
                ' Rows must match all six keys of the clicked visit and are ordered by their _dup
                ' number. Rows with _dc '1' are left out.
                Dim dt = My_SELECT(myCon, "SELECT " & f & " FROM " & table & " WHERE " & k.Item1 & "_saup = @s AND " & k.Item1 & "_weibgu = @w AND " & k.Item1 & "_chart = @c AND " &
                                   k.Item1 & "_yuhyung = @u AND " & k.Item1 & "_jinchal = @j AND " & k.Item1 & "_ymd = @y AND IFNULL(" & k.Item1 & "_dc, '') <> '1' ORDER BY " & k.Item1 & "_dup", db, p())
                For Each d As DataRow In dt.Rows
                    rows.Add({k.Item2, d(0) & "", d(1) & "", d(2), d(3), d(4)})
                Next
            Next
            With sprDetail.Sheets(0)
                .RowCount = rows.Count
                For i As Integer = 0 To rows.Count - 1
                    For c As Integer = 0 To 5 : .Cells(i, c).Value = rows(i)(c) : Next
                Next
            End With
        End Sub
    End Class
End Namespace
