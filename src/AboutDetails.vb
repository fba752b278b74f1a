Option Strict Off
Option Explicit On
Friend Class AboutDetails
	Inherits System.Windows.Forms.Form
	Private Sub AboutInfo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _AboutInfo_2.Click, _AboutInfo_1.Click, _AboutInfo_0.Click
		LatinBasicSentence.activateform = False
		' Hide rather than Close keeps the form undisposed for reshowing.
		Me.Hide()
	End Sub
	
	Private Sub AboutDetails_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Click
		LatinBasicSentence.activateform = False
		Me.Hide()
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
