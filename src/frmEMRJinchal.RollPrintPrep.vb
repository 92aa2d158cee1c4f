Option Strict Off
Option Explicit On

Imports pelnodexModCommon.modCommon
Imports FarPoint.Win.Spread

Partial Public Class frmEMRJinchal
    Inherits DevComponents.DotNetBar.OfficeForm


    ''' <summary>
    ''' Builds a sorted list of print entries for the current visit and hands it to one of three
    ''' print routines. Entries come from up to three sources, each switched on by a "Y" at a fixed
    ''' character of WSREC.RollprtSet. These are grid codes (flag 19), chart notes (flag 17) and
    ''' prescription rows (flags 1 to 15). Entries are stored from index 1 upward.
    ''' </summary>
    Public Sub RollPrintReady() '환자 이동 종이 출력

        '// 변수 설정
        Dim RS As New DataTable
        Dim SqlText As String
        Dim jyHcode As String = ""
        Dim Cnt As Integer
        Dim i As Integer
        Dim SortRoll() As RollJy

        '//권한 체크
        If Trim(UserRecord.aPrint) <> "1" Then
            ' A user whose aPrint is anything but "1" gets this message and nothing is collected
            ' or printed.
            pelnodexModCommon.modCommon.Msg(UserRecord.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' Character 21 picks the output path. A blank, a missing character or any value outside 1
        ' to 5 falls to Case Else and becomes "1".
        Dim sSetup As String = Mid(WSREC.RollprtSet, 21, 1)
        Select Case Trim(sSetup)    'A) 프린터 도트 프린터
            Case "1"
            Case "2"
            Case "3"
            Case "4"
            Case "5"
            Case Else
                sSetup = "1"
        End Select

        Cnt = 0
        ' Slot 0 stays a default element. Each source below grows the array by one and fills
        ' SortRoll(Cnt), so real entries occupy 1 to Cnt.
        ReDim Preserve SortRoll(0)

        '// 참조사항설정
        If Mid(WSREC.RollprtSet, 19, 1) = "Y" Then
            ' Each nonblank code in the first sheet of frmSkcodes.sprCBSk becomes an entry with
            ' hCode "00". Its text is the code padded to six characters, a space, then the name.
            ' For example, code "A1" with name "X" gives "A1     X".
            Dim sheet As SheetView = frmSkcodes.sprCBSk.Sheets(0)
            ' Finds a column by the Tag on its header rather than by position. It returns the
            ' first matching index, or -1 when no header carries that tag.
            Dim colOf = Function(title As String) As Integer
                            For c As Integer = 0 To sheet.ColumnCount - 1
                                If CStr(sheet.ColumnHeader.Columns(c).Tag) = title Then Return c
                            Next
                            Return -1
                        End Function
            ' Rows are read up to the last one holding data. A sheet with no data gives no rows
            ' here.
            For i = 0 To sheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                Dim hcode As String = Trim(sheet.Cells(i, colOf("코드")).Value)
                Dim myung As String = Trim(sheet.Cells(i, colOf("명칭")).Value)
                If hcode <> "" Then
                    Cnt += 1
                    ReDim Preserve SortRoll(Cnt)
                    SortRoll(Cnt).hCode = "00"
                    SortRoll(Cnt).Myung = LSet(hcode, 6) & " " & myung
                End If
            Next

        End If

        ' Chart notes come from a monthly table named JCTABLE plus the first six characters of
        ' Ymd. Only rows with jc_chgubun '3' that match every key of this visit are read, in
        ' jc_dup order. Each becomes an hCode "01" entry cut to 40 by HLeft.
        If Mid(WSREC.RollprtSet, 17, 1) = "Y" Then
            '// 환자차트
            Dim chartTable As String = JCTABLE & Mid(Me.JrRecord.Ymd, 1, 6)
            SqlText = ""
            SqlText = SqlText & vbLf & "SELECT jc_chamgo"
            SqlText = SqlText & vbLf & "FROM " & chartTable & " "
            SqlText = SqlText & vbLf & "WHERE jc_saup = '" & Me.JrRecord.Saup & "' "
            SqlText = SqlText & vbLf & "  AND jc_weibgu = '" & Me.JrRecord.Weibgu & "' "
            SqlText = SqlText & vbLf & "  AND jc_jinchal = '" & Me.JrRecord.Jinchal & "' "
            SqlText = SqlText & vbLf & "  AND jc_chart = '" & Me.JrRecord.Chart & "' "
            SqlText = SqlText & vbLf & "  AND jc_yuhyung= '" & Me.JrRecord.Yuhyung & "' "
            SqlText = SqlText & vbLf & "  AND jc_ymd=  '" & Me.JrRecord.Ymd & "' "
            SqlText = SqlText & vbLf & "  AND jc_chgubun = '3' "
            SqlText = SqlText & vbLf & "ORDER BY jc_dup ASC  "
            ' The database name is DbName followed by the visit's Saup.
            RS = My_SELECT(myCon, SqlText, DbName & JrRecord.Saup)

            If RS.Rows.Count > 0 Then
                For i = 0 To RS.Rows.Count - 1
                    Cnt += 1
                    ReDim Preserve SortRoll(Cnt)
                    SortRoll(Cnt).hCode = "01"
                    SortRoll(Cnt).Myung = HLeft(Trim(RS.Rows(i)("jc_chamgo") & ""), 40, False)
                Next
            End If
            RS = Nothing
        End If

        ' Prescription rows come from the matching monthly JYTABLE table and exclude rows whose
        ' jy_dc is '1'. They are ordered by hcode, then mcode, then dup.
        SqlText = ""
        SqlText = SqlText & vbLf & "SELECT jy_hcode, jy_mcode, jy_yscode, jy_myung, jy_wecode, jy_ilto , jy_chongto, jy_haesu, jy_yongbup  "
        SqlText = SqlText & vbLf & "FROM " & JYTABLE & Mid(JrRecord.Ymd, 1, 6) & " "
        SqlText = SqlText & vbLf & "WHERE jy_saup = '" & JrRecord.Saup & "'  "
        SqlText = SqlText & vbLf & " AND jy_weibgu = '" & JrRecord.Weibgu & "' "
        SqlText = SqlText & vbLf & " AND jy_jinchal = '" & JrRecord.Jinchal & "' "
        SqlText = SqlText & vbLf & " AND jy_chart = '" & JrRecord.Chart & "'  "
        SqlText = SqlText & vbLf & " AND jy_yuhyung= '" & JrRecord.Yuhyung & "'  "
        SqlText = SqlText & vbLf & " AND jy_ymd = '" & JrRecord.Ymd & "' "
        SqlText = SqlText & vbLf & " AND jy_dc <> '1' "
        SqlText = SqlText & vbLf & "ORDER BY jy_hcode ASC, jy_mcode ASC, jy_dup ASC "
        RS = My_SELECT(myCon, SqlText, DbName & JrRecord.Saup)
        If RS.Rows.Count > 0 Then      '본문 HerbData 출력및 종이 쓰기
            For i = 0 To RS.Rows.Count - 1  '//출력
                jyHcode = Trim(RS.Rows(i)("jy_hcode") & "")

                ' Seven codes keep their own hCode, each gated by its own odd flag position: 03→1,
                ' 04→3, 06→5, 08→7, 09→9, 10→11, 13→13. For example, an "08" row is kept only when
                ' character 7 is "Y".
                If (Trim(jyHcode) = "03" And Mid(WSREC.RollprtSet, 1, 1) = "Y") Or (Trim(jyHcode) = "04" And Mid(WSREC.RollprtSet, 3, 1) = "Y") Or (Trim(jyHcode) = "06" And Mid(WSREC.RollprtSet, 5, 1) = "Y") Or (Trim(jyHcode) = "08" And Mid(WSREC.RollprtSet, 7, 1) = "Y") Or (Trim(jyHcode) = "09" And Mid(WSREC.RollprtSet, 9, 1) = "Y") Or (Trim(jyHcode) = "10" And Mid(WSREC.RollprtSet, 11, 1) = "Y") Or (Trim(jyHcode) = "13" And Mid(WSREC.RollprtSet, 13, 1) = "Y") Then
                    Cnt += 1
                    ReDim Preserve SortRoll(Cnt)
                    SortRoll(Cnt).hCode = Trim(RS.Rows(i)("jy_hcode") & "")
                    SortRoll(Cnt).Myung = HLeft(Trim(RS.Rows(i)("jy_myung") & ""), 30, False)
                    SortRoll(Cnt).Yewe = Trim(RS.Rows(i)("jy_wecode") & "")
                    SortRoll(Cnt).Ilto = CStr(RS.Rows(i)("jy_ilto"))
                    ' A haesu of zero prints as blank; any other value prints as its text.
                    If RS.Rows(i)("jy_haesu") = 0 Then
                        SortRoll(Cnt).Haesu = ""   '//직해6/18/03
                    Else
                        SortRoll(Cnt).Haesu = CStr(RS.Rows(i)("jy_haesu"))
                    End If
                    SortRoll(Cnt).Chongto = CStr(RS.Rows(i)("jy_chongto"))
                    SortRoll(Cnt).Yongbup = GetStr(Trim(RS.Rows(i)("jy_yongbup") & ""), 0)

                ElseIf Mid(WSREC.RollprtSet, 15, 1) = "Y" And (Trim(jyHcode) = "01" Or Trim(jyHcode) = "02" Or Trim(jyHcode) = "05" Or Trim(jyHcode) = "07" Or Trim(jyHcode) = "11" Or Trim(jyHcode) = "12" Or Trim(jyHcode) = "14" Or Trim(jyHcode) = "15") Then
                    Cnt += 1
                    ReDim Preserve SortRoll(Cnt)
                    SortRoll(Cnt).hCode = "15"
                    SortRoll(Cnt).Myung = HLeft(Trim(RS.Rows(i)("jy_myung") & ""), 30, False)
                    SortRoll(Cnt).Yewe = Trim(RS.Rows(i)("jy_wecode") & "")
                    SortRoll(Cnt).Ilto = CStr(RS.Rows(i)("jy_ilto"))
                    If RS.Rows(i)("jy_haesu") = 0 Then
                        SortRoll(Cnt).Haesu = ""
                    Else
                        SortRoll(Cnt).Haesu = CStr(RS.Rows(i)("jy_haesu"))
                    End If
                    SortRoll(Cnt).Chongto = CStr(RS.Rows(i)("jy_chongto"))
                    SortRoll(Cnt).Yongbup = GetStr(Trim(RS.Rows(i)("jy_yongbup") & ""), 0)
                End If

            Next i
        End If
        RS = Nothing
        ' Cnt is reset to the last used index, so it equals the number of entries added from all
        ' sources.
        Cnt = UBound(SortRoll)

        '// 정렬 실행 후 출력
        If Cnt > 0 Then
            ' Exchange sort, ascending by hCode as strings. Two-digit codes therefore order as
            ' numbers, with "09" before "10". Equal codes are never swapped with each other, but
            ' their relative order can still change. For example, B1, B2, A becomes A, B2, B1.
            For i = 0 To Cnt - 1
                Dim k As Integer = i + 1
                For j As Integer = k To Cnt
                    If SortRoll(i).hCode > SortRoll(j).hCode Then
                        Dim temp As RollJy = SortRoll(i)
                        SortRoll(i) = SortRoll(j)
                        SortRoll(j) = temp
                    End If
                Next
            Next
        End If

        ' Setup "2" or "3" goes to RollPrintObject, and "5" goes to RollPrintBixolon. Both return
        ' at once, so only "1" and "4" reach RollPrintDirect, which receives the setup value.
        Select Case sSetup
            Case "2", "3"   'Object
                RollPrintObject(SortRoll)
                Exit Sub

            Case "5"
                '//Bixolon(SRP-332 II)
                RollPrintBixolon(SortRoll)
                Exit Sub
        End Select

        Call RollPrintDirect(SortRoll, sSetup)
    End Sub

    ''' <summary>
    ''' Splits six setup strings, Setup44 to Setup48 into slots 0 to 4 and Setup49 into slot 8,
    ''' using one shared layout. Character 1 is upper-cased into yesno, character 3 goes to PrintYn,
    ''' character 5 to LineCount, and the trimmed text from character 7 to PrClassName. Slots 5 to 7
    ''' stay Nothing.
    ''' </summary>
    Public Sub InPrint(ByVal Ymd As String, ByVal saveGubun As Integer, ByVal daegiYn As Boolean)
        '//변수설정
        Dim yesno(8) As String
        Dim PrintYn(8) As String
        Dim LineCount(8) As String
        Dim PrClassName(8) As String

        yesno(0) = UCase(Mid(WSREC.Setup44, 1, 1))
        yesno(1) = UCase(Mid(WSREC.Setup45, 1, 1))
        yesno(2) = UCase(Mid(WSREC.Setup46, 1, 1))
        yesno(3) = UCase(Mid(WSREC.Setup47, 1, 1))
        yesno(4) = UCase(Mid(WSREC.Setup48, 1, 1))

        yesno(8) = UCase(Mid(WSREC.Setup49, 1, 1))

        PrintYn(0) = Mid(WSREC.Setup44, 3, 1)
        PrintYn(1) = Mid(WSREC.Setup45, 3, 1)
        PrintYn(2) = Mid(WSREC.Setup46, 3, 1)
        PrintYn(3) = Mid(WSREC.Setup47, 3, 1)
        PrintYn(4) = Mid(WSREC.Setup48, 3, 1)

        PrintYn(8) = Mid(WSREC.Setup49, 3, 1)

        LineCount(0) = Mid(WSREC.Setup44, 5, 1)
        LineCount(1) = Mid(WSREC.Setup45, 5, 1)
        LineCount(2) = Mid(WSREC.Setup46, 5, 1)
        LineCount(3) = Mid(WSREC.Setup47, 5, 1)
        LineCount(4) = Mid(WSREC.Setup48, 5, 1)

        LineCount(8) = Mid(WSREC.Setup49, 5, 1)

        PrClassName(0) = Trim(Mid(WSREC.Setup44, 7))
        PrClassName(1) = Trim(Mid(WSREC.Setup45, 7))
        PrClassName(2) = Trim(Mid(WSREC.Setup46, 7))
        PrClassName(3) = Trim(Mid(WSREC.Setup47, 7))
        PrClassName(4) = Trim(Mid(WSREC.Setup48, 7))

        PrClassName(8) = Trim(Mid(WSREC.Setup49, 7))
    End Sub

    ''' <summary>
    ''' Records a roll entry for this visit in inroll. A first record uses a fresh ilyun and dup 0.
    ''' A repeat keeps the existing ilyun and takes the next dup.
    ''' </summary>
    Public Sub RollPrintBixolon(ByVal Roll() As RollJy)
        Dim rs As New DataTable

        Dim SqlText As String
        Dim su As Integer
        Dim dup As Integer
        SqlText = ""
        SqlText = SqlText & vbLf & "SELECT ir_ilyun, ir_dup "
        SqlText = SqlText & vbLf & "FROM inroll "
        SqlText = SqlText & vbLf & "WHERE ir_ymd = '" & JrRecord.Ymd & "' "
        SqlText = SqlText & vbLf & "  AND ir_saup = '" & JrRecord.Saup & "' "
        SqlText = SqlText & vbLf & "  AND ir_weibgu = '" & JrRecord.Weibgu & "' "
        SqlText = SqlText & vbLf & "  AND ir_chart = '" & JrRecord.Chart & "' "
        SqlText = SqlText & vbLf & "  AND ir_yuhyung = '" & JrRecord.Yuhyung & "' "
        ' The jinchal key is added only when the Saup's kSetup10 is "M" or kSetup28 is "Y".
        ' Otherwise rows for any jinchal of the visit count as matches.
        If UCase(Trim(WKSREC(JrRecord.Saup).kSetup10)) = "M" Or UCase(Trim(WKSREC(JrRecord.Saup).kSetup28)) = "Y" Then
            SqlText = SqlText & vbLf & "  AND ir_jinchal = '" & JrRecord.Jinchal & "' "
        End If
        ' Descending order puts the highest dup in row 0. For example, existing dups 0 and 1 with
        ' ilyun 7 lead to a new row with ilyun 7 and dup 2.
        SqlText = SqlText & vbLf & "ORDER BY ir_dup DESC "
        rs = My_SELECT(myCon, SqlText, WSREC.DBDir)
        If rs.Rows.Count = 0 Then
            ' With no earlier row for this visit, the number comes from MaxInRollIlyun for the day
            ' and dup starts at 0.
            su = MaxInRollIlyun(JrRecord.Ymd)
            dup = 0
        Else
            su = rs.Rows(0)("ir_ilyun")
            dup = rs.Rows(0)("ir_dup") + 1
        End If
        rs = Nothing

        SqlText = ""
        ' REPLACE INTO writes the row, replacing any existing row that has the same unique key.
        SqlText = SqlText & vbLf & "REPLACE INTO inroll "
        SqlText = SqlText & vbLf & "  ( ir_ymd, ir_ilyun, ir_dup, ir_saup, ir_weibgu, ir_chart, ir_yuhyung, ir_jinchal ) "
        SqlText = SqlText & vbLf & " VALUES ( "
        SqlText = SqlText & vbLf & " '" & JrRecord.Ymd & "', " & su & ", " & dup & ", '" & JrRecord.Saup & "', '" & JrRecord.Weibgu & "', '" & JrRecord.Chart & "', '" & JrRecord.Yuhyung & "', '" & JrRecord.Jinchal & "' ) "
        My_EXECUTE(myCon, SqlText, WSREC.DBDir)

    End Sub

End Class
