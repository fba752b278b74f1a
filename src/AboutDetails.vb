Option Strict Off
Option Explicit On
Friend Class AboutDetails
	Inherits System.Windows.Forms.Form
	Private Sub AboutInfo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _AboutInfo_2.Click, _AboutInfo_1.Click, _AboutInfo_0.Click
		LatinBasicSentence.activateform = False
		' Closing a modal dialog leaves it undisposed, and under Mono only Close (not Hide)
		' enables the other forms again.
		Me.Close()
	End Sub
	
	Private Sub AboutDetails_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Click
		LatinBasicSentence.activateform = False
		Me.Close()
	End Sub
	
	Private Sub AboutDetails_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
		LatinBasicSentence.modalopen = True
	End Sub
	
	''' <summary>
	''' modalopen follows focus, not visibility: it drops to False whenever another window
	''' activates, even with this box still shown.
	''' </summary>
	Private Sub AboutDetails_Deactivate(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Deactivate
		LatinBasicSentence.modalopen = False
	End Sub
End Class
