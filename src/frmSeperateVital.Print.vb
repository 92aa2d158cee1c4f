Partial Class frmSeperateVital
    ' 출력: prints the graph on the default printer; a printing error is shown.
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Try
            chtVital.Printing.Print(False)
        Catch ex As Exception
            pelnodexModCommon.modCommon.Msg(ex.Message, MessageBoxButtons.OK, 2, "")
        End Try
    End Sub
End Class
