' Stands in for the in-house pelnodexControls menus of ClinicMenu (the files also name them cspControls):
' EMRFormContextMenuStrip, the 서식 (EMR form) entries of table emrform, each opening that form for the patient in the
' EMR viewer (pelnodexEMRNewViewer.dll); ContextMenuTabletPcCall, the consent forms of table tabletconsent, each one
' queued for the patient on the tablet PC (table tabletconsentcall, which the tablet reads).
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon
Imports pelnodexVarSetup.clsVarSetup

Namespace pelnodexControls
    Public Class EMRFormContextMenuStrip
        Inherits ContextMenuStrip

        ' The menu item the list hangs from.
        Public Property PointerComponent As ToolStripItem

        Public Function GetToolStripItemList(user As userRecord, saup As String, chart As String, ymd As String, weibgu As String, yuhyung As String, jinchal As String, emrSignAuto As String) As List(Of ToolStripItem)
            Dim list As New List(Of ToolStripItem)
            For Each r As DataRow In My_SELECT(myCon, "SELECT ef_code, ef_myung FROM emrform ORDER BY ef_seq, ef_code", WSREC.DBDir).Rows
                Dim code = r("ef_code") & "", name = r("ef_myung") & ""
                list.Add(New ToolStripMenuItem(name, Nothing, Sub() FormOpen(user, saup, chart, ymd, weibgu, yuhyung, jinchal, emrSignAuto, code, name)))
            Next
            Return list
        End Function

        Private Sub FormOpen(user As userRecord, saup As String, chart As String, ymd As String, weibgu As String, yuhyung As String, jinchal As String, emrSignAuto As String, code As String, name As String)
            If Trim(chart & "") = "" Then Return
            Dim wj = My_SELECT(myCon, "SELECT wj_suname, wj_sex FROM wj WHERE wj_chart = @c", WSREC.DBDir, New MySqlParameter("@c", chart))
            Dim suname = If(wj.Rows.Count > 0, wj.Rows(0)(0) & "", ""), sex = If(wj.Rows.Count > 0, wj.Rows(0)(1) & "", "")
            Dim viewer As Object = DllReflection("pelnodexEMRNewViewer.dll", "clsEMRNewViewer")
            ' The argument places of JinModule's EMRForm.Show_FormSave, with the form's code and name in the first free ones.
            viewer?.EMRFormSave(WSREC, WKSREC, myCon, saup, weibgu, chart, yuhyung, jinchal, ymd, suname, sex, "", "", "", "", user, code, name, , APPPATH, , emrSignAuto)
        End Sub
    End Class

    Public Class ContextMenuTabletPcCall
        Inherits ContextMenuStrip

        Public Overloads Sub Show(userID As String, chart As String)
            If Trim(chart & "") = "" Then Return
            Items.Clear()
            For Each r As DataRow In My_SELECT(myCon, "SELECT tc_code, tc_name FROM tabletconsent ORDER BY tc_code", WSREC.DBDir).Rows
                Dim code = r("tc_code") & "", name = r("tc_name") & ""
                Items.Add(name, Nothing, Sub() SendToTablet(userID, chart, code, name))
            Next
            Show(Cursor.Position)
        End Sub

        Private Sub SendToTablet(userID As String, chart As String, code As String, name As String)
            Execute(myCon, "INSERT INTO tabletconsentcall (tcc_id, tcc_chart, tcc_code, tcc_name, tcc_time) VALUES (@u, @c, @k, @n, DATE_FORMAT(NOW(), '%Y%m%d%H%i%s'))", WSREC.DBDir,
                    New MySqlParameter("@u", userID & ""), New MySqlParameter("@c", chart), New MySqlParameter("@k", code), New MySqlParameter("@n", name))
            Msg(name & " 동의서를 태블릿으로 보냈습니다.")
        End Sub
    End Class
End Namespace
