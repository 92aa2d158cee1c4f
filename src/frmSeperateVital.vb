''' <summary>
''' Shows one patient's vital-sign records in a spreadsheet grid and plots chosen measurements over
''' a date range on a line chart. Environment_Setting must run first: it fills the patient context
''' in Gan, and both History and VSGraph filter on Gan.Chart. History loads up to 30 recorded dates
''' at a time and stores each row's record in the Tag of its 일자 cell. When the view reaches the
''' bottom, the TopChange handler reads that Tag on the last row and appends the next older page.
''' Out-of-range values are coloured by comparing them with limits that GetVSSRanges reads from the
''' base list, and fourteen check boxes decide which columns VSGraph queries and plots.
''' </summary>
Public Class frmSeperateVital
    ''' <summary>
    ''' Patient context set by Environment_Setting. Fymd copies the admission date, and History
    ''' greys the first four cells of any row dated before it.
    ''' </summary>
    Private Structure GanhoRecord
        Dim Saup As String '사업장
        Dim Chart As String '챠트번호
        Dim Suname As String '환자명
        Dim Ibymd As String '입원일자
        Dim bsCode As String '진료과
        Dim Ymd As String '진료일자
        Dim Yuhyung As String '진료형태
        Dim Jinchal As String '진찰
        Dim Jumin As String '주민번호
        Dim Sex As String '성별 
        Dim Nai As String '나이
        Dim nShift As String '교대
        Dim Teymd As String '토탈수정일
        Dim Kwamok As String '과목
        Dim Fymd As String
    End Structure
    ''' <summary>
    ''' One row of the vs table as filled by vsReadFromRs. The admission date column goes into
    ''' FIbymd, not Ibymd, and Dc and the three Sign fields are set to empty strings rather than
    ''' read.
    ''' </summary>
    Public Structure vitalSignRecord
        Dim Auto As Double '오토
        Dim Saup As String '사업장
        Dim Chart As String '챠트번호
        Dim Ibymd As String '입원일자
        Dim Ymd As String '진료일자
        Dim Time As String 'EMR-BH_JINCHAL_CLS
        Dim Teymd As String '토탈수정일
        Dim Yuhyung As String '유형
        Dim bsCode As String '진료과
        Dim Jinchal As String '진찰
        Dim Suname As String '환자명
        Dim Jumin As String '주민번호
        Dim Nurse As String '담당자 코드
        Dim Weymd As String '작성일자
        Dim Hulap1 As String '혈압(저)
        Dim Hulap2 As String '혈압(고)
        Dim Maekbak As String '맥박
        Dim Cheon As String '체온
        Dim Hohup As String '호흡
        Dim Weight As String '몸무게
        Dim Height As String '키
        Dim Bmi As String '비만지수
        Dim inTake As String 'inTake
        Dim Urine As String 'Urine
        Dim Stools As String 'Stools
        Dim Fluids As String 'Fluids
        Dim Blood As String 'Blood
        Dim Aspiration As String 'Aspiration
        Dim Drainage As String 'Drainage
        Dim Vomitus As String 'Vomitus
        Dim USERNAME As String 'USER
        Dim Glucose As String '혈당
        Dim SPO2 As String
        Dim Etc1 As String '기타사항
        Dim Etc2 As String
        Dim Etc3 As String
        Dim Etc4 As String
        Dim Etc5 As String
        Dim Dc As String
        Dim inDate As String
        Dim Update As String
        Dim dcDate As String
        Dim upUser As String
        Dim dcUser As String
        Dim inSign As String
        Dim upSign As String
        Dim dcSign As String
        Dim inCert As String
        Dim upCert As String
        Dim dcCert As String
        Dim Etc6 As String
        Dim Etc7 As String
        Dim Etc8 As String
        Dim Etc9 As String
        Dim Etc10 As String
        Dim Shift As String
        Public FIbymd As String '최초입원일
        Dim Sex As String
        Dim Nai As String
    End Structure
    ''' <summary>
    ''' Per-time arrays. vsTimeRecordClear needs indexes 0–3 in the measurement, time and glucose
    ''' arrays and 0–2 in Urine, Stool, Drainage and NurseSign, so they must be allocated at least
    ''' that long.
    ''' </summary>
    Private Structure vsTimeRecord 'BP,Temp,Pulse,R
        Dim bpLow() As String
        Dim bpHigh() As String
        Dim Temperature() As String
        Dim Pulse() As String
        Dim Respire() As String
        Dim Urine() As String
        Dim Stool() As String
        Dim Drainage() As String
        Dim vsTime() As String
        Dim NurseSign() As String
        Dim Glucose() As String
        Dim bstTime() As String
    End Structure
    ''' <summary>
    ''' Blanks the first four slots of the measurement and time arrays and the first three of the
    ''' output and sign arrays. The structure is passed ByVal, but its array fields still point to
    ''' the caller's arrays, so the caller sees the cleared values. Any array that has not been
    ''' allocated makes this throw.
    ''' </summary>
    Private Sub vsTimeRecordClear(ByVal vstR As vsTimeRecord)
        For i As Integer = 0 To 3
            If i < 3 Then
                vstR.Urine(i) = ""
                vstR.Stool(i) = ""
                vstR.Drainage(i) = ""
                vstR.NurseSign(i) = ""
            End If
            vstR.bpLow(i) = ""
            vstR.bpHigh(i) = ""
            vstR.Temperature(i) = ""
            vstR.Pulse(i) = ""
            vstR.Respire(i) = ""
            vstR.vsTime(i) = ""
            vstR.Glucose(i) = ""
            vstR.bstTime(i) = ""
        Next
    End Sub
    ''' <summary>
    ''' Layout settings for this form, kept under the VitalSign kind: loaded in New, saved by
    ''' btnSetting and cleared by btnReset.
    ''' </summary>
    Private ReadOnly dispSet As DisplaySettings = New DisplaySettings(Me)

    Private FormLoad As Boolean = False
    Public EditExists As Boolean = False
    Public mUsrR As pelnodexVarSetup.clsVarSetup.userRecord
    Dim Gan As GanhoRecord
    Public PGName As String
    Public EMRSign As Integer '0 : 동일한 계정으로 로그인후 사인없이 작성 1 : 서명 2 : USB 인증서
    Public EMRSignAuto As String

    Public dataColumnTagList As New List(Of String)

    ''' <summary>
    ''' InitializeComponent must come first so the grid and check boxes exist. The saved column
    ''' order is applied before the display settings load. The graph boxes are set only here, so
    ''' changes saved later take effect only when a new instance is built.
    ''' </summary>
    Sub New()
        InitializeComponent()
        pelnodexModComSpread.modComSpread.SpreadSetCursor(Me)
        SpreadColumnSetting()
        dispSet.Load(Settings.KindOfDisplay.VitalSign)
        GraphChkSetting()
    End Sub

    ''' <summary>
    ''' Copies the fourteen saved flags S0–S13 onto the boxes. The index order must match the chkVS
    ''' array in VSGraph and the codes used in btnChkSave.
    ''' </summary>
    Private Sub GraphChkSetting()
        chkS0.Checked = pelnodexModCommon.modCommon.BaseListR.바이탈그래프.S0
        chkS1.Checked = pelnodexModCommon.modCommon.BaseListR.바이탈그래프.S1
        chkS2.Checked = pelnodexModCommon.modCommon.BaseListR.바이탈그래프.S2
        chkS3.Checked = pelnodexModCommon.modCommon.BaseListR.바이탈그래프.S3
        chkS4.Checked = pelnodexModCommon.modCommon.BaseListR.바이탈그래프.S4
        chkS5.Checked = pelnodexModCommon.modCommon.BaseListR.바이탈그래프.S5
        chkS6.Checked = pelnodexModCommon.modCommon.BaseListR.바이탈그래프.S6
        chkS7.Checked = pelnodexModCommon.modCommon.BaseListR.바이탈그래프.S7
        chkS8.Checked = pelnodexModCommon.modCommon.BaseListR.바이탈그래프.S8
        chkS9.Checked = pelnodexModCommon.modCommon.BaseListR.바이탈그래프.S9
        chkS10.Checked = pelnodexModCommon.modCommon.BaseListR.바이탈그래프.S10
        chkS11.Checked = pelnodexModCommon.modCommon.BaseListR.바이탈그래프.S11
        chkS12.Checked = pelnodexModCommon.modCommon.BaseListR.바이탈그래프.S12
        chkS13.Checked = pelnodexModCommon.modCommon.BaseListR.바이탈그래프.S13
    End Sub

    Private Sub frmSeperateVital_Load(sender As Object, e As EventArgs) Handles Me.Load
        FormLoad = True
    End Sub


    ''' <summary>
    ''' Must be called before History or VSGraph, because both read Gan.Chart and History does
    ''' nothing while it is empty. It also resets the graph date range to the span from one month
    ''' ago until now.
    ''' </summary>
    Public Sub Environment_Setting(ByVal tUsrR As pelnodexVarSetup.clsVarSetup.userRecord, EMRSign As Integer, EMRSignAuto As String,
                                   ByVal Saup As String, ByVal Ymd As String, ByVal Chart As String, ByVal Suname As String,
                                   ByVal Yuhyung As String, ByVal Jinchal As String, ByVal ibymd As String, ByVal bsCode As String,
                                   ByVal Nai As String, ByVal Sex As String, ByVal tPGName As String)
        mUsrR = tUsrR
        Gan = New GanhoRecord
        With Gan
            .Saup = Saup '사업장
            .Ymd = Ymd '진료일자
            ' An empty visit date becomes today as eight digits, yyyyMMdd, which is the form
            ' History compares against vs_ymd.
            If .Ymd = "" Then .Ymd = Format(Date.Now, "yyyyMMdd")
            .Chart = Chart '챠트번호
            .Suname = Suname '환자명
            .Yuhyung = Yuhyung '진료형태
            .Jinchal = Jinchal '진찰
            .Ibymd = ibymd '입원일자
            If .Ibymd = "" Then .Ibymd = Format(Date.Now, "yyyyMMdd")
            ' Fymd takes the admission date after the default has been applied, so it is never
            ' empty here. The History row painter compares dates against it.
            .Fymd = .Ibymd
            .bsCode = bsCode '진료과
            .Nai = Nai '나이
            .Sex = Sex '성별
        End With
        PGName = tPGName
        Me.EMRSign = EMRSign
        Me.EMRSignAuto = EMRSignAuto
        Dim today As Date = Date.Now
        dtiSymd.Value = today.AddMonths(-1)
        dtiEymd.Value = Date.Now
        lblChart.Text = Chart
        lblName.Text = Suname
    End Sub

    ''' <summary>
    ''' Dropping the rows also drops their Tags. TopChange then exits at its empty-sheet check until
    ''' History fills the grid again.
    ''' </summary>
    Public Sub HistoryClear()
        sprVitalHis.Sheets(0).RowCount = 0
    End Sub

    ''' <summary>
    ''' Runs on scrolling. When the viewport's bottom row is the sheet's last row, the next older
    ''' page is appended, which gives the grid endless scrolling back in time.
    ''' </summary>
    Private Sub sprVitalHis_TopChange(sender As Object, e As FarPoint.Win.Spread.TopChangeEventArgs) Handles sprVitalHis.TopChange
        Dim vBot As Integer = sprVitalHis.GetViewportBottomRow(0)
        With sprVitalHis.Sheets(0)
            If .RowCount < 1 Then GoTo cc_Exit
            If vBot >= sprVitalHis.Sheets(0).RowCount - 1 Then
                ' The Tag is cast straight to vitalSignRecord. This relies on History setting a
                ' record on every row it writes. The record's Ymd is the oldest date loaded so
                ' far.
                Dim tR As vitalSignRecord = .Cells(.RowCount - 1, .Columns("일자").Index).Tag
                History(tR.Ymd, True)
            End If
cc_Exit:
        End With
    End Sub

    ''' <summary>
    ''' Fills the grid from the vs table for Gan.Chart. The subquery picks the 30 most recent
    ''' distinct non-cancelled dates up to Ymd, and the outer query returns every non-cancelled row
    ''' on those dates, newest date, time and Auto first. With nextHistory False the grid is cleared
    ''' and dates up to and including Ymd are used. With True, rows are appended and only dates
    ''' strictly older than Ymd are used. Because each page holds all rows of its dates, the strict
    ''' comparison skips the date already shown on the last row: if page one ends on date D30, the
    ''' next call fetches dates before D30.
    ''' </summary>
    Public Sub History(ByVal Ymd As String, Optional nextHistory As Boolean = False)
        If Gan.Chart = "" Then Exit Sub
        Dim preKey As String = ""
        If Not nextHistory Then sprVitalHis.Sheets(0).RowCount = 0

        Dim dt As DataTable
        Dim SQL As String
        ' Limits are read once per call and reused for every row.
        Dim VSSRange = GetVSSRanges()
        SQL = " SELECT * FROM vs a, "
        SQL += "   (SELECT DISTINCT vs_ymd FROM vs "
        SQL += "     WHERE vs_chart = '" & SqlText(Gan.Chart) & "' "
        SQL += "       AND vs_ymd " & IIf(nextHistory, "<", "<=") & " '" & SqlText(Ymd) & "' "
        SQL += "       AND vs_dc <> '1' "
        ' Adds more conditions on vs_ymd, built from the current user and chart. They sit inside
        ' the subquery, so they narrow which dates count toward the 30.
        SQL += pelnodexModCommon.cls열람.MakeQuery("vs_ymd", mUsrR, Gan.Chart, "1")
        SQL += "       ORDER BY vs_ymd DESC LIMIT 30) b"
        SQL += " WHERE a.vs_chart = '" & SqlText(Gan.Chart) & "' "
        SQL += " AND a.vs_ymd = b.vs_ymd "
        SQL += " AND a.vs_dc <> '1' "
        SQL += " ORDER BY a.vs_ymd DESC, a.vs_time DESC, a.vs_auto DESC "

        dt = pelnodexModCommon.modCommon.My_SELECT(pelnodexModCommon.modCommon.myCon, SQL, pelnodexModCommon.modCommon.WSREC.DBDir)
        ' No rows returned leaves the grid as it is, so reaching the oldest page simply stops the
        ' paging.
        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If

        Dim sheet As FarPoint.Win.Spread.SheetView = sprVitalHis.Sheets(0)

        ' BackC alternates between this colour and Nothing at each new date. It restarts here on
        ' every call, so the banding restarts with each appended page.
        Dim BackC As Color = Color.FromArgb(180, 210, 255)
        ' R starts at the last row holding data, and the loop increments it before writing, so
        ' appended rows follow straight after the existing ones.
        Dim R As Integer = sheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
        ' Grows the sheet by the fetched row count plus 100 spare rows. The trim after the loop
        ' removes the unused ones.
        sheet.RowCount = sheet.RowCount + dt.Rows.Count + 100

        For Each tRow As DataRow In dt.Rows
            R += 1
            Dim tVSS As vitalSignRecord = vsReadFromRs(tRow)
            ' Paints cells from column 4 onward using the current BackC. Columns that have their
            ' own back colour get BackC, the others get a lighter tint, and both become Nothing on
            ' the uncoloured band. It runs at the end of each iteration, after BackC may have
            ' toggled for a new date.
            Dim paintRow = Sub()
                               For col As Integer = 4 To sheet.ColumnCount - 1
                                   sheet.Cells(R, col).BackColor = If(sheet.Columns(col).BackColor <> Nothing, BackC, If(BackC <> Nothing, Color.FromArgb(215, 225, 255), Nothing))
                               Next
                               ' Dates are compared as yyyyMMdd strings, where text order equals
                               ' date order. Rows before the first admission date get grey
                               ' identity columns.
                               If tVSS.Ymd < Gan.Fymd Then
                                   sheet.Cells(R, 0, R, 3).BackColor = Color.FromArgb(220, 220, 220)
                               End If
                           End Sub

            ' The date is written only on the first row of each date. BackC toggles on the first
            ' row too, so the first date's rows are uncoloured and the next date's are banded. For
            ' dates A, A, B, the date shows on rows 1 and 3, and row 3 starts the coloured band.
            If Trim(preKey) <> Trim(tVSS.Ymd) Then
                sheet.Cells(R, sheet.Columns("일자").Index).Value = pelnodexModCommon.modCommon.Dtrim(tVSS.Ymd)
                BackC = If(BackC = Nothing, Color.FromArgb(180, 210, 255), Nothing)
                preKey = Trim(tVSS.Ymd)
            End If

            ' The record is stored in the 일자 column's tag. TopChange reads it back to find the next
            ' page's date.
            sheet.Cells(R, sheet.Columns("일자").Index).Tag = tVSS
            ' The C checkbox column is ticked only when Etc3 is exactly "1".
            sheet.Cells(R, sheet.Columns("C").Index).Value = IIf(tVSS.Etc3 = "1", True, False)
            sheet.Cells(R, sheet.Columns("시간").Index).Value = TimeSet(tVSS.Time)
            sheet.Cells(R, sheet.Columns("담당자").Index).Value = tVSS.Nurse
            sheet.Cells(R, sheet.Columns("혈압고").Index).Value = tVSS.Hulap2
            sheet.Cells(R, sheet.Columns("혈압저").Index).Value = tVSS.Hulap1
            sheet.Cells(R, sheet.Columns("맥박").Index).Value = tVSS.Maekbak
            sheet.Cells(R, sheet.Columns("호흡").Index).Value = tVSS.Hohup
            sheet.Cells(R, sheet.Columns("체온").Index).Value = tVSS.Cheon
            sheet.Cells(R, sheet.Columns("체중").Index).Value = tVSS.Weight
            sheet.Cells(R, sheet.Columns("신장").Index).Value = tVSS.Height
            sheet.Cells(R, sheet.Columns("BMI").Index).Value = tVSS.Bmi
            sheet.Cells(R, sheet.Columns("BST").Index).Value = tVSS.Glucose
            sheet.Cells(R, sheet.Columns("SPO2").Index).Value = tVSS.SPO2
            sheet.Cells(R, sheet.Columns("InTake").Index).Value = tVSS.inTake
            sheet.Cells(R, sheet.Columns("Urine").Index).Value = tVSS.Urine
            sheet.Cells(R, sheet.Columns("Stools").Index).Value = tVSS.Stools
            sheet.Cells(R, sheet.Columns("Total Fluids").Index).Value = tVSS.Fluids
            sheet.Cells(R, sheet.Columns("Blood").Index).Value = tVSS.Blood
            sheet.Cells(R, sheet.Columns("Aspiration").Index).Value = tVSS.Aspiration
            sheet.Cells(R, sheet.Columns("Drainage").Index).Value = tVSS.Drainage
            sheet.Cells(R, sheet.Columns("Vomitus").Index).Value = tVSS.Vomitus
            sheet.Cells(R, sheet.Columns("비고").Index).Value = tVSS.Etc4
            sheet.Cells(R, sheet.Columns("Username").Index).Value = tVSS.USERNAME
            sheet.Cells(R, sheet.Columns("Auto").Index).Value = tVSS.Auto
            sheet.Cells(R, sheet.Columns("입력일시").Index).Value = String.Format("{0:yyyy-MM-dd HH:mm:ss}", pelnodexModCommon.modCommon.getDate(tVSS.inDate, Date.MinValue))
            sheet.Cells(R, sheet.Columns("일괄").Index).Value = tVSS.Etc1

            ' ---------------------
            pelnodexModComSpread.modComSpread.CellX(sheet, R, "혈압고").ForeColor = GetVSSResultColor(VSSValue("BloodPressureHigh", tVSS.Hulap2, VSSRange))
            pelnodexModComSpread.modComSpread.CellX(sheet, R, "혈압저").ForeColor = GetVSSResultColor(VSSValue("BloodPressureLow", tVSS.Hulap1, VSSRange))
            pelnodexModComSpread.modComSpread.CellX(sheet, R, "맥박").ForeColor = GetVSSResultColor(VSSValue("Pulse", tVSS.Maekbak, VSSRange))
            pelnodexModComSpread.modComSpread.CellX(sheet, R, "호흡").ForeColor = GetVSSResultColor(VSSValue("Respiration", tVSS.Hohup, VSSRange))
            pelnodexModComSpread.modComSpread.CellX(sheet, R, "체온").ForeColor = GetVSSResultColor(VSSValue("BodyTemp", tVSS.Cheon, VSSRange))
            pelnodexModComSpread.modComSpread.CellX(sheet, R, "체중").ForeColor = GetVSSResultColor(VSSValue("Weight", tVSS.Weight, VSSRange))
            pelnodexModComSpread.modComSpread.CellX(sheet, R, "신장").ForeColor = GetVSSResultColor(VSSValue("Height", tVSS.Height, VSSRange))
            pelnodexModComSpread.modComSpread.CellX(sheet, R, "BMI").ForeColor = GetVSSResultColor(VSSValue("BMI", tVSS.Bmi, VSSRange))
            pelnodexModComSpread.modComSpread.CellX(sheet, R, "BST").ForeColor = GetVSSResultColor(VSSValue("BST", tVSS.Glucose, VSSRange))
            pelnodexModComSpread.modComSpread.CellX(sheet, R, "SPO2").ForeColor = GetVSSResultColor(VSSValue("SPO2", tVSS.SPO2, VSSRange))
            pelnodexModComSpread.modComSpread.CellX(sheet, R, "InTake").ForeColor = GetVSSResultColor(VSSValue("InTake", tVSS.inTake, VSSRange))
            pelnodexModComSpread.modComSpread.CellX(sheet, R, "Urine").ForeColor = GetVSSResultColor(VSSValue("Urine", tVSS.Urine, VSSRange))
            pelnodexModComSpread.modComSpread.CellX(sheet, R, "Stools").ForeColor = GetVSSResultColor(VSSValue("Stools", tVSS.Stools, VSSRange))
            pelnodexModComSpread.modComSpread.CellX(sheet, R, "Total Fluids").ForeColor = GetVSSResultColor(VSSValue("TotalFluids", tVSS.Fluids, VSSRange))
            pelnodexModComSpread.modComSpread.CellX(sheet, R, "Blood").ForeColor = GetVSSResultColor(VSSValue("Blood", tVSS.Blood, VSSRange))
            pelnodexModComSpread.modComSpread.CellX(sheet, R, "Aspiration").ForeColor = GetVSSResultColor(VSSValue("Aspiration", tVSS.Aspiration, VSSRange))
            pelnodexModComSpread.modComSpread.CellX(sheet, R, "Drainage").ForeColor = GetVSSResultColor(VSSValue("Drainage", tVSS.Drainage, VSSRange))
            pelnodexModComSpread.modComSpread.CellX(sheet, R, "Vomitus").ForeColor = GetVSSResultColor(VSSValue("Vomitus", tVSS.Vomitus, VSSRange))

            paintRow()
        Next
        ' Trims the spare rows so that the last sheet row is the last written row. TopChange
        ' depends on this to detect the bottom.
        sheet.RowCount = sheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1

        dt = Nothing
    End Sub

    ''' <summary>
    ''' Maps the codes from VSSValue to colours: "0" is in range or unchecked (black), "1" is above
    ''' the maximum (red), and "2" is below the minimum (blue). VSSValue returns only these three
    ''' codes.
    ''' </summary>
    Public Function GetVSSResultColor(ByVal oSign As String) As Color
        Select Case oSign
            Case "0" : Return Color.Black
            Case "1" : Return Color.Red
            Case "2" : Return Color.Blue
        End Select
    End Function

    ''' <summary>
    ''' Builds measurement limits from base-list rows in group VSS. Each row's Myung is converted
    ''' with Val, so non-numeric text becomes 0, and a repeated code keeps the last row read. A
    ''' measurement gets a range only when both its Min and Max codes exist. For example, PulseMin
    ''' 60 and PulseMax 100 give "Pulse" → (60, 100).
    ''' </summary>
    Private Function GetVSSRanges() As Dictionary(Of String, Tuple(Of Double, Double))
        Dim sql As String = "SELECT bl_code, bl_myung FROM baselist WHERE bl_gubun = 'VSS'"
        Dim results = pelnodexModCommon.modCommon.DpQuery(Of pelnodexModels.Cs2002.Baselist)(pelnodexModCommon.modCommon.myCon, sql, Nothing, "cs2002")

        Dim vssRanges As New Dictionary(Of String, Tuple(Of Double, Double))
        Dim bsValues As New Dictionary(Of String, Double)

        For Each row In results
            bsValues(row.Code) = Val(row.Myung)
        Next

        ' The keys here are the codes History passes to VSSValue. The value pairs are the
        ' base-list code names looked up in bsValues.
        Dim configPairs As New Dictionary(Of String, Tuple(Of String, String)) From {
            {"BloodPressureHigh", Tuple.Create("BloodPressureHighMin", "BloodPressureHighMax")},
            {"BloodPressureLow", Tuple.Create("BloodPressureLowMin", "BloodPressureLowMax")},
            {"Pulse", Tuple.Create("PulseMin", "PulseMax")},
            {"Respiration", Tuple.Create("RespirationMin", "RespirationMax")},
            {"Weight", Tuple.Create("WeightMin", "WeightMax")},
            {"Height", Tuple.Create("HeightMin", "HeightMax")},
            {"BodyTemp", Tuple.Create("BodyTempMin", "BodyTempMax")},
            {"BMI", Tuple.Create("BMIMin", "BMIMax")},
            {"BST", Tuple.Create("BSTMin", "BSTMax")},
            {"SPO2", Tuple.Create("SPO2Min", "SPO2Max")},
            {"InTake", Tuple.Create("InTakeMin", "InTakeMax")},
            {"Urine", Tuple.Create("UrineMin", "UrineMax")},
            {"Stools", Tuple.Create("StoolsMin", "StoolsMax")},
            {"TotalFluids", Tuple.Create("TotalFluidsMin", "TotalFluidsMax")},
            {"Blood", Tuple.Create("BloodMin", "BloodMax")},
            {"Aspiration", Tuple.Create("AspirationMin", "AspirationMax")},
            {"Drainage", Tuple.Create("DrainageMin", "DrainageMax")},
            {"Vomitus", Tuple.Create("VomitusMin", "VomitusMax")}
        }

        For Each kvp In configPairs
            Dim codeMin As String = kvp.Value.Item1
            Dim codeMax As String = kvp.Value.Item2
            If bsValues.ContainsKey(codeMin) AndAlso bsValues.ContainsKey(codeMax) Then
                vssRanges(kvp.Key) = Tuple.Create(bsValues(codeMin), bsValues(codeMax))
            End If
        Next

        Return vssRanges
    End Function

    ''' <summary>
    ''' Returns "0" when the code has no range or both limits are 0, "1" when the value is above the
    ''' maximum, "2" when it is below the minimum, and "0" otherwise. Val turns empty or non-numeric
    ''' text into 0. With the range (60, 100), "120" gives "1", "50" gives "2", "80" gives "0", and
    ''' "" gives "2".
    ''' </summary>
    Private Function VSSValue(ByVal Code As String, ByVal Value As String, vssRanges As Dictionary(Of String, Tuple(Of Double, Double))) As String
        Dim oResult As String

        If Not vssRanges.ContainsKey(Code) Then
            Return "0"
        End If

        Dim bsValue As Double = Val(Value)
        Dim minValue As Double = vssRanges(Code).Item1
        Dim maxValue As Double = vssRanges(Code).Item2

        ' Both limits at 0 are treated as not configured, so nothing is flagged.
        If minValue = 0 AndAlso maxValue = 0 Then
            oResult = "0"
        ElseIf bsValue > maxValue Then
            oResult = "1"
        ElseIf bsValue < minValue Then
            oResult = "2"
        Else
            oResult = "0"
        End If

        Return oResult
    End Function

    ''' <summary>
    ''' Turns stored hhmm text into hh:mm. Spaces become zeros first, so " 930" becomes "0930" and
    ''' then "09:30". Blank input returns "".
    ''' </summary>
    Private Function TimeSet(ByVal TimeStr As String) As String
        If Trim(TimeStr) = "" Then Return ""
        TimeStr = Replace(TimeStr, " ", "0")
        TimeStr = Strings.Left(TimeStr, 2) & ":" & Mid(TimeStr, 3, 2)
        Return TimeStr
    End Function

    ''' <summary>
    ''' Each text column is joined with "" before trimming, so a DBNull value reads as an empty
    ''' string. vs_auto is assigned directly to a Double, so that column must not be null.
    ''' </summary>
    Public Function vsReadFromRs(ByVal dR As DataRow) As vitalSignRecord
        Dim tR As vitalSignRecord
        With tR
            .Auto = dR.Item("vs_auto")
            .Saup = Trim(dR.Item("vs_saup") & "") '사업장
            .Chart = Trim(dR.Item("vs_chart") & "") '챠트번호
            ' The row's admission date is kept in FIbymd. Ibymd stays unset.
            .FIbymd = Trim(dR.Item("vs_ibymd") & "")
            .Ymd = Trim(dR.Item("vs_ymd") & "") 'EMR-BH_JINCHAL_CLS
            .Time = Trim(dR.Item("vs_time") & "") 'EMR-BH_JINCHAL_CLS
            .Teymd = Trim(dR.Item("vs_teymd") & "") '토탈수정일
            .Yuhyung = Trim(dR.Item("vs_yuhyung") & "") '유형
            .bsCode = Trim(dR.Item("vs_bscode") & "") '진료과
            .Jinchal = Trim(dR.Item("vs_jinchal") & "") '진찰
            .Suname = Trim(dR.Item("vs_suname") & "") '환자명
            .Nurse = Trim(dR.Item("vs_nurse") & "") '담당자 코드
            .Weymd = Trim(dR.Item("vs_weymd") & "") '작성일자
            .Hulap1 = Trim(dR.Item("vs_hulap1") & "") '혈압(저)
            .Hulap2 = Trim(dR.Item("vs_hulap2") & "") '혈압(고)
            .Maekbak = Trim(dR.Item("vs_maekbak") & "") '맥박
            .Cheon = Trim(dR.Item("vs_cheon") & "") '체온
            .Hohup = Trim(dR.Item("vs_hohup") & "") '호흡
            .Weight = Trim(dR.Item("vs_weight") & "") '몸무게
            .Height = Trim(dR.Item("vs_height") & "") '키
            .Bmi = Trim(dR.Item("vs_bmi") & "") '비만지수
            ' When no BMI is stored but both weight and height are present, BMI is computed from
            ' them.
            If Trim(.Bmi) = "" And Trim(.Weight) <> "" And Trim(.Height) <> "" Then .Bmi = bmiCalculate(.Weight, .Height)
            .inTake = Trim(dR.Item("vs_intake") & "") 'inTake
            .Urine = Trim(dR.Item("vs_urine") & "") 'Urine
            .Stools = Trim(dR.Item("vs_stools") & "") 'Stools
            .Fluids = Trim(dR.Item("vs_fluids") & "") 'Fluids
            .Blood = Trim(dR.Item("vs_blood") & "") 'Blood
            .Aspiration = Trim(dR.Item("vs_aspiration") & "") 'Aspiration
            .Drainage = Trim(dR.Item("vs_drainage") & "") 'Drainage
            .Vomitus = Trim(dR.Item("vs_vomitus") & "") 'Vomitus
            .USERNAME = Trim(dR.Item("vs_username") & "") 'USER
            .Glucose = Trim(dR.Item("vs_glucose") & "") '혈당
            .SPO2 = Trim(dR.Item("vs_spo2") & "")
            .Etc1 = Trim(dR.Item("vs_etc1") & "") '기타사항
            .Etc2 = Trim(dR.Item("vs_etc2") & "")
            .Etc3 = Trim(dR.Item("vs_etc3") & "")
            .Etc4 = Trim(dR.Item("vs_etc4") & "")
            .Etc5 = Trim(dR.Item("vs_etc5") & "")
            .Dc = ""
            .inDate = Trim(dR.Item("vs_indate") & "")
            .Update = Trim(dR.Item("vs_update") & "")
            .dcDate = Trim(dR.Item("vs_dcdate") & "")
            .upUser = Trim(dR.Item("vs_upuser") & "")
            .dcUser = Trim(dR.Item("vs_dcuser") & "")
            .inSign = ""
            .upSign = ""
            .dcSign = ""
            .inCert = Trim(dR.Item("vs_incert") & "")
            .upCert = Trim(dR.Item("vs_upcert") & "")
            .dcCert = Trim(dR.Item("vs_dccert") & "")
            .Etc6 = Trim(dR.Item("vs_etc6") & "")
            .Etc7 = Trim(dR.Item("vs_etc7") & "")
            .Etc8 = Trim(dR.Item("vs_etc8") & "")
            .Etc9 = Trim(dR.Item("vs_etc9") & "")
            .Etc10 = Trim(dR.Item("vs_etc10") & "")
            .Shift = Trim(dR.Item("vs_shift") & "")
        End With
        Return tR
    End Function

    ''' <summary>
    ''' Writes vsValue into the first empty slot from index 0 through Inxs and stops. If every slot
    ''' is filled, nothing is written. The array is shared with the caller, and Inxs must be below
    ''' its length.
    ''' </summary>
    Public Sub vsTimeAdd(ByVal vsTimes() As String, ByVal vsValue As String, ByVal Inxs As Long)
        For n As Integer = 0 To Inxs
            If vsTimes(n) = "" Then
                vsTimes(n) = vsValue
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Opens the column editor for the grid saved in CMS.Tag, which the cell-click handler sets.
    ''' The saved layout is then reapplied to sprVitalHis.
    ''' </summary>
    Private Sub 열위치변경ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 열위치변경ToolStripMenuItem.Click
        pelnodexControls.cls스프레드칼럼수정.FormLoad(CType(CMS.Tag, FarPoint.Win.Spread.FpSpread), Nothing)
        SpreadColumnSetting()
    End Sub

    Private Sub SpreadColumnSetting()
        pelnodexControls.cls스프레드칼럼수정.SettingLoad(sprVitalHis, Nothing)
    End Sub

    Public Function bmiCalculate(ByVal vsWeight As String, ByVal vsHeight As String) As String
        Return pelnodexModCommon.CalculateUtils.CalculateBMI(vsWeight, vsHeight)
    End Function

    ''' <summary>
    ''' Selects vs_ymd, vs_time and the columns for the checked boxes within the chosen date range,
    ''' oldest first, then builds one line series per selected column. The series are cleared first,
    ''' so an empty result leaves the chart blank.
    ''' </summary>
    Private Sub VSGraph()
        Dim dFrom As String = Format(dtiSymd.Value, "yyyyMMdd")
        Dim dTo As String = Format(dtiEymd.Value, "yyyyMMdd")
        Dim chkVS() As CheckBox = {chkS0, chkS1, chkS2, chkS3, chkS4, chkS5, chkS6,
                                   chkS7, chkS8, chkS9, chkS10, chkS11, chkS12, chkS13}
        Dim X_Data As List(Of String)
        Dim tSeries As DataVisualization.Charting.Series

        Me.chtVital.Series.Clear()
        Dim dt As DataTable
        Dim SQL As String = " SELECT vs_ymd, vs_time "
        ' Index-to-column map. Box 0 adds both blood-pressure columns, and the order must stay
        ' aligned with GraphChkSetting and btnChkSave.
        For inx As Integer = 0 To 13
            If chkVS(inx).Checked Then
                Select Case inx
                    Case 0
                        SQL += " , vs_hulap2  ,vs_hulap1 "
                    Case 1
                        SQL += " , vs_maekbak  "
                    Case 2
                        SQL += " , vs_hohup  "
                    Case 3
                        SQL += " , vs_cheon "
                    Case 4
                        SQL += " , vs_glucose "
                    Case 5
                        SQL += " , vs_intake  "
                    Case 6
                        SQL += " , vs_weight  "
                    Case 7
                        SQL += " , vs_urine  "
                    Case 8
                        SQL += " , vs_stools "
                    Case 9
                        SQL += " , vs_fluids "
                    Case 10
                        SQL += " , vs_blood "
                    Case 11
                        SQL += " , vs_aspiration "
                    Case 12
                        SQL += " , vs_drainage "
                    Case 13
                        SQL += " , vs_vomitus "
                End Select
            End If
        Next
        SQL += " FROM vs "
        SQL += " WHERE vs_chart = '" & SqlText(Gan.Chart) & "' "
        ' Both range ends are yyyyMMdd strings compared as text, and both ends are included.
        SQL += " AND vs_ymd >= '" & dFrom & "' "
        SQL += " AND vs_ymd <= '" & dTo & "' "
        SQL += " AND vs_dc <> '1' "
        SQL += " ORDER BY vs_ymd, vs_time ASC "
        dt = pelnodexModCommon.modCommon.My_SELECT(pelnodexModCommon.modCommon.myCon, SQL, pelnodexModCommon.modCommon.WSREC.DBDir)

        X_Data = New List(Of String)
        If dt.Rows.Count = 0 Then
            dt.Dispose()
            Exit Sub
        End If

        ' -------

        Dim dataColumnDatas As New Dictionary(Of String, List(Of String))

        For Each tRow As DataRow In dt.Rows
            ' Adds only columns present in the result, so unchecked measurements get no series.
            ' Empty text becomes Nothing. A series is created the first time its name is seen.
            ' Every list gains one entry per row, so each holds as many values as X_Data has
            ' labels.
            Dim AddSeries = Sub(X_Name As String, FieldName As String)
                                If tRow.Table.Columns.Contains(FieldName) Then
                                    Dim value As String = Trim(tRow.Item(FieldName) & "")
                                    value = If(value = "", Nothing, value)
                                    If dataColumnDatas.ContainsKey(X_Name) Then
                                        dataColumnDatas(X_Name).Add(value)
                                    Else
                                        Dim values As New List(Of String)
                                        values.Add(value)
                                        dataColumnDatas.Add(X_Name, values)
                                        tSeries = New DataVisualization.Charting.Series
                                        tSeries.ChartType = DataVisualization.Charting.SeriesChartType.Line
                                        tSeries.MarkerColor = Color.Red
                                        tSeries.MarkerStyle = DataVisualization.Charting.MarkerStyle.Triangle
                                        tSeries.Name = X_Name
                                        chtVital.Series.Add(tSeries)
                                    End If
                                End If
                            End Sub
            AddSeries("혈압(고)", "vs_hulap2")
            AddSeries("혈압(저)", "vs_hulap1")
            AddSeries("맥박", "vs_maekbak")
            AddSeries("호흡", "vs_hohup")
            AddSeries("체온", "vs_cheon")
            AddSeries("BST", "vs_glucose")
            AddSeries("InTake", "vs_intake")
            AddSeries("체중", "vs_weight")
            AddSeries("Urine", "vs_urine")
            AddSeries("Stools", "vs_stools")
            AddSeries("Fluid", "vs_fluids")
            AddSeries("Blood", "vs_blood")
            AddSeries("Aspiration", "vs_aspiration")
            AddSeries("Drainage", "vs_drainage")
            AddSeries("Vomitus", "vs_vomitus")
            ' Each X label has three lines: year, MM-dd and hh:mm, built from vs_ymd and vs_time.
            Dim tYmd As String = Trim(tRow.Item("vs_ymd") & "")
            Dim tYear As String = Strings.Left(tYmd, 4)
            Dim tMonth As String = Mid(tYmd, 5, 2)
            Dim tDay As String = Mid(tYmd, 7, 2)
            Dim tTime As String = Trim(tRow.Item("vs_time") & "")
            tTime = Strings.Left(tTime, 2) & ":" & Mid(tTime, 3, 2)
            X_Data.Add(tYear & vbCrLf & tMonth & "-" & tDay & vbCrLf & tTime)
        Next
        dt.Dispose()

        ' The Y axis is not forced to start at zero, and NaN limits let it scale to the data after
        ' RecalculateAxesScale.
        With chtVital.ChartAreas(0)
            .AxisX.MajorGrid.Enabled = False
            .AxisY.MajorGrid.LineColor = Color.LightBlue
            .AxisY.IsMarginVisible = False
            .AxisY.IntervalAutoMode = CType(-1, DataVisualization.Charting.IntervalAutoMode)
            .AxisY.IsStartedFromZero = False
            .AxisY.Maximum = Double.NaN
            .AxisY.Minimum = Double.NaN
            .RecalculateAxesScale()
        End With

        For Each dataColumnName In dataColumnDatas.Keys
            Dim dataValues As List(Of String) = dataColumnDatas(dataColumnName)
            ' DataBindXY pairs labels and values by position, which is why each value list must
            ' match X_Data in length.
            chtVital.Series(dataColumnName).Points.DataBindXY(X_Data, dataValues)
            For Each dataPoint In chtVital.Series(dataColumnName).Points
                ' Points whose Y value is 0 get no value label and no legend entry. All other
                ' points show their value.
                If dataPoint.YValues(0) = 0 Then
                    dataPoint.IsValueShownAsLabel = False
                    dataPoint.IsVisibleInLegend = False
                Else
                    dataPoint.IsValueShownAsLabel = True
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Doubles backslashes, then single quotes, so the text can sit inside a quoted SQL literal:
    ''' a'b\c becomes a''b\\c.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        Return Replace(Replace(value, "\", "\\"), "'", "''")
    End Function

    Private Sub btnChtSearch_Click(sender As Object, e As EventArgs) Handles btnChtSearch.Click
        VSGraph()
    End Sub

    ''' <summary>
    ''' Page 0 reloads the history from the visit date, clearing the grid first. Any other page
    ''' redraws the graph.
    ''' </summary>
    Private Sub XtraTabControl1_TabIndexChanged(sender As Object, e As EventArgs) Handles XtraTabControl1.SelectedPageChanged
        If XtraTabControl1.SelectedTabPageIndex = 0 Then
            History(Gan.Ymd, False)
        Else
            VSGraph()
        End If
    End Sub

    Private Sub btnSetting_Click(sender As Object, e As EventArgs) Handles btnSetting.Click
        dispSet.Save(Settings.KindOfDisplay.VitalSign)
    End Sub

    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        dispSet.Clear(Settings.KindOfDisplay.VitalSign)
    End Sub

    ''' <summary>
    ''' Disposing the form closes it.
    ''' </summary>
    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        MyBase.Dispose()
    End Sub

    ''' <summary>
    ''' Records the clicked grid so the column menu knows which spread to edit.
    ''' </summary>
    Private Sub sprVitalHis_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprVitalHis.CellClick
        CMS.Tag = sprVitalHis
    End Sub

    ''' <summary>
    ''' Stores each box's state as S0–S13 in the 바이탈그래프 group. The boxes are loaded only in New, so
    ''' the message tells the user the change applies after reopening.
    ''' </summary>
    Private Sub btnChkSave_Click(sender As Object, e As EventArgs) Handles btnChkSave.Click
        SaveCheckBox(chkS0, "바이탈그래프", "S0")
        SaveCheckBox(chkS1, "바이탈그래프", "S1")
        SaveCheckBox(chkS2, "바이탈그래프", "S2")
        SaveCheckBox(chkS3, "바이탈그래프", "S3")
        SaveCheckBox(chkS4, "바이탈그래프", "S4")
        SaveCheckBox(chkS5, "바이탈그래프", "S5")
        SaveCheckBox(chkS6, "바이탈그래프", "S6")
        SaveCheckBox(chkS7, "바이탈그래프", "S7")
        SaveCheckBox(chkS8, "바이탈그래프", "S8")
        SaveCheckBox(chkS9, "바이탈그래프", "S9")
        SaveCheckBox(chkS10, "바이탈그래프", "S10")
        SaveCheckBox(chkS11, "바이탈그래프", "S11")
        SaveCheckBox(chkS12, "바이탈그래프", "S12")
        SaveCheckBox(chkS13, "바이탈그래프", "S13")
        pelnodexModCommon.modCommon.Msg("진료실 종료후 다시 열어주셔야 적용됩니다!", MessageBoxButtons.OK, 1, "")
    End Sub

    ''' <summary>
    ''' chkBox is typed Object, so Checked is resolved at run time. A checked box replaces the
    ''' base-list entry for Code and Myung, and an unchecked one deletes it.
    ''' </summary>
    Public Sub SaveCheckBox(ByVal chkBox As Object, ByVal Code As String, ByVal Myung As String)
        If chkBox.Checked Then
            pelnodexModCommon.clsBaseList.Replace(Code, Myung)
        Else
            pelnodexModCommon.clsBaseList.Delete(Code, Myung)
        End If
    End Sub
End Class
