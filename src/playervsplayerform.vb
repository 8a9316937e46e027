' Runs a two-player tic-tac-toe game on a form with nine clickable boxes. Each box click writes
' the current mark, disables the box, flips turn and calls check. Check scans the eight lines and
' then the full board, and hands the outcome to displaywin. Two fields are shared: turn names the
' player to move next, and gamehasended stops the timer from overwriting the game-over status.
' newgame_Click resets both fields and the boxes, and it also runs on load so the first game
' starts from a known state.
Option Strict Off
Option Explicit On
Friend Class playervsplayerform
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Flipped as soon as a mark is placed, so when check runs it names the player who did not just
	''' move.
	''' </summary>
	Dim turn As Short '1 is X, 2 is O
	''' <summary>
	''' Set by displaywin and cleared by newgame_Click; while it is 1 the timer leaves the status
	''' text alone.
	''' </summary>
	Dim gamehasended As Short '1 = yes, 0 = no
	
	
	
	Public Sub playervsplayerform_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Reuses the new-game handler so turn, gamehasended and the boxes are set before any
		' click.
		newgame_Click(newgame, New System.EventArgs())
	End Sub
	
	Private Sub box1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles box1.Click
		
		' The box is disabled in both branches so it cannot be played twice; check treats Enabled
		' = False as meaning the box holds a mark.
		If turn = 1 Then
			box1.Text = "X"
			turn = 2
			box1.Enabled = False
		Else
			box1.Text = "O"
			turn = 1
			box1.Enabled = False
		End If
		
		' Must come after turn is flipped, since displaywin reads the flipped value to decide who
		' won.
		check()
	End Sub
	
	Private Sub box2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles box2.Click
		
		If turn = 1 Then
			box2.Text = "X"
			turn = 2
			box2.Enabled = False
		Else
			box2.Text = "O"
			turn = 1
			box2.Enabled = False
		End If
		
		check()
	End Sub
	
	Private Sub box3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles box3.Click
		
		If turn = 1 Then
			box3.Text = "X"
			turn = 2
			box3.Enabled = False
		Else
			box3.Text = "O"
			turn = 1
			box3.Enabled = False
		End If
		
		check()
	End Sub
	
	Private Sub box4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles box4.Click
		
		If turn = 1 Then
			box4.Text = "X"
			turn = 2
			box4.Enabled = False
		Else
			box4.Text = "O"
			turn = 1
			box4.Enabled = False
		End If
		
		check()
	End Sub
	
	Private Sub box5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles box5.Click
		If turn = 1 Then
			box5.Text = "X"
			turn = 2
			box5.Enabled = False
		Else
			box5.Text = "O"
			turn = 1
			box5.Enabled = False
		End If
		check()
	End Sub
	
	Private Sub box6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles box6.Click
		If turn = 1 Then
			box6.Text = "X"
			turn = 2
			box6.Enabled = False
		Else
			box6.Text = "O"
			turn = 1
			box6.Enabled = False
		End If
		check()
	End Sub
	
	Private Sub box7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles box7.Click
		If turn = 1 Then
			box7.Text = "X"
			turn = 2
			box7.Enabled = False
		Else
			box7.Text = "O"
			turn = 1
			box7.Enabled = False
		End If
		check()
	End Sub
	
	Private Sub box8_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles box8.Click
		If turn = 1 Then
			box8.Text = "X"
			turn = 2
			box8.Enabled = False
		Else
			box8.Text = "O"
			turn = 1
			box8.Enabled = False
		End If
		check()
	End Sub
	
	Private Sub box9_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles box9.Click
		If turn = 1 Then
			box9.Text = "X"
			turn = 2
			box9.Enabled = False
		Else
			box9.Text = "O"
			turn = 1
			box9.Enabled = False
		End If
		check()
	End Sub
	
	Private Sub mainmenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mainmenu.Click
		' Hides instead of closing, so the board and turn are kept as they were.
		Me.Hide()
		mainmenuform.Show()
	End Sub
	
	Private Sub newgame_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles newgame.Click
		'turn = 1
		turn = 1
		
		'gamehasended = 0 (no)
		gamehasended = 0
		
		' Blank text alone does not free a box; the Enabled resets below are what the clicks and
		' check depend on.
		box1.Text = ""
		box2.Text = ""
		box3.Text = ""
		box4.Text = ""
		box5.Text = ""
		box6.Text = ""
		box7.Text = ""
		box8.Text = ""
		box9.Text = ""
		
		box1.Enabled = True
		box2.Enabled = True
		box3.Enabled = True
		box4.Enabled = True
		box5.Enabled = True
		box6.Enabled = True
		box7.Enabled = True
		box8.Enabled = True
		box9.Enabled = True
	End Sub
	
	Public Sub check()
		'check for box 1-3
		If box1.Text = box2.Text And box1.Text = box3.Text And box1.Enabled = False And box2.Enabled = False And box3.Enabled = False Then
			displaywin(1)
			'check for box 4-6
		ElseIf box4.Text = box5.Text And box4.Text = box6.Text And box4.Enabled = False And box5.Enabled = False And box6.Enabled = False Then 
			displaywin(1)
			'check for box 7-9
		ElseIf box7.Text = box8.Text And box7.Text = box9.Text And box7.Enabled = False And box8.Enabled = False And box9.Enabled = False Then 
			displaywin(1)
			'check for box 1-4-7
		ElseIf box1.Text = box4.Text And box1.Text = box7.Text And box1.Enabled = False And box4.Enabled = False And box7.Enabled = False Then 
			displaywin(1)
			'check for box 2-5-8
		ElseIf box2.Text = box5.Text And box2.Text = box8.Text And box2.Enabled = False And box5.Enabled = False And box8.Enabled = False Then 
			displaywin(1)
			'check for box 3-6-9
		ElseIf box3.Text = box6.Text And box3.Text = box9.Text And box3.Enabled = False And box6.Enabled = False And box9.Enabled = False Then 
			displaywin(1)
			'check for box 1-5-9
		ElseIf box1.Text = box5.Text And box1.Text = box9.Text And box1.Enabled = False And box5.Enabled = False And box9.Enabled = False Then 
			displaywin(1)
			'check for box 3-5-7
		ElseIf box3.Text = box5.Text And box3.Text = box7.Text And box3.Enabled = False And box5.Enabled = False And box7.Enabled = False Then 
			displaywin(1)
			'check if game has ended without winner already known
		ElseIf box1.Enabled = False And box2.Enabled = False And box3.Enabled = False And box4.Enabled = False And box5.Enabled = False And box6.Enabled = False And box7.Enabled = False And box8.Enabled = False And box9.Enabled = False Then 
			displaywin(0)
		End If
		
		' The clicked box is now disabled, so focus is moved to the new-game button.
		newgame.Focus()
	End Sub
	
	''' <summary>
	''' someplayerwon is 1 for a line win and 0 for a tie.
	''' </summary>
	Public Sub displaywin(ByRef someplayerwon As Short)
		gamehasended = 1
		If someplayerwon = 1 Then
			' turn was already flipped by the click, so 2 means X just moved. Example: X plays
			' boxes 1, 2, 3 while O plays 4 and 5; after X's third click turn is 2, and Player 1
			' is named.
			If turn = 2 Then
				status.Text = "Game Over! P1 Wins!"
				MsgBox("Congratulations, Player 1 ! You Won!")
			Else
				status.Text = "Game Over! P2 Wins!"
				MsgBox("Congratulations, Player 2 ! You Won!")
			End If
		Else
			status.Text = "Game Over! Tie!"
			MsgBox("Sorry! Nobody Wins!")
		End If
		'disable all
		box1.Enabled = False
		box2.Enabled = False
		box3.Enabled = False
		box4.Enabled = False
		box5.Enabled = False
		box6.Enabled = False
		box7.Enabled = False
		box8.Enabled = False
		box9.Enabled = False
	End Sub
	
	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		' Runs only while a game is in progress; after displaywin the game-over text stays until a
		' new game starts.
		If gamehasended = 0 Then
			If turn = 1 Then
				status.Text = "Player 1, it's your turn."
			Else
				status.Text = "Player 2, it's your turn."
			End If
		End If
	End Sub
End Class
