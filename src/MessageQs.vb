''' <summary>
''' Asks a yes/no question and leaves the answer in the shared querychoice, which the caller reads
''' after the form closes. Yes gives vbYes and No gives vbNo, and each showing starts again at vbNo.
''' The shared modalopen is True only while this form is the active window.
''' </summary>
Friend Class MessageQs
    Private Sub Yes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Yes.Click
        If nosound = False Then My.Computer.Audio.Stop() : My.Computer.Audio.Play(My.Resources.SOUNDS_CLICK09, AudioPlayMode.Background)
        querychoice = vbYes
        activateform = False
        Me.Close()
    End Sub
    Private Sub No_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles No.Click
        If nosound = False Then My.Computer.Audio.Stop() : My.Computer.Audio.Play(My.Resources.SOUNDS_CLICK09, AudioPlayMode.Background)
        querychoice = vbNo
        activateform = False
        Me.Close()
    End Sub
    Private Sub MessageQs_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Deactivate resets it, so it is False whenever another window has focus, even while this
        ' dialog is still open.
        modalopen = True
    End Sub
    Private Sub MessageQs_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        modalopen = False
    End Sub
    Private Sub MessageQs_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Until a button is clicked the answer is No, so closing the window by its close box gives that.
        If Visible Then querychoice = vbNo
    End Sub
End Class
