' The growth-graph window that the consultation screens' btnChildGrowthGraph opens for the patient's chart:
' which curve, the latest or all records, an optional age (months) or height (cm) range, and the PanelControl
' that ChildGrowthGraphController draws its chart in.
Public Class frmChildGrowthGraph
    Inherits Form

    Private ReadOnly Chart As String
    Private ReadOnly Growth As IChildGrowthGraph = New ChildGrowthGraphController
    Friend WithEvents cboGubun As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 110}
    Friend optLatest As New RadioButton With {.Text = "최근기록", .Checked = True, .AutoSize = True}
    Friend optAll As New RadioButton With {.Text = "전체기록", .AutoSize = True}
    Friend chkRange As New CheckBox With {.Text = "범위", .AutoSize = True}
    Friend txtSage As New TextBox With {.Width = 60}
    Friend txtEage As New TextBox With {.Width = 60}
    Friend WithEvents btnSearch As New Button With {.Text = "조회"}
    Friend pnlGraph As New DevExpress.XtraEditors.PanelControl With {.Dock = DockStyle.Fill}

    Public Sub New(chart As String)
        Me.Chart = chart
        Text = "소아성장그래프"
        Size = New Size(1100, 700)
        StartPosition = FormStartPosition.CenterScreen
        ' 01 신장, 02 체중, 03 머리둘레, 04 BMI (GraphByDev's Gubun by position); the last is weight for height.
        cboGubun.Items.AddRange({"신장", "체중", "머리둘레", "BMI", "신장별 체중"})
        Dim pnlTop As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 34, .Padding = New Padding(4)}
        pnlTop.Controls.AddRange({cboGubun, optLatest, optAll, chkRange, txtSage, New Label With {.Text = "~", .AutoSize = True}, txtEage, btnSearch})
        Controls.Add(pnlGraph)
        Controls.Add(pnlTop)
        cboGubun.SelectedIndex = 0
    End Sub

    ' The range the records span: first/last age in months for the age curves, first/last height for weight for height.
    Private Sub cboGubun_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboGubun.SelectedIndexChanged
        Dim Range() As String = Split(If(cboGubun.SelectedIndex = 4, Growth.RecordRangeWeight(Chart, "1"), Growth.RecordRange(Chart, "1")) & "/", "/")
        If cboGubun.SelectedIndex = 4 And Range(0) <> "" Then Range = {Growth.MROUND(Val(Range(0)), 1), Growth.MROUND(Val(Range(1)), 1)}
        txtSage.Text = Range(0)
        txtEage.Text = Range(1)
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click, Me.Load
        Dim TypeGubun As String = If(optLatest.Checked, "0", "1")
        Dim Sage As Double = If(chkRange.Checked, Val(txtSage.Text), 0)
        Dim Eage As Double = If(chkRange.Checked, Val(txtEage.Text), 0)
        If cboGubun.SelectedIndex = 4 Then
            Growth.GraphWeightByHeight(pnlGraph, Chart, Sage, Eage, chkRange.Checked, TypeGubun)
        Else
            Growth.GraphByDev(pnlGraph, Format(cboGubun.SelectedIndex + 1, "00"), Chart, Sage, Eage, chkRange.Checked, TypeGubun)
        End If
    End Sub
End Class
