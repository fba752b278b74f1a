''' <summary>
''' Shows a window of 28 star pictures in 14 pairs, with the first of each pair shown and the second
''' hidden at load. Each timer tick moves to the next pair and swaps which star is visible. Continue
''' clears the shared activateform flag and closes, while activation events keep modalopen current.
''' </summary>
Friend Class WellDone
    Private StarCount As Short
    Private Sub WellDone_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim star As PictureBox
        Dim Indx As Short

        For Indx = 0 To 13
            star = Controls.Find("_Star_" & CStr(Indx), True)(0)
            star.Visible = True
            ' Find searches nested controls, so stars moved into Panel1 are still found by later
            ' lookups.
            star.Parent = Panel1
        Next

        For Indx = 14 To 27
            star = Controls.Find("_Star_" & CStr(Indx), True)(0)
            star.Visible = False
            star.Parent = Panel1
        Next

        StarCount = 0
    End Sub



    Private Sub Contin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Contin.Click
        If nosound = False Then
            ' Stopping first cuts off any sound still playing.
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play(My.Resources.SOUNDS_CLICK09, AudioPlayMode.Background)
        End If

        activateform = False
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim dark As PictureBox
        Dim lite As PictureBox

        ' The count advances before use, so the first tick swaps pair 1; after 13 it wraps to 0,
        ' pairing _Star_0 with _Star_14.
        StarCount = (StarCount + 1) Mod 14
        dark = Controls.Find("_Star_" & CStr(StarCount), True)(0)
        lite = Controls.Find("_Star_" & CStr(StarCount + 14), True)(0)

        If dark.Visible Then
            dark.Visible = False
            lite.Visible = True
        Else
            dark.Visible = True
            lite.Visible = False
        End If
    End Sub

    Private Sub WellDone_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        modalopen = True
    End Sub

    Private Sub WellDone_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        modalopen = False
    End Sub
End Class
