' Imports the libraries for the prescription-sheet and hotkey handlers of the EMR chart form.
' prnSpreadToType reads the visible rows of a named sheet on frmPrescription into a 1-based
' prnRecord array. It discontinues hidden or negative-total rows that already have a database key
' through PRNDeleted. prnSave then updates or inserts each collected record in the odr table. When
' unsaved rows follow saved ones, it also writes a single addorder notice. The rest of the file
' wires buttons, checkboxes and the KeyDown handler to viewers, external DLL forms and other
' buttons' click handlers.
Imports System.Drawing.Printing
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports pelnodexCalculateStructure.clsCalculateStructure.chartRecord
Imports pelnodexCalculateStructure.clsCalculateStructure.jrRecord
Imports pelnodexCalculateStructure.clsCalculateStructure.ittRecord
Imports pelnodexCalculateStructure.clsCalculateStructure.tmRecord
Imports pelnodexModCommon.clsPacs
Imports pelnodexModCommon.modCommon
Imports pelnodexModComRecord.clsComRecord
Imports pelnodexVarSetup.clsVarSetup
Imports pelnodexModels.CheckResult
Imports pelnodexModels.CheckResult.openChartResult
Imports Dapper
Imports DevExpress.XtraBars
Imports FarPoint.Win.Spread.CellType
Imports ComPublic
Imports ComPublic.Public1
Imports pelnodexModCommon

Partial Public Class frmEMRJinchal
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements IPublicMainJin
    Implements IPublicMain
    Implements IPublicNewJinchal

    '캘린더 폼 연결

    Private Sub btnPacsViewer_Click(sender As Object, e As EventArgs)
        ViewerCallFromChart(JrRecord.Chart, JrRecord.Ymd, JrRecord.Sex, JrRecord.Suname, UserRecord.ID)
    End Sub
    '구분 처방용
    Private Function prnSpreadToType(ByRef prnR() As prnRecord, ByVal SheetName As String, ByVal Saup As String, ByVal Chart As String, ByVal Ibymd As String, ByVal Ymd As String, Optional ByVal notSave As Boolean = False) As Boolean

        Dim lRow As Integer
        Dim inx As Integer
        Dim cunt As Integer
        Dim nRow As Integer
        Dim strGubun As String

        strGubun = CStr(IIf(SheetName = "PRN", "D", "R"))

        ' Returns the cell value as Decimal when IsNumeric accepts it; otherwise it returns the
        ' fallback, so blank or text cells in the quantity columns become 0.
        Dim GetNum = Function(myCell As FarPoint.Win.Spread.Cell, NotValue As Decimal) As Decimal
                         If IsNumeric(myCell.Value) Then
                             Return CDec(myCell.Value)
                         Else
                             Return NotValue
                         End If
                     End Function
        Dim spr As FarPoint.Win.Spread.SheetView = frmPrescription.sprCb.Sheets.Item(SheetName)
        ' Resolves a column index from its name on every call, so the sheet's column order can
        ' change without touching the loop below.
        Dim GetColumnNumber = Function(columnName As String) spr.Columns.Get(columnName).Index

        ' A Nothing array is turned into a single empty slot 0, so UBound gives 0 and the first
        ' collected row lands at index 1, as prnSave expects.
        If prnR Is Nothing Then ReDim prnR(0)

        cunt = UBound(prnR)
        nRow = 0
        With spr
            lRow = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
            For inx = 0 To lRow
                Dim ysCode As String = Trim(.Cells(inx, GetColumnNumber("코드")).Value)
                Dim ysMyung As String = modCommon.GetStr(Trim(.Cells(inx, GetColumnNumber("명칭")).Value), 0)
                Dim big As Double = 0
                ' Auto holds the existing odr key (or_auto); 0 means the row has never been saved.
                If IsNumeric(.Cells(inx, GetColumnNumber("Auto")).Value) Then big = CDec(.Cells(inx, GetColumnNumber("Auto")).Value)


                ' Rows with neither a code nor a name are treated as empty filler and skipped.
                If Trim(ysCode) = "" And Trim(ysMyung) = "" Then Continue For
                ' A hidden row stands for a deleted line. If it was never saved it is simply
                ' dropped. If it was saved, it is discontinued in the database and skipped. With
                ' notSave set, it falls through and is collected like a visible row.
                If Not .Rows(inx).Visible Then
                    If big = 0 Then
                        Continue For
                    Else
                        If Not notSave Then
                            PRNDeleted(big)
                            Continue For
                        End If
                    End If
                End If

                Dim prnRow As New prnRecord
                prnRow.Saup = Trim(Saup)
                prnRow.Chart = Trim(Chart)
                prnRow.Ibymd = Trim(Ibymd)
                prnRow.Gubun = strGubun
                prnRow.ysCode = Trim(ysCode)
                prnRow.ysMyung = Trim(ysMyung)
                prnRow.Auto = big
                prnRow.Eymd = Trim(Replace(.Cells(inx, GetColumnNumber("종료일자")).Text, "-", ""))
                prnRow.Ilto = GetNum(.Cells(inx, GetColumnNumber("일투")), 0)
                prnRow.Haesu = GetNum(.Cells(inx, GetColumnNumber("D")), 0)
                prnRow.Chongto = GetNum(.Cells(inx, GetColumnNumber("총투")), 0)
                prnRow.Yongbup = modCommon.GetStr(Trim(.Cells(inx, GetColumnNumber("용법")).Value), 0)
                prnRow.Chamgo = modCommon.GetStr(Trim(.Cells(inx, GetColumnNumber("참고사항")).Value), 0)
                prnRow.hCode = Trim(.Cells(inx, GetColumnNumber("항")).Value)
                prnRow.mCode = Trim(.Cells(inx, GetColumnNumber("목")).Value)
                prnRow.Usernmae = Trim(.Cells(inx, GetColumnNumber("UserName")).Value)
                ' A missing user or entry timestamp is filled from the current user ID and the
                ' server time, so new rows always carry both.
                If prnRow.Usernmae = "" Then prnRow.Usernmae = UserRecord.ID
                prnRow.inDate = Trim(.Cells(inx, GetColumnNumber("입력일시")).Value)
                If prnRow.inDate = "" Then prnRow.inDate = modCommon.ServerTimeSeek()
                prnRow.Ymd = Trim(Replace(.Cells(inx, GetColumnNumber("날짜")).Text, "-", ""))
                ' A negative total quantity is handled exactly like a hidden row: unsaved rows are
                ' dropped, and saved rows are discontinued unless notSave is set.
                If prnRow.Chongto < 0 Then
                    If big = 0 Then
                        Continue For
                    Else
                        If Not notSave Then
                            PRNDeleted(big)
                            Continue For
                        End If
                    End If
                End If
                ' The total quantity is capped at 1, so a cell value of 3 is stored as 1, while
                ' 0.5 is kept as 0.5.
                If prnRow.Chongto > 1 Then prnRow.Chongto = 1
                nRow = nRow + 1
                ' Dup is a running 1-based position among the collected rows of this call. prnSave
                ' recomputes the stored or_dup per date, so this value is not written.
                prnRow.Dup = nRow

                cunt = cunt + 1
                ' The array grows by one slot per accepted row. For example, two accepted rows
                ' into a new array give prnR(1) and prnR(2).
                ReDim Preserve prnR(cunt)
                prnR(cunt) = prnRow


            Next

        End With


        prnSpreadToType = True
    End Function
    ''' <summary>
    ''' Marks one odr row as discontinued, stamping the time, sign and user. The or_dc &lt;&gt; '1'
    ''' filter means a row already discontinued keeps its original discontinue data when this is
    ''' called again.
    ''' </summary>
    Private Sub PRNDeleted(ByVal orAuto As Double)
        Dim SQL As String

        SQL = " UPDATE odr SET "
        SQL = SQL & " or_dc = '1', "
        SQL = SQL & " or_dcdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
        SQL = SQL & " or_dcsign = '" & EscSql(EMRSignAuto) & "', "
        SQL = SQL & " or_dcuser = '" & EscSql(UserRecord.ID) & "' "
        SQL = SQL & " WHERE or_auto = " & orAuto & " "
        SQL = SQL & " AND or_dc <> '1' "

        Call My_EXECUTE(myCon, SQL, WSREC.DBDir)

    End Sub
    Private Shared Function EscSql(ByVal value As String) As String
        ' Nothing is turned into an empty string before MySqlHelper escapes quotes and backslashes
        ' for embedding in a single-quoted SQL literal.
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(value, ""))
    End Function
    ''' <summary>
    ''' Writes records 1 to UBound(prnR). A record with a nonzero Auto updates its existing odr row,
    ''' and a record with Auto 0 is inserted with a new auto key. Does nothing when the array holds
    ''' no records beyond the placeholder at index 0.
    ''' </summary>
    Private Sub prnSave(ByVal Ymd As String, ByVal prnR() As prnRecord)

        Dim SQL As String
        Dim nCheck As Boolean = False
        Dim addCheck As Boolean = False
        Dim addMsg As String = ""
        Dim beforeYmd As String = ""
        Dim dup As Integer

        If UBound(prnR) < 1 Then Exit Sub

        For inx = 1 To UBound(prnR)

            With prnR(inx)
                .ysMyung = Replace(.ysMyung, vbTab, "")

                ' Once any record with a key has been seen, nCheck stays True for the rest of the
                ' loop. Keyless records after that point count as additions to an already saved
                ' order.
                If .Auto > 0 Then
                    nCheck = True
                End If

                If nCheck And .Auto = 0 Then
                    addCheck = True
                    If Trim(addMsg) = "" Then
                        ' Each addition becomes one "date/code/name/daily/times/usage" line, and
                        ' lines are joined with CRLF for the addorder message.
                        addMsg = .Ymd & "/" & .ysCode & "/" & .ysMyung & "/" & .Ilto & "/" & .Haesu & "/" & .Yongbup
                    Else
                        addMsg = addMsg & vbCrLf & .Ymd & "/" & .ysCode & "/" & .ysMyung & "/" & .Ilto & "/" & .Haesu & "/" & .Yongbup
                    End If
                End If
                ' dup restarts at 1 whenever the date changes from the previous record. With dates
                ' A, A, B it gives 1, 2, 1. This numbering assumes records of the same date are
                ' adjacent in the array.
                If Trim(beforeYmd) <> Trim(.Ymd) Then
                    dup = 0
                    beforeYmd = Trim(.Ymd)
                End If
                dup = dup + 1
                If .Auto > 0 Then
                    SQL = " UPDATE odr SET "
                    SQL = SQL & " or_myung = '" & EscSql(.ysMyung) & "', "
                    SQL = SQL & " or_ibymd = '" & EscSql(.Ibymd) & "', "
                    SQL = SQL & " or_eymd = '" & EscSql(.Eymd) & "', "
                    SQL = SQL & " or_dup = " & dup & ", "
                    SQL = SQL & " or_ilto = " & .Ilto & ", "
                    SQL = SQL & " or_haesu = " & .Haesu & ", "
                    SQL = SQL & " or_chongto = " & .Chongto & ", "
                    SQL = SQL & " or_yongbup = '" & EscSql(.Yongbup) & "', "
                    SQL = SQL & " or_chamgo = '" & EscSql(.Chamgo) & "', "
                    SQL = SQL & " or_hcode = '" & EscSql(.hCode) & "', "
                    SQL = SQL & " or_mcode = '" & EscSql(.mCode) & "', "
                    ' or_indate is only stamped in an update when the record has none.
                    ' prnSpreadToType normally fills it, so the stored entry time usually stays
                    ' unchanged.
                    If Trim(.inDate) = "" Then SQL = SQL & " or_indate = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
                    SQL = SQL & " or_update = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
                    SQL = SQL & " or_upsign = '" & EscSql(EMRSignAuto) & "', "
                    SQL = SQL & " or_upuser = '" & EscSql(pelnodexModCommon.modCommon.USERNAME) & "' "
                    SQL = SQL & " WHERE or_auto = " & .Auto & " "
                    Call My_EXECUTE(myCon, SQL, WSREC.DBDir)
                Else
                    ' or_auto is passed as NULL so the database assigns the key. The update,
                    ' certificate and discontinue columns start empty, and or_dc starts at '0'.
                    SQL = " REPLACE INTO odr "
                    SQL = SQL & " ( or_auto, or_saup, or_chart, or_ibymd, or_ymd, or_eymd, or_gubun, or_dup, or_code, or_myung, or_ilto, or_haesu, or_chongto, or_yongbup, or_chamgo, or_hcode, "
                    SQL = SQL & " or_mcode, or_username, or_dc, or_indate, or_update, or_dcdate, or_upuser, or_dcuser, or_insign, or_upsign, or_dcsign, or_incert, or_upcert, or_dccert, or_etc1, "
                    SQL = SQL & " or_etc2, or_etc3, or_etc4, or_etc5 ) "
                    SQL = SQL & " VALUES ( "
                    SQL = SQL & " NULL, '" & EscSql(.Saup) & "', '" & EscSql(.Chart) & "', '" & EscSql(.Ibymd) & "', '" & EscSql(.Ymd) & "', '" & EscSql(.Eymd) & "', '" & EscSql(.Gubun) & "', " & dup & ", '" & EscSql(.ysCode) & "', '" & EscSql(.ysMyung) & "', " & .Ilto & ", "
                    SQL = SQL & " " & .Haesu & ", " & .Chongto & ", '" & EscSql(.Yongbup) & "', '" & EscSql(.Chamgo) & "', '" & EscSql(.hCode) & "', '" & EscSql(.mCode) & "', '" & EscSql(.Usernmae) & "', '0', "
                    SQL = SQL & " '" & EscSql(.inDate) & "', '', '', '', '', '" & EscSql(EMRSignAuto) & "', NULL, NULL, '" & EscSql(.inCert) & "', '', '', '', '', '', '', '' ) "
                    Call My_EXECUTE(myCon, SQL, WSREC.DBDir)
                End If
            End With
        Next

        ' A single addorder row (index '10') is written per save, carrying all addition lines
        ' gathered above, together with the current patient, room and session data.
        If addCheck Then
            SQL = " REPLACE INTO addorder "
            SQL = SQL & " ( ad_auto, ad_index, ad_chart, ad_ymd, ad_bscode, ad_jinchal, ad_chk, ad_time, ad_suname, ad_username, ad_message, ad_dc, ad_indate, ad_dcdate, "
            SQL = SQL & " ad_dcuser, ad_etc1, ad_etc2, ad_etc3, ad_etc4, ad_etc5 ) "
            SQL = SQL & " VALUES ( "
            SQL = SQL & " NULL, '10', '" & EscSql(JrRecord.Chart) & "', '" & EscSql(Ymd) & "', '" & EscSql(ItRecord.Bscode) & "', '" & EscSql(JrRecord.Jinchal) & "', 'Y', '" & EscSql(JrRecord.Time) & "', '" & EscSql(JrRecord.Suname) & "', "
            SQL = SQL & " '" & EscSql(pelnodexModCommon.modCommon.USERNAME) & "', '" & EscSql(addMsg) & "', '0', DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '', '', '', '', '', '', '' ) "
            Call My_EXECUTE(myCon, SQL, WSREC.DBDir)
        End If

    End Sub
    ''' <summary>
    ''' While the form is loading (OpenFlag), this does nothing. When checked, it fills com_Gyobu
    ''' with "n:0", where n is the MaxGyobuQuery result for the schedule date. Unchecking leaves the
    ''' text as it is.
    ''' </summary>
    Private Sub chk_Add_CheckedChanged(sender As Object, e As EventArgs) Handles chk_Add.CheckedChanged
        Dim nGyobu As Integer
        Dim strYY As String
        Dim ostr As String
        If OpenFlag Then Exit Sub
        strYY = Format(Schedule, "yyyyMMdd")

        nGyobu = frmPrescription.MaxGyobuQuery(strYY)
        If chk_Add.Checked Then
            ostr = CStr(nGyobu)
            com_Gyobu.Text = ostr & ":" & CStr(0)
        End If

    End Sub
    Private Sub btn_Field_Click(sender As Object, e As EventArgs) Handles btn_Field.Click
        Dim obj As Object

        ' The viewer class is created by late binding through DllReflection, so EMRFieldList is
        ' resolved at run time.
        obj = DllReflection("pelnodexEMRNewViewer.dll", "clsEMRNewViewer")
        obj.EMRFieldList(UserRecord, Format(Schedule, "yyyyMMdd"))
    End Sub


    Private Sub com_ExamIndex_SelectedIndexChanged(sender As Object, e As EventArgs) Handles com_ExamIndex.SelectedIndexChanged
        Dim strChojae As String


        If OpenFlag Then Exit Sub
        ' Reacts only when the user changes the combo. Changes made by code while the control is
        ' unfocused are ignored.
        If com_ExamIndex.Focused = False Then Exit Sub

        strChojae = Trim(com_Chojae.SelectedValue)
        ' When opt_Ib is not checked, only the listed com_Chojae codes are accepted. Any other
        ' code shows a message and clears the selection. The exam index is then stored and the
        ' current prescription row is refreshed through LeaveRow.
        If frmCalendar.opt_Ib.Checked = False Then
            Select Case UCase(strChojae)
                Case "1", "2", "3", "4", "5", "6", "7", "8", "E", "F", "G"
                Case Else
                    Call Msg("초진(심야,가산),재진(심야,가산), 검진-비청구, 만성질환관리제 적용환자만 선택할 수 있습니다.!!", MessageBoxButtons.OK, 1, "")
                    com_Chojae.SelectedIndex = -1
                    com_Chojae.Text = ""
            End Select
            JrRecord.examIndex = com_ExamIndex.SelectedValue
            frmPrescription.LeaveRow(JrRecord, False, False)
        Else
            JrRecord.examIndex = com_ExamIndex.SelectedValue
            ' When opt_Ib is checked, no LeaveRow call is made, and any exam index other than "1"
            ' is stored as "0".
            If Trim(JrRecord.examIndex) <> "1" Then JrRecord.examIndex = "0"
        End If


    End Sub
    Private Sub btnFirstChart_Click(sender As Object, e As EventArgs) Handles btnFirstChart.Click
        Methods.FirstChartLoad(Me, UserRecord, JrRecord, PGNAME, EMRSignAuto)
    End Sub
    Private Sub chkPulv_CheckedChanged(sender As Object, e As EventArgs) Handles chkPulv.CheckedChanged
        If OpenFlag Then Exit Sub
        ' Like the exam combo, only a user-focused change is written to JrRecord and pushed to the
        ' prescription row.
        If chkPulv.Focused Then
            JrRecord.Pulv = CStr(IIf(chkPulv.Checked, "1", "0"))
            frmPrescription.LeaveRow(JrRecord, False, False)
        End If
    End Sub
    Private Sub btnPacs_Click(sender As Object, e As EventArgs) Handles btnPacs.Click
        ViewerCallFromChart(JrRecord.Chart, JrRecord.Ymd, JrRecord.Sex, JrRecord.Suname, UserRecord.ID)
    End Sub

    Private Sub btn정신과_격리강박리스트_Click(sender As Object, e As EventArgs)

        DllReflection("pelnodexPsyTheraphy.dll", "clsPsyTheraphy").AllConfClick(0)

    End Sub
    Private Sub btnSpecial_Click(sender As Object, e As EventArgs)
        Dim pFrmChild As frmSpecialCodeList
        ' An already open frmSpecialCodeList is found by form name, restored and brought forward
        ' instead of opening a second copy. A new one is placed just to the right of this form.
        Dim f As Form = Application.OpenForms("frmSpecialCodeList")
        If f IsNot Nothing Then
            f.WindowState = FormWindowState.Normal
            f.Activate()
        Else
            pFrmChild = New frmSpecialCodeList()
            pFrmChild.SetDesktopLocation(Me.Location.X + Me.Width, Me.Location.Y)
            pFrmChild.BringToFront()
            pFrmChild.Show()
        End If
    End Sub
    '의료정보교류 연계 사업
    Private Function HIE_SaupYmdSetting(ByRef Saup As String, ByRef Ymd As String) As Boolean
        '진료실 일자가 지정되지 않은 경우 현재 오늘 일자로 변경
        If Saup = "" Then
            If Ymd = "" Then Ymd = Format(Schedule, "yyyyMMdd")
            Saup = DoctorSaupSeek3(com_Jinchal.SelectedValue, Ymd)
            If Trim(Saup) = "" Then
                Msg("진료실을 확인하세요.!!", MessageBoxButtons.OK, 1, "")
                Return False
            End If
        End If
        Return True
    End Function
    Private Sub btnHIE1_Click(sender As Object, e As EventArgs)
        hieConsentShow(False)
    End Sub
    Private Sub btnHIE2_Click(sender As Object, e As EventArgs)
        hieConsentShow(True)
    End Sub
    Private Sub btnHIE3_Click(sender As Object, e As EventArgs)
        hieRequestShow("1")
    End Sub

    Private Sub btnHIE4_Click(sender As Object, e As EventArgs)
        hieRequestShow("2")
    End Sub
    Private Sub btnHIE5_Click(sender As Object, e As EventArgs)
        hieRequestShow("4")
    End Sub


    ''' <summary>
    ''' Calls the base handler first. The Escape case has no action, so the key passes through
    ''' unchanged.
    ''' </summary>
    Protected Overrides Sub OnPreviewKeyDown(e As PreviewKeyDownEventArgs)
        MyBase.OnPreviewKeyDown(e)
        Select Case e.KeyCode
            Case Keys.Escape
        End Select
    End Sub
    Private Sub frmEMRJinchal_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Ctrl+Alt with any key opens the input controller. It uses the chart mode when JuyoKwamok
        ' is "1", and otherwise the dialysis mode if that order type is enabled. It is docked
        ' right of the side panel when prop화면디스플레이 is 0 and at the left edge otherwise. This check
        ' runs before the key switch, so Ctrl+Alt combinations below also trigger it.
        If e.Control AndAlso e.Alt Then
            If WSREC.JuyoKwamok = "1" Then
                inputController.Show(UserRecord, JrRecord.Chart, JrRecord.Ymd, If(setting.prop화면디스플레이 = 0, pnl_Side.Width + Menu1.Width, 0), tab_MainInfo.Height, Me.ClientSize.Width - pnl_Side.Width - Menu1.Width, pnl_Jd.Height - Menu1.Width, False)
            ElseIf BaseListR.투석실.투석오더사용여부 Then
                inputController.ShowToosuk(UserRecord, JrRecord.Auto, If(setting.prop화면디스플레이 = 0, pnl_Side.Width + Menu1.Width, 0), tab_MainInfo.Height, Me.ClientSize.Width - pnl_Side.Width - Menu1.Width, pnl_Jd.Height - Menu1.Width, True)
            End If
        End If
        '단축키 지정 F4, F6,F7,F8
        Select Case e.KeyCode
            ' F4, F6, F7 and F8 take precedence over the modifier combinations below, because they
            ' are matched first.
            Case Keys.F4 : btn_Gumsa.PerformClick()
            Case Keys.F6 : btn_Xray.PerformClick()
            Case Keys.F7 : btn_Pandok.PerformClick()
            Case Keys.F8 : btn_bloodIn.PerformClick()
            Case Else
                ' Ctrl+Alt+Shift with any non-F key toggles the btnTop재저장 caption between "재저장"
                ' and "Next". Any caption other than "재저장" becomes "재저장".
                If e.Control And e.Alt And e.Shift Then
                    Dim lbl_txt As String
                    lbl_txt = btnTop재저장.Text
                    If lbl_txt = "재저장" Then
                        lbl_txt = "Next"
                    Else
                        lbl_txt = "재저장"
                    End If
                    btnTop재저장.Text = lbl_txt
                ElseIf e.Alt Then
                    ' Alt+letter shortcuts either click a toolbar button or call its ItemClick
                    ' handler directly with Nothing arguments. Letters with an empty Case do
                    ' nothing.
                    Select Case e.KeyCode
                        Case Keys.B : bBtn입원환자약정수납_ItemClick(Nothing, Nothing) '입원환자약정수납
                        Case Keys.C : btnTop취소.PerformClick()
                        Case Keys.D : bBtn진료비내역서출력_ItemClick(Nothing, Nothing)
                        Case Keys.E
                        Case Keys.F : btnFirstChart.PerformClick()
                        Case Keys.G
                        Case Keys.H : bBtn유형변환_ItemClick(Nothing, Nothing)
                        Case Keys.I
                        Case Keys.J
                        Case Keys.K
                        Case Keys.L : bBtn수납대장_ItemClick(Nothing, Nothing)
                        Case Keys.P : btnPacs.PerformClick()
                        Case Keys.T : bBtn위탁진료관리_ItemClick(Nothing, Nothing)
                        Case Keys.U
                        Case Keys.V : btn_Viewer.PerformClick()
                        Case Keys.W : bBtn청구사전점검_ItemClick(Nothing, Nothing)
                        Case Keys.X
                        Case Keys.Y : btnTop영수증.PerformClick()
                    End Select
                End If
        End Select
    End Sub

End Class
