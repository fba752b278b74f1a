Imports System.IO
Imports System.Reflection
Imports SententiaeLatinae.LatinBasicSentence

''' <summary>A demo test as a user runs it: Start Test, the answer buttons, OK and Next, the end and the menus.</summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class FlowTests

    ''' <summary>A demo user loads the demo file, enters a name and starts a level 1 test.</summary>
    <SetUp>
    Public Sub StartTest()
        ' Each test starts from new default instances of Test1, SetUp and HighScore, so state left
        ' on the forms by one test cannot reach the next; the same reset runs again in the
        ' teardown.
        DisposeForms()
        userstatus = 0
        Forms.SetUp.Show()
        RaiseActivated(Forms.SetUp)
        Forms.SetUp.LoadFile.PerformClick()
        Forms.SetUp.UserName3.Text = "Tester"
        Forms.SetUp._LevelSel_0.Checked = True
        Forms.SetUp.StartTest.PerformClick()
        ' Raising Activated on Test1 is what puts up a sentence here; tests that need another
        ' sentence set activateform and raise it again.
        RaiseActivated(Forms.Test1)
    End Sub

    <TearDown>
    Public Sub CloseForms()
        DisposeForms()
        ' The tables are deleted after every test because the finished-test case writes into them;
        ' File.Delete raises no error when a file is missing, so tests that write nothing pass
        ' through.
        File.Delete(highf1) : File.Delete(highf2)
    End Sub

    Private Sub DisposeForms()
        ' IsExiting is True only while the three default instances are dropped, and is False again
        ' before any test code runs.
        IsExiting = True
        Forms.Test1 = Nothing
        Forms.SetUp = Nothing
        Forms.HighScore = Nothing
        IsExiting = False
    End Sub

    <Test>
    Public Sub RightAnswerGetsFullMarksThenNextGivesTheNextSentence()
        Assert.That(Forms.Test1.Question.Text, [Is].Not.Empty)
        ' answer(0, 0) is the expected English answer, and BuildAnswer keeps only the button
        ' clicks that extend it.
        BuildAnswer(answer(0, 0))
        Forms.Test1.OK.PerformClick()
        ' Full marks mean score equals asked; GreaterThan(0) rules out a question worth nothing
        ' passing as 0 = 0.
        Assert.That(score, [Is].EqualTo(asked).And.GreaterThan(0))
        Assert.That(Forms.Test1._Smiley_0.Visible And Forms.Test1.Score2.Text = CStr(score) And Forms.Test1.Percent.Text = "100%")
        Assert.That(Forms.Test1.AnswerCorrect.Text, Does.Contain("C o r r e c t").And.Contain(asked & " out of " & asked))
        Assert.That(Forms.Test1.MarkComments.Text, Does.Contain("completely correct"))
        ' After marking, the same button moves on, so question 2 shows with OK restored and an
        ' empty answer.
        Forms.Test1.OK.PerformClick()
        Assert.That(Forms.Test1.QNum2.Text = "2" And Forms.Test1.OK.Text = "OK" And Forms.Test1.AnswerUser.Text.Trim() = "")
    End Sub

    <Test>
    Public Sub LatinEndingsAreMarkedWhileTheHighlightBoxIsTicked()
        Assert.That(Forms.Test1.Question.Rtf, Does.Contain("\ul"))
        Forms.Test1.EndHigh.CheckState = CheckState.Unchecked
        Assert.That(Forms.Test1.Question.Rtf, Does.Not.Contain("\ul"))
    End Sub

    ''' <summary>A dialog closing over the sentence repaints only the part of the box it covered.</summary>
    <Test>
    Public Sub TheLatinSentenceIsRedrawnWhenPartOfItsBoxIsUncovered()
        Dim q = Forms.Test1.Question
        ' The right half of the box, so only part of it is invalidated after a full Refresh.
        Dim part As New Rectangle(q.Width \ 2, 0, q.Width \ 2, q.Height)
        q.Refresh()
        q.Invalidate(part)
        q.Update()
        Using shot As New Bitmap(part.Width, part.Height)
            Using g = Graphics.FromImage(shot)
                g.CopyFromScreen(q.PointToScreen(part.Location), Point.Empty, part.Size)
            End Using
            ' Any pixel that differs from the back colour counts as drawn text; a half left blank
            ' fails, with the sentence as the message.
            Dim drawn = Enumerable.Range(0, part.Width).Any(Function(x) Enumerable.Range(0, part.Height).Any(Function(y) shot.GetPixel(x, y).ToArgb() <> q.BackColor.ToArgb()))
            Assert.That(drawn, q.Text)
        End Using
    End Sub

    ''' <summary>Under Mono a modal dialog disables the test form before the window manager's message arrives.</summary>
    <Test>
    Public Sub ADialogOverTheTestDeactivatesIt()
        Dim deactivated = False
        AddHandler Forms.Test1.Deactivate, Sub() deactivated = True
        ' The form is made active first, so deactivation can only come from the dialog; the
        ' inactive message is sent only once TransHints1 is open, and Contin then closes it and
        ' lets Hints1's click return.
        SendActivate(Forms.Test1, 1)
        AnswerWhenOpen("TransHints1", Sub(f)
                                           SendActivate(Forms.Test1, 0)
                                           CType(f.Controls.Find("Contin", True)(0), Button).PerformClick()
                                       End Sub)
        Forms.Test1.Hints1.PerformClick()
        Assert.That(deactivated)
    End Sub

    <Test>
    Public Sub WrongAnswerGetsTheMarksEarnedAndTheComments()
        ' An answer of one verb button leaves the other parts of the sentence unanswered, so it
        ' must lose marks and count at least one mistake.
        Forms.Test1._Verb_0.PerformClick()
        Forms.Test1.OK.PerformClick()
        Assert.That(score, [Is].LessThan(asked))
        Assert.That(Forms.Test1._Smiley_1.Visible And Forms.Test1.Score2a.Text = CStr(asked))
        Assert.That(Forms.Test1.MarkComments.Text, Does.Contain("Mark for this answer :  " & score & " out of " & asked).And.Contain("mistake"))
        Assert.That(Forms.Test1.MarkAnalysis.Text, Does.Contain("Total Mistakes :  " & transerrtot))
        Assert.That(transerrtot, [Is].GreaterThan(0))
    End Sub

    ''' <summary>The He / she / it subject and, in a question, a verb (whose button ends in "?").</summary>
    <TestCase("_Subject_10", False), TestCase("_Verb_0", True)>
    Public Sub ClickingAChosenButtonAgainTakesItBack(name As String, question As Boolean)
        syn2opt = 12
        ' Each round draws a new sentence until que matches the case, with at most 100 draws; the
        ' assert below fails if none came.
        For i = 1 To 100
            If que = question Then Exit For
            activateform = True
            RaiseActivated(Forms.Test1)
        Next
        Assert.That(que, [Is].EqualTo(question))
        Dim b = CType(Forms.Test1.Controls.Find(name, True)(0), Button)
        ' The first click adds the button's word to the answer and the second must take it out
        ' again.
        b.PerformClick()
        Assert.That(Said(), [Is].Not.Empty)
        b.PerformClick()
        Assert.That(Said(), [Is].Empty)
    End Sub

    <Test>
    Public Sub FinishedTestGoesIntoTheTopTenAndSetupReturns()
        Dim shown = ""
        ' Ten right answers end the test; on the tenth OK the end dialogs open modally, so their
        ' answers are queued before it, MessageI first and then WellDone.
        For q = 1 To 10
            BuildAnswer(answer(0, 0))
            If q = 10 Then
                seconds = 60
                ClickWhenOpen("MessageI", "Contin")
                AnswerWhenOpen("WellDone", Sub(f)
                                               shown = CType(f, WellDone)._Message_0.Text
                                               CType(f, WellDone).Contin.PerformClick()
                                           End Sub)
            End If
            Forms.Test1.OK.PerformClick()
            ' For the first nine questions a second OK moves on to the next sentence.
            If q < 10 Then Forms.Test1.OK.PerformClick()
        Next
        Assert.That(shown, Does.Contain("You're in the top 10."))
        ' prevscore holds the mark as "n out of m"; for "30 out of 30" the first table row must
        ' contain " 30/30 ".
        Dim result = Text.RegularExpressions.Regex.Match(prevscore, "(\d+) out of (\d+)")
        Assert.That(File.ReadAllLines(highf1)(4), Does.StartWith(" 1  Tester").And.Contain(" " & result.Groups(1).Value & "/" & result.Groups(2).Value & " "))
        Assert.That(Forms.SetUp.Visible And Forms.SetUp.Enabled And Not Forms.Test1.Visible)
        Forms.SetUp.ViewScores.PerformClick()
        RaiseActivated(Forms.HighScore)
        Assert.That(Forms.HighScore._UserName_0.Text = "Tester" And Forms.HighScore.TopTotals.Text.Contains("  1  Tester"))
    End Sub

    ''' <summary>Running out of time, and End then Setup after an answer, end the test with their message.</summary>
    <TestCase("time", "You have run out of time"), TestCase("end", "You have chosen to quit this test")>
    Public Sub TestEndsWithItsMessageAndSetupReturns(way As String, message As String)
        Dim told = ""
        ' The answer is queued first because both ways open MessageI modally from inside the code
        ' below.
        AnswerWhenOpen("MessageI", Sub(f)
                                       told = CType(f, MessageI).UserMInfo.Text
                                       CType(f, MessageI).Contin.PerformClick()
                                   End Sub)
        If way = "time" Then
            timeopt = 1
            activateform = True
            RaiseActivated(Forms.Test1)
            ' With timeopt 1 the clock starts at 240; setting it to 1 makes the next tick run out,
            ' and DoEvents lets Test1's timer tick for up to 10 s.
            Assert.That(Forms.Test1.TimeLeft1.Text = "Time left :" And Forms.Test1.TimeLeft2.Text = "240")
            Forms.Test1.TimeLeft2.Text = "1"
            Dim limit = Now.AddSeconds(10)
            Do While told = "" And Now < limit
                Application.DoEvents()
            Loop
        Else
            ' The answer must be marked first, since before one EndTest only warns; MessageQc's
            ' GoSetup then returns to SetUp.
            Forms.Test1.OK.PerformClick()
            ClickWhenOpen("MessageQc", "GoSetup")
            Forms.Test1.Quit.PerformClick()
        End If
        Assert.That(told, Does.StartWith(message))
        Assert.That(Forms.SetUp.Visible And Forms.SetUp.Enabled And Not Forms.Test1.Visible)
    End Sub

    ''' <summary>Each switch turns its flag over.</summary>
    <TestCase("Sound box"), TestCase("Music box"), TestCase("Sound menu"), TestCase("Music menu"), TestCase("F4"), TestCase("F3")>
    Public Sub SoundAndMusicSwitches(switch As String)
        ' F4 switches sound and F3 music, like their menus.
        Dim sound = switch.StartsWith("Sound") Or switch = "F4"
        Dim before = If(sound, nosound, nomusic)
        Select Case switch
            ' A box is ticked when its flag says off, so setting it always turns the flag over,
            ' whichever way the flag started.
            Case "Sound box" : Forms.SetUp.SoundOn.CheckState = If(before, CheckState.Checked, CheckState.Unchecked)
            Case "Music box" : Forms.SetUp.MusicOn.CheckState = If(before, CheckState.Checked, CheckState.Unchecked)
            Case "Sound menu" : Forms.Test1.mnuWave.PerformClick()
            Case "Music menu" : Forms.Test1.mnuMidi.PerformClick()
            Case "F4" : PressKey(Forms.Test1, Keys.F4)
            Case "F3" : PressKey(Forms.Test1, Keys.F3)
        End Select
        Assert.That(If(sound, nosound, nomusic), [Is].EqualTo(Not before))
    End Sub

    ''' <summary>F1 (which Help > Search sends) goes to the form's HelpProvider, set to the help file and the form's topic.</summary>
    <TestCase("SetUp", "/html/Setup.htm"), TestCase("Test1", "/html/Test.htm")>
    Public Sub HelpFileAndTopic(form As String, topic As String)
        Dim help = If(form = "SetUp", Forms.SetUp.HelpProvider1, Forms.Test1.HelpProvider1)
        Dim f As Form = If(form = "SetUp", CType(Forms.SetUp, Form), Forms.Test1)
        ' The path is joined with a backslash, so the expected name is built the same way.
        Assert.That(help.HelpNamespace, [Is].EqualTo(Path.GetDirectoryName(GetType(SetUp).Assembly.Location) & "\Files\Sententiae.chm"))
        Assert.That(help.GetShowHelp(f) And help.GetHelpNavigator(f) = HelpNavigator.Topic And help.GetHelpKeyword(f) = topic)
    End Sub

    <Test>
    Public Sub AboutShowsTheTimeLimitAndFullVersionThePurchaseText()
        ' A fixed limit makes the About text known in advance.
        CheckLicence.timelimitdate = "31-12-30"
        Dim about = "", buy = ""
        AnswerWhenOpen("AboutDetails", Sub(f)
                                           about = CType(f, AboutDetails)._AboutInfo_2.Text
                                           ClickOn(CType(f, AboutDetails)._AboutInfo_2)
                                       End Sub)
        Forms.SetUp.mnuAbout.PerformClick()
        ' The Purchase answer is queued before its menu click, which returns only after the dialog
        ' is closed.
        AnswerWhenOpen("Purchase", Sub(f)
                                       buy = CType(f, Purchase)._PurchaseInfo_0.Text
                                       CType(f, Purchase).Continue_Renamed.PerformClick()
                                   End Sub)
        Forms.SetUp.mnuPurchase.PerformClick()
        Assert.That(about, [Is].EqualTo("Time limit for use :  31-12-30"))
        Assert.That(buy, Does.StartWith("The full version of 'Sententiae Latinae'"))
        ' SetUp must be enabled again once both dialogs have closed.
        Assert.That(Forms.SetUp.Enabled)
    End Sub

End Class
