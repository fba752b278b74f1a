Friend Class MessageQc
    Private Sub Choice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Contin.Click, GoSetup.Click, Quit.Click
        If nosound = False Then My.Computer.Audio.Stop() : My.Computer.Audio.Play(My.Resources.SOUNDS_CLICK09, AudioPlayMode.Background)
        ' Continue vbCancel, Setup vbYes, Quit vbNo, as EndTest reads them.
        If sender Is Contin Then querychoice = vbCancel
        If sender Is GoSetup Then querychoice = vbYes
        If sender Is Quit Then querychoice = vbNo
        activateform = False
        Me.Close()
    End Sub
    Private Sub MessageQc_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        modalopen = True
    End Sub
    Private Sub MessageQc_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        modalopen = False
    End Sub
    Private Sub MessageQc_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Until a button is clicked the answer is Continue, so closing the window by its close box gives that.
        If Visible Then querychoice = vbCancel
    End Sub
End Class
