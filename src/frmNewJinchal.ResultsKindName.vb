Partial Public Class frmNewJinchal
    ' The name of the screen's results kind: 검사실적 in a consultation room (JINSU), else 수술실적.
    Private Sub GumSaName()
        JINSUNAME = If(JINSU, "검사실적", "수술실적")
    End Sub
End Class
