' Stands in for the in-house pelnodexControls.UserInputWithTab (the files also name it cspControls): the tabbed
' history input the screens' input panel (userInput) holds. Its tabs are the rows of table inputtab (it_seq,
' it_name); ListLoad shows what was written on each tab for the chart and date (table inputhistory); 완료 saves the
' tabs and raises HistroyToTextEvent with their text joined (each under its tab's title when asked); 닫기 hides the
' panel unsaved.
Imports MySql.Data.MySqlClient
Imports pelnodexVarSetup.clsVarSetup
Imports pelnodexModCommon.modCommon

Namespace pelnodexControls
    Public Class UserInputWithTab
        Inherits UserControl

        Public Event HistroyToTextEvent(text As String)
        ReadOnly tabs As New TabControl With {.Dock = DockStyle.Fill}
        ReadOnly btnDone As New Button With {.Text = "완료", .Dock = DockStyle.Right}
        ReadOnly btnClose As New Button With {.Text = "닫기", .Dock = DockStyle.Right}
        Private user As userRecord, chart As String = "", ymd As String = "", editable As Boolean, showTitle As Boolean

        Sub New()
            Dim bar As New Panel With {.Dock = DockStyle.Bottom, .Height = 26}
            bar.Controls.Add(btnDone) : bar.Controls.Add(btnClose)
            Controls.Add(tabs) : Controls.Add(bar)
            AddHandler btnDone.Click, AddressOf Done
            AddHandler btnClose.Click, Sub() If Parent IsNot Nothing Then Parent.Visible = False
        End Sub

        Public Property SelectedTabIndex As Integer
            Get
                Return tabs.SelectedIndex
            End Get
            Set(value As Integer)
                If value < tabs.TabCount Then tabs.SelectedIndex = value
            End Set
        End Property

        ' The tabs of table inputtab, in order.
        Public Sub SetGroup()
            tabs.TabPages.Clear()
            For Each r As DataRow In My_SELECT(myCon, "SELECT it_name FROM inputtab ORDER BY it_seq", WSREC.DBDir).Rows
                Dim page As New TabPage(r("it_name") & "")
                page.Controls.Add(New TextBox With {.Multiline = True, .Dock = DockStyle.Fill, .ScrollBars = ScrollBars.Vertical})
                tabs.TabPages.Add(page)
            Next
        End Sub

        Public Sub ListLoad(user As userRecord, chart As String, ymd As String, editable As Boolean, showHistoryTitle As Boolean)
            Me.user = user : Me.chart = chart : Me.ymd = ymd : Me.editable = editable : showTitle = showHistoryTitle
            If tabs.TabCount = 0 Then SetGroup()
            For Each page As TabPage In tabs.TabPages
                Dim dt = My_SELECT(myCon, "SELECT ih_text FROM inputhistory WHERE ih_chart = @c AND ih_ymd = @y AND ih_tab = @t", WSREC.DBDir,
                                   New MySqlParameter("@c", chart), New MySqlParameter("@y", ymd), New MySqlParameter("@t", page.Text))
                page.Controls(0).Text = If(dt.Rows.Count > 0, dt.Rows(0)(0) & "", "")
                CType(page.Controls(0), TextBox).ReadOnly = Not editable
            Next
            btnDone.Enabled = editable
        End Sub

        Private Sub Done(sender As Object, e As EventArgs)
            Dim lines As New List(Of String)
            For Each page As TabPage In tabs.TabPages
                Dim text As String = page.Controls(0).Text.Trim()
                Execute(myCon, "REPLACE INTO inputhistory (ih_chart, ih_ymd, ih_tab, ih_text, ih_user) VALUES (@c, @y, @t, @x, @u)", WSREC.DBDir,
                        New MySqlParameter("@c", chart), New MySqlParameter("@y", ymd), New MySqlParameter("@t", page.Text), New MySqlParameter("@x", text), New MySqlParameter("@u", user.ID))
                If text = "" Then Continue For
                lines.Add(If(showTitle, "[" & page.Text & "] ", "") & text)
            Next
            RaiseEvent HistroyToTextEvent(String.Join(vbCrLf, lines))
        End Sub
    End Class
End Namespace
