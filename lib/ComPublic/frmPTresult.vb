' The physiotherapy progress panel (PT경과기록) of the consultation screens: the host patient's PT notes (table ptresult),
' newest first; below, a note of the visit's date that 저장 adds.
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon
Imports pelnodexCalculateStructure.clsCalculateStructure

Namespace ComPublic
    Public Class frmPTresult
        Inherits RecordPanel

        ''' <summary>
        ''' This stays unset until Environment_Setting takes the host's visit. Until then jr.Chart
        ''' &amp; "" is "", so saving and searching do nothing.
        ''' </summary>
        Dim jr As jrRecord
        ReadOnly txtMemo As TextBox = AddBox("경과", 400)

        Sub New()
            AddButton("저장", Sub()
                                ' A note is only written when there is a chart and the note is not
                                ' blank.
                                If jr.Chart & "" = "" OrElse Trim(txtMemo.Text) = "" Then Exit Sub
                                ' The user comes from mUsrR, not from the visit. The date is the
                                ' visit's date, not today.
                                DpExecute(myCon, "INSERT INTO ptresult (pr_saup, pr_chart, pr_ymd, pr_memo, pr_user, pr_indate) VALUES (@saup, @chart, @ymd, @memo, @user, @now)",
                                          New With {.saup = jr.Saup & "", .chart = jr.Chart, .ymd = jr.Ymd & "", .memo = txtMemo.Text, .user = mUsrR.ID & "", .now = Now14()}, WSREC.DBDir)
                                txtMemo.Text = ""
                                mSearch()
                            End Sub)
        End Sub

        Public Sub Environment_Setting()
            jr = HostJR()
            ' The grid and the note box are cleared so the previous patient's notes do not show
            ' before mSearch runs.
            spr.Sheets(0).RowCount = 0 : txtMemo.Text = ""
        End Sub

        Public Sub mSearch()
            If jr.Chart & "" = "" Then Exit Sub
            ' Every note of the chart is listed, across all sites and dates, newest date first and
            ' then newest insert.
            Fill("SELECT pr_auto, pr_ymd AS 일자, pr_memo AS 경과, pr_user AS 작성자 FROM ptresult WHERE pr_chart = @chart ORDER BY pr_ymd DESC, pr_auto DESC",
                 WSREC.DBDir, New MySqlParameter("@chart", jr.Chart))
        End Sub
    End Class
End Namespace
