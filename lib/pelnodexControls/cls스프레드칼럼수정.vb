' Stands in for the in-house pelnodexControls.cls스프레드칼럼수정: the column-order editor of a spread (열 위치 변경).
' FormLoad lists the active sheet's columns in their order, the user moves them up and down and saves the order in
' table spreadcol (by user and spread); SettingLoad puts the spread's columns in the saved order. A spread is keyed by
' key, or when that is Nothing by "<form name>.<spread name>"; a column by its Tag, else its header text.
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon

Namespace pelnodexControls
    ''' <summary>
    ''' Both entry points are shared and keep no state of their own; a spread's order lives only in
    ''' table spreadcol under the user id and the layout key, so SettingLoad finds what FormLoad
    ''' saved only when both are given the same spread and key.
    ''' </summary>
    Public Class cls스프레드칼럼수정
        ''' <summary>
        ''' ToString returns Text, so the ListBox shows the header text while Key is the value
        ''' written to sc_column.
        ''' </summary>
        Private Class ColumnItem
            Public Key As String, Text As String
            Public Overrides Function ToString() As String
                Return Text
            End Function
        End Class

        ''' <summary>
        ''' A non-empty key wins; otherwise the form name and spread name joined by a dot, e.g. form
        ''' F and spread S give "F.S", and a spread on no form gives just "S".
        ''' </summary>
        Private Shared Function LayoutKey(spr As FpSpread, key As String) As String
            If Not String.IsNullOrEmpty(key) Then Return key
            Dim f = spr.FindForm()
            Return If(f Is Nothing, "", f.Name & ".") & spr.Name
        End Function

        Private Shared Function UserId() As String
            ' The binary If turns a Nothing ID into "", so the queries still run and match rows
            ' saved under an empty id.
            Return If(mUsrR.ID, "")
        End Function

        Public Shared Sub SettingLoad(spr As FpSpread, Optional key As String = Nothing)
            If spr Is Nothing Then Return
            Dim sheet = spr.ActiveSheet
            Dim dt = My_SELECT(myCon, "SELECT sc_column FROM spreadcol WHERE sc_id = @i AND sc_key = @k ORDER BY sc_seq", WSREC.DBDir,
                               New MySqlParameter("@i", UserId()), New MySqlParameter("@k", LayoutKey(spr, key)))
            Dim pos = 0
            For Each r As DataRow In dt.Rows
                ' A saved column that no longer matches is skipped without taking a position, so
                ' the columns after it close up.
                Dim c = sheet.Columns(r(0) & "")
                If c Is Nothing Then Continue For
                ' pos counts only the columns placed so far. Example: sheet A,B,C with saved order
                ' C,A: C moves from 2 to 0 giving C,A,B, then A is already at 1 and stays; columns
                ' not in the saved list keep their relative order after the placed ones.
                If c.Index <> pos Then sheet.MoveColumn(c.Index, pos, True)
                pos += 1
            Next
        End Sub

        Public Shared Sub FormLoad(spr As FpSpread, Optional key As String = Nothing)
            If spr Is Nothing Then Return
            Dim sheet = spr.ActiveSheet
            Dim frm As New Form With {.Text = "열 위치 변경", .Size = New Size(280, 420), .FormBorderStyle = FormBorderStyle.FixedDialog,
                                      .StartPosition = FormStartPosition.CenterParent, .MaximizeBox = False, .MinimizeBox = False}
            Dim lst As New ListBox With {.Location = New Point(8, 8), .Size = New Size(170, 370), .IntegralHeight = False}
            Dim btnUp As New Button With {.Text = "▲ 위로", .Location = New Point(186, 8), .Size = New Size(76, 26)}
            Dim btnDown As New Button With {.Text = "▼ 아래로", .Location = New Point(186, 38), .Size = New Size(76, 26)}
            Dim btnSave As New Button With {.Text = "저장", .Location = New Point(186, 320), .Size = New Size(76, 26)}
            Dim btnClose As New Button With {.Text = "닫기", .Location = New Point(186, 350), .Size = New Size(76, 26), .DialogResult = DialogResult.Cancel}
            frm.Controls.AddRange({lst, btnUp, btnDown, btnSave, btnClose})
            frm.CancelButton = btnClose
            ' The list is filled in the current display order, so saving without moving anything
            ' stores the order as it stands.
            For i = 0 To sheet.ColumnCount - 1
                Dim c = sheet.Columns(i), text = c.Label
                If String.IsNullOrEmpty(text) Then text = CStr(c.Tag)
                lst.Items.Add(New ColumnItem With {.Key = If(c.Tag Is Nothing OrElse CStr(c.Tag) = "", text, CStr(c.Tag)), .Text = text})
            Next
            ' d is -1 or +1; no selection or a move past either end does nothing, e.g. with 5
            ' items the last one (index 4) moved down gives 5, which is refused. Reselecting the
            ' moved item lets repeated clicks keep moving it.
            Dim move = Sub(d As Integer)
                           Dim i = lst.SelectedIndex
                           If i < 0 OrElse i + d < 0 OrElse i + d >= lst.Items.Count Then Return
                           Dim it = lst.Items(i)
                           lst.Items.RemoveAt(i) : lst.Items.Insert(i + d, it)
                           lst.SelectedIndex = i + d
                       End Sub
            AddHandler btnUp.Click, Sub() move(-1)
            AddHandler btnDown.Click, Sub() move(1)
            AddHandler btnSave.Click,
                Sub()
                    ' Deleting first replaces the whole saved set, so no stale row remains for
                    ' this user and key; sc_seq is the list position from 0.
                    Dim k = LayoutKey(spr, key)
                    Execute(myCon, "DELETE FROM spreadcol WHERE sc_id = @i AND sc_key = @k", WSREC.DBDir, New MySqlParameter("@i", UserId()), New MySqlParameter("@k", k))
                    For i = 0 To lst.Items.Count - 1
                        Execute(myCon, "INSERT INTO spreadcol (sc_id, sc_key, sc_seq, sc_column) VALUES (@i, @k, @s, @c)", WSREC.DBDir,
                                New MySqlParameter("@i", UserId()), New MySqlParameter("@k", k), New MySqlParameter("@s", i),
                                New MySqlParameter("@c", CType(lst.Items(i), ColumnItem).Key))
                    Next
                    ' Setting DialogResult closes the modal dialog; the spread itself is not
                    ' reordered here, only by a later SettingLoad.
                    frm.DialogResult = DialogResult.OK
                End Sub
            ' Using disposes the form once ShowDialog returns; the spread's form is the owner,
            ' which CenterParent uses to place the dialog.
            Using frm
                frm.ShowDialog(spr.FindForm())
            End Using
        End Sub
    End Class
End Namespace
