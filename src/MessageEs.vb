''' <summary>
''' Pressing Contin stops current audio and plays a click unless nosound is set, clears
''' activateform, then closes; each activation sets modalopen true and makes Contin visible again,
''' while deactivation clears modalopen.
''' </summary>
Friend Class MessageEs
    Private Sub Contin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Contin.Click
        If nosound = False Then My.Computer.Audio.Stop() : My.Computer.Audio.Play(My.Resources.SOUNDS_CLICK09, AudioPlayMode.Background)
        activateform = False
        Me.Close()
    End Sub
    Private Sub MessageEs_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        modalopen = True
        Contin.Visible = True
    End Sub
    Private Sub MessageEs_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        modalopen = False
    End Sub

End Class
