Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.TicTacToe.mainmenuform
        End Sub
    End Class
End Namespace
