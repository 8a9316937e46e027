''' <summary>
''' Runs a tic-tac-toe game in which the human places X and the computer places O on nine buttons,
''' box1 to box9, with the difficulty read from the level control's text. Every move, human or
''' computer, goes through a box's click handler, which writes the mark, flips turn, disables the
''' box and calls check. check finds a completed line or a full board and calls displaywin, which
''' sets gamehasended and locks the board. Timer1_Tick plays for the computer on ticks where turn is
''' 2. newgame_Click resets the shared state and must run before play, which Load does.
''' </summary>
Friend Class playervscpuform
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Shared game state; all four are Short, because in VB.NET a declaration list takes the type
	''' of the following As clause. turn is 1 when X (the human) moves next and 2 when O (the
	''' computer) does. turnnumber starts at 1 and is advanced by check after every placed mark, so
	''' the computer moves at the even values 2, 4, 6 and 8. gamehasended is 0 during play and 1
	''' once displaywin has run. i holds the random box index for the computer's opening move at
	''' levels 1 and 2.
	''' </summary>
	Dim turn, turnnumber, gamehasended, i As Short

	''' <summary>
	''' Win32 Sleep from kernel32, which blocks the calling thread for the given number of
	''' milliseconds; on this form's UI thread that would freeze the window for that long.
	''' </summary>
	Private Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

	Public Sub playervscpuform_Load(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Load
		' Resets the board and counters through the same handler the New Game button uses, so the
		' first game starts from exactly the same state as every later one.
		newgame_Click(newgame, New System.EventArgs())

		' The title shows the level only for the texts "1", "2" and "3". Any other level text
		' leaves the designer's title, and Timer1_Tick then matches no level branch, so the
		' computer never moves.
		If level.Text = "1" Then
			Me.Text = "Player vs. CPU - Level 1"
		ElseIf level.Text = "2" Then
			Me.Text = "Player vs. CPU - Level 2"
		ElseIf level.Text = "3" Then
			Me.Text = "Player vs. CPU - Level 3"
		End If
	End Sub
	''' <summary>
	''' Places the mark for the side whose turn it is: X for turn 1 (human), O for turn 2
	''' (computer). turn is flipped before check runs, so inside displaywin a turn of 2 means X made
	''' the last move. Timer1_Tick calls these handlers directly, so computer moves follow exactly
	''' the same path as human clicks.
	''' </summary>
	Private Sub box1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles box1.Click
		' box1 is a corner and lies on three of the lines that check tests: 1-2-3, 1-4-7 and
		' 1-5-9.
		If turn = 1 Then
			box1.Text = "X"
			turn = 2
			' Disabling serves two rules: the box cannot be marked again, and check and every AI
			' rule read Enabled = False as "filled".
			box1.Enabled = False
		Else
			box1.Text = "O"
			turn = 1
			box1.Enabled = False
		End If
		' check must come after both the text and the Enabled change, because its line tests read
		' both properties of the box just played.
		Call check()
	End Sub
	Private Sub box2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles box2.Click
		'turn swap and do stuff

		If turn = 1 Then
			box2.Text = "X"
			turn = 2
			box2.Enabled = False
		Else
			box2.Text = "O"
			turn = 1
			box2.Enabled = False
		End If
		Call check()
	End Sub
	Private Sub box3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles box3.Click
		'turn swap and do stuff

		If turn = 1 Then
			box3.Text = "X"
			turn = 2
			box3.Enabled = False
		Else
			box3.Text = "O"
			turn = 1
			box3.Enabled = False
		End If
		Call check()
	End Sub
	Private Sub box4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles box4.Click
		'turn swap and do stuff

		If turn = 1 Then
			box4.Text = "X"
			turn = 2
			box4.Enabled = False
		Else
			box4.Text = "O"
			turn = 1
			box4.Enabled = False
		End If
		Call check()
	End Sub
	''' <summary>
	''' Same steps as box1_Click, for box5, the centre, which lies on four lines: 4-5-6, 2-5-8,
	''' 1-5-9 and 3-5-7. Level 3 takes this box on its first move whenever it is free.
	''' </summary>
	Private Sub box5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles box5.Click
		'turn swap and do stuff

		If turn = 1 Then
			box5.Text = "X"
			turn = 2
			box5.Enabled = False
		Else
			box5.Text = "O"
			turn = 1
			box5.Enabled = False
		End If
		Call check()
	End Sub
	Private Sub box6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles box6.Click
		'turn swap and do stuff

		If turn = 1 Then
			box6.Text = "X"
			turn = 2
			box6.Enabled = False
		Else
			box6.Text = "O"
			turn = 1
			box6.Enabled = False
		End If
		Call check()
	End Sub
	Private Sub box7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles box7.Click
		'turn swap and do stuff

		If turn = 1 Then
			box7.Text = "X"
			turn = 2
			box7.Enabled = False
		Else
			box7.Text = "O"
			turn = 1
			box7.Enabled = False
		End If
		Call check()
	End Sub
	Private Sub box8_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles box8.Click
		'turn swap and do stuff

		If turn = 1 Then
			box8.Text = "X"
			turn = 2
			box8.Enabled = False
		Else
			box8.Text = "O"
			turn = 1
			box8.Enabled = False
		End If
		Call check()
	End Sub
	Private Sub box9_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles box9.Click
		'turn swap and do stuff

		If turn = 1 Then
			box9.Text = "X"
			turn = 2
			box9.Enabled = False
		Else
			box9.Text = "O"
			turn = 1
			box9.Enabled = False
		End If
		Call check()
	End Sub
	Private Sub mainmenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mainmenu.Click
		' Hides rather than closes this form, so this instance keeps its board, turn and counters;
		' mainmenuform is shown through its default form instance.
		Me.Hide()
		mainmenuform.Show()
	End Sub
	Private Sub newgame_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles newgame.Click
		'roll with the purpose of newgame.....
		turn = 1
		' Restarting at 1 (with turn at 1, so X, the human, always moves first) makes the
		' computer's first move land again on turnnumber 2, which is where every level applies its
		' opening rule.
		turnnumber = 1
		' Back at 0, Timer1_Tick resumes updating the status and moving for the computer.
		gamehasended = 0
		' An empty text together with Enabled = True marks a box as free. Both must be reset: the
		' AI tests Enabled alone, while check compares texts and Enabled together.
		box1.Text = ""
		box2.Text = ""
		box3.Text = ""
		box4.Text = ""
		box5.Text = ""
		box6.Text = ""
		box7.Text = ""
		box8.Text = ""
		box9.Text = ""
		' Re-enabling undoes displaywin, which disables all nine boxes when a game ends.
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
	''' <summary>
	''' Tests the eight lines, three rows, three columns and two diagonals, in a fixed order and
	''' acts on the first match. The full-board test comes last, so a ninth move that also completes
	''' a line is reported as a win, not a tie. With no match, play simply continues.
	''' </summary>
	Public Sub check()
		' A line counts only if its three texts are equal and all three boxes are disabled; three
		' empty boxes share the same empty text but are enabled, so they never match. Example: X
		' in 1, 2 and 3 calls displaywin(1), while X in 1 and 2 with box3 empty fails because box3
		' is still enabled.
		If box1.Text = box2.Text And box1.Text = box3.Text And box1.Enabled = False And box2.Enabled = False And box3.Enabled = False Then
			'Game Over if this is run.
			Call displaywin(1)
		ElseIf box4.Text = box5.Text And box4.Text = box6.Text And box4.Enabled = False And box5.Enabled = False And box6.Enabled = False Then
			'Game Over if this is run.
			Call displaywin(1)
		ElseIf box7.Text = box8.Text And box7.Text = box9.Text And box7.Enabled = False And box8.Enabled = False And box9.Enabled = False Then
			'Game Over if this is run.
			Call displaywin(1)
		ElseIf box1.Text = box4.Text And box1.Text = box7.Text And box1.Enabled = False And box4.Enabled = False And box7.Enabled = False Then
			'Game Over if this is run.
			Call displaywin(1)
		ElseIf box2.Text = box5.Text And box2.Text = box8.Text And box2.Enabled = False And box5.Enabled = False And box8.Enabled = False Then
			'Game Over if this is run.
			Call displaywin(1)
		ElseIf box3.Text = box6.Text And box3.Text = box9.Text And box3.Enabled = False And box6.Enabled = False And box9.Enabled = False Then
			'Game Over if this is run.
			Call displaywin(1)
		ElseIf box1.Text = box5.Text And box1.Text = box9.Text And box1.Enabled = False And box5.Enabled = False And box9.Enabled = False Then
			'Game Over if this is run.
			Call displaywin(1)
		ElseIf box3.Text = box5.Text And box3.Text = box7.Text And box3.Enabled = False And box5.Enabled = False And box7.Enabled = False Then
			'Game Over if this is run.
			Call displaywin(1)
		ElseIf box1.Enabled = False And box2.Enabled = False And box3.Enabled = False And box4.Enabled = False And box5.Enabled = False And box6.Enabled = False And box7.Enabled = False And box8.Enabled = False And box9.Enabled = False Then
			'Game Over if this is run.
			Call displaywin(0)
		End If
		' Advances on every call, including the move that ends the game. Because the human always
		' moves first, human moves see the odd values 1, 3, 5, 7 and 9, and computer moves the
		' even values.
		turnnumber = turnnumber + 1
		Me.Show()
		' After each move, keyboard focus goes to the New Game button rather than staying on the
		' board.
		newgame.Focus()

	End Sub
	''' <summary>
	''' someplayerwon is 1 for a completed line and 0 for a full board with no line. The winner is
	''' not passed in; it is read from turn, which the click handler has already flipped.
	''' </summary>
	Public Sub displaywin(ByRef someplayerwon As Short)
		' Once set, Timer1_Tick does nothing more, so the computer stops moving and the status
		' keeps the game-over text written below.
		gamehasended = 1
		If someplayerwon = 1 Then
			' turn = 2 means X placed the last mark, because the click handler sets turn to 2
			' right after writing X. Example: the human completes 7-8-9 with X, turn becomes 2,
			' check calls displaywin(1), and this branch reports a human win.
			If turn = 2 Then
				'Game Ends With Player Winning
				status.Text = "Game Over! You Won!"
				' The popup wording depends on the level text; a text other than "1", "2" or "3"
				' changes only the status label.
				If level.Text = "1" Then
					MsgBox("Good Job! You won! " & vbCr & "Now try beating me in higher levels!")
				ElseIf level.Text = "2" Then
					MsgBox("You won! That's great!" & vbCr & "Do you think you can" & vbCr & "beat me in Level 3?")
				ElseIf level.Text = "3" Then
					MsgBox("Congratulations, Human! You Actually Won Level 3!" & vbCr & "Please Screen-Shot this and send it to player@mail.example!" & vbCr & "Damn! I can't believe that you won! :(")
				End If
			Else
				'Game Ends With Player Losing
				status.Text = "Game Over! You Lose!"
				' Reached when turn is 1, meaning the computer's O completed the line.
				If level.Text = "1" Then
					MsgBox("Woohoo! I win, I win! :D")
				ElseIf level.Text = "2" Then
					MsgBox("Ha! I win again! Sorry! :P")
				ElseIf level.Text = "3" Then
					' displaywin runs before check advances turnnumber, so it sees the number of
					' the winning move. The computer moves at 2, 4, 6 and 8 and needs three marks,
					' so it can win first at 6: 6 Mod 3 = 0 gives the first message, while a win
					' at 8 gives 8 Mod 3 = 2 and the second.
					If turnnumber Mod 3 = 0 Then
						MsgBox("HAHA, Computer Wins!" & vbCr & "That was easy! :P")
					Else
						MsgBox("HAHA, Computer Wins!" & vbCr & "You really think you can beat me?!")
					End If
				End If
			End If
		Else
			' Only reached through displaywin(0), which check calls when all nine boxes are
			' disabled and no line matched.
			status.Text = "Game Over! Tie!"
			MsgBox("Sorry! Nobody Wins!")
		End If
		' Disabling all nine boxes stops further input for the finished game, since empty boxes
		' would otherwise stay clickable after a win. Only newgame_Click enables them again.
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
	''' <summary>
	''' Runs on every timer tick and does nothing once gamehasended is 1. With turn 1 it only
	''' updates the status and waits for a click. With turn 2 it makes at most one computer move per
	''' tick, by calling a box's click handler, which flips turn back to 1 and runs check.
	''' </summary>
	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		If gamehasended = 0 Then
			If turn = 1 Then
				' The status shows whose move it is only while the game is live; after the game
				' ends it keeps the message set by displaywin.
				status.Text = "Human, it's your turn."
			Else
				' Each level is one ElseIf chain where the first matching test plays. The usual
				' order is: an opening rule at turnnumber 2, then completing two O marks to three,
				' then blocking two X marks, then the first free box in the order 1, 5, 3, 7, 9,
				' 2, 4, 6, 8, corners and centre before edges. Each pair test requires the third
				' box to be enabled, that is, free. Because O completions come before X blocks, a
				' computer that can win does so rather than block.
				status.Text = "Computer, it's your turn."
				'GET COMPUTER AI TO CALL ON THE CLICK SUBS SO IT MAINTAINS VALIDITY AMONGST ALL ALGORITHMS AND GAMEPLAY
				If level.Text = "1" Then
					' Level 1 opens with a random box, then checks a shorter list of pair tests
					' than level 2. Positions its list does not cover fall through to the fixed
					' box order.
					If turnnumber = 2 Then
						'RANDOM OBJECT IS BEING CLICKED - SINCE EVERY WHERE IS FACE, GAME BEGINS WITH RANDOM
						i = Int(Rnd() * 9)
						' Int(Rnd() * 9) yields 0 to 8, mapped to box1 to box9. If the drawn box
						' is already taken, no branch matches and no move is made; turn and
						' turnnumber both stay at 2, so the next tick draws again. Example: the
						' human took box5 and the draw gives 4; box5 is disabled, so this tick
						' passes without a move.
						If i = 0 And box1.Enabled = True Then
							'DO BOX1
							box1_Click(box1, New System.EventArgs())
						ElseIf i = 1 And box2.Enabled = True Then
							'DO BOX2
							box2_Click(box2, New System.EventArgs())
						ElseIf i = 2 And box3.Enabled = True Then
							'DO BOX3
							box3_Click(box3, New System.EventArgs())
						ElseIf i = 3 And box4.Enabled = True Then
							'DO BOX4
							box4_Click(box4, New System.EventArgs())
						ElseIf i = 4 And box5.Enabled = True Then
							'DO BOX5
							box5_Click(box5, New System.EventArgs())
						ElseIf i = 5 And box6.Enabled = True Then
							'DO BOX6
							box6_Click(box6, New System.EventArgs())
						ElseIf i = 6 And box7.Enabled = True Then
							'DO BOX7
							box7_Click(box7, New System.EventArgs())
						ElseIf i = 7 And box8.Enabled = True Then
							'DO BOX8
							box8_Click(box8, New System.EventArgs())
						ElseIf i = 8 And box9.Enabled = True Then
							'DO BOX9
							box9_Click(box9, New System.EventArgs())
						End If
					Else
						'BLOCKING?
						If box1.Text = "O" And box1.Text = box2.Text And box3.Enabled = True Then
							'DO BOX3
							box3_Click(box3, New System.EventArgs())
						ElseIf box1.Text = "O" And box1.Text = box3.Text And box2.Enabled = True Then
							'DO BOX2
							box2_Click(box2, New System.EventArgs())
						ElseIf box2.Text = "O" And box2.Text = box3.Text And box1.Enabled = True Then
							'DO BOX1
							box1_Click(box1, New System.EventArgs())
						ElseIf box4.Text = "O" And box4.Text = box6.Text And box5.Enabled = True Then
							'DO BOX5
							box5_Click(box5, New System.EventArgs())
						ElseIf box5.Text = "O" And box5.Text = box6.Text And box4.Enabled = True Then
							'DO BOX4
							box4_Click(box4, New System.EventArgs())
						ElseIf box7.Text = "O" And box7.Text = box8.Text And box9.Enabled = True Then
							'DO BOX9
							box9_Click(box9, New System.EventArgs())
						ElseIf box8.Text = "O" And box8.Text = box9.Text And box7.Enabled = True Then
							'DO BOX7
							box7_Click(box7, New System.EventArgs())
						ElseIf box1.Text = "O" And box1.Text = box4.Text And box7.Enabled = True Then
							'DO BOX7
							box7_Click(box7, New System.EventArgs())
						ElseIf box1.Text = "O" And box1.Text = box7.Text And box4.Enabled = True Then
							'DO BOX4
							box4_Click(box4, New System.EventArgs())
						ElseIf box4.Text = "O" And box4.Text = box7.Text And box1.Enabled = True Then
							'DO BOX1
							box1_Click(box1, New System.EventArgs())
						ElseIf box2.Text = "O" And box2.Text = box8.Text And box5.Enabled = True Then
							'DO BOX5
							box5_Click(box5, New System.EventArgs())
						ElseIf box5.Text = "O" And box5.Text = box8.Text And box2.Enabled = True Then
							'DO BOX2
							box2_Click(box2, New System.EventArgs())
						ElseIf box3.Text = "O" And box3.Text = box6.Text And box9.Enabled = True Then
							'DO BOX9
							box9_Click(box9, New System.EventArgs())
						ElseIf box6.Text = "O" And box6.Text = box9.Text And box3.Enabled = True Then
							'DO BOX3
							box3_Click(box3, New System.EventArgs())
						ElseIf box1.Text = "O" And box1.Text = box5.Text And box9.Enabled = True Then
							'DO BOX9
							box9_Click(box9, New System.EventArgs())
						ElseIf box1.Text = "O" And box1.Text = box9.Text And box5.Enabled = True Then
							'DO BOX5
							box5_Click(box5, New System.EventArgs())
						ElseIf box3.Text = "O" And box3.Text = box5.Text And box7.Enabled = True Then
							'DO BOX7
							box7_Click(box7, New System.EventArgs())
						ElseIf box3.Text = "O" And box3.Text = box7.Text And box5.Enabled = True Then
							'DO BOX5
							box5_Click(box5, New System.EventArgs())
						ElseIf box5.Text = "O" And box5.Text = box7.Text And box3.Enabled = True Then
							'DO BOX3
							box3_Click(box3, New System.EventArgs())
						ElseIf box1.Text = "X" And box1.Text = box2.Text And box3.Enabled = True Then
							'BLOCK ON BOX3
							box3_Click(box3, New System.EventArgs())
						ElseIf box1.Text = "X" And box1.Text = box3.Text And box2.Enabled = True Then
							'BLOCK ON BOX2
							box2_Click(box2, New System.EventArgs())
						ElseIf box2.Text = "X" And box2.Text = box3.Text And box1.Enabled = True Then
							'BLOCK ON BOX1
							box1_Click(box1, New System.EventArgs())
						ElseIf box4.Text = "X" And box4.Text = box5.Text And box6.Enabled = True Then
							'BLOCK ON BOX6
							box6_Click(box6, New System.EventArgs())
						ElseIf box5.Text = "X" And box5.Text = box6.Text And box4.Enabled = True Then
							'BLOCK ON BOX4
							box4_Click(box4, New System.EventArgs())
						ElseIf box7.Text = "X" And box7.Text = box8.Text And box9.Enabled = True Then
							'BLOCK ON BOX9
							box9_Click(box9, New System.EventArgs())
						ElseIf box7.Text = "X" And box7.Text = box9.Text And box8.Enabled = True Then
							'BLOCK ON BOX8
							box8_Click(box8, New System.EventArgs())
						ElseIf box8.Text = "X" And box8.Text = box9.Text And box7.Enabled = True Then
							'BLOCK ON BOX7
							box7_Click(box7, New System.EventArgs())
						ElseIf box1.Text = "X" And box1.Text = box7.Text And box4.Enabled = True Then
							'BLOCK ON BOX4
							box4_Click(box4, New System.EventArgs())
						ElseIf box4.Text = "X" And box4.Text = box7.Text And box1.Enabled = True Then
							'BLOCK ON BOX1
							box1_Click(box1, New System.EventArgs())
						ElseIf box2.Text = "X" And box2.Text = box5.Text And box8.Enabled = True Then
							'BLOCK ON BOX8
							box8_Click(box8, New System.EventArgs())
						ElseIf box5.Text = "X" And box5.Text = box8.Text And box2.Enabled = True Then
							'BLOCK ON BOX2
							box2_Click(box2, New System.EventArgs())
						ElseIf box3.Text = "X" And box3.Text = box6.Text And box9.Enabled = True Then
							'BLOCK ON BOX9
							box9_Click(box9, New System.EventArgs())
						ElseIf box6.Text = "X" And box6.Text = box9.Text And box3.Enabled = True Then
							'BLOCK ON BOX3
							box3_Click(box3, New System.EventArgs())
						ElseIf box1.Text = "X" And box1.Text = box5.Text And box9.Enabled = True Then
							'BLOCK ON BOX9
							box9_Click(box9, New System.EventArgs())
						ElseIf box5.Text = "X" And box5.Text = box9.Text And box1.Enabled = True Then
							'BLOCK ON BOX1
							box1_Click(box1, New System.EventArgs())
						ElseIf box3.Text = "X" And box3.Text = box5.Text And box7.Enabled = True Then
							'BLOCK ON BOX7
							box7_Click(box7, New System.EventArgs())
						ElseIf box5.Text = "X" And box5.Text = box7.Text And box3.Enabled = True Then
							'BLOCK ON BOX3
							box3_Click(box3, New System.EventArgs())
						ElseIf box1.Enabled = True Then
							'DO BOX1
							box1_Click(box1, New System.EventArgs())
						ElseIf box5.Enabled = True Then
							'DO BOX5
							box5_Click(box5, New System.EventArgs())
						ElseIf box3.Enabled = True Then
							'DO BOX3
							box3_Click(box3, New System.EventArgs())
						ElseIf box7.Enabled = True Then
							'DO BOX7
							box7_Click(box7, New System.EventArgs())
						ElseIf box9.Enabled = True Then
							'DO BOX9
							box9_Click(box9, New System.EventArgs())
						ElseIf box2.Enabled = True Then
							'DO BOX2
							box2_Click(box2, New System.EventArgs())
						ElseIf box4.Enabled = True Then
							'DO BOX4
							box4_Click(box4, New System.EventArgs())
						ElseIf box6.Enabled = True Then
							'DO BOX6
							box6_Click(box6, New System.EventArgs())
						ElseIf box8.Enabled = True Then
							'DO BOX8
							box8_Click(box8, New System.EventArgs())
						End If
					End If
				ElseIf level.Text = "2" Then
					' Level 2 keeps the random opening but tests every two-in-a-line pair, for O
					' and for X. It also adds X pairs that share no line, such as 1 and 6 or 2 and
					' 9, where it takes the first free box of the listed candidates before falling
					' back to the fixed box order.
					If turnnumber = 2 Then
						'RANDOM OBJECT IS BEING CLICKED
						i = Int(Rnd() * 9)
						' Same draw-and-retry opening as level 1: an occupied draw means no move
						' on this tick and a fresh draw on the next.
						If i = 0 And box1.Enabled = True Then
							'DO BOX1
							box1_Click(box1, New System.EventArgs())
						ElseIf i = 1 And box2.Enabled = True Then
							'DO BOX2
							box2_Click(box2, New System.EventArgs())
						ElseIf i = 2 And box3.Enabled = True Then
							'DO BOX3
							box3_Click(box3, New System.EventArgs())
						ElseIf i = 3 And box4.Enabled = True Then
							'DO BOX4
							box4_Click(box4, New System.EventArgs())
						ElseIf i = 4 And box5.Enabled = True Then
							'DO BOX5
							box5_Click(box5, New System.EventArgs())
						ElseIf i = 5 And box6.Enabled = True Then
							'DO BOX6
							box6_Click(box6, New System.EventArgs())
						ElseIf i = 6 And box7.Enabled = True Then
							'DO BOX7
							box7_Click(box7, New System.EventArgs())
						ElseIf i = 7 And box8.Enabled = True Then
							'DO BOX8
							box8_Click(box8, New System.EventArgs())
						ElseIf i = 8 And box9.Enabled = True Then
							'DO BOX9
							box9_Click(box9, New System.EventArgs())
						End If
					Else
						'BLOCKING?
						If box1.Text = "O" And box1.Text = box2.Text And box3.Enabled = True Then
							'DO BOX3
							box3_Click(box3, New System.EventArgs())
						ElseIf box1.Text = "O" And box1.Text = box3.Text And box2.Enabled = True Then
							'DO BOX2
							box2_Click(box2, New System.EventArgs())
						ElseIf box2.Text = "O" And box2.Text = box3.Text And box1.Enabled = True Then
							'DO BOX1
							box1_Click(box1, New System.EventArgs())
						ElseIf box4.Text = "O" And box4.Text = box5.Text And box6.Enabled = True Then
							'DO BOX6
							box6_Click(box6, New System.EventArgs())
						ElseIf box4.Text = "O" And box4.Text = box6.Text And box5.Enabled = True Then
							'DO BOX5
							box5_Click(box5, New System.EventArgs())
						ElseIf box5.Text = "O" And box5.Text = box6.Text And box4.Enabled = True Then
							'DO BOX4
							box4_Click(box4, New System.EventArgs())
						ElseIf box7.Text = "O" And box7.Text = box8.Text And box9.Enabled = True Then
							'DO BOX9
							box9_Click(box9, New System.EventArgs())
						ElseIf box7.Text = "O" And box7.Text = box9.Text And box8.Enabled = True Then
							'DO BOX8
							box8_Click(box8, New System.EventArgs())
						ElseIf box8.Text = "O" And box8.Text = box9.Text And box7.Enabled = True Then
							'DO BOX7
							box7_Click(box7, New System.EventArgs())
						ElseIf box1.Text = "O" And box1.Text = box4.Text And box7.Enabled = True Then
							'DO BOX7
							box7_Click(box7, New System.EventArgs())
						ElseIf box1.Text = "O" And box1.Text = box7.Text And box4.Enabled = True Then
							'DO BOX4
							box4_Click(box4, New System.EventArgs())
						ElseIf box4.Text = "O" And box4.Text = box7.Text And box1.Enabled = True Then
							'DO BOX1
							box1_Click(box1, New System.EventArgs())
						ElseIf box2.Text = "O" And box2.Text = box5.Text And box8.Enabled = True Then
							'DO BOX8
							box8_Click(box8, New System.EventArgs())
						ElseIf box2.Text = "O" And box2.Text = box8.Text And box5.Enabled = True Then
							'DO BOX5
							box5_Click(box5, New System.EventArgs())
						ElseIf box5.Text = "O" And box5.Text = box8.Text And box2.Enabled = True Then
							'DO BOX2
							box2_Click(box2, New System.EventArgs())
						ElseIf box3.Text = "O" And box3.Text = box6.Text And box9.Enabled = True Then
							'DO BOX9
							box9_Click(box9, New System.EventArgs())
						ElseIf box3.Text = "O" And box3.Text = box9.Text And box6.Enabled = True Then
							'DO BOX6
							box6_Click(box6, New System.EventArgs())
						ElseIf box6.Text = "O" And box6.Text = box9.Text And box3.Enabled = True Then
							'DO BOX3
							box3_Click(box3, New System.EventArgs())
						ElseIf box1.Text = "O" And box1.Text = box5.Text And box9.Enabled = True Then
							'DO BOX9
							box9_Click(box9, New System.EventArgs())
						ElseIf box1.Text = "O" And box1.Text = box9.Text And box5.Enabled = True Then
							'DO BOX5
							box5_Click(box5, New System.EventArgs())
						ElseIf box5.Text = "O" And box5.Text = box9.Text And box1.Enabled = True Then
							'DO BOX1
							box1_Click(box1, New System.EventArgs())
						ElseIf box3.Text = "O" And box3.Text = box5.Text And box7.Enabled = True Then
							'DO BOX7
							box7_Click(box7, New System.EventArgs())
						ElseIf box3.Text = "O" And box3.Text = box7.Text And box5.Enabled = True Then
							'DO BOX5
							box5_Click(box5, New System.EventArgs())
						ElseIf box5.Text = "O" And box5.Text = box7.Text And box3.Enabled = True Then
							'DO BOX3
							box3_Click(box3, New System.EventArgs())
						ElseIf box1.Text = "X" And box1.Text = box2.Text And box3.Enabled = True Then
							'BLOCK ON BOX3
							box3_Click(box3, New System.EventArgs())
						ElseIf box1.Text = "X" And box1.Text = box3.Text And box2.Enabled = True Then
							'BLOCK ON BOX2
							box2_Click(box2, New System.EventArgs())
						ElseIf box2.Text = "X" And box2.Text = box3.Text And box1.Enabled = True Then
							'BLOCK ON BOX1
							box1_Click(box1, New System.EventArgs())
						ElseIf box4.Text = "X" And box4.Text = box5.Text And box6.Enabled = True Then
							'BLOCK ON BOX6
							box6_Click(box6, New System.EventArgs())
						ElseIf box4.Text = "X" And box4.Text = box6.Text And box5.Enabled = True Then
							'BLOCK ON BOX5
							box5_Click(box5, New System.EventArgs())
						ElseIf box5.Text = "X" And box5.Text = box6.Text And box4.Enabled = True Then
							'BLOCK ON BOX4
							box4_Click(box4, New System.EventArgs())
						ElseIf box7.Text = "X" And box7.Text = box8.Text And box9.Enabled = True Then
							'BLOCK ON BOX9
							box9_Click(box9, New System.EventArgs())
						ElseIf box7.Text = "X" And box7.Text = box9.Text And box8.Enabled = True Then
							'BLOCK ON BOX8
							box8_Click(box8, New System.EventArgs())
						ElseIf box8.Text = "X" And box8.Text = box9.Text And box7.Enabled = True Then
							'BLOCK ON BOX7
							box7_Click(box7, New System.EventArgs())
						ElseIf box1.Text = "X" And box1.Text = box4.Text And box7.Enabled = True Then
							'BLOCK ON BOX7
							box7_Click(box7, New System.EventArgs())
						ElseIf box1.Text = "X" And box1.Text = box7.Text And box4.Enabled = True Then
							'BLOCK ON BOX4
							box4_Click(box4, New System.EventArgs())
						ElseIf box4.Text = "X" And box4.Text = box7.Text And box1.Enabled = True Then
							'BLOCK ON BOX1
							box1_Click(box1, New System.EventArgs())
						ElseIf box2.Text = "X" And box2.Text = box5.Text And box8.Enabled = True Then
							'BLOCK ON BOX8
							box8_Click(box8, New System.EventArgs())
						ElseIf box2.Text = "X" And box2.Text = box8.Text And box5.Enabled = True Then
							'BLOCK ON BOX5
							box5_Click(box5, New System.EventArgs())
						ElseIf box5.Text = "X" And box5.Text = box8.Text And box2.Enabled = True Then
							'BLOCK ON BOX2
							box2_Click(box2, New System.EventArgs())
						ElseIf box3.Text = "X" And box3.Text = box6.Text And box9.Enabled = True Then
							'BLOCK ON BOX9
							box9_Click(box9, New System.EventArgs())
						ElseIf box3.Text = "X" And box3.Text = box9.Text And box6.Enabled = True Then
							'BLOCK ON BOX6
							box6_Click(box6, New System.EventArgs())
						ElseIf box6.Text = "X" And box6.Text = box9.Text And box3.Enabled = True Then
							'BLOCK ON BOX3
							box3_Click(box3, New System.EventArgs())
						ElseIf box1.Text = "X" And box1.Text = box5.Text And box9.Enabled = True Then
							'BLOCK ON BOX9
							box9_Click(box9, New System.EventArgs())
						ElseIf box1.Text = "X" And box1.Text = box9.Text And box5.Enabled = True Then
							'BLOCK ON BOX5
							box5_Click(box5, New System.EventArgs())
						ElseIf box5.Text = "X" And box5.Text = box9.Text And box1.Enabled = True Then
							'BLOCK ON BOX1
							box1_Click(box1, New System.EventArgs())
						ElseIf box3.Text = "X" And box3.Text = box5.Text And box7.Enabled = True Then
							'BLOCK ON BOX7
							box7_Click(box7, New System.EventArgs())
						ElseIf box3.Text = "X" And box3.Text = box7.Text And box5.Enabled = True Then
							'BLOCK ON BOX5
							box5_Click(box5, New System.EventArgs())
						ElseIf box5.Text = "X" And box5.Text = box7.Text And box3.Enabled = True Then
							'BLOCK ON BOX3
							box3_Click(box3, New System.EventArgs())
						ElseIf box1.Text = "X" And box1.Text = box6.Text And box9.Enabled = True Then
							'BLOCK ON BOX9
							box9_Click(box9, New System.EventArgs())
						ElseIf box1.Text = "X" And box1.Text = box6.Text And box3.Enabled = True Then
							'BLOCK ON BOX3
							box3_Click(box3, New System.EventArgs())
						ElseIf box2.Text = "X" And box2.Text = box9.Text And box6.Enabled = True Then
							'BLOCK ON BOX6
							box6_Click(box6, New System.EventArgs())
						ElseIf box2.Text = "X" And box2.Text = box9.Text And box1.Enabled = True Then
							'BLOCK ON BOX1
							box1_Click(box1, New System.EventArgs())
						ElseIf box3.Text = "X" And box3.Text = box8.Text And box6.Enabled = True Then
							'BLOCK ON BOX6
							box6_Click(box6, New System.EventArgs())
						ElseIf box4.Text = "X" And box4.Text = box3.Text And box2.Enabled = True Then
							'BLOCK ON BOX2
							box2_Click(box2, New System.EventArgs())
						ElseIf box6.Text = "X" And box6.Text = box7.Text And box8.Enabled = True Then
							'BLOCK ON BOX8
							box8_Click(box8, New System.EventArgs())
						ElseIf box6.Text = "X" And box6.Text = box7.Text And box3.Enabled = True Then
							'BLOCK ON BOX3
							box3_Click(box3, New System.EventArgs())
						ElseIf box7.Text = "X" And box7.Text = box2.Text And box1.Enabled = True Then
							'BLOCK ON BOX1
							box1_Click(box1, New System.EventArgs())
						ElseIf box7.Text = "X" And box7.Text = box2.Text And box3.Enabled = True Then
							'BLOCK ON BOX3
							box3_Click(box3, New System.EventArgs())
						ElseIf box8.Text = "X" And box8.Text = box1.Text And box7.Enabled = True Then
							'BLOCK ON BOX7
							box7_Click(box7, New System.EventArgs())
						ElseIf box8.Text = "X" And box8.Text = box1.Text And box4.Enabled = True Then
							'BLOCK ON BOX4
							box4_Click(box4, New System.EventArgs())
						ElseIf box9.Text = "X" And box9.Text = box4.Text And box7.Enabled = True Then
							'BLOCK ON BOX7
							box7_Click(box7, New System.EventArgs())
						ElseIf box9.Text = "X" And box9.Text = box4.Text And box8.Enabled = True Then
							'BLOCK ON BOX8
							box8_Click(box8, New System.EventArgs())
						ElseIf box1.Enabled = True Then
							'DO BOX1
							box1_Click(box1, New System.EventArgs())
						ElseIf box5.Enabled = True Then
							'DO BOX5
							box5_Click(box5, New System.EventArgs())
						ElseIf box3.Enabled = True Then
							'DO BOX3
							box3_Click(box3, New System.EventArgs())
						ElseIf box7.Enabled = True Then
							'DO BOX7
							box7_Click(box7, New System.EventArgs())
						ElseIf box9.Enabled = True Then
							'DO BOX9
							box9_Click(box9, New System.EventArgs())
						ElseIf box2.Enabled = True Then
							'DO BOX2
							box2_Click(box2, New System.EventArgs())
						ElseIf box4.Enabled = True Then
							'DO BOX4
							box4_Click(box4, New System.EventArgs())
						ElseIf box6.Enabled = True Then
							'DO BOX6
							box6_Click(box6, New System.EventArgs())
						ElseIf box8.Enabled = True Then
							'DO BOX8
							box8_Click(box8, New System.EventArgs())
						End If
					End If
				ElseIf level.Text = "3" Then
					' Level 3 has no random step. On its first move it takes the centre, or box7
					' when the human holds the centre, and box7 is then always free because the
					' human has only one mark. Later moves run the full O-completion and X-block
					' lists. Next come X pairs that share no line, each with three candidate
					' boxes, and four fixed X/O patterns, for example X on 1 and 9 with O in the
					' centre, which takes box4. Last is the fixed box order.
					If turnnumber = 2 And box5.Enabled = True Then
						'DO BOX5
						box5_Click(box5, New System.EventArgs())
					ElseIf turnnumber = 2 And box7.Enabled = True Then
						'DO BOX7
						box7_Click(box7, New System.EventArgs())

					ElseIf box1.Text = "O" And box1.Text = box2.Text And box3.Enabled = True Then
						'DO BOX3
						box3_Click(box3, New System.EventArgs())
					ElseIf box1.Text = "O" And box1.Text = box3.Text And box2.Enabled = True Then
						'DO BOX2
						box2_Click(box2, New System.EventArgs())
					ElseIf box2.Text = "O" And box2.Text = box3.Text And box1.Enabled = True Then
						'DO BOX1
						box1_Click(box1, New System.EventArgs())
					ElseIf box4.Text = "O" And box4.Text = box5.Text And box6.Enabled = True Then
						'DO BOX6
						box6_Click(box6, New System.EventArgs())
					ElseIf box4.Text = "O" And box4.Text = box6.Text And box5.Enabled = True Then
						'DO BOX5
						box5_Click(box5, New System.EventArgs())
					ElseIf box5.Text = "O" And box5.Text = box6.Text And box4.Enabled = True Then
						'DO BOX4
						box4_Click(box4, New System.EventArgs())
					ElseIf box7.Text = "O" And box7.Text = box8.Text And box9.Enabled = True Then
						'DO BOX9
						box9_Click(box9, New System.EventArgs())
					ElseIf box7.Text = "O" And box7.Text = box9.Text And box8.Enabled = True Then
						'DO BOX8
						box8_Click(box8, New System.EventArgs())
					ElseIf box8.Text = "O" And box8.Text = box9.Text And box7.Enabled = True Then
						'DO BOX7
						box7_Click(box7, New System.EventArgs())
					ElseIf box1.Text = "O" And box1.Text = box4.Text And box7.Enabled = True Then
						'DO BOX7
						box7_Click(box7, New System.EventArgs())
					ElseIf box1.Text = "O" And box1.Text = box7.Text And box4.Enabled = True Then
						'DO BOX4
						box4_Click(box4, New System.EventArgs())
					ElseIf box4.Text = "O" And box4.Text = box7.Text And box1.Enabled = True Then
						'DO BOX1
						box1_Click(box1, New System.EventArgs())
					ElseIf box2.Text = "O" And box2.Text = box5.Text And box8.Enabled = True Then
						'DO BOX8
						box8_Click(box8, New System.EventArgs())
					ElseIf box2.Text = "O" And box2.Text = box8.Text And box5.Enabled = True Then
						'DO BOX5
						box5_Click(box5, New System.EventArgs())
					ElseIf box5.Text = "O" And box5.Text = box8.Text And box2.Enabled = True Then
						'DO BOX2
						box2_Click(box2, New System.EventArgs())
					ElseIf box3.Text = "O" And box3.Text = box6.Text And box9.Enabled = True Then
						'DO BOX9
						box9_Click(box9, New System.EventArgs())
					ElseIf box3.Text = "O" And box3.Text = box9.Text And box6.Enabled = True Then
						'DO BOX6
						box6_Click(box6, New System.EventArgs())
					ElseIf box6.Text = "O" And box6.Text = box9.Text And box3.Enabled = True Then
						'DO BOX3
						box3_Click(box3, New System.EventArgs())
					ElseIf box1.Text = "O" And box1.Text = box5.Text And box9.Enabled = True Then
						'DO BOX9
						box9_Click(box9, New System.EventArgs())
					ElseIf box1.Text = "O" And box1.Text = box9.Text And box5.Enabled = True Then
						'DO BOX5
						box5_Click(box5, New System.EventArgs())
					ElseIf box5.Text = "O" And box5.Text = box9.Text And box1.Enabled = True Then
						'DO BOX1
						box1_Click(box1, New System.EventArgs())
					ElseIf box3.Text = "O" And box3.Text = box5.Text And box7.Enabled = True Then
						'DO BOX7
						box7_Click(box7, New System.EventArgs())
					ElseIf box3.Text = "O" And box3.Text = box7.Text And box5.Enabled = True Then
						'DO BOX5
						box5_Click(box5, New System.EventArgs())
					ElseIf box5.Text = "O" And box5.Text = box7.Text And box3.Enabled = True Then
						'DO BOX3
						box3_Click(box3, New System.EventArgs())
					ElseIf box1.Text = "X" And box1.Text = box2.Text And box3.Enabled = True Then
						'BLOCK ON BOX3
						box3_Click(box3, New System.EventArgs())
					ElseIf box1.Text = "X" And box1.Text = box3.Text And box2.Enabled = True Then
						'BLOCK ON BOX2
						box2_Click(box2, New System.EventArgs())
					ElseIf box2.Text = "X" And box2.Text = box3.Text And box1.Enabled = True Then
						'BLOCK ON BOX1
						box1_Click(box1, New System.EventArgs())
					ElseIf box4.Text = "X" And box4.Text = box5.Text And box6.Enabled = True Then
						'BLOCK ON BOX6
						box6_Click(box6, New System.EventArgs())
					ElseIf box4.Text = "X" And box4.Text = box6.Text And box5.Enabled = True Then
						'BLOCK ON BOX5
						box5_Click(box5, New System.EventArgs())
					ElseIf box5.Text = "X" And box5.Text = box6.Text And box4.Enabled = True Then
						'BLOCK ON BOX4
						box4_Click(box4, New System.EventArgs())
					ElseIf box7.Text = "X" And box7.Text = box8.Text And box9.Enabled = True Then
						'BLOCK ON BOX9
						box9_Click(box9, New System.EventArgs())
					ElseIf box7.Text = "X" And box7.Text = box9.Text And box8.Enabled = True Then
						'BLOCK ON BOX8
						box8_Click(box8, New System.EventArgs())
					ElseIf box8.Text = "X" And box8.Text = box9.Text And box7.Enabled = True Then
						'BLOCK ON BOX7
						box7_Click(box7, New System.EventArgs())
					ElseIf box1.Text = "X" And box1.Text = box4.Text And box7.Enabled = True Then
						'BLOCK ON BOX7
						box7_Click(box7, New System.EventArgs())
					ElseIf box1.Text = "X" And box1.Text = box7.Text And box4.Enabled = True Then
						'BLOCK ON BOX4
						box4_Click(box4, New System.EventArgs())
					ElseIf box4.Text = "X" And box4.Text = box7.Text And box1.Enabled = True Then
						'BLOCK ON BOX1
						box1_Click(box1, New System.EventArgs())
					ElseIf box2.Text = "X" And box2.Text = box5.Text And box8.Enabled = True Then
						'BLOCK ON BOX8
						box8_Click(box8, New System.EventArgs())
					ElseIf box2.Text = "X" And box2.Text = box8.Text And box5.Enabled = True Then
						'BLOCK ON BOX5
						box5_Click(box5, New System.EventArgs())
					ElseIf box5.Text = "X" And box5.Text = box8.Text And box2.Enabled = True Then
						'BLOCK ON BOX2
						box2_Click(box2, New System.EventArgs())
					ElseIf box3.Text = "X" And box3.Text = box6.Text And box9.Enabled = True Then
						'BLOCK ON BOX9
						box9_Click(box9, New System.EventArgs())
					ElseIf box3.Text = "X" And box3.Text = box9.Text And box6.Enabled = True Then
						'BLOCK ON BOX6
						box6_Click(box6, New System.EventArgs())
					ElseIf box6.Text = "X" And box6.Text = box9.Text And box3.Enabled = True Then
						'BLOCK ON BOX3
						box3_Click(box3, New System.EventArgs())
					ElseIf box1.Text = "X" And box1.Text = box5.Text And box9.Enabled = True Then
						'BLOCK ON BOX9
						box9_Click(box9, New System.EventArgs())
					ElseIf box1.Text = "X" And box1.Text = box9.Text And box5.Enabled = True Then
						'BLOCK ON BOX5
						box5_Click(box5, New System.EventArgs())
					ElseIf box5.Text = "X" And box5.Text = box9.Text And box1.Enabled = True Then
						'BLOCK ON BOX1
						box1_Click(box1, New System.EventArgs())
					ElseIf box3.Text = "X" And box3.Text = box5.Text And box7.Enabled = True Then
						'BLOCK ON BOX7
						box7_Click(box7, New System.EventArgs())
					ElseIf box3.Text = "X" And box3.Text = box7.Text And box5.Enabled = True Then
						'BLOCK ON BOX5
						box5_Click(box5, New System.EventArgs())
					ElseIf box5.Text = "X" And box5.Text = box7.Text And box3.Enabled = True Then
						'BLOCK ON BOX3
						box3_Click(box3, New System.EventArgs())
					ElseIf box1.Text = "X" And box1.Text = box6.Text And box2.Enabled = True Then
						'BLOCK ON BOX2
						box2_Click(box2, New System.EventArgs())
					ElseIf box1.Text = "X" And box1.Text = box6.Text And box9.Enabled = True Then
						'BLOCK ON BOX9
						box9_Click(box9, New System.EventArgs())
					ElseIf box1.Text = "X" And box1.Text = box6.Text And box3.Enabled = True Then
						'BLOCK ON BOX3
						box3_Click(box3, New System.EventArgs())
					ElseIf box2.Text = "X" And box2.Text = box9.Text And box3.Enabled = True Then
						'BLOCK ON BOX3
						box3_Click(box3, New System.EventArgs())
					ElseIf box2.Text = "X" And box2.Text = box9.Text And box6.Enabled = True Then
						'BLOCK ON BOX6
						box6_Click(box6, New System.EventArgs())
					ElseIf box2.Text = "X" And box2.Text = box9.Text And box1.Enabled = True Then
						'BLOCK ON BOX1
						box1_Click(box1, New System.EventArgs())
					ElseIf box3.Text = "X" And box3.Text = box8.Text And box6.Enabled = True Then
						'BLOCK ON BOX6
						box6_Click(box6, New System.EventArgs())
					ElseIf box3.Text = "X" And box3.Text = box8.Text And box7.Enabled = True Then
						'BLOCK ON BOX7
						box7_Click(box7, New System.EventArgs())
					ElseIf box3.Text = "X" And box3.Text = box8.Text And box9.Enabled = True Then
						'BLOCK ON BOX9
						box9_Click(box9, New System.EventArgs())
					ElseIf box4.Text = "X" And box4.Text = box3.Text And box1.Enabled = True Then
						'BLOCK ON BOX1
						box1_Click(box1, New System.EventArgs())
					ElseIf box4.Text = "X" And box4.Text = box3.Text And box2.Enabled = True Then
						'BLOCK ON BOX2
						box2_Click(box2, New System.EventArgs())
					ElseIf box4.Text = "X" And box4.Text = box3.Text And box7.Enabled = True Then
						'BLOCK ON BOX7
						box7_Click(box7, New System.EventArgs())
					ElseIf box6.Text = "X" And box6.Text = box7.Text And box8.Enabled = True Then
						'BLOCK ON BOX8
						box8_Click(box8, New System.EventArgs())
					ElseIf box6.Text = "X" And box6.Text = box7.Text And box3.Enabled = True Then
						'BLOCK ON BOX3
						box3_Click(box3, New System.EventArgs())
					ElseIf box6.Text = "X" And box6.Text = box7.Text And box9.Enabled = True Then
						'BLOCK ON BOX9
						box9_Click(box9, New System.EventArgs())
					ElseIf box7.Text = "X" And box7.Text = box2.Text And box1.Enabled = True Then
						'BLOCK ON BOX1
						box1_Click(box1, New System.EventArgs())
					ElseIf box7.Text = "X" And box7.Text = box2.Text And box4.Enabled = True Then
						'BLOCK ON BOX4
						box4_Click(box4, New System.EventArgs())
					ElseIf box7.Text = "X" And box7.Text = box2.Text And box3.Enabled = True Then
						'BLOCK ON BOX3
						box3_Click(box3, New System.EventArgs())
					ElseIf box8.Text = "X" And box8.Text = box1.Text And box7.Enabled = True Then
						'BLOCK ON BOX7
						box7_Click(box7, New System.EventArgs())
					ElseIf box8.Text = "X" And box8.Text = box1.Text And box4.Enabled = True Then
						'BLOCK ON BOX4
						box4_Click(box4, New System.EventArgs())
					ElseIf box8.Text = "X" And box8.Text = box1.Text And box9.Enabled = True Then
						'BLOCK ON BOX9
						box9_Click(box9, New System.EventArgs())
					ElseIf box9.Text = "X" And box9.Text = box4.Text And box7.Enabled = True Then
						'BLOCK ON BOX7
						box7_Click(box7, New System.EventArgs())
					ElseIf box9.Text = "X" And box9.Text = box4.Text And box8.Enabled = True Then
						'BLOCK ON BOX8
						box8_Click(box8, New System.EventArgs())
					ElseIf box9.Text = "X" And box9.Text = box4.Text And box1.Enabled = True Then
						'BLOCK ON BOX1
						box1_Click(box1, New System.EventArgs())
					ElseIf box1.Text = "X" And box5.Text = "O" And box9.Text = "X" And box4.Enabled = True Then
						'BLOCK ON BOX4
						box4_Click(box4, New System.EventArgs())
					ElseIf box3.Text = "X" And box5.Text = "O" And box7.Text = "X" And box4.Enabled = True Then
						'BLOCK ON BOX4
						box4_Click(box4, New System.EventArgs())
					ElseIf box3.Text = "X" And box5.Text = "X" And box7.Text = "O" And box1.Enabled = True Then
						'BLOCK ON BOX1
						box1_Click(box1, New System.EventArgs())
					ElseIf box6.Text = "X" And box8.Text = "X" And box5.Text = "O" And box9.Enabled = True Then
						'BLOCK ON BOX9
						box9_Click(box9, New System.EventArgs())
					ElseIf box1.Enabled = True Then
						'DO BOX1
						box1_Click(box1, New System.EventArgs())
					ElseIf box5.Enabled = True Then
						'DO BOX5
						box5_Click(box5, New System.EventArgs())
					ElseIf box3.Enabled = True Then
						'DO BOX3
						box3_Click(box3, New System.EventArgs())
					ElseIf box7.Enabled = True Then
						'DO BOX7
						box7_Click(box7, New System.EventArgs())
					ElseIf box9.Enabled = True Then
						'DO BOX9
						box9_Click(box9, New System.EventArgs())
					ElseIf box2.Enabled = True Then
						'DO BOX2
						box2_Click(box2, New System.EventArgs())
					ElseIf box4.Enabled = True Then
						'DO BOX4
						box4_Click(box4, New System.EventArgs())
					ElseIf box6.Enabled = True Then
						'DO BOX6
						box6_Click(box6, New System.EventArgs())
					ElseIf box8.Enabled = True Then
						'DO BOX8
						box8_Click(box8, New System.EventArgs())
					End If
				End If
			End If
		End If
	End Sub
End Class
