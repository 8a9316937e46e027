<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class mainmenuform
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Option_L1 As System.Windows.Forms.RadioButton
    Public WithEvents Option_L3 As System.Windows.Forms.RadioButton
    Public WithEvents Option_L2 As System.Windows.Forms.RadioButton
    Public WithEvents level As System.Windows.Forms.GroupBox
    Public WithEvents cpuvsplayer As System.Windows.Forms.RadioButton
    Public WithEvents playervsplayer As System.Windows.Forms.RadioButton
    Public WithEvents playervscpu As System.Windows.Forms.RadioButton
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mainmenuform))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.level = New System.Windows.Forms.GroupBox
        Me.Option_L1 = New System.Windows.Forms.RadioButton
        Me.Option_L3 = New System.Windows.Forms.RadioButton
        Me.Option_L2 = New System.Windows.Forms.RadioButton
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.cpuvsplayer = New System.Windows.Forms.RadioButton
        Me.playervsplayer = New System.Windows.Forms.RadioButton
        Me.playervscpu = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.startgame = New System.Windows.Forms.Button
        Me.about = New System.Windows.Forms.Button
        Me.quitgame = New System.Windows.Forms.Button
        Me.level.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'level
        '
        Me.level.BackColor = System.Drawing.Color.Transparent
        Me.level.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.level.Controls.Add(Me.Option_L1)
        Me.level.Controls.Add(Me.Option_L3)
        Me.level.Controls.Add(Me.Option_L2)
        Me.level.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.level.ForeColor = System.Drawing.Color.Gold
        Me.level.Location = New System.Drawing.Point(8, 165)
        Me.level.Name = "level"
        Me.level.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.level.Size = New System.Drawing.Size(147, 111)
        Me.level.TabIndex = 9
        Me.level.TabStop = False
        Me.level.Text = "Select CPU Level"
        '
        'Option_L1
        '
        Me.Option_L1.BackColor = System.Drawing.Color.Transparent
        Me.Option_L1.Checked = True
        Me.Option_L1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option_L1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Option_L1.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Option_L1.Location = New System.Drawing.Point(6, 19)
        Me.Option_L1.Name = "Option_L1"
        Me.Option_L1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option_L1.Size = New System.Drawing.Size(113, 23)
        Me.Option_L1.TabIndex = 12
        Me.Option_L1.TabStop = True
        Me.Option_L1.Text = "Level 1 - Stupid"
        Me.Option_L1.UseVisualStyleBackColor = False
        '
        'Option_L3
        '
        Me.Option_L3.BackColor = System.Drawing.Color.Transparent
        Me.Option_L3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option_L3.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Option_L3.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Option_L3.Location = New System.Drawing.Point(6, 77)
        Me.Option_L3.Name = "Option_L3"
        Me.Option_L3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option_L3.Size = New System.Drawing.Size(135, 23)
        Me.Option_L3.TabIndex = 11
        Me.Option_L3.TabStop = True
        Me.Option_L3.Text = "Level 3 - Unbeatable!"
        Me.Option_L3.UseVisualStyleBackColor = False
        '
        'Option_L2
        '
        Me.Option_L2.BackColor = System.Drawing.Color.Transparent
        Me.Option_L2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option_L2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Option_L2.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Option_L2.Location = New System.Drawing.Point(6, 48)
        Me.Option_L2.Name = "Option_L2"
        Me.Option_L2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option_L2.Size = New System.Drawing.Size(129, 23)
        Me.Option_L2.TabIndex = 10
        Me.Option_L2.TabStop = True
        Me.Option_L2.Text = "Level 2 - Tricky"
        Me.Option_L2.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.Transparent
        Me.Frame1.Controls.Add(Me.cpuvsplayer)
        Me.Frame1.Controls.Add(Me.playervsplayer)
        Me.Frame1.Controls.Add(Me.playervscpu)
        Me.Frame1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.Color.Gold
        Me.Frame1.Location = New System.Drawing.Point(8, 48)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(147, 111)
        Me.Frame1.TabIndex = 6
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Select Players"
        '
        'cpuvsplayer
        '
        Me.cpuvsplayer.BackColor = System.Drawing.Color.Transparent
        Me.cpuvsplayer.Cursor = System.Windows.Forms.Cursors.Default
        Me.cpuvsplayer.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cpuvsplayer.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.cpuvsplayer.Location = New System.Drawing.Point(6, 48)
        Me.cpuvsplayer.Name = "cpuvsplayer"
        Me.cpuvsplayer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cpuvsplayer.Size = New System.Drawing.Size(129, 23)
        Me.cpuvsplayer.TabIndex = 3
        Me.cpuvsplayer.TabStop = True
        Me.cpuvsplayer.Text = "CPU    vs. Player"
        Me.cpuvsplayer.UseVisualStyleBackColor = False
        '
        'playervsplayer
        '
        Me.playervsplayer.BackColor = System.Drawing.Color.Transparent
        Me.playervsplayer.Cursor = System.Windows.Forms.Cursors.Default
        Me.playervsplayer.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.playervsplayer.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.playervsplayer.Location = New System.Drawing.Point(6, 77)
        Me.playervsplayer.Name = "playervsplayer"
        Me.playervsplayer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.playervsplayer.Size = New System.Drawing.Size(115, 23)
        Me.playervsplayer.TabIndex = 4
        Me.playervsplayer.TabStop = True
        Me.playervsplayer.Text = "Player vs. Player"
        Me.playervsplayer.UseVisualStyleBackColor = False
        '
        'playervscpu
        '
        Me.playervscpu.BackColor = System.Drawing.Color.Transparent
        Me.playervscpu.Checked = True
        Me.playervscpu.Cursor = System.Windows.Forms.Cursors.Default
        Me.playervscpu.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.playervscpu.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.playervscpu.Location = New System.Drawing.Point(6, 19)
        Me.playervscpu.Name = "playervscpu"
        Me.playervscpu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.playervscpu.Size = New System.Drawing.Size(113, 23)
        Me.playervscpu.TabIndex = 2
        Me.playervscpu.TabStop = True
        Me.playervscpu.Text = "Player vs. CPU"
        Me.playervscpu.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Lavender
        Me.Label3.Location = New System.Drawing.Point(40, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(109, 17)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "You Simply Can't Win!"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Lavender
        Me.Label1.Location = New System.Drawing.Point(8, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(147, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Tic Tac Toe"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'startgame
        '
        Me.startgame.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold)
        Me.startgame.Location = New System.Drawing.Point(14, 284)
        Me.startgame.Name = "startgame"
        Me.startgame.Size = New System.Drawing.Size(135, 27)
        Me.startgame.TabIndex = 11
        Me.startgame.Text = "&Start Game!"
        Me.startgame.UseVisualStyleBackColor = True
        '
        'about
        '
        Me.about.Font = New System.Drawing.Font("Trebuchet MS", 8.25!)
        Me.about.Location = New System.Drawing.Point(14, 317)
        Me.about.Name = "about"
        Me.about.Size = New System.Drawing.Size(135, 27)
        Me.about.TabIndex = 12
        Me.about.Text = "&About"
        Me.about.UseVisualStyleBackColor = True
        '
        'quitgame
        '
        Me.quitgame.Font = New System.Drawing.Font("Trebuchet MS", 8.25!)
        Me.quitgame.Location = New System.Drawing.Point(14, 350)
        Me.quitgame.Name = "quitgame"
        Me.quitgame.Size = New System.Drawing.Size(135, 27)
        Me.quitgame.TabIndex = 13
        Me.quitgame.Text = "&Quit"
        Me.quitgame.UseVisualStyleBackColor = True
        '
        'mainmenuform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Maroon
        Me.ClientSize = New System.Drawing.Size(163, 388)
        Me.ControlBox = False
        Me.Controls.Add(Me.quitgame)
        Me.Controls.Add(Me.about)
        Me.Controls.Add(Me.startgame)
        Me.Controls.Add(Me.level)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "mainmenuform"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Main Menu"
        Me.level.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents startgame As System.Windows.Forms.Button
    Friend WithEvents about As System.Windows.Forms.Button
    Friend WithEvents quitgame As System.Windows.Forms.Button
#End Region
End Class
