' Lists the distinct hotkey tab names stored for the Hanbang and ID set on the form, and lets the
' user pick one. Loading fills the sheet and disposes the form if nothing is found. Clicking a
' row's button copies that row's tab into TabName and disposes the form.
Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient

Public Class frmBringAnother
    Public Hanbang As String
    Public ID As String
    Public TabName As String

    Private ReadOnly Property sv As FarPoint.Win.Spread.SheetView
        Get
            Return sprList.Sheets(0)
        End Get
    End Property

    Private Sub frmBringAnother_Load(sender As Object, e As EventArgs) Handles Me.Load
        ListLoad()
    End Sub

    Private Sub ListLoad()
        ' Both values are escaped, and Nothing becomes an empty string; GROUP BY yields one row
        ' per distinct tab.
        Dim SQL As String = String.Format(" SELECT hot_tab FROM hotkey WHERE hot_hanbang = '{0}' AND hot_id = '{1}' GROUP BY hot_tab ", MySqlHelper.EscapeString(If(Hanbang, "")), MySqlHelper.EscapeString(If(ID, "")))
        Dim idx As Integer
        Dim dt As DataTable = modCommon.My_SELECT(myCon, SQL, WSREC.DBDir)
        sv.RowCount = 0
        If dt.Rows.Count = 0 Then
        Else
            With sv
                .RowCount = dt.Rows.Count
                For Each item As DataRow In dt.Rows
                    CellX(sv, idx, "탭").Value = item("hot_tab")
                    idx += 1
                Next
            End With
            ' Drops trailing rows whose cells hold no data, such as rows whose tab value was
            ' empty.
            sv.RowCount = sv.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
        End If

        ' With no tabs, the form disposes itself during Load and TabName stays unset.
        If sv.RowCount = 0 Then
            Me.Dispose()
        End If
    End Sub

    Private Sub sprList_ButtonClicked(sender As Object, e As EditorNotifyEventArgs) Handles sprList.ButtonClicked
        With sv
            ' e.Row is the clicked row; its tab text becomes the result left in TabName.
            TabName = CStr(CellX(sv, e.Row, "탭").Value)
            Me.Dispose()
        End With
    End Sub
End Class
