''' <summary>
''' ProcessVocab's checks on a sentence file: an item with fewer than its eight comma-ended parts,
''' or a last item whose exception line is missing, is refused with the message that explains it.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class LoadErrorTests

    <TestCase("puell,puell,0,girl", "at line 3", "You have omitted one of the 8 parts of an item.")>
    <TestCase("duc,dux,duct,lead,led,led,1,x,-", "at line 4", "The line following a line with penultimate 'x' must")>
    Public Sub AFaultyItemIsRefused(item As String, where As String, why As String)
        Dim f = SententiaeLatinae.My.MyProject.Forms.SetUp
        Dim told = ""
        AnswerWhenOpen("MessageE", Sub(m)
                                       told = CType(m, MessageE).UserMInfo.Text
                                       CType(m, MessageE).Contin.PerformClick()
                                   End Sub)
        ClickWhenOpen("MessageEs", "Contin")
        LatinBasicSentence.nosound = True
        GetType(SetUp).GetMethod("ProcessVocab", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(f, {New ArrayList({"* Sententiae Latinae Data File", "#1 People", item})})
        Assert.That(told, Does.Contain(where).And.Contain(why))
        Assert.That(LatinBasicSentence.loaded, [Is].False)
    End Sub

End Class
