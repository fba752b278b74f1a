''' <summary>
''' Plays MIDI music by sending MCI command strings to winmm.dll, always under the one alias mymidi.
''' PlayMidi closes every open MCI device, opens the file under that alias and starts playback.
''' StopMidi stops a playing piece, or closes the devices once it is already stopped. CheckMidi,
''' called again and again, restarts the piece after it stops. Each public routine first checks for
''' a wave-out device and returns quietly when there is none; failures in PlayMidi set nomusic, and
''' midiplaying becomes true only after a play command succeeds.
''' </summary>
Module SoundPlayer

    Private Declare Function waveOutGetNumDevs _
       Lib "winmm.dll" () As Integer

    Private Declare Function mciSendString _
       Lib "winmm.dll" Alias "mciSendStringA" (ByVal lpstrCommand As String,
           ByVal lpstrReturnString As String,
           ByVal uReturnLength As Integer,
           ByVal hwndCallback As Integer) As Integer

    Private Declare Function GetShortPathName Lib "kernel32" Alias "GetShortPathNameA" (ByVal lpszLongPath As String, _
                                                                                                ByVal lpszShortPath As String, _
                                                                                                ByVal cchBuffer As Integer) As Integer

    Private Declare Function mciGetErrorString Lib "winmm.dll" Alias "mciGetErrorStringA" (ByVal dwError As Integer, _
                                                                                           ByVal lpstrBuffer As String, _
                                                                                           ByVal uLength As Integer) As Integer

    Public Sub PlayMidi(ByVal sLongPath As String, ByVal StartFrom As String, ByVal EndAt As String)
        Dim ret As Integer
        Dim errstring As String = Space(255)
        Dim cmd As String
        Dim sNumDevs As Integer
        Dim shortname As String

        sNumDevs = waveOutGetNumDevs()
        If sNumDevs <= 0 Then Exit Sub 'Error: No waveout device
        midiplaying = False
        shortname = ConvertToShortPath(sLongPath)
        Dim strmid As String

        ' Closing all devices first frees the mymidi alias, so a repeat call can open it again.
        cmd = "close all"
        ret = mciSendString(cmd, 0, 0, 0)

        cmd = "open """ & shortname & """ type sequencer alias mymidi"
        ret = mciSendString(cmd, 0, 0, 0)
        If ret <> 0 Then
            ' On failure the MCI error text is shown and nomusic is set, which turns music off.
            mciGetErrorString(ret, errstring, 255)
            MsgBox(errstring)
            nomusic = True
            Exit Sub
        End If
        strmid = ""
        ' A bound is added only when its Val is above 0; StartFrom '0' with EndAt '5000' gives
        ' 'play mymidi to 5000', and two empty strings play the whole file.
        If Val(StartFrom) > 0 Then strmid = " from " & StartFrom
        If Val(EndAt) > 0 Then
            If Val(StartFrom) > 0 Then
                strmid = strmid + " to " + EndAt
            Else
                strmid = " to " + EndAt
            End If
        End If
        cmd = "play mymidi" & strmid
        ret = mciSendString(cmd, 0, 0, 0)
        If ret <> 0 Then
            mciGetErrorString(ret, errstring, 255)
            MsgBox(errstring)
            nomusic = True
            Exit Sub
        End If
        midiplaying = True

    End Sub

    Public Function ConvertToShortPath(ByVal longpath As String) As String
        Dim length As Integer
        ' The buffer is sized to the long path, and Left cuts the result to the length the call
        ' reports.
        Dim shortpath As String = Space(Len(longpath))
        length = GetShortPathName(longpath, shortpath, Len(shortpath))
        ' A return larger than the buffer means the buffer was too small, and 0 that the call
        ' failed, so the long path is used.
        If length > Len(longpath) Or length = 0 Then 'getshortpathname failed
            ConvertToShortPath = longpath
        Else
            ConvertToShortPath = Left(shortpath, length)
        End If
    End Function

    ''' <summary>
    ''' A playing piece is stopped but left open; only a call made while it is already stopped
    ''' closes the devices, so releasing a playing file takes two calls.
    ''' </summary>
    Public Sub StopMidi()
        Dim ret As Integer
        Dim cmd As String
        Dim status As String = New String(" "c, 255)
        Dim sNumDevs As Integer

        sNumDevs = waveOutGetNumDevs()
        If sNumDevs <= 0 Then Exit Sub 'Error: No waveout device
        cmd = "status mymidi mode"
        ret = mciSendString(cmd, status, 255, 0)
        ' The status buffer is padded with spaces, so only its first seven characters are
        ' compared.
        If Left(status, 7) = "playing" Then
            cmd = "stop mymidi"
            ret = mciSendString(cmd, 0, 0, 0)
            midiplaying = False
        Else
            cmd = "status mymidi mode"
            ret = mciSendString(cmd, status, 255, 0)
            If Left(status, 7) = "stopped" Then
                cmd = "close all"
                ret = mciSendString(cmd, 0, 0, 0)
            End If
        End If
    End Sub

    Public Sub CheckMidi(ByVal sLongPath As String, ByVal StartFrom As String, ByVal EndAt As String)
        Dim ret As Integer
        Dim cmd As String
        Dim status As String = New String(" "c, 255)
        Dim sNumDevs As Integer

        sNumDevs = waveOutGetNumDevs()
        If sNumDevs <= 0 Then Exit Sub 'Error: No waveout device
        cmd = "status mymidi mode"
        ret = mciSendString(cmd, status, 255, 0)
        ' A failed status query, as when nothing is open under mymidi, leaves everything as it is.
        If ret <> 0 Then Exit Sub
        If Left(status, 7) = "stopped" Then
            ' A stopped piece is closed through StopMidi and then reopened and played from
            ' StartFrom to EndAt.
            StopMidi()
            PlayMidi(sLongPath, StartFrom, EndAt)
        End If
    End Sub

End Module
