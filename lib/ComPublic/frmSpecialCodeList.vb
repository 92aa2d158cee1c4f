' Stands in for the in-house ComPublic.frmSpecialCodeList, the reference list of the 특정내역 codes (table br, codes
' '07' & code, as the reference-note sub-form frmConsultation offers them) that the EMR screen opens beside itself.
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon

Namespace ComPublic
    Public Class frmSpecialCodeList
        Inherits Form

        ReadOnly txtSearch As New TextBox With {.Dock = DockStyle.Top}
        ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False,
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}

        Sub New()
            Name = "frmSpecialCodeList"
            Text = "특정내역 코드"
            Size = New Size(420, 520)
            StartPosition = FormStartPosition.Manual
            Controls.Add(grid) : Controls.Add(txtSearch)
            AddHandler txtSearch.KeyDown, Sub(s, e)
                                              If e.KeyCode = Keys.Enter Then CodeLoad() : e.SuppressKeyPress = True
                                          End Sub
        End Sub

        Protected Overrides Sub OnLoad(e As EventArgs)
            MyBase.OnLoad(e)
            CodeLoad()
        End Sub

        Private Sub CodeLoad()
            grid.DataSource = My_SELECT(myCon, "SELECT SUBSTRING(br_code, 3) AS 코드, br_myung AS 명칭 FROM br WHERE br_code LIKE '07%' AND (br_code LIKE @t OR br_myung LIKE @t) ORDER BY br_code",
                                        WSREC.DBDir, New MySqlParameter("@t", "%" & Trim(txtSearch.Text) & "%"))
        End Sub
    End Class
End Namespace
