Imports SententiaeLatinae.LatinBasicSentence

''' <summary>
''' The start job, and the Windows DLL stand-in (stubs/winapi) reached through the program's own
''' calls.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class StartTests

    ''' <summary>
    ''' The start job: the program runs as a child process on the tests' display, and its windows
    ''' are seen and clicked with xdotool (under Mono each control is an X window named by its
    ''' text). Without licence files it shows the refusal, then the purchase text, then ends.
    ''' </summary>
    <Test>
    Public Sub StartRefusesWithoutLicenceShowsPurchaseAndEnds()
        Dim exe = GetType(SententiaeLatinae.SplashScreen).Assembly.Location
        Using p = Process.Start(New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False})
            Try
                Assert.That(Window("is missing or corrupted"), [Is].Not.Empty, "licence refusal")
                Xdotool("mousemove --window " & Window("^Click to Continue$") & " 5 5 click 1")
                Assert.That(Window("^The full version of 'Sententiae Latinae' is similar"), [Is].Not.Empty, "purchase text")
                Xdotool("mousemove --window " & Window("^Click to Continue$") & " 5 5 click 1")
                Assert.That(p.WaitForExit(20000) AndAlso p.ExitCode = 0, "the program ends")
            Finally
                If Not p.HasExited Then p.Kill()
            End Try
        End Using
    End Sub

    Private Shared Function Xdotool(args As String) As String
        Dim x = Process.Start(New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Xdotool = x.StandardOutput.ReadToEnd()
        x.WaitForExit()
    End Function

    ''' <summary>The first visible window whose name matches, waited for up to 20 s; "" if none.</summary>
    Private Shared Function Window(pattern As String) As String
        For i = 1 To 80
            Dim ids = Xdotool("search --onlyvisible --name """ & pattern & """").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
            If ids.Length > 0 Then Return ids(0)
            Threading.Thread.Sleep(250)
        Next
        Return ""
    End Function

    <Test>
    Public Sub UserNameIsTheLogin()
        usernameformat = "L"
        Get_User_Name()
        Assert.That(nameofuser, [Is].EqualTo(Environment.UserName.ToLower()))
    End Sub

    ''' <summary>A 4 s MIDI file: one note of 3840 ticks at 480 ticks a beat and 120 beats a minute.</summary>
    Private Shared Function MidiFile() As String
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "slstart test.mid")
        IO.File.WriteAllBytes(path, New Byte() {&H4D, &H54, &H68, &H64, 0, 0, 0, 6, 0, 0, 0, 1, 1, &HE0,
            &H4D, &H54, &H72, &H6B, 0, 0, 0, 12, 0, &H90, 60, 100, &H9E, 0, 60, 0, 0, &HFF, &H2F, 0})
        Return path
    End Function

    <Test>
    Public Sub MidiPlaysStopsAndLoopsWhenItsSpanHasRun()
        Dim tune = MidiFile()
        nomusic = False
        SoundPlayer.PlayMidi(tune, "", "")
        Assert.That(midiplaying And Not nomusic, "plays")
        SoundPlayer.StopMidi()
        Assert.That(midiplaying, [Is].False, "stopped while playing")
        SoundPlayer.PlayMidi(tune, "100", "200")
        Threading.Thread.Sleep(300)
        midiplaying = False
        SoundPlayer.CheckMidi(tune, "", "")
        Assert.That(midiplaying, "the span ran out, so CheckMidi played the tune again")
        SoundPlayer.StopMidi()
        Assert.That(midiplaying Or nomusic, [Is].False)
    End Sub

    <TestCase("missing.mid", "", "Cannot find the specified file")>
    <TestCase("notmidi", "", "cannot be played")>
    <TestCase("tune", "5000", "out of range")>
    Public Sub MidiErrorIsShownAndTurnsMusicOff(file As String, from As String, message As String)
        Dim path = If(file = "tune", MidiFile(), IO.Path.Combine(IO.Path.GetTempPath(), file))
        If file = "notmidi" Then IO.File.WriteAllText(path, "not a tune")
        Dim shown As String = Nothing
        AnswerWhenOpen("", Sub(f)
                               shown = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
                               f.Close()
                           End Sub)
        nomusic = False
        SoundPlayer.PlayMidi(path, from, "")
        Assert.That(shown, Does.Contain(message))
        Assert.That(nomusic, "music turned off")
    End Sub

End Class
