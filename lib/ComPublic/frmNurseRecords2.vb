' The nursing-record panel (간호기록) of the consultation screens: the chart's entries (table nurserecord), newest first;
' below, the time and text of a new entry, 저장 adds it and 삭제 cancels the selected one, each leaving a row in ganhohis.
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon

Namespace ComPublic
    Public Class frmNurseRecords2
        Inherits RecordPanel

        ''' <summary>
        ''' These fields stay empty until SetData fills them. With chart empty, SaveClick does
        ''' nothing and MSearch looks up rows whose nr_chart is "".
        ''' </summary>
        Dim usr As pelnodexVarSetup.clsVarSetup.userRecord, chart As String = "", ymd As String = "", weibgu As String = ""
        ReadOnly txtTime As TextBox = AddBox("시간", 50), txtMemo As TextBox = AddBox("내용", 400)

        Sub New()
            AddButton("저장", AddressOf SaveClick)
            AddButton("삭제", AddressOf DeleteClick)
        End Sub

        Public Sub SetData(tUsrR As pelnodexVarSetup.clsVarSetup.userRecord, Chart As String, Ymd As String, WeIbGu As String)
            ' Appending "" turns a Nothing argument into "", so the chart = "" test in SaveClick
            ' also holds when no chart was passed.
            usr = tUsrR : Me.chart = Chart & "" : Me.ymd = Ymd & "" : Me.weibgu = WeIbGu & ""
            ' The time box starts at the current hour and minute as four digits (14:05 gives
            ' "1405"). The memo box is cleared for a new entry.
            txtTime.Text = Format(Date.Now, "HHmm") : txtMemo.Text = ""
        End Sub

        Public Sub MSearch()
            ' Rows whose nr_dc is '1' (cancelled by DeleteClick) are left out. Entries with the
            ' same date and time fall back to nr_auto descending, so the latest insert comes
            ' first.
            Fill("SELECT nr_auto, nr_ymd AS 일자, nr_time AS 시간, nr_memo AS 내용, nr_user AS 작성자 FROM nurserecord WHERE nr_chart = @chart AND nr_dc <> '1' ORDER BY nr_ymd DESC, nr_time DESC, nr_auto DESC",
                 WSREC.DBDir, New MySqlParameter("@chart", chart))
        End Sub

        Private Sub SaveClick(sender As Object, e As EventArgs)
            ' Nothing is written when no chart is set or the memo is blank or only spaces.
            If chart = "" OrElse Trim(txtMemo.Text) = "" Then Exit Sub
            ' One object feeds both statements. The nurserecord INSERT uses weibgu, and the
            ' ganhohis row uses action.
            Dim p = New With {.chart = chart, .ymd = ymd, .time = txtTime.Text, .weibgu = weibgu, .memo = txtMemo.Text, .user = usr.ID & "", .now = Now14(), .action = "입력"}
            DpExecute(myCon, "INSERT INTO nurserecord (nr_chart, nr_ymd, nr_time, nr_weibgu, nr_memo, nr_user, nr_indate, nr_dc) VALUES (@chart, @ymd, @time, @weibgu, @memo, @user, @now, '0')", p, WSREC.DBDir)
            History(p)
            ' The memo is cleared before the refresh so the next entry starts blank. The time box
            ' keeps its value.
            txtMemo.Text = ""
            MSearch()
        End Sub

        Private Sub DeleteClick(sender As Object, e As EventArgs)
            Dim key = SelectedKey()
            ' With no selected row, or No in the confirm box, nothing is read or changed.
            If key Is Nothing OrElse Msg("선택한 간호기록을 삭제하시겠습니까?", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
            ' The entry's date, time and text are read before it is cancelled, so the history row
            ' records the entry's own values rather than the current time.
            Dim r = My_SELECT(myCon, "SELECT nr_ymd, nr_time, nr_memo FROM nurserecord WHERE nr_auto = @auto", WSREC.DBDir, New MySqlParameter("@auto", key)).Rows(0)
            ' The row stays in nurserecord with nr_dc '1', which drops it from MSearch.
            DpExecute(myCon, "UPDATE nurserecord SET nr_dc = '1' WHERE nr_auto = @auto", New With {.auto = key}, WSREC.DBDir)
            History(New With {.chart = chart, .ymd = r(0) & "", .time = r(1) & "", .memo = r(2) & "", .user = usr.ID & "", .now = Now14(), .action = "삭제"})
            MSearch()
        End Sub

        Private Sub History(p As Object)
            DpExecute(myCon, "INSERT INTO ganhohis (gh_chart, gh_ymd, gh_time, gh_memo, gh_action, gh_user, gh_uptime) VALUES (@chart, @ymd, @time, @memo, @action, @user, @now)", p, WSREC.DBDir)
        End Sub
    End Class
End Namespace
