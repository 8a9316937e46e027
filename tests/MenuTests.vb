Public Class MenuTests
    <Fact>
    Public Sub Start_OpensTheMainMenu()
        Run(Sub()
                Assert.Contains(Menu, Application.OpenForms.Cast(Of Form))
                Assert.True(Menu.Visible)
                Assert.True(Menu.playervscpu.Checked)
                Assert.True(Menu.Option_L1.Checked)
            End Sub)
    End Sub

    <Fact>
    Public Sub ModeChoice_DisablesTheLevelsOnlyForTwoPlayers()
        Run(Sub()
                Dim levels = {Menu.level, Menu.Option_L1, Menu.Option_L2, Menu.Option_L3}
                For Each mode In {Menu.playervsplayer, Menu.playervscpu, Menu.playervsplayer, Menu.cpuvsplayer}
                    mode.PerformClick()
                    Assert.All(levels, Sub(c) Assert.Equal(mode IsNot Menu.playervsplayer, c.Enabled))
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub About_ShowsTheAboutScreenAndMainComesBack()
        Run(Sub()
                Menu.about.PerformClick()
                Dim about = Global.TicTacToe.My.MyProject.Forms.aboutform
                Assert.True(about.Visible)
                Assert.False(Menu.Visible)
                about.mainmenu.PerformClick()
                Assert.False(about.Visible)
                Assert.True(Menu.Visible)
            End Sub)
    End Sub

    ''' <summary>Quit ends the whole process, so the built program runs as its own process here.</summary>
    <Fact>
    Public Sub Quit_EndsTheProgram()
        Dim program = Process.Start("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TicTacToe.exe") & """")
        Try
            Dim keys = Process.Start("timeout", "20 xdotool search --sync --name ""^Main Menu$"" windowfocus --sync key alt+q")
            keys.WaitForExit()
            Assert.Equal(0, keys.ExitCode)
            Assert.True(program.WaitForExit(20000), "the program still runs")
        Finally
            If Not program.HasExited Then program.Kill()
        End Try
    End Sub
End Class
