' The vital-sign panel (VitalSign tab) of the consultation screens: the chart's readings (table vs) up to the visit's date,
' newest first, 30 dates a page; below, a new reading (time, blood pressure, pulse, respiration, temperature, weight,
' height, BST, SpO2) that 저장 adds, and 삭제 cancels the selected one (vs_dc '1').
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon

Namespace ComPublic
    Public Class frmVital
        Inherits RecordPanel

        ''' <summary>
        ''' Environment_Setting sets these. EMRSignAuto is written as vs_incert by SaveVs.
        ''' </summary>
        Public mUsrR As pelnodexVarSetup.clsVarSetup.userRecord, EMRSign As Integer, EMRSignAuto As String = "", PGName As String = ""
        ''' <summary>
        ''' Holds the patient keys that SaveVs writes as vs_ columns. It stays empty until
        ''' Environment_Setting, so History and SaveVs do nothing before then.
        ''' </summary>
        Friend Pt As New Dictionary(Of String, String)
        Dim lastYmd As String = ""
        ''' <summary>
        ''' Keyed by the vs column name without its vs_ prefix. SaveVs builds column and parameter
        ''' names from these keys.
        ''' </summary>
        ReadOnly boxes As New Dictionary(Of String, TextBox)

        Sub New()
            ' Each entry is "column:label" split at the colon. For example, "hulap2:혈압고" gives the
            ' key hulap2, a box labelled 혈압고, and the column vs_hulap2 on save.
            For Each f In {"time:시간", "hulap2:혈압고", "hulap1:혈압저", "maekbak:맥박", "hohup:호흡", "cheon:체온", "weight:체중", "height:신장", "glucose:BST", "spo2:SPO2"}
                boxes(f.Split(":"c)(0)) = AddBox(f.Split(":"c)(1), 42)
            Next
            AddButton("저장", Sub()
                                ' History reloads from the visit's date only when a row was
                                ' actually inserted.
                                If SaveVs(Pt, mUsrR, EMRSignAuto, boxes) Then History(Pt("ymd"))
                            End Sub)
            AddButton("삭제", Sub()
                                If CancelVs(SelectedKey(), mUsrR) Then History(Pt("ymd"))
                            End Sub)
        End Sub

        Public Sub Environment_Setting(tUsrR As pelnodexVarSetup.clsVarSetup.userRecord, EMRSign As Integer, EMRSignAuto As String, Saup As String, Ymd As String, Chart As String,
                                       Suname As String, Yuhyung As String, Jinchal As String, ibymd As String, bsCode As String, Nai As String, Sex As String, tPGName As String)
            mUsrR = tUsrR : Me.EMRSign = EMRSign : Me.EMRSignAuto = EMRSignAuto & "" : PGName = tPGName
            ' Patient replaces an empty Ymd with today's date, so Pt("ymd") always has a value for
            ' the reloads after 저장 and 삭제.
            Pt = Patient(Saup, Ymd, Chart, Suname, Yuhyung, Jinchal, ibymd, bsCode)
            spr.Sheets(0).RowCount = 0
        End Sub

        ' Up to 30 dates of readings on or before Ymd; nextHistory appends the 30 dates before Ymd.
        Public Sub History(Ymd As String, Optional nextHistory As Boolean = False)
            ' Pt is empty before Environment_Setting, and a chart is needed to filter vs.
            If Pt.Count = 0 OrElse Pt("chart") = "" Then Exit Sub
            ' The inner query picks the 30 latest distinct dates. It is wrapped in the derived
            ' table d because MySQL rejects LIMIT directly inside an IN subquery. With nextHistory
            ' the comparison becomes "<", so the next page starts strictly before Ymd. An empty
            ' Ymd becomes "99999999", which sorts after any eight-digit date, so every date
            ' qualifies.
            FillRows(nextHistory, "SELECT vs_auto, vs_ymd AS 일자, vs_time AS 시간, vs_hulap2 AS 혈압고, vs_hulap1 AS 혈압저, vs_maekbak AS 맥박, vs_hohup AS 호흡, vs_cheon AS 체온, " &
                     "vs_weight AS 체중, vs_height AS 신장, vs_bmi AS BMI, vs_glucose AS BST, vs_spo2 AS SPO2, vs_nurse AS 담당자 FROM vs WHERE vs_chart = @chart AND vs_dc <> '1' AND vs_ymd IN " &
                     "(SELECT vs_ymd FROM (SELECT DISTINCT vs_ymd FROM vs WHERE vs_chart = @chart AND vs_dc <> '1' AND vs_ymd " & If(nextHistory, "<", "<=") & " @ymd ORDER BY vs_ymd DESC LIMIT 30) d) " &
                     "ORDER BY vs_ymd DESC, vs_time DESC, vs_auto DESC", WSREC.DBDir, New MySqlParameter("@chart", Pt("chart")), New MySqlParameter("@ymd", If(Ymd = "", "99999999", Ymd)))
        End Sub

        Friend Shared Function Patient(Saup As String, Ymd As String, Chart As String, Suname As String, Yuhyung As String, Jinchal As String, ibymd As String, bsCode As String) As Dictionary(Of String, String)
            Return New Dictionary(Of String, String) From {{"saup", Saup & ""}, {"ymd", If(Ymd & "" = "", Format(Date.Now, "yyyyMMdd"), Ymd)}, {"chart", Chart & ""}, {"suname", Suname & ""},
                {"yuhyung", Yuhyung & ""}, {"jinchal", Jinchal & ""}, {"ibymd", ibymd & ""}, {"bscode", bsCode & ""}}
        End Function

        ' A new vs row of the patient with the values typed in boxes (keyed by column, vs_ left off); False when all are empty.
        Friend Shared Function SaveVs(pt As Dictionary(Of String, String), usr As pelnodexVarSetup.clsVarSetup.userRecord, sign As String, boxes As Dictionary(Of String, TextBox)) As Boolean
            ' A time with no reading counts as empty.
            If pt.Count = 0 OrElse pt("chart") = "" OrElse boxes.Where(Function(b) b.Key <> "time").All(Function(b) Trim(b.Value.Text) = "") Then Return False
            Dim cols As New List(Of String), prms As New List(Of MySqlParameter)
            For Each kv In pt
                cols.Add("vs_" & kv.Key) : prms.Add(New MySqlParameter("@" & kv.Key, kv.Value))
            Next
            For Each kv In boxes
                cols.Add("vs_" & kv.Key) : prms.Add(New MySqlParameter("@" & kv.Key, Trim(kv.Value.Text)))
            Next
            ' BMI is stored only when height is above zero, which avoids dividing by zero. For
            ' example, weight 70 and height 175 give 70 / 1.75² = 22.857, stored as "22.9".
            If boxes.ContainsKey("weight") AndAlso boxes.ContainsKey("height") AndAlso Val(boxes("height").Text) > 0 Then
                cols.Add("vs_bmi") : prms.Add(New MySqlParameter("@bmi", Format(Val(boxes("weight").Text) / (Val(boxes("height").Text) / 100) ^ 2, "0.0")))
            End If
            ' Each entry is "name:value". The value is everything after the first colon, so a
            ' value that itself contains a colon stays whole.
            For Each c In {"nurse:" & usr.ID, "username:" & usr.Name, "indate:" & Now14(), "weymd:" & Format(Date.Now, "yyyyMMdd"), "dc:0", "incert:" & sign}
                cols.Add("vs_" & c.Split(":"c)(0)) : prms.Add(New MySqlParameter("@" & c.Split(":"c)(0), c.Substring(c.IndexOf(":"c) + 1)))
            Next
            My_SELECT(myCon, "INSERT INTO vs (" & String.Join(", ", cols) & ") VALUES (" & String.Join(", ", prms.Select(Function(p) p.ParameterName)) & ")", WSREC.DBDir, prms.ToArray())
            ' The boxes are cleared only after the insert has run.
            For Each b In boxes.Values : b.Text = "" : Next
            Return True
        End Function

        Friend Shared Function CancelVs(key As Object, usr As pelnodexVarSetup.clsVarSetup.userRecord) As Boolean
            ' Answering No returns False, so the caller does not reload.
            If key Is Nothing OrElse Msg("선택한 기록을 삭제하시겠습니까?", MessageBoxButtons.YesNo) = DialogResult.No Then Return False
            ' The row is kept and only marked with vs_dc '1'. History filters out those rows, so
            ' the reading disappears from the list.
            DpExecute(myCon, "UPDATE vs SET vs_dc = '1', vs_dcuser = @user, vs_dcdate = @now WHERE vs_auto = @auto", New With {.user = usr.ID & "", .now = Now14(), .auto = key}, WSREC.DBDir)
            Return True
        End Function
    End Class
End Namespace
