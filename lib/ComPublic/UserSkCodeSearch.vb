' Stands in for the in-house ComPublic.CodeSearch.UserSkCodeSearch, the diagnosis-code search tab of the consultation
' screens: codes of table sk (hsk on the oriental side) by code or name; a double click adds the code to the screen's
' diagnosis sub-form (frmSkCodes).
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon

Namespace ComPublic.CodeSearch
    Public Class UserSkCodeSearch
        Inherits UserControl

        ''' <summary>
        ''' Set this before Environment_Setting and CodeSearch, since they take the oriental flag
        ''' and the screen's day from it. With no host, MainYmd falls back to today.
        ''' </summary>
        Public Property Public_Main As Object
        Public WithEvents txtSearch As New TextBox With {.Dock = DockStyle.Top}
        Public WithEvents sprSk As FarPoint.Win.Spread.FpSpread = NewGrid("코드", "명칭", "영문명")
        ''' <summary>
        ''' Stays "sk" until Environment_Setting switches it for an oriental host.
        ''' </summary>
        Dim table As String = "sk"

        Sub New()
            sprSk.Sheets(0).Columns(1).Width = 220
            ' The Fill grid is added before the Top text box, so the box docks first and the grid
            ' takes the space left below it.
            Controls.Add(sprSk) : Controls.Add(txtSearch)
        End Sub

        Public Sub Environment_Setting()
            table = If(IsHanbang(Public_Main), "hsk", "sk")
        End Sub

        Public Sub mCancle()
            txtSearch.Text = ""
            sprSk.Sheets(0).RowCount = 0
        End Sub

        ' The codes valid today whose code starts with, or whose name holds, the text typed.
        Public Sub CodeSearch()
            ' The code match drops dots, so typing "A1.2" searches codes starting with "A12". The
            ' name match below keeps the trimmed text as typed.
            Dim t As String = Replace(Trim(txtSearch.Text), ".", "")
            ' For each code, the correlated subquery keeps only the row with the latest sk_ymd on
            ' or before the screen's day, so a code shows its version in force on that day. At
            ' most 500 codes come back.
            Dim dt = My_SELECT(myCon, "SELECT s.sk_code, s.sk_kormyung, s.sk_engmyung FROM " & table & " s WHERE (s.sk_code LIKE @a OR s.sk_kormyung LIKE @b)" &
                               " AND s.sk_ymd = (SELECT MAX(x.sk_ymd) FROM " & table & " x WHERE x.sk_code = s.sk_code AND x.sk_ymd <= @y) ORDER BY s.sk_code LIMIT 500", WSREC.DBDir,
                               New MySqlParameter("@a", t & "%"), New MySqlParameter("@b", "%" & Trim(txtSearch.Text) & "%"), New MySqlParameter("@y", MainYmd(Public_Main)))
            With sprSk.Sheets(0)
                ' Setting RowCount to the result size replaces the previous search's rows.
                .RowCount = dt.Rows.Count
                For i As Integer = 0 To dt.Rows.Count - 1
                    For c As Integer = 0 To 2 : .Cells(i, c).Value = dt.Rows(i)(c) & "" : Next
                Next
            End With
        End Sub

        Private Sub txtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyDown
            ' Suppressing the key press keeps the Enter from reaching the text box after it starts
            ' the search.
            If e.KeyCode = Keys.Enter Then e.SuppressKeyPress = True : CodeSearch()
        End Sub

        Private Sub sprSk_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprSk.CellDoubleClick
            If e.Row < 0 OrElse e.Row >= sprSk.Sheets(0).RowCount Then Return
            ' The diagnosis sub-form is found by searching the host's control tree. A host that is
            ' not a Control gives Nothing, and the double click does nothing.
            Dim sk As frmSkCodes = FindSk(TryCast(Public_Main, Control))
            If sk Is Nothing Then Return
            ' Only the code and Korean name are passed; the last two arguments are empty strings.
            sk.AddRow(sprSk.Sheets(0).Cells(e.Row, 0).Value & "", sprSk.Sheets(0).Cells(e.Row, 1).Value & "", "", "")
        End Sub

        ''' <summary>
        ''' A depth-first walk in Controls order that returns the first frmSkCodes found, the
        ''' control itself included.
        ''' </summary>
        Private Shared Function FindSk(c As Control) As frmSkCodes
            If c Is Nothing Then Return Nothing
            If TypeOf c Is frmSkCodes Then Return DirectCast(c, frmSkCodes)
            For Each ch As Control In c.Controls
                Dim f = FindSk(ch)
                If f IsNot Nothing Then Return f
            Next
            Return Nothing
        End Function
    End Class
End Namespace
