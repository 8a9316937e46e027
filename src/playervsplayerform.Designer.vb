<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class playervsplayerform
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
	Public WithEvents status As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents newgame As System.Windows.Forms.Button
	Public WithEvents mainmenu As System.Windows.Forms.Button
	Public WithEvents box1 As System.Windows.Forms.Button
	Public WithEvents box2 As System.Windows.Forms.Button
	Public WithEvents box3 As System.Windows.Forms.Button
	Public WithEvents box4 As System.Windows.Forms.Button
	Public WithEvents box5 As System.Windows.Forms.Button
	Public WithEvents box6 As System.Windows.Forms.Button
	Public WithEvents box7 As System.Windows.Forms.Button
	Public WithEvents box8 As System.Windows.Forms.Button
	Public WithEvents box9 As System.Windows.Forms.Button
	Public WithEvents Timer1 As System.Windows.Forms.Timer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(playervsplayerform))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.status = New System.Windows.Forms.Label
        Me.newgame = New System.Windows.Forms.Button
        Me.mainmenu = New System.Windows.Forms.Button
        Me.box1 = New System.Windows.Forms.Button
        Me.box2 = New System.Windows.Forms.Button
        Me.box3 = New System.Windows.Forms.Button
        Me.box4 = New System.Windows.Forms.Button
        Me.box5 = New System.Windows.Forms.Button
        Me.box6 = New System.Windows.Forms.Button
        Me.box7 = New System.Windows.Forms.Button
        Me.box8 = New System.Windows.Forms.Button
        Me.box9 = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.Transparent
        Me.Frame1.Controls.Add(Me.status)
        Me.Frame1.ForeColor = System.Drawing.Color.LemonChiffon
        Me.Frame1.Location = New System.Drawing.Point(8, 160)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(137, 41)
        Me.Frame1.TabIndex = 11
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Status"
        '
        'status
        '
        Me.status.BackColor = System.Drawing.Color.Transparent
        Me.status.Cursor = System.Windows.Forms.Cursors.Default
        Me.status.ForeColor = System.Drawing.Color.Snow
        Me.status.Location = New System.Drawing.Point(8, 16)
        Me.status.Name = "status"
        Me.status.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.status.Size = New System.Drawing.Size(121, 17)
        Me.status.TabIndex = 12
        '
        'newgame
        '
        Me.newgame.BackColor = System.Drawing.Color.Transparent
        Me.newgame.Cursor = System.Windows.Forms.Cursors.Default
        Me.newgame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.newgame.Location = New System.Drawing.Point(8, 128)
        Me.newgame.Name = "newgame"
        Me.newgame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.newgame.Size = New System.Drawing.Size(65, 25)
        Me.newgame.TabIndex = 0
        Me.newgame.Text = "&New"
        Me.newgame.UseVisualStyleBackColor = False
        '
        'mainmenu
        '
        Me.mainmenu.BackColor = System.Drawing.Color.Transparent
        Me.mainmenu.Cursor = System.Windows.Forms.Cursors.Default
        Me.mainmenu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mainmenu.Location = New System.Drawing.Point(80, 128)
        Me.mainmenu.Name = "mainmenu"
        Me.mainmenu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mainmenu.Size = New System.Drawing.Size(65, 25)
        Me.mainmenu.TabIndex = 10
        Me.mainmenu.Text = "&Main"
        Me.mainmenu.UseVisualStyleBackColor = False
        '
        'box1
        '
        Me.box1.BackColor = System.Drawing.Color.White
        Me.box1.Cursor = System.Windows.Forms.Cursors.Default
        Me.box1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.box1.Location = New System.Drawing.Point(8, 8)
        Me.box1.Name = "box1"
        Me.box1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.box1.Size = New System.Drawing.Size(41, 33)
        Me.box1.TabIndex = 1
        Me.box1.UseVisualStyleBackColor = False
        '
        'box2
        '
        Me.box2.BackColor = System.Drawing.Color.White
        Me.box2.Cursor = System.Windows.Forms.Cursors.Default
        Me.box2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.box2.Location = New System.Drawing.Point(56, 8)
        Me.box2.Name = "box2"
        Me.box2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.box2.Size = New System.Drawing.Size(41, 33)
        Me.box2.TabIndex = 2
        Me.box2.UseVisualStyleBackColor = False
        '
        'box3
        '
        Me.box3.BackColor = System.Drawing.Color.White
        Me.box3.Cursor = System.Windows.Forms.Cursors.Default
        Me.box3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.box3.Location = New System.Drawing.Point(104, 8)
        Me.box3.Name = "box3"
        Me.box3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.box3.Size = New System.Drawing.Size(41, 33)
        Me.box3.TabIndex = 3
        Me.box3.UseVisualStyleBackColor = False
        '
        'box4
        '
        Me.box4.BackColor = System.Drawing.Color.White
        Me.box4.Cursor = System.Windows.Forms.Cursors.Default
        Me.box4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.box4.Location = New System.Drawing.Point(8, 48)
        Me.box4.Name = "box4"
        Me.box4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.box4.Size = New System.Drawing.Size(41, 33)
        Me.box4.TabIndex = 4
        Me.box4.UseVisualStyleBackColor = False
        '
        'box5
        '
        Me.box5.BackColor = System.Drawing.Color.White
        Me.box5.Cursor = System.Windows.Forms.Cursors.Default
        Me.box5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.box5.Location = New System.Drawing.Point(56, 48)
        Me.box5.Name = "box5"
        Me.box5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.box5.Size = New System.Drawing.Size(41, 33)
        Me.box5.TabIndex = 5
        Me.box5.UseVisualStyleBackColor = False
        '
        'box6
        '
        Me.box6.BackColor = System.Drawing.Color.White
        Me.box6.Cursor = System.Windows.Forms.Cursors.Default
        Me.box6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.box6.Location = New System.Drawing.Point(104, 48)
        Me.box6.Name = "box6"
        Me.box6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.box6.Size = New System.Drawing.Size(41, 33)
        Me.box6.TabIndex = 6
        Me.box6.UseVisualStyleBackColor = False
        '
        'box7
        '
        Me.box7.BackColor = System.Drawing.Color.White
        Me.box7.Cursor = System.Windows.Forms.Cursors.Default
        Me.box7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.box7.Location = New System.Drawing.Point(8, 88)
        Me.box7.Name = "box7"
        Me.box7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.box7.Size = New System.Drawing.Size(41, 33)
        Me.box7.TabIndex = 7
        Me.box7.UseVisualStyleBackColor = False
        '
        'box8
        '
        Me.box8.BackColor = System.Drawing.Color.White
        Me.box8.Cursor = System.Windows.Forms.Cursors.Default
        Me.box8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.box8.Location = New System.Drawing.Point(56, 88)
        Me.box8.Name = "box8"
        Me.box8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.box8.Size = New System.Drawing.Size(41, 33)
        Me.box8.TabIndex = 8
        Me.box8.UseVisualStyleBackColor = False
        '
        'box9
        '
        Me.box9.BackColor = System.Drawing.Color.White
        Me.box9.Cursor = System.Windows.Forms.Cursors.Default
        Me.box9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.box9.Location = New System.Drawing.Point(104, 88)
        Me.box9.Name = "box9"
        Me.box9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.box9.Size = New System.Drawing.Size(41, 33)
        Me.box9.TabIndex = 9
        Me.box9.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1
        '
        'playervsplayerform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.ClientSize = New System.Drawing.Size(153, 209)
        Me.ControlBox = False
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.newgame)
        Me.Controls.Add(Me.mainmenu)
        Me.Controls.Add(Me.box1)
        Me.Controls.Add(Me.box2)
        Me.Controls.Add(Me.box3)
        Me.Controls.Add(Me.box4)
        Me.Controls.Add(Me.box5)
        Me.Controls.Add(Me.box6)
        Me.Controls.Add(Me.box7)
        Me.Controls.Add(Me.box8)
        Me.Controls.Add(Me.box9)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "playervsplayerform"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tic Tac Toe - 2 Players"
        Me.Frame1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
