''' <summary>
''' Pressing Contin stops any playing sound and plays a click unless nosound is set, clears the
''' shared activateform flag, then closes the dialog; activation sets modalopen true and
''' deactivation sets it false.
''' </summary>
Friend Class MessageE
    Private Sub Contin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Contin.Click
        If nosound = False Then My.Computer.Audio.Stop() : My.Computer.Audio.Play(My.Resources.SOUNDS_CLICK09, AudioPlayMode.Background)
        activateform = False
        Me.Close()
    End Sub
    Private Sub MessageE_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        modalopen = True
    End Sub
    Private Sub MessageE_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        modalopen = False
    End Sub
End Class
