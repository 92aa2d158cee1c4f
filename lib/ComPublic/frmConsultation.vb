' Stands in for the in-house ComPublic.frmConsultation, the consultation's reference-note (참고사항) sub-form the
' screens keep hidden beside them: its grid sprCham1 holds the visit's notes (분류 = the 특정내역 code, 약수가코드,
' Dup, 참고사항, 구분), which the screens load (JcStructRead) and save with the visit. com_Chamgo picks a code of
' table br (codes '07' & code) and adds or finds its row; 닫기 hides the form again.
Imports pelnodexModCommon.modCommon

Namespace ComPublic
    Public Class frmConsultation
        Inherits Form

        Public DBNAME As String = "", JITEM As String = "", JCTABLE As String = "", JRTABLE As String = ""
        Public Public_Main As Object
        Public WithEvents tab_Main As New DevComponents.DotNetBar.TabControl With {.Dock = DockStyle.Top, .Height = 24}
        Public WithEvents com_Chamgo As New DevComponents.DotNetBar.Controls.ComboBoxEx With {.Dock = DockStyle.Top, .DropDownStyle = ComboBoxStyle.DropDownList}
        Public sprCham1 As New FarPoint.Win.Spread.FpSpread With {.Dock = DockStyle.Fill}
        ReadOnly btnClose As New Button With {.Text = "닫기", .Dock = DockStyle.Bottom}

        Sub New()
            Text = "참고사항"
            Size = New Size(620, 360)
            tab_Main.Tabs.Add(New DevComponents.DotNetBar.TabItem With {.Text = "내복약"})
            tab_Main.Tabs.Add(New DevComponents.DotNetBar.TabItem With {.Text = "전체"})
            sprCham1.Sheets.Add(New FarPoint.Win.Spread.SheetView)
            With sprCham1.Sheets(0)
                .ColumnCount = 5
                .RowCount = 0
                Dim names() As String = {"분류", "약수가코드", "Dup", "참고사항", "구분"}
                For i As Integer = 0 To names.Length - 1
                    .Columns(i).Label = names(i)
                    .Columns(i).Tag = names(i)
                Next
                .Columns(3).Width = 300
            End With
            Controls.Add(sprCham1) : Controls.Add(com_Chamgo) : Controls.Add(tab_Main) : Controls.Add(btnClose)
            AddHandler btnClose.Click, Sub() Visible = False
        End Sub

        Protected Overrides Sub OnLoad(e As EventArgs)
            MyBase.OnLoad(e)
            Dim dt As DataTable = My_SELECT(myCon, "SELECT SUBSTRING(br_code, 3) AS code, CONCAT(SUBSTRING(br_code, 3), ' ', br_myung) AS myung FROM br WHERE br_code LIKE '07%' ORDER BY br_code", WSREC.DBDir)
            com_Chamgo.DisplayMember = "myung"
            com_Chamgo.ValueMember = "code"
            com_Chamgo.DataSource = dt
            com_Chamgo.SelectedIndex = -1
        End Sub

        ' The screens hide the form instead of closing it; it lives as long as they do.
        Protected Overrides Sub OnFormClosing(e As FormClosingEventArgs)
            If e.CloseReason = CloseReason.UserClosing Then e.Cancel = True : Visible = False
            MyBase.OnFormClosing(e)
        End Sub

        Public Sub Tab_Display(index As Integer)
            tab_Main.SelectedTabIndex = index
        End Sub

        ' Empties the notes (the screen's clearing of the visit).
        Public Sub mCancel()
            sprCham1.Sheets(0).RowCount = 0
            com_Chamgo.SelectedIndex = -1
        End Sub

        ' A chosen code gets its row (Dup 0, 구분 "2") unless it has one; the note cell is then edited.
        Private Sub com_Chamgo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles com_Chamgo.SelectedIndexChanged
            Dim code As String = TryCast(com_Chamgo.SelectedValue, String)
            If String.IsNullOrEmpty(code) Then Return
            With sprCham1.Sheets(0)
                Dim row As Integer = -1
                For i As Integer = 0 To .RowCount - 1
                    If UCase(.Cells(i, 0).Value & "") = UCase(code) AndAlso Val(.Cells(i, 2).Value & "") = 0 Then row = i : Exit For
                Next
                If row = -1 Then
                    row = .RowCount : .RowCount = row + 1
                    .Cells(row, 0).Value = code : .Cells(row, 1).Value = "" : .Cells(row, 2).Value = 0 : .Cells(row, 4).Value = "2"
                End If
                .SetActiveCell(row, 3)
            End With
        End Sub
    End Class
End Namespace
