' The progress-note panel of the consultation screens, twice: 경과기록 (gubun "A", named frmElapsedRecord) and 의사지시기록
' ("B", frmDoctorRecord). The grid lists the chart's notes of its kind (table progressnote), the box below holds the note
' of the visit being written; a save writes the note and leaves a row in proghis (입력/수정).
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon
Imports pelnodexCalculateStructure.clsCalculateStructure

Namespace ComPublic
    Public Class frmDoctorRecords
        Inherits RecordPanel

        Public ccHotkey As Boolean
        ReadOnly txtNote As New RichTextBox With {.Dock = DockStyle.Bottom, .Height = 120}
        Dim gubun As String = "", noteAuto As Integer, loadedText As String = ""

        Sub New()
            Controls.Add(txtNote) : txtNote.BringToFront() : spr.BringToFront()
            AddButton("저장", Sub()
                                 If mSave(HostJR(), True) Then mSearch(gubun)
                             End Sub)
            AddButton("취소", Sub() mCancel())
        End Sub

        ' A note is being written that differs from the one loaded.
        Public ReadOnly Property IsTextChanged As Boolean
            Get
                Return txtNote.Text <> loadedText
            End Get
        End Property

        Public Sub Environment_Setting()
            If gubun = "" Then gubun = If(Name = "frmElapsedRecord", "A", "B")
        End Sub

        ' The chart's notes of kind Gubun, newest first; the visit's own note goes into the box.
        Public Sub mSearch(Gubun As String)
            Me.gubun = Gubun
            Dim jr As jrRecord = HostJR()
            Fill("SELECT prog_auto, prog_ymd AS 일자, prog_memo AS 내용, prog_user AS 작성자 FROM progressnote WHERE prog_chart = @chart AND prog_gubun = @gubun AND prog_dc <> '1' ORDER BY prog_ymd DESC, prog_auto DESC",
                 WSREC.DBDir, New MySqlParameter("@chart", jr.Chart & ""), New MySqlParameter("@gubun", Gubun))
            Dim dt As DataTable = My_SELECT(myCon, "SELECT prog_auto, prog_memo FROM progressnote WHERE prog_saup = @saup AND prog_chart = @chart AND prog_ymd = @ymd AND prog_jinchal = @jinchal AND prog_gubun = @gubun AND prog_dc <> '1' ORDER BY prog_auto DESC LIMIT 1",
                                            WSREC.DBDir, New MySqlParameter("@saup", jr.Saup & ""), New MySqlParameter("@chart", jr.Chart & ""), New MySqlParameter("@ymd", jr.Ymd & ""),
                                            New MySqlParameter("@jinchal", jr.Jinchal & ""), New MySqlParameter("@gubun", Gubun))
            noteAuto = If(dt.Rows.Count > 0, CInt(dt.Rows(0)(0)), 0)
            loadedText = If(dt.Rows.Count > 0, dt.Rows(0)(1) & "", "")
            txtNote.Text = loadedText
        End Sub

        Public Sub mCancel()
            spr.Sheets(0).RowCount = 0
            txtNote.Text = "" : loadedText = "" : noteAuto = 0
        End Sub

        ' Writes the note of visit jr (new or changed) and its history row; False when there was nothing to write.
        Public Function mSave(jr As jrRecord, Optional showMessage As Boolean = True) As Boolean
            Environment_Setting()
            If jr.Chart & "" = "" OrElse Not IsTextChanged Then Return False
            Dim p = New With {.auto = noteAuto, .saup = jr.Saup & "", .weibgu = jr.Weibgu & "", .chart = jr.Chart & "", .yuhyung = jr.Yuhyung & "", .jinchal = jr.Jinchal & "",
                              .ymd = jr.Ymd & "", .gubun = gubun, .memo = txtNote.Text, .user = mUsrR.ID & "", .now = Now14()}
            If noteAuto > 0 Then
                DpExecute(myCon, "UPDATE progressnote SET prog_memo = @memo, prog_user = @user, prog_update = @now WHERE prog_auto = @auto", p, WSREC.DBDir)
            Else
                DpExecute(myCon, "INSERT INTO progressnote (prog_saup, prog_weibgu, prog_chart, prog_yuhyung, prog_jinchal, prog_ymd, prog_gubun, prog_memo, prog_user, prog_indate, prog_dc) VALUES (@saup, @weibgu, @chart, @yuhyung, @jinchal, @ymd, @gubun, @memo, @user, @now, '0')", p, WSREC.DBDir)
                noteAuto = DpQueryFirst(Of Integer)(myCon, "SELECT LAST_INSERT_ID()", Nothing, WSREC.DBDir)
            End If
            DpExecute(myCon, "INSERT INTO proghis (ph_chart, ph_gubun, ph_ymd, ph_memo, ph_action, ph_user, ph_uptime) VALUES (@chart, @gubun, @ymd, @memo, @action, @user, @now)",
                      New With {.chart = p.chart, .gubun = gubun, .ymd = p.ymd, .memo = p.memo, .action = If(loadedText = "", "입력", "수정"), .user = p.user, .now = p.now}, WSREC.DBDir)
            loadedText = txtNote.Text
            If showMessage Then Msg("저장되었습니다.")
            Return True
        End Function
    End Class
End Namespace
