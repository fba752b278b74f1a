Public NotInheritable Class SplashScreen

    Private Sub SplashScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Parenting both logos to Panel2 makes their positions relative to that panel.
        imgLogo1.Parent = Panel2
        imgLogo2.Parent = Panel2

        ' Initialize the text displayed by the GUI controls.
        If My.Application.Info.Title <> "" Then
            ApplicationTitle.Text = My.Application.Info.Title
        Else
            ' With an empty title, the assembly name without its extension is shown instead.
            ApplicationTitle.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If

        Version.Text = System.String.Format("Version {0}.{1:00}.{2:00}.{3:00}", _
                                             My.Application.Info.Version.Major, _
                                             My.Application.Info.Version.Minor, _
                                             My.Application.Info.Version.Build, _
                                             My.Application.Info.Version.Revision)

        Copyright.Text = My.Application.Info.Copyright

        LicenceCheck("Sententiae Latinae")

    End Sub

    Private Sub SplashTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SplashTimer.Tick

        ' A wrong licence closes the splash without opening SetUp, while a negative userstatus
        ' without one leaves it open for later ticks.
        If userstatus >= 0 And Not wronglicence Then SetUp.Show()
        If userstatus >= 0 Or wronglicence Then Me.Close()

    End Sub

End Class
