' Stands in for the in-house ComPublic.frmHsubOrder, the oriental screen's batch-order list (탭 오더): the oriental
' order codes (table hys, not stopped today) with a tick each; 일괄입력 puts the ticked codes in the host's order
' grid, batchOrderClear clears the ticks.
Imports pelnodexModCommon.modCommon
Imports ComPublic.Prescription.Models

Namespace ComPublic
    ''' <summary>
    ''' The code list is read once, when the control loads, and ticks live in the first column. The
    ''' input button hands each ticked code to the host's prescription form and then clears every
    ''' tick.
    ''' </summary>
    Public Class frmHsubOrder
        Inherits UserControl

        Public Public_Main As Object
        ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .RowHeadersVisible = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
        ReadOnly btnInput As New Button With {.Text = "일괄입력", .Dock = DockStyle.Bottom}

        Sub New()
            grid.Columns.Add(New DataGridViewCheckBoxColumn With {.HeaderText = "선택", .FillWeight = 20})
            grid.Columns.Add("코드", "코드") : grid.Columns.Add("명칭", "명칭")
            grid.Columns(1).ReadOnly = True : grid.Columns(2).ReadOnly = True
            Controls.Add(grid) : Controls.Add(btnInput)
            AddHandler btnInput.Click, Sub() BatchInput()
        End Sub

        Protected Overrides Sub OnLoad(e As EventArgs)
            MyBase.OnLoad(e)
            ' Without a connection the list stays empty.
            If myCon Is Nothing Then Return
            ' The comparison is strict, so a code whose stop date is today is already left out; an
            ' empty stop date keeps the code.
            For Each r As DataRow In My_SELECT(myCon, "SELECT ys_code, ys_kormyung FROM hys WHERE ys_jungji = '' OR ys_jungji > @d ORDER BY ys_code", WSREC.DBDir,
                                               New MySql.Data.MySqlClient.MySqlParameter("@d", Format(Date.Now, "yyyyMMdd"))).Rows
                grid.Rows.Add(False, r(0) & "", r(1) & "")
            Next
        End Sub

        Private Sub BatchInput()
            ' If no prescription form is found, nothing is entered and the ticks are kept.
            Dim f = FindPrescription(Public_Main)
            If f Is Nothing Then Return
            ' EndEdit commits a checkbox still being edited; without it, the last tick clicked
            ' would not be read yet.
            grid.EndEdit()
            For Each r As DataGridViewRow In grid.Rows
                ' Codes go in one call each, in grid order, with row -1 and orderChk "N".
                If CBool(r.Cells(0).Value) Then f.SprInput(New SprInputDto With {.ysCode = r.Cells(1).Value & "", .row = -1, .orderChk = "N"})
            Next
            ' The ticks are cleared even when none was ticked.
            batchOrderClear()
        End Sub

        Public Sub batchOrderClear()
            For Each r As DataGridViewRow In grid.Rows
                r.Cells(0).Value = False
            Next
        End Sub
    End Class
End Namespace
