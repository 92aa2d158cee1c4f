' The psychotherapy panel (정신치료내역) of the consultation screens: the host patient's psychotherapy sessions (table
' psylist), newest first, loaded when the panel is shown; below, a session of the visit's date that 저장 adds.
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon
Imports pelnodexCalculateStructure.clsCalculateStructure

Namespace ComPublic
    Public Class frmPsyList
        Inherits RecordPanel

        Dim jr As jrRecord
        ReadOnly txtKind As TextBox = AddBox("치료", 120), txtMemo As TextBox = AddBox("내용", 300)

        Sub New()
            AddButton("저장", Sub()
                                If jr.Chart & "" = "" OrElse Trim(txtKind.Text) = "" Then Exit Sub
                                DpExecute(myCon, "INSERT INTO psylist (ps_saup, ps_chart, ps_ymd, ps_kind, ps_memo, ps_user, ps_indate) VALUES (@saup, @chart, @ymd, @kind, @memo, @user, @now)",
                                          New With {.saup = jr.Saup & "", .chart = jr.Chart, .ymd = jr.Ymd & "", .kind = Trim(txtKind.Text), .memo = txtMemo.Text, .user = mUsrR.ID & "", .now = Now14()}, WSREC.DBDir)
                                txtKind.Text = "" : txtMemo.Text = ""
                                LoadList()
                            End Sub)
        End Sub

        Protected Overrides Sub OnVisibleChanged(e As EventArgs)
            MyBase.OnVisibleChanged(e)
            If Visible AndAlso myCon IsNot Nothing Then LoadList()
        End Sub

        Private Sub LoadList()
            jr = HostJR()
            Fill("SELECT ps_auto, ps_ymd AS 일자, ps_kind AS 치료, ps_memo AS 내용, ps_user AS 치료자 FROM psylist WHERE ps_chart = @chart ORDER BY ps_ymd DESC, ps_auto DESC",
                 WSREC.DBDir, New MySqlParameter("@chart", jr.Chart & ""))
        End Sub
    End Class
End Namespace
