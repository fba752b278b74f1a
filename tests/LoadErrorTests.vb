''' <summary>
''' ProcessVocab's checks on a sentence file: an item with fewer than its eight comma-ended parts
''' is refused with the message that names them.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class LoadErrorTests

    <Test>
    Public Sub AnItemWithTooFewPartsIsRefused()
        Dim f = SententiaeLatinae.My.MyProject.Forms.SetUp
        Dim told = ""
        AnswerWhenOpen("MessageE", Sub(m)
                                       told = CType(m, MessageE).UserMInfo.Text
                                       CType(m, MessageE).Contin.PerformClick()
                                   End Sub)
        ClickWhenOpen("MessageEs", "Contin")
        LatinBasicSentence.nosound = True
        GetType(SetUp).GetMethod("ProcessVocab", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(f, {New ArrayList({"* Sententiae Latinae Data File", "#1 People", "puell,puell,0,girl"})})
        Assert.That(told, Does.Contain("at line 3").And.Contain("You have omitted one of the 8 parts of an item."))
        Assert.That(LatinBasicSentence.loaded, [Is].False)
    End Sub

End Class
