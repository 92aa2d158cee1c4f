' Stands in for the in-house pelnodexControls.UserPatientBunryu (the files also name it cspControls): the patient's
' classifications on the consultation screens' header, one box per code of group '환자분류' (table codemyung),
' ticked where the chart has a row in wjbunryu; Save writes the ticks back (a new row from today, an unticked one removed).
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon

Namespace pelnodexControls
    Public Class UserPatientBunryu
        Inherits UserControl

        ReadOnly flow As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True}

        Sub New()
            Controls.Add(flow)
        End Sub

        Public Sub Clear()
            For Each c As CheckBox In flow.Controls
                c.Checked = False
            Next
        End Sub

        Public Sub ChartLoad(chart As String)
            flow.Controls.Clear()
            Dim had = My_SELECT(myCon, "SELECT wjb_code FROM wjbunryu WHERE wjb_chart = @c", WSREC.DBDir, New MySqlParameter("@c", chart & "")).Rows.Cast(Of DataRow).Select(Function(r) r(0) & "").ToList()
            For Each r As DataRow In My_SELECT(myCon, "SELECT cm_code, cm_myung FROM codemyung WHERE cm_gubun = '환자분류' ORDER BY cm_code", WSREC.DBDir).Rows
                flow.Controls.Add(New CheckBox With {.Text = r("cm_myung") & "", .Tag = r("cm_code") & "", .AutoSize = True, .Checked = had.Contains(r("cm_code") & "")})
            Next
        End Sub

        Public Sub Save(chart As String)
            If Trim(chart & "") = "" Then Return
            For Each c As CheckBox In flow.Controls
                Dim prms = {New MySqlParameter("@c", chart), New MySqlParameter("@k", c.Tag), New MySqlParameter("@m", c.Text), New MySqlParameter("@y", Format(Now, "yyyyMMdd"))}
                If c.Checked Then
                    Execute(myCon, "INSERT INTO wjbunryu (wjb_chart, wjb_code, wjb_myung, wjb_symd) VALUES (@c, @k, @m, @y) ON DUPLICATE KEY UPDATE wjb_myung = @m", WSREC.DBDir, prms)
                Else
                    Execute(myCon, "DELETE FROM wjbunryu WHERE wjb_chart = @c AND wjb_code = @k", WSREC.DBDir, prms)
                End If
            Next
        End Sub
    End Class
End Namespace
