' Manages a user's hotkey buttons, grouped into tabs, and the item list stored behind each button.
' Items are entered in two spreadsheet grids, one for codes with dosage fields and one for
' diagnosis codes, and saving rebuilds the selected button's hotkeylist rows from both grids in
' one delete-then-replace batch. A code added to the first grid is tried as a bundle by mcCheck
' first; otherwise it is read through a calculation class loaded by reflection. The Hanbang flag
' picks the tables, query filters and read routine used everywhere, and Selection holds the tab
' and button that saving and detail deletion act on.
Imports pelnodexCalculateStructure
Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient

Partial Public Class frmHotKey
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' When checked, saving stores the button's fixed-total flag as "1" and offers to mark bundle
    ''' rows the same way, and codes read by Insert_ys get HotkeyChontoFix "1".
    ''' </summary>
    Friend WithEvents chkChongtoFix As DevExpress.XtraEditors.CheckEdit

    '공통차트 사용자정보
    Friend CurrentUser As pelnodexVarSetup.clsVarSetup.userRecord

    ''' <summary>
    ''' Tab and button that the save and detail-delete handlers act on; an empty Button blocks both.
    ''' </summary>
    Dim Selection As SelectedRecord
    ''' <summary>
    ''' Selects the hmc/hkt tables, ysReadFromCodeH and a hotl_hanbang/hot_hanbang value of "1"
    ''' instead of mc/kt, ysReadFromCode and "0".
    ''' </summary>
    Dim Hanbang As Boolean
    ''' <summary>
    ''' Source of the tab list, the name-clash check and the tab change used when a button is moved.
    ''' </summary>
    Dim hkData As HotkeyData

    ''' <summary>
    ''' Rebuilds the stored item list of the selected button from both grids, updates bundle
    ''' fixed-total flags, then reloads the list and the flag state.
    ''' </summary>
    Private Sub btn저장_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If Selection.Button = "" Then
            Msg("저장할 버튼을 먼저 선택하세요.")
            Return
        End If

        Dim pushValue As New List(Of String)
        Dim rowKeys As New List(Of String())
        ' Adds one VALUES tuple and its gu/code key together, so rowKeys(i) always belongs to
        ' pushValue(i); the bundle loops below rely on that pairing.
        Dim addV = Sub(itemType As String, seq As Integer, code As String, myung As String, engMyung As String, gu As String, wecode As String, ilto As Double, haesu As Integer, chongto As Integer, yongbup As String, chamgo As String, chim As String, hyul1 As String, hyul2 As String, hyul3 As String, oneDose As String, interval As String, maxHaesu As Integer, junyong As String, jGubun As String, chongtoFix As String)
                       pushValue.Add(modSql.hkListQuerys(itemType, seq, code, myung, engMyung, gu, wecode, ilto, haesu, chongto, yongbup, chamgo, chim, hyul1, hyul2, hyul3, oneDose, interval, maxHaesu, junyong, jGubun, chongtoFix))
                       rowKeys.Add({Trim("" & gu), Trim("" & code)})
                   End Sub

        With spr약수가.Sheets(0)
            Dim seq As Integer = 0
            ' Rows with both code and name blank are skipped, so seq numbers only kept rows,
            ' restarting at 1 for each grid.
            For nRow As Integer = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                Dim code As String = Trim(.Cells(nRow, .Columns("코드").Index).Value)
                Dim myung As String = Trim(.Cells(nRow, .Columns("명칭").Index).Value)
                If code = "" AndAlso myung = "" Then Continue For

                ' Only the first character of G is kept; "M" is what mcCheck writes for bundle
                ' rows.
                Dim gu As String = Strings.Left(.Cells(nRow, .Columns("G").Index).Value, 1)
                ' Only the first space-separated token of the column is stored.
                Dim wecode As String = Split(.Cells(nRow, .Columns("예").Index).Value, " ")(0)?.Trim()
                Dim ilto As Double = .Cells(nRow, .Columns("일투").Index).Value
                ' A blank, zero or negative daily dose, count or total is stored as 1.
                If ilto <= 0 Then ilto = 1
                Dim haesu As Integer = .Cells(nRow, .Columns("D").Index).Value
                If haesu <= 0 Then haesu = 1
                Dim chongto As Integer = .Cells(nRow, .Columns("총").Index).Value
                If chongto <= 0 Then chongto = 1
                Dim yongbup As String = Trim(.Cells(nRow, .Columns("용법").Index).Value)
                Dim chamgo As String = Trim(.Cells(nRow, .Columns("참고사항").Index).Value)
                ' The visible Value only decides whether the item is empty; the value stored is
                ' the cell's Tag. The three hyul columns follow the same rule.
                Dim chim As String = If(Trim(.Cells(nRow, .Columns("침술").Index).Value) = "", "", Trim(.Cells(nRow, .Columns("침술").Index).Tag))
                Dim hyul1 As String = If(Trim(.Cells(nRow, .Columns("혈1").Index).Value) = "", "", Trim(.Cells(nRow, .Columns("혈1").Index).Tag))
                Dim hyul2 As String = If(Trim(.Cells(nRow, .Columns("혈2").Index).Value) = "", "", Trim(.Cells(nRow, .Columns("혈2").Index).Tag))
                Dim hyul3 As String = If(Trim(.Cells(nRow, .Columns("혈3").Index).Value) = "", "", Trim(.Cells(nRow, .Columns("혈3").Index).Tag))
                Dim oneDose As String = Trim(.Cells(nRow, .Columns("1회용량").Index).Value)
                Dim interval As String = Trim(.Cells(nRow, .Columns("최소투여간격").Index).Value)
                Dim maxHaesu As Integer = .Cells(nRow, .Columns("1일최대사용량").Index).Value
                Dim junyong As String = Trim(.Cells(nRow, .Columns("준용산술").Index).Value)
                Dim jGubun As String = Trim(.Cells(nRow, .Columns("jGubun").Index).Value)
                Dim chongtoFix As String = CellX(spr약수가.Sheets(0), nRow, "총투고정").Value
                Dim itemType As String = Trim(.Cells(nRow, .Columns("Type").Index).Value)
                seq += 1

                ' Rows with no Type are saved as "약수가".
                addV(If(itemType = "", "약수가", itemType), seq, code, myung, "", gu, wecode, ilto, haesu, chongto, yongbup, chamgo, chim, hyul1, hyul2, hyul3, oneDose, interval, maxHaesu, junyong, jGubun, chongtoFix)
            Next
        End With
        With spr상병.Sheets(0)
            Dim seq As Integer = 0
            For nRow As Integer = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                ' Dots are removed here and the code is upper-cased when added, so "a01.2" is
                ' stored as "A012".
                Dim code As String = Replace(Trim(.Cells(nRow, .Columns("코드").Index).Value), ".", "")
                If code = "" Then Continue For
                Dim myung As String = Trim(.Cells(nRow, .Columns("명칭").Index).Value)
                Dim engMyung As String = Trim(.Cells(nRow, .Columns("영문명칭").Index).Value)
                seq += 1

                ' Diagnosis rows pass Nothing for every dosage field, so their key's gu becomes ""
                ' and the bundle loops never touch them.
                addV("상병", seq, UCase(code), myung, engMyung, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
            Next
        End With

        ' Reached when both grids have no usable rows; nothing is deleted in that case.
        If pushValue.Count = 0 Then
            Msg("저장할 데이터가 없습니다.")
            Return
        End If

        ' A Yes answer sets check to "1" so later bundle rows are updated without asking; a No
        ' leaves it empty, so the question is asked again at the next bundle row.
        Dim check As String = ""
        If chkChongtoFix.Checked Then
            For i = 0 To pushValue.Count - 1
                ' Indices 0 and 1 are the gu and code recorded by addV for each row. A gu of "M"
                ' marks a bundle row set by mcCheck.
                Dim data As String() = rowKeys(i)
                If data(0) = "M" Then '묶음등록
                    If check <> "1" Then
                        If Msg("묶음등록이 포함된 핫키를 저장합니다. 묶음등록도 총투고정을 하시겠습니까?" & vbCrLf & vbCrLf &
                               "(묶음등록 안에 묶음이 있는 경우, 해당 묶음은 따로 총투고정 저장해야합니다.)", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                            '묶음등록 총투고정 하기.
                            mcEtc5Save(data(1), "1")
                            check = "1"
                        End If
                    Else
                        '묶음등록 총투고정 하기.
                        mcEtc5Save(data(1), "1")
                    End If
                End If
            Next
        Else
            ' Unchecked box: the same per-row loop, but a confirmed bundle's mc_etc5 is set to
            ' "0".
            For i = 0 To pushValue.Count - 1
                Dim data As String() = rowKeys(i)
                ' Same check as above, but here the bundle's fixed total is cleared with "0".
                If data(0) = "M" Then '묶음등록
                    If check <> "1" Then
                        If Msg("묶음등록이 포함된 핫키를 저장합니다. 묶음등록의 총투고정을 푸시겠습니까?" & vbCrLf & vbCrLf &
                               "(묶음등록 안에 묶음이 있는 경우, 해당 묶음은 따로 총투고정을 따로 풀어야합니다.)", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                            mcEtc5Save(data(1), "0")
                            check = "1"
                        End If
                    Else
                        mcEtc5Save(data(1), "0")
                    End If
                End If
            Next
        End If

        Dim sqls = New List(Of String)
        Dim sql As String
        ' Deleting first drops rows removed from the grid; the REPLACE then writes the current
        ' rows. Both statements run as one batch.
        sql = String.Format(" 
DELETE FROM hotkeylist 
WHERE hotl_id = '{0}' 
AND hotl_tab = '{1}' 
AND hotl_button = '{2}' 
AND hotl_hanbang = '{3}'; ", MySqlHelper.EscapeString("" & CurrentUser.ID), MySqlHelper.EscapeString("" & Selection.Tab), MySqlHelper.EscapeString("" & Selection.Button), If(Hanbang, "1", "0"))
        sqls.Add(sql)

        sql = String.Format("
REPLACE INTO hotkeylist(
hotl_id, hotl_tab, hotl_button, hotl_hanbang, hotl_gubun, 
hotl_seq, hotl_code, hotl_myung, hotl_engmyung, hotl_gu, 
hotl_wecode, hotl_ilto, hotl_haesu, hotl_chongto, hotl_yongbup, 
hotl_chamgo, hotl_chim, hotl_hyul1, hotl_hyul2, hotl_hyul3,
hotl_onedose, hotl_interval, hotl_maxhaesu, hotl_junyong, hotl_jgubun, hotl_chongtofix
) VALUES {0}; ", Join(pushValue.ToArray, ","))
        sqls.Add(sql)

        My_EXECUTE(myCon, Join(sqls.ToArray, vbCrLf), WSREC.DBDir)
        Msg("저장되었습니다.")

        Dim fixValue As String = "0"
        If chkChongtoFix.Checked Then
            fixValue = "1"
        Else
            fixValue = "0"
        End If

        ' Stores the button-level fixed-total flag, then the list is reloaded and
        ' HotKeyChongtoFixSeek is called with the same user, tab, button and hanbang value.
        HotkeyChongtoSave(fixValue, CurrentUser.ID, Selection.Tab, Selection.Button, If(Hanbang, "1", "0"))


        ListLoad_HotkeyList()
        HotKeyChongtoFixSeek(CurrentUser.ID, Selection.Tab, Selection.Button, If(Hanbang, "1", "0"))
    End Sub

    Private Sub 탭이동_Click(sender As Object, e As EventArgs) Handles 탭이동.Click
        ' Record of the button whose context menu was opened.
        Dim rcd As clsHotKey.HotkeyRecord = TagMenu.Tag
        Dim tabs = hkData.GetTabs()
        If tabs.Count = 0 Then Return
        ' The button's own tab is excluded; a user with a single tab gets the "no tab to change"
        ' message.
        Dim otherTabs = tabs.Where(Function(s) s.Tab <> rcd.Tab).Select(Function(s) s.Tab).ToList()
        If otherTabs.Count = 0 Then
            Msg("변경할 탭이 없습니다.")
            Return
        End If
        Dim newTab As String = myDialog.ShowList(otherTabs.ToDictionary(Function(x) x, Function(x) x), "변경할 탭이름을 선택하세요.")
        ' A cancelled list dialog ends the move without changes.
        If newTab = Nothing Then Return
        ' A button name must be unique within a tab, so a clash in the target tab stops the move.
        If hkData.Exists(newTab, rcd.Button) Then
            Msg($"`{newTab}`탭에 `{rcd.Button}`버튼이 존재합니다." & vbCrLf &
                "버튼 이름을 변경 후 진행하세요.")
            Return
        End If

        ' After the move both the selection and the detail grids are cleared, since they may refer
        ' to the old tab.
        hkData.ChangeTab(rcd.Tab, rcd.Button, newTab)
        SelClear()
        SebuClear()
    End Sub

    Private Sub 삭제_Click(sender As Object, e As EventArgs) Handles 삭제.Click
        Dim rcd As clsHotKey.HotkeyRecord = TagMenu.Tag
        Delete(rcd.Tab, rcd.Button)
    End Sub

    Private Sub btn3_삭제_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Delete(Selection.Tab, Selection.Button, True)
    End Sub

    ''' <summary>
    ''' With Sebu, only the item rows of one button are removed; without it, a button or, when
    ''' Button is empty, a whole tab is removed from hotkey together with its item rows.
    ''' </summary>
    Private Sub Delete(Tab As String, Button As String, Optional Sebu As Boolean = False)
        Dim message As String

        If Sebu Then
            If Tab = "" Or Button = "" Then
                Msg("삭제할 버튼을 먼저 선택하세요.")
                Return
            Else
                message = "세부항목(" & Tab & " ☞ " & Button & ")을 삭제하시겠습니까?"
            End If
        Else
            If Button = "" Then
                message = "탭(" & Tab & ")을 삭제하시겠습니까?"
            Else
                message = "버튼(" & Tab & " ☞ " & Button & ")을 삭제하시겠습니까?"
            End If
            message += vbCrLf & vbCrLf & "※ 저장된 하위 목록들은 모두 삭제됩니다."
        End If

        ' Nothing is deleted unless the user answers Yes.
        If Msg(message, MessageBoxButtons.YesNo, 2) = DialogResult.No Then Return
        Dim sqlList = New List(Of String)
        Dim sql As String
        Dim userId As String = MySqlHelper.EscapeString("" & CurrentUser.ID)
        Dim safeTab As String = MySqlHelper.EscapeString("" & Tab)
        Dim safeButton As String = MySqlHelper.EscapeString("" & Button)

        ' hotkey rows are only touched for a tab or button delete, never for a detail delete.
        If Sebu = False Then
            sql = " DELETE FROM hotkey "
            sql += " WHERE hot_id = '" & userId & "' "
            sql += " AND hot_tab = '" & safeTab & "' "
            ' An empty Button widens the delete to every button in the tab.
            If Not Button = "" Then
                sql += " AND hot_button = '" & safeButton & "' "
            End If
            sql += " AND hot_hanbang = '" & If(Hanbang, "1", "0") & "'; "
            sqlList.Add(sql)
        End If

        sql = " DELETE FROM hotkeylist "
        sql += " WHERE hotl_id = '" & userId & "' "
        sql += " AND hotl_tab = '" & safeTab & "' "
        ' Same widening for the item rows.
        If Not Button = "" Then
            sql += " AND hotl_button = '" & safeButton & "' "
        End If
        sql += " AND hotl_hanbang = '" & If(Hanbang, "1", "0") & "'; "
        sqlList.Add(sql)

        My_EXECUTE(myCon, Join(sqlList.ToArray, vbCrLf), WSREC.DBDir)
        Msg("삭제되었습니다.")
        ' The selection survives a detail delete so the button can be refilled and saved.
        If Sebu = False Then SelClear()
        SebuClear()
    End Sub

    ''' <summary>
    ''' Puts a code into row tRow of the first grid, or the next free row when tRow is -1; mc
    ''' supplies the acupuncture and point values.
    ''' </summary>
    Private Sub Insert_ys(ysCode As String, Optional tRow As Integer = -1, Optional mc As pelnodexControls.UserMcSearch.mcStruct = Nothing)
        ' A code found as an active bundle is written by mcCheck and not read as a normal code.
        If mcCheck(ysCode, tRow) Then Return

        Dim calc As Object = DllReflection("pelnodexCalculate.dll", "clsCalculate")
        Dim ysR As clsCalculateStructure.wysRecord
        ' Today's date in yyyyMMdd form is passed to the read routine.
        Dim ilja As String = Format(Now, "yyyyMMdd")
        If Hanbang Then
            ysR = CType(calc.ysReadFromCodeH(ysCode, ilja, "04", "", False), clsCalculateStructure.wysRecord)
        Else
            ysR = CType(calc.ysReadFromCode(ysCode, ilja, "04", "", False), clsCalculateStructure.wysRecord)
        End If

        With spr약수가.Sheets(0)
            ' A non-empty ReadResult is treated as a failed read; a given target row has its code
            ' cleared.
            If ysR.ReadResult <> "" Then
                If tRow > -1 Then .Cells(tRow, .Columns("코드").Index).Value = Nothing
                Return
            End If

            For nRow As Integer = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                Dim ck As String = Trim(.Cells(nRow, .Columns("코드").Index).Value)
                ' Duplicate check ignores case and skips the target row itself; declining clears
                ' the typed code, or just returns when appending.
                If (nRow <> tRow) AndAlso (UCase(ck) = UCase(ysR.Code)) Then
                    If Msg("`" & ysR.Code & "` 코드는 이미 등록되어있습니다. 그래도 추가하시겠습니까?", MessageBoxButtons.YesNo) = DialogResult.No Then
                        If tRow <= -1 Then Return
                        .Cells(tRow, .Columns("코드").Index).Value = Nothing
                        Return
                    End If
                End If
            Next

            ' -1 means append after the last row with data; the sheet grows by 10 rows when that
            ' row is past the end.
            If tRow = -1 Then tRow = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            If tRow >= .RowCount Then .RowCount += 10

            ' Remaps the read record's group: "0" becomes blank, "3" becomes "2", "4" becomes "3";
            ' any other value is kept.
            Select Case ysR.Gu
                Case "0" : ysR.Gu = ""
                Case "3" : ysR.Gu = "2"
                Case "4" : ysR.Gu = "3"
            End Select

            ' Code details come from the read record, acupuncture and point values from mc, and
            ' the fixed-total flag from the checkbox.
            Dim jy As New clsCalculateStructure.jyRecord With {
                .ysCode = ysR.Code,
                .Myung = ysR.korMyung,
                .Gu = ysR.Gu,
                .Wecode = ysR.Yewe,
                .Ilto = ysR.Ilto,
                .Haesu = ysR.Haesu,
                .Chongto = ysR.Chongto,
                .Yongbup = ysR.Yongbup,
                .Chim = mc.chim,
                .Hyul1 = mc.hyul1,
                .Hyul2 = mc.hyul2,
                .Hyul3 = mc.hyul3,
                .JunyongMyung = ysR.Jobang,
                .HotkeyChontoFix = If(chkChongtoFix.Checked, "1", "0")
            }
            SetSheetViewValues(tRow, jy)
        End With

    End Sub

    ''' <summary>
    ''' Sets mc_etc5 of an active bundle to Gubun; returns False for a blank code or on any
    ''' exception, True otherwise.
    ''' </summary>
    Private Function mcEtc5Save(mcCode As String, Gubun As String) As Boolean
        If Trim(mcCode) = "" Then Return False
        Dim TB As String = If(Hanbang, "hmc", "mc")
        Dim sql As String
        Dim tDay As String = Format(Now, "yyyyMMdd")
        Try
            ' A bundle counts as active when mc_jungji is empty or later than today, compared as
            ' yyyyMMdd text.
            sql = $" UPDATE {TB} SET mc_etc5 = @Gubun WHERE mc_code = @mcCode AND ( mc_jungji = '' OR mc_jungji > @Today ) "
            DpExecute(myCon, sql, New With {.Gubun = Gubun, .mcCode = mcCode, .Today = tDay}, WSREC.DBDir)

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when mcCode is an active bundle that was written into the grid; False
    ''' sends Insert_ys on to read it as a normal code.
    ''' </summary>
    Private Function mcCheck(mcCode As String, tRow As Integer) As Boolean
        If Trim(mcCode) = "" Then Return False
        Dim TB As String = If(Hanbang, "hmc", "mc")
        Dim TBkt As String = If(Hanbang, "hkt", "kt")

        Dim sql As String = " SELECT mc_hmcode, mc_myung FROM " & TB
        sql += " WHERE mc_code = '" & MySqlHelper.EscapeString(mcCode) & "' "
        sql += " AND ( mc_jungji = '' "
        sql += " OR mc_jungji > '" & Format(Now, "yyyyMMdd") & "' ) "
        ' Bundles with mc_hmcode "97" are not treated as bundles.
        sql += " AND mc_hmcode <> '97' "
        Dim dt = My_SELECT(myCon, sql, WSREC.DBDir)

        If dt.Rows.Count = 0 Then
            dt.Dispose()
            Return False
        End If

        Dim mcName As String = Trim(dt.Rows(0)("mc_myung") & "")
        ' Only the first two characters of mc_hmcode are kept for the lookup below.
        Dim hmcode As String = Strings.Left(Trim(dt.Rows(0)("mc_hmcode") & ""), 2)
        dt.Dispose()

        '기타(99)는 제외
        If Trim(hmcode) <> "99" Then
            sql = " SELECT kt_kita FROM " & TBkt
            ' The kt code is "19" followed by hmcode, so "05" looks up "1905"; when absent, the
            ' message is shown and False is returned, so the caller still tries a normal read.
            sql += " WHERE kt_code = '19" & hmcode & "' "
            dt = My_SELECT(myCon, sql, WSREC.DBDir)
            If dt.Rows.Count = 0 Then
                Msg(" 지원실 코드가 등록되지 않았습니다.!!")
                dt.Dispose()
                Return False
            End If

            dt.Dispose()
        End If

        With spr약수가.Sheets(0)
            ' Row placement and growth follow the same rule as Insert_ys.
            If tRow = -1 Then tRow = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            If tRow >= .RowCount Then .RowCount += 10
            .Cells(tRow, .Columns("코드").Index).Value = mcCode
            .Cells(tRow, .Columns("명칭").Index).Value = mcName
            ' "M" in G is how the save handler recognises bundle rows.
            .Cells(tRow, .Columns("G").Index).Value = "M"
            ' Shades the whole row, from column 0 to the last column, to mark it as a bundle.
            .Cells(tRow, 0, tRow, .ColumnCount - 1).BackColor = Color.FromArgb(255, 224, 192)
        End With

        Return True
    End Function
End Class
