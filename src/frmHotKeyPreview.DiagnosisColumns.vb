' The diagnosis sheet the designer keeps in its resources ("resource1", which the empty .resx does not hold): its three
' tagged columns, so that ListLoad finds 코드, 명칭 and 영문명칭.
Partial Public Class frmHotKeyPreview
    Protected Overrides Sub OnLoad(e As EventArgs)
        If Sv.Columns("코드") Is Nothing Then
            Sv.ColumnCount = 3
            For Each c In {(0, "코드", 80), (1, "명칭", 300), (2, "영문명칭", 300)}
                Sv.Columns(c.Item1).Tag = c.Item2
                Sv.Columns(c.Item1).Label = c.Item2
                Sv.Columns(c.Item1).Width = c.Item3
            Next
        End If
        MyBase.OnLoad(e)
    End Sub
End Class
