' The dialysis-room progress panel (투석실경과기록) of the consultation screens: the chart's dialysis notes of one kind
' (table tsprogress), newest first; the box holds the note of the date being read, 저장 writes it.
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon

Namespace ComPublic
    Public Class frmTsProg
        Inherits RecordPanel

        Dim usr As pelnodexVarSetup.clsVarSetup.userRecord, saup As String = "", chart As String = "", ymd As String = "", gubun As String = "", noteAuto As Integer
        ReadOnly txtNote As New RichTextBox With {.Dock = DockStyle.Bottom, .Height = 120}

        Sub New()
            Controls.Add(txtNote) : txtNote.BringToFront() : spr.BringToFront()
            AddButton("저장", AddressOf SaveClick)
        End Sub

        ' The user and visit the notes are written for; the other arguments the screens pass are Nothing.
        Public Sub FirstSetting(tUsrR As pelnodexVarSetup.clsVarSetup.userRecord, Saup As String, Chart As String, Ymd As String, ParamArray others() As Object)
            usr = tUsrR : Me.saup = Saup & "" : Me.chart = Chart & "" : Me.ymd = Ymd & ""
        End Sub

        Public Sub ProgressClear()
            spr.Sheets(0).RowCount = 0
            txtNote.Text = "" : noteAuto = 0
        End Sub

        ' The chart's notes of kind Gubun; the note of Ymd goes into the box.
        Public Sub ProgressRead(Gubun As String, Chart As String, Ymd As String)
            Me.gubun = Gubun & "" : Me.chart = Chart & "" : Me.ymd = Ymd & ""
            Fill("SELECT tp_auto, tp_ymd AS 일자, tp_memo AS 경과, tp_user AS 작성자 FROM tsprogress WHERE tp_chart = @chart AND tp_gubun = @gubun ORDER BY tp_ymd DESC, tp_auto DESC",
                 WSREC.DBDir, New MySqlParameter("@chart", Me.chart), New MySqlParameter("@gubun", Me.gubun))
            Dim dt = My_SELECT(myCon, "SELECT tp_auto, tp_memo FROM tsprogress WHERE tp_chart = @chart AND tp_gubun = @gubun AND tp_ymd = @ymd ORDER BY tp_auto DESC LIMIT 1",
                               WSREC.DBDir, New MySqlParameter("@chart", Me.chart), New MySqlParameter("@gubun", Me.gubun), New MySqlParameter("@ymd", Me.ymd))
            noteAuto = If(dt.Rows.Count > 0, CInt(dt.Rows(0)(0)), 0)
            txtNote.Text = If(dt.Rows.Count > 0, dt.Rows(0)(1) & "", "")
        End Sub

        Private Sub SaveClick(sender As Object, e As EventArgs)
            If chart = "" Then Exit Sub
            Dim p = New With {.auto = noteAuto, .saup = saup, .gubun = gubun, .chart = chart, .ymd = ymd, .memo = txtNote.Text, .user = usr.ID & "", .now = Now14()}
            If noteAuto > 0 Then
                DpExecute(myCon, "UPDATE tsprogress SET tp_memo = @memo, tp_user = @user, tp_update = @now WHERE tp_auto = @auto", p, WSREC.DBDir)
            Else
                DpExecute(myCon, "INSERT INTO tsprogress (tp_saup, tp_gubun, tp_chart, tp_ymd, tp_memo, tp_user, tp_indate) VALUES (@saup, @gubun, @chart, @ymd, @memo, @user, @now)", p, WSREC.DBDir)
            End If
            ProgressRead(gubun, chart, ymd)
        End Sub
    End Class
End Namespace
