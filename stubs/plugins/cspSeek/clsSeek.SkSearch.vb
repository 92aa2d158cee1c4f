' Stands in for the in-house plug-in cspSeek.dll (class clsSeek), its diagnosis search: a window that searches the
' diagnosis table (sk; hsk for the oriental side) by code or name and hands back the code and name picked.
Imports MySql.Data.MySqlClient

Partial Public Class clsSeek
    ' HorY "H" searches hsk, else sk. Seek comes in as the text to start with and goes out as the code picked
    ' (Myung its name); both are left as they were when the window is closed without a pick.
    Public Sub SkSearch(wsRec As Object, con As Object, HorY As String, ByRef Seek As String, ByRef Myung As String)
        Dim table As String = If(HorY = "H", "hsk", "sk")
        Dim f As New Form With {.Text = "상병검색", .Width = 560, .Height = 420, .StartPosition = FormStartPosition.CenterScreen, .KeyPreview = True}
        Dim txt As New TextBox With {.Name = "txtSeek", .Dock = DockStyle.Top, .Text = Seek & ""}
        Dim grid As New DataGridView With {.Name = "grdSk", .Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
        f.Controls.Add(grid)
        f.Controls.Add(txt)
        Dim pickedCode As String = Nothing, pickedName As String = Nothing
        Dim search = Sub()
                         Dim dt As DataTable = pelnodexModCommon.modCommon.My_SELECT(con, "SELECT sk_code AS 코드, sk_kormyung AS 명칭 FROM " & table &
                             " s WHERE (sk_code LIKE @t OR sk_kormyung LIKE @n) AND sk_ymd = (SELECT MAX(sk_ymd) FROM " & table & " WHERE sk_code = s.sk_code) ORDER BY sk_code",
                             wsRec.DBDir, New MySqlParameter("@t", Trim(txt.Text) & "%"), New MySqlParameter("@n", "%" & Trim(txt.Text) & "%"))
                         grid.DataSource = dt
                     End Sub
        Dim pick = Sub()
                       If grid.CurrentRow Is Nothing Then Return
                       pickedCode = grid.CurrentRow.Cells(0).Value & ""
                       pickedName = grid.CurrentRow.Cells(1).Value & ""
                       f.DialogResult = DialogResult.OK
                   End Sub
        AddHandler f.Load, Sub() search()
        AddHandler txt.KeyDown, Sub(s, e) If e.KeyCode = Keys.Enter Then search() : grid.Focus()
        AddHandler grid.CellDoubleClick, Sub(s, e) pick()
        AddHandler f.KeyDown, Sub(s, e)
                                  If e.KeyCode = Keys.Enter AndAlso grid.Focused Then pick() : e.Handled = True
                                  If e.KeyCode = Keys.Escape Then f.Close()
                              End Sub
        If f.ShowDialog() = DialogResult.OK Then
            Seek = pickedCode
            Myung = pickedName
        End If
        f.Dispose()
    End Sub
End Class
