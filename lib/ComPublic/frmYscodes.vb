' Stands in for the in-house ComPublic.frmYscodes, the 약수가 (order code) list beside the consultation screens: a
' search box over ys (hys for the oriental side) and the fee codes mc (hmc) not stopped on the visit's date; a
' double-click or Enter puts the code in the host's order grid.
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon
Imports ComPublic.Prescription.Models

Namespace ComPublic
    Public Class frmYscodes
        Inherits Form

        Public Public_Main As Object
        Public mUsrR As pelnodexVarSetup.clsVarSetup.userRecord
        Public Hanbang As Boolean
        Public Weibgu As String = "", Jinchal As String = "", Ymd As String = "", PGName As String = "", Saup As String = ""
        Public NotSelf As Boolean
        ReadOnly txtSearch As New TextBox With {.Dock = DockStyle.Top}
        ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False,
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}

        Sub New()
            Text = "약수가"
            Controls.Add(grid) : Controls.Add(txtSearch)
            AddHandler txtSearch.KeyDown, Sub(s, e)
                                              If e.KeyCode = Keys.Enter Then Tab_Click() : e.SuppressKeyPress = True
                                          End Sub
            AddHandler grid.CellDoubleClick, Sub(s, e)
                                                 If e.RowIndex >= 0 Then Pick(e.RowIndex)
                                             End Sub
            AddHandler grid.KeyDown, Sub(s, e)
                                         If e.KeyCode = Keys.Enter AndAlso grid.CurrentRow IsNot Nothing Then Pick(grid.CurrentRow.Index) : e.Handled = True
                                     End Sub
        End Sub

        Public Sub textFocus()
            txtSearch.Focus()
            txtSearch.SelectAll()
        End Sub

        ' Lists the codes matching the search text (all when it is empty).
        Public Sub Tab_Click()
            Dim ymd As String = If(Trim(Me.Ymd) = "", Format(Date.Now, "yyyyMMdd"), Me.Ymd)
            Dim sql = $"SELECT ys_code AS 코드, ys_kormyung AS 명칭, ys_gu AS 항 FROM {If(Hanbang, "hys", "ys")} WHERE (ys_code LIKE @t OR ys_kormyung LIKE @t) AND (ys_jungji = '' OR ys_jungji > @d)
UNION ALL SELECT mc_code, mc_myung, LEFT(mc_hmcode, 2) FROM {If(Hanbang, "hmc", "mc")} WHERE (mc_code LIKE @t OR mc_myung LIKE @t) AND (mc_jungji = '' OR mc_jungji > @d) ORDER BY 1"
            grid.DataSource = My_SELECT(myCon, sql, WSREC.DBDir, New MySqlParameter("@t", "%" & Trim(txtSearch.Text) & "%"), New MySqlParameter("@d", ymd))
        End Sub

        Public Sub YsInit()
            txtSearch.Text = ""
            grid.DataSource = Nothing
        End Sub

        Private Sub Pick(row As Integer)
            Dim f = FindPrescription(Public_Main)
            If f Is Nothing Then Return
            f.SprInput(New SprInputDto With {.ysCode = grid.Rows(row).Cells(0).Value & "", .row = -1, .orderChk = "N"})
            f.LastFocus(Nothing, True)
        End Sub
    End Class
End Namespace
