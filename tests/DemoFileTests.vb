Imports System.IO
Imports System.Reflection
Imports SententiaeLatinae.LatinBasicSentence

''' <summary>
''' The data beside the program, tried as a demo user: Sentences\Demo List 1.txt, the HiScores
''' folder and the music placeholder Files\Midi\midi00.mid.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class DemoFileTests

    Private Shared Function SetUpForm() As SententiaeLatinae.SetUp
        Return SententiaeLatinae.My.MyProject.Forms.SetUp
    End Function

    ''' <summary>
    ''' As a demo user: shows SetUp, clicks Load Sentence File, enters a name, clicks Start Test.
    ''' </summary>
    <OneTimeSetUp>
    Public Sub LoadAndStartAsDemoUser()
        userstatus = 0
        SetUpForm.Show()
        RaiseActivated(SetUpForm)
        nosound = True
        SetUpForm.LoadFile.PerformClick()
        SetUpForm.UserName3.Text = "Ann"
        SetUpForm.StartTest.PerformClick()
        RaiseActivated(SententiaeLatinae.My.MyProject.Forms.Test1)
    End Sub

    <OneTimeTearDown>
    Public Sub HideTest()
        SententiaeLatinae.My.MyProject.Forms.Test1.Hide()
    End Sub

    <Test>
    Public Sub LoadFileLoadsTheDemoList()
        Assert.That(loaded, [Is].True)
        Assert.That(SetUpForm.FileVLoaded2.Text, [Is].EqualTo("Demo List 1"))
        Assert.That(SetUpForm.ContentList.Items.Count, [Is].EqualTo(2))
        Assert.That(SetUpForm.VocabSel.Text, [Is].EqualTo("1-2"))
        ' nw(0) counts the verbs and nw(1) the nouns of the selected lists.
        Assert.That(nw, [Is].EqualTo({5S, 7S}))
    End Sub

    <Test>
    Public Sub StartTestShowsALatinSentence()
        Dim question = SententiaeLatinae.My.MyProject.Forms.Test1.Question.Text
        Assert.That(question, Does.Match("(puell|serv|domin|re[xg]|cib|vill|oppid)"))
    End Sub

    <Test>
    Public Sub TopTablesAreWrittenInHiScores()
        ' Without the folder the writers' retry loops never end.
        Assert.That(Directory.Exists(Path.Combine(TestContext.CurrentContext.TestDirectory, "HiScores")), [Is].True)
        Try
            ZeroTopTen()
            LoadTop250()
            Assert.That(File.Exists(highf1) And File.Exists(highf2), [Is].True)
            Assert.That(top250(249), Does.StartWith("250  Sententiae Latinae"))
        Finally
            File.Delete(highf1)
            File.Delete(highf2)
        End Try
    End Sub

    <Test>
    Public Sub MusicPlaceholderLetsMusicPlay()
        Assert.That(SetUpForm.MusicOn.Enabled, [Is].True)
        nomusic = False
        LoadPlayMidi()
        StopMidi()
        nomusic = True
        Assert.That(midiexists, [Is].True)
        Assert.That(midiplayed, Does.EndWith("midi00.mid"))
    End Sub

    ''' <summary>
    ''' Each sentence type and extra the demo leaves open, at each open level, gives sentences of
    ''' that kind from the demo file.
    ''' </summary>
    <Test>
    Public Sub DemoOptionGivesSentences(<Values(0S, 1S, 2S)> level As Short,
                                        <Values("S V", "S V O", "V O", "command", "rest")> kind As String)
        levelopt = level
        onlyvperf = level = 2
        syn1opt = 7 : syn2opt = 0
        If kind = "S V" Then syn1opt = 1
        If kind = "S V O" Then syn1opt = 2
        If kind = "V O" Then syn1opt = 4
        If kind = "command" Then syn2opt = 2
        If kind = "rest" Then syn2opt = 4
        Dim found As Boolean
        For i = 1 To 100
            SetQuest(1)
            Assert.That(selecterr, [Is].False)
            If kind = "S V" Then Assert.That(sentencepart(0, 0) <> "" And sentencepart(2, 0) = "", quest(2))
            If kind = "V O" Then Assert.That(sentencepart(0, 0) = "", quest(2))
            Select Case kind
                Case "S V" : found = True
                Case "S V O" : found = found Or (sentencepart(0, 0) <> "" And sentencepart(2, 0) <> "")
                Case "V O" : found = found Or sentencepart(2, 0) <> ""
                Case "command" : found = found Or quest(0).EndsWith("!")
                Case "rest" : found = found Or sentencepart(4, 0) <> ""
            End Select
        Next
        Assert.That(found, [Is].True)
    End Sub

End Class
