''' <summary>
''' Starts the program, then on the forms' thread checks the logged-in user "tester", language code
''' 1033, the main window title, the first topic "Common" and nine device screens.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartLogsInThenShowsTheDeviceScreens()
        Program.Start()
        UiThread.Run(Sub()
                         Assert.Equal("tester", Program.LoggedInAs)
                         Assert.Equal(1033, g_intLanguageLCID)
                         Assert.Equal("JOY Fancoil Modbus configuration", Main.Text)
                         Assert.Equal("Common", Main.tvTopics.Nodes(0).Text)
                         Assert.Equal(9, Main.SplitContainer1.Panel2.Controls.Count)
                     End Sub)
    End Sub

End Class
