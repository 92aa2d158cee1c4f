' The intake/output panel (IOSheet tab) of the consultation screens: the chart's I/O readings (the I/O columns of table vs),
' newest first; below, a new reading that 저장 adds to vs, and 삭제 cancels the selected one.
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon

Namespace ComPublic
    Public Class frmIOSheet
        Inherits RecordPanel

        Dim usr As pelnodexVarSetup.clsVarSetup.userRecord, pt As New Dictionary(Of String, String), PGName As String = ""
        ReadOnly boxes As New Dictionary(Of String, TextBox)
        Const IoCols As String = "vs_intake AS InTake, vs_fluids AS `Total Fluids`, vs_urine AS Urine, vs_stools AS Stools, vs_vomitus AS Vomitus, vs_drainage AS Drainage, vs_aspiration AS Aspiration, vs_blood AS Blood"

        Sub New()
            For Each f In {"time:시간", "intake:InTake", "fluids:Fluids", "urine:Urine", "stools:Stools", "vomitus:Vomitus", "drainage:Drainage", "aspiration:Aspiration", "blood:Blood"}
                boxes(f.Split(":"c)(0)) = AddBox(f.Split(":"c)(1), 42)
            Next
            AddButton("저장", Sub()
                                If frmVital.SaveVs(pt, usr, "", boxes) Then IOSheetLoad_History("", False)
                            End Sub)
            AddButton("삭제", Sub()
                                If frmVital.CancelVs(SelectedKey(), usr) Then IOSheetLoad_History("", False)
                            End Sub)
        End Sub

        Public Sub Environment_Setting(tUsrR As pelnodexVarSetup.clsVarSetup.userRecord, Saup As String, Ymd As String, Chart As String, Suname As String, Yuhyung As String,
                                       Jinchal As String, ibymd As String, bsCode As String, Nai As String, Sex As String, tPGName As String)
            usr = tUsrR : PGName = tPGName
            pt = frmVital.Patient(Saup, Ymd, Chart, Suname, Yuhyung, Jinchal, ibymd, bsCode)
            spr.Sheets(0).RowCount = 0
        End Sub

        ' The readings before Ymd (all when Ymd is ""), 100 a page; nextHistory appends the page before the last row shown.
        Public Sub IOSheetLoad_History(Ymd As String, nextHistory As Boolean)
            If pt.Count = 0 OrElse pt("chart") = "" Then Exit Sub
            FillRows(nextHistory, "SELECT vs_auto, vs_ymd AS 일자, vs_time AS 시간, " & IoCols & ", vs_nurse AS 담당자 FROM vs WHERE vs_chart = @chart AND vs_dc <> '1' " &
                     "AND CONCAT(vs_intake, vs_fluids, vs_urine, vs_stools, vs_vomitus, vs_drainage, vs_aspiration, vs_blood) <> '' AND vs_ymd " & If(nextHistory, "<", "<=") & " @ymd " &
                     "ORDER BY vs_ymd DESC, vs_time DESC, vs_auto DESC LIMIT 100", WSREC.DBDir, New MySqlParameter("@chart", pt("chart")), New MySqlParameter("@ymd", If(Ymd = "", "99999999", Ymd)))
        End Sub
    End Class
End Namespace
