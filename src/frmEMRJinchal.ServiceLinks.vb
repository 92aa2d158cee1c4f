' frmEMRJinchal's links to the outside services: the tablets (client setting 120), the health information exchange
' (진료정보교류) and the batch e-signature.
Imports pelnodexModCommon

Partial Public Class frmEMRJinchal
    ' "T": the visit goes to the tablets, where its forms are written.
    Private Sub EMRFormTabletShow(emrGubun As String, emrSetup As String)
        jMod.Tablet.CallChart()
    End Sub

    ' "C": the viewer of what the tablets wrote for the visit.
    Private Sub EMRChartTabletShow(ctAuto As Double, emrGubun As String, emrSetup As String)
        jMod.Tablet.ShowViewer()
    End Sub

    ' The patient's consent to the exchange, or (withdraw) its withdrawal.
    Private Sub hieConsentShow(withdraw As Boolean)
        Dim saup As String = JrRecord.Saup, ymd As String = JrRecord.Ymd
        If Trim(JrRecord.Chart) = "" Then Msg("환자를 선택후 작업하세요.!!", MessageBoxButtons.OK, 1, "") : Exit Sub
        If Not HIE_SaupYmdSetting(saup, ymd) Then Exit Sub
        Dim hie As Object = DllReflection("cspHiraEFormIntf.dll", "cls진료정보교류")
        If hie IsNot Nothing Then hie.동의서작성(withdraw, saup, JrRecord.Chart, ymd, UserRecord)
    End Sub

    ' The exchange's documents: kind 1 referral, 2 return, 4 record summary.
    Private Sub hieRequestShow(kind As String)
        Dim saup As String = JrRecord.Saup, ymd As String = JrRecord.Ymd
        If Trim(JrRecord.Chart) = "" Then Msg("환자를 선택후 작업하세요.!!", MessageBoxButtons.OK, 1, "") : Exit Sub
        If Not HIE_SaupYmdSetting(saup, ymd) Then Exit Sub
        Dim hie As Object = DllReflection("cspHiraEFormIntf.dll", "cls진료정보교류")
        If hie IsNot Nothing Then hie.의뢰서작성(kind, saup, JrRecord.Chart, ymd, com_Jinchal.SelectedValue, UserRecord)
    End Sub

    Private Sub batchCertList(fromMenu As Boolean)
        clsCert.batchCertList(UserRecord, PJINCHAL, fromMenu)
    End Sub
End Class
