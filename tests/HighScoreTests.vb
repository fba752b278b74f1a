Imports System.IO
Imports SententiaeLatinae.LatinBasicSentence

''' <summary>The top 10 / top 250 tables (UpdateHighScores, the HighScore window) and the network user.</summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class HighScoreTests

    Private folder As String

    <SetUp>
    Public Sub UseEmptyTables()
        Forms.HighScore = Nothing
        folder = Path.Combine(Path.GetTempPath(), "hs" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        highf1 = Path.Combine(folder, "H1_t.txt")
        highf2 = Path.Combine(folder, "H2_t.txt")
        nosound = True
        userstatus = 0
        ZeroTopTen()
        ZeroTop250()
    End Sub

    <TearDown>
    Public Sub RemoveTables()
        Forms.HighScore = Nothing
        Directory.Delete(folder, True)
    End Sub

    ''' <summary>Ends a test with this result through UpdateHighScores and gives back the dialog's message.</summary>
    Private Function Finish(name As String, right As Short, marks As Short, total As Double, dialog As String) As String
        Dim shown = ""
        nameofuser = name : score = right : asked = marks : totalscore = total
        AnswerWhenOpen(dialog, Sub(f)
                                   shown = String.Join(" ", f.Controls.Find("_Message_0", True).Concat(f.Controls.Find("UserMInfo", True)).Select(Function(c) c.Text))
                                   CType(f.Controls.Find("Contin", True)(0), Button).PerformClick()
                               End Sub)
        UpdateHighScores(1)
        Return shown
    End Function

    ''' <summary>Gives every row of a zeroed table the score 1000.</summary>
    Private Sub Fill(table As String)
        File.WriteAllLines(table, File.ReadAllLines(table).Select(Function(l) l.Replace("            0", "         1000")))
    End Sub

    ''' <summary>full names the tables filled with higher scores first.</summary>
    <TestCase("", 20, 24, "WellDone", "You're in the top 10.", True, True)>
    <TestCase("", 5, 30, "MessageHs", "will not be added", False, False)>
    <TestCase("", 8, 8, "MessageHs", "will not be added", False, False)>
    <TestCase("10 250", 12, 12, "WellDone", "You got everything right", False, False)>
    <TestCase("250", 20, 24, "WellDone", "You're in the top 10.", True, False)>
    Public Sub ScoreGoesIntoTheTablesOrTellsWhyNot(full As String, right As Short, marks As Short, dialog As String,
                                                    message As String, top10 As Boolean, top250 As Boolean)
        If full.Contains("10 ") Then Fill(highf1)
        If full.Contains("250") Then Fill(highf2)
        Dim before250 = File.ReadAllText(highf2)
        Assert.That(Finish("Ann", right, marks, 500, dialog), Does.Contain(message))
        Assert.That(File.ReadAllLines(highf1)(4).StartsWith(" 1  Ann"), [Is].EqualTo(top10))
        Assert.That(File.ReadAllLines(highf2)(4).StartsWith("  1  Ann"), [Is].EqualTo(top250))
        If Not top250 Then Assert.That(File.ReadAllText(highf2), [Is].EqualTo(before250))
    End Sub

    ''' <summary>A table that cannot be written, here in a missing folder, gives the error and the
    ''' program's End instead of a retry for ever; End runs in a child run of this test.</summary>
    <Test>
    Public Sub AnUnwritableTableEndsTheProgram()
        If Environment.GetEnvironmentVariable("SL_CHILD") Is Nothing Then
            Assert.That(EndedInAChild("AnUnwritableTableEndsTheProgram"))
            Return
        End If
        highf1 = Path.Combine(folder, "gone", "H1_t.txt")
        Finish("Ann", 20, 24, 500, "WellDone")
    End Sub

    ''' <summary>Ann has 25 out of 30, Bob 12 out of 12; both today.</summary>
    <TestCase("none", True, True), TestCase("up to 20", False, True), TestCase("other day", False, False), TestCase("today", True, True)>
    Public Sub FiltersHideAndShowRows(filter As String, ann As Boolean, bob As Boolean)
        Finish("Ann", 25, 30, 500, "WellDone")
        Finish("Bob", 12, 12, 300, "WellDone")
        Forms.HighScore.Show()
        RaiseActivated(Forms.HighScore)
        Select Case filter
            Case "up to 20" : Forms.HighScore.Under20Q.CheckState = CheckState.Checked
            Case "other day", "today"
                Forms.HighScore.DateOnly.Checked = True
                Forms.HighScore.DateOnly.Value = If(filter = "today", Today, Today.AddDays(-1))
        End Select
        Assert.That(Forms.HighScore._UserName_0.Visible And Forms.HighScore.TopTotals.Text.Contains("Ann"), [Is].EqualTo(ann))
        Assert.That(Forms.HighScore._UserName_1.Visible And Forms.HighScore.TopTotals.Text.Contains("Bob"), [Is].EqualTo(bob))
        Assert.That(Forms.HighScore._UserName_2.Visible, [Is].EqualTo(filter = "none" Or filter = "today"))
    End Sub

    <TestCase("Clear10"), TestCase("Clear250")>
    Public Sub ClearEmptiesATable(button As String)
        Finish("Ann", 25, 30, 500, "WellDone")
        Forms.HighScore.Show()
        RaiseActivated(Forms.HighScore)
        ClickWhenOpen("MessageQs", "Yes")
        CType(Forms.HighScore.Controls(button), Button).PerformClick()
        Dim table = If(button = "Clear10", highf1, highf2)
        Assert.That(File.ReadAllText(table), Does.Not.Contain("Ann"))
        Assert.That(File.ReadAllText(If(button = "Clear10", highf2, highf1)), Does.Contain("Ann"))
        Assert.That(Forms.HighScore.Controls(button).Enabled, [Is].False)
    End Sub

    ''' <summary>The score window's activation that a window manager still has queued when the top 10 is
    ''' cleared, as after the clear's question, reloads the rows from the file; they stay empty.</summary>
    <Test>
    Public Sub QueuedActivationDuringClearKeepsTheEmptyRows()
        Finish("Ann", 25, 30, 500, "WellDone")
        Forms.HighScore.Show()
        RaiseActivated(Forms.HighScore)
        Forms.HighScore.BeginInvoke(Sub() SendActivate(Forms.HighScore, 1))
        ZeroTopTen()
        Application.DoEvents()
        Assert.That(Forms.HighScore._UserName_0.Text, Does.Not.Contain("Ann"))
    End Sub

    ''' <summary>The network version takes the login in the format of Files\NameFormat.txt and the passwords from Files\Password.txt.</summary>
    <TestCase("ULU", "alpha", "beta"), TestCase("UL", Nothing, Nothing), TestCase(Nothing, Nothing, Nothing)>
    Public Sub NetworkUserNameAndPasswords(format As String, first As String, second As String)
        Dim files = Path.Combine(Path.GetDirectoryName(GetType(HighScore).Assembly.Location), "Files")
        Dim u = Environment.UserName
        Try
            If format IsNot Nothing Then File.WriteAllText(Path.Combine(files, "NameFormat.txt"), format & vbCrLf)
            If first IsNot Nothing Then File.WriteAllLines(Path.Combine(files, "Password.txt"), {first, second})
            usernameformat = Nothing
            userstatus = 2
            Initialize()
            Assert.That(nameofuser, [Is].EqualTo(If(format = "ULU", u.Substring(0, 1).ToUpper() & u.Substring(1, u.Length - 2).ToLower() & u.Substring(u.Length - 1).ToUpper(),
                                                 If(format = "UL", u.Substring(0, 1).ToUpper() & u.Substring(1).ToLower(), u.ToUpper()))))
            Assert.That(password1 = If(first, "password") And password2 = If(second, "password") And Not passwordok)
        Finally
            File.Delete(Path.Combine(files, "NameFormat.txt"))
            File.Delete(Path.Combine(files, "Password.txt"))
            userstatus = 0 : passwordok = True
        End Try
    End Sub

End Class
