Imports System.IO
Imports System.Drawing.Printing
Imports SententiaeLatinae.LatinBasicSentence
Imports PrintCtrl = SententiaeLatinae.RichTextBoxPrintCtrl.RichTextBoxPrintCtrl

''' <summary>
''' Printing: RichTextBoxPrintCtrl.Print, Print 25 Sentences and Print Top 10. The two jobs print
''' through a PreviewPrintController, so no paper comes out, but Mono still asks for an installed
''' printer (CUPS with cups-pdf here).
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class PrintTests

    ''' <summary>Prints one Letter page, one-inch margins, onto a bitmap from charFrom.</summary>
    Private Shared Function PrintPage(box As PrintCtrl, charFrom As Integer) As Integer
        Using b As New Bitmap(850, 1100), g As Graphics = Graphics.FromImage(b)
            Return box.Print(charFrom, box.TextLength, New PrintPageEventArgs(g, New Rectangle(100, 100, 650, 900), New Rectangle(0, 0, 850, 1100), Nothing))
        End Using
    End Function

    Private Shared Function PreviewPages(doc As PrintDocument) As PreviewPrintController
        Assume.That(PrinterSettings.InstalledPrinters.Count, [Is].GreaterThan(0), "needs an installed printer")
        doc.PrintController = New PreviewPrintController()
        AnswerWhenOpen("Page Setup", Sub(setup)
                                         AnswerWhenOpen("Print", Sub(print) print.AcceptButton.PerformClick())
                                         setup.AcceptButton.PerformClick()
                                     End Sub)
        Return doc.PrintController
    End Function

    <Test>
    Public Sub Print25SentencesPrintsWorksheetThenAnswersPage()
        Dim f = SententiaeLatinae.My.MyProject.Forms.SetUp
        userstatus = 0
        f.Show()
        nosound = True
        f.LoadFile.PerformClick()
        Assert.That(loaded, [Is].True)
        Dim pages = PreviewPages(f.PrintDocument1)
        f.PrintSentences.PerformClick()
        Dim text = f.TempRTF.Text
        Assert.That(text, Does.StartWith("MELBEREN SENTENTIAE LATINAE TEST" & vbLf & "DEMO LIST 1"))
        Assert.That(text, Does.Contain(" 1." & vbTab).And.Contain(vbLf & "25." & vbTab))
        Assert.That(text, Does.Contain(ChrW(12) & "MELBEREN SENTENTIAE LATINAE TEST : ANSWERS"))
        Assert.That(pages.GetPreviewPageInfo().Length, [Is].GreaterThanOrEqualTo(2))
    End Sub

    <Test>
    Public Sub PrintTop10PrintsTheTableOnOnePage()
        Dim folder = Path.Combine(Path.GetTempPath(), "pt" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Try
            highf1 = Path.Combine(folder, "H1_t.txt")
            highheader = "T"
            userstatus = 0
            ZeroTopTen()
            Dim h = SententiaeLatinae.My.MyProject.Forms.HighScore
            h.Show()
            nosound = True
            Dim pages = PreviewPages(h.PrintDocument1)
            h.Print10.PerformClick()
            Assert.That(pages.GetPreviewPageInfo().Length, [Is].EqualTo(1))
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Test>
    Public Sub PrintTop10WithoutItsFileShowsPrintingError()
        highf1 = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".txt")
        userstatus = 0
        Dim h = SententiaeLatinae.My.MyProject.Forms.HighScore
        h.Show()
        nosound = True
        Dim shown = ""
        AnswerWhenOpen("MessageE", Sub(m)
                                       shown = m.Controls("UserMInfo").Text
                                       CType(m.Controls("Contin"), Button).PerformClick()
                                   End Sub)
        h.Print10.PerformClick()
        Assert.That(shown, Does.StartWith("A printing error has occurred;" & vbCr & "(53 : "))
    End Sub

    ''' <summary>
    ''' With "up to 20 questions" ticked, a printed table drops Ann's 20/24 and the zero rows: the
    ''' page holds the title, Updated and two heading lines, then Bob's 12/12 alone.
    ''' </summary>
    <TestCase("Print10"), TestCase("Print250")>
    Public Sub PrintedTableKeepsOnlyScoresOutOf20OrLess(button As String)
        Dim folder = Path.Combine(Path.GetTempPath(), "pt" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Try
            highf1 = Path.Combine(folder, "H1_t.txt") : highf2 = Path.Combine(folder, "H2_t.txt")
            highheader = "T" : userstatus = 0 : passwordok = True : nosound = True
            ZeroTopTen() : ZeroTop250()
            For Each result In {"Ann 20 24 500", "Bob 12 12 400"}
                Dim p = result.Split(" "c)
                nameofuser = p(0) : score = p(1) : asked = p(2) : totalscore = p(3)
                ClickWhenOpen("WellDone", "Contin")
                UpdateHighScores(1)
            Next
            Dim h = SententiaeLatinae.My.MyProject.Forms.HighScore
            h.Show()
            RaiseActivated(h)
            h.Under20Q.CheckState = CheckState.Checked
            Dim pages = PreviewPages(h.PrintDocument1)
            CType(h.Controls(button), Button).PerformClick()
            ' Printed lines are the bands of dark pixels down the left of the page.
            Dim page = CType(pages.GetPreviewPageInfo()(0).Image, Bitmap), lines = 0, inked = False
            For y = 0 To page.Height - 1
                Dim ink = Enumerable.Range(0, 200).Any(Function(x) page.GetPixel(x, y).GetBrightness() < 0.5)
                If ink And Not inked Then lines += 1
                inked = ink
            Next
            Assert.That(lines, [Is].EqualTo(5))
        Finally
            SententiaeLatinae.My.MyProject.Forms.HighScore = Nothing
            Directory.Delete(folder, True)
        End Try
    End Sub

    ''' <summary>
    ''' A few lines fit on the page; many lines, or one paragraph that wraps past the page, stop
    ''' inside the text, and printing on from there reaches the end.
    ''' </summary>
    <TestCase("\line ", 3, False)>
    <TestCase("\line ", 200, True)>
    <TestCase(" ", 1000, True)>
    Public Sub PrintReturnsWhereThePageEnds(separator As String, count As Integer, overflows As Boolean)
        Dim box As New PrintCtrl With {.Rtf = "{\rtf1\ansi{\fonttbl{\f0 Arial;}}\f0\fs20 " & String.Join(separator, Enumerable.Repeat("servus dominum amat", count)) & "\par}"}
        Dim pos = PrintPage(box, 0)
        If overflows Then
            Assert.That(pos, [Is].GreaterThan(0).And.LessThan(box.TextLength))
            For pages = 2 To 20
                If pos < box.TextLength Then pos = PrintPage(box, pos)
            Next
        End If
        Assert.That(pos, [Is].EqualTo(box.TextLength))
    End Sub

    <Test>
    Public Sub PageBreakEndsThePage()
        Dim box As New PrintCtrl With {.Rtf = "{\rtf1\ansi A\line \page B\par}"}
        Dim b = box.Text.IndexOf("B")
        Assert.That(PrintPage(box, 0), [Is].EqualTo(b))
        Assert.That(PrintPage(box, b), [Is].EqualTo(box.TextLength))
    End Sub

End Class
