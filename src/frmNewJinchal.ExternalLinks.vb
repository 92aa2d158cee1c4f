' frmNewJinchal's links to the outside services: the charts the patient-call link and the tablets hand over, the
' saved order of the main tabs, and the batch e-signature.
Imports pelnodexModCommon

Partial Public Class frmNewJinchal
    ' As frmEMRJinchal's: the visit type of the day's waiting reception (outpatients), else of the latest insurance row.
    Private Sub SungMinNetWorksLoad(chart As String)
        Dim ymd As String = Schedule.ToString("yyyyMMdd")
        Dim jds As List(Of JdModel) = JdData.GetList("jd_yuhyung", Nothing, chart, ymd, Nothing, Nothing, "AND jd_check < '4' ")
        Dim yuhyung As String = If(Weibgu = "2" AndAlso jds.Count > 0, jds(0).yuhyung, "")
        If yuhyung = "" Then yuhyung = BhData.GetModel_LastYmd(chart, ymd, "bh_yuhyung").yuhyung
        JrSet(chart, yuhyung, PJINCHAL, ymd, "", "", "", "", "", "", "", 0, "", "00", 0, 0, True, False)
    End Sub

    Private Sub LoadChartFromTablet()
        jMod.Tablet.LoadChartFromTablet(
            Sub(r)
                JrSet(r.chart, r.yuhyung, If(Trim(PJINCHAL) <> "", PJINCHAL, r.jinchal), Schedule.ToString("yyyyMMdd"), r.chojae,
                      "", "", "", "", "", "", 0, "", "00", 0, 0, False, False)
            End Sub)
    End Sub

    Private Sub SettingLoad_TabMoving()
        tabMoving.Load(New My.MySettings().NewJinchal_TabMainSetting)
    End Sub

    Private Sub tabMoving_TabOrderChanged(sender As Object, e As EventArgs) Handles tabMoving.TabOrderChanged
        Dim mySet As New My.MySettings
        mySet.NewJinchal_TabMainSetting = tabMoving.GetSaveString()
        mySet.Save()
    End Sub

    Private Sub tabMoving_TabOrderCleared(sender As Object, e As EventArgs) Handles tabMoving.TabOrderCleared
        Dim mySet As New My.MySettings
        mySet.NewJinchal_TabMainSetting = Nothing
        mySet.Save()
    End Sub

    Private Sub batchCertList(fromMenu As Boolean)
        clsCert.batchCertList(mUsrR, PJINCHAL, fromMenu)
    End Sub
End Class
