Imports System.Runtime.InteropServices

Module CheckLicence

    'This module checks for correct licence key, time limit and type of installation

    Public timelimitdate As String
    Public daysleft As String

    <DllImport("shlwapi",
               EntryPoint:="PathIsNetworkPathA",
               CharSet:=CharSet.Ansi,
               ExactSpelling:=True,
               SetLastError:=True)>
    Public Function PathIsNetworkPath(
    <MarshalAs(UnmanagedType.VBByRefStr)>
    ByRef pszPath As String) As Integer
    End Function

    Public Sub LicenceCheck(P As String)

        'Read and test the licence file

        Dim S, S3, F5, F6, Y3, Y4, Msg1, Msg2, M5, S5, D5, S6, D6 As String
        Dim PTL, TLL As Short
        Dim C, L11 As Short
        Dim Y5(1) As String
        Dim T6 As Byte

        LatinBasicSentence.wronglicence = False

        'To avoid wrapping issue if length of P is odd
        If Len(P) / 2 <> Int(Len(P) / 2) Then P &= " "
        M5 = "'" & P & "'"

        F5 = My.Application.Info.DirectoryPath & "\Files\MELBERENSoftware1.gif"
        F6 = My.Application.Info.DirectoryPath & "\Files\MELBERENSoftware2.gif"

        'Messages for various situations
        Msg2 = vbCr & "This version of " & M5 & " is time-limited" & vbCr &
            "to function only until ##########." & vbCr & vbCr &
            "If you wish to continue using the program," & vbCr &
            "please obtain a full version" & vbCr &
         "via my website www.latin-sentences.example."

        PTL = InStr(Msg2, "#")

        Msg1 = vbCr & "A file needed for " & M5 & " to run" & vbCr &
               "is missing or corrupted." & vbCr & vbCr &
            "This may be because this copy of" & vbCr & M5 & vbCr &
        "is unlicensed or its time limit for use has expired." & vbCr &
        "If so, please obtain a suitable new copy." & vbCr &
        "Otherwise, please reinstall your existing copy of" & vbCr &
        M5 & "."

        'Extract encoded message from licence file
        If Not LatinBasicSentence.FileExist(F5) Or Not LatinBasicSentence.FileExist(F6) Then EndProgMessage(Msg1)

        Y3 = Extract(F5)
        Y4 = Extract(F6)
        If Len(Y4) <= 1 Or Len(Y3) <= 1 Then EndProgMessage(Msg1)

        'S = Remaining text when key phrase removed
        S = ""
        For C = 0 To Len(Y4) - 1
            S &= Chr((Asc(Mid(Y4, C + 1, 1)) Xor
            Asc(Mid(P, C Mod Len(P) + 1, 1)) Xor Asc(Mid(P, Len(P) - C Mod Len(P), 1))))
        Next

        'Check and then remove key phrase from S, extract time limit
        CheckInstr(S, "#12:34:56", Msg1)
        TLL = InStr(S, "#")

        D5 = Mid(S, TLL + 9, 10)

        CheckIfDate(D5, Msg1)

        S = Left(S, TLL - 1)

        'S5 = Remaining text when key phrase removed
        S5 = ""
        For C = 0 To Len(Y3) - 1
            S5 &= Chr((Asc(Mid(Y3, C + 1, 1)) Xor
            Asc(Mid(S, C Mod Len(S) + 1, 1)) Xor Asc(Mid(S, Len(S) - C Mod Len(S), 1))))
        Next

        'Check that key phrase is present
        'extract expiry date, day and timelimit key type
        CheckInstr(S5, "12:34:56", Msg1)

        TLL = InStr(S5, "12:34:56")
        D6 = Mid(S5, 27, 10)
        S6 = Mid(S5, 37, 1)

        CheckIfDate(D6, Msg1)

        'show licence text with expiry date, in case expired
        Mid(Msg2, PTL, 10) = DateSerial(Mid(D6, 7, 4),
        Mid(D6, 4, 2), Mid(D6, 1, 2) - 1)

        Y5(0) = Left(S5, 8)
        Y5(1) = Mid(S5, 9, 10)

        CheckIfDate(Y5(1), Msg1)

        If Val(Mid(D6, 7, 4)) <> 2456 Then

            If Not (Val(Mid(D6, 7, 2)) = 20 And Mid(Y5(1), 7, 2) = "20" And
            Mid(D5, 7, 2) = "20") Then
                EndProgMessage(Msg1)
            End If

            If Today >= DateValue(D6) Or Today < DateValue(D5) Or Today < DateValue(Y5(1)) Or
            (Today = DateValue(Y5(1)) And TimeOfDay <= TimeValue(Y5(0))) Then
                Kill(F5)
                Kill(F6)
                EndProgMessage(Msg2)
            End If

            S3 = Encode(TimeOfDay & Today & Mid(S5, 19, 19), S)

            T6 = Embed(F5, S3)

            timelimitdate = DateSerial(Mid(S5, 33, 4),
            Mid(S5, 30, 2), Mid(S5, 27, 2) - 1)

            L11 = DateValue(D6).ToOADate - Today.ToOADate
            'show number of days remaining if <= 30 days
            If L11 <= 30 Then
                daysleft = Trim(Str(L11)) & " day" & IIf(L11 > 1, "s", "")
            End If
        Else
            timelimitdate = "Unlimited"
        End If

        'Give error message if various incomplete or wrong versions installed

        LatinBasicSentence.userstatus = -1
        Select Case S6
            Case "§"
                LatinBasicSentence.userstatus = 1
            Case "ñ"
                LatinBasicSentence.userstatus = 2
            Case Else
                LatinBasicSentence.userstatus = 0
        End Select

        If LatinBasicSentence.userstatus < 2 And PathIsNetworkPath(My.Application.Info.DirectoryPath) Then
            Msg2 = vbCr & "This is a single-user version of " & M5 & ";" & vbCr &
            "it will run only from a hard drive on a stand-alone computer." & vbCr & vbCr &
            "If you wish to run " & M5 & " from a server to use across a network," &
            " you will need to obtain a network version."
            EndProgMessage(Msg2)
        End If

        If LatinBasicSentence.userstatus = 2 And
        Not CBool(PathIsNetworkPath(My.Application.Info.DirectoryPath)) Then
            Msg2 = vbCr & "This is the network version of " & M5 & ";" & vbCr &
            "it will run only from a server on a client computer." & vbCr & vbCr &
            "If you wish to run " & M5 & " on a stand-alone computer," &
            " you will need to obtain the single-user version."
            EndProgMessage(Msg2)
        End If

    End Sub


    Public Sub CheckInstr(s1 As String, s2 As String, Message As String)

        'Check whether string s2 contained in string s1
        Dim P2 As Short = InStr(s1, s2)

        If P2 < 1 Then EndProgMessage(Message)

    End Sub

    Public Sub CheckIfDate(D As String, Message As String)

        'Check that date D is actually in date format
        If Not IsDate(D) Then EndProgMessage(Message)

    End Sub


    Public Sub EndProgMessage(M As String)

        'Show given message, offer option to buy full version and end program

        LatinBasicSentence.wronglicence = True

        MessageE.UserMInfo.Text = M
        MessageE.ShowDialog()
        LatinBasicSentence.Buy()

        End

    End Sub

    Public Function Extract(filename As String) As String

        'Extract text encoded in binary file filename
        'byte P4 is the step between bytes read;
        'bytes 14+ contain text; 2 bits per byte, 4 bytes/character

        Dim P1 As Short
        Dim P2, C0, C2, C3 As Byte
        Dim P4 As Byte = 1
        Dim P11 As Integer = 14  'skip 14 bytes of gif file header

        Extract = ""
        P1 = FreeFile()
        FileOpen(P1, filename, OpenMode.Binary, OpenAccess.Default)
        'Loop takes two bits of data from each of four bytes of the gif
        Do While Not EOF(P1)
            Application.DoEvents()
            'Combine the low bits of the next bytes from binary ("gif") file into one character
            C0 = 0
            P2 = 0
            Do
                C2 = 0
                FileGet(P1, C3, P11)
                If C3 And 1 Then C2 = C2 Or 2 ^ P2
                If C3 And 2 Then C2 = C2 Or 2 ^ (P2 + 1)
                C0 = C0 Or C2
                P11 += P4
                P2 += 2
            Loop Until P2 > 7
            If C0 = 255 Then Exit Do
            Extract &= Chr(C0)
        Loop

        FileClose(P1)

    End Function

    Public Function Embed(filename As String, Message As String) As Byte

        'Add binary data Message to binary "gif" file filename
        '2 bits of each character are placed in the low bits of successive bytes,
        'starting 14 bytes into the file

        'Embed returns the value zero for no error; non-zero if problem encountered 
        Dim P1, P3 As Short
        Dim P2 As Integer
        Dim C0, C1, C2, C3 As Byte
        Dim P8 As Byte
        Dim P11 As Integer = 14

        Embed = 0
        'Add extra character to keep track of endpoint
        Message &= Chr(255)

        If Dir(filename) = "" Then
            Embed = 1   'file does not exist
            Exit Function
        End If

        P1 = FreeFile()
        FileOpen(P1, filename, OpenMode.Binary, OpenAccess.Default)

        'get colour table size from the lowest 3 bits of the 11th byte
        FileGet(P1, C0, 11)
        FileClose(P1)
        'compute the limit of the space available in the file
        C0 = C0 And 7
        P2 = 3 * 2 ^ (C0 + 1)   'Last bit available for encoding text
        C1 = 1
        P11 = 14
        'encode characters one at a time
        P1 = FreeFile()
        FileOpen(P1, filename, OpenMode.Binary, OpenAccess.Default)
        For P3 = 1 To Len(Message)
            C3 = Asc(Mid(Message, P3, 1))
            P8 = 0
            'encode two bits of each character at a time
            Do
                C2 = 0
                If (C3 And 2 ^ P8) <> 0 Then C2 = C2 Or 1
                If (C3 And 2 ^ (P8 + 1)) <> 0 Then C2 = C2 Or 2
                'put code bits into next available byte in file and update space tracker
                FileGet(P1, C0, P11)
                C0 = C0 And 252
                C0 = C0 Or C2
                FilePut(P1, C0, P11)
                P11 += C1
                If P11 >= P2 Then
                    FileClose(P1)
                    Embed = 2   'file too small
                    Exit Function
                End If
                P8 += 2
            Loop Until P8 > 7

        Next
        FileClose(P1)

    End Function

    Private Function Encode(Message As String, Y0 As String) As String

        'Encodes message Message with key phrase Y0
        Dim S, S0, S1 As String
        Dim T As Short

        'To avoid wrapping issue when decoding if length of Y0 is odd
        If Len(Y0) / 2 <> Int(Len(Y0) / 2) Then Y0 &= " "

        S = StrReverse(Y0)
        S0 = ""
        S1 = ""
        If Y0 <> "" Then
            For T = 0 To Len(Message) - 1
                S0 &= Chr((Asc(Mid(Message, T + 1, 1)) Xor Asc(Mid(Y0, T Mod Len(Y0) + 1, 1))))
            Next
        End If

        If Not (S = "" Or S0 = "") Then
            For T = 0 To Len(S0) - 1
                S1 &= Chr((Asc(Mid(S0, T + 1, 1)) Xor Asc(Mid(S, T Mod Len(S) + 1, 1))))
            Next
        End If

        If S1 = "" Then S1 = S0
        Encode = S1

    End Function

End Module
