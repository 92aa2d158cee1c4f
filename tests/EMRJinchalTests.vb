Imports System.Reflection
Imports pelnodexModCommon.modCommon
Imports melriLin

' The EMR consultation screen (EMR진료실), made as the start makes it, driven through its buttons.
Public Class EMRJinchalTests
    Private Const Chart As String = "94000001"
    Private ReadOnly Ym As String = Format(Now, "yyyyMM")

    Private Shared Sub Handler(target As Object, name As String, Optional e As EventArgs = Nothing)
        target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {Nothing, If(e, EventArgs.Empty)})
    End Sub
    Private Shared Function Ctl(f As Form, name As String) As Control
        Return CType(Field(f, "_" & name), Control)
    End Function
    Private Shared Sub Click(f As Form, name As String)
        CallByName(Field(f, "_" & name), "PerformClick", CallType.Method)
    End Sub
    Private Shared Function Field(target As Object, name As String) As Object
        Return target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(target)
    End Function

    ' The patient, a diagnosis code and an order code; the visit tables of the month emptied of the patient.
    Private Sub Seed()
        Session()
        Cleanup()
        Sql("cs2002", "INSERT INTO wj (wj_chart, wj_suname, wj_sex, wj_birthday, wj_jumin, wj_juso, wj_chamgo, wj_rtf) VALUES (@p0, 'EMR환자', 'M', '19800101', '8001011234567', '서울', '', '')", Chart)
        Sql("cs2002", "INSERT INTO bh (bh_chart, bh_chymd, bh_yuhyung) VALUES (@p0, '20000101', '04')", Chart)
        Sql("cs2002", "REPLACE INTO sk (sk_code, sk_ymd, sk_kormyung) VALUES ('E4W01', '20000101', '시험상병')")
        Sql("cs2002", "REPLACE INTO ys (ys_code, ys_kormyung, ys_gu) VALUES ('E4WYS1', '시험약', '01')")
    End Sub

    Private Sub Cleanup()
        Sql("cs2002", "DELETE FROM wj WHERE wj_chart = @p0", Chart)
        Sql("cs2002", "DELETE FROM bh WHERE bh_chart = @p0", Chart)
        Sql("cs2002", "DELETE FROM sjc WHERE sjc_chart = @p0", Chart)
        Sql("cs2002", "DELETE FROM inroll WHERE ir_chart = @p0", Chart)
        Sql("cs2002", "DELETE FROM loginacclog WHERE lal_chart = @p0", Chart)
        Sql("cs2002", "DELETE FROM sk WHERE sk_code = 'E4W01'")
        Sql("cs2002", "DELETE FROM ys WHERE ys_code = 'E4WYS1'")
        For Each t In {"jr", "jy", "js", "jc"}
            If Scalar("information_schema", "SELECT COUNT(*) FROM tables WHERE table_schema = 'csjinryo1' AND table_name = @p0", t & Ym) > 0 Then
                Sql("csjinryo1", "DELETE FROM " & t & Ym & " WHERE " & t & "_chart = @p0", Chart)
            End If
        Next
    End Sub

    ' The screen as the start opens it, shown, with the patient opened by the chart box (Enter).
    Private Function OpenWithPatient() As frmEMRJinchal
        Dim f As frmEMRJinchal = Nothing
        Answering(DialogResult.OK, Sub() f = CType(melriLin.Program.Screens("EMR진료실")(), frmEMRJinchal))
        f.Show()
        Ctl(f, "txt_Chart").Text = "94000001"
        Answering(DialogResult.OK, Sub() Handler2(f, "txt_Chart_KeyDown", New KeyEventArgs(Keys.Enter)))
        Return f
    End Function
    Private Shared Sub Handler2(target As Object, name As String, e As EventArgs)
        target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {target, e})
    End Sub

    ' 초진 picked, a diagnosis and an order put on the visit, as the side lists would.
    Private Shared Sub AddDiagnosisAndOrder(f As frmEMRJinchal)
        CType(Ctl(f, "com_Chojae"), ComboBox).SelectedIndex = 0
        Dim sk As ComPublic.frmSkCodes = Field(f, "frmSkcodes")
        sk.sprCBSk.Sheets(0).RowCount = Math.Max(sk.sprCBSk.Sheets(0).RowCount, 1)
        sk.sprCBSk.Sheets(0).Cells(0, 0).Value = "E4W01"
        Dim pr As ComPublic.frmPrescriptions = Field(f, "frmPrescription")
        pr.OrderInsert_Ys("E4WYS1", "", "", 1, 3, 1, "", "", "", False, "", "", "", "", "", "", "")
    End Sub

    Private Sub Close(f As Form)
        Answering(DialogResult.No, Sub() f.Close())
        f.Dispose()
        Cleanup()
    End Sub

    ' 차트번호 + Enter: the patient's visit opens in the header.
    <Fact>
    Public Sub ChartEnterOpensThePatient()
        Seed()
        Dim f = OpenWithPatient()
        Try
            Assert.Equal("EMR진료실", f.PGNAME)
            Assert.Equal(Chart, f.JrRecord.Chart)
            Assert.Equal("EMR환자", Ctl(f, "txt_Suname").Text)
            Assert.Equal("04", f.JrRecord.Yuhyung)
        Finally
            Close(f)
        End Try
    End Sub

    ' 저장: the visit, its order and its diagnosis go to the month's tables; the screen is cleared.
    <Fact>
    Public Sub SaveWritesTheVisit()
        Seed()
        Dim f = OpenWithPatient()
        Try
            AddDiagnosisAndOrder(f)
            Dim shown = Answering(DialogResult.OK, Sub() Click(f, "btnTop저장"))
            Assert.True(1 = Scalar("csjinryo1", "SELECT COUNT(*) FROM jr" & Ym & " WHERE jr_chart = @p0 AND jr_dc <> '1'", Chart), String.Join("|", shown))
            Assert.Equal("E4WYS1", Scalar("csjinryo1", "SELECT jy_yscode FROM jy" & Ym & " WHERE jy_chart = @p0", Chart))
            Assert.Equal("E4W01", Scalar("csjinryo1", "SELECT js_skcode FROM js" & Ym & " WHERE js_chart = @p0", Chart))
            Assert.Equal("", Ctl(f, "txt_Chart").Text)
        Finally
            Close(f)
        End Try
    End Sub
End Class
