Imports pelnodexModCommon.modCommon
Imports melriLin

Public Class StartTests
    <Fact>
    Public Sub LoadsSiteSettingsAndUserFromTheDatabase()
        ' Connect opens the connection that LoadSession then uses to read the site settings and
        ' the user.
        Program.Connect()
        Assert.True(Program.LoadSession("doctor1"))
        Assert.Equal("cs2002", WSREC.DBDir)
        Assert.Equal("멜리린의원", WKSREC(1).SangHo)
        Assert.Equal("doctor1", mUsrR.ID)
        Assert.Equal("김의사", mUsrR.Name)
        ' An ID with no user row makes LoadSession return False.
        Assert.False(Program.LoadSession("nobody"))
    End Sub

End Class
