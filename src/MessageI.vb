Friend Class MessageI
    Private Sub Contin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Contin.Click
        If nosound = False Then My.Computer.Audio.Stop() : My.Computer.Audio.Play(My.Resources.SOUNDS_CLICK09, AudioPlayMode.Background)
        ' Cleared before Close, so the flag is already false when this dialog loses focus.
        activateform = False
        Me.Close()
    End Sub
    Private Sub MessageI_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' True only between this dialog's Activated and Deactivate events.
        modalopen = True
    End Sub
    Private Sub MessageI_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        modalopen = False
    End Sub
End Class
