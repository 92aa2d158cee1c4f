' Stands in for the in-house pelnodexControls.안과검사.User안과검사 and its Controller.안과검사 (the files also name
' them cspControls): the eye examination of a visit (table eyeexam, one row per item with the right eye (OD) and
' left eye (OS) values, the doctor and who wrote it). DataLoad shows the chart and date's values and their doctor;
' 저장 writes them under the user's input right. Enter on the last cell goes where EeLocation says.
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon
Imports pelnodexVarSetup.clsVarSetup

Namespace pelnodexControls.Controller
    Public Class 안과검사
        Public Enum EeLocation
            처음으로_돌리기
            그대로_두기
        End Enum

        Public Shared ReadOnly Items As String() = {"나안시력", "교정시력", "안압", "구면(S)", "원주(C)", "축(A)"}

        Public Shared Function Load(chart As String, ymd As String) As DataTable
            Return My_SELECT(myCon, "SELECT ee_item, ee_od, ee_os, ee_jinchal FROM eyeexam WHERE ee_chart = @c AND ee_ymd = @y", WSREC.DBDir,
                             New MySqlParameter("@c", chart & ""), New MySqlParameter("@y", ymd & ""))
        End Function

        Public Shared Sub Save(chart As String, ymd As String, jinchal As String, user As String, item As String, od As String, os As String)
            Execute(myCon, "REPLACE INTO eyeexam (ee_chart, ee_ymd, ee_item, ee_od, ee_os, ee_jinchal, ee_user, ee_uptime) VALUES (@c, @y, @i, @od, @os, @j, @u, DATE_FORMAT(NOW(), '%Y%m%d%H%i%s'))", WSREC.DBDir,
                    New MySqlParameter("@c", chart), New MySqlParameter("@y", ymd), New MySqlParameter("@i", item), New MySqlParameter("@od", od),
                    New MySqlParameter("@os", os), New MySqlParameter("@j", jinchal & ""), New MySqlParameter("@u", user & ""))
        End Sub
    End Class
End Namespace

Namespace pelnodexControls.안과검사
    Public Class User안과검사
        Inherits UserControl

        Public Property EeLocation As Controller.안과검사.EeLocation
        Public Property Jinchal As String
        Public mUsrR As userRecord
        Private programName As String = "", chart As String = "", ymd As String = ""
        ReadOnly spr As New FpSpread With {.Dock = DockStyle.Fill}
        ReadOnly btnSave As New Button With {.Text = "저장", .Dock = DockStyle.Bottom}

        Sub New()
            Dim items = Controller.안과검사.Items
            spr.Sheets.Add(New SheetView With {.RowCount = items.Length, .ColumnCount = 3})
            With spr.ActiveSheet
                .Columns(0).Label = "검사" : .Columns(0).Locked = True : .Columns(0).Width = 100
                .Columns(1).Label = "우안(OD)" : .Columns(2).Label = "좌안(OS)"
                For r = 0 To items.Length - 1
                    .Cells(r, 0).Value = items(r)
                Next
            End With
            Controls.Add(spr) : Controls.Add(btnSave)
            AddHandler spr.DialogKey, AddressOf spr_DialogKey
            AddHandler btnSave.Click, Sub() Save()
        End Sub

        Public Sub SetProgramName(name As String)
            programName = name
        End Sub

        Public Sub DataLoad(chart As String, ymd As String)
            Me.chart = chart : Me.ymd = ymd : Jinchal = ""
            Dim dt = Controller.안과검사.Load(chart, ymd)
            With spr.ActiveSheet
                For r = 0 To .RowCount - 1
                    Dim row = dt.Select("ee_item = '" & .Cells(r, 0).Text & "'").FirstOrDefault()
                    .Cells(r, 1).Value = If(row Is Nothing, "", row("ee_od") & "")
                    .Cells(r, 2).Value = If(row Is Nothing, "", row("ee_os") & "")
                    If row IsNot Nothing AndAlso Jinchal = "" Then Jinchal = row("ee_jinchal") & ""
                Next
            End With
        End Sub

        Public Sub Save()
            If Trim(chart) = "" OrElse Not AuthChk(mUsrR, programName, "I") Then Return
            With spr.ActiveSheet
                For r = 0 To .RowCount - 1
                    Controller.안과검사.Save(chart, ymd, Jinchal, mUsrR.ID, .Cells(r, 0).Text, .Cells(r, 1).Text, .Cells(r, 2).Text)
                Next
            End With
            Msg("저장되었습니다.")
        End Sub

        ' Enter at a row's end: the next row's first value; on the last row back to the first (처음으로_돌리기) or stay.
        Private Sub spr_DialogKey(sender As Object, e As FarPoint.Win.Spread.DialogKeyEventArgs)
            Dim s = spr.ActiveSheet
            If e.KeyCode <> Keys.Enter OrElse s.ActiveColumnIndex < s.ColumnCount - 1 Then Return
            If s.ActiveRowIndex < s.RowCount - 1 Then
                s.SetActiveCell(s.ActiveRowIndex + 1, 1)
            ElseIf EeLocation = Controller.안과검사.EeLocation.처음으로_돌리기 Then
                s.SetActiveCell(0, 1)
            End If
            e.Handled = True
        End Sub
    End Class
End Namespace
