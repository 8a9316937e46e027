' Plays tic-tac-toe between the computer, which always marks X, and a human, who marks O, at one
' of three levels chosen by the text of level. Timer1 drives the computer: on each tick while the
' game is running and turn is 1, it picks one box by working down a fixed chain of pattern tests
' for the current level, then calls that box's click handler as if the box had been clicked. Every
' mark goes through a boxN_Click handler, whether it comes from the human or from the timer. That
' handler writes the letter, flips turn, disables the box and calls check. check looks for three
' matching marked boxes or a full board and hands the outcome to displaywin, which reports it and
' disables the whole board. newgame_Click must run before play, as the Load handler does, to reset
' turn, turnnumber, gamehasended and the nine boxes, which all of these handlers share.
Option Strict Off
Option Explicit On
''' <summary>
''' A box stays enabled exactly while it is empty during a game. Every boxN_Click disables the box
''' it marks, and only newgame_Click enables boxes again, so the code tests Enabled to mean "free"
''' and Text to tell whose mark it is. turn is 1 when X, the computer, moves next and 2 when O, the
''' human, moves next. The boxes are laid out row by row: 1-2-3 on top, 4-5-6 in the middle and
''' 7-8-9 at the bottom.
''' </summary>
Friend Class cpuvsplayerform
    Inherits System.Windows.Forms.Form

    ' Turn Number is which turn it is.
    'turn is which play will play, x or o
    ' Game has ended would be a good way to check if the game is over, even though it really only works when a player wins.
    'SO I made a way to have the proper result (win or tie) display correctly
    Dim turn As Short
    ''' <summary>
    ''' Set to 1 by newgame_Click and raised by one in check after every mark. The computer's moves
    ''' therefore fall on odd numbers (1, 3, 5, 7, 9) and the human's on even ones. For example,
    ''' after the computer's first X and the human's first O, turnnumber is 3 when the computer
    ''' moves again, which is the value the level tables test for their second move.
    ''' </summary>
    Dim turnnumber As Short
    ''' <summary>
    ''' Holds 0 while a game is running and 1 once displaywin has reported a win or tie. Timer1_Tick
    ''' does nothing while it is 1, so the computer stops moving until newgame_Click sets it back to
    ''' 0.
    ''' </summary>
    Dim gamehasended As Short

    ' i is a truely random number. It can't be more than nine or less than zero. i is one smaller than the box number
    Dim i As Short

    Private Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

    ''' <summary>
    ''' Runs InitializeComponent before any handler can reach box1 to box9, level, status or Timer1,
    ''' all of which the other methods read and write.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'When I load this form, I display a special title depending on which level is expected.

    Public Sub cpuvsplayerform_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' level.Text is compared as the strings "1", "2" and "3". Any other text leaves the title
        ' untouched here, and in Timer1_Tick it matches no level branch, so the computer never
        ' moves.
        If level.Text = "1" Then
            Me.Text = "CPU vs. Player - Level 1"
        ElseIf level.Text = "2" Then
            Me.Text = "CPU vs. Player - Level 2"
        ElseIf level.Text = "3" Then
            Me.Text = "CPU vs. Player - Level 3"
        End If
        ' Calls the new-game handler directly with a fresh EventArgs, so the board, turn,
        ' turnnumber and gamehasended are reset before the first timer tick can act on them.
        newgame_Click(newgame, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' The letter comes from turn, not from who clicked. A human click and a call from Timer1_Tick
    ''' run the same steps, which is how the computer places its X. The order is fixed: write the
    ''' letter, flip turn, disable the box, then run check.
    ''' </summary>
    Private Sub box1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles box1.Click
        If turn = 1 Then
            box1.Text = "X"
            turn = 2
            ' Disabling the box is what marks it as taken. It stops a second click on the box and
            ' makes the Enabled tests in check and Timer1_Tick treat the box as occupied.
            box1.Enabled = False
        Else
            box1.Text = "O"
            turn = 1
            box1.Enabled = False
        End If
        ' check runs after turn has already been flipped. displaywin therefore sees turn as the
        ' player who moves next, not the one who just marked, and it uses that to decide who won.
        check()
    End Sub

    ''' <summary>
    ''' Same steps as box1_Click for the top-middle box. An edge box like this lies on only two
    ''' lines: the top row and the centre column.
    ''' </summary>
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

    ''' <summary>
    ''' Same steps for the top-right corner, which lies on three lines: the top row, the right
    ''' column and the 3-5-7 diagonal.
    ''' </summary>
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

    ''' <summary>
    ''' Same steps for the middle-left box, which lies on the middle row and the left column.
    ''' </summary>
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

    ''' <summary>
    ''' Same steps for the centre box, the only one on four lines: the middle row, the centre column
    ''' and both diagonals. The fallback order in Timer1_Tick tries it right after box1.
    ''' </summary>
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

    ''' <summary>
    ''' Same steps for the middle-right box, which lies on the middle row and the right column.
    ''' </summary>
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

    ''' <summary>
    ''' Same steps for the bottom-left corner. Level 3 always opens here, through a direct call from
    ''' Timer1_Tick on turnnumber 1.
    ''' </summary>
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

    ''' <summary>
    ''' Same steps for the bottom-middle box, which lies on the bottom row and the centre column.
    ''' </summary>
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

    ''' <summary>
    ''' Same steps for the bottom-right corner, which lies on the bottom row, the right column and
    ''' the 1-5-9 diagonal.
    ''' </summary>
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
        ' Hide keeps this form object and all its fields, so the board and turn are as they were
        ' if the form is shown again. If a mark is made while the form is hidden, the Me.Show call
        ' in check brings the form back.
        Me.Hide()
        mainmenuform.Show()
    End Sub

    'When the player wants to play a new game, reset turn, gamehasendeed and TurnNumber to their inital states
    Private Sub newgame_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles newgame.Click

        ' Resetting turn to 1 means the computer, as X, moves first in every game. Its first move
        ' comes on the next timer tick after this handler returns.
        turn = 1
        ' Setting gamehasended back to 0 lets Timer1_Tick resume moving for the computer after a
        ' finished game.
        gamehasended = 0
        ' turnnumber restarts at 1 so the opening branch of each level fires: a random box at
        ' levels 1 and 2, and box7 at level 3.
        turnnumber = 1
        'Set all the text of each box to "", to make the board empty
        box1.Text = ""
        ' The Text must be cleared, not just the boxes re-enabled, because check and the
        ' computer's tables compare Text. A letter left over from the last game would otherwise
        ' still count.
        box2.Text = ""
        box3.Text = ""
        box4.Text = ""
        box5.Text = ""
        box6.Text = ""
        box7.Text = ""
        box8.Text = ""
        box9.Text = ""
        'And then, set each button to enabled.
        box1.Enabled = True
        ' Re-enabling the boxes restores the invariant that an enabled box is an empty one. Every
        ' level's fallback relies on it when it picks the first enabled box.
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
    ''' Every box handler calls this after each mark. The tests stop at the first match, so only one
    ''' result is reported per mark.
    ''' </summary>
    Public Sub check()

        ' This is the final version of a huge heap of code that checks to see if anybody won or if the game was a tie.
        ' The algorithm I came up with is quite efficient, because it only has to check if the game is over each time the player makes a move.
        ' Though if the game isn't tied or one one,
        ' it only needs to go through all the code if the person won on the last turn (turn # 9)

        ' Anyway, it checks every possible horizentle, vertizontal, and diagonal line for two possibillites,
        ' either an X win or an O win. If anybody won, that click function will call displaywin to change
        ' the status label to "game over, so and so won" and disable every button. If the game was tied,
        ' it disables every button and changes the label to "game over! tie!"

        ' The overall order does not neccesarily have to be as logical as it should be, as it does not cause an obvious flow in the game

        'If they all have the same text and all are disabled, that means they're all the same character
        If box1.Text = box2.Text And box1.Text = box3.Text And Not box1.Enabled And Not box2.Enabled And Not box3.Enabled Then
            ' Top row 1-2-3. newgame_Click gives every box the same Text, so equal Text alone
            ' would also match an untouched line. The three Not Enabled tests limit the match to
            ' boxes that hold a mark. The value 1 passed on only says that somebody won;
            ' displaywin works out who from turn.
            displaywin(1)
        ElseIf box4.Text = box5.Text And box4.Text = box6.Text And Not box4.Enabled And Not box5.Enabled And Not box6.Enabled Then
            ' Middle row 4-5-6. The ElseIf chain stops at the first line found, so a single mark
            ' that completes two lines at once still produces one report.
            displaywin(1)
        ElseIf box7.Text = box8.Text And box7.Text = box9.Text And Not box7.Enabled And Not box8.Enabled And Not box9.Enabled Then
            ' Bottom row 7-8-9.
            displaywin(1)
        ElseIf box1.Text = box4.Text And box1.Text = box7.Text And Not box1.Enabled And Not box4.Enabled And Not box7.Enabled Then
            ' Left column 1-4-7.
            displaywin(1)
        ElseIf box2.Text = box5.Text And box2.Text = box8.Text And Not box2.Enabled And Not box5.Enabled And Not box8.Enabled Then
            ' Centre column 2-5-8.
            displaywin(1)
        ElseIf box3.Text = box6.Text And box3.Text = box9.Text And Not box3.Enabled And Not box6.Enabled And Not box9.Enabled Then
            ' Right column 3-6-9.
            displaywin(1)
        ElseIf box1.Text = box5.Text And box1.Text = box9.Text And Not box1.Enabled And Not box5.Enabled And Not box9.Enabled Then
            ' Diagonal 1-5-9.
            displaywin(1)
        ElseIf box3.Text = box5.Text And box3.Text = box7.Text And Not box3.Enabled And Not box5.Enabled And Not box7.Enabled Then
            ' Diagonal 3-5-7.
            displaywin(1)
        ElseIf Not box1.Enabled And Not box2.Enabled And Not box3.Enabled And Not box4.Enabled And Not box5.Enabled And Not box6.Enabled And Not box7.Enabled And Not box8.Enabled And Not box9.Enabled Then
            ' A tie is reported only when all nine boxes are disabled and none of the eight line
            ' tests matched first. For example, if the computer's fifth X on turnnumber 9 fills
            ' box9 while box1 and box5 already hold X, the 1-5-9 test above fires and this tie
            ' branch is never reached.
            displaywin(0)
        End If

        ' The increment comes after the result, so displaywin saw the number of the mark just
        ' made. The level 3 loss messages depend on that value. The counter keeps rising even
        ' after a game ends, until newgame_Click resets it.
        turnnumber = turnnumber + 1
        ' If a mark is made while mainmenu_Click has hidden the form, this shows the form again.
        Me.Show()
        ' Focus moves to the new-game button after every mark, including marks the timer makes, so
        ' keyboard focus never rests on a board box.
        newgame.Focus()
    End Sub

    ' I went through quite a while of trial and error to make this win message
    ' Even though the player can only win, the computer helps debug the better position for the player,
    ' therefore meaning another requirement is to make the computer win, or in other words the player loose

    Public Sub displaywin(ByRef someplayerwon As Short)
        ' Set before any MsgBox appears, so a timer tick that arrives while the modal message box
        ' is open finds the game over and makes no further move.
        gamehasended = 1
        'If someone won
        If someplayerwon = 1 Then
            ' and if the turn = 1
            If turn = 1 Then
                ' turn has already flipped, so turn = 1 here means O, the human, made the winning
                ' mark. For example, the human puts O in box9 to complete 3-6-9. box9_Click sets
                ' turn to 1, check finds the right column, and this branch shows "You Won".
                status.Text = "Game Over! You Won!"
                'It can't have been the computer that won, therefore the HUMAN WON!
                If level.Text = "1" Then
                    ' Chr(13) is a carriage return that breaks the message box text onto a new
                    ' line. The level text picks which congratulation to show; with any other
                    ' level text only the status label changes.
                    MsgBox("Good Job! You won! " & Chr(13) & "Now try beating me in higher levels!")
                ElseIf level.Text = "2" Then
                    MsgBox("You won! That's great!" & Chr(13) & "Do you think you can" & Chr(13) & "beat me in Level 3?")
                ElseIf level.Text = "3" Then
                    ' This is the level 3 message for a human win. Level 3 is the only level whose
                    ' opening move is fixed rather than random.
                    MsgBox("Congratulations, Human! You Actually Won Level 3!" & Chr(13) & "Please Screen-Shot this and send it to player@mail.example!" & Chr(13) & "Damn! I can't believe that you won! :(")
                End If
            Else
                ' turn = 2 means X, the computer, just made the winning mark through a direct
                ' handler call from Timer1_Tick.
                status.Text = "Game Over! You Lose!"
                ' therefore the computer won (which it should've won at this point!)
                If level.Text = "1" Then
                    ' Level 1 loss message, shown after the status label has already been set to
                    ' "You Lose".
                    MsgBox("Woohoo! I win, I win! :D")
                ElseIf level.Text = "2" Then
                    MsgBox("Ha! I win again! Sorry! :P")
                ElseIf level.Text = "3" Then
                    ' turnnumber still holds the number of the winning mark, because check
                    ' increments it only after displaywin returns. Computer marks land on odd
                    ' numbers. For example, a win on 9 gives 9 Mod 2 = 1 and then 9 Mod 3 = 0,
                    ' which shows "That was easy". A win on 5 or 7 leaves remainders on both tests
                    ' and falls to the last message.
                    If turnnumber Mod 2 = 0 Then
                        MsgBox("HAHA, Computer Wins!" & Chr(13) & "You simply can't win! :D")
                    ElseIf turnnumber Mod 3 = 0 Then
                        MsgBox("HAHA, Computer Wins!" & Chr(13) & "That was easy! :P")
                    Else
                        MsgBox("HAHA, Computer Wins!" & Chr(13) & "You really think you can beat me?!")
                    End If
                End If
            End If
            'Then it wasn't either of those winning cases, so.... it must be a TIE!
        Else
            ' Reached only through displaywin(0), which check passes when all nine boxes are
            ' marked and no line matched.
            status.Text = "Game Over! Tie!"
            MsgBox("Sorry! Nobody Wins!")
        End If
        'Either way, the game has ended, so disable the buttons!
        box1.Enabled = False
        ' The board is disabled after the message box closes. After a win this also shuts the
        ' boxes that were still empty, so no further clicks can land. The timer is already held
        ' off through gamehasended.
        box2.Enabled = False
        box3.Enabled = False
        box4.Enabled = False
        box5.Enabled = False
        box6.Enabled = False
        box7.Enabled = False
        box8.Enabled = False
        box9.Enabled = False
    End Sub

    ' Theres a lot of code here. It took me a full afternoon and evening to get to where i am today

    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        ' Basically what this hideous code does is that whenever there isn't a winner, the computer plays
        If gamehasended = 0 Then
            ' If it is the players turn, make status say that it's the humans turn
            If turn = 2 Then
                ' Each tick makes at most one move, because every branch below ends in a single
                ' handler call. When the human is due, the tick only updates the status and waits.
                ' The human's click flips turn back to 1, so the following tick moves for the
                ' computer.
                status.Text = "Human, it's your turn."
                ' If it is the computers turn, make the status say that it's the computers turns
            Else
                ' The status is set before the computer's move. The move's handler then flips turn
                ' to 2, so the next tick replaces this text with the human prompt.
                status.Text = "Computer, it's your turn."
                ' If the computer is in level 1, do the following:
                If level.Text = "1" Then
                    ' I made this randomizer algorithm to make the computer play randomly when its in level 1
                    ' Also, probablisticly speaking, if the player playes in the middle first and the computer plays random, the computer will have more chance sta
                    If turnnumber = 1 Then
                        'Pick a random number from 0 to 8, and shove that int to i
                        i = Int(Rnd() * 9)
                        'Depending on the number that i is, Play one of the boxes, with those if statements, if i =1 then click box 1 if i =2 then click box 2
                        If i = 0 Then
                            ' Rnd gives a value from 0 up to but not including 1, so Int(Rnd() *
                            ' 9) falls between 0 and 8. For example, 0.57 × 9 = 5.13, which gives
                            ' 5 and plays box6. The board is empty on turnnumber 1, so whichever
                            ' box is drawn is free.
                            box1_Click(box1, New System.EventArgs())
                        ElseIf i = 1 Then
                            box2_Click(box2, New System.EventArgs())
                        ElseIf i = 2 Then
                            box3_Click(box3, New System.EventArgs())
                        ElseIf i = 3 Then
                            box4_Click(box4, New System.EventArgs())
                        ElseIf i = 4 Then
                            box5_Click(box5, New System.EventArgs())
                        ElseIf i = 5 Then
                            box6_Click(box6, New System.EventArgs())
                        ElseIf i = 6 Then
                            box7_Click(box7, New System.EventArgs())
                        ElseIf i = 7 Then
                            box8_Click(box8, New System.EventArgs())
                        ElseIf i = 8 Then
                            box9_Click(box9, New System.EventArgs())
                        End If
                        'Human:
                        '|||(1)||(2)||(3)|||
                        '(4)||(5)||(6)||||
                        '|||(7)||(8)||(9)|||

                        'Other plays:
                    ElseIf turnnumber = 3 And box1.Text = "O" And box6.Enabled = True Then
                        ' At turnnumber 3 only one X and one O are on the board, so none of the
                        ' pair tests further down can match yet. Putting these opening replies
                        ' first therefore never hides a win or a block. Each reply also checks
                        ' that its box is enabled, because the random first X may already sit
                        ' there.
                        box6_Click(box6, New System.EventArgs())

                    ElseIf turnnumber = 3 And box2.Text = "O" And box6.Enabled = True Then
                        ' If the reply box is taken, the chain falls through. For example, with
                        ' the first X in box6 and the human's O in box1, no opening or pair test
                        ' matches. The fallback then skips box1, which is taken, and plays box5.
                        box6_Click(box6, New System.EventArgs())
                    ElseIf turnnumber = 3 And box4.Text = "O" And box5.Enabled = True Then
                        ' The human's O in box4 gets the centre as the reply. If the random first
                        ' X was already in box5, the chain falls through to the fallback instead.
                        box5_Click(box5, New System.EventArgs())
                    ElseIf turnnumber = 3 And box5.Text = "O" And box6.Enabled = True Then
                        box6_Click(box6, New System.EventArgs())
                    ElseIf turnnumber = 3 And box6.Text = "O" And box2.Enabled = True Then
                        box2_Click(box2, New System.EventArgs())
                    ElseIf turnnumber = 3 And box9.Text = "O" And box2.Enabled = True Then
                        box2_Click(box2, New System.EventArgs())
                    ElseIf box1.Text = "X" And box1.Text = box2.Text And box3.Enabled = True Then
                        ' From here down, the computer looks for two of its own X marks in a line
                        ' whose third box is still enabled, and completes that line. For example,
                        ' with X in box1 and box2 and box3 free, box3_Click runs, check finds the
                        ' top row, and displaywin reports "You Lose".
                        box3_Click(box3, New System.EventArgs())
                    ElseIf box1.Text = "X" And box1.Text = box3.Text And box2.Enabled = True Then
                        ' This level's list covers fewer pairs than levels 2 and 3. For example, X
                        ' in box2 and box3 with box1 free, or X in box7 and box9 with box8 free,
                        ' is not tested here. Such a position is left to the block tests or the
                        ' fallback.
                        box2_Click(box2, New System.EventArgs())
                    ElseIf box4.Text = "X" And box4.Text = box5.Text And box6.Enabled = True Then
                        box6_Click(box6, New System.EventArgs())
                    ElseIf box4.Text = "X" And box4.Text = box6.Text And box5.Enabled = True Then
                        box5_Click(box5, New System.EventArgs())
                    ElseIf box5.Text = "X" And box5.Text = box6.Text And box4.Enabled = True Then
                        box4_Click(box4, New System.EventArgs())
                    ElseIf box7.Text = "X" And box7.Text = box8.Text And box9.Enabled = True Then
                        box9_Click(box9, New System.EventArgs())
                    ElseIf box8.Text = "X" And box8.Text = box9.Text And box7.Enabled = True Then
                        box7_Click(box7, New System.EventArgs())
                    ElseIf box1.Text = "X" And box1.Text = box4.Text And box7.Enabled = True Then
                        ' These are the column pairs. The test for box1 and box4 with box7 free
                        ' checks the same line as the row tests above, just down the left side.
                        box7_Click(box7, New System.EventArgs())
                    ElseIf box1.Text = "X" And box1.Text = box7.Text And box4.Enabled = True Then
                        box4_Click(box4, New System.EventArgs())
                    ElseIf box4.Text = "X" And box4.Text = box7.Text And box1.Enabled = True Then
                        box1_Click(box1, New System.EventArgs())
                    ElseIf box2.Text = "X" And box2.Text = box8.Text And box5.Enabled = True Then
                        box5_Click(box5, New System.EventArgs())
                    ElseIf box5.Text = "X" And box5.Text = box8.Text And box2.Enabled = True Then
                        box2_Click(box2, New System.EventArgs())
                    ElseIf box3.Text = "X" And box3.Text = box6.Text And box9.Enabled = True Then
                        box9_Click(box9, New System.EventArgs())
                    ElseIf box6.Text = "X" And box6.Text = box9.Text And box3.Enabled = True Then
                        box3_Click(box3, New System.EventArgs())
                    ElseIf box1.Text = "X" And box1.Text = box5.Text And box9.Enabled = True Then
                        ' These are the diagonal pairs through the centre. Corners opposite each
                        ' other, such as box1 and box9, leave box5 as the missing box.
                        box9_Click(box9, New System.EventArgs())
                    ElseIf box1.Text = "X" And box1.Text = box9.Text And box5.Enabled = True Then
                        box5_Click(box5, New System.EventArgs())
                    ElseIf box3.Text = "X" And box3.Text = box5.Text And box7.Enabled = True Then
                        box7_Click(box7, New System.EventArgs())
                    ElseIf box3.Text = "X" And box3.Text = box7.Text And box5.Enabled = True Then
                        box5_Click(box5, New System.EventArgs())
                    ElseIf box5.Text = "X" And box5.Text = box7.Text And box3.Enabled = True Then
                        box3_Click(box3, New System.EventArgs())

                        ' If an 'X' has a disabled one unit next to it and two spots away from it, the computer will play there
                        ' Here we are on the horizentle, getting the three possible x's first and discord the O's
                    ElseIf box1.Text = "O" And box1.Text = box2.Text And box3.Enabled = True Then
                        ' Blocking tests for two O marks in a line come after all the winning
                        ' tests. When the computer can both win and block on the same move, it
                        ' wins. For example, with X in box4 and box5 and O in box1 and box2, box6
                        ' is played rather than box3.
                        box3_Click(box3, New System.EventArgs())
                    ElseIf box1.Text = "O" And box1.Text = box3.Text And box2.Enabled = True Then
                        box2_Click(box2, New System.EventArgs())
                    ElseIf box4.Text = "O" And box4.Text = box5.Text And box6.Enabled = True Then
                        box6_Click(box6, New System.EventArgs())
                    ElseIf box4.Text = "O" And box4.Text = box6.Text And box5.Enabled = True Then
                        box5_Click(box5, New System.EventArgs())
                    ElseIf box5.Text = "O" And box5.Text = box6.Text And box4.Enabled = True Then
                        box4_Click(box4, New System.EventArgs())
                    ElseIf box7.Text = "O" And box7.Text = box8.Text And box9.Enabled = True Then
                        box9_Click(box9, New System.EventArgs())
                    ElseIf box8.Text = "O" And box8.Text = box9.Text And box7.Enabled = True Then
                        box7_Click(box7, New System.EventArgs())

                        ' Here we are on the vertizontals
                    ElseIf box1.Text = "O" And box1.Text = box4.Text And box7.Enabled = True Then
                        ' Vertical block tests. The same rule applies: the missing box must still
                        ' be enabled.
                        box7_Click(box7, New System.EventArgs())
                    ElseIf box1.Text = "O" And box1.Text = box7.Text And box4.Enabled = True Then
                        box4_Click(box4, New System.EventArgs())
                    ElseIf box4.Text = "O" And box4.Text = box7.Text And box1.Enabled = True Then
                        box1_Click(box1, New System.EventArgs())
                    ElseIf box2.Text = "O" And box2.Text = box8.Text And box5.Enabled = True Then
                        box5_Click(box5, New System.EventArgs())
                    ElseIf box5.Text = "O" And box5.Text = box8.Text And box2.Enabled = True Then
                        box2_Click(box2, New System.EventArgs())
                    ElseIf box3.Text = "O" And box3.Text = box6.Text And box9.Enabled = True Then
                        box9_Click(box9, New System.EventArgs())
                    ElseIf box3.Text = "O" And box3.Text = box9.Text And box6.Enabled = True Then
                        box6_Click(box6, New System.EventArgs())

                        ' We are on the review of the diagonals possible wins (3in a row)
                    ElseIf box1.Text = "O" And box1.Text = box5.Text And box9.Enabled = True Then
                        ' Diagonal block tests for the two lines through box5.
                        box9_Click(box9, New System.EventArgs())
                    ElseIf box1.Text = "O" And box1.Text = box9.Text And box5.Enabled = True Then
                        box5_Click(box5, New System.EventArgs())
                    ElseIf box5.Text = "O" And box5.Text = box9.Text And box1.Enabled = True Then
                        box1_Click(box1, New System.EventArgs())
                    ElseIf box3.Text = "O" And box3.Text = box7.Text And box5.Enabled = True Then
                        box5_Click(box5, New System.EventArgs())
                    ElseIf box5.Text = "O" And box5.Text = box7.Text And box3.Enabled = True Then
                        box3_Click(box3, New System.EventArgs())
                    ElseIf box1.Enabled = True Then
                        ' This is the fallback when no pattern matched: the first enabled box in
                        ' the order 1, 5, 2, 3, 4, 6, 7, 8, 9. While gamehasended is 0 at least
                        ' one box is still enabled, because a full board would already have made
                        ' check call displaywin(0). So this chain always finds a move.
                        box1_Click(box1, New System.EventArgs())
                    ElseIf box5.Enabled = True Then
                        box5_Click(box5, New System.EventArgs())
                    ElseIf box2.Enabled = True Then
                        box2_Click(box2, New System.EventArgs())
                    ElseIf box3.Enabled = True Then
                        box3_Click(box3, New System.EventArgs())
                    ElseIf box4.Enabled = True Then
                        box4_Click(box4, New System.EventArgs())
                    ElseIf box6.Enabled = True Then
                        box6_Click(box6, New System.EventArgs())
                    ElseIf box7.Enabled = True Then
                        box7_Click(box7, New System.EventArgs())
                    ElseIf box8.Enabled = True Then
                        box8_Click(box8, New System.EventArgs())
                    ElseIf box9.Enabled = True Then
                        box9_Click(box9, New System.EventArgs())

                    End If

                ElseIf level.Text = "2" Then
                    If turnnumber = 1 Then
                        'Pick a random number from 0 to 8, and shove that int to i
                        i = Int(Rnd() * 9)
                        'Depending on the number that i is, Play one of the boxes, with those if statements, if i =1 then click box 1 if i =2 then click box 2
                        If i = 0 Then
                            ' Level 2 opens the same way as level 1: a random box from 0 to 8
                            ' drawn on an empty board.
                            box1_Click(box1, New System.EventArgs())
                        ElseIf i = 1 Then
                            box2_Click(box2, New System.EventArgs())
                        ElseIf i = 2 Then
                            box3_Click(box3, New System.EventArgs())
                        ElseIf i = 3 Then
                            box4_Click(box4, New System.EventArgs())
                        ElseIf i = 4 Then
                            box5_Click(box5, New System.EventArgs())
                        ElseIf i = 5 Then
                            box6_Click(box6, New System.EventArgs())
                        ElseIf i = 6 Then
                            box7_Click(box7, New System.EventArgs())
                        ElseIf i = 7 Then
                            box8_Click(box8, New System.EventArgs())
                        ElseIf i = 8 Then
                            box9_Click(box9, New System.EventArgs())
                        End If
                        'Human:
                        '|||(1)||(2)||(3)|||
                        '(4)||(5)||(6)||||
                        '|||(7)||(8)||(9)|||

                        'Other plays:
                    ElseIf turnnumber = 3 And box1.Text = "O" And box6.Enabled = True Then
                        ' Level 2's opening replies differ from level 1's. An O in box3 is
                        ' answered in the centre, and an O in box2 or box4 has no reply here, so
                        ' those positions fall through to the fallback.
                        box6_Click(box6, New System.EventArgs())

                    ElseIf turnnumber = 3 And box3.Text = "O" And box5.Enabled = True Then
                        box5_Click(box5, New System.EventArgs())
                    ElseIf turnnumber = 3 And box5.Text = "O" And box6.Enabled = True Then
                        box6_Click(box6, New System.EventArgs())
                    ElseIf turnnumber = 3 And box6.Text = "O" And box2.Enabled = True Then
                        box2_Click(box2, New System.EventArgs())
                    ElseIf turnnumber = 3 And box9.Text = "O" And box2.Enabled = True Then
                        box2_Click(box2, New System.EventArgs())
                    ElseIf box1.Text = "X" And box1.Text = box2.Text And box3.Enabled = True Then
                        ' Level 2's winning tests cover every pair of boxes on each of the eight
                        ' lines, 24 tests in all, with the missing third box required to be
                        ' enabled.
                        box3_Click(box3, New System.EventArgs())
                    ElseIf box1.Text = "X" And box1.Text = box3.Text And box2.Enabled = True Then
                        box2_Click(box2, New System.EventArgs())
                    ElseIf box2.Text = "X" And box2.Text = box3.Text And box1.Enabled = True Then
                        box1_Click(box1, New System.EventArgs())
                    ElseIf box4.Text = "X" And box4.Text = box5.Text And box6.Enabled = True Then
                        box6_Click(box6, New System.EventArgs())
                    ElseIf box4.Text = "X" And box4.Text = box6.Text And box5.Enabled = True Then
                        box5_Click(box5, New System.EventArgs())
                    ElseIf box5.Text = "X" And box5.Text = box6.Text And box4.Enabled = True Then
                        box4_Click(box4, New System.EventArgs())
                    ElseIf box7.Text = "X" And box7.Text = box8.Text And box9.Enabled = True Then
                        box9_Click(box9, New System.EventArgs())
                    ElseIf box7.Text = "X" And box7.Text = box9.Text And box8.Enabled = True Then
                        box8_Click(box8, New System.EventArgs())
                    ElseIf box8.Text = "X" And box8.Text = box9.Text And box7.Enabled = True Then
                        box7_Click(box7, New System.EventArgs())
                    ElseIf box1.Text = "X" And box1.Text = box4.Text And box7.Enabled = True Then
                        box7_Click(box7, New System.EventArgs())
                    ElseIf box1.Text = "X" And box1.Text = box7.Text And box4.Enabled = True Then
                        box4_Click(box4, New System.EventArgs())
                    ElseIf box4.Text = "X" And box4.Text = box7.Text And box1.Enabled = True Then
                        box1_Click(box1, New System.EventArgs())
                    ElseIf box2.Text = "X" And box2.Text = box5.Text And box8.Enabled = True Then
                        box8_Click(box8, New System.EventArgs())
                    ElseIf box2.Text = "X" And box2.Text = box8.Text And box5.Enabled = True Then
                        box5_Click(box5, New System.EventArgs())
                    ElseIf box5.Text = "X" And box5.Text = box8.Text And box2.Enabled = True Then
                        box2_Click(box2, New System.EventArgs())
                    ElseIf box3.Text = "X" And box3.Text = box6.Text And box9.Enabled = True Then
                        box9_Click(box9, New System.EventArgs())
                    ElseIf box3.Text = "X" And box3.Text = box9.Text And box6.Enabled = True Then
                        box6_Click(box6, New System.EventArgs())
                    ElseIf box6.Text = "X" And box6.Text = box9.Text And box3.Enabled = True Then
                        box3_Click(box3, New System.EventArgs())
                    ElseIf box1.Text = "X" And box1.Text = box5.Text And box9.Enabled = True Then
                        box9_Click(box9, New System.EventArgs())
                    ElseIf box1.Text = "X" And box1.Text = box9.Text And box5.Enabled = True Then
                        box5_Click(box5, New System.EventArgs())
                    ElseIf box5.Text = "X" And box5.Text = box9.Text And box1.Enabled = True Then
                        box1_Click(box1, New System.EventArgs())
                    ElseIf box3.Text = "X" And box3.Text = box5.Text And box7.Enabled = True Then
                        box7_Click(box7, New System.EventArgs())
                    ElseIf box3.Text = "X" And box3.Text = box7.Text And box5.Enabled = True Then
                        box5_Click(box5, New System.EventArgs())
                    ElseIf box5.Text = "X" And box5.Text = box7.Text And box3.Enabled = True Then
                        box3_Click(box3, New System.EventArgs())

                        ' If an 'X' has a disabled one unit next to it and two spots away from it, the computer will play there
                        ' Here we are on the horizentle, getting the three possible x's first and discord the O's
                    ElseIf box1.Text = "O" And box1.Text = box2.Text And box3.Enabled = True Then
                        ' The matching 24 blocking tests for pairs of O marks. They are checked
                        ' only after every winning test has failed.
                        box3_Click(box3, New System.EventArgs())
                    ElseIf box1.Text = "O" And box1.Text = box3.Text And box2.Enabled = True Then
                        box2_Click(box2, New System.EventArgs())
                    ElseIf box2.Text = "O" And box2.Text = box3.Text And box1.Enabled = True Then
                        box1_Click(box1, New System.EventArgs())
                    ElseIf box4.Text = "O" And box4.Text = box5.Text And box6.Enabled = True Then
                        box6_Click(box6, New System.EventArgs())
                    ElseIf box4.Text = "O" And box4.Text = box6.Text And box5.Enabled = True Then
                        box5_Click(box5, New System.EventArgs())
                    ElseIf box5.Text = "O" And box5.Text = box6.Text And box4.Enabled = True Then
                        box4_Click(box4, New System.EventArgs())
                    ElseIf box7.Text = "O" And box7.Text = box8.Text And box9.Enabled = True Then
                        box9_Click(box9, New System.EventArgs())
                    ElseIf box7.Text = "O" And box7.Text = box9.Text And box8.Enabled = True Then
                        box8_Click(box8, New System.EventArgs())
                    ElseIf box8.Text = "O" And box8.Text = box9.Text And box7.Enabled = True Then
                        box7_Click(box7, New System.EventArgs())

                        ' Here we are on the vertizontals
                    ElseIf box1.Text = "O" And box1.Text = box4.Text And box7.Enabled = True Then
                        box7_Click(box7, New System.EventArgs())
                    ElseIf box1.Text = "O" And box1.Text = box7.Text And box4.Enabled = True Then
                        box4_Click(box4, New System.EventArgs())
                    ElseIf box4.Text = "O" And box4.Text = box7.Text And box1.Enabled = True Then
                        box1_Click(box1, New System.EventArgs())
                    ElseIf box2.Text = "O" And box2.Text = box5.Text And box8.Enabled = True Then
                        box8_Click(box8, New System.EventArgs())
                    ElseIf box2.Text = "O" And box2.Text = box8.Text And box5.Enabled = True Then
                        box5_Click(box5, New System.EventArgs())
                    ElseIf box5.Text = "O" And box5.Text = box8.Text And box2.Enabled = True Then
                        box2_Click(box2, New System.EventArgs())
                    ElseIf box3.Text = "O" And box3.Text = box6.Text And box9.Enabled = True Then
                        box9_Click(box9, New System.EventArgs())
                    ElseIf box3.Text = "O" And box3.Text = box9.Text And box6.Enabled = True Then
                        box6_Click(box6, New System.EventArgs())
                    ElseIf box6.Text = "O" And box6.Text = box9.Text And box3.Enabled = True Then
                        box3_Click(box3, New System.EventArgs())

                        ' We are on the review of the diagonals possible wins (3in a row)
                    ElseIf box1.Text = "O" And box1.Text = box5.Text And box9.Enabled = True Then
                        box9_Click(box9, New System.EventArgs())
                    ElseIf box1.Text = "O" And box1.Text = box9.Text And box5.Enabled = True Then
                        box5_Click(box5, New System.EventArgs())
                    ElseIf box5.Text = "O" And box5.Text = box9.Text And box1.Enabled = True Then
                        box1_Click(box1, New System.EventArgs())
                    ElseIf box3.Text = "O" And box3.Text = box5.Text And box7.Enabled = True Then
                        box7_Click(box7, New System.EventArgs())
                    ElseIf box3.Text = "O" And box3.Text = box7.Text And box5.Enabled = True Then
                        box5_Click(box5, New System.EventArgs())
                    ElseIf box5.Text = "O" And box5.Text = box7.Text And box3.Enabled = True Then
                        box3_Click(box3, New System.EventArgs())

                    ElseIf box1.Text = "X" And box1.Text = box6.Text And box2.Enabled = True Then
                        ' These tests match two X marks that share no line. Each one plays a free
                        ' box that shares a line with at least one of them. For example, with X in
                        ' box2 and box9 and box3 free, box3 is played; it is on the top row with
                        ' box2 and the right column with box9.
                        box2_Click(box2, New System.EventArgs())
                    ElseIf box2.Text = "X" And box2.Text = box9.Text And box3.Enabled = True Then
                        box3_Click(box3, New System.EventArgs())
                    ElseIf box2.Text = "X" And box2.Text = box9.Text And box1.Enabled = True Then
                        ' If the first reply for a pair is taken, the next test with the same pair
                        ' offers another box. With X in box2 and box9 and box3 already marked,
                        ' box1 is played instead.
                        box1_Click(box1, New System.EventArgs())
                    ElseIf box3.Text = "X" And box3.Text = box8.Text And box6.Enabled = True Then
                        box6_Click(box6, New System.EventArgs())
                    ElseIf box3.Text = "X" And box3.Text = box8.Text And box9.Enabled = True Then
                        box9_Click(box9, New System.EventArgs())
                    ElseIf box4.Text = "X" And box4.Text = box3.Text And box1.Enabled = True Then
                        box1_Click(box1, New System.EventArgs())
                    ElseIf box4.Text = "X" And box4.Text = box3.Text And box7.Enabled = True Then
                        box7_Click(box7, New System.EventArgs())
                    ElseIf box6.Text = "X" And box6.Text = box7.Text And box8.Enabled = True Then
                        box8_Click(box8, New System.EventArgs())
                    ElseIf box6.Text = "X" And box6.Text = box7.Text And box9.Enabled = True Then
                        box9_Click(box9, New System.EventArgs())
                    ElseIf box7.Text = "X" And box7.Text = box2.Text And box1.Enabled = True Then
                        box1_Click(box1, New System.EventArgs())
                    ElseIf box7.Text = "X" And box7.Text = box2.Text And box3.Enabled = True Then
                        box3_Click(box3, New System.EventArgs())
                    ElseIf box8.Text = "X" And box8.Text = box1.Text And box7.Enabled = True Then
                        box7_Click(box7, New System.EventArgs())
                    ElseIf box8.Text = "X" And box8.Text = box1.Text And box9.Enabled = True Then
                        box9_Click(box9, New System.EventArgs())
                    ElseIf box9.Text = "X" And box9.Text = box4.Text And box7.Enabled = True Then
                        box7_Click(box7, New System.EventArgs())
                    ElseIf box9.Text = "X" And box9.Text = box4.Text And box1.Enabled = True Then
                        box1_Click(box1, New System.EventArgs())


                    ElseIf box1.Enabled = True Then
                        ' The same fallback order as level 1. Reaching it means no opening, win,
                        ' block or off-line pair test matched.
                        box1_Click(box1, New System.EventArgs())
                    ElseIf box5.Enabled = True Then
                        box5_Click(box5, New System.EventArgs())
                    ElseIf box2.Enabled = True Then
                        box2_Click(box2, New System.EventArgs())
                    ElseIf box3.Enabled = True Then
                        box3_Click(box3, New System.EventArgs())
                    ElseIf box4.Enabled = True Then
                        box4_Click(box4, New System.EventArgs())
                    ElseIf box6.Enabled = True Then
                        box6_Click(box6, New System.EventArgs())
                    ElseIf box7.Enabled = True Then
                        box7_Click(box7, New System.EventArgs())
                    ElseIf box8.Enabled = True Then
                        box8_Click(box8, New System.EventArgs())
                    ElseIf box9.Enabled = True Then
                        box9_Click(box9, New System.EventArgs())

                    End If
                ElseIf level.Text = "3" Then
                    If turnnumber = 1 Then
                        ' Level 3 always opens in the bottom-left corner, which is always free
                        ' because newgame_Click enabled every box.
                        box7_Click(box7, New System.EventArgs())
                        'Human:
                        '|||(1)||(2)||(3)|||
                        '(4)||(5)||(6)||||
                        '|||(7)||(8)||(9)|||

                        'Computer:

                        ' box7 played by computer

                    ElseIf turnnumber = 3 And box1.Text = "O" And box6.Enabled = True Then
                        ' On turnnumber 3 exactly one of these eight replies fires. box7 holds the
                        ' only X, the single O is in one of the other eight boxes, and each reply
                        ' box differs from both. For example, an O in box5 is answered with box6,
                        ' and an O in box8 is answered with box5.
                        box6_Click(box6, New System.EventArgs())

                    ElseIf turnnumber = 3 And box2.Text = "O" And box6.Enabled = True Then
                        box6_Click(box6, New System.EventArgs())

                    ElseIf turnnumber = 3 And box3.Text = "O" And box5.Enabled = True Then
                        box5_Click(box5, New System.EventArgs())

                    ElseIf turnnumber = 3 And box4.Text = "O" And box5.Enabled = True Then
                        box5_Click(box5, New System.EventArgs())
                        'player played: box5
                    ElseIf turnnumber = 3 And box5.Text = "O" And box6.Enabled = True Then
                        box6_Click(box6, New System.EventArgs())

                    ElseIf turnnumber = 3 And box6.Text = "O" And box2.Enabled = True Then
                        box2_Click(box2, New System.EventArgs())
                        'player played: box8

                    ElseIf turnnumber = 3 And box8.Text = "O" And box5.Enabled = True Then
                        box5_Click(box5, New System.EventArgs())

                    ElseIf turnnumber = 3 And box9.Text = "O" And box2.Enabled = True Then
                        box2_Click(box2, New System.EventArgs())
                    ElseIf box1.Text = "X" And box1.Text = box2.Text And box3.Enabled = True Then
                        ' As in level 2, this is the full set of 24 winning pair tests, checked
                        ' before any block.
                        box3_Click(box3, New System.EventArgs())
                    ElseIf box1.Text = "X" And box1.Text = box3.Text And box2.Enabled = True Then
                        box2_Click(box2, New System.EventArgs())
                    ElseIf box2.Text = "X" And box2.Text = box3.Text And box1.Enabled = True Then
                        box1_Click(box1, New System.EventArgs())
                    ElseIf box4.Text = "X" And box4.Text = box5.Text And box6.Enabled = True Then
                        box6_Click(box6, New System.EventArgs())
                    ElseIf box4.Text = "X" And box4.Text = box6.Text And box5.Enabled = True Then
                        box5_Click(box5, New System.EventArgs())
                    ElseIf box5.Text = "X" And box5.Text = box6.Text And box4.Enabled = True Then
                        box4_Click(box4, New System.EventArgs())
                    ElseIf box7.Text = "X" And box7.Text = box8.Text And box9.Enabled = True Then
                        box9_Click(box9, New System.EventArgs())
                    ElseIf box7.Text = "X" And box7.Text = box9.Text And box8.Enabled = True Then
                        box8_Click(box8, New System.EventArgs())
                    ElseIf box8.Text = "X" And box8.Text = box9.Text And box7.Enabled = True Then
                        box7_Click(box7, New System.EventArgs())
                    ElseIf box1.Text = "X" And box1.Text = box4.Text And box7.Enabled = True Then
                        box7_Click(box7, New System.EventArgs())
                    ElseIf box1.Text = "X" And box1.Text = box7.Text And box4.Enabled = True Then
                        box4_Click(box4, New System.EventArgs())
                    ElseIf box4.Text = "X" And box4.Text = box7.Text And box1.Enabled = True Then
                        box1_Click(box1, New System.EventArgs())
                    ElseIf box2.Text = "X" And box2.Text = box5.Text And box8.Enabled = True Then
                        box8_Click(box8, New System.EventArgs())
                    ElseIf box2.Text = "X" And box2.Text = box8.Text And box5.Enabled = True Then
                        box5_Click(box5, New System.EventArgs())
                    ElseIf box5.Text = "X" And box5.Text = box8.Text And box2.Enabled = True Then
                        box2_Click(box2, New System.EventArgs())
                    ElseIf box3.Text = "X" And box3.Text = box6.Text And box9.Enabled = True Then
                        box9_Click(box9, New System.EventArgs())
                    ElseIf box3.Text = "X" And box3.Text = box9.Text And box6.Enabled = True Then
                        box6_Click(box6, New System.EventArgs())
                    ElseIf box6.Text = "X" And box6.Text = box9.Text And box3.Enabled = True Then
                        box3_Click(box3, New System.EventArgs())
                    ElseIf box1.Text = "X" And box1.Text = box5.Text And box9.Enabled = True Then
                        box9_Click(box9, New System.EventArgs())
                    ElseIf box1.Text = "X" And box1.Text = box9.Text And box5.Enabled = True Then
                        box5_Click(box5, New System.EventArgs())
                    ElseIf box5.Text = "X" And box5.Text = box9.Text And box1.Enabled = True Then
                        box1_Click(box1, New System.EventArgs())
                    ElseIf box3.Text = "X" And box3.Text = box5.Text And box7.Enabled = True Then
                        box7_Click(box7, New System.EventArgs())
                    ElseIf box3.Text = "X" And box3.Text = box7.Text And box5.Enabled = True Then
                        box5_Click(box5, New System.EventArgs())
                    ElseIf box5.Text = "X" And box5.Text = box7.Text And box3.Enabled = True Then
                        box3_Click(box3, New System.EventArgs())

                        ' If an 'X' has a disabled one unit next to it and two spots away from it, the computer will play there
                        ' Here we are on the horizentle, getting the three possible x's first and discord the O's


                    ElseIf box1.Text = "O" And box1.Text = box2.Text And box3.Enabled = True Then
                        ' The full set of 24 blocking pair tests for O, checked only when no
                        ' winning move exists.
                        box3_Click(box3, New System.EventArgs())
                    ElseIf box1.Text = "O" And box1.Text = box3.Text And box2.Enabled = True Then
                        box2_Click(box2, New System.EventArgs())
                    ElseIf box2.Text = "O" And box2.Text = box3.Text And box1.Enabled = True Then
                        box1_Click(box1, New System.EventArgs())
                    ElseIf box4.Text = "O" And box4.Text = box5.Text And box6.Enabled = True Then
                        box6_Click(box6, New System.EventArgs())
                    ElseIf box4.Text = "O" And box4.Text = box6.Text And box5.Enabled = True Then
                        box5_Click(box5, New System.EventArgs())
                    ElseIf box5.Text = "O" And box5.Text = box6.Text And box4.Enabled = True Then
                        box4_Click(box4, New System.EventArgs())
                    ElseIf box7.Text = "O" And box7.Text = box8.Text And box9.Enabled = True Then
                        box9_Click(box9, New System.EventArgs())
                    ElseIf box7.Text = "O" And box7.Text = box9.Text And box8.Enabled = True Then
                        box8_Click(box8, New System.EventArgs())
                    ElseIf box8.Text = "O" And box8.Text = box9.Text And box7.Enabled = True Then
                        box7_Click(box7, New System.EventArgs())

                        ' Here we are on the vertizontals
                    ElseIf box1.Text = "O" And box1.Text = box4.Text And box7.Enabled = True Then
                        box7_Click(box7, New System.EventArgs())
                    ElseIf box1.Text = "O" And box1.Text = box7.Text And box4.Enabled = True Then
                        box4_Click(box4, New System.EventArgs())
                    ElseIf box4.Text = "O" And box4.Text = box7.Text And box1.Enabled = True Then
                        box1_Click(box1, New System.EventArgs())
                    ElseIf box2.Text = "O" And box2.Text = box5.Text And box8.Enabled = True Then
                        box8_Click(box8, New System.EventArgs())
                    ElseIf box2.Text = "O" And box2.Text = box8.Text And box5.Enabled = True Then
                        box5_Click(box5, New System.EventArgs())
                    ElseIf box5.Text = "O" And box5.Text = box8.Text And box2.Enabled = True Then
                        box2_Click(box2, New System.EventArgs())
                    ElseIf box3.Text = "O" And box3.Text = box6.Text And box9.Enabled = True Then
                        box9_Click(box9, New System.EventArgs())
                    ElseIf box3.Text = "O" And box3.Text = box9.Text And box6.Enabled = True Then
                        box6_Click(box6, New System.EventArgs())
                    ElseIf box6.Text = "O" And box6.Text = box9.Text And box3.Enabled = True Then
                        box3_Click(box3, New System.EventArgs())

                        ' We are on the review of the diagonals possible wins (3in a row)
                    ElseIf box1.Text = "O" And box1.Text = box5.Text And box9.Enabled = True Then
                        box9_Click(box9, New System.EventArgs())
                    ElseIf box1.Text = "O" And box1.Text = box9.Text And box5.Enabled = True Then
                        box5_Click(box5, New System.EventArgs())
                    ElseIf box5.Text = "O" And box5.Text = box9.Text And box1.Enabled = True Then
                        box1_Click(box1, New System.EventArgs())
                    ElseIf box3.Text = "O" And box3.Text = box5.Text And box7.Enabled = True Then
                        box7_Click(box7, New System.EventArgs())
                    ElseIf box3.Text = "O" And box3.Text = box7.Text And box5.Enabled = True Then
                        box5_Click(box5, New System.EventArgs())
                    ElseIf box5.Text = "O" And box5.Text = box7.Text And box3.Enabled = True Then
                        box3_Click(box3, New System.EventArgs())
                    ElseIf box1.Text = "O" And box2.Text = "X" And box6.Text = "O" And box5.Enabled = True Then
                        ' This matches an exact arrangement: O in box1 and box6 with X in box2.
                        ' The computer then takes box5 if it is free. The next test does the same
                        ' for O in box2 and box9 with X in box6.
                        box5_Click(box5, New System.EventArgs())
                    ElseIf box2.Text = "O" And box6.Text = "X" And box9.Text = "O" And box5.Enabled = True Then
                        box5_Click(box5, New System.EventArgs())
                    ElseIf box1.Text = "X" And box1.Text = box6.Text And box2.Enabled = True Then
                        ' Off-line X pairs at this level try up to three reply boxes in order. For
                        ' example, with X in box1 and box6 and box2 already taken, box9 is played;
                        ' it is on the 1-5-9 diagonal with box1 and the right column with box6.
                        box2_Click(box2, New System.EventArgs())
                    ElseIf box1.Text = "X" And box1.Text = box6.Text And box9.Enabled = True Then
                        box9_Click(box9, New System.EventArgs())
                    ElseIf box1.Text = "X" And box1.Text = box6.Text And box3.Enabled = True Then
                        box3_Click(box3, New System.EventArgs())
                    ElseIf box2.Text = "X" And box2.Text = box9.Text And box3.Enabled = True Then
                        box3_Click(box3, New System.EventArgs())
                    ElseIf box2.Text = "X" And box2.Text = box9.Text And box6.Enabled = True Then
                        box6_Click(box6, New System.EventArgs())
                    ElseIf box2.Text = "X" And box2.Text = box9.Text And box1.Enabled = True Then
                        box1_Click(box1, New System.EventArgs())

                    ElseIf box3.Text = "X" And box3.Text = box8.Text And box6.Enabled = True Then
                        ' The pair box3 and box8 tries box6, then box7, then box9 in that order.
                        ' Each of these shares a line with at least one of the two X marks.
                        box6_Click(box6, New System.EventArgs())
                    ElseIf box3.Text = "X" And box3.Text = box8.Text And box7.Enabled = True Then
                        box7_Click(box7, New System.EventArgs())
                    ElseIf box3.Text = "X" And box3.Text = box8.Text And box9.Enabled = True Then
                        box9_Click(box9, New System.EventArgs())
                    ElseIf box4.Text = "X" And box4.Text = box3.Text And box1.Enabled = True Then
                        ' The pair box4 and box3 tries box1, then box2, then box7. box1 lies on a
                        ' line with both: the left column with box4 and the top row with box3.
                        box1_Click(box1, New System.EventArgs())
                    ElseIf box4.Text = "X" And box4.Text = box3.Text And box2.Enabled = True Then
                        box2_Click(box2, New System.EventArgs())
                    ElseIf box4.Text = "X" And box4.Text = box3.Text And box7.Enabled = True Then
                        box7_Click(box7, New System.EventArgs())
                    ElseIf box6.Text = "X" And box6.Text = box7.Text And box8.Enabled = True Then
                        ' The pair box6 and box7 tries box8, then box3, then box9. box9 lies on
                        ' the right column with box6 and the bottom row with box7.
                        box8_Click(box8, New System.EventArgs())
                    ElseIf box6.Text = "X" And box6.Text = box7.Text And box3.Enabled = True Then
                        box3_Click(box3, New System.EventArgs())

                    ElseIf box6.Text = "X" And box6.Text = box7.Text And box9.Enabled = True Then
                        box9_Click(box9, New System.EventArgs())
                    ElseIf box7.Text = "X" And box7.Text = box2.Text And box1.Enabled = True Then
                        ' The pair box7 and box2 tries box1, then box4, then box3. box1 shares the
                        ' left column with box7 and the top row with box2.
                        box1_Click(box1, New System.EventArgs())
                    ElseIf box7.Text = "X" And box7.Text = box2.Text And box4.Enabled = True Then
                        box4_Click(box4, New System.EventArgs())
                    ElseIf box7.Text = "X" And box7.Text = box2.Text And box3.Enabled = True Then
                        box3_Click(box3, New System.EventArgs())
                    ElseIf box8.Text = "X" And box8.Text = box1.Text And box7.Enabled = True Then
                        ' The pair box8 and box1 tries box7, then box4, then box9. box7 shares the
                        ' bottom row with box8 and the left column with box1.
                        box7_Click(box7, New System.EventArgs())
                    ElseIf box8.Text = "X" And box8.Text = box1.Text And box4.Enabled = True Then
                        box4_Click(box4, New System.EventArgs())
                    ElseIf box8.Text = "X" And box8.Text = box1.Text And box9.Enabled = True Then
                        box9_Click(box9, New System.EventArgs())
                    ElseIf box9.Text = "X" And box9.Text = box4.Text And box7.Enabled = True Then
                        ' The pair box9 and box4 tries box7, then box8, then box1. box7 shares the
                        ' bottom row with box9 and the left column with box4.
                        box7_Click(box7, New System.EventArgs())
                    ElseIf box9.Text = "X" And box9.Text = box4.Text And box8.Enabled = True Then
                        box8_Click(box8, New System.EventArgs())
                    ElseIf box9.Text = "X" And box9.Text = box4.Text And box1.Enabled = True Then
                        box1_Click(box1, New System.EventArgs())
                    ElseIf box1.Text = "X" And box5.Text = "O" And box9.Text = "X" And box4.Enabled = True Then
                        ' X in the opposite corners box1 and box9 with O in the centre is answered
                        ' with box4. The next test answers X in box3 and box7 around a central O
                        ' the same way.
                        box4_Click(box4, New System.EventArgs())
                    ElseIf box3.Text = "X" And box5.Text = "O" And box7.Text = "X" And box4.Enabled = True Then
                        box4_Click(box4, New System.EventArgs())
                    ElseIf box3.Text = "X" And box5.Text = "X" And box7.Text = "O" And box1.Enabled = True Then
                        ' With X in box3 and box5 and O in box7, the computer takes box1.
                        box1_Click(box1, New System.EventArgs())
                    ElseIf box3.Text = "O" And box4.Text = "O" And box5.Text = "X" And box7.Text = "X" And box9.Enabled = True Then
                        ' This test fires only when O holds box3 and box4 and X holds box5 and
                        ' box7. It then plays box9.
                        box9_Click(box9, New System.EventArgs())


                    ElseIf box1.Enabled = True Then
                        ' This is the last resort at level 3, the same first-free order used by
                        ' the other levels. Because the chain only runs while the game is still
                        ' going, a free box always exists here.
                        box1_Click(box1, New System.EventArgs())
                    ElseIf box5.Enabled = True Then
                        box5_Click(box5, New System.EventArgs())
                    ElseIf box2.Enabled = True Then
                        box2_Click(box2, New System.EventArgs())
                    ElseIf box3.Enabled = True Then
                        box3_Click(box3, New System.EventArgs())
                    ElseIf box4.Enabled = True Then
                        box4_Click(box4, New System.EventArgs())
                    ElseIf box6.Enabled = True Then
                        box6_Click(box6, New System.EventArgs())
                    ElseIf box7.Enabled = True Then
                        box7_Click(box7, New System.EventArgs())
                    ElseIf box8.Enabled = True Then
                        box8_Click(box8, New System.EventArgs())
                    ElseIf box9.Enabled = True Then
                        box9_Click(box9, New System.EventArgs())

                    End If

                End If
            End If
        End If
    End Sub
End Class
