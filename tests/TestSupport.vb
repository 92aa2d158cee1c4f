Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon

' What the tests share: the connection to the test database (loaded by run.sh from db/) and the closing of the
' modal message boxes the program shows, so a test can run the code that asks and read what was asked.
Public Module TestSupport
    ' Connects as the start does and loads the site settings and the user doctor1.
    Public Sub Session()
        If myCon Is Nothing OrElse myCon.State <> ConnectionState.Open Then melriLin.Program.Connect()
        Assert.True(melriLin.Program.LoadSession("doctor1"))
    End Sub

    ' Runs a statement on the test database (database given by name, e.g. "cs2002").
    Public Sub Sql(db As String, text As String, ParamArray values() As Object)
        Session()
        myCon.ChangeDatabase(db)
        Using cmd As New MySqlCommand(text, myCon)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ' The first column of the first row, or Nothing.
    Public Function Scalar(db As String, text As String, ParamArray values() As Object) As Object
        Session()
        myCon.ChangeDatabase(db)
        Using cmd As New MySqlCommand(text, myCon)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Dim v = cmd.ExecuteScalar()
            Return If(IsDBNull(v), Nothing, v)
        End Using
    End Function

    ' Runs action while every message box that opens is answered with the given result (OK, Yes, No …);
    ' returns the texts the boxes showed, in order.
    Public Function Answering(result As DialogResult, action As Action) As List(Of String)
        Dim shown As New List(Of String)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If f.GetType().Name <> "MessageBoxForm" Then Continue For
                    shown.Add(String.Join(" ", AllText(f)))
                    f.DialogResult = result
                    f.Close()
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
            timer.Dispose()
        End Try
        Return shown
    End Function

    ' Mono's message box draws its text itself and keeps it in the field msgbox_text.
    Private Function AllText(f As Form) As String()
        Dim field = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return {f.Text, CStr(field?.GetValue(f))}
    End Function
End Module
