' Builds and shows the user's answer to a translation question, loads each new question, writes
' translation hints and handles the form's timers, keys and menu items. UserAnswerJoin joins the
' chosen answer parts twice, as plain text in uans(0) and as colour-coded RTF in uans(1), and
' shows one of them in AnswerUser according to endhe; for a question it moves an auxiliary verb to
' the front or adds Do, Does or Did. SetQuestion resets the answer boxes, smileys and hint state,
' and sets verbindex to -1, which the answer builder reads. Each non-empty RTF written to a box is
' rtfheader, a body and a closing brace.
Partial Class Test1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Row of useranswerpart is the sentence part, and row 0 is placed as the subject. The column
    ''' -(useradj = row) is 1 when useradj equals that row and 0 otherwise, so useradj picks the one
    ''' row read from its second column; useradj = Nothing compares with 0, so row 0 follows the
    ''' same rule.
    ''' </summary>
    Private Sub UserAnswerJoin()
        Dim uansparts(1) As String, prefixes(2) As String
        ' Any ! or ? typed into the English part is removed; the end mark is set only from
        ' verbrightchar after joining.
        If InStr(useranswerpart(1, 0), "!") > 0 Then useranswerpart(1, 0) = Replace(useranswerpart(1, 0), "!", "")
        If InStr(useranswerpart(1, 0), "?") > 0 Then useranswerpart(1, 0) = Replace(useranswerpart(1, 0), "?", "")
        Dim row As Short
        ' Array.Clear sets both strings to Nothing, which VB concatenation treats as empty, so the
        ' appends below start blank.
        Array.Clear(uans, 0, uans.Length)
        If Not que Or useranswerpart(0, -(useradj = Nothing)) = "" Or useranswerpart(1, 0) = "" Then
            ' Not a question, or the first or the English part of the answer is empty:
            ' join the parts as they stand.
            If endhe Then
                ' The RTF non-breaking space \~ closes the \cf6 control word in place of a plain
                ' space, so the opening subject has no " The " or " He}" pattern and keeps its
                ' capital at the lower-casing step.
                If useranswerpart(0, -(useradj = Nothing)) <> "" Then uans(1) = "{\cf6\~" & useranswerpart(0, -(useradj = Nothing)) & "} "
                If useranswerpart(1, 0) <> "" Then uans(1) = uans(1) & "{\cf11 " & useranswerpart(1, 0) & "} "
            End If
            For row = 0 To 1
                ' Plain version: subject, then verb, each followed by one space only when filled.
                uans(0) = uans(0) & useranswerpart(row, -(useradj = row))
                If useranswerpart(row, -(useradj = row)) <> "" Then uans(0) = uans(0) & " "
            Next
        Else

            Array.Clear(uansparts, 0, uansparts.Length)
            Array.Clear(prefixes, 0, prefixes.Length)

            ' For a question, check whether the English part starts with an auxiliary verb
            ' (am, is, be, are, was, had, were, will).
            prefixes(0) = Microsoft.VisualBasic.Left(useranswerpart(1, 0), 3)
            prefixes(1) = Microsoft.VisualBasic.Left(useranswerpart(1, 0), 4)
            prefixes(2) = Microsoft.VisualBasic.Left(useranswerpart(1, 0), 5)
            ' Prefixes include the trailing space, so only a whole first word matches. Example:
            ' "were carrying" matches "were ", and the split below gives "Were" and "carrying", so
            ' the answer reads "Were <subject> carrying".
            If prefixes(0) = "am " Or prefixes(0) = "is " Or prefixes(0) = "be " Or prefixes(1) = "are " Or prefixes(1) = "was " Or prefixes(1) = "had " Or _
                    prefixes(2) = "were " Or prefixes(2) = "will " Then

                ' Move the auxiliary verb in front of the subject.
                uansparts(0) = Mid(useranswerpart(1, 0), InStr(useranswerpart(1, 0), " ") + 1)
                ' The text before the first space is the auxiliary; only its first letter is
                ' capitalised.
                uansparts(1) = Microsoft.VisualBasic.Left(useranswerpart(1, 0), InStr(useranswerpart(1, 0), " ") - 1)
                uansparts(1) = UCase(Microsoft.VisualBasic.Left(uansparts(1), 1)) & Mid(uansparts(1), 2)

            Else

                ' Otherwise form the question with Do, Does or Did.
                If verbindex = 0 Or verbindex = 1 Then uansparts(1) = "Do"
                If verbindex = 2 Then uansparts(1) = "Does"
                If verbindex = 5 Or verbindex = 6 Then uansparts(1) = "Did"
                ' verbindex 0 or 1 gives Do, 2 gives Does, 5 or 6 gives Did; any other value
                ' leaves uansparts(1) empty from the Clear above. With verbindex 2, stem carry and
                ' subject The boy this gives Does The boy carry, lowered later to Does the boy
                ' carry.
                uansparts(0) = presentstem
                If neg Then uansparts(0) = "not " & presentstem
            End If

            ' Here the subject group opens with a plain space, so a leading The or He is lowered
            ' later, as it no longer starts the sentence.
            If endhe Then uans(1) = "{\cf11 " & uansparts(1) & "} {\cf6 " & useranswerpart(0, -(useradj = Nothing)) & _
                "} {\cf11 " & uansparts(0) & "} "
            uans(0) = uansparts(1) & " " & useranswerpart(0, -(useradj = Nothing)) & " " & uansparts(0) & " "

        End If

        For row = 2 To 4
            If endhe Then
                ' Rows 2 to 4 take colours cf2, cf10 and cf12, each group followed by a space only
                ' when filled; the plain version gets the same words.
                If row = 2 And useranswerpart(2, -(useradj = 2)) <> "" Then uans(1) = uans(1) & "{\cf2 " & useranswerpart(2, -(useradj = 2)) & "}"
                If row = 3 And useranswerpart(3, -(useradj = 3)) <> "" Then uans(1) = uans(1) & "{\cf10 " & useranswerpart(3, -(useradj = 3)) & "}"
                If row = 4 And useranswerpart(4, -(useradj = 4)) <> "" Then uans(1) = uans(1) & "{\cf12 " & useranswerpart(4, -(useradj = 4)) & "}"
                If useranswerpart(row, -(useradj = row)) <> "" Then uans(1) = uans(1) & " "
            End If
            uans(0) = uans(0) & useranswerpart(row, -(useradj = row))
            If useranswerpart(row, -(useradj = row)) <> "" Then uans(0) = uans(0) & " "
        Next

        Dim nstring As String
        For row = 0 To 1
            uans(row) = Trim(uans(row))
            ' Repeats until no double space remains, so gaps left by empty parts collapse to one
            ' space.
            Do
                uans(row) = Replace(uans(row), "  ", " ")
            Loop Until InStr(uans(row), "  ") = Nothing

            If uans(row) <> "" Then
                uans(row) = uans(row) & "."
                ' The full stop becomes ! or ? only once a verb is chosen; verbindex -1, set by
                ' SetQuestion, keeps the full stop.
                If verbindex > -1 Then
                    If verbrightchar = "!" Then uans(row) = Replace(uans(row), ".", "!")
                    If verbrightchar = "?" Then uans(row) = Replace(uans(row), ".", "?")
                End If

                ' Lower-case words that do not start the sentence.
                nstring = " "
                ' In the RTF version a pronoun subject ends with the closing brace of its colour
                ' group, so pronouns are matched by the brace there. Every pattern starts with a
                ' space, so the first word after Trim keeps its capital.
                If row = 1 Then nstring = "}"
                uans(row) = Replace(uans(row), " The ", " the ")
                uans(row) = Replace(uans(row), " This ", " this ")
                uans(row) = Replace(uans(row), " These ", " these ")
                uans(row) = Replace(uans(row), " That ", " that ")
                uans(row) = Replace(uans(row), " Those ", " those ")
                uans(row) = Replace(uans(row), " My ", " my ")
                uans(row) = Replace(uans(row), " Your ", " your ")
                uans(row) = Replace(uans(row), " Our ", " our ")
                uans(row) = Replace(uans(row), " You ", " you ")
                uans(row) = Replace(uans(row), " S/he" & nstring, " s/he" & nstring)
                uans(row) = Replace(uans(row), " He" & nstring, " he" & nstring)
                uans(row) = Replace(uans(row), " She" & nstring, " she" & nstring)
                uans(row) = Replace(uans(row), " It" & nstring, " it" & nstring)
                uans(row) = Replace(uans(row), " We" & nstring, " we" & nstring)
                uans(row) = Replace(uans(row), " They" & nstring, " they" & nstring)
            End If
        Next

        If endhe Then
            nstring = ""
            ' \fs32 sets a smaller font for long answers; the RTF limit is higher because its
            ' control words count toward the length.
            If Len(uans(1)) > 115 Then nstring = "\fs32 "
            ' rtfheader opens the RTF group, and the "}" appended here closes it. The single-line boxes
            ' take no \par: under Mono it adds an empty second line that stops a partly uncovered box
            ' redrawing its text.
            AnswerUser.Rtf = rtfheader & nstring & uans(1) & "}"
        Else
            nstring = ""
            If Len(uans(0)) > 80 Then nstring = "\fs32 "
            AnswerUser.Rtf = rtfheader & nstring & uans(0) & "}"
        End If

    End Sub

    Private Sub ToggleAnswers_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        ToggleAnswers.Click
        ' anscorr alternates between 0 and 1. SetQuestion shows row 0 and resets anscorr to 0, so
        ' the first click shows row 1 and the next returns to row 0. The -endhe column is 1 when
        ' endhe is True.
        If anscorr = Nothing Then
            AnswerCorrect.Rtf = rtfheader & answer(1, -endhe) & "}"
            anscorr = 1
        Else
            AnswerCorrect.Rtf = rtfheader & answer(0, -endhe) & "}"
            anscorr = Nothing
        End If
    End Sub

    Private Sub Quit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        Quit.Click
        EndTest(0)
    End Sub

    Private Sub SetQuestion()
        SetQuest(0)
        ' On a selection error the form is hidden and SetUp shown instead of loading the question.
        If selecterr Then
            ' If sentence selection error, tell user - end program.
            MessageE.UserMInfo.Text = selerr
            MessageE.ShowDialog(Me)
            Me.Hide()
            SetUp.Show()
        Else
            ' endhl True gives 2 - 2 * 1 = 0, so quest(0) is shown; False gives quest(2).
            ' EndHigh_CheckStateChanged uses the same index.
            Question.Rtf = rtfheader & quest(2 - (2 * -endhl)) & "}"
            AnswerUser.Rtf = ""
            Shape4.BackColor = ColorTranslator.FromOle(RGB(255, 255, 255))
            AnswerCorrect.BackColor = ColorTranslator.FromOle(RGB(255, 255, 255))
            AnswerCorrect.Visible = False
            AnswerCorrect.Rtf = rtfheader & answer(0, -endhe) & "}"
            ' Keeps ToggleAnswers in step with the row 0 answer just loaded.
            anscorr = Nothing
            TranslationHint.Visible = False
            Hints0.Visible = False
            ' trhint is -1 while hints are off and 0 when they are on.
            trhint = -1
            If thint Then
                TranslationHint.Visible = True
                Hints0.Visible = True
                trhint = Nothing
            End If
            ' With no argument N defaults to 0, so each new question starts at the first hint.
            ShowTranslationHint()
            OK.Text = "OK"
            _Smiley_0.Visible = False
            _Smiley_1.Visible = False
            ' -1 marks that no verb or subject is chosen yet; UserAnswerJoin then keeps the full
            ' stop and supplies no Do, Does or Did.
            verbindex = -1
            subjectindex = -1
        End If
    End Sub

    ''' <summary>
    ''' Writes hint N to TranslationHint as RTF from a start and an end fragment. It does nothing
    ''' while thint is off, and an N outside 0 to 9 gives the no-hint message.
    ''' </summary>
    Private Sub ShowTranslationHint(Optional ByVal N As Short = Nothing)
        If Not thint Then Exit Sub
        Dim hintStart, hintEnd As String
        Select Case N
            Case 0
                hintStart = "\f1\fs28\cf2 Work out the \cf13 ending of the verb \cf2 first to get the "
                hintEnd = "\cf11 person\cf2 , \cf11 number\cf2 , \cf11 tense\cf2 , and \cf11 voice"
                ' levelopt 4 drops voice; below 4 the person list is shown, with tense added only
                ' at levels 2 and 3, so level 1 ends after the list. Levels above 4 keep all four.
                If levelopt = 4 Then hintEnd = "\cf11 person\cf2 , \cf11 number\cf2 , and \cf11 tense"
                If levelopt < 4 Then
                    hintEnd = "\cf11 person \cf2 / \cf11 number \cf2 (\cf12 I\cf2 , \cf12 you (s)\cf2 , \cf12 he/she/it\cf2 , \cf12 we\cf2 , \cf12 you (p)\cf2 , \cf12 they\cf2 )"
                    If levelopt = 2 Or levelopt = 3 Then
                        hintEnd = hintEnd & " and \cf11 tense"
                    End If
                End If
                hintEnd = hintEnd & "\cf2 ."

            Case 1
                hintStart = "\f1\fs28\cf2 As you have chosen a \cf13 Singular Subject\cf2 , "
                hintEnd = "check that the \cf11 verb \cf2 has a \cf13 'he/she/it' \cf2 ending to agree with it."

            Case 2
                hintStart = "\f1\fs28\cf2 As you have chosen a \cf13 Plural Subject\cf2 , "
                hintEnd = "check that the \cf11 verb \cf2 has a \cf13 'they' \cf2 ending to agree with it."

            Case 3
                hintStart = "\f1\fs28\cf2 If the \cf11 verb \cf2 has a \cf13 'I'\cf2 , \cf13 'we'\cf2 , or \cf13 'you' \cf2 ending, "
                hintEnd = "this ending is the \cf13 Subject \cf2 of the sentence."

            Case 4
                hintStart = "\f1\fs28\cf2 If the \cf11 verb \cf2 has a \cf13 'he/she/it' \cf2 ending, "
                hintEnd = "see if there is a \cf13 Singular Subject \cf2 to agree with it."

            Case 5
                hintStart = "\f1\fs28\cf2 If the \cf11 verb \cf2 has a \cf13 'they' \cf2 ending, "
                hintEnd = "see if there is a \cf13 Plural Subject \cf2 to agree with it."

            Case 6
                hintStart = "\f1\fs28\cf2 Find the \cf13 Object \cf2 (if any) \cf12  [Usual endings:- \cf11 -am/-um/-em \cf10 (Sing.)" & _
                    "\cf12 , \cf11 -as/-os/-a \cf10 (Plur.)\cf12 ]\cf2 ."
                hintEnd = ""

            Case 7
                hintStart = "\f1\fs28\cf2 Look for an \cf13 Indirect Object \cf2 if the verb means e.g. "
                hintEnd = "\cf11 say\cf2 , \cf11 reply\cf2 , \cf11 give\cf2 , \cf11 hand over\cf2 , \cf11 show \cf10 (to ...)\cf2" & _
                    " ; or \cf11 prepare \cf10 (for ...)\cf2 ."

            Case 8
                hintStart = "\f1\fs28\cf2 If there are any words left to translate, these will be the \cf13 Rest \cf2 " & _
                    "(usually a \cf11 Prepositional Phrase \cf2 or an \cf11 Adverb\cf2 )."
                hintEnd = ""

            Case 9
                hintStart = "\f1\fs28\cf2 Always work out the \cf13 Subject \cf2 with the \cf13 Verb \cf2 "
                hintEnd = "as \cf12 the ending of the Verb must always be or agree with the Subject \cf2."

            Case Else
                hintStart = "\f1\fs28\cf10 (No translation hint available.)"
                hintEnd = ""
        End Select
        TranslationHint.Rtf = rtfheader & hintStart & hintEnd & "}"
    End Sub

    Private Sub EndHigh_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        EndHigh.CheckStateChanged
        ' Skips the state changes made while the form is being set up, so they neither click nor
        ' redraw.
        If Not IsInitialized Then Exit Sub
        If Not nosound Then
            ' Stopping first cuts off any sound still playing, so the click starts at once.
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play( _
        My.Resources.SOUNDS_CLICK05, AudioPlayMode.Background)
        End If
        If EndHigh.CheckState = CheckState.Checked Then
            endhl = True
        Else
            endhl = Nothing
        End If
        Question.Rtf = rtfheader & quest(2 - (2 * -endhl)) & "}"
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        Timer1.Tick
        seconds = seconds + 1
        ' Example: score 10 after 120 ticks gives Int(600 / 120) = 5.
        speed = Int((score * 60) / seconds)
        If countdownon Then
            ' Val gives 0 for text that is not numeric, which takes the TestOver path.
            Dim timeleft As Short = Val(TimeLeft2.Text)
            If timeleft > Nothing Then
                timeleft = timeleft - 1
                TimeLeft2.Text = Trim(Str(timeleft))
            Else
                ' modalopen holds TestOver back while a dialog is open.
                If Not modalopen Then TestOver(1, 1)
            End If
        End If
    End Sub

    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        Timer2.Tick
        ' Playback is checked on each tick only when a MIDI file exists and music is on.
        If midiexists And Not nomusic Then CheckMidi(midiplayed, midistartpoint, midiendpoint)
    End Sub

    Private Sub Test1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F3 and F4 run the same toggles as the MIDI and Wave menu items.
        If e.KeyCode = Keys.F3 Then ToggleMidi()
        If e.KeyCode = Keys.F4 Then ToggleWave()
    End Sub

    Private Sub mnuExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        ' End closes the application at once, and only when QuitApp(0) returns True.
        If QuitApp(0) Then
            End
        End If
    End Sub

    Private Sub mnuSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSearch.Click
        ' Sends F1 and waits for it to be handled, so the search item uses the same F1 handling as
        ' a key press.
        SendKeys.SendWait("{F1}")
    End Sub

    Private Sub mnuMidi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuMidi.Click
        ToggleMidi()
    End Sub

    Private Sub mnuWave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuWave.Click
        ToggleWave()
    End Sub

End Class
