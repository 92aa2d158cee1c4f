Imports pelnodexCalculateStructure.clsCalculateStructure
Imports pelnodexModCommon.modCommon

Imports ComPublic
Imports ComPublic.Prescription
Imports ComPublic.Prescription.Models
Imports cspRefInterface.Prescription
Imports Dapper
Imports cspModels.clsModels
Imports cspModels.DataAccess
Imports DevComponents.Editors.IntegerInput
Imports cspModComRecord
Imports cspModels

Partial Public Class frmEMRJinchal
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements ComPublic.IPublicMainJin, ComPublic.IPublicMain, ComPublic.IPublicNewJinchal


    ''' <summary>
    ''' Issues a print serial for the current visit and records it in inroll. It looks for rows
    ''' already written for the same date, saup, weibgu, chart and yuhyung, and narrows the search
    ''' to jinchal under the settings below. With no match, a fresh number comes from MaxInRollIlyun
    ''' and the dup is 0. With a match, the number is reused and the dup goes one higher. The
    ''' REPLACE at the end stores the pair, so the next call for the same visit finds it.
    ''' </summary>
    Public Sub RollPrintObject(Roll() As RollJy) Implements IPublicMainJin.RollPrintObject
        Dim wTable As New DataTable
        Dim wSql As String = ""
        Dim wIlyun As Integer = 0, wDup As Integer = 0
        Dim wIlyunNo As String = "", wGyobu As String = ""
        Dim wJinchal As String = "", wMeonheo As String = "", Gaewol As String = ""
        Dim wGubunIb As Boolean = frmCalendar.opt_Ib.Checked


        Dim wYuhyung As Boolean = False
        Select Case com_Yuhyung.SelectedValue
            Case "04", "05", "06", "07", "08", "09"
                wYuhyung = True
        End Select

        wSql = ""
        wSql = wSql & vbLf & "SELECT ir_ilyun, ir_dup "
        wSql = wSql & vbLf & "FROM inroll "
        wSql = wSql & vbLf & "WHERE ir_ymd = '" & JrRecord.Ymd & "' "
        wSql = wSql & vbLf & "  AND ir_saup = '" & JrRecord.Saup & "' "
        wSql = wSql & vbLf & "  AND ir_weibgu = '" & JrRecord.Weibgu & "' "
        wSql = wSql & vbLf & "  AND ir_chart = '" & JrRecord.Chart & "' "
        wSql = wSql & vbLf & "  AND ir_yuhyung = '" & JrRecord.Yuhyung & "' "
        ' When either saup setting applies, each jinchal keeps its own series for the same chart,
        ' so two jinchal values on one day get separate numbers.
        If UCase(Trim(WKSREC(JrRecord.Saup).kSetup10)) = "M" Or UCase(Trim(WKSREC(JrRecord.Saup).kSetup28)) = "Y" Then
            wSql = wSql & vbLf & " AND ir_jinchal = '" & JrRecord.Jinchal & "' "
        End If
        ' Sorting dup downward puts the highest dup already issued in Rows(0), which the Else
        ' branch below reads.
        wSql = wSql & vbLf & " ORDER BY ir_dup DESC "
        wTable = My_SELECT(myCon, wSql, WSREC.DBDir)
        ' Example: rows exist for ilyun 12 with dup 0 and 1, so Rows(0) has dup 1 and the result
        ' is ilyun 12, dup 2.
        If wTable.Rows.Count = 0 Then
            wIlyun = MaxInRollIlyun(JrRecord.Ymd)
            wDup = 0
        Else
            wIlyun = wTable.Rows(0)!ir_ilyun
            wDup = wTable.Rows(0)!ir_dup + 1
        End If
        wTable = Nothing

        ' Example: ilyun 37, dup 0 gives "00037"; ilyun 37, dup 2 gives "00037-2".
        If wDup = 0 Then
            wIlyunNo = Format(wIlyun, "00000")
        Else
            wIlyunNo = Format(wIlyun, "00000") & "-" & wDup
        End If

        ' wGyobu is filled only when Cherbang is "Y" after trimming and upper-casing; otherwise it
        ' stays empty.
        If UCase(Trim(JrRecord.Cherbang)) = "Y" Then
            wGyobu = Format(com_Gyobu.SelectedValue, "00000")
        End If

        wSql = ""
        wSql = wSql & vbLf & "SELECT doctor_name, doctor_meonheo  "
        wSql = wSql & vbLf & "FROM doctor "
        wSql = wSql & vbLf & "WHERE doctor_code = '" & JrRecord.Jinchal & "' "
        wSql = wSql & vbLf & "  AND doctor_ymd <= '" & JrRecord.Ymd & "' "
        ' Together with doctor_ymd <= Ymd, the descending sort makes Rows(0) the latest doctor
        ' record dated on or before the visit. A record dated after the visit is ignored.
        wSql = wSql & vbLf & "ORDER BY doctor_ymd DESC "
        wTable = My_SELECT(myCon, wSql, WSREC.DBDir)
        If wTable.Rows.Count > 0 Then
            ' A NULL name or meonheo leaves that value empty instead of raising a cast error.
            If IsDBNull(wTable.Rows(0)!doctor_name) = False Then
                wJinchal = Trim(wTable.Rows(0)!doctor_name)
            End If
            If IsDBNull(wTable.Rows(0)!doctor_meonheo) = False Then
                wMeonheo = wTable.Rows(0)!doctor_meonheo
            End If
        End If
        wTable = Nothing


        ' Under 8, the text gets months taken from the fifth character of Gaewol onward. Example:
        ' Age 3, with Gaewol holding " 7" from that position, gives "3세 7개월"; Age 10 gives "10세 ".
        If JrRecord.Age < 8 Then
            Gaewol = CInt(Mid(CStr(JrRecord.Age), 1, 3)) & "세 " & Trim(Mid(JrRecord.Gaewol, 5)) & "개월"
        Else
            Gaewol = CInt(Mid(CStr(JrRecord.Age), 1, 3)) & "세 "
        End If

        wSql = ""
        ' REPLACE INTO removes any row that clashes on a unique key and inserts this one, so
        ' writing the same ymd, ilyun and dup again overwrites rather than fails.
        wSql = wSql & vbLf & "REPLACE INTO inroll "
        wSql = wSql & vbLf & "( ir_ymd, ir_ilyun, ir_dup, ir_saup, ir_weibgu, ir_chart, ir_yuhyung, ir_jinchal ) "
        wSql = wSql & vbLf & "VALUES ( "
        wSql = wSql & vbLf & " '" & JrRecord.Ymd & "', " & wIlyun & ", " & wDup & ", '" & JrRecord.Saup & "', '" & JrRecord.Weibgu & "', '" & JrRecord.Chart & "', '" & JrRecord.Yuhyung & "', '" & JrRecord.Jinchal & "' ) "
        My_EXECUTE(myCon, wSql, WSREC.DBDir)

    End Sub
    ''' <summary>
    ''' Runs the same numbering lookup, doctor lookup, age text and inroll write as RollPrintObject.
    ''' A change to how serials are issued has to be made in both so the two entry points keep
    ''' producing the same numbers.
    ''' </summary>
    Public Sub RollPrintDirect(Roll() As RollJy, pMethod As String) Implements IPublicMainJin.RollPrintDirect
        Dim wTable As New DataTable
        Dim wGubunIb As Boolean = frmCalendar.opt_Ib.Checked

        Dim wJinchal As String = ""
        Dim wSql As String = ""
        Dim wIlyunNo As String = "", wGyobu As String = ""
        Dim wMeonheo As String = "", Gaewol As String = ""

        Dim wYuhyung As Boolean = False
        Select Case com_Yuhyung.SelectedValue
            Case "04", "05", "06", "07", "08", "09"
                wYuhyung = True
        End Select

        wSql = ""
        wSql = wSql & vbLf & "SELECT ir_ilyun, ir_dup "
        wSql = wSql & vbLf & "FROM inroll "
        wSql = wSql & vbLf & "WHERE ir_ymd = '" & JrRecord.Ymd & "' "
        wSql = wSql & vbLf & "  AND ir_saup = '" & JrRecord.Saup & "' "
        wSql = wSql & vbLf & "  AND ir_weibgu = '" & JrRecord.Weibgu & "' "
        wSql = wSql & vbLf & "  AND ir_chart = '" & JrRecord.Chart & "' "
        wSql = wSql & vbLf & "  AND ir_yuhyung = '" & JrRecord.Yuhyung & "' "
        ' Same jinchal narrowing as in RollPrintObject; the two conditions must stay identical or
        ' the paths will count dups over different row sets.
        If UCase(Trim(WKSREC(JrRecord.Saup).kSetup10)) = "M" Or UCase(Trim(WKSREC(JrRecord.Saup).kSetup28)) = "Y" Then
            wSql = wSql & vbLf & "  AND ir_jinchal = '" & JrRecord.Jinchal & "' "
        End If
        wSql = wSql & vbLf & "ORDER BY ir_dup DESC "
        wTable = My_SELECT(myCon, wSql, WSREC.DBDir)
        Dim wIlyun As Integer = 0, wDup As Integer = 0
        If wTable.Rows.Count = 0 Then
            ' No earlier row for this visit, so a new day-wide number is drawn and the dup starts
            ' at 0.
            wIlyun = MaxInRollIlyun(JrRecord.Ymd)
            wDup = 0
        Else
            wIlyun = wTable.Rows(0)!ir_ilyun
            wDup = wTable.Rows(0)!ir_dup + 1
        End If
        wTable = Nothing

        If wDup = 0 Then
            wIlyunNo = Format(wIlyun, "00000")
        Else
            wIlyunNo = Format(wIlyun, "00000") & "-" & wDup
        End If

        If UCase(Trim(JrRecord.Cherbang)) = "Y" Then
            wGyobu = Format(com_Gyobu.SelectedValue, "00000")
        End If

        wSql = ""
        wSql = wSql & vbLf & "SELECT doctor_name, doctor_meonheo  "
        wSql = wSql & vbLf & "FROM doctor "
        wSql = wSql & vbLf & "WHERE doctor_code = '" & JrRecord.Jinchal & "' "
        wSql = wSql & vbLf & "  AND doctor_ymd <= '" & JrRecord.Ymd & "' "
        wSql = wSql & vbLf & "ORDER BY doctor_ymd DESC "
        wTable = My_SELECT(myCon, wSql, WSREC.DBDir)
        If wTable.Rows.Count > 0 Then
            If IsDBNull(wTable.Rows(0)!doctor_name) = False Then
                wJinchal = Trim(wTable.Rows(0)!doctor_name)
            End If
            If IsDBNull(wTable.Rows(0)!doctor_meonheo) = False Then
                wMeonheo = wTable.Rows(0)!doctor_meonheo
            End If
        End If
        wTable = Nothing

        ' Same age text rule as RollPrintObject: months are added only below 8.
        If JrRecord.Age < 8 Then
            Gaewol = CInt(Mid(CStr(JrRecord.Age), 1, 3)) & "세 " & Trim(Mid(JrRecord.Gaewol, 5)) & "개월"
        Else
            Gaewol = CInt(Mid(CStr(JrRecord.Age), 1, 3)) & "세 "
        End If

        wSql = ""
        ' Stores the issued ilyun and dup so a later print of the same visit continues from dup +
        ' 1.
        wSql = wSql & vbLf & "REPLACE INTO inroll "
        wSql = wSql & vbLf & "  ( ir_ymd, ir_ilyun, ir_dup, ir_saup, ir_weibgu, ir_chart, ir_yuhyung, ir_jinchal ) "
        wSql = wSql & vbLf & "VALUES ( "
        wSql = wSql & vbLf & " '" & JrRecord.Ymd & "', " & wIlyun & ", " & wDup & ", '" & JrRecord.Saup & "', '" & JrRecord.Weibgu & "', '" & JrRecord.Chart & "', '" & JrRecord.Yuhyung & "', '" & JrRecord.Jinchal & "' ) "
        My_EXECUTE(myCon, wSql, WSREC.DBDir)

    End Sub
    ''' <summary>
    ''' Returns the next free number for a date within the current saup and weibgu, whatever the
    ''' chart. IFNULL turns an empty day into 0, so the first number of a day is 1. Example: the
    ''' highest ir_ilyun so far is 41, so the result is 42. The no-row and DBNull branches also
    ''' yield 1.
    ''' </summary>
    Private Function MaxInRollIlyun(Ymd As String) As Integer
        Dim wTable As New DataTable
        Dim wSql As String = ""

        wSql = ""
        wSql = wSql & vbLf & "SELECT IFNULL(MAX(ir_ilyun), 0) AS ilyun"
        wSql = wSql & vbLf & "FROM inroll "
        wSql = wSql & vbLf & " WHERE ir_ymd = '" & Ymd & "' "
        wSql = wSql & vbLf & " AND ir_saup = '" & JrRecord.Saup & "' "
        wSql = wSql & vbLf & " AND ir_weibgu = '" & JrRecord.Weibgu & "' "
        wTable = My_SELECT(myCon, wSql, WSREC.DBDir)
        If wTable.Rows.Count = 0 Then
            MaxInRollIlyun = 1
        Else
            If IsDBNull(wTable.Rows(0)!Ilyun) = True Then
                MaxInRollIlyun = 1
            Else
                ' The alias is written as "ilyun" in the SQL, but DataTable column lookup ignores
                ' case when only one column matches, so Ilyun resolves to it.
                MaxInRollIlyun = wTable.Rows(0)!Ilyun + 1
            End If
        End If
        wTable = Nothing

    End Function
    ''' <summary>
    ''' Calls through IPublicMainJin reach this body, which does no work on this form;
    ''' UpdateMessageSending below is the same.
    ''' </summary>
    Public Sub InsertMessageSending(wJr As pelnodexCalculateStructure.clsCalculateStructure.jrRecord, bsCode As String, ysCode As String, ysMyung As String, bCode As String, Optional minusTrue As Boolean = False, Optional Symd As String = "", Optional Eymd As String = "") Implements IPublicMainJin.InsertMessageSending

    End Sub
    Public Sub UpdateMessageSending(wJr As pelnodexCalculateStructure.clsCalculateStructure.jrRecord, bsCode As String, ysCode As String, ysMyung As String, bCode As String, Optional minusTrue As Boolean = False, Optional Symd As String = "", Optional Eymd As String = "") Implements IPublicMainJin.UpdateMessageSending
    End Sub

#Region "진료기록지 자동출력 기능"


    ''' <summary>
    ''' Reads client setup 0002/120 as a fixed-position string: character 1 is the mode, character 3
    ''' is the gubun, and everything from character 5 is the setup text. Example: "T 2 ABC" gives
    ''' mode T, gubun "2", setup "ABC". The first mode in the chain below that matches shows its
    ''' chart and returns True.
    ''' </summary>
    Private Function JinryoImage(Optional notShow As Boolean = False, Optional ctAuto As Double = 0) As Boolean
        Dim wEmrAuto As String = "", wEmrGubun As String = "", wEmrSetup As String = ""
        Dim clientS As String = clientSetupRead("0002", "120")
        wEmrAuto = Mid(clientS, 1, 1)
        wEmrGubun = Mid(clientS, 3, 1)
        wEmrSetup = Trim(Mid(clientS, 5))

        ' For any mode other than Y, T or C, the gubun becomes "0" (the integer is stored as a
        ' string), since only those three modes pass it on.
        Select Case UCase(wEmrAuto)
            Case "Y", "T", "C"

            Case Else
                wEmrGubun = 0
        End Select
        ' Any gubun other than "1" or "2", including a blank one, is treated as "0".
        Select Case Trim(wEmrGubun)
            Case "1", "2"
            Case Else
                wEmrGubun = 0
        End Select

        ' Gubun 2 needs setup text; without it, a message is shown and False is returned before
        ' any chart is shown.
        If Trim(wEmrGubun) = "2" And Trim(wEmrSetup) = "" Then
            Msg("환경설정(클라이언트 120번)을 확인하세요.!!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            JinryoImage = False
            Exit Function
        End If

        If UCase(wEmrAuto) = "Y" Then EMRNewChartShow(ctAuto) : JinryoImage = True : Exit Function
        If UCase(wEmrAuto) = "T" Then EMRFormTabletShow(wEmrGubun, wEmrSetup) : JinryoImage = True : Exit Function
        If UCase(wEmrAuto) = "F" Then EMRFormChartShow() : JinryoImage = True : Exit Function
        If UCase(wEmrAuto) = "C" Then EMRChartTabletShow(ctAuto, wEmrGubun, wEmrSetup) : JinryoImage = True : Exit Function

        ' When no client mode matched, the workstation ByungAllPrt flag can still route to the new
        ' chart view.
        If UCase(WSREC.ByungAllPrt) = "Y" Then EMRNewChartShow(ctAuto) : JinryoImage = True : Exit Function

        ' With nothing shown, notShow decides the result: True makes it False, otherwise True is
        ' returned even though no form was opened.
        If notShow = True Then JinryoImage = False : Exit Function
        JinryoImage = True

    End Function

    ''' <summary>
    ''' Makes the same setup 0002/120 decisions as JinryoImage and returns the same results on each
    ''' branch. The difference is the final fallback: when no mode applies and notShow is False, it
    ''' opens frmJinryoChart instead of returning without showing anything.
    ''' </summary>
    Private Function chartFormShow(Optional notShow As Boolean = False, Optional ctAuto As Double = 0) As Boolean
        Dim wEmrAuto As String = "", wEmrGubun As String = "", wEmrSetup As String = ""
        Dim clientS As String = clientSetupRead("0002", "120")
        wEmrAuto = Mid(clientS, 1, 1)
        wEmrGubun = Mid(clientS, 3, 1)
        wEmrSetup = Trim(Mid(clientS, 5))

        Select Case UCase(wEmrAuto)
            Case "Y", "T", "C"

            Case Else
                wEmrGubun = 0
        End Select
        Select Case Trim(wEmrGubun)
            Case "1", "2"
            Case Else
                wEmrGubun = 0
        End Select

        If Trim(wEmrGubun) = "2" And Trim(wEmrSetup) = "" Then
            Msg("환경설정(클라이언트 120번)을 확인하세요.!!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            chartFormShow = False
            Exit Function
        End If

        If UCase(wEmrAuto) = "Y" Then EMRNewChartShow(ctAuto) : chartFormShow = True : Exit Function
        If UCase(wEmrAuto) = "T" Then EMRFormTabletShow(wEmrGubun, wEmrSetup) : chartFormShow = True : Exit Function
        If UCase(wEmrAuto) = "F" Then EMRFormChartShow() : chartFormShow = True : Exit Function
        If UCase(wEmrAuto) = "C" Then EMRChartTabletShow(ctAuto, wEmrGubun, wEmrSetup) : chartFormShow = True : Exit Function

        If UCase(WSREC.ByungAllPrt) = "Y" Then EMRNewChartShow(ctAuto) : chartFormShow = True : Exit Function

        If notShow = True Then chartFormShow = False : Exit Function
        Dim ff As New frmJinryoChart
        ff.Public_Main = Me
        ff.Environment_Setting(0)
        ' Show is modeless, so this returns True right away while the chart form stays open.
        ff.Show()
        chartFormShow = True

    End Function
#End Region
    ''' <summary>
    ''' Rebuilds the com_Chojae list for the current schedule date and chart. The In/Out calendar
    ''' option becomes "1" or "2" for GetDic_Chojae.
    ''' </summary>
    Public Sub ChojaeSetting() Implements IPublicMain.ChojaeSetting
        Dim _yyyyMMdd = Format(Schedule, "yyyyMMdd")

        With com_Chojae
            ' Clearing the source first means an empty dictionary leaves the combo unbound,
            ' instead of keeping the previous patient's entries.
            .DataSource = Nothing

            Dim _dic = GetDic_Chojae(HANBANG, _yyyyMMdd, IIf(frmCalendar.opt_Ib.Checked, "1", "2"), JrRecord.Chart, ItRecord.It5, ItRecord.It6)
            If _dic.Count > 0 Then
                ' A BindingSource over a Dictionary lists KeyValuePair items, so Value is
                ' displayed and Key becomes SelectedValue.
                .DataSource = New BindingSource(_dic, Nothing)
                .DisplayMember = "Value"
                .ValueMember = "Key"
            End If
        End With
    End Sub

    Private Sub MakeDir(Yy As String)
        Dim sDir As String = ""
        '************************************************************************************************
        '
        ' sDir 변수에 기본 폴더명을 부여한 후 계속 확장해 나가면서 만약 상위에 있지 않은 폴더를 부여 할
        ' 경우 Directory.Exists 메서드는 모두 false를 return하게 됩니다. 그럼으로 상위 폴더의 존재 유무
        ' 부터 검사하여 폴다를 연차적으로 생성해 나가야 합니다.
        '
        ' Console.WriteLine(System.IO.Directory.Exists("c:\temp")) 만약 c:\temp 폴더가 존재하면 True
        '                                                           아니면 False
        '************************************************************************************************
        If System.IO.Directory.Exists(WSREC.ChartImgDir) = False Then
            ' Create the Directory.
            System.IO.Directory.CreateDirectory(WSREC.ChartImgDir)
        End If

        ' No separator is added after ChartImgDir, so it must already end with one. Example:
        ' "D:\Img\" + saup "01" + the first four characters of Yy + "\".
        sDir = Trim(WSREC.ChartImgDir) & JrRecord.Saup & Mid(Yy, 1, 4) & "\"

        If System.IO.Directory.Exists(sDir) = False Then
            ' Create the Chart-Year Directory.
            System.IO.Directory.CreateDirectory(sDir)
        End If

    End Sub
    ''' <summary>
    ''' Finds the next visit date after Ymd for the current patient, skipping rows with jr_dc = '1'.
    ''' The table name is JRTABLE plus the first six characters of Ymd, so only Ymd's own month is
    ''' searched. When nothing is later, a message is shown and Ymd comes back unchanged.
    ''' </summary>
    Private Function WereNextYmd(Ymd As String, ByRef Jinchal As String) As String
        Dim RtnYmd As String = Ymd

        Dim samgak As String = String.Format("
            SELECT jr_ymd, jr_jinchal FROM {0} 
            WHERE jr_saup = '{1}' 
            AND jr_weibgu = '{2}' 
            AND jr_chart = '{3}' 
            AND jr_yuhyung = '{4}' 
            AND jr_ymd > '{5}' 
            AND jr_dc <> '1' 
            ORDER BY jr_ymd, jr_jinchal ", JRTABLE + Mid(Ymd, 1, 6),
                        JrRecord.Saup, JrRecord.Weibgu, JrRecord.Chart, JrRecord.Yuhyung, Ymd)
        ' The database name is DbName followed by the saup code, so each saup reads its own
        ' database.
        Dim wTable As DataTable = My_SELECT(myCon, samgak, DbName & JrRecord.Saup)

        If wTable.Rows.Count = 0 Then
            Msg("더이상 " & JrRecord.Suname & "(" & JrRecord.Chart & ")님의 " & Format(myVal(Strings.Left(Ymd, 6)), "0000년 00월") & "진료내역이 없습니다.!!",
                MessageBoxButtons.OK, MessageBoxIcon.Information, "")
        Else
            ' The sort by date puts the earliest later date in Rows(0).
            RtnYmd = Trim(wTable.Rows(0)!jr_ymd & "")

            Dim jinchals As New List(Of String)
            ' Gathers every jinchal recorded on that date. If the caller's Jinchal is among them
            ' it is kept; otherwise the ByRef argument becomes the first in sort order. Example:
            ' the caller has "03" and the date holds "01" and "02", so Jinchal becomes "01".
            For Each row In wTable.Select(String.Format("jr_ymd = '{0}'", RtnYmd))
                Dim tJinchal As String = Trim(row!jr_jinchal & "")
                jinchals.Add(tJinchal)
            Next
            If Not jinchals.Contains(Jinchal) Then
                Jinchal = jinchals.Item(0)
            End If
        End If
        wTable.Dispose()

        Return RtnYmd

    End Function

    ''' <summary>
    ''' Returns "00" unless Setup122 is "Y". In that case bohunIndexCheck runs first and
    ''' bohunGubunSeek then gives the code, with the gongsang value first passed through
    ''' gongsangValidate.
    ''' </summary>
    Private Function bohunGubunSelect() As String
        Dim samgak As String = ""
        Dim wGongsang As String = ""

        wGongsang = gongsangValidate(com_Gongsang.SelectedValue, JrRecord.Yuhyung)
        If UCase(WSREC.Setup122) = "Y" Then bohunIndexCheck(JrRecord.Yuhyung, JrRecord.Ymd, wGongsang, com_Consult.SelectedValue, WjtRecord.Wj12, JrRecord.Age)

        If UCase(WSREC.Setup122) = "Y" Then
            samgak = bohunGubunSeek(JrRecord.Weibgu, JrRecord.Yuhyung, JrRecord.Ymd, wGongsang, "00", WjtRecord.Wj12, JrRecord.Age, ItRecord.It18, ItRecord.Jaboyn)
        Else
            samgak = "00"
        End If

        bohunGubunSelect = samgak
    End Function

    ''' <summary>
    ''' Adds the yscode to the prescription grid through SprInput only when IRYsDupChk reports it is
    ''' not already present, so repeated calls add it once.
    ''' </summary>
    Private Sub ysCodeInput(ysCode As String, hmCode As String)
        Dim dup = frmPrescription.IRYsDupChk(ysCode, hmCode)

        If Not dup Then
            Dim iDto As SprInputDto = New SprInputDto()

            iDto.ysCode = ysCode
            iDto.row = -1
            iDto.orderChk = "N"

            frmPrescription.SprInput(iDto)
        End If

    End Sub

    ''' <summary>
    ''' Builds query-string fragments from the prescription medicines. The prefix depends on
    ''' Setup111: "1" uses "&amp;RxInfo=", anything else "&amp;allcode=". LeaveRow runs first and
    ''' sets rxFlag. Only when rxFlag is True is tmedInfo rebuilt; otherwise the caller's tmedInfo
    ''' is left unchanged. Counts come back through the ByRef arguments.
    ''' </summary>
    Private Function patientMedicineSeek(ByRef medCount As Integer, ByRef tmedInfo As String, ByRef tmedCount As Integer) As String
        Dim rxFlag As Boolean = False
        Dim allGubun As String = ""
        If WSREC.Setup111 = "1" Then
            allGubun = "&RxInfo="
        Else
            allGubun = "&allcode="
        End If

        frmPrescription.LeaveRow(JrRecord, False, rxFlag)

        If rxFlag Then
            tmedInfo = medInfoMakingString(tmedCount, True)
            ' A zero count gives an empty fragment rather than a bare prefix.
            If tmedCount = 0 Then
                tmedInfo = ""
            Else
                tmedInfo = allGubun & tmedInfo
            End If
        End If

        ' Example: Setup111 "1", with medInfoMakingString returning "X" and a count of 3, returns
        ' "&RxInfo=X"; a count of 0 returns "".
        Dim medInfo = medInfoMakingString(medCount, False)
        If medCount = 0 Then
            medInfo = ""
        Else
            medInfo = allGubun & medInfo
        End If

        patientMedicineSeek = medInfo

    End Function

End Class
