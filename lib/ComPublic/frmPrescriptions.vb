' Stands in for the in-house ComPublic.frmPrescriptions, the order sub-form the consultation screens host: its grid
' sprCb holds the visit's order lines (sheet 진료내역, and PRN / 인슐린처방 for inpatients), loaded from and saved to the
' month's visit tables (jr/jy/js/jc<yyyyMM> in the screen's visit database & site); codes come from ys/hys (else the
' fee codes mc/hmc). The saves leave their changes in jinryohis.
Imports MySql.Data.MySqlClient
Imports FarPoint.Win.Spread
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports ComPublic.Prescription.Models

Namespace ComPublic
    ' What the sub-forms read of the screen that hosts them (their Public_Main): its fields, public or not.
    Friend Module SubFormHost
        ''' <summary>
        ''' When the lookup gives Nothing, If returns def instead. For example, a host with no
        ''' DbName field yields "" from Db's call.
        ''' </summary>
        Function HostValue(host As Object, name As String, def As Object) As Object
            Return If(pelnodexModCommon.modCommon.HostValue(host, name), def)
        End Function

        ' The visit the screen is on.
        Function HostJr(host As Object) As jrRecord
            Dim o = pelnodexModCommon.modCommon.HostValue(host, HostJrNames)
            ' When the host has no such field, a fresh record is given back after Initialize, so
            ' callers always get a visit object.
            If o IsNot Nothing Then Return CType(o, jrRecord)
            Dim jr As New jrRecord
            jr.Initialize()
            Return jr
        End Function

        Function HostHanbang(host As Object) As Boolean
            ' A host without HANBANG counts as False, which sends Db and CodeRow to the
            ' non-hanbang database and tables.
            Return CBool(HostValue(host, "HANBANG", False))
        End Function

        ' The order sub-form among the screen's controls.
        Function FindPrescription(host As Object) As frmPrescriptions
            ' This is a depth-first walk of the control tree, returning the first frmPrescriptions
            ' found. A host that is not a Control gives Nothing.
            Dim c = TryCast(host, Control)
            If c Is Nothing Then Return Nothing
            If TypeOf c Is frmPrescriptions Then Return c
            For Each ch As Control In c.Controls
                Dim f = FindPrescription(ch)
                If f IsNot Nothing Then Return f
            Next
            Return Nothing
        End Function
    End Module

    Public Class frmPrescriptions
        Inherits UserControl

        ''' <summary>
        ''' This is late-bound (Object). HostBill calls Read_JinryoGaesan on it and JrSave calls
        ''' JrRecordSetting, so any host must have those members.
        ''' </summary>
        Public Public_Main As Object
        Public frmConsultation As frmConsultation
        Public frmSkCodes As frmSkCodes
        Public UseBlink As Boolean
        Public NotSelf As Boolean
        Public WithEvents sprCb As New FpSpread With {.Dock = DockStyle.Fill}

        ''' <summary>
        ''' NewSheet gives every sheet these columns in this order. All cell access goes through C
        ''' with these names, so renaming one here must be matched at every use.
        ''' </summary>
        Private Shared ReadOnly ColNames() As String = {"예", "번호", "항", "코드", "명칭", "외용", "일투", "횟수", "총투", "용법", "참고", "부서", "전송", "구분", "단가", "금액"}
        Private Shared ReadOnly ExtraSheets() As String = {"PRN", "인슐린처방"}
        ' The lines as loaded or last recorded (code → line), for AllHistorySave.
        Private Loaded As New Dictionary(Of String, String)
        ''' <summary>
        ''' This is the visit that AllHistorySave records against. mSearch, JrSave and IlDelete set
        ''' it.
        ''' </summary>
        Private SavedJr As jrRecord

        Sub New()
            ' Only the main sheet is made here, so it is the first sheet. SheetDisplay adds the
            ' inpatient sheets after it.
            sprCb.Sheets.Add(NewSheet("진료내역"))
            Controls.Add(sprCb)
        End Sub

        Private Function NewSheet(name As String) As SheetView
            Dim s As New SheetView With {.SheetName = name}
            s.ColumnCount = ColNames.Length
            s.RowCount = 0
            For i = 0 To ColNames.Length - 1
                s.Columns(i).Label = ColNames(i) : s.Columns(i).Tag = ColNames(i)
            Next
            s.Columns("명칭").Width = 220 : s.Columns("참고").Width = 120
            s.Columns("예").Width = 24 : s.Columns("번호").Width = 36 : s.Columns("항").Width = 30
            Return s
        End Function

        Private Function Hanbang() As Boolean
            Return HostHanbang(Public_Main)
        End Function

        ' The screen's visit database of the site and its table of the month (JYTABLE … names, c* on reception entries).
        Private Function Db(saup As String) As String
            Dim d As String = HostValue(Public_Main, "DbName", "") & ""
            ' Without the host's DbName, hanbang screens use MisDir and the others use JinryoDir.
            ' The trimmed site code is appended, so site " 01" gives the base name followed by
            ' "01".
            If d = "" Then d = If(Hanbang(), WSREC.MisDir, WSREC.JinryoDir)
            Return d & Trim(saup)
        End Function

        Private Function Table(kind As String, saup As String, ymd As String) As String
            Dim t As String = HostValue(Public_Main, kind & "TABLE", "") & ""
            ' Without a host override such as JYTABLE, kind "JY" gives "jy". The first six
            ' characters of ymd (year and month) are then appended.
            If t = "" Then t = LCase(kind)
            t &= Strings.Left(ymd, 6)
            ' databaseCreate and TableExist are called on every lookup, before the name reaches
            ' any statement.
            databaseCreate(Db(saup))
            TableExist(myCon, "", Db(saup), t, True)
            Return t
        End Function

        Private Shared Function Keys(jr As jrRecord, weibgu As String, ymd As String) As MySqlParameter()
            ' Appending "" makes a Nothing field an empty string. weibgu is taken apart from jr so
            ' JrSave can target the outpatient rows ("2") of an inpatient save.
            Return {New MySqlParameter("@saup", jr.Saup & ""), New MySqlParameter("@weibgu", weibgu & ""), New MySqlParameter("@chart", jr.Chart & ""),
                    New MySqlParameter("@yuhyung", jr.Yuhyung & ""), New MySqlParameter("@jinchal", jr.Jinchal & ""), New MySqlParameter("@ymd", ymd & "")}
        End Function

        Private Shared Function Where(p As String) As String
            ' Parameter names match Keys, so the two are always used together. Rows with _dc '1'
            ' (cancelled by IlDelete) are excluded.
            Return $" WHERE {p}_saup = @saup AND {p}_weibgu = @weibgu AND {p}_chart = @chart AND {p}_yuhyung = @yuhyung AND {p}_jinchal = @jinchal AND {p}_ymd = @ymd AND {p}_dc <> '1'"
        End Function

        Private Shared Function C(s As SheetView, name As String) As Integer
            Return s.Columns(name).Index
        End Function

        Private Shared Function LineCount(s As SheetView) As Integer
            Dim n = 0
            For r = 0 To s.RowCount - 1
                ' n ends one past the last row holding a code, not at the count of filled rows.
                ' Codes at rows 0 and 3 with rows 1 and 2 empty give 4; an empty sheet gives 0.
                If Trim(s.Cells(r, C(s, "코드")).Value & "") <> "" Then n = r + 1
            Next
            Return n
        End Function

        Private Function MainSheet() As SheetView
            Return sprCb.Sheets("진료내역")
        End Function

        ' The sheets for the screen's patient kind: PRN and 인슐린처방 for inpatients only.
        Public Sub SheetDisplay()
            Dim inpatient = Trim(HostValue(Public_Main, "Weibgu", "") & "") = "1"
            For Each nm In ExtraSheets
                Dim s = sprCb.Sheets(nm)
                ' A missing sheet is added for an inpatient screen. For other screens the sheet is
                ' removed, moving the grid off it first if it is active.
                If inpatient AndAlso s Is Nothing Then sprCb.Sheets.Add(NewSheet(nm))
                If Not inpatient AndAlso s IsNot Nothing Then
                    If sprCb.ActiveSheet Is s Then sprCb.ActiveSheet = MainSheet()
                    sprCb.Sheets.Remove(s)
                End If
            Next
        End Sub

        Public Sub mCancel()
            For Each s As SheetView In sprCb.Sheets
                ' Rows of every sheet are dropped. Loaded is emptied too, so the next
                ' AllHistorySave counts every line then in the grid as entered.
                s.RowCount = 0
            Next
            Loaded.Clear()
            sprCb.ActiveSheet = MainSheet()
        End Sub

        ' Loads the visit's saved lines; a visit with none keeps what is in the grid when the previous visit's orders were
        ' just added (prevJinryoTextUse), else starts empty.
        Public Sub mSearch(ByRef jr As jrRecord, kb As kibonRecord, ymd As String, ibymd As String, dummy As String, prevJinryoTextUse As Boolean)
            ' SavedJr is set even when the early return below keeps the grid.
            SavedJr = jr
            ' The lines come back in jy_dup order, i.e. the order JrSave wrote them. jr.Weibgu
            ' picks the inpatient or outpatient rows.
            Dim dt = My_SELECT(myCon, "SELECT * FROM " & Table("JY", jr.Saup, ymd) & Where("jy") & " ORDER BY jy_dup", Db(jr.Saup), Keys(jr, jr.Weibgu, ymd))
            ' With no saved lines and prevJinryoTextUse, the grid and Loaded are left exactly as
            ' they were.
            If dt.Rows.Count = 0 AndAlso prevJinryoTextUse Then Return
            mCancel()
            For Each r As DataRow In dt.Rows
                ' A line whose jy_sheet names a sheet not in the grid (PRN on an outpatient
                ' screen) goes to the main sheet.
                Dim s = If(sprCb.Sheets(r("jy_sheet") & ""), MainSheet())
                Dim i = LineCount(s)
                ' Each line is appended after the sheet's last line, and the sheet grows by one
                ' row when needed.
                If s.RowCount <= i Then s.RowCount = i + 1
                SetLine(s, i, r("jy_yscode") & "", r("jy_myung") & "", r("jy_hcode") & "", r("jy_wecode") & "", r("jy_ilto"), r("jy_haesu"), r("jy_chongto"),
                        r("jy_yongbup") & "", r("jy_chamgo") & "", r("jy_danga"))
                ' jy_dup is written after SetLine, replacing the 0 that SetLine puts in an empty
                ' 번호 cell.
                s.Cells(i, C(s, "번호")).Value = CInt(r("jy_dup"))
                s.Cells(i, C(s, "부서")).Value = r("jy_dpcode") & ""
                s.Cells(i, C(s, "전송")).Value = r("jy_send") & ""
                s.Cells(i, C(s, "구분")).Value = r("jy_gubun") & ""
            Next
            ' This snapshot is what AllHistorySave compares against.
            Loaded = CurrentLines()
        End Sub

        Private Sub SetLine(s As SheetView, r As Integer, code As String, myung As String, hcode As String, wecode As String, ilto As Object, haesu As Object,
                            chongto As Object, yongbup As String, chamgo As String, danga As Object)
            s.Cells(r, C(s, "코드")).Value = code : s.Cells(r, C(s, "명칭")).Value = myung : s.Cells(r, C(s, "항")).Value = hcode
            s.Cells(r, C(s, "외용")).Value = wecode : s.Cells(r, C(s, "일투")).Value = myVal(ilto) : s.Cells(r, C(s, "횟수")).Value = myVal(haesu)
            s.Cells(r, C(s, "총투")).Value = myVal(chongto) : s.Cells(r, C(s, "용법")).Value = yongbup : s.Cells(r, C(s, "참고")).Value = chamgo
            s.Cells(r, C(s, "단가")).Value = myVal(danga)
            ' 번호 is only set to 0 when empty, so a row that already has a number keeps it.
            If s.Cells(r, C(s, "번호")).Value Is Nothing Then s.Cells(r, C(s, "번호")).Value = 0
            RowAmount(s, r)
        End Sub

        Private Shared Sub RowAmount(s As SheetView, r As Integer)
            Dim haesu = myVal(s.Cells(r, C(s, "횟수")).Value)
            ' 금액 is 단가 × 일투 × 횟수 × 총투, with 횟수 0 counted as 1. With 단가 100, 일투 2, 횟수 0 and 총투 3
            ' the result is 600.
            s.Cells(r, C(s, "금액")).Value = myVal(s.Cells(r, C(s, "단가")).Value) * myVal(s.Cells(r, C(s, "일투")).Value) * If(haesu = 0, 1, haesu) * myVal(s.Cells(r, C(s, "총투")).Value)
        End Sub

        ' The code's row of ys/hys, else of mc/hmc (the fee codes, one of each).
        Private Function CodeRow(code As String) As DataRow
            ' hb chooses hys over ys, and hmc over mc.
            Dim hb = Hanbang(), p = New MySqlParameter("@c", Trim(code & ""))
            Dim dt = My_SELECT(myCon, "SELECT ys_code AS code, ys_kormyung AS myung, ys_gu AS hcode, ys_yewe AS wecode, ys_ilto AS ilto, ys_haesu AS haesu, ys_chongto AS chongto, ys_yongbup AS yongbup, ys_danga AS danga FROM " &
                               If(hb, "hys", "ys") & " WHERE ys_code = @c", WSREC.DBDir, p)
            ' Codes missing from the order-code table come from the fee-code table. There, 항 is
            ' the first two characters of mc_hmcode, each quantity is 1, and 외용 and 용법 are blank.
            If dt.Rows.Count = 0 Then dt = My_SELECT(myCon, "SELECT mc_code AS code, mc_myung AS myung, LEFT(mc_hmcode, 2) AS hcode, '' AS wecode, 1 AS ilto, 1 AS haesu, 1 AS chongto, '' AS yongbup, mc_danga AS danga FROM " &
                                                   If(hb, "hmc", "mc") & " WHERE mc_code = @c", WSREC.DBDir, New MySqlParameter("@c", Trim(code & "")))
            ' Nothing means neither table has the code. Every caller then shows the
            ' unregistered-code message.
            Return If(dt.Rows.Count > 0, dt.Rows(0), Nothing)
        End Function

        ' Puts a line at row (or, with -1, after the last line) of the active sheet; the line is looked up by its code.
        Public Sub SprInput(dto As SprInputDto)
            Dim dr = CodeRow(dto.ysCode)
            ' For an unknown code the grid is left alone and the bill is not recalculated.
            If dr Is Nothing Then Msg("등록되지 않은 코드입니다. [" & dto.ysCode & "]", MessageBoxButtons.OK, 2) : Return
            ' Lines go to the active sheet, so a line can be put on PRN or 인슐린처방.
            Dim s = If(sprCb.ActiveSheet, MainSheet())
            Dim r = NewRow(s, dto.row)
            ' 참고 starts empty for a line entered by code.
            SetLine(s, r, dr("code") & "", dr("myung") & "", dr("hcode") & "", dr("wecode") & "", dr("ilto"), dr("haesu"), dr("chongto"), dr("yongbup") & "", "", dr("danga"))
            HostBill()
        End Sub

        ' An empty row at row (moving the lines below it down), or after the last line.
        Private Shared Function NewRow(s As SheetView, row As Integer) As Integer
            Dim n = LineCount(s)
            ' The sheet is first grown so row n exists for an append or for the shift below.
            If s.RowCount < n + 1 Then s.RowCount = n + 1
            ' A negative row, or one at or past the last line, appends at n.
            If row < 0 OrElse row >= n Then Return n
            ' Lines move down from the bottom up so none is overwritten. With n 3 and row 1: row 3
            ' takes row 2, row 2 takes row 1, then row 1 is blanked.
            For r = n To row + 1 Step -1
                For cc = 0 To s.ColumnCount - 1 : s.Cells(r, cc).Value = s.Cells(r - 1, cc).Value : Next
            Next
            For cc = 0 To s.ColumnCount - 1 : s.Cells(row, cc).Value = Nothing : Next
            Return row
        End Function

        ' A line given in full (a hotkey's order): its name and class from the code.
        Public Sub OrderInsert_Ys(code As String, wecode As String, gu As String, ilto As Object, haesu As Object, chongto As Object, yongbup As String, chamgo As String,
                                  gubun As String, chim As Boolean, hyul1 As String, hyul2 As String, hyul3 As String, etc1 As String, etc2 As String, etc3 As String, etc4 As String)
            Dim dr = CodeRow(code)
            If dr Is Nothing Then Msg("등록되지 않은 코드입니다. [" & code & "]", MessageBoxButtons.OK, 2) : Return
            Dim s = MainSheet()
            Dim r = NewRow(s, -1)
            ' A non-blank gu replaces the 항 from the code lookup.
            SetLine(s, r, dr("code") & "", dr("myung") & "", If(Trim(gu & "") = "", dr("hcode") & "", gu), wecode, ilto, haesu, chongto, yongbup, chamgo, dr("danga"))
            ' 구분 is only set on lines put in this way or loaded by mSearch.
            s.Cells(r, C(s, "구분")).Value = gubun
            HostBill()
        End Sub

        Public Function IRYsDupChk(ysCode As String, hmCode As String) As Boolean
            Dim s = MainSheet()
            For r = 0 To LineCount(s) - 1
                ' Only the main sheet is checked, and codes are compared without case. A blank
                ' hmCode matches any 항; otherwise only its first two characters are compared, so
                ' "0301" is checked against "03".
                If UCase(Trim(s.Cells(r, C(s, "코드")).Value & "")) = UCase(Trim(ysCode)) AndAlso
                   (Trim(hmCode & "") = "" OrElse Trim(s.Cells(r, C(s, "항")).Value & "") = Strings.Left(Trim(hmCode), 2)) Then Return True
            Next
            Return False
        End Function

        ' Focus on the grid (the given sheet), at the row after the last line when newRow, else on the current row.
        Public Sub LastFocus(sheet As SheetView, newRow As Boolean)
            If sheet IsNot Nothing Then sprCb.ActiveSheet = sheet
            Dim s = If(sprCb.ActiveSheet, MainSheet())
            ' The current row is at least 0 even when the sheet has no active row. The sheet grows
            ' so the target row exists.
            Dim r = If(newRow, LineCount(s), Math.Max(0, s.ActiveRowIndex))
            If s.RowCount <= r Then s.RowCount = r + 1
            sprCb.Focus()
            s.SetActiveCell(r, C(s, "코드"))
        End Sub

        ' Recalculates the amounts (every line, or the current one), puts the total in the visit and has the screen
        ' recalculate its bill; rxFlag tells whether the visit has medicine lines (항 03).
        Public Sub LeaveRow(ByRef jr As jrRecord, allRows As Boolean, ByRef rxFlag As Boolean)
            Dim total As Double
            ' rxFlag starts False and turns True when any line on any sheet has 항 03.
            rxFlag = False
            For Each s As SheetView In sprCb.Sheets
                For r = 0 To LineCount(s) - 1
                    ' Unless allRows is set, only the active sheet's current row is recomputed.
                    ' Every other row adds its stored 금액 as it stands.
                    If allRows OrElse (s Is sprCb.ActiveSheet AndAlso r = s.ActiveRowIndex) Then RowAmount(s, r)
                    total += myVal(s.Cells(r, C(s, "금액")).Value)
                    If Trim(s.Cells(r, C(s, "항")).Value & "") = "03" Then rxFlag = True
                Next
            Next
            ' The total covers every sheet, not only 진료내역.
            jr.Chong = total
            HostBill()
        End Sub

        ' The screen works its bill out again (a line put in or changed), so the payment pane and the visit's total follow the grid.
        Private Sub HostBill()
            ' Without a host nothing is recalculated. With one, the late-bound call fails if the
            ' host lacks Read_JinryoGaesan.
            If Public_Main IsNot Nothing Then Public_Main.Read_JinryoGaesan()
        End Sub

        Public Function MaxGyobuQuery(ymd As String) As Integer
            Dim jr = HostJr(Public_Main)
            ' This picks the database the way Db does but without the site suffix. The site goes
            ' to MaxGyobuQuery as its own argument.
            Dim d As String = HostValue(Public_Main, "DbName", "") & ""
            If d = "" Then d = If(Hanbang(), WSREC.MisDir, WSREC.JinryoDir)
            Dim t As String = HostValue(Public_Main, "KBTABLE", "") & ""
            ' The table is the host's KBTABLE, else "kb", plus the first six characters of ymd.
            Return modDataSeek.MaxGyobuQuery(d, If(t = "", "kb", t) & Strings.Left(ymd, 6), jr.Saup, ymd)
        End Function

        ' The grid's lines as jy records (index 0 unused, as the screens keep them).
        Public Function GridRecords() As jyRecord()
            ' The blank first element puts records at index 1 and up, which the 1 To UBound loops
            ' in JrSave and CurrentLines rely on.
            Dim list As New List(Of jyRecord) From {New jyRecord}
            For Each s As SheetView In sprCb.Sheets
                For r = 0 To LineCount(s) - 1
                    Dim y As New jyRecord : y.Initialize()
                    y.ysCode = s.Cells(r, C(s, "코드")).Value & "" : y.Myung = s.Cells(r, C(s, "명칭")).Value & "" : y.hCode = s.Cells(r, C(s, "항")).Value & ""
                    y.Wecode = s.Cells(r, C(s, "외용")).Value & "" : y.Ilto = myVal(s.Cells(r, C(s, "일투")).Value) : y.Haesu = myVal(s.Cells(r, C(s, "횟수")).Value)
                    y.Chongto = myVal(s.Cells(r, C(s, "총투")).Value) : y.Yongbup = s.Cells(r, C(s, "용법")).Value & "" : y.Chamgo = s.Cells(r, C(s, "참고")).Value & ""
                    y.dpCode = s.Cells(r, C(s, "부서")).Value & "" : y.Send = s.Cells(r, C(s, "전송")).Value & "" : y.JGubun = s.Cells(r, C(s, "구분")).Value & ""
                    ' Etc1 carries the sheet name. JrSave stores it as jy_sheet, and CurrentLines
                    ' uses it in its key.
                    y.Danga = myVal(s.Cells(r, C(s, "단가")).Value) : y.Kumak = myVal(s.Cells(r, C(s, "금액")).Value) : y.Etc1 = s.SheetName
                    list.Add(y)
                Next
            Next
            Return list.ToArray()
        End Function

        ' Saves the visit: the screen sets its header into jr (JrRecordSetting), then jr, the order lines (the grid's, or
        ' jyR), the diagnoses (jsR, else dto.Js) and the reference notes (frmConsultation's grid) go to the month's tables.
        Public Function JrSave(jyR As jyRecord(), jsR As jsRecord(), jcR As jcRecord(), ByRef jr As jrRecord, dto As JrSaveDto) As Boolean
            Dim gigan As Integer
            ' When the host's JrRecordSetting refuses, nothing is written. Without a host the call
            ' is skipped.
            If Public_Main IsNot Nothing AndAlso Not Public_Main.JrRecordSetting(jr, dto.Ymd, dto.Jinchal, gigan, dto.SaveGubun, dto.DaegiYn) Then Return False
            If dto.WereToIbwon Then jr.Weibgu = "1"
            If Trim(jr.Ymd) = "" Then jr.Ymd = dto.Ymd
            If Trim(jr.Jinchal) = "" Then jr.Jinchal = dto.Jinchal
            ' A visit with no chart is not saved, and False is returned.
            If Trim(jr.Chart) = "" Then Return False
            Dim d = Db(jr.Saup), ymd = jr.Ymd
            Dim jrT = Table("JR", jr.Saup, ymd), jyT = Table("JY", jr.Saup, ymd), jsT = Table("JS", jr.Saup, ymd), jcT = Table("JC", jr.Saup, ymd)
            ' A lambda cannot use the ByRef parameter jr, so k works on this copy. Each call
            ' builds new parameter objects for the next statement.
            Dim kjr = jr
            Dim k = Function() Keys(kjr, kjr.Weibgu, ymd)
            If dto.WereToIbwon Then
                ' 입원으로저장: the day's outpatient visit, with its lines, diagnoses and notes, becomes the inpatient one (as
                ' SaveLib moves the day's payments and progress notes).
                For Each t In {(jrT, "jr"), (jyT, "jy"), (jsT, "js"), (jcT, "jc")}
                    ' Keys with "2" picks the day's outpatient rows in all four tables. They are
                    ' moved before the header lookup, so the SELECT below (weibgu "1") finds the
                    ' moved header and updates it rather than inserting a second one.
                    Execute(myCon, "UPDATE " & t.Item1 & " SET " & t.Item2 & "_weibgu = '1'" & Where(t.Item2), d, Keys(jr, "2", ymd))
                Next
            End If
            ' The header as the screens set it (JrRecordSetting, SaveRtn, the header's handlers); 검사지표 is set as examIndex.
            Dim cols As New Dictionary(Of String, Object) From {
                {"suname", jr.Suname}, {"sex", jr.Sex}, {"birthday", jr.birthDay}, {"gongsang", jr.Gongsang}, {"jongbl", jr.Jongbl}, {"kwamok", jr.Kwamok},
                {"chojae", jr.Chojae}, {"time", jr.Time}, {"chong", jr.Chong}, {"bon", jr.Bon}, {"gyobu", jr.Gyobu}, {"toyak", jr.Toyak}, {"gongje", jr.Gongje},
                {"etc13", jr.Etc13}, {"disnumber", jr.disNumber}, {"jojenotcalculate", jr.jojeNotCalculate}, {"jr1", jr.Jr1}, {"yewe", jr.Yewe}, {"stat", jr.Stat},
                {"gongdong", jr.Gongdong}, {"sjhuhyu", jr.sjHuhyu}, {"sjgubun", jr.sjGubun}, {"etc8", jr.Etc8}, {"bohungubun", jr.bohunGubun}, {"etc15", jr.Etc15},
                {"jr2", jr.Jr2}, {"pulv", jr.Pulv}, {"examindex", jr.examIndex}}
            Dim head = k().ToList
            ' Double values are bound as numbers. Everything else is bound as text, so a Nothing
            ' field is stored as "".
            head.AddRange(cols.Select(Function(c) New MySqlParameter("@" & c.Key, If(TypeOf c.Value Is Double, c.Value, c.Value & ""))))
            Dim auto = My_SELECT(myCon, "SELECT jr_auto FROM " & jrT & Where("jr"), d, k())
            ' An existing, non-cancelled header is updated through its jr_auto. Otherwise a new
            ' one is inserted with jr_dc '', and LAST_INSERT_ID gives its key. Either way jr.Auto
            ' ends up holding it.
            If auto.Rows.Count > 0 Then
                head.Add(New MySqlParameter("@auto", auto.Rows(0)(0)))
                Execute(myCon, "UPDATE " & jrT & " SET " & String.Join(", ", cols.Keys.Select(Function(c) $"jr_{c} = @{c}")) & " WHERE jr_auto = @auto", d, head.ToArray())
                jr.Auto = myVal(auto.Rows(0)(0))
            Else
                Execute(myCon, "INSERT INTO " & jrT & " (jr_saup, jr_weibgu, jr_chart, jr_yuhyung, jr_jinchal, jr_ymd, jr_dc, " & String.Join(", ", cols.Keys.Select(Function(c) "jr_" & c)) &
                        ") VALUES (@saup, @weibgu, @chart, @yuhyung, @jinchal, @ymd, '', " & String.Join(", ", cols.Keys.Select(Function(c) "@" & c)) & ")", d, head.ToArray())
                jr.Auto = myVal(My_SELECT(myCon, "SELECT LAST_INSERT_ID()", d).Rows(0)(0))
            End If

            ' 특이사항, where the screen's check (clsWj.CheckChamgoChanged) gave 1: written as EMR진료실's font bar writes it.
            Dim note = HostValue(Public_Main, "txt_Special", Nothing)
            ' The note is written only when WjChamgoIndex is 1 and the host has a txt_Special
            ' field. Its Text and Rtf are read late-bound.
            If dto.WjChamgoIndex = 1 AndAlso note IsNot Nothing Then
                Execute(myCon, "UPDATE wj SET wj_chamgo = @c, wj_rtf = @r WHERE wj_chart = @chart", WSREC.DBDir, New MySqlParameter("@c", GetStr(RTrim(note.Text), 0)),
                        New MySqlParameter("@r", note.Rtf & ""), New MySqlParameter("@chart", jr.Chart & ""))
                ' The note's Tag keeps what SaveLog returns.
                note.Tag = WjData.SaveLog(SaveLogKind.WJTUpdate, mUsrR.ID, HostValue(Public_Main, "PGNAME", "") & "", $"AND wj_chart = '{SqlText(jr.Chart)}'")
            End If

            ' Lines passed in jyR take precedence over the grid.
            Dim lines = If(jyR, GridRecords())
            ' The day's non-cancelled lines are deleted and written again. jy_dup becomes the
            ' position in lines (1, 2, …), so the stored order is the array order.
            Execute(myCon, "DELETE FROM " & jyT & Where("jy"), d, k())
            For i = 1 To UBound(lines)
                Dim y = lines(i), p = k().ToList
                p.AddRange({New MySqlParameter("@dup", i), New MySqlParameter("@hcode", y.hCode & ""), New MySqlParameter("@mcode", y.mCode & ""), New MySqlParameter("@code", y.ysCode & ""),
                            New MySqlParameter("@myung", y.Myung & ""), New MySqlParameter("@wecode", y.Wecode & ""), New MySqlParameter("@ilto", y.Ilto), New MySqlParameter("@haesu", y.Haesu),
                            New MySqlParameter("@chongto", y.Chongto), New MySqlParameter("@yongbup", y.Yongbup & ""), New MySqlParameter("@chamgo", y.Chamgo & ""), New MySqlParameter("@dpcode", y.dpCode & ""),
                            New MySqlParameter("@send", y.Send & ""), New MySqlParameter("@gubun", y.JGubun & ""), New MySqlParameter("@danga", y.Danga), New MySqlParameter("@kumak", y.Kumak),
                            New MySqlParameter("@sheet", If(Trim(y.Etc1 & "") = "", "진료내역", y.Etc1))})
                Execute(myCon, "INSERT INTO " & jyT & " (jy_saup, jy_weibgu, jy_chart, jy_yuhyung, jy_jinchal, jy_ymd, jy_dc, jy_dup, jy_hcode, jy_mcode, jy_yscode, jy_myung, jy_wecode, jy_ilto, jy_haesu, jy_chongto, jy_yongbup, jy_chamgo, jy_dpcode, jy_send, jy_gubun, jy_danga, jy_kumak, jy_sheet) " &
                        "VALUES (@saup, @weibgu, @chart, @yuhyung, @jinchal, @ymd, '', @dup, @hcode, @mcode, @code, @myung, @wecode, @ilto, @haesu, @chongto, @yongbup, @chamgo, @dpcode, @send, @gubun, @danga, @kumak, @sheet)", d, p.ToArray())
            Next
            Dim mainS = MainSheet()
            ' The main sheet comes first in GridRecords, so when the grid was saved its 번호 now
            ' equals the stored jy_dup. The '*' marks that HistoryRecord puts in 예 are cleared.
            For r = 0 To LineCount(mainS) - 1
                mainS.Cells(r, C(mainS, "번호")).Value = r + 1 : mainS.Cells(r, C(mainS, "예")).Value = ""
            Next

            ' When both jsR and dto.Js are Nothing, the saved diagnoses are left untouched.
            Dim js = If(jsR, dto.Js)
            If js IsNot Nothing Then
                Execute(myCon, "DELETE FROM " & jsT & Where("js"), d, k())
                For i = 1 To UBound(js)
                    ' Entries with a blank code are skipped but keep their index as js_dup. Filled
                    ' entries 1 and 3 are stored as dups 1 and 3.
                    If Trim(js(i).skCode & "") = "" Then Continue For
                    Dim p = k().ToList
                    p.AddRange({New MySqlParameter("@dup", i), New MySqlParameter("@sk", js(i).skCode & ""), New MySqlParameter("@kw", js(i).Kwamok & ""), New MySqlParameter("@sp", js(i).SpecialCode & "")})
                    Execute(myCon, "INSERT INTO " & jsT & " (js_saup, js_weibgu, js_chart, js_yuhyung, js_jinchal, js_ymd, js_dc, js_dup, js_skcode, js_kwamok, js_spcode) VALUES (@saup, @weibgu, @chart, @yuhyung, @jinchal, @ymd, '', @dup, @sk, @kw, @sp)", d, p.ToArray())
                Next
            End If

            ' Reference notes are only rewritten when a frmConsultation is attached. Its first
            ' sheet's rows are read by column position.
            If frmConsultation IsNot Nothing Then
                Execute(myCon, "DELETE FROM " & jcT & Where("jc"), d, k())
                With frmConsultation.sprCham1.Sheets(0)
                    For i = 0 To .RowCount - 1
                        ' A row with both column 0 and column 3 blank is skipped. jc_dup is the
                        ' grid row plus one, so skipped rows leave gaps.
                        If Trim(.Cells(i, 0).Value & "") = "" AndAlso Trim(.Cells(i, 3).Value & "") = "" Then Continue For
                        Dim p = k().ToList
                        p.AddRange({New MySqlParameter("@dup", i + 1), New MySqlParameter("@sp", .Cells(i, 0).Value & ""), New MySqlParameter("@ys", .Cells(i, 1).Value & ""),
                                    New MySqlParameter("@jydup", myVal(.Cells(i, 2).Value)), New MySqlParameter("@chamgo", .Cells(i, 3).Value & ""), New MySqlParameter("@gu", .Cells(i, 4).Value & "")})
                        Execute(myCon, "INSERT INTO " & jcT & " (jc_saup, jc_weibgu, jc_chart, jc_yuhyung, jc_jinchal, jc_ymd, jc_dc, jc_dup, jc_spcode, jc_yscode, jc_jydup, jc_chamgo, jc_chgubun) " &
                                "VALUES (@saup, @weibgu, @chart, @yuhyung, @jinchal, @ymd, '', @dup, @sp, @ys, @jydup, @chamgo, @gu)", d, p.ToArray())
                    Next
                End With
            End If
            ' Later AllHistorySave calls record against the visit just saved.
            SavedJr = jr
            Return True
        End Function

        Private Function CurrentLines() As Dictionary(Of String, String)
            Dim dic As New Dictionary(Of String, String)
            Dim lines = GridRecords()
            For i = 1 To UBound(lines)
                With lines(i)
                    ' The key is sheet and code joined by "|". Only the first line with a given
                    ' key is kept, so a code entered twice on one sheet is tracked as one line.
                    Dim key = .Etc1 & "|" & .ysCode
                    If Not dic.ContainsKey(key) Then dic(key) = .Myung & "|" & .Ilto & "|" & .Haesu & "|" & .Chongto & "|" & .Yongbup & "|" & .Chamgo
                End With
            Next
            Return dic
        End Function

        ' Records in jinryohis the lines entered, changed or removed since they were loaded or last recorded.
        Public Sub AllHistorySave()
            ' Before any load, save or cancel has set a chart, nothing is recorded.
            If Trim(SavedJr.Chart & "") = "" Then Return
            Dim cur = CurrentLines(), upTime = Format(Date.Now, "yyyyMMddHHmmss")
            Dim rec = Sub(key As String, line As String, action As String)
                          ' The code is the part of the key after its first "|". The value splits
                          ' back into name, 일투, 횟수, 총투, 용법 and 참고, in the order CurrentLines
                          ' joined them.
                          Dim code = Mid(key, InStr(key, "|") + 1), f = Split(line, "|")
                          ' Trim drops the trailing spaces left when 용법 or 참고 is empty. With 일투 1,
                          ' 횟수 3 and 총투 5 the memo is "일투 1 횟수 3 총투 5".
                          Execute(myCon, "INSERT INTO jinryohis (jh_chart, jh_ymd, jh_weibgu, jh_gubun, jh_code, jh_myung, jh_memo, jh_action, jh_user, jh_uptime) VALUES (@c, @y, @w, '처방', @code, @m, @memo, @a, @u, @t)",
                                  WSREC.DBDir, New MySqlParameter("@c", SavedJr.Chart & ""), New MySqlParameter("@y", SavedJr.Ymd & ""), New MySqlParameter("@w", SavedJr.Weibgu & ""),
                                  New MySqlParameter("@code", code), New MySqlParameter("@m", f(0)), New MySqlParameter("@memo", $"일투 {f(1)} 횟수 {f(2)} 총투 {f(3)} {f(4)} {f(5)}".Trim()),
                                  New MySqlParameter("@a", action), New MySqlParameter("@u", mUsrR.ID & ""), New MySqlParameter("@t", upTime))
                      End Sub
            For Each kv In cur
                ' A key that is new is recorded as entered, and a key with a different value as
                ' changed. Unchanged lines are not recorded.
                If Not Loaded.ContainsKey(kv.Key) Then
                    rec(kv.Key, kv.Value, "입력")
                ElseIf Loaded(kv.Key) <> kv.Value Then
                    rec(kv.Key, kv.Value, "수정")
                End If
            Next
            For Each kv In Loaded
                ' A key in the snapshot but no longer in the grid is recorded as removed, with its
                ' last recorded values.
                If Not cur.ContainsKey(kv.Key) Then rec(kv.Key, kv.Value, "삭제")
            Next
            ' Each call's changes are measured from the previous call, not from the load.
            Loaded = cur
        End Sub

        ' Cancels the day's visit (jr, its lines, diagnoses and notes get jr_dc … = '1'); True when there was one.
        Public Function IlDelete(ByRef jr As jrRecord, weibgu As String, ymd As String, notGsChk As Boolean, Optional signFile As String = "",
                                 Optional bohunGubun As String = "00", Optional noMsg As Boolean = False) As Boolean
            Dim d = Db(jr.Saup)
            ' n counts the header rows changed. Zero means the day had no non-cancelled visit for
            ' these keys, and nothing else is touched.
            Dim n = Execute(myCon, "UPDATE " & Table("JR", jr.Saup, ymd) & " SET jr_dc = '1'" & Where("jr"), d, Keys(jr, weibgu, ymd))
            If n = 0 Then
                If Not noMsg Then Msg("삭제할 진료내역이 없습니다.", MessageBoxButtons.OK, 2)
                Return False
            End If
            ' The lines, diagnoses and notes are cancelled with the same keys in their own month
            ' tables.
            For Each kind In {"JY", "JS", "JC"}
                Dim p = LCase(kind)
                Execute(myCon, "UPDATE " & Table(kind, jr.Saup, ymd) & " SET " & p & "_dc = '1'" & Where(p), d, Keys(jr, weibgu, ymd))
            Next
            ' SavedJr takes the given weibgu and ymd, not jr's own. The empty Loaded and the
            ' cleared grid leave AllHistorySave nothing to record.
            SavedJr = jr : SavedJr.Ymd = ymd : SavedJr.Weibgu = weibgu
            mCancel()
            Loaded = New Dictionary(Of String, String)
            Return True
        End Function

        ' Repeats the orders of an earlier visit of the patient (ddR's day) after the lines in the grid; Allcancel stops a
        ' run of repeats.
        Public Sub HistoryRecord(ddR As ddRecord, Optional ByRef Allcancel As Boolean = False, Optional dd As Boolean = False, Optional ByRef AllYes As Boolean = False)
            ' Once Allcancel is set, each later call in the run does nothing.
            If Allcancel Then Return
            Dim jr = HostJr(Public_Main)
            ' The earlier visit's site applies when ddR has one. Otherwise the host's site is
            ' kept, and the type and visit number always come from ddR.
            jr.Saup = If(Trim(ddR.Saup & "") = "", jr.Saup, ddR.Saup) : jr.Yuhyung = ddR.Yuhyung : jr.Jinchal = ddR.Jinchal
            ' ddR.Ymd picks both the month table and the day, and ddR.Weibgu picks the inpatient
            ' or outpatient rows.
            Dim dt = My_SELECT(myCon, "SELECT * FROM " & Table("JY", jr.Saup, ddR.Ymd) & Where("jy") & " ORDER BY jy_dup", Db(jr.Saup), Keys(jr, ddR.Weibgu, ddR.Ymd))
            Dim s = MainSheet()
            For Each r As DataRow In dt.Rows
                ' The repeated lines are appended after the main sheet's lines, whatever sheet
                ' they were saved on.
                Dim i = NewRow(s, -1)
                SetLine(s, i, r("jy_yscode") & "", r("jy_myung") & "", r("jy_hcode") & "", r("jy_wecode") & "", r("jy_ilto"), r("jy_haesu"), r("jy_chongto"),
                        r("jy_yongbup") & "", r("jy_chamgo") & "", r("jy_danga"))
                ' '*' marks a repeated line until JrSave clears it.
                s.Cells(i, C(s, "예")).Value = "*"
            Next
        End Sub

        ' Enter on a code that filled its line offers the next empty row, as a side list's pick does.
        Private Sub sprCb_DialogKey(sender As Object, e As DialogKeyEventArgs) Handles sprCb.DialogKey
            Dim s = sprCb.ActiveSheet
            ' Only Enter in the code column of a row counts, and only when that row already has a
            ' code.
            If e.KeyCode <> System.Windows.Forms.Keys.Enter OrElse s Is Nothing OrElse s.ActiveRowIndex < 0 OrElse s.ActiveColumnIndex <> C(s, "코드") Then Return
            If Trim(s.Cells(s.ActiveRowIndex, C(s, "코드")).Value & "") = "" Then Return
            LastFocus(Nothing, True)
            ' Marking the key handled keeps the grid from acting on the same Enter.
            e.Handled = True
        End Sub

        ' A code typed into the code column fills its line; a changed amount recalculates it.
        Private Sub sprCb_EditModeOff(sender As Object, e As EventArgs) Handles sprCb.EditModeOff
            Dim s = sprCb.ActiveSheet
            Dim r = s.ActiveRowIndex, col = s.ActiveColumnIndex
            ' With no active cell there is nothing to fill or recalculate.
            If r < 0 OrElse col < 0 Then Return
            If col = C(s, "코드") Then
                Dim code = Trim(s.Cells(r, col).Value & "")
                If code = "" Then Return
                Dim dr = CodeRow(code)
                ' An unknown code is blanked in the cell, and the bill is left as it was.
                If dr Is Nothing Then Msg("등록되지 않은 코드입니다. [" & code & "]", MessageBoxButtons.OK, 2) : s.Cells(r, col).Value = "" : Return
                ' 참고 already typed on the row is kept, and the rest of the line comes from the
                ' code.
                SetLine(s, r, dr("code") & "", dr("myung") & "", dr("hcode") & "", dr("wecode") & "", dr("ilto"), dr("haesu"), dr("chongto"), dr("yongbup") & "", s.Cells(r, C(s, "참고")).Value & "", dr("danga"))
            ElseIf col = C(s, "일투") OrElse col = C(s, "횟수") OrElse col = C(s, "총투") Then
                ' Editing 일투, 횟수 or 총투 recomputes that row's 금액. Edits to any other column return
                ' without recalculating the bill.
                RowAmount(s, r)
            Else
                Return
            End If
            HostBill()
        End Sub
    End Class
End Namespace
