' Builds a list of records for one selected site and date range in the sprList grid, lets the user
' tick rows, and passes the ticked rows to a calculation class loaded at run time. The search
' button calls listLoad. listLoad validates the inputs into a selectRecord, then either runs one
' joined query (inListLoad, Weibgu "1") or a UNION ALL over monthly jr tables (outListLoad, Weibgu
' "2"). Each DataRow becomes an rvSubjectListStructure, which listSpreadInsert writes to the cells
' and stores in the row Tag. btnGet later collects the Tags of ticked rows through listCheck and
' hands them to listCalculate.
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports pelnodexModCommon.clsCalcModule
Imports FarPoint.Win.Spread
Imports pelnodexCalculateStructure.clsCalculateStructure

Partial Public Class frmReviewGetData
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Disposing in FormClosed releases the form and its controls as soon as it closes.
    ''' </summary>
    Private Sub frmReviewGetData_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
    Private Sub btnSeek_Click(sender As Object, e As EventArgs) Handles btnSeek.Click
        listLoad()
    End Sub
    ''' <summary>
    ''' Fills selR from the form controls and returns False, after showing a message, when no site
    ''' is chosen or the start date is after the end date. On False, callers stop before querying.
    ''' </summary>
    Private Function selRecordSetting(ByRef selR As selectRecord) As Boolean
        selR.Initialize()
        selR.Hanbang = goptYH.SelectedIndex = 1
        selR.Saup = csCombo.SelectedValue(cmbSaup, 0)

        ' Val of an empty or non-numeric site value is 0, so that case is rejected too.
        If Val(selR.Saup) < 1 Then
            Msg("사업자를 선택하세요.!!")
            Return False
        End If
        ' Option index 1 maps to "2" and every other index to "1". goptWeibgu_SelectedIndexChanged
        ' uses the same mapping.
        selR.Weibgu = If(goptWeibgu.SelectedIndex = 1, "2", "1")
        selR.Symd = Format(dtpSymd.Value, "yyyyMMdd")
        selR.Eymd = Format(dtpEymd.Value, "yyyyMMdd")

        ' Both dates are fixed-width yyyyMMdd strings, so comparing them as strings gives
        ' chronological order.
        If Trim(selR.Symd) > Trim(selR.Eymd) Then
            Msg("시작일자가 종료일자보다 큽니다.!!")
            Return False
        End If

        ' Hanbang picks both the directory name used by TableExist and the database base (MisDir
        ' or JinryoDir). The site code is appended to the base to form the database that
        ' outListLoad queries.
        selR.jinryoDir = If(selR.Hanbang, "hjinryo", "jinryo")
        selR.jinryoDb = If(selR.Hanbang, WSREC.MisDir, WSREC.JinryoDir) + selR.Saup

        Return True
    End Function
    ''' <summary>
    ''' The grid is cleared before validation, so old rows disappear even when validation fails or
    ''' the query finds nothing. Returns False only when validation fails; the load result itself is
    ''' ignored.
    ''' </summary>
    Private Function listLoad() As Boolean
        Dim selR As New selectRecord

        spreadClear()
        If selRecordSetting(selR) = False Then Return False

        If Trim(selR.Weibgu) = "1" Then
            inListLoad(selR)
        Else
            outListLoad(selR)
        End If
        Return True
    End Function
    ''' <summary>
    ''' Maps one joined it/ich/bsh row into the list structure. Appending "" turns a DBNull column
    ''' into an empty string before Trim.
    ''' </summary>
    Private Function lstSettingIn(ByVal dR As DataRow, ByVal selR As selectRecord) As rvSubjectListStructure
        lstSettingIn.Initialize()

        lstSettingIn.Saup = Trim(dR("ch_saup") & "")
        lstSettingIn.Weibgu = "1"
        lstSettingIn.Chart = Trim(dR("it_chart") & "")
        lstSettingIn.Yuhyung = Trim(dR("ch_yuhyung") & "")
        lstSettingIn.Jinchal = Trim(dR("bsh_jinchal") & "")
        lstSettingIn.Jongbl = Trim(dR("ch_etc2") & "")
        lstSettingIn.Gongsang = Trim(dR("it_gongsang") & "")
        lstSettingIn.Suname = Trim(dR("it_suname") & "")
        lstSettingIn.Sex = Trim(dR("it_sex") & "")
        lstSettingIn.birthDay = Trim(dR("it_birthday") & "")
        lstSettingIn.Ibymd = Trim(dR("it_ibymd") & "")
        lstSettingIn.Teymd = Trim(dR("it_teymd") & "")
        lstSettingIn.Startymd = Trim(dR("ch_startymd") & "")
        lstSettingIn.Endymd = Trim(dR("ch_endymd") & "")
        lstSettingIn.bsCode = Trim(dR("bsh_bscode") & "")
        lstSettingIn.hyGubun = Trim(dR("ch_jabo") & "")
        lstSettingIn.drgIndex = Trim(dR("ch_etc4") & "")
        lstSettingIn.spGubun = Trim(dR("ch_etc9") & "")
        lstSettingIn.vCode = Trim(dR("ch_etc7") & "")
        lstSettingIn.Kwamok = Trim(dR("ch_kwamok") & "")
        lstSettingIn.itSanghae = Trim(dR("ch_etc5") & "")

        ' The working range starts at ch_startymd and is not clipped to the search start.
        lstSettingIn.Symd = lstSettingIn.Startymd
        lstSettingIn.Eymd = lstSettingIn.Endymd

        ' An open end (empty ch_endymd) or an end past the search end is cut to selR.Eymd, so the
        ' range never runs beyond the searched period.
        If Trim(lstSettingIn.Eymd) = "" OrElse Trim(lstSettingIn.Eymd) > Trim(selR.Eymd) Then
            lstSettingIn.Eymd = selR.Eymd
        End If

        ' These two keys are assigned without the "" append, so a DBNull here is not converted to
        ' text.
        lstSettingIn.itAuto = dR("it_auto")
        lstSettingIn.chAuto = dR("ch_auto")
        lstSettingIn.Hanbang = selR.Hanbang
    End Function
    ''' <summary>
    ''' Loads Weibgu "1" records from the main database into the grid. Returns False, leaving the
    ''' grid empty, when nothing matches.
    ''' </summary>
    Private Function inListLoad(selR As selectRecord) As Boolean
        Dim dT As DataTable, fQry As String
        Dim lstR As New rvSubjectListStructure, Row As Integer = -1

        ' The subquery keeps only the bsh row with the latest bsh_ymd on or before ch_startymd.
        ' The date filters keep ich rows that overlap the search range: they start on or before
        ' Eymd and are either open-ended or end on or after Symd. The site value is escaped, and
        ' the dates come from Format, so they hold only digits.
        fQry = " SELECT * FROM it t, ich c, bsh s
                WHERE it_auto = ch_itauto 
                AND ch_itauto = bsh_itauto
                AND bsh_ymd = ( SELECT bsh_ymd FROM bsh b WHERE bsh_itauto = it_auto AND bsh_ymd <= ch_startymd ORDER BY bsh_ymd DESC LIMIT 1 )
                AND ch_saup = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(selR.Saup) & "'
                AND ch_startymd <= '" & selR.Eymd & "' 
                AND ( ch_endymd = '' OR ( ch_endymd <> '' AND ch_endymd >= '" & selR.Symd & "' ) )
                ORDER BY ch_chart ASC, ch_ibymd ASC "

        dT = My_SELECT(myCon, fQry, WSREC.DBDir)

        If dT.Rows.Count < 1 Then
            dT.Dispose() : dT = Nothing
            Return False
        End If
        ' RowCount is set before the loop so every row index written by listSpreadInsert already
        ' exists.
        sprList.ActiveSheet.RowCount = dT.Rows.Count

        For Each dR As DataRow In dT.Rows
            lstR = lstSettingIn(dR, selR)
            ' Row starts at -1 and is incremented before the insert, so the first record lands in
            ' row 0.
            Row += 1 : listSpreadInsert(Row, lstR)
        Next
        dT.Dispose() : dT = Nothing
        Return True
    End Function
    ''' <summary>
    ''' One jr row covers a single day, so Symd and Eymd are both set to jr_ymd. Weibgu is taken
    ''' from the row instead of being fixed. Admission, room and code fields keep their values from
    ''' Initialize.
    ''' </summary>
    Private Function lstSettingOut(ByVal dR As DataRow, ByVal selR As selectRecord) As rvSubjectListStructure
        lstSettingOut.Initialize()

        lstSettingOut.Saup = Trim(dR("jr_saup") & "")
        lstSettingOut.Weibgu = Trim(dR("jr_weibgu") & "")
        lstSettingOut.Chart = Trim(dR("jr_chart") & "")
        lstSettingOut.Yuhyung = Trim(dR("jr_yuhyung") & "")
        lstSettingOut.Jinchal = Trim(dR("jr_jinchal") & "")
        lstSettingOut.Ymd = Trim(dR("jr_ymd") & "")
        lstSettingOut.Jongbl = Trim(dR("jr_jongbl") & "")
        lstSettingOut.Gongsang = Trim(dR("jr_gongsang") & "")
        lstSettingOut.Suname = Trim(dR("jr_suname") & "")
        lstSettingOut.Sex = Trim(dR("jr_sex") & "")
        lstSettingOut.birthDay = Trim(dR("jr_birthday") & "")
        lstSettingOut.Kwamok = Trim(dR("jr_kwamok") & "")

        lstSettingOut.Symd = lstSettingOut.Ymd
        lstSettingOut.Eymd = lstSettingOut.Ymd
        lstSettingOut.Hanbang = selR.Hanbang

    End Function

    ''' <summary>
    ''' Writes one structure into grid row Row, finding each column by name. The whole structure is
    ''' kept in the row Tag, which listCheck reads back when collecting ticked rows.
    ''' </summary>
    Private Sub listSpreadInsert(ByVal Row As Integer, ByVal rvslS As rvSubjectListStructure)
        With sprList.ActiveSheet
            .Rows(Row).Tag = rvslS

            .Cells(Row, .Columns("차트번호").Index).Value = rvslS.Chart                 ' 차트번호                
            .Cells(Row, .Columns("유형").Index).Value = rvslS.Yuhyung                   ' 유형
            .Cells(Row, .Columns("수진자명").Index).Value = rvslS.Suname                ' 수진자명
            .Cells(Row, .Columns("성").Index).Value = rvslS.Sex                         ' 성
            .Cells(Row, .Columns("생년월일").Index).Value = Dtrim(rvslS.birthDay)       ' 생년월일
            .Cells(Row, .Columns("일자").Index).Value = Dtrim(rvslS.Ymd)                ' 일자

            ' The room-name lookup is dated by Startymd for Weibgu "1" rows and by the single Ymd
            ' otherwise.
            .Cells(Row, .Columns("진료실").Index).Value = rvslS.Jinchal & " " &
                                                            jinchalMyungSeek(rvslS.Jinchal,
                                                                             If(Trim(rvslS.Weibgu) = "1", rvslS.Startymd, rvslS.Ymd), ""
                                                                            )           ' 진료실
            .Cells(Row, .Columns("종별").Index).Value = CodeMyungSeek("종별", rvslS.Jongbl, False, "", False)                 ' 종별
            .Cells(Row, .Columns("공상").Index).Value = CodeMyungSeek("공상", rvslS.Gongsang, False, "", False)               ' 공상
            .Cells(Row, .Columns("입원일자").Index).Value = Dtrim(rvslS.Ibymd)          ' 입원일자
            .Cells(Row, .Columns("퇴원일자").Index).Value = Dtrim(rvslS.Teymd)          ' 퇴원일자
            .Cells(Row, .Columns("시작일자").Index).Value = Dtrim(rvslS.Startymd)       ' 시작일자
            .Cells(Row, .Columns("종료일자").Index).Value = Dtrim(rvslS.Endymd)         ' 종료일자
            ' The room shows the first seven characters of bsCode as a number formatted
            ' "000/0000". For example, "1234567" becomes 1234567 and then "123/4567". A blank code
            ' leaves the cell untouched.
            If Trim(rvslS.bsCode) <> "" Then
                .Cells(Row, .Columns("병실").Index).Value =
                     Format(Val(Strings.Left(rvslS.bsCode, 7)), "000/0000")            ' 병실
            End If
            .Cells(Row, .Columns("협진").Index).Value = CodeMyungSeek("협진", rvslS.hyGubun, False, "", False)                ' 협진
            .Cells(Row, .Columns("정액구분").Index).Value = drgIndexNameSeek(rvslS.drgIndex)               ' 정액구분
            .Cells(Row, .Columns("특정구분").Index).Value = spGubunNameSeek(rvslS.spGubun)                 ' 특정구분
            .Cells(Row, .Columns("특정기호").Index).Value = rvslS.vCode                                    ' 특정기호
        End With

    End Sub

    ''' <summary>
    ''' Loads Weibgu "2" records from the monthly jr tables of selR.jinryoDb. An empty SQL string
    ''' means no monthly table exists for the range, and the method returns False with the grid left
    ''' empty.
    ''' </summary>
    Private Function outListLoad(selR As selectRecord) As Boolean
        Dim dT As DataTable, fQry As String = jrUnionSqlSeek(selR)
        If Trim(fQry) = "" Then
            Return False
        End If

        Dim rvslS As New rvSubjectListStructure, Row As Integer = -1
        dT = My_SELECT(myCon, fQry, selR.jinryoDb)
        If dT.Rows.Count < 1 Then
            dT.Dispose() : dT = Nothing
            Return False
        End If

        sprList.ActiveSheet.RowCount = dT.Rows.Count
        For Each dR As DataRow In dT.Rows
            rvslS = lstSettingOut(dR, selR)
            Row += 1 : listSpreadInsert(Row, rvslS)
        Next
        dT.Dispose() : dT = Nothing
        Return True
    End Function

    ''' <summary>
    ''' Walks month by month from the yyyyMM of Symd to that of Eymd. For each month, monthTermSeek
    ''' fills Fymd and Lymd from the search range, and one SELECT is added for that month's jr
    ''' table. Only months whose table exists contribute; their SELECTs are joined with UNION ALL.
    ''' </summary>
    Private Function jrUnionSqlSeek(selR As selectRecord) As String
        Dim tYM As String = Strings.Left(selR.Symd, 6), bYY As Integer = Val(Strings.Left(tYM, 4)), bMM As Integer = Val(Mid(tYM, 5, 2))
        Dim jrTbl As String = "", Fymd As String = "", Lymd As String = "", uSql As String = "", jSql As String = ""
        Do While Trim(tYM) <= Strings.Left(selR.Eymd, 6)
            monthTermSeek(tYM, selR.Symd, selR.Eymd, Fymd, Lymd)
            jrTbl = "jr" & tYM

            If TableExist(myCon, selR.jinryoDir, selR.jinryoDb, jrTbl, False) Then
                jSql = jrSqlSeek(selR, jrTbl, Fymd, Lymd)

                uSql = If(Trim(uSql) = "", jSql, uSql & " UNION ALL " & jSql)
            End If

            ' Month rollover: month 12 becomes month 1 of the next year, so a range ending in
            ' yyyy12 continues with (yyyy+1)01. The loop ends once tYM passes the end month.
            bMM += 1
            If bMM > 12 Then bYY += 1 : bMM = 1
            tYM = Format(bYY, "0000") & Format(bMM, "00")
        Loop
        ' The final ORDER BY sorts the whole union, because ordering inside each parenthesised
        ' part does not fix the combined order. An empty string is returned unchanged so
        ' outListLoad can detect it.
        Return If(Trim(uSql) = "", uSql, uSql & " ORDER BY jr_chart ASC, jr_ymd ASC, jr_yuhyung ASC, jr_jinchal ASC ")
    End Function
    ''' <summary>
    ''' Builds one parenthesised SELECT for a single monthly table. It filters by site, Weibgu and
    ''' the inclusive day range, and skips rows with jr_dc = '1'. The parentheses let the SELECT be
    ''' joined by UNION ALL.
    ''' </summary>
    Private Function jrSqlSeek(selR As selectRecord, jrTbl As String, Fymd As String, Lymd As String) As String
        Return " ( SELECT * FROM " & jrTbl & " 
                WHERE jr_saup = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(selR.Saup) & "' 
                AND jr_weibgu = '" & selR.Weibgu & "'
                AND jr_ymd >= '" & Fymd & "'
                AND jr_ymd <= '" & Lymd & "' 
                AND jr_dc <> '1'
                ORDER BY jr_chart ASC, jr_ymd ASC, jr_yuhyung ASC, jr_jinchal ASC ) "
    End Function
    ''' <summary>
    ''' A click on header column 0 ticks or unticks every row. The header Tag "C" records the
    ''' all-ticked state, so the next click reverses it. A right-click on a cell opens the select
    ''' menu at the pointer.
    ''' </summary>
    Private Sub sprList_CellClick(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList.CellClick
        If e.ColumnHeader = True Then
            With sprList.ActiveSheet
                Select Case e.Column
                    Case 0
                        Dim nChecked As Boolean = (UCase(.ColumnHeader.Cells(e.Row, 0).Tag) <> "C")
                        allChecked(nChecked)
                        .ColumnHeader.Cells(e.Row, .Columns("C").Index).Tag = If(nChecked, "C", "")
                End Select
            End With
            Exit Sub
        End If
        If e.Button = MouseButtons.Right Then
            cmnuSelect.Show(Cursor.Position)
        End If
    End Sub
    ''' <summary>
    ''' Applies one tick state to each row from 0 up to the last row that holds data.
    ''' </summary>
    Private Sub allChecked(ByVal nChecked As Boolean)
        Dim Row As Integer

        With sprList.ActiveSheet
            For Row = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                oneChecked(Row, nChecked)
            Next
        End With

    End Sub
    Private Sub oneChecked(ByVal Row As Integer, ByVal nChecked As Boolean)
        With sprList.ActiveSheet
            .Cells(Row, .Columns("C").Index).Value = nChecked
        End With
    End Sub

    ''' <summary>
    ''' Both menu items share this handler. A menu item's ToString gives its text, so only the item
    ''' labelled "선택" ticks; the other unticks.
    ''' </summary>
    Private Sub mnuSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelect.Click, mnuDeSelect.Click

        blockChecked(Trim(sender.ToString) = "선택")

    End Sub
    ''' <summary>
    ''' Changes the tick only on rows that have at least one selected cell, so the menu acts on the
    ''' user's block selection.
    ''' </summary>
    Private Sub blockChecked(ByVal nChecked As Boolean)
        Dim LastRow As Integer = 0, Row As Integer = 0

        LastRow = sprList.ActiveSheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data)

        For Row = 0 To LastRow
            If isColumnSelected(Row) Then
                Call oneChecked(Row, nChecked)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Returns True as soon as any cell in the row is selected and stops scanning there.
    ''' </summary>
    Private Function isColumnSelected(ByVal Row As Integer)
        Dim isS As Boolean = False, Col As Integer

        With sprList.ActiveSheet
            For Col = 0 To .ColumnCount - 1
                If .IsSelected(Row, Col) Then
                    isS = True : Exit For
                End If
            Next
        End With
        Return isS
    End Function
    ''' <summary>
    ''' Changing the mode shows spnlActing only for index 0 and rebuilds the column layout.
    ''' </summary>
    Private Sub goptWeibgu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles goptWeibgu.SelectedIndexChanged
        Dim Weibgu As String = If(goptWeibgu.SelectedIndex = 1, "2", "1")
        spnlActing.Visible = (goptWeibgu.SelectedIndex = 0)
        spreadSetting(Weibgu)
    End Sub
    ''' <summary>
    ''' Rows loaded for the other mode are cleared first, because their cells do not fit the new
    ''' layout. Mode "2" shows only the single 일자 date column. Mode "1" shows the admission,
    ''' start/end, room and code columns instead.
    ''' </summary>
    Private Sub spreadSetting(ByVal Weibgu As String)
        spreadClear()

        With sprList.ActiveSheet
            If Trim(Weibgu) = "2" Then
                .Columns(.Columns("일자").Index).Visible = True
                .Columns(.Columns("입원일자").Index).Visible = False
                .Columns(.Columns("퇴원일자").Index).Visible = False
                .Columns(.Columns("시작일자").Index).Visible = False
                .Columns(.Columns("종료일자").Index).Visible = False
                .Columns(.Columns("병실").Index).Visible = False
                .Columns(.Columns("협진").Index).Visible = False
                .Columns(.Columns("정액구분").Index).Visible = False
                .Columns(.Columns("특정구분").Index).Visible = False
                .Columns(.Columns("특정기호").Index).Visible = False
            Else
                .Columns(.Columns("일자").Index).Visible = False
                .Columns(.Columns("입원일자").Index).Visible = True
                .Columns(.Columns("퇴원일자").Index).Visible = True
                .Columns(.Columns("시작일자").Index).Visible = True
                .Columns(.Columns("종료일자").Index).Visible = True
                .Columns(.Columns("병실").Index).Visible = True
                .Columns(.Columns("협진").Index).Visible = True
                .Columns(.Columns("정액구분").Index).Visible = True
                .Columns(.Columns("특정구분").Index).Visible = True
                .Columns(.Columns("특정기호").Index).Visible = True
            End If
        End With

    End Sub

    ''' <summary>
    ''' Removes all rows and leaves RowCount at 0, ready for a fresh load.
    ''' </summary>
    Private Sub spreadClear()
        With sprList.ActiveSheet
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)
            .RowCount = 0
        End With
    End Sub

    ''' <summary>
    ''' Copies the Tag structure of every ticked row into rvslS, starting at index 1. Index 0 is
    ''' left unused, which is why btnGet sizes the array to 0 first and listCalculate starts at 1.
    ''' Rows whose Tag is not a list structure are skipped. Returns True when at least one row was
    ''' collected.
    ''' </summary>
    Private Function listCheck(ByRef rvslS() As rvSubjectListStructure) As Boolean
        Dim Row As Integer, Cnt As Integer = 0
        Dim lstR As New rvSubjectListStructure

        With sprList.ActiveSheet
            For Row = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                If .Cells(Row, .Columns("C").Index).Value = False Then
                    Continue For
                End If
                If TypeOf (.Rows(Row).Tag) Is rvSubjectListStructure Then

                    lstR = CType(.Rows(Row).Tag, rvSubjectListStructure)
                    Cnt += 1
                    ReDim Preserve rvslS(Cnt)

                    rvslS(Cnt) = lstR

                End If
            Next
        End With
        Return If(Cnt > 0, True, False)
    End Function
    ''' <summary>
    ''' Validates the search inputs again, collects the ticked rows, and shows a message and stops
    ''' when none are ticked.
    ''' </summary>
    Private Sub btnGet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGet.Click
        Dim selR As New selectRecord, rvslS() As rvSubjectListStructure

        If selRecordSetting(selR) = False Then Exit Sub
        ReDim Preserve rvslS(0)

        If listCheck(rvslS) = False Then
            Msg("선택된 환자가 없습니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        listCalculate(selR, rvslS)

    End Sub

    ''' <summary>
    ''' Loads clsCalculateDetail from cspCalculate.dll through DllReflection and calls
    ''' jinryoCalculateStart late-bound, once per collected record. The loop runs from 1 to UBound
    ''' to skip the unused slot 0.
    ''' </summary>
    Private Sub listCalculate(selR As selectRecord, rvslS() As rvSubjectListStructure)
        Dim newObj As New Object, Ucnt As Integer, Cnt As Integer
        newObj = DllReflection("cspCalculate.dll", "clsCalculateDetail")
        Ucnt = UBound(rvslS)

        For Cnt = 1 To Ucnt
            newObj.jinryoCalculateStart(rvslS(Cnt))
        Next
    End Sub
    Private Sub FpSpread1_CellClick(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprChartIbwon.CellClick

    End Sub
End Class
