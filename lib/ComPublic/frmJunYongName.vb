' Stands in for the in-house ComPublic.frmJunYongName: the dialog that sets a substitute (준용) name for an order row.
' It shows JunyongMyung and the names user ID used before (hotkeylist); OK gives the text back in JunyongMyung.
Imports pelnodexModCommon
Namespace ComPublic
    Public Class frmJunYongName
        Inherits Form
        Public JunyongMyung As String = ""
        Public ID As String = ""
        Private ReadOnly txt As New TextBox With {.Dock = DockStyle.Top}
        Private ReadOnly lst As New ListBox With {.Dock = DockStyle.Fill}
        Public Sub New()
            Text = "준용명칭등록" : Size = New Size(300, 320) : StartPosition = FormStartPosition.CenterParent
            Dim ok As New Button With {.Text = "확인", .Dock = DockStyle.Bottom}
            Controls.Add(lst) : Controls.Add(txt) : Controls.Add(ok)
            AcceptButton = ok
            AddHandler ok.Click, Sub()
                                     JunyongMyung = Trim(txt.Text) : Close()
                                 End Sub
            AddHandler lst.SelectedIndexChanged, Sub() txt.Text = lst.Text
        End Sub
        Protected Overrides Sub OnLoad(e As EventArgs)
            MyBase.OnLoad(e)
            txt.Text = JunyongMyung
            Dim dt = My_SELECT(myCon, "SELECT DISTINCT hotl_junyong FROM hotkeylist WHERE hotl_id = @i AND hotl_junyong <> '' ORDER BY hotl_junyong", WSREC.DBDir, New MySql.Data.MySqlClient.MySqlParameter("@i", ID))
            For Each r As DataRow In dt.Rows : lst.Items.Add(r(0) & "") : Next
        End Sub
    End Class
End Namespace
