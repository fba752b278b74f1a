Friend Class PasswordEntry
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        If nosound = False Then My.Computer.Audio.Stop() : My.Computer.Audio.Play(My.Resources.SOUNDS_CLICK09, AudioPlayMode.Background)
        passwordok = (PasswordBox.Text = password)
        PasswordBox.Text = ""
        activateform = False
        Me.Close()
    End Sub
    Private Sub PasswordEntry_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        modalopen = True
        UserMInfo.Text = "Enter the password" & pwinstruct & "."
        PasswordBox.Focus()
    End Sub
    Private Sub PasswordEntry_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        modalopen = False
    End Sub
    Private Sub PasswordEntry_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Until a button is clicked the answer is a refusal, so closing the window by its close box gives that.
        If Visible Then passwordok = False
    End Sub
End Class
