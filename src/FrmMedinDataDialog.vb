' The list MedinDataDialog.Show opens beside an outpatient visit: the medicine of earlier visits still being
' taken, newest first (date, code, name, dose, times, days, usage). MedinDataDialog finds it by its Name to close it.
Imports pelnodexCalculateStructure

Public Class FrmMedinDataDialog
    Inherits Form

    ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False,
                                            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells}

    Public Sub New(jys As List(Of clsCalculateStructure.jyRecord))
        Name = "FrmMedinDataDialog"
        Text = "복용 중인 약"
        Size = New Size(640, 320)
        StartPosition = FormStartPosition.CenterScreen
        TopMost = True
        For Each h In {"처방일자", "코드", "명칭", "일투", "횟수", "총투", "용법"}
            grid.Columns.Add(h, h)
        Next
        For Each jy In jys
            grid.Rows.Add(Format(Val(jy.Ymd), "0000-00-00"), jy.ysCode, jy.Myung, jy.Ilto, jy.Haesu, jy.Chongto, jy.Yongbup)
        Next
        Controls.Add(grid)
    End Sub
End Class
