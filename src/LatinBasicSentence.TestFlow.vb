Imports Microsoft.VisualBasic.PowerPacks
Imports SententiaeLatinae.SoundPlayer
Partial Module LatinBasicSentence
    '********************************************************************
    '****************************************************************

    '****************************************************************
    Sub ShowScore(ByVal N As Short, ByVal S As Short, ByVal A As Short, ByRef Test1 As Object)
        'N=0 for current, N=1 for last score, N=2 does not print score, A=total asked
        Dim percent As Short
        Dim ratingcolor As Color
        Dim scorepercent As String
        scorepercent = ""
        ' totalscore is cleared first, so an untimed test or one with nothing asked reports a
        ' total of 0.
        totalscore = 0.0
        'do not calculate total score if untimed
        If seconds > 0 And A > 0 Then
            ' The total multiplies four things: the item count, the number right times correct
            ' answers per minute, the square of the fraction right, and numsynsel / 2 times the
            ' one-based level. For example, take 50 items with 8 of 10 right in 120 seconds,
            ' numsynsel 2 and levelopt 0: 50 × 8 = 400, × (480 / 120 = 4) = 1600, × 64 / 100 =
            ' 1024, × 1 = 1024.
            totalscore = nw(0) + nw(1)
            totalscore = totalscore * S * (S * 60 / seconds)
            totalscore = totalscore * (S ^ 2) / (A ^ 2)
            totalscore = totalscore * numsynsel / 2 * (1 + levelopt)
            ' Int drops the fraction, so the total shown is a whole number.
            totalscore = Int(totalscore)
        End If
        scoredisp = "Result :  " + Trim(Str(S)) + " out of " + Trim(Str(A))
        percent = 0
        If A > 0 Then
            ' Int truncates, so 2 right out of 3 gives 66.67, shown as 66%.
            percent = Int(S / A * 100)
            scorepercent = Trim(Str(percent)) + "%"
        End If
        ' The percentage is appended only for N 1 or 2. With N 2 the method stops after updating
        ' the module-level scoredisp and leaves the form untouched.
        If N >= 1 Then scoredisp = scoredisp + "  (" + scorepercent + ")"
        If N = 2 Then Exit Sub
        If N = 1 Then
            ' For N 1 the label reads, for example, "Last Result :  8 out of 10  (80%)".
            Test1.LastScore.Text = "Last " + scoredisp
        Else
            ' Each band sets the colour of the Rating shape. A score of 66% falls in 65 To 84 and
            ' gives green, and only a perfect 100 gives white.
            Select Case percent
                Case 0
                    ratingcolor = Color.Black
                Case 1 To 24
                    ratingcolor = Color.Red
                Case 25 To 49
                    ratingcolor = Color.Orange
                Case 50 To 64
                    ratingcolor = Color.Yellow
                Case 65 To 84
                    ratingcolor = Color.Green
                Case 85 To 94
                    ratingcolor = Color.Cyan
                Case 95 To 99
                    ratingcolor = Color.Magenta
                Case 100
                    ratingcolor = Color.White
            End Select
            ' Test1 is passed As Object, so these control accesses are resolved by late binding at
            ' run time.
            Test1.Score2.Text = Trim(Str(S))
            Test1.Score2a.Text = Trim(Str(A))
            Test1.Rating.FillColor = ratingcolor
            Test1.Percent.Text = scorepercent
            Test1.Total2.Text = Trim(Str(totalscore))
        End If
    End Sub
    '****************************************************************
    Sub LoadedInfo(ByVal N As Short)
        Dim avocab As String
        ' Nothing is written while Test1 is hidden.
        If Test1.Visible = False Then Exit Sub
        avocab = vocabselec
        ' A long list is cut to 24 characters and then back to its last comma, so
        ' "alpha,beta,gamma,delta,epsilon" (30 characters) becomes "alpha,beta,gamma,delta, etc.".
        ' The loop expects a comma within those first 24 characters.
        If Len(avocab) > 27 Then
            avocab = Left$(avocab, 24)
            Do Until Right$(avocab, 1) = ","
                avocab = Left$(avocab, Len(avocab) - 1)
            Loop
            avocab = avocab + " etc."
        End If
        ' levelopt is zero-based, hence the + 1. The item count below is the same nw(0) + nw(1)
        ' sum that ShowScore scales.
        Test1.TestInfo0.Text = "Level " + Trim(Str(levelopt + 1))
        Test1.TestInfo2.Text = "Vocabularies :  " + avocab + "  (" + Trim(Str(nw(0) + nw(1))) + " items)"
    End Sub
    '****************************************************************
    Sub Initialize()
        'initialize user error messages
        selerr = "You have not selected a sufficient number of distinct items" + vbCr
        ' Lines are joined with vbCr so the message dialog shows them as separate lines.
        selerr = selerr + "for a meaningful test to be made." + vbCr
        selerr = selerr + vbCr
        selerr = selerr + "Please load a different sentence list file or" + vbCr
        selerr = selerr + "choose a wider selection of vocabularies" + vbCr
        selerr = selerr + "from the current sentence list file."
        'initialize other flags
        selecterr = False
        usererr = False
        'define forms
        formname(0) = SetUp
        formname(1) = Test1
        formname(2) = HighScore
        activateform = True
        modalopen = False
        ' Randomize seeds Rnd from the system timer, so the random picks in VerbCheck and
        ' elsewhere differ from run to run.
        Randomize()
        ' passwordok starts True and is cleared only on the userstatus 2 path below.
        passwordok = True
        'define RTF
        rtfheader = "{\rtf1\ansi\ansicpg65001\deff0\deflang2057\deflangfe2057"
        rtfheader = rtfheader + "{\fonttbl{\f0\fswiss\fprq2\fcharset0 Arial;}"
        rtfheader = rtfheader + "{\f1\fswiss\fprq2\fcharset0 Arial Narrow;}"
        rtfheader = rtfheader + "{\f2\fswiss\fprq2\fcharset0 Arial Unicode MS;}"
        rtfheader = rtfheader + "{\f3\froman\fprq2\fcharset0 Times New Roman;}"
        rtfheader = rtfheader + "{\f4\fdecor\fprq2\fcharset0 Comic Sans MS;}"
        rtfheader = rtfheader + "{\f5\fmodern\fprq1\fcharset0 Courier New;}"
        rtfheader = rtfheader + "{\f6\ftech\fprq2\fcharset2 Symbol;}"
        rtfheader = rtfheader + "{\f7\froman\fprq2\fcharset0 Gentium;}"
        rtfheader = rtfheader + "{\f10\fprq2 SPIonic;}"
        rtfheader = rtfheader + "{\f11\fprq2 KadmosU;}"
        rtfheader = rtfheader + "{\f12\fprq2 Ezra SIL;}"
        rtfheader = rtfheader + "{\f13\fprq2 Scheherazade;}"
        rtfheader = rtfheader + "{\f14\fprq2 Uttara;}"
        rtfheader = rtfheader + "{\f15\fprq2 Tibetan_Machine_Uni;}"
        rtfheader = rtfheader + "{\f16\fprq2 JSeshFont;}"
        rtfheader = rtfheader + "{\f17\fprq2 CuneiformComposite;}"
        rtfheader = rtfheader + "{\f18\fprq2 Aegean;}"
        rtfheader = rtfheader + "{\f19\fprq2 Quivira;}"
        rtfheader = rtfheader + "{\f20\fprq2 Ahuramzda;}}"
        ' The colour table's first entry is empty (auto). That makes \cf2 blue, \cf6 red
        ' (255,0,0), \cf10 (0,192,192), \cf11 green (0,128,0) and \cf12 (192,0,192), which are the
        ' indices AddNeToPart uses.
        rtfheader = rtfheader + "{\colortbl;\red0\green0\blue0;\red0\green0\blue255;"
        rtfheader = rtfheader + "\red0\green255\blue255;\red0\green255\blue0;"
        rtfheader = rtfheader + "\red255\green0\blue255;\red255\green0\blue0;"
        rtfheader = rtfheader + "\red255\green255\blue0;\red255\green255\blue255;"
        rtfheader = rtfheader + "\red0\green0\blue192;\red0\green192\blue192;"
        rtfheader = rtfheader + "\red0\green128\blue0;\red192\green0\blue192;"
        rtfheader = rtfheader + "\red192\green0\blue0;\red192\green192\blue0;"
        rtfheader = rtfheader + "\red128\green128\blue128;\red192\green192\blue192;"
        rtfheader = rtfheader + "\red255\green192\blue192;}"
        ' Text starts centred and bold in font f1 (Arial Narrow) at \fs36; RTF measures font size
        ' in half-points, so this is 18 points.
        rtfheader = rtfheader + "\viewkind4\uc1\pard\qc\b\cf0\f1\fs36 "
        ' \par ends the paragraph and the final brace closes the group opened by {\rtf1.
        rtffooter = "\par}"
        '**************************************************************************
        'for Setup or User page, get optional password and user name format options;
        If userstatus = 2 Then
            Dim fileN As String
            'get user password, if any
            fileN = My.Application.Info.DirectoryPath & "\Files\Password.txt"
            password = ""
            ' Both values default to "password" and are replaced only when Password.txt exists and
            ' its first two lines are read.
            password1 = "password"
            password2 = "password"
            If FileExist(fileN) Then
                Dim readfile As System.IO.StreamReader
                Try
                    readfile = New System.IO.StreamReader(fileN)
                    password1 = readfile.ReadLine
                    password2 = readfile.ReadLine
                    readfile.Close()
                Catch ex As Exception
                    ' A read failure is reported in the MessageE dialog, and the method carries on
                    ' with whatever values were already set.
                    MessageE.UserMInfo.Text = ex.Message
                    MessageE.ShowDialog()
                End Try
            End If
            '**************** Get user name format options, if any ****************
            fileN = My.Application.Info.DirectoryPath & "\Files\NameFormat.txt"
            If FileExist(fileN) Then
                Dim readfile As System.IO.StreamReader
                Try
                    readfile = New System.IO.StreamReader(fileN)
                    usernameformat = readfile.ReadLine
                    readfile.Close()
                Catch ex As Exception
                    MessageE.UserMInfo.Text = ex.Message
                    MessageE.ShowDialog()
                End Try
            End If
            ' Any value other than ULU, UL or L, including the case where the file is absent,
            ' falls back to U.
            If usernameformat <> "ULU" And usernameformat <> "UL" And usernameformat <> "L" Then usernameformat = "U"
            Get_User_Name()
            ' passwordok is cleared only after the user name has been taken.
            passwordok = False
        End If
    End Sub
    '****************************************************************
    Function QuitApp(ByVal N As Short) As Boolean
        QuitApp = False
        MessageQs.UserMInfo.Text = "Do you really want to quit?"
        ' ShowDialog is modal, so querychoice is read only after the dialog closes.
        MessageQs.ShowDialog()
        If querychoice = vbYes Then
            ' The MIDI background is stopped before the caller is told to quit.
            StopMidi()
            QuitApp = True
        End If
    End Function
    '****************************************************************
    Sub EndTest(ByVal N As Short)
        Dim message As String
        Dim message1 As String
        Dim message2 As String
        Dim message3 As String
        ' The OK button reads "Next" only once the current question has been answered, and until
        ' then the test cannot be ended.
        If Test1.OK.Text <> "Next" Then
            message = "You must answer the current question before" + _
              " you can end this test." + vbCr
            message = message + vbCr
            message = message + "Enter your answer in the pale blue box;" + _
              " then click on 'OK'."
            If nosound = False Then
                ' Stopping first keeps the buzz from overlapping a sound that is already playing.
                My.Computer.Audio.Stop()
                My.Computer.Audio.Play(My.Resources.SOUNDS_BUZZNEGATIVE,
                                       AudioPlayMode.Background)
            End If
            MessageW.UserMInfo.Text = message
            MessageW.ShowDialog()
            Test1.OK.Focus()
            Exit Sub
        End If
        If nosound = False Then
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play(My.Resources.SOUNDS_CLICK09,
                                   AudioPlayMode.Background)
        End If
        message1 = "Click 'Continue' to go on with this test." + vbCr
        message2 = "Click 'Setup' to return to the Setup panel." + vbCr
        message3 = "Click 'Quit' to close down 'Sententiae Latinae'."
        MessageQc.UserMInfo.Text = message1 + message2 + message3
        ' MessageQc sets querychoice to vbCancel for Continue or the close box, vbYes for Setup
        ' and vbNo for Quit.
        MessageQc.ShowDialog()
        If querychoice = vbCancel Then
            Test1.OK.Focus()
            Exit Sub
        End If
        ' With A = 2, TestOver shows the quit message and updates the high scores but leaves
        ' score, asked and Test1 as they are. The branches below decide where to go next.
        TestOver(N, 2)
        StopMidi()
        StopMidi()
        If querychoice = vbNo Then
            IsExiting = True
            ' Application.Exit closes the forms when a message loop is running; otherwise End
            ' stops the program at once.
            If Application.MessageLoop Then
                Application.Exit()
            Else
                End
            End If
        End If
        If querychoice = vbYes Then
            ' score and asked still hold this test's tallies here; TestInitialize clears them when
            ' the next test starts.
            ShowScore(0, score, asked, Test1)
            Test1.Hide()
            SetUp.Show()
        End If
    End Sub
    '****************************************************************
    Sub TestOver(ByVal N As Short, ByVal A As Short)
        Dim message1 As String
        Dim message3 As String
        message1 = vbCr + "Press 'OK' to return to the setup panel."
        message3 = vbCr + vbCr + "Look at the 'Total Mistakes' panel" + vbCr
        message3 = message3 + "for areas to work on" + vbCr
        message3 = message3 + "before clicking to continue."
        'disable timer for interval
        Test1.Timer1.Enabled = False
        'make results screens visible
        Test1.Marking.Visible = True
        Test1.Analysis.Visible = True
        'disable any midi background sound
        StopMidi()
        ' A gives the reason the test ended. A value of 1 means time ran out, which also clears
        ' the mark comments and plays a down tone; 2 means the user quit from EndTest; anything
        ' else means completion.
        If A = 1 Then
            Test1.MarkComments.Rtf = ""
            If nosound = False Then
                My.Computer.Audio.Stop()
                My.Computer.Audio.Play(My.Resources.SOUNDS_DOWNTONE02,
                                       AudioPlayMode.Background)
            End If
            MessageI.UserMInfo.Text = "You have run out of time on this test." + message3
        ElseIf A = 2 Then
            MessageI.UserMInfo.Text = "You have chosen to quit this test." + message3
        Else
            MessageI.UserMInfo.Text = "You have completed this test." + message3
        End If
        MessageI.ShowDialog()
        'check for top scores on highscore screen
        UpdateHighScores(N)
        ' Only a time-out or completion resets the counters and returns to SetUp. For A = 2,
        ' EndTest handles this after the user's choice.
        If A < 2 Then
            'reset  and close Test1
            score = 0
            asked = 0
            qasked = 0
            ' With score and asked both 0, ShowScore shows 0 out of 0, a blank percentage and a
            ' black rating.
            Call ShowScore(0, score, asked, Test1)
            Test1.Hide()
            SetUp.Show()
        End If
    End Sub
    '****************************************************************
    Sub TestInitialize(ByVal N As Short, ByVal A As Short)
        Dim Subject As Button = Nothing
        Dim ObjectB As Button = Nothing
        Dim DativeB As Button = Nothing
        Dim Rest As Button = Nothing
        Dim i As Short
        selecterr = False
        score = 0
        asked = 0
        qasked = 0
        toask = -1
        Array.Clear(prevq, 0, prevq.Length)
        prevqcount = 0
        'initialize time fields
        Test1.Timer1.Enabled = False
        Test1.Timer1.Interval = 1000
        Test1.Timer2.Enabled = True
        Test1.Timer2.Interval = 500
        countdownon = False
        ' toask stays -1 unless numqopt is 0 (10 questions) or 1 (20 questions), and the "of"
        ' label below follows the same choice.
        If numqopt = 0 Then
            toask = 10
        Else
            If numqopt = 1 Then toask = 20
        End If
        'initialize total score
        Test1.Score2.Text = "0"
        Test1.Score2a.Text = "0"
        Test1.Total2.Text = "0"
        Test1.Rating.FillColor = Color.Black
        Test1.Percent.Text = "0%"
        Test1.Percent.Parent = Test1.ShapeContainer5
        '------------------------------------------------------
        'display last score
        If fileN = prevfile Then
            Test1.LastScore.Text = prevscore
            Test1.LastTotal.Text = prevtotalscore
        Else
            prevfile = fileN
            Test1.LastScore.Text = ""
            Test1.LastTotal.Text = ""
        End If
        '------------------------------------------------------
        Test1.Question.Rtf = ""
        Test1.QNum1.Text = "Unlimited"
        Test1.QNum2.Text = ""
        Test1.QNum1.Text = "Question"
        Test1.QNum2.Text = Trim(Str(qasked + 1))
        If numqopt = 0 Then
            Test1.QNum1a.Text = "of 10"
        Else
            If numqopt = 1 Then
                Test1.QNum1a.Text = "of 20"
            Else
                Test1.QNum1a.Text = ""
            End If
        End If
        If timeopt >= 1 Then
            Test1.TimeLeft1.Text = "Time left :"
            Test1.TimeLeft1a.Text = "secs"
            ' The allowance is 24 seconds a question for timeopt 1 and 12 for timeopt 2, so 10
            ' questions give 240 or 120 seconds.
            Test1.TimeLeft2.Text = Trim(Str(toask * 24))
            If timeopt = 2 Then Test1.TimeLeft2.Text = Trim(Str(toask * 12))
            countdownon = True
            seconds = 0
            Test1.Timer1.Enabled = True
        Else
            Test1.TimeLeft1.Text = "Untimed"
            Test1.TimeLeft1a.Text = ""
            Test1.TimeLeft2.Text = ""
            countdownon = False
        End If
        'initialize time fields
        seconds = 0
        ' Timer1 is enabled whether or not the test is timed; countdownon is what marks a timed
        ' test.
        Test1.Timer1.Enabled = True
        'for visible controls, enable Objects, Dative and Rest buttons
        For i = 8 To 13
            ' Controls.Find searches nested containers and (0) takes the first match. Each named
            ' button must therefore exist, or indexing the empty array throws.
            Subject = Test1.Controls.Find("_Subject_" & i, True)(0)
            ObjectB = Test1.Controls.Find("_Object_" & i, True)(0)
            DativeB = Test1.Controls.Find("_Dative_" & i, True)(0)
            Rest = Test1.Controls.Find("_Rest_" & i, True)(0)
            Subject.Enabled = True
            ObjectB.Enabled = True
            DativeB.Enabled = True
            Rest.Enabled = True
        Next i
        ' Below level index 3 (levels 1 to 3 as shown to the user) the Dative buttons 0 to 7 are
        ' disabled; the other buttons 0 to 7 are not changed here.
        If levelopt < 3 Then
            For i = 0 To 7
                DativeB = Test1.Controls.Find("_Dative_" & i, True)(0)
                DativeB.Enabled = False
            Next i
        End If
        Test1.ToggleAnswers.Visible = False
        Test1.Marking.Visible = False
        Test1.Analysis.Visible = False
        Test1.TranslationHint.Visible = False
        ' Answer parts and mistake tallies are cleared so nothing from the previous test reaches
        ' the new marking.
        Array.Clear(useranswerpart, 0, useranswerpart.Length)
        Array.Clear(transerrtypeno, 0, transerrtypeno.Length)
        transerrtot = 0
        useradj = -1
    End Sub
    '****************************************************************
    Sub LoadScores()
        Dim fileR As System.IO.StreamReader
        Dim msg As String
        Dim E As String
        Dim j As Short
        ' A missing top-ten file is created first, so the open below always has a file to read.
        If FileExist(highf1) = False Then
            Call ZeroTopTen()
        End If
        Do
            ' On Error Resume Next lets a failed open fall through to Err.Number. The loop then
            ' tries again while RetryFileError returns True for that code, and DoEvents keeps the
            ' interface responsive meanwhile.
            On Error Resume Next
            Application.DoEvents()
            Cursor.Current = Cursors.AppStarting
            fileR = New System.IO.StreamReader(highf1)
            E = Err.Number
        Loop While RetryFileError(E)
        Cursor.Current = Cursors.Default
        ' Err.Clear drops the last open error so it is not seen later.
        Err.Clear()
        'skip initial information
        For j = 1 To 4
            msg = fileR.ReadLine
        Next j
        For j = 0 To 9
            msg = fileR.ReadLine
            ' Fields are cut by 1-based column: name 5–24, date 27–41, score 43–54, result 58–66,
            ' and a 27-character field from column 70. Only the date text from its eighth
            ' character onward is displayed.
            top10(j, 0) = Trim(Mid$(msg, 5, 20))
            HighScore.Controls.Item("_UserName_" & j).Text = top10(j, 0)
            top10(j, 1) = Trim(Mid$(msg, 27, 15))
            HighScore.Controls.Item("_UserScoreDate_" & j).Text = Mid$(top10(j, 1), 8)
            top10(j, 2) = Trim(Mid$(msg, 43, 12))
            HighScore.Controls.Item("_UserScore_" & j).Text = top10(j, 2)
            top10(j, 3) = Trim(Mid$(msg, 58, 9))
            HighScore.Controls.Item("_UserResult_" & j).Text = top10(j, 3)
            top10(j, 4) = Trim(Mid$(msg, 70, 27))
            ' top10(j, 5) is not read from the file, so a "1" already held there turns that name
            ' red.
            If top10(j, 5) = "1" Then HighScore.Controls.Item("_UserName_" & j).ForeColor = Color.Red
        Next j
        fileR.Close()

        ' The top-250 file is handled the same way: it is created if missing, then loaded by
        ' LoadTop250.
        If FileExist(highf2) = False Then
            Call ZeroTop250()
        End If
        LoadTop250()
    End Sub
End Module
