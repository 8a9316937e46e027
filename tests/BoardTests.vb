Public Class BoardTests
    Private Shared ReadOnly Results As String() = {"Game Over! You Won!", "Game Over! You Lose!", "Game Over! Tie!"}

    ''' <summary>Clicks the first free box each time the computer has answered, to the end of the game.</summary>
    Private Shared Sub PlayToTheEnd(board As Form, human As String)
        Do Until Status(board).StartsWith("Game Over!")
            Dim free = Enumerable.Range(1, 9).First(Function(n) Box(board, n).Enabled)
            Play(board, free)
            Assert.Equal(human, Box(board, free).Text)
            WaitFor(Function() Status(board).StartsWith("Game Over!") OrElse Count(board, "X"c) = Count(board, "O"c) + If(human = "X", 0, 1))
        Loop
        Assert.Contains(Status(board), Results)
    End Sub

    <Fact>
    Public Sub PlayerVsCpu_TheComputerAnswersTheHumansX()
        Run(Sub()
                Dim board = Start("playervscpu", 2)
                Assert.Equal("Player vs. CPU - Level 2", board.Text)
                Assert.True(board.Visible)
                Assert.False(Menu.Visible)
                WaitFor(Function() Status(board) = "Human, it's your turn.")
                Play(board, 5)
                WaitFor(Function() Marks(board).Contains("O"))
                Assert.Equal(1, Count(board, "O"c))
                Assert.Equal("X", Box(board, 5).Text)
                PlayToTheEnd(board, "X")
            End Sub)
    End Sub

    <Fact>
    Public Sub CpuVsPlayer_TheComputerOpensWithX()
        Run(Sub()
                Dim board = Start("cpuvsplayer", 3)
                Assert.Equal("CPU vs. Player - Level 3", board.Text)
                WaitFor(Function() Marks(board) = "......X..")
                WaitFor(Function() Status(board) = "Human, it's your turn.")
                PlayToTheEnd(board, "O")
            End Sub)
    End Sub

    <Fact>
    Public Sub PlayerVsPlayer_XAndOAlternate()
        Run(Sub()
                Dim board = Start("playervsplayer")
                Assert.Equal("Tic Tac Toe - 2 Players", board.Text)
                WaitFor(Function() Status(board) = "Player 1, it's your turn.")
                Play(board, 1)
                WaitFor(Function() Status(board) = "Player 2, it's your turn.")
                Play(board, 4, 2, 5, 3)
                Assert.Equal("XXXOO....", Marks(board))
                Assert.Equal("Game Over! P1 Wins!", Status(board))
            End Sub)
    End Sub

    <Fact>
    Public Sub New_ClearsTheBoardAndXMovesFirst()
        Run(Sub()
                Dim board = Start("playervscpu")
                Play(board, 1)
                WaitFor(Function() Marks(board).Contains("O"))
                Press(board, "newgame")
                Assert.Equal(".........", Marks(board))
                Assert.All(Enumerable.Range(1, 9), Sub(n) Assert.True(Box(board, n).Enabled))
                Play(board, 5)
                Assert.Equal("X", Box(board, 5).Text)

                Menu.Show()
                board = Start("cpuvsplayer")
                WaitFor(Function() Marks(board).Contains("X"))
                Play(board, Enumerable.Range(1, 9).First(Function(n) Box(board, n).Enabled))
                Press(board, "newgame")
                Assert.Equal(".........", Marks(board))
                WaitFor(Function() Marks(board) <> ".........")
                Assert.Equal(1, Count(board, "X"c))
                Assert.DoesNotContain("O", Marks(board))
            End Sub)
    End Sub

    <Fact>
    Public Sub Main_HidesTheBoardAndKeepsItsMarks()
        Run(Sub()
                For Each mode In {"playervscpu", "cpuvsplayer", "playervsplayer"}
                    Dim board = Start(mode)
                    NewGame(board, 1, 2)
                    Press(board, "mainmenu")
                    Assert.False(board.Visible)
                    Assert.True(Menu.Visible)
                    board.Show()
                    Assert.Equal("XO.......", Marks(board))
                Next
            End Sub)
    End Sub
End Class
