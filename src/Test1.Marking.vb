' Runs the Test1 quiz form and marks one translation question at a time. Load builds the RTF
' prefix that the rich-text displays use. Activated reloads the test through LatinBasicSentence
' when activateform is already True, and Deactivate stops the MIDI and clears that flag. The OK
' button alternates between marking ("OK") and moving on ("Next"). Marking counts the marks
' available from the codeq clause codes, gives all of them for an exact text match, and otherwise
' gives per-clause credit through MarkAnswer, then updates the shared score, asked and toask
' counters. Closing asks QuitApp once, then shuts the whole application.
Option Strict On
Option Explicit On

Imports Microsoft.VisualBasic.PowerPacks
Imports VB = Microsoft.VisualBasic

Partial Friend Class Test1
    Inherits System.Windows.Forms.Form

    Public WithEvents Rating As Microsoft.VisualBasic.PowerPacks.OvalShape
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSound As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuMidi As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuWave As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSearch As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Shown and enabled over the form while Activated reloads the test, then hidden again, so the
    ''' half-refreshed question is not seen.
    ''' </summary>
    Public WithEvents CoverFrame As System.Windows.Forms.Panel
    Public WithEvents Loading As System.Windows.Forms.Label

    Private Sub Test1_Load(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Load
        ' Reset so the first FormClosing on this form asks QuitApp for confirmation.
        IsClosing = False

        '** rtf character headings for superscripts etc.
        rtfheader = "{\rtf1\ansi\ansicpg1252\deff0\deflang2057\deflangfe2057" &
            "{\fonttbl" &
            "{\f0\fswiss\fprq2\fcharset0 Arial;}" &
            "{\f1\fswiss\fprq2\fcharset0 Arial Narrow;}" &
            "{\f2\froman\fprq2\fcharset0 Times New Roman;}" &
            "{\f3\fdecor\fprq2\fcharset0 Comic Sans MS;}" &
            "{\f4\fmodern\fprq1\fcharset0 Courier New;}" &
            "{\f5\ftech\fprq2\fcharset2 Symbol;}" &
            "{\f6\fprq2\fcharset0 SPIonic;}}" &
            "{\colortbl;\red0\green0\blue0;\red0\green0\blue255;" &
            "\red0\green255\blue255;" &
            "\red0\green255\blue0;" &
            "\red255\green0\blue255;" &
            "\red255\green0\blue0;" &
            "\red255\green255\blue0;" &
            "\red255\green255\blue255;" &
            "\red0\green0\blue192;" &
            "\red0\green192\blue192;" &
            "\red0\green128\blue0;" &
            "\red192\green0\blue192;" &
            "\red192\green0\blue0;" &
            "\red192\green192\blue0;" &
            "\red128\green128\blue128;" &
            "\red192\green192\blue192;" &
            "\red255\green192\blue192;}" &
            "\viewkind4\uc1\pard\qc\b\cf0\f1\fs36 "

        ' F1 on this form opens the topic "/html/Test.htm" in the help file named by
        ' LatinBasicSentence.helpPath.
        HelpProvider1.HelpNamespace = LatinBasicSentence.helpPath
        HelpProvider1.SetShowHelp(Me, True)
        HelpProvider1.SetHelpNavigator(Me, HelpNavigator.Topic)
        HelpProvider1.SetHelpKeyword(Me, "/html/Test.htm")

        IsInitialized = True
    End Sub

    Private Sub Test1_Activated(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Me.Activated
        ' Setting TopMost on and straight off again brings the form to the front when another
        ' window is active, without leaving it always on top.
        If LatinBasicSentence.GetActiveWindow <> Handle Then
            TopMost = True
            TopMost = False
        End If

        ' Deactivate clears activateform, so the reload branch runs only when something has set
        ' the flag True again before this activation; otherwise this activation just sets it.
        If LatinBasicSentence.activateform = False Then
            LatinBasicSentence.activateform = True
        Else
            CoverFrame.Visible = True
            CoverFrame.Enabled = True
            ' Makes the EndHigh checkbox match the shared endhl setting before the test is
            ' reloaded.
            If LatinBasicSentence.endhl = True Then
                EndHigh.CheckState = System.Windows.Forms.CheckState.Checked
            Else
                EndHigh.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If
            LatinBasicSentence.LoadedInfo(0)
            LatinBasicSentence.TestInitialize(0, 0)
            ' Starts the MIDI only if it is not already playing, so reactivating the form does not
            ' restart it.
            If LatinBasicSentence.midiplaying = False Then LatinBasicSentence.LoadPlayMidi()
            SetQuestion()
            CoverFrame.Visible = False : CoverFrame.Enabled = False
        End If

    End Sub


    Private Sub Test1_Deactivate(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Me.Deactivate
        SoundPlayer.StopMidi()
        Timer1.Enabled = False
        LatinBasicSentence.activateform = False
    End Sub

    Protected Overrides Sub WndProc(ByRef m As Message)
        ' &H6 is WM_ACTIVATE, and a WParam of 0 means the form is losing the focus. Under Mono a
        ' modal dialog sets Enabled False on this form first, and the form then drops the message,
        ' so it still counts as active and its next Show raises no Activated. Taking it enabled
        ' raises Deactivate as on Windows, where a modal dialog leaves Enabled as it is.
        If m.Msg = &H6 AndAlso m.WParam = IntPtr.Zero AndAlso Not Enabled Then
            Enabled = True
            MyBase.WndProc(m)
            ' Puts Enabled back to False once the message is handled, so the modal dialog keeps
            ' this form disabled.
            Enabled = False
            Return
        End If
        MyBase.WndProc(m)
    End Sub


    Private Sub Test1_FormClosing(ByVal eventSender As Object, ByVal eventArgs As FormClosingEventArgs) Handles Me.FormClosing
        ' IsExiting is set below before Application.Exit, which raises FormClosing on every open
        ' form; this early exit stops each of them from asking to quit again.
        If LatinBasicSentence.IsExiting Then Exit Sub
        If IsClosing = False Then
            If LatinBasicSentence.QuitApp(0) Then
                SoundPlayer.StopMidi()
                IsClosing = True
            Else
                ' Cancelling keeps the form open when QuitApp returns False.
                eventArgs.Cancel = True
            End If
        End If
        '** ensure everything closes together
        If IsClosing Then
            LatinBasicSentence.IsExiting = True
            ' Without a running message loop, Application.Exit would not close anything, so End
            ' stops the process instead.
            If System.Windows.Forms.Application.MessageLoop Then
                System.Windows.Forms.Application.Exit()
            Else
                End
            End If
        End If

    End Sub

    Private Sub Test1_Resize(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Me.Resize
        ' Integer division centres MainFrame; if the frame is larger than the form, Left or Top
        ' becomes negative.
        MainFrame.Left = (MyClass.Width - MainFrame.Width) \ 2
        MainFrame.Top = (MyClass.Height - MainFrame.Height) \ 2
    End Sub

    Private Sub Hints1_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Hints1.Click
        If LatinBasicSentence.nosound = False Then
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play(My.Resources.SOUNDS_CLICK09, AudioPlayMode.Background)
        End If
        ' LEVELOPT below 5 shows the TransHints1 dialog, and 5 or above shows TransHints2.
        If LatinBasicSentence.LEVELOPT < 5 Then
            TransHints1.ShowDialog(Me)
        Else
            TransHints2.ShowDialog(Me)
        End If
    End Sub

    Private Sub OK_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles OK.Click
        If LatinBasicSentence.nosound = False Then
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play(My.Resources.SOUNDS_BIP06, AudioPlayMode.WaitToComplete)
        End If
        OK.Focus()
        TranslationHint.Visible = False
        ' The button caption is the state: "OK" marks the current answer and sets the caption to
        ' "Next", and any other caption loads the next question.
        If OK.Text = "OK" Then
            Frame5.Enabled = False
            Dim p As Short = 1 'only clause 1 is definite
            ' p is the number of marks available. Clause 1 always counts, clause 0 counts when its
            ' code is at least 0, and clauses 2 to 4 count under the same presence test that
            ' MarkAnswer uses. For example, with codeq(0,0,0) = -1, clause 2 present and clauses 3
            ' and 4 at -1, p = 2. The two tests must stay in step so the score never exceeds
            ' asked.
            If LatinBasicSentence.codeq(0, 0, 0) >= 0 Then p = CShort(p + 1)
            For i As Short = 2 To 4
                If LatinBasicSentence.codeq(i, 0, 0) >= 0 Or (LatinBasicSentence.codeq(i, 0, 0) = -2 And LatinBasicSentence.codeq(i, 3, 0) >= 0) Then
                    p = CShort(p + 1)
                End If
            Next i
            ' asked totals the available marks over all questions, while qasked counts the
            ' questions.
            LatinBasicSentence.asked = CShort(LatinBasicSentence.asked + p)
            LatinBasicSentence.qasked = CShort(LatinBasicSentence.qasked + 1)
            LatinBasicSentence.badenglish = False 'disallow dative translation with either no conditionals or category 2 or 3.
            If LatinBasicSentence.codeq(0, 0, 0) >= 0 And LatinBasicSentence.codeq(1, 1, 1) <> -1 And LatinBasicSentence.codeq(1, 1, 0) <> LatinBasicSentence.codeq(1, 1, 1) And (LatinBasicSentence.codeq(1, 2, 0) = 0 Or LatinBasicSentence.codeq(1, 2, 0) = 2 Or LatinBasicSentence.codeq(1, 2, 0) = 3) And LatinBasicSentence.dativeobject = False Then LatinBasicSentence.badenglish = True
            ' The match ignores case and must equal one of the two stored answers; a blank answer
            ' never matches, even if a stored answer is blank.
            If uans(0) <> "" And
                    (LCase(uans(0)) = LCase(LatinBasicSentence.answer(0, 0)) Or LCase(uans(0)) = LCase(LatinBasicSentence.answer(1, 0))) Then
                If LatinBasicSentence.nosound = False Then
                    My.Computer.Audio.Stop()
                    My.Computer.Audio.Play(My.Resources.SOUNDS_BEEPUP, AudioPlayMode.WaitToComplete)
                End If
                ' An exact text match earns every available mark, so the display shows p out of p.
                LatinBasicSentence.score = CShort(LatinBasicSentence.score + p)
                _Smiley_0.Visible = True
                Shape4.BackColor = ColorTranslator.FromOle(RGB(223, 255, 223))
                AnswerCorrect.BackColor = System.Drawing.ColorTranslator.FromOle(VB.RGB(223, 255, 223))
                AnswerCorrect.Visible = True
                ' rtfheader leaves its RTF group open, so each display appends its content and
                ' closes it with "}"; each \cf number selects an entry of the colour table built
                ' in Load, in order.
                AnswerCorrect.Rtf = rtfheader & "\f0\cf14+  \cf6C \cf11o \cf2r \cf6r \cf11e \cf2c \cf6t  \cf14+     \fs30" &
                    "\cf15(\cf12 " & (VB.Trim(VB.Str(p))) & " \cf10out of \cf9 " & (VB.Trim(VB.Str(p))) & "\cf15)}"
                Marking.Visible = True
                Analysis.Visible = True
                DisplayComments(p, p)
                DisplayAnalysis(LatinBasicSentence.score, LatinBasicSentence.asked)
            Else
                If LatinBasicSentence.nosound = False Then
                    My.Computer.Audio.Stop()
                    My.Computer.Audio.Play(My.Resources.SOUNDS_BUZZ02, AudioPlayMode.WaitToComplete)
                End If
                ' For a non-matching answer, MarkAnswer gives per-clause credit from 0 to p and
                ' flags the wrong clauses in userwrongpart.
                Dim Lscore As Short = MarkAnswer()
                LatinBasicSentence.score = CShort(LatinBasicSentence.score + Lscore)
                _Smiley_1.Visible = True
                Shape4.BackColor = ColorTranslator.FromOle(RGB(255, 223, 223))
                AnswerCorrect.BackColor = System.Drawing.ColorTranslator.FromOle(VB.RGB(255, 223, 223))
                AnswerCorrect.Visible = True
                Question.Rtf = rtfheader & LatinBasicSentence.quest(1) & "}"
                Marking.Visible = True
                Analysis.Visible = True
                DisplayComments(Lscore, p)
                DisplayAnalysis(LatinBasicSentence.score, LatinBasicSentence.asked)
            End If
            ' CShort(True) is -1, so the negated value picks answer column 1 when endhe is True
            ' and column 0 when it is False.
            If LatinBasicSentence.answer(1, -CShort(LatinBasicSentence.endhe)) <> "" Then
                AnswerCorrect.Visible = True
                ToggleAnswers.Visible = True
            End If
            LatinBasicSentence.ShowScore(0, LatinBasicSentence.score, LatinBasicSentence.asked, Me)
            OK.Text = "Next"
            ' toask counts the questions left; TestOver runs when it reaches 0, after this answer
            ' has been shown.
            LatinBasicSentence.toask = CShort(LatinBasicSentence.toask - 1)
            If LatinBasicSentence.toask = 0 Then
                LatinBasicSentence.TestOver(1, 0)
            End If
        Else
            SetQuestion()
            Frame5.Enabled = True
            Marking.Visible = False : Analysis.Visible = False
            ' qasked was already raised on marking, so qasked + 1 is the number of the question
            ' now shown.
            QNum2.Text = VB.Trim(VB.Str(LatinBasicSentence.qasked + 1))
            ToggleAnswers.Visible = False
            ' Clears the stored user answer parts and sets useradj back to -1 before the next
            ' answer is built.
            System.Array.Clear(LatinBasicSentence.useranswerpart, 0, LatinBasicSentence.useranswerpart.Length)
            LatinBasicSentence.useradj = -1
            AnswerUser.Rtf = ""
        End If
    End Sub

    ''' <summary>
    ''' Gives one point per clause the coded answer gets right and deducts a point for each extra
    ''' clause. In codeq the first index is the clause, the second the part, and the third is 0 for
    ''' the codes that decide which clauses are scored (as in OK_Click) and 1 for the codes compared
    ''' with them. Subtracting CShort(isRight) adds 1 when True (CShort(True) = -1) and 0 when
    ''' False.
    ''' </summary>
    Private Function MarkAnswer() As Short

        ' Compares coded user answer with coded correct answer and
        ' calculates score.

        System.Array.Clear(LatinBasicSentence.userwrongpart, 0, LatinBasicSentence.userwrongpart.Length)
        'clear wrong parts so that at the end of section display only errors shown.

        Dim lvscore As Short = 0 : Dim isRight As Boolean = True
        ' p is reused here as the part index within a clause.
        Dim i As Short, p As Short

        'first consider subjective of leading sentence  and subjective
        'of trailing sentence.
        For i = 0 To 4 'test for all possible parts
            If LatinBasicSentence.codeq(0, i, 0) <> LatinBasicSentence.codeq(0, i, 1) Then
                isRight = False
                Exit For
            End If
        Next i
        If Not isRight Then LatinBasicSentence.userwrongpart(0) = 1
        ' Clause 0 is always checked and flagged, but it scores only when its slot-0 code is at
        ' least 0.
        If LatinBasicSentence.codeq(0, 0, 0) >= 0 Then
            lvscore = CShort(lvscore - CShort(isRight))
        End If

        isRight = True

        If LatinBasicSentence.codeq(1, 0, 0) <> LatinBasicSentence.codeq(1, 0, 1) Then isRight = False
        ' Part 1 of clause 1 is compared only when clause 0's code is -2.
        If LatinBasicSentence.codeq(0, 0, 0) = -2 And LatinBasicSentence.codeq(1, 1, 0) <> LatinBasicSentence.codeq(1, 1, 1) Then isRight = False
        ' Part 2 is also right when slot 0 holds an alternative in part 4 (at least 0) that equals
        ' the slot-1 part 2; part 4 is not compared in any other way.
        If Not (LatinBasicSentence.codeq(1, 2, 0) = LatinBasicSentence.codeq(1, 2, 1) Or (LatinBasicSentence.codeq(1, 4, 0) >= 0 And LatinBasicSentence.codeq(1, 4, 0) = LatinBasicSentence.codeq(1, 2, 1))) Then isRight = False
        If LatinBasicSentence.codeq(1, 3, 0) <> LatinBasicSentence.codeq(1, 3, 1) Then isRight = False
        If isRight = False Then LatinBasicSentence.userwrongpart(1) = 1
        ' Clause 1 is scored on every question, matching the base mark in OK_Click.
        lvscore = CShort(lvscore - CShort(isRight))

        For i = 2 To 4
            If LatinBasicSentence.codeq(i, 0, 0) >= 0 Or (LatinBasicSentence.codeq(i, 0, 0) = -2 And LatinBasicSentence.codeq(i, 3, 0) >= 0) Then
                isRight = True
                For p = 0 To 4
                    If LatinBasicSentence.codeq(i, p, 0) <> LatinBasicSentence.codeq(i, p, 1) Then isRight = False : Exit For
                Next p
                If Not isRight Then LatinBasicSentence.userwrongpart(i) = 1
                lvscore = CShort(lvscore - CShort(isRight))
            ElseIf LatinBasicSentence.codeq(i, 0, 0) = -1 And LatinBasicSentence.codeq(i, 0, 1) <> -1 Then
                LatinBasicSentence.userwrongpart(i) = 1
                lvscore = CShort(lvscore - 1)
            End If
        Next i
        ' Penalties can push the total below zero; for example, clause 1 wrong plus one extra
        ' clause gives -1, which becomes 0 here.
        If lvscore < 0 Then lvscore = 0
        MarkAnswer = lvscore

    End Function

End Class
