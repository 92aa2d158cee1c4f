' The insulin panel (인슐린 tab) of the consultation screens: the host patient's insulin orders (table insulin, one
' InsulinRecord a row), newest first, loaded when the panel is shown; with input on, a dose that 저장 orders on the visit's
' date and 삭제 cancelling the selected one.
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon
Imports pelnodexCalculateStructure
Imports pelnodexCalculateStructure.clsCalculateStructure

Namespace ComPublic
    ''' <summary>
    ''' The list reloads whenever the panel becomes visible, and again after each save or delete.
    ''' The constructor argument decides whether the input row is shown.
    ''' </summary>
    Public Class frmInsulinData
        Inherits RecordPanel

        ReadOnly txtCode As TextBox = AddBox("코드", 70), txtMyung As TextBox = AddBox("약품", 150), txtIlto As TextBox = AddBox("단위", 40),
            txtHaesu As TextBox = AddBox("횟수", 30), txtYongbup As TextBox = AddBox("용법", 100)

        Sub New(useInput As Boolean)
            pnlInput.Visible = useInput
            AddButton("저장", AddressOf SaveClick)
            AddButton("삭제", Sub()
                                Dim key = SelectedKey()
                                If key Is Nothing OrElse Msg("선택한 인슐린 처방을 삭제하시겠습니까?", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
                                ' Deletion only marks ins_dc '1' and records time and user.
                                ' LoadList skips such rows, so the order drops from the list.
                                DpExecute(myCon, "UPDATE insulin SET ins_dc = '1', ins_dcdate = @now, ins_dcuser = @user WHERE ins_auto = @auto", New With {.now = Now14(), .user = mUsrR.ID & "", .auto = key}, WSREC.DBDir)
                                LoadList()
                            End Sub)
        End Sub

        Protected Overrides Sub OnVisibleChanged(e As EventArgs)
            MyBase.OnVisibleChanged(e)
            ' The connection check keeps a panel shown without a connection from querying.
            If Visible AndAlso myCon IsNot Nothing Then LoadList()
        End Sub

        Private Sub LoadList()
            ' Newest day first; within a day, by ins_dup ascending, which is the order of entry in
            ' SaveClick.
            Fill("SELECT ins_auto, ins_ymd AS 일자, ins_code AS 코드, ins_myung AS 약품, ins_ilto AS 단위, ins_haesu AS 횟수, ins_yongbup AS 용법, ins_username AS 처방자 FROM insulin " &
                 "WHERE ins_chart = @chart AND ins_dc <> '1' ORDER BY ins_ymd DESC, ins_dup", WSREC.DBDir, New MySqlParameter("@chart", HostJR().Chart & ""))
        End Sub

        Private Sub SaveClick(sender As Object, e As EventArgs)
            Dim jr As jrRecord = HostJR()
            ' Only chart and drug name are required. Val turns an empty or non-numeric dose into
            ' 0, and "10u" into 10.
            If jr.Chart & "" = "" OrElse Trim(txtMyung.Text) = "" Then Exit Sub
            ' Start and end date are both the visit date and Chongto is fixed at 1. Fields not set
            ' here keep their structure defaults and still travel to the parameter list.
            Dim r As New InsulinRecord With {.Saup = jr.Saup & "", .Chart = jr.Chart, .Ibymd = HostField(Of ittRecord)().Ibymd & "", .Ymd = jr.Ymd & "", .Eymd = jr.Ymd & "", .Gubun = jr.Weibgu & "",
                .ysCode = Trim(txtCode.Text), .ysMyung = Trim(txtMyung.Text), .Ilto = Val(txtIlto.Text), .Haesu = Val(txtHaesu.Text), .Chongto = 1, .Yongbup = txtYongbup.Text,
                .Usernmae = mUsrR.ID & "", .DC = "0", .inDate = Now14()}
            ' Next number within chart and day: with dups 1 and 2 present it is 3; with none,
            ' IFNULL gives 0 + 1 = 1.
            r.Dup = DpQueryFirst(Of Double)(myCon, "SELECT IFNULL(MAX(ins_dup), 0) + 1 FROM insulin WHERE ins_chart = @chart AND ins_ymd = @ymd", New With {.chart = r.Chart, .ymd = r.Ymd}, WSREC.DBDir)
            Dim boxed As Object = r
            ' The structure is boxed once, and every public field is read from that box into a
            ' name-to-value map. Dapper binds the INSERT's parameters from that map by name.
            Dim prm As New Dapper.DynamicParameters(GetType(InsulinRecord).GetFields().ToDictionary(Function(f) f.Name, Function(f) f.GetValue(boxed)))
            DpExecute(myCon, "INSERT INTO insulin (ins_saup, ins_chart, ins_ibymd, ins_ymd, ins_eymd, ins_gubun, ins_dup, ins_code, ins_myung, ins_ilto, ins_haesu, ins_chongto, ins_yongbup, ins_username, ins_dc, ins_indate) " &
                      "VALUES (@Saup, @Chart, @Ibymd, @Ymd, @Eymd, @Gubun, @Dup, @ysCode, @ysMyung, @Ilto, @Haesu, @Chongto, @Yongbup, @Usernmae, @DC, @inDate)", prm, WSREC.DBDir)
            ' The boxes are emptied only after the insert, ready for the next dose.
            For Each t In {txtCode, txtMyung, txtIlto, txtHaesu, txtYongbup} : t.Text = "" : Next
            LoadList()
        End Sub
    End Class
End Namespace

Namespace pelnodexCalculateStructure
    ' One insulin order (table insulin).
    Public Structure InsulinRecord
        Public Auto, Dup, Ilto, Haesu, Chongto, inSign, upSign, dcSign As Double
        Public Saup, Chart, Ibymd, Ymd, Eymd, Gubun, ysCode, ysMyung, Yongbup, Chamgo, hCode, mCode, Usernmae, DC, inDate, Update, dcDate, upUser, dcUser As String
        Public inCert, upCert, dcCert, Etc1, Etc2, Etc3, Etc4, Etc5 As String
    End Structure
End Namespace
