Imports MySql.Data.MySqlClient
Imports pelnodexModCommon

' The herbal (첩약) sets a user keeps (table hchoep), listed for the hotkey editor; a double-click raises Selected.
Public Class HChoepDataViewer
    Inherits UserControl
    ''' <summary>
    ''' Raised only from a double-click on a data row, carrying that row's code and name.
    ''' </summary>
    Public Event Selected(sender As Object, e As HChopDataSelectedEventArgs)
    Friend ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False,
        .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}

    Public Sub New()
        Controls.Add(grid)
        AddHandler grid.CellDoubleClick, Sub(s, e)
                                             ' A header double-click gives RowIndex -1 and is
                                             ' ignored.
                                             If e.RowIndex < 0 Then Return
                                             Dim dr = CType(grid.DataSource, DataTable).Rows(e.RowIndex)
                                             ' Columns 0 and 1 are 코드 and 명칭 from LoadList's
                                             ' query. Concatenating with "" turns DBNull into an
                                             ' empty string.
                                             RaiseEvent Selected(Me, New HChopDataSelectedEventArgs With {.Cd = New HChopDataSelectedEventArgs.ChoepData With {.chCode = dr(0) & "", .Myung = dr(1) & ""}})
                                         End Sub
    End Sub

    Public Sub LoadList(ID As String)
        ' The user ID goes in as the @i parameter, not as SQL text. Rows come back ordered by
        ' code, and the double-click handler casts the DataSource to DataTable.
        grid.DataSource = My_SELECT(myCon, "SELECT hc_code AS 코드, hc_myung AS 명칭 FROM hchoep WHERE hc_id = @i ORDER BY hc_code", WSREC.DBDir, New MySqlParameter("@i", ID))
    End Sub
End Class

Public Class HChopDataSelectedEventArgs
    Inherits EventArgs
    Public Class ChoepData
        Public chCode As String, Myung As String
    End Class
    Public Cd As ChoepData
End Class
