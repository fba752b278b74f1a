Option Strict Off
Option Explicit On
Friend Class Purchase
	Inherits System.Windows.Forms.Form
	
	Private Sub Continue_Renamed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Continue_Renamed.Click
		If nosound = False Then
			My.Computer.Audio.Stop()
			My.Computer.Audio.Play(My.Resources.SOUNDS_CLICK09,AudioPlayMode.Background)
		End If
		activateform = False
		' Closing a modal dialog leaves it undisposed, and under Mono only Close (not Hide)
		' enables the other forms again.
		Me.Close()
	End Sub
	
	Private Sub Purchase_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
		' Deactivate clears this, so it holds only while the dialog is active.
		modalopen = True
		StopMidi()
	End Sub
	
	Private Sub Purchase_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate
		modalopen = False
	End Sub
End Class
