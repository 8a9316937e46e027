''' <summary>
''' Main menu window that picks a game mode and, for the two computer modes, a difficulty level,
''' then hands control to the matching game window. Checking either computer mode enables the level
''' controls, while player-versus-player disables them. Starting a game writes the level as text
''' into the target form's level control, runs that form's load routine, shows it and hides the
''' menu.
''' </summary>
Friend Class mainmenuform
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only the menu stays visible at startup.
    ''' </summary>
    Private Sub mainmenuform_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        playervscpuform.Hide()
        cpuvsplayerform.Hide()
        playervsplayerform.Hide()
    End Sub

    Private Sub playervscpu_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles playervscpu.CheckedChanged
        ' CheckedChanged also fires when a button is cleared, so the Checked test lets only the
        ' newly selected mode change the level controls; eventSender is read late-bound here.
        If eventSender.Checked = True Then
            level.Enabled = True
            Option_L1.Enabled = True
            Option_L2.Enabled = True
            Option_L3.Enabled = True
        End If
    End Sub

    Private Sub cpuvsplayer_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cpuvsplayer.CheckedChanged
        If eventSender.Checked = True Then
            level.Enabled = True
            Option_L1.Enabled = True
            Option_L2.Enabled = True
            Option_L3.Enabled = True
        End If
    End Sub
    Private Sub playervsplayer_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles playervsplayer.CheckedChanged
        If eventSender.Checked = True Then
            level.Enabled = False
            Option_L1.Enabled = False
            Option_L2.Enabled = False
            Option_L3.Enabled = False
        End If
    End Sub

    Private Sub startgame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles startgame.Click

        If playervscpu.Checked = True Then
            ' If no level option is checked, the target form's level text keeps its earlier value.
            If Option_L1.Checked = True Then
                playervscpuform.level.Text = "1"
            ElseIf Option_L2.Checked = True Then
                playervscpuform.level.Text = "2"
            ElseIf Option_L3.Checked = True Then
                playervscpuform.level.Text = "3"
            End If
            ' The load routine is called directly so it runs on every start, not only on the first
            ' Show when Load fires. It runs after the level text is set.
            playervscpuform.playervscpuform_Load(Nothing, New System.EventArgs())
            playervscpuform.Show()
        ElseIf cpuvsplayer.Checked = True Then
            If Option_L1.Checked = True Then
                cpuvsplayerform.level.Text = "1"
            ElseIf Option_L2.Checked = True Then
                cpuvsplayerform.level.Text = "2"
            ElseIf Option_L3.Checked = True Then
                cpuvsplayerform.level.Text = "3"
            End If
            cpuvsplayerform.cpuvsplayerform_Load(Nothing, New System.EventArgs())
            cpuvsplayerform.Show()
        ElseIf playervsplayer.Checked = True Then
            playervsplayerform.playervsplayerform_Load(Nothing, New System.EventArgs())
            playervsplayerform.Show()
        End If
        Me.Hide()
    End Sub
    ''' <summary>
    ''' End stops the whole application at once rather than closing each form.
    ''' </summary>
    Private Sub quitgame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles quitgame.Click
        End
    End Sub
    Private Sub about_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles about.Click
        aboutform.Show()
        Me.Hide()
    End Sub
End Class
