''' <summary>
''' Runs the program as a user runs it, inside a test: its own entry point, on a thread of its own so
''' that every run gets new My.Forms instances, with the test's steps run inside its message loop.
''' A second timer closes each message box after it has been open for a while, and keeps its text.
''' </summary>
Module Ui
    Public Messages As New List(Of String)
    Private ReadOnly MessageText As Reflection.FieldInfo = GetType(MessageBox).GetNestedType("MessageBoxForm", Reflection.BindingFlags.NonPublic).GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)

    Sub Run(steps As Action)
        Dim failure As Exception = Nothing
        Dim program As New Threading.Thread(
            Sub()
                Dim starter As New Timer With {.Interval = 1}
                Dim closer As New Timer With {.Interval = 50}
                AddHandler starter.Tick,
                    Sub()
                        starter.Stop()
                        Try
                            steps()
                        Catch ex As Exception
                            failure = ex
                        End Try
                        Application.Exit()
                    End Sub
                AddHandler closer.Tick,
                    Sub()
                        For Each box As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                            ' Seen on the tick before: it has been open for at least one interval.
                            If box.Tag IsNot Nothing Then
                                Messages.Add(CStr(MessageText.GetValue(box)))
                                box.Close()
                            Else
                                box.Tag = "seen"
                            End If
                        Next
                    End Sub
                Messages.Clear()
                starter.Start()
                closer.Start()
                GetType(mainmenuform).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
            End Sub)
        program.SetApartmentState(Threading.ApartmentState.STA)
        program.Start()
        Assert.True(program.Join(120000), "the program did not end")
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Function Menu() As mainmenuform
        Return Global.TicTacToe.My.MyProject.Forms.mainmenuform
    End Function

    ''' <summary>Chooses the mode and the level on the menu and presses Start Game.</summary>
    Function Start(mode As String, Optional level As Integer = 1) As Form
        CType(Menu.Controls.Find(mode, True)(0), RadioButton).PerformClick()
        CType(Menu.Controls.Find("Option_L" & level, True)(0), RadioButton).PerformClick()
        Menu.startgame.PerformClick()
        Return Application.OpenForms.Cast(Of Form).Single(Function(f) f.Name = mode & "form")
    End Function

    Function Box(board As Form, n As Integer) As Button
        Return CType(board.Controls.Find("box" & n, True)(0), Button)
    End Function

    Sub Press(board As Form, button As String)
        CType(board.Controls.Find(button, True)(0), Button).PerformClick()
    End Sub

    ''' <summary>Clicks the boxes in this order. No tick runs in between, so the clicks make every mark.</summary>
    Sub Play(board As Form, ParamArray boxes() As Integer)
        For Each n In boxes
            Box(board, n).PerformClick()
        Next
    End Sub

    ''' <summary>The board from box1 to box9, with "." for an empty box.</summary>
    Function Marks(board As Form) As String
        Return String.Concat(Enumerable.Range(1, 9).Select(Function(n) If(Box(board, n).Text = "", ".", Box(board, n).Text)))
    End Function

    Function Count(board As Form, mark As Char) As Integer
        Return Marks(board).Count(Function(c) c = mark)
    End Function

    Function Status(board As Form) As String
        Return board.Controls.Find("status", True)(0).Text
    End Function

    ''' <summary>Lets the program's timers tick until the condition holds.</summary>
    Sub WaitFor(condition As Func(Of Boolean))
        Dim limit = Date.Now.AddSeconds(10)
        Do Until condition()
            Assert.True(Date.Now < limit, "timed out")
            Application.DoEvents()
            Threading.Thread.Sleep(1)
        Loop
    End Sub

    ''' <summary>Presses New and plays these marks.</summary>
    Sub NewGame(board As Form, ParamArray boxes() As Integer)
        Press(board, "newgame")
        Play(board, boxes)
    End Sub

    ''' <summary>Starts a new game, plays these marks, and returns the box of the computer's next mark.</summary>
    Function Reply(board As Form, ParamArray boxes() As Integer) As Integer
        NewGame(board, boxes)
        Dim before = Marks(board)
        WaitFor(Function() Marks(board) <> before)
        Return Enumerable.Range(1, 9).Single(Function(n) Marks(board)(n - 1) <> before(n - 1))
    End Function
End Module
