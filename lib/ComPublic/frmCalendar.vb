' Stands in for the in-house ComPublic.frmCalendar, the calendar the consultation screens host: outpatient/inpatient
' choice (opt_We/opt_Ib), the day (dt_Ymd) and a month grid (Makecal) on which CalSet marks the patient's visit days
' (the visit tables jr<yyyyMM>). Picking a day sets the screen's Schedule and reloads it (Read_CalDB); changing
' outpatient/inpatient redraws the screen for it (Main_Display).
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon

Namespace ComPublic
    Public Class frmCalendar
        Inherits Form

        Public DBNAME As String = "", JITEM As String = "", JRTABLE As String = ""
        Public Public_Main As Object
        Public WithEvents opt_We As New RadioButton With {.Text = "외래", .Checked = True, .AutoSize = True}
        Public WithEvents opt_Ib As New RadioButton With {.Text = "입원", .AutoSize = True}
        Public WithEvents dt_Ymd As New DateTimePicker With {.Format = DateTimePickerFormat.Custom, .CustomFormat = "yyyy-MM-dd", .Width = 110}
        ReadOnly grid As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 7, .RowCount = 7}
        ReadOnly days(41) As Label
        Dim marked As New List(Of String), chart As String = ""

        Sub New()
            Text = "달력"
            Dim top As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 28}
            top.Controls.AddRange({opt_We, opt_Ib, dt_Ymd})
            For c As Integer = 0 To 6
                grid.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100 / 7))
                grid.RowStyles.Add(New RowStyle(SizeType.Percent, 100 / 7))
                grid.Controls.Add(New Label With {.Text = "일월화수목금토".Substring(c, 1), .TextAlign = ContentAlignment.MiddleCenter, .Dock = DockStyle.Fill}, c, 0)
            Next
            For i As Integer = 0 To 41
                days(i) = New Label With {.TextAlign = ContentAlignment.MiddleCenter, .Dock = DockStyle.Fill, .Margin = New Padding(1)}
                AddHandler days(i).Click, AddressOf Day_Click
                grid.Controls.Add(days(i), i Mod 7, i \ 7 + 1)
            Next
            Controls.Add(grid) : Controls.Add(top)
            Makecal(False)
        End Sub

        ' Draws dt_Ymd's month: the day picked in bold, the patient's visit days (CalSet) coloured.
        Public Sub Makecal(Optional redraw As Boolean = True)
            Dim first As New Date(dt_Ymd.Value.Year, dt_Ymd.Value.Month, 1)
            Dim start As Integer = first.DayOfWeek
            For i As Integer = 0 To 41
                Dim d As Date = first.AddDays(i - start)
                With days(i)
                    .Tag = d
                    .Text = If(d.Month = first.Month, CStr(d.Day), "")
                    .Enabled = d.Month = first.Month
                    .BackColor = If(marked.Contains(Format(d, "yyyyMMdd")) AndAlso .Enabled, Color.LightSkyBlue, SystemColors.Control)
                    .Font = New Font(Font, If(d.Date = dt_Ymd.Value.Date, FontStyle.Bold Or FontStyle.Underline, FontStyle.Regular))
                    .ForeColor = If(i Mod 7 = 0, Color.Red, If(i Mod 7 = 6, Color.Blue, Color.Black))
                End With
            Next
        End Sub

        ' Marks the days of dt_Ymd's month on which the patient has a visit of this kind (weibgu) in table jr<yyyyMM>.
        Public Sub CalSet(saup As String, weibgu As String, chart As String, yuhyung As String, jinchal As String, gubun As String)
            marked.Clear()
            Me.chart = chart
            Dim db As String = VisitDb(DBNAME, saup, Public_Main), table As String = Pick(JRTABLE, Public_Main, "JRTABLE", "jr") & Format(dt_Ymd.Value, "yyyyMM")
            If chart <> "" AndAlso TableExist(myCon, "", db, table) Then
                Dim dt = My_SELECT(myCon, "SELECT DISTINCT jr_ymd FROM " & table & " WHERE jr_saup = @s AND jr_weibgu = @w AND jr_chart = @c AND IFNULL(jr_dc, '') <> '1'", db,
                                   New MySqlParameter("@s", saup), New MySqlParameter("@w", weibgu), New MySqlParameter("@c", chart))
                For Each r As DataRow In dt.Rows : marked.Add(r(0) & "") : Next
            End If
            Makecal(True)
        End Sub

        Public Sub calClear()
            marked.Clear() : chart = ""
            Makecal(True)
        End Sub

        Private Sub Day_Click(sender As Object, e As EventArgs)
            Dim l = DirectCast(sender, Label)
            If Not l.Enabled Then Return
            dt_Ymd.Value = CDate(l.Tag)
            Picked()
        End Sub

        ' The day picked: the screen works on it; with a patient loaded, the patient's visit of that day is read.
        Private Sub dt_Ymd_ValueChanged(sender As Object, e As EventArgs) Handles dt_Ymd.ValueChanged
            If dt_Ymd.Focused Then Picked() Else Makecal(True)
        End Sub

        Private Sub Picked()
            Makecal(True)
            If Public_Main Is Nothing Then Return
            Public_Main.Schedule = dt_Ymd.Value.Date
            If chart <> "" Then Public_Main.Read_CalDB()
        End Sub

        Private Sub opt_Ib_CheckedChanged(sender As Object, e As EventArgs) Handles opt_Ib.CheckedChanged
            opt_We.Checked = Not opt_Ib.Checked
            If Public_Main IsNot Nothing AndAlso (opt_Ib.Focused OrElse opt_We.Focused) Then Public_Main.Main_Display(True)
        End Sub

        Private Sub opt_We_CheckedChanged(sender As Object, e As EventArgs) Handles opt_We.CheckedChanged
            opt_Ib.Checked = Not opt_We.Checked
        End Sub
    End Class
End Namespace
