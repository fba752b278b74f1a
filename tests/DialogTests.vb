Imports System.IO
Imports SententiaeLatinae.LatinBasicSentence

''' <summary>The question, warning and password dialogs as their callers use them, and the SetUp
''' controls whose handlers are joined to their events.</summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class DialogTests

    <SetUp>
    Public Sub Quiet()
        userstatus = 0
        nosound = True
        IsExiting = False
    End Sub

    <TestCase("Yes", True)>
    <TestCase("No", False)>
    Public Sub QuitAppFollowsTheAnswer(button As String, quits As Boolean)
        ClickWhenOpen("MessageQs", button)
        Assert.AreEqual(quits, QuitApp(0))
    End Sub

    ''' <summary>Before an answer EndTest only warns; after one, Continue goes back to the test
    ''' and Quit ends the program. End ends the whole process, so the Quit row runs again in a
    ''' child run of this test (SL_CHILD set) and must end it before NUnit's summary.</summary>
    <TestCase("OK", "MessageW", "Contin", -1)>
    <TestCase("Next", "MessageQc", "Contin", 2)>
    <TestCase("Next", "MessageQc", "Quit", 7)>
    Public Sub EndTestDoesTheChosenStep(okText As String, dialog As String, button As String, choice As Integer)
        If button = "Quit" And Environment.GetEnvironmentVariable("SL_CHILD") Is Nothing Then
            Assert.That(EndedInAChild("EndTestDoesTheChosenStep"))
            Return
        End If
        highf1 = Path.GetTempFileName() : highf2 = Path.GetTempFileName() : highheader = "T"
        ZeroTopTen() : ZeroTop250()
        Forms.SetUp.Hide()
        Forms.Test1.OK.Text = okText
        querychoice = -1
        ClickWhenOpen(dialog, button)
        If button = "Quit" Then ClickWhenOpen("MessageI", "Contin")
        EndTest(0)
        Assert.AreEqual(choice, querychoice)
        Assert.IsFalse(Forms.Test1.Marking.Visible Or Forms.SetUp.Visible)
        File.Delete(highf1) : File.Delete(highf2)
    End Sub

    ''' <summary>In the network version Print asks for the password (Clear is in HighScoreTests).
    ''' The right one goes on to print; with no table file that ends in the printing error.</summary>
    <TestCase("pw", True)>
    <TestCase("wrong", False)>
    Public Sub NetworkPrintNeedsThePassword(typed As String, printing As Boolean)
        userstatus = 2 : password1 = "pw"
        highf1 = Path.Combine(Path.GetTempPath(), "no such table.txt")
        AnswerWhenOpen("PasswordEntry", Sub(f)
                                            f.Controls("PasswordBox").Text = typed
                                            CType(f.Controls("OK"), Button).PerformClick()
                                        End Sub)
        Dim printError = False
        Dim t As New Timer With {.Interval = 50, .Enabled = True}
        AddHandler t.Tick, Sub()
                               If Forms.MessageE.Visible Then printError = True : Forms.MessageE.Contin.PerformClick()
                           End Sub
        Forms.HighScore.Show()
        Forms.HighScore.Print10.Enabled = True
        Forms.HighScore.Print10.PerformClick()
        t.Dispose()
        Forms.HighScore = Nothing
        Assert.AreEqual(printing, printError)
    End Sub

    <Test>
    Public Sub ContentsLineAddsItsListNumber()
        Dim s = Forms.SetUp
        s.Show()
        s.VocabSel.Text = ""
        s.ContentList.Items.Clear()
        s.ContentList.Items.AddRange({"    1   People", "    2   Places"})
        s.ContentList.SelectedIndex = 1
        Assert.AreEqual("2", s.VocabSel.Text)
        s.ContentList.SelectedIndex = 0
        Assert.AreEqual("2,1", s.VocabSel.Text)
    End Sub

    <Test>
    Public Sub NoPersonalPronounsBoxSetsTheOption()
        Dim s = Forms.SetUp
        s.Show()
        s.NoPersPron.CheckState = CheckState.Unchecked
        Assert.IsTrue(incperspron)
        s.NoPersPron.CheckState = CheckState.Checked
        Assert.IsFalse(incperspron)
    End Sub

End Class
