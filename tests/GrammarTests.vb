Imports SententiaeLatinae.LatinBasicSentence

''' <summary>
''' Sentence generation: the grammar tables that loading a sentence file reads from the
''' resources, NounStemEnd, VerbStemEnd and SetQuest, on the words of tests/Grammar Test.txt.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class GrammarTests

    Private Shared Function Form() As SententiaeLatinae.SetUp
        Return SententiaeLatinae.My.MyProject.Forms.SetUp
    End Function

    Private Shared Function AllControls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function

    Private Shared Function Row(stem As String) As Short
        Return CShort(Enumerable.Range(1, P).First(Function(i) word(i, 0) = stem))
    End Function

    Private Shared Sub CallSetUp(name As String)
        GetType(SententiaeLatinae.SetUp).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Form, Nothing)
    End Sub

    ''' <summary>Selects the lists as the Vocabularies box does before a test.</summary>
    Private Shared Sub SelectLists(lists As String)
        Form.VocabSel.Text = lists
        CallSetUp("CountTestWords")
        CallSetUp("WordSelInit")
    End Sub

    ''' <summary>
    ''' As a full user would: Load Sentence File, then the file name typed into the file dialog.
    ''' </summary>
    <OneTimeSetUp>
    Public Sub LoadTheFileAsAFullUser()
        Dim file = IO.Path.GetFullPath(IO.Path.Combine(TestContext.CurrentContext.TestDirectory, "../../../Grammar Test.txt"))
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick,
            Sub()
                Dim dialog = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible And f.Text = "Please Select a File")
                If dialog Is Nothing Then Return
                t.Stop()
                ' Mono's dialog: the file name box is the plain combo box that is still empty.
                AllControls(dialog).OfType(Of ComboBox).First(Function(c) c.GetType() Is GetType(ComboBox) And c.Text = "").Text = file
                AllControls(dialog).OfType(Of Button).First(Function(b) b.Text = "Open").PerformClick()
            End Sub
        userstatus = 1
        Form.Show()
        Application.DoEvents()
        t.Start()
        Form.LoadFile.PerformClick()
        Assert.That(loaded, [Is].True)
        Assert.That(fileN, [Is].EqualTo("Grammar Test.txt"))
    End Sub

    ''' <summary>
    ''' Level 1 subject-verb-object sentences from list 1: every Latin word is a known form, and the
    ''' English answer translates the Latin shown (quest(2) is the Latin without its markup).
    ''' </summary>
    <Test>
    Public Sub SetQuestBuildsSentencesOfTheLoadedWords(<Values(0S, 1S)> qq As Short)
        Dim eng = Split("puella girl,puellae girls,puellam girl,puellas girls,dominus master,domini masters,dominum master," &
            "dominos masters,puer boy,pueri boys,puerum boy,pueros boys,rex king,reges kings,regem king,templum temple," &
            "templa temples,nomen name,nomina names,amat loves,amant love,monet warns,monent warn,regit rules," &
            "regunt rule,audit hears,audiunt hear,capit captures,capiunt capture", ",").ToDictionary(Function(s) Split(s)(0), Function(s) Split(s)(1))
        SelectLists("1")
        levelopt = 1 : syn1opt = 2 : syn2opt = 0 : onlypassive = False
        For i = 1 To 30
            SetQuest(qq)
            Dim lat = Split(quest(2).TrimEnd("."c))
            Assert.That(lat.All(Function(w) eng.ContainsKey(w)), quest(2))
            Assert.That(answer(0, 0), [Is].EqualTo("The " & eng(lat(0)) & " " & eng(lat(2)) & " the " & eng(lat(1)) & "."), quest(2))
        Next
    End Sub

    ''' <summary>Each word: stem, ending row, then its twelve forms (six cases singular, plural).</summary>
    <TestCase("puell 0 puella,puella,puellam,puellae,puellae,puella,puellae,puellae,puellas,puellarum,puellis,puellis")>
    <TestCase("domin 1 dominus,domine,dominum,domini,domino,domino,domini,domini,dominos,dominorum,dominis,dominis")>
    <TestCase("puer 1 puer,puer,puerum,pueri,puero,puero,pueri,pueri,pueros,puerorum,pueris,pueris")>
    <TestCase("templ 2 templum,templum,templum,templi,templo,templo,templa,templa,templa,templorum,templis,templis")>
    <TestCase("rex 3 rex,rex,regem,regis,regi,rege,reges,reges,reges,regum,regibus,regibus")>
    <TestCase("nomen 4 nomen,nomen,nomen,nominis,nomini,nomine,nomina,nomina,nomina,nominum,nominibus,nominibus")>
    <TestCase("man 5 manus,manus,manum,manus,manui,manu,manus,manus,manus,manuum,manibus,manibus")>
    <TestCase("corn 6 cornu,cornu,cornu,cornus,cornu,cornu,cornua,cornua,cornua,cornuum,cornibus,cornibus")>
    <TestCase("r 7 res,res,rem,rei,rei,re,res,res,res,rerum,rebus,rebus")>
    <TestCase("noster 0 nostra,nostra,nostram,nostrae,nostrae,nostra,nostrae,nostrae,nostras,nostrarum,nostris,nostris")>
    <TestCase("noster 1 noster,noster,nostrum,nostri,nostro,nostro,nostri,nostri,nostros,nostrorum,nostris,nostris")>
    <TestCase("ingens 9 ingens,ingens,ingens,ingentis,ingenti,ingenti,ingentia,ingentia,ingentia,ingentium,ingentibus,ingentibus")>
    <TestCase("fort 8 fortis,fortis,fortem,fortis,forti,forti,fortes,fortes,fortes,fortium,fortibus,fortibus")>
    <TestCase("h 1 hic,hic,hunc,huius,huic,hoc,hi,hi,hos,horum,his,his")>
    <TestCase("ill 2 illud,illud,illud,illius,illi,illo,illa,illa,illa,illorum,illis,illis")>
    Public Sub NounStemEndGivesEveryCaseAndNumber(item As String)
        Dim parts = Split(item)
        Dim w = Row(parts(0))
        Dim kind As Short = If(word(w, 5) = "n", -1S, 1S)
        Dim forms = Enumerable.Range(0, 12).Select(Function(c) NounGrammar.NounStemEnd(CShort(parts(1)), CShort(c), w, kind, -1))
        Assert.That(String.Join(",", forms), [Is].EqualTo(parts(2)))
    End Sub

    ''' <summary>
    ''' With hl 0, 2, 3 or 4 the ending carries the colour of the subject, object, indirect object
    ''' or rest, underlined; below 0 the form is plain.
    ''' </summary>
    <TestCase(-5S, "puellam")>
    <TestCase(0S, "puell{\ul\cf6 am}")>
    <TestCase(2S, "puell{\ul\cf2 am}")>
    <TestCase(3S, "puell{\ul\cf10 am}")>
    <TestCase(4S, "puell{\ul\cf12 am}")>
    Public Sub NounStemEndMarksTheEndingInThePartColour(hl As Short, expected As String)
        Assert.That(NounGrammar.NounStemEnd(0, 2, Row("puell"), -1, hl), [Is].EqualTo(expected.Replace(" ", Chr(160))))
    End Sub

    ''' <summary>
    ''' Stem, person, tense, mood, voice, and q for a question or qn for a negative one; then the
    ''' Latin and English that VerbStemEnd returns.
    ''' </summary>
    <TestCase("ama 2 0 0 0 - amat||he loves")>
    <TestCase("ama 7 0 0 0 - amant||they love")>
    <TestCase("ama 0 0 0 0 - amo||I love")>
    <TestCase("mone 2 2 0 0 - monebat||he was warning")>
    <TestCase("reg 2 1 0 0 - reget||he will rule")>
    <TestCase("reg 0 1 0 0 - regam||I will rule")>
    <TestCase("audi 7 3 0 0 - audiverunt||they heard")>
    <TestCase("capi 2 0 0 1 - capitur||he is captured")>
    <TestCase("capi 1 0 0 1 - caperis||you (s) are captured")>
    <TestCase("reg 7 1 0 1 - regentur||they will be ruled")>
    <TestCase("ama 2 3 0 1 - amatus est||he was loved")>
    <TestCase("ama 3 3 0 1 - amata est||she was loved")>
    <TestCase("fave~ 2 3 0 1 - fautus est||he was favoured")>
    <TestCase("horta 2 0 0 2 - hortatur||he encourages")>
    <TestCase("ama 8 0 3 0 - amare||to love")>
    <TestCase("sum 2 0 0 0 - est||he is")>
    <TestCase("possum 2 0 0 0 - potest||he is able")>
    <TestCase("eo 2 0 0 0 - it||he goes")>
    <TestCase("eo 7 0 0 0 - eunt||they go")>
    <TestCase("fero 2 0 0 0 - fert||he carries")>
    <TestCase("fero 2 0 0 1 - fertur||he is carried")>
    <TestCase("volo 2 0 0 0 - vult||he wants")>
    <TestCase("ama 2 0 0 0 q amat||does he love")>
    <TestCase("sum 2 0 0 0 q est||is he")>
    <TestCase("sum 2 0 0 0 qn est||is he not")>
    Public Sub VerbStemEndGivesTheLatinAndEnglishForm(item As String)
        Dim p = Split(item, " ", 7)
        Dim w = Row(p(0))
        Assert.That(VerbGrammar.VerbStemEnd(w, VerbGrammar.FindConjugation(w), CShort(p(1)), CShort(p(2)), CShort(p(3)), CShort(p(4)),
                                            p(5) = "qn", p(5) <> "-", 1), [Is].EqualTo(p(6)))
    End Sub

    ''' <summary>
    ''' A level 2 test of list 1: a present-tense "we / you / they" verb reads as the "I" form, so its
    ''' one button stands for both and is marked by the person of the subject.
    ''' </summary>
    <Test>
    Public Sub ThePresentVerbButtonSharedWithIIsMarkedForTheSubjectsPerson()
        Form.VocabSel.Text = "1"
        Form.UserName3.Text = "Tester"
        levelopt = 1 : syn1opt = 6 : syn2opt = 0
        Form.StartTest.PerformClick()
        Dim plural = False, person = False, wanted As String
        For i = 1 To 300
            If plural And person Then Exit For
            activateform = True
            RaiseActivated(Forms.Test1)
            Dim verb = " " & Forms.Test1._Verb_0.Text & " "
            If codeq(1, 2, 0) <> 0 Or Not answer(0, 0).Contains(verb) Then Continue For
            If Not plural And codeq(0, 0, 0) >= 0 And codeq(1, 1, 0) = 7 Then
                BuildAnswer(answer(0, 0))
                wanted = "completely correct" : plural = True
            ElseIf Not person And codeq(0, 0, 0) = -2 And {1, 5, 6, 7}.Contains(codeq(1, 1, 0)) Then
                ' The answer stops after the verb, so its object is wrong.
                BuildAnswer(Left(answer(0, 0), InStr(answer(0, 0), verb) + verb.Length - 2))
                wanted = "You have got the Verb correct" : person = True
            Else
                Continue For
            End If
            Forms.Test1.OK.PerformClick()
            Assert.That(Forms.Test1.MarkComments.Text, Does.Contain(wanted), answer(0, 0))
            Forms.Test1.OK.PerformClick()
        Next
        IsExiting = True : Forms.Test1 = Nothing : IsExiting = False
        Form.Show()
        Assert.That(plural And person)
    End Sub

    ''' <summary>A verb's exception line links the references of its subject list even when its object list has none.</summary>
    <Test>
    Public Sub SubjectReferencesAreLinkedBesideAPlainObjectList()
        Assert.That({word(Row("duc"), 9), word(Row("duc"), 10)}, [Is].EqualTo({"ab", "|" & Row("rex") & "\"}))
    End Sub

    ''' <summary>
    ''' List 3's dative verb has no object nouns, so its draws fail; the verb keeps the dative "~" and
    ''' the "*" of its supine in the word table for later sentences.
    ''' </summary>
    <Test>
    Public Sub AFailedDrawKeepsTheVerbsMarkers()
        Dim fave = CShort(Enumerable.Range(1, P).First(Function(i) word(i, 3) = "favour"))
        SelectLists("1,3")
        levelopt = 1 : syn1opt = 2 : syn2opt = 0 : onlypassive = False
        For i = 1 To 300
            SetQuest(1)
            If selecterr Then Exit For
        Next
        Assert.That(selecterr)
        Assert.That({word(fave, 0), word(fave, 2)}, [Is].EqualTo({"fave~", "*faut"}))
    End Sub

    ''' <summary>Level 2 sentences of lists 1 and 2 with adjectives: an adjective found in a rejected
    ''' attempt is not taken into the next one.</summary>
    <Test>
    Public Sub AdjectivesAreDrawnAfreshForEachAttempt()
        SelectLists("1-2")
        levelopt = 2 : syn1opt = 7 : syn2opt = 16 : onlypassive = False
        For i = 1 To 3000
            SetQuest(1)
            Assert.That(selecterr, [Is].False)
        Next
    End Sub

    ''' <summary>With the indicative, the passive and both present and future offered, a third conjugation
    ''' "you (s)" passive present, which reads as the future too, is tagged.</summary>
    <Test>
    Public Sub ALatinFormOfTwoTensesIsTagged()
        moodopt = 1 : voicopt = 2 : tensopt = 3
        Try
            Assert.That(VerbGrammar.VerbStemEnd(Row("reg"), VerbGrammar.FindConjugation(Row("reg")), 1, 0, 0, 1, False, False, 1), Does.StartWith("regeris (Pres.)||"))
        Finally
            moodopt = 0 : voicopt = 0 : tensopt = 0
        End Try
    End Sub

    ''' <summary>
    ''' -ne joins the first word of a part, or the noun after the preposition of a rest part; the
    ''' coloured copy keeps the part's colour and closes its group.
    ''' </summary>
    <TestCase(0S, "puella", "puellane ", "{\cf6 puella{\cf11 ne} }")>
    <TestCase(4S, "a regibus fortibus", "a regibusne fortibus ", "{\cf12 a regibus{\cf11 ne} fortibus }")>
    Public Sub AddNeToPartJoinsNeToItsWord(part As Short, text As String, plain As String, coloured As String)
        sentencepart(part, 0) = text
        AddNeToPart(part, 1)
        Assert.That({quest(0), quest(1)}, [Is].EqualTo({plain, coloured}))
    End Sub

End Class
