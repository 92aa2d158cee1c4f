' The diet panel (식이 tab) of the consultation screens: the host patient's diet orders (table foods), newest first;
' below, a diet and note that 저장 orders from the visit's date, and 삭제 cancels the selected one.
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon
Imports pelnodexCalculateStructure.clsCalculateStructure

Namespace ComPublic
    Public Class frmFoods
        Inherits RecordPanel

        Dim jr As jrRecord
        ReadOnly txtKind As TextBox = AddBox("식이", 120), txtMemo As TextBox = AddBox("참고", 250)

        Sub New()
            AddButton("저장", Sub()
                                If jr.Chart & "" = "" OrElse Trim(txtKind.Text) = "" Then Exit Sub
                                DpExecute(myCon, "INSERT INTO foods (fd_saup, fd_chart, fd_ymd, fd_kind, fd_memo, fd_user, fd_indate, fd_dc) VALUES (@saup, @chart, @ymd, @kind, @memo, @user, @now, '0')",
                                          New With {.saup = jr.Saup & "", .chart = jr.Chart, .ymd = jr.Ymd & "", .kind = Trim(txtKind.Text), .memo = txtMemo.Text, .user = mUsrR.ID & "", .now = Now14()}, WSREC.DBDir)
                                txtKind.Text = "" : txtMemo.Text = ""
                                Environment_Setting()
                            End Sub)
            AddButton("삭제", Sub()
                                Dim key = SelectedKey()
                                If key Is Nothing OrElse Msg("선택한 식이를 삭제하시겠습니까?", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
                                DpExecute(myCon, "UPDATE foods SET fd_dc = '1' WHERE fd_auto = @auto", New With {.auto = key}, WSREC.DBDir)
                                Environment_Setting()
                            End Sub)
        End Sub

        ' Loads the diet orders of the host screen's patient.
        Public Sub Environment_Setting()
            jr = HostJR()
            Fill("SELECT fd_auto, fd_ymd AS 일자, fd_kind AS 식이, fd_memo AS 참고, fd_user AS 입력자 FROM foods WHERE fd_chart = @chart AND fd_dc <> '1' ORDER BY fd_ymd DESC, fd_auto DESC",
                 WSREC.DBDir, New MySqlParameter("@chart", jr.Chart & ""))
        End Sub
    End Class
End Namespace
