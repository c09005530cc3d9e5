''' <summary>
''' The user file's calls as the login dialog makes them.
''' </summary>
Public Class LoginTests

    ''' <summary>
    ''' Deleted in the constructor so each test starts with no user file. LCID 1033 makes the
    ''' messages English.
    ''' </summary>
    Private ReadOnly userFile As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "user.dat")

    Public Sub New()
        IO.File.Delete(userFile)
        UiThread.Messages.Clear()
        g_intLanguageLCID = 1033
    End Sub

    <Fact>
    Public Sub AddedUserLogsInWithNameAndRight()
        UiThread.Run(Sub()
                         ' TxtWrite takes "name,password:right" and TxtRead takes "name,password".
                         ' Right 2 is read back as ADMIN.
                         TxtWrite("anna,secret:2")
                         TxtRead("anna,secret")
                         ' The user file is free again for the next user.
                         TxtWrite("bert,pw:0")
                     End Sub)
        ' TxtRead sets these module fields, so they can be checked after the UI thread call
        ' returns.
        Assert.True(g_b_UFind)
        Assert.Equal("anna", g_s_UName)
        Assert.Equal(T_USERRIGHTS.ADMIN, g_by_URights)
        ' After bert is written, the file's text holds no "anna".
        Assert.DoesNotContain("anna", IO.File.ReadAllText(userFile))
    End Sub

    <Fact>
    Public Sub WrongPasswordAndDeletedUserAreRefused()
        UiThread.Run(Sub()
                         TxtWrite("anna,secret:1")
                         TxtWrite("bert,pw:0")
                         ' Each refused read adds one "User does not exist." message. The wrong
                         ' password and the deleted user give the two counted below, and bert's
                         ' read adds none.
                         TxtRead("anna,wrong")
                         Assert.False(g_b_UFind)
                         TxtDelete("anna,secret")
                         TxtRead("anna,secret")
                         Assert.False(g_b_UFind)
                         TxtRead("bert,pw")
                         Assert.True(g_b_UFind)
                     End Sub)
        Assert.Equal(2, UiThread.Messages.Count)
        Assert.All(UiThread.Messages, Sub(m) Assert.StartsWith("User does not exist.", m))
    End Sub

    <Fact>
    Public Sub MissingUserFileSaysToAddAUser()
        ' Cleared first because the field keeps whatever an earlier test left in it.
        g_b_UFind = False
        UiThread.Run(Sub() TxtRead("anna,secret"))
        Assert.False(g_b_UFind)
        Assert.StartsWith("User file does not exist!", Assert.Single(UiThread.Messages))
    End Sub

End Class
