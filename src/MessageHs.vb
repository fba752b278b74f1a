Friend Class MessageHs
    Private Sub Contin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Contin.Click
        If nosound = False Then My.Computer.Audio.Stop() : My.Computer.Audio.Play(My.Resources.SOUNDS_CLICK09, AudioPlayMode.Background)
        activateform = False
        ' Closing a modal dialog leaves it undisposed, and under Mono only Close (not Hide)
        ' enables the other forms again.
        Me.Close()
    End Sub
    Private Sub MessageHs_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Deactivate clears this again, so it follows focus rather than visibility.
        modalopen = True
    End Sub
    Private Sub MessageHs_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        modalopen = False
    End Sub
End Class
