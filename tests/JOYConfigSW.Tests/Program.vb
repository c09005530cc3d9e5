''' <summary>
''' The program as its start joins it: frmMain's default instance, shown once after the login
''' and the version dialog were answered, and the screens it holds.
''' </summary>
Friend Module Program

    Public ReadOnly Property Main As frmMain
        Get
            Return Global.JOYConfigSW.My.MyProject.Forms.frmMain
        End Get
    End Property

    ''' <summary>Shows the main window once, logging in as a new English-speaking admin.</summary>
    Public Sub Start()
        Dim started As Boolean
        UiThread.Run(Sub() started = Main.Visible)
        If started Then Return
        IO.File.Delete(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "user.dat"))
        UiThread.Answer(Of frmLogin)(Sub(f)
                                         f.cbLanguage.SelectedIndex = 1
                                         f.tbUserName.Text = "tester"
                                         f.tbPassword.Text = "pw"
                                         f.cbRights.SelectedIndex = T_USERRIGHTS.ADMIN
                                         f.btAddUser.PerformClick()
                                         f.btLogin.PerformClick()
                                     End Sub)
        ChooseVersion(T_SW_VERSIONS.VERSION_1_6_x)
        UiThread.Run(Sub() Main.Show())
    End Sub

    ''' <summary>Answers the next version dialog with this version.</summary>
    Public Sub ChooseVersion(ByVal version As T_SW_VERSIONS)
        UiThread.Answer(Of frmSelectVersion)(Sub(f)
                                                 f.lbVersions.SelectedIndex = version
                                                 f.btOK.PerformClick()
                                             End Sub)
    End Sub

    ''' <summary>The screen of this type that the active device description put on the form.</summary>
    Public Function Screen(Of T As Control)() As T
        Return Main.SplitContainer1.Panel2.Controls.OfType(Of T)().Single()
    End Function

End Module
