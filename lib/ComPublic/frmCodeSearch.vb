' Stands in for the in-house ComPublic.frmCodeSearch, the side lists 분류별 (kind "1": the order codes of ys/hys by
' their class 항) and 묶음별 (kind "3": the bundles mc/hmc) beside the consultation screens; a double-click or
' Enter puts the code in the host's order grid.
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon
Imports ComPublic.Prescription.Models

Namespace ComPublic
    Public Class frmCodeSearch
        Inherits Form

        Public Public_Main As Object
        ''' <summary>
        ''' Only "3" selects the bundle query; any other value runs the class query.
        ''' </summary>
        Private Kind As String = "1"
        ReadOnly cmbClass As New ComboBox With {.Dock = DockStyle.Top, .DropDownStyle = ComboBoxStyle.DropDownList}
        ReadOnly txtSearch As New TextBox With {.Dock = DockStyle.Top}
        ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False,
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}

        Sub New()
            ' The Fill grid is added first and cmbClass last, so the combo docks at the very top,
            ' the search box below it, and the grid fills the rest.
            Controls.Add(grid) : Controls.Add(txtSearch) : Controls.Add(cmbClass)
            AddHandler txtSearch.KeyDown, Sub(s, e)
                                              If e.KeyCode = Keys.Enter Then CodeSearch() : e.SuppressKeyPress = True
                                          End Sub
            ' SelectionChangeCommitted fires only on a user choice, so mCancle resetting
            ' SelectedIndex does not start a search.
            AddHandler cmbClass.SelectionChangeCommitted, Sub() CodeSearch()
            AddHandler grid.CellDoubleClick, Sub(s, e)
                                                 If e.RowIndex >= 0 Then Pick(e.RowIndex)
                                             End Sub
            AddHandler grid.KeyDown, Sub(s, e)
                                         ' Marking the key handled keeps the grid from moving to
                                         ' the next row on Enter.
                                         If e.KeyCode = Keys.Enter AndAlso grid.CurrentRow IsNot Nothing Then Pick(grid.CurrentRow.Index) : e.Handled = True
                                     End Sub
        End Sub

        Private ReadOnly Property Hanbang As Boolean
            Get
                ' Switches every query here between the oriental tables (hys, hmc) and the
                ' standard ones (ys, mc).
                Return HostHanbang(Public_Main)
            End Get
        End Property

        Private Function Ymd() As String
            Dim y = HostJr(Public_Main).Ymd & ""
            ' This day is passed as @d, so only codes with no stop date (jungji empty) or a stop
            ' date after that day are listed.
            Return If(Trim(y) = "", Format(Date.Now, "yyyyMMdd"), y)
        End Function

        ' The kind of list ("1" by class, "3" bundles); the class list of kind 1 comes from the codes' classes.
        Public Sub Environment_Setting(kind As String)
            Me.Kind = kind
            cmbClass.Visible = kind = "1"
            If kind <> "1" Then Return
            cmbClass.Items.Clear()
            ' The leading empty item means "all classes": with @g = '' the class query's (@g = ''
            ' OR ys_gu = @g) holds for every row.
            cmbClass.Items.Add("")
            For Each r As DataRow In My_SELECT(myCon, $"SELECT DISTINCT ys_gu FROM {If(Hanbang, "hys", "ys")} WHERE ys_gu <> '' ORDER BY ys_gu", WSREC.DBDir).Rows
                cmbClass.Items.Add(r(0) & "")
            Next
        End Sub

        Public Sub mCancle(kind As String)
            Me.Kind = kind
            txtSearch.Text = ""
            ' Selects the blank "all classes" entry when the list has been filled.
            If cmbClass.Items.Count > 0 Then cmbClass.SelectedIndex = 0
            grid.DataSource = Nothing
        End Sub

        Public Sub CodeSearch()
            Dim sql As String
            If Kind = "3" Then
                ' The bundle query never uses @g, so the class combo has no effect here. Its 항
                ' column is the first two characters of mc_hmcode.
                sql = $"SELECT mc_code AS 코드, mc_myung AS 명칭, LEFT(mc_hmcode, 2) AS 항 FROM {If(Hanbang, "hmc", "mc")} WHERE (mc_code LIKE @t OR mc_myung LIKE @t) AND (mc_jungji = '' OR mc_jungji > @d) ORDER BY mc_code"
            Else
                sql = $"SELECT ys_code AS 코드, ys_kormyung AS 명칭, ys_gu AS 항 FROM {If(Hanbang, "hys", "ys")} WHERE (ys_code LIKE @t OR ys_kormyung LIKE @t) AND (ys_jungji = '' OR ys_jungji > @d) AND (@g = '' OR ys_gu = @g) ORDER BY ys_gu, ys_code"
            End If
            ' The typed text is wrapped in %, so an empty box lists every code still in force. All
            ' three parameters are sent whatever the kind.
            grid.DataSource = My_SELECT(myCon, sql, WSREC.DBDir, New MySqlParameter("@t", "%" & Trim(txtSearch.Text) & "%"), New MySqlParameter("@d", Ymd()),
                                        New MySqlParameter("@g", cmbClass.Text & ""))
        End Sub

        Private Sub Pick(row As Integer)
            ' With no prescription sub-form on the host, picking does nothing.
            Dim f = FindPrescription(Public_Main)
            If f Is Nothing Then Return
            ' The picked code is always appended (row -1) with orderChk "N".
            f.SprInput(New SprInputDto With {.ysCode = grid.Rows(row).Cells(0).Value & "", .row = -1, .orderChk = "N"})
            ' Called after the code has been added to the host's order grid.
            f.LastFocus(Nothing, True)
        End Sub
    End Class
End Namespace
