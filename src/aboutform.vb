Friend Class aboutform
	Inherits System.Windows.Forms.Form

    Private Sub mainmenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mainmenu.Click
        ' The menu is hidden while this screen shows, so this is the way back to it.
        Me.Hide()
        mainmenuform.Show()
    End Sub
End Class
