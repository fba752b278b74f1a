' Stand-in for My.Computer.Audio, compiled into the program: Mono's Audio.Play(Byte(),
' AudioPlayMode.Background) closes the sound's stream while its player thread still loads it,
' and that thread's exception ends the program. This one loads the sound before it plays.
Namespace My

    Partial Friend Class MyComputer
        Private ReadOnly audioStandIn As New Audio

        Public Shadows ReadOnly Property Audio As Audio
            Get
                Return audioStandIn
            End Get
        End Property
    End Class

    Friend Class Audio
        Private player As System.Media.SoundPlayer

        Public Sub Play(data As Byte(), playMode As AudioPlayMode)
            [Stop]()
            player = New System.Media.SoundPlayer(New System.IO.MemoryStream(data))
            player.Load()
            Select Case playMode
                Case AudioPlayMode.WaitToComplete
                    player.PlaySync()
                Case AudioPlayMode.BackgroundLoop
                    player.PlayLooping()
                Case Else
                    player.Play()
            End Select
        End Sub

        Public Sub [Stop]()
            If player IsNot Nothing Then player.Stop()
        End Sub
    End Class

End Namespace
