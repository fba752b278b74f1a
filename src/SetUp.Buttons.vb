' Handles the setup form's buttons: starting a test, printing a 25-sentence test with its answer
' page, showing or hiding the high-score window, and loading a sentence list file. Starting and
' printing share the same checks (a list is loaded and syn1opt has a sentence type set), then run
' CountTestWords and WordSelInit before any sentence is drawn, stopping when usererr is set.
' Print25 builds one RTF string into TempRTF, and the PrintDocument1 events page it out, carrying
' the next character offset in checkprint from BeginPrint through each PrintPage. LoadFile reads
' the chosen file's lines into a list for ProcessVocab and sets fileP and fileN, which other
' handlers test.
Imports System.Drawing.Printing
Imports SententiaeLatinae.RichTextBoxPrintCtrl

Partial Friend Class SetUp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each failed check plays the error sound, shows MessageEs and returns with the setup form
    ''' still visible; the checks run in order: file loaded, sentence type chosen, then the user's
    ''' name.
    ''' </summary>
    Private Sub StartTest_Click(sender As Object, e As EventArgs) Handles StartTest.Click
        Dim derror As String
        If nosound = False Then
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play(My.Resources.SOUNDS_CLICK09, AudioPlayMode.Background)
        End If
        If loaded = False Then
            If nosound = False Then
                My.Computer.Audio.Stop()
                My.Computer.Audio.Play(My.Resources.SOUNDS_BOING01, AudioPlayMode.Background)
            End If
            derror = "You have not loaded a sentence list file."
            MessageEs.UserMInfo.Text = derror
            MessageEs.ShowDialog(Me)
            Exit Sub
        End If
        ' syn1opt is a bit set whose bits 1, 2 and 4 are the first three sentence types listed by
        ' PrintTestHead, so 0 means none was chosen.
        If syn1opt = 0 Then
            If nosound = False Then
                My.Computer.Audio.Stop()
                My.Computer.Audio.Play(My.Resources.SOUNDS_BOING01, AudioPlayMode.Background)
            End If
            derror = "You must select at least one of the first three sentence type options."
            MessageEs.UserMInfo.Text = derror
            MessageEs.ShowDialog(Me)
            Exit Sub
        End If
        ' The name is only required when userstatus is below 2.
        If userstatus < 2 Then
            ' Surrounding spaces are removed and the result is cut to 20 characters, so "  Marcus
            ' " becomes "Marcus" and a blank or all-space entry becomes "" and is rejected.
            nameofuser = Strings.Left(Trim(UserName3.Text), 20)
            If nameofuser = "" Then
                If nosound = False Then
                    My.Computer.Audio.Stop()
                    My.Computer.Audio.Play(My.Resources.SOUNDS_BOING01, AudioPlayMode.Background)
                End If
                derror = "You have not entered your name."
                MessageEs.UserMInfo.Text = derror
                MessageEs.ShowDialog(Me)
                UserName3.Text = ""
                UserName3.Focus()
                Exit Sub
            End If
        End If
        ' CountTestWords must run before WordSelInit; if it sets usererr, the form is left as it
        ' is.
        CountTestWords()
        If usererr Then Exit Sub
        Me.Hide()
        activateform = True
        WordSelInit()
        Test1.Show()
        Test1.Frame5.Enabled = True
        ' Hiding the score window and resetting the caption keeps the text-based toggle in
        ' ViewScores_Click in step with what is on screen.
        HighScore.Hide()
        ViewScores.Text = "View Scores"
    End Sub
    ''' <summary>
    ''' Applies the same file and sentence type checks as StartTest_Click but no name check, then
    ''' prepares the word selection and prints instead of opening Test1.
    ''' </summary>
    Private Sub PrintSentences_Click(sender As Object, e As EventArgs) Handles PrintSentences.Click
        Dim derror As String
        If nosound = False Then
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play(My.Resources.SOUNDS_CLICK09, AudioPlayMode.Background)
        End If
        If loaded = False Then
            If nosound = False Then
                My.Computer.Audio.Stop()
                My.Computer.Audio.Play(My.Resources.SOUNDS_BOING01, AudioPlayMode.Background)
            End If
            derror = "You have not loaded a sentence list file."
            MessageEs.UserMInfo.Text = derror
            MessageEs.ShowDialog(Me)
            Exit Sub
        End If
        If syn1opt = 0 Then
            If nosound = False Then
                My.Computer.Audio.Stop()
                My.Computer.Audio.Play(My.Resources.SOUNDS_BOING01, AudioPlayMode.Background)
            End If
            derror = "You must select at least one of the first three sentence type options."
            MessageEs.UserMInfo.Text = derror
            MessageEs.ShowDialog(Me)
            Exit Sub
        End If
        CountTestWords()
        If usererr Then Exit Sub
        WordSelInit()
        Print25()
    End Sub

    ''' <summary>
    ''' Draws 25 sentences with SetQuest(1), keeping the question and up to two answers for each; if
    ''' selecterr is raised, the loop stops and selerr is shown, so nothing is printed. The RTF then
    ''' has a numbered question page, a page break, and an answer page.
    ''' </summary>
    Private Sub Print25()
        'to output a page of 25 sentences, 100 words or phrases
        Dim anssent(24, 2) As String
        Dim i As Short
        For i = 0 To 24
            SetQuest(1)
            If selecterr Then Exit For
            anssent(i, 0) = quest(0)
            anssent(i, 1) = answer(0, 0)
            anssent(i, 2) = answer(1, 0)
        Next
        If selecterr Then
            MessageE.UserMInfo.Text = selerr
            MessageE.ShowDialog(Me)
            Exit Sub
        End If
        Dim testprint As String = "\ql\fs20\tx500 "
        testprint = testprint & PrintTestHead(1)
        For i = 0 To 24
            ' Str puts a leading space before positive numbers, hence Trim. The padding is 4 minus
            ' twice the digit count: 7 gets two spaces before "7.", while 25 gets none, so numbers
            ' line up before the tab to the 500-twip stop.
            testprint = testprint & "\fs20\f0 " & Space(4 - 2 * Len(Trim(Str(i + 1)))) & Trim(Str(i + 1)) & "."
            testprint = testprint & "\tab " & anssent(i, 0) & "\line "
        Next
        testprint = testprint & "\page\pard " & PrintTestHead(2) & "\par\ql\fs20\tx500 "
        For i = 0 To 24
            testprint = testprint & "\fs20\f0 " & Space(4 - 2 * Len(Trim(Str(i + 1)))) & Trim(Str(i + 1)) & "."
            testprint = testprint & "\tab " & anssent(i, 0) & "\line "
            testprint = testprint & "\tab " & anssent(i, 1) & "\line "
            ' The second answer line is added only when the sentence has one.
            If anssent(i, 2) <> "" Then testprint = testprint & "\tab " & anssent(i, 2) & "\line "
            ' A 3-point blank line separates answer groups, left out after the last item.
            If i < 24 Then testprint = testprint & "\fs6\line\fs20 "
        Next
        ' rtfheader and rtffooter wrap the body to make a full RTF document; TempRTF is what the
        ' PrintPage handler reads from.
        TempRTF.Rtf = rtfheader & testprint & rtffooter
        Try
            ' Margins are in hundredths of an inch, so 100 on each side is one inch; they are set
            ' before the page setup dialog, which then shows them as defaults.
            Dim pageMargins = New Margins(100, 100, 100, 100)
            PrintDocument1.DefaultPageSettings.Margins = pageMargins
            If PageSetupDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Printing starts only when both dialogs return OK; cancelling either one prints
                ' nothing.
                If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then PrintDocument1.Print()
            End If
        Catch ex As Exception
            Dim muserror As String = "A printing error has occurred;" & Chr(13) & "(" & Err.Number & " : " & ErrorToString(Err.Number) & ")" & Chr(13) & Chr(13) & "Please close this message box to continue."
            MessageE.UserMInfo.Text = muserror
            MessageE.ShowDialog(Me)
        End Try
    End Sub
    ''' <summary>
    ''' With N = 2 the header is just the title marked as answers, highheader and the print time; N
    ''' = 1 also adds the vocab list, item count, level and chosen sentence options.
    ''' </summary>
    Private Function PrintTestHead(ByVal N As Short) As String
        'N=1 for test, 2 for worksheet
        Dim testp As String = ""
        Dim selecst As String = ""
        testp = testp & "\ql\f0\fs28\b MELBEREN SENTENTIAE LATINAE TEST"
        If N = 2 Then testp = testp & " : ANSWERS"
        testp = testp & "\line "
        testp = testp & highheader & "\line "
        ' The time shows as hours:minutes in 24-hour form and the date as day-month-two-digit
        ' year.
        testp = testp & "\b0\f1 Printed at  " & String.Format("{0:HH:mm}", TimeOfDay()) & " on " & String.Format("{0:dd-MM-yy}", Today()) & "\line "
        If N = 1 Then
            testp = testp & "Vocabs :  " & vocabselec & "  (" & Trim(Str(nw(0))) & " items)\fs20\line "
            ' Only levelopt values 0 to 6 add a level line; any other value adds none.
            If levelopt = 0 Then testp = testp & "Present Tense Active; Subject and Object Singular\line "
            If levelopt = 1 Then testp = testp & "Present Tense Active; Subject and Object Singular and Plural\line "
            If levelopt = 2 Then testp = testp & "Present, Imperfect, and Perfect Tenses Active; Subject and Object Singular and Plural\line "
            If levelopt = 3 Then testp = testp & "Present, Imperfect, and Perfect Tenses Active; Subject, Object, and Indirect Object Singular and Plural\line "
            If levelopt = 4 Then testp = testp & "Present, Future, Imperfect, Perfect, and Pluperfect Tenses Active; Subject, Object, and Indirect Object Singular and Plural\line "
            If levelopt = 5 Then testp = testp & "Present, Future, Imperfect, Perfect, and Pluperfect Tenses Active and Passive; Subject, Object, and Indirect Object Singular and Plural\line "
            If levelopt = 6 Then testp = testp & "Present, Future, Imperfect, Perfect, and Pluperfect Tenses Active, Passive, and Deponent; Subject, Object, and Indirect Object Singular and Plural\line "
            selecst = ""
            If (syn1opt And 1) <> 0 Then selecst = selecst & "Subject Verb, "
            If (syn1opt And 2) <> 0 Then selecst = selecst & "Subject Verb Object, "
            If (syn1opt And 4) <> 0 Then selecst = selecst & "(Subject) Verb Object, "
            ' Drops the trailing ", " and adds "; ", so syn1opt = 3 gives "Subject Verb, Subject
            ' Verb Object; ". This relies on callers having rejected syn1opt = 0.
            selecst = Strings.Left(selecst, Len(selecst) - 2) & "; "
            If syn2opt = 0 Then
                selecst = selecst & "(no extra options set)."
            Else
                ' The options are listed in the order 1, 8, 2, 4, 16 rather than by bit value.
                If (syn2opt And 1) <> 0 Then selecst = selecst & "+ Negative, "
                If (syn2opt And 8) <> 0 Then selecst = selecst & "+ Question, "
                If (syn2opt And 2) <> 0 Then selecst = selecst & "+ Imperative, "
                If (syn2opt And 4) <> 0 Then selecst = selecst & "+ Rest, "
                ' Adjective already ends in ".", so the trim below only acts when bit 16 is clear:
                ' syn2opt = 5 gives "+ Negative, + Rest, " and then "+ Negative, + Rest.".
                If (syn2opt And 16) <> 0 Then selecst = selecst & "+ Adjective."
                If Strings.Right(selecst, 2) = ", " Then selecst = Strings.Left(selecst, Len(selecst) - 2) & "."
            End If
            testp = testp & selecst & "\line\line "
        End If
        Return testp
    End Function
    Private Sub PrintDocument1_BeginPrint(sender As Object, e As PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' Resetting the offset makes each print job start from the first character of TempRTF.
        checkprint = 0
    End Sub
    Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' The value returned by TempRTF.Print is kept as the next offset to print, and more pages
        ' are requested until it reaches the text length.
        checkprint = TempRTF.Print(checkprint, TempRTF.TextLength, e)
        If checkprint < TempRTF.TextLength Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub

    ''' <summary>
    ''' The toggle is driven by the button caption; when no file has been loaded (fileP is empty),
    ''' an error is shown and the caption does not change.
    ''' </summary>
    Private Sub ViewScores_Click(sender As Object, e As EventArgs) Handles ViewScores.Click
        Dim derror As String
        If nosound = False Then
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play(My.Resources.SOUNDS_CLICK09, AudioPlayMode.Background)
        End If
        If ViewScores.Text = "View Scores" Then
            If fileP = "" Then
                If nosound = False Then
                    My.Computer.Audio.Stop()
                    My.Computer.Audio.Play(My.Resources.SOUNDS_BOING01, AudioPlayMode.Background)
                End If
                derror = "You must load a sentence word list file before you can view high scores."
                MessageEs.UserMInfo.Text = derror
                MessageEs.ShowDialog(Me)
            Else
                ' Setting Owner ties the score window to the setup form before it is shown.
                HighScore.Owner = Me
                HighScore.Show()
                ' Show activates the form on Windows; a window manager may leave a window kept off the
                ' taskbar unfocused, so Activated (which loads the scores) would not run.
                HighScore.Activate()
                ViewScores.Text = "Hide Scores"
            End If
        Else
            HighScore.Hide()
            ViewScores.Text = "View Scores"
        End If
    End Sub

    ''' <summary>
    ''' Ignored until IsInitialized is set. fileP first holds the demo path: at userstatus 0 that
    ''' file is loaded without a dialog if it exists, or an error is shown if not; at higher
    ''' statuses a file dialog replaces it, and cancelling leaves fileP empty so nothing is read.
    ''' </summary>
    Private Sub LoadFile_Click(sender As Object, e As EventArgs) Handles LoadFile.Click
        If IsInitialized = False Then Exit Sub
        If nosound = False Then
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play(My.Resources.SOUNDS_CLICK09, AudioPlayMode.Background)
        End If
        Dim cline, derror As String
        Dim mylist As New ArrayList
        Dim theDialog As OpenFileDialog = New OpenFileDialog()
        Dim appPath As String = My.Application.Info.DirectoryPath
        fileP = appPath & "\Sentences\Demo List 1.txt"
        If userstatus = 0 And FileExist(fileP) = False Then
            If nosound = False Then
                My.Computer.Audio.Stop()
                My.Computer.Audio.Play(My.Resources.SOUNDS_BOING01, AudioPlayMode.Background)
            End If
            derror = "This is a Demo version of 'Sententiae Latinae'." & Chr(13) & Chr(13) & "The file 'Demo List 1.txt' must be present in the folder 'Sentences' " & Chr(13) & "for this version to work."
            MessageE.UserMInfo.Text = derror
            MessageE.ShowDialog(Me)
        Else
            If userstatus > 0 Then
                theDialog.Title = "Please Select a File"
                theDialog.InitialDirectory = appPath & "\Vocabs\"
                theDialog.Filter = "Text Files (*.txt)|*.txt"
                fileP = ""
                If theDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then fileP = theDialog.FileName
            End If
            If fileP <> "" Then
                ' The file dialog gives "/" paths under Mono, the demo path "\" ones.
                fileN = Mid(fileP, InStrRev(Replace(fileP, "/", "\"), "\") + 1)
                Try
                    Dim sr As IO.StreamReader = New IO.StreamReader(fileP, System.Text.Encoding.UTF8)
                    Do While sr.Peek >= 0
                        cline = sr.ReadLine()
                        ' A leading 8-character entity is dropped and a leading "&#172;" entity is
                        ' turned into the "¬" character before the line is stored.
                        If Strings.Left(cline, 8) = "&#65279;" Then cline = Mid(cline, 9)
                        If Strings.Left(cline, 6) = "&#172;" Then cline = "¬" & Mid(cline, 7)
                        mylist.Add(cline)
                    Loop
                    sr.Close()
                Catch ex As Exception
                    ' After a read error the message is shown, and ProcessVocab still receives
                    ' whatever lines were read before it.
                    derror = "A load error has occurred;" & Chr(13) & "(" & Err.Number & " : " & ErrorToString(Err.Number) & ")" & Chr(13) & Chr(13) & "Please close this message box to continue."
                    MessageE.UserMInfo.Text = derror
                    MessageE.ShowDialog(Me)
                End Try
                ProcessVocab(mylist)
            End If
            ' A usererr from loading clears fileN so the label shows "(None)".
            If usererr Then fileN = ""
            If fileN <> "" Then
                ' Drops the last four characters, the ".txt" extension, so "Demo List 1.txt" shows
                ' as "Demo List 1".
                FileVLoaded2.Text = Strings.Left(fileN, Len(fileN) - 4)
            Else
                FileVLoaded2.Text = "(None)"
            End If
        End If
    End Sub

End Class
