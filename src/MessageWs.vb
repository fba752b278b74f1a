''' <summary>
''' Shows a notice that closes through its Continue button. The button plays the click sound unless
''' nosound is True and clears activateform. The shared modalopen is True only while this form is
''' the active window.
''' </summary>
Friend Class MessageWs
    Private Sub Contin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Contin.Click
        If nosound = False Then My.Computer.Audio.Stop() : My.Computer.Audio.Play(My.Resources.SOUNDS_CLICK09, AudioPlayMode.Background)
        activateform = False
        Me.Close()
    End Sub
    Private Sub MessageWs_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        modalopen = True
    End Sub
    Private Sub MessageWs_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        modalopen = False
    End Sub
End Class
