' Checks the vocabulary-list selection typed into VocabSel, builds the working word index from it,
' reports data-file errors, and keeps option flags in step with the form's check boxes and menu.
' Pressing Enter in VocabSel runs CountTestWords, which calls ChkVocSel to parse the entry into
' column 3 of vocsize and rewrite it in compact form, then totals the selected lists. WordSelInit
' reads that same column 3 to pick items from word into wordsel, and then into prepositions and
' adjectives. Errors are signalled through the shared usererr flag, which callers test after each
' check. The check-box and user-name handlers ignore events until IsInitialized is set.
Option Strict On

Partial Class SetUp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the message for a problem found at a given line of the data file, with N choosing the
    ''' cause. An N of 2 or more is fatal: it shows MessageE and sets usererr. Any other N shows the
    ''' MessageWq question instead and leaves usererr as it was, so the answer stays with that
    ''' dialog.
    ''' </summary>
    Private Sub FileError(ByVal word As String, ByVal line As Short, ByVal N As Short)
        Dim myerror As String = "'Sententiae Latinae' data file error"
        If N = 1 Then myerror = "Data item length warning"
        myerror = myerror + vbCr + "at line " + Trim(Str(line)) + vbCr
        Dim caus As String = ""
        If word <> "" Then
            caus = "(after '" + word + "')." + vbCr
        End If
        Dim myequest As String = vbCr + vbCr + "'Sententiae Latinae' cannot load this file."
        ' For the warning code the closing text becomes a display warning instead of the refusal
        ' to load.
        If N = 1 Then myequest = vbCr + "Items longer than 30 characters may not display correctly."
        ' Codes with no cause line here, such as 5 or 6, produce only the heading, line number and
        ' word.
        If N = 2 Then caus = caus + vbCr + "You have omitted one of the 8 parts of an item." + vbCr + "For nouns, these are :-" + vbCr + "Nom. Sing. stem, Gen. Sing. stem," + vbCr + "declension code, English meaning, English plural," + vbCr + "'n', vocabulary list number, and lexical code." + vbCr + "For verbs, these are :-" + vbCr + "Present stem, Perfect stem, Supine stem," + vbCr + "English Present stem, English Perfect stem, English PPP stem," + vbCr + "vocabulary list number, and one-letter lexical code." + vbCr
        If N = 3 Then caus = caus + vbCr + "You have too many comma separators in this line." + vbCr
        If N = 4 Then caus = caus + vbCr + "Vocabulary list numbers must be in the range 1 to 100." + vbCr
        If N = 7 Then caus = caus + vbCr + "# indicates a vocabulary list header line," + vbCr + "which must contain a vocabulary list number (1-100) followed by" + vbCr + "a space and a description of the contents of the list." + vbCr
        If N = 8 Then caus = caus + vbCr + "The penultimate part of an item must be" + vbCr + "one of a,b,c,f,h,k,l,o,p,q,t,v,w,z for a noun or" + vbCr + "one of a,d,e,g,i,l,o,p,t,x for a verb or" + vbCr + "one of a,p,x for an adjective or" + vbCr + "one of a,l,o,x for a preposition."
        If N = 9 Then caus = caus + vbCr + "The line following a line with penultimate 'x' must" + vbCr + "start with '$stem,' (where 'stem' is the first verb" + vbCr + "stem given in the line with penultimate 'x' above)" + vbCr + "and contain a list of allowable objects" + vbCr + "and/or subjects for the verb." + vbCr
        If N = 10 Then caus = caus + vbCr + "The final part of a verb item must be" + vbCr + "one of -,f,m,q,s,t,w."
        If N = 11 Then caus = caus + vbCr + "The declension of a noun must be" + vbCr + "a number from 0 to 7 inclusive."
        If N = 12 Then caus = caus + vbCr + "The declension of an adjective must be" + vbCr + "either 1 (Declension 1/2) or 3 (Declension 3)."
        If N = 13 Then caus = caus + vbCr + "For a participle, the fifth part of an item (after the meaning)" + vbCr + "must be the Present Stem of the verb it is derived from."
        If N > 1 Then
            Dim fullerror As String = myerror + caus + myequest
            MessageE.UserMInfo.Text = fullerror
            MessageE.ShowDialog(Me)
            usererr = True
        Else
            MessageWq.UserMInfo.Text = myerror + caus + myequest + vbCr + "Do you wish to ignore this and continue loading?"
            MessageWq.ShowDialog(Me)
        End If
    End Sub 'FileError

    ''' <summary>
    ''' Reports an error in a noun-list entry, which has no line number. Unlike FileError, every
    ''' code here is fatal and sets usererr, and codes other than 1 to 3 add no cause text.
    ''' </summary>
    Private Sub FileError2(ByVal word As String, ByVal N As Short)
        Dim myerror As String = "'Sententiae Latinae' data file error" & vbCr
        Dim caus As String = ""
        If word <> "" Then
            caus = "at '" & word & "'." & vbCr
        End If
        Dim myequest As String = vbCr & "'Sententiae Latinae' cannot load this file."
        If N = 1 Then caus = caus + vbCr & "Each noun item in a list must consist of" & vbCr & "the Nom. Sing. stem of the noun" & vbCr & "followed by a colon and its declension code." & vbCr
        If N = 2 Then caus = caus + vbCr & "Each noun item in a list must correspond to" & vbCr & "a noun in the sentence file." & vbCr
        If N = 3 Then caus = caus + vbCr & "A list must consist of :-" & vbCr & "one or more noun lexical category codes (optional)," & vbCr & "'|', and one or more nouns each terminated by '\';" & vbCr & "each noun must consist of the Nom. Sing. stem, ':', and the declension code." & vbCr
        Dim fullerror As String = myerror + caus + myequest
        MessageE.UserMInfo.Text = fullerror
        MessageE.ShowDialog(Me)
        usererr = True
    End Sub 'FileError2

    Private Sub CountTestWords()
        ' With voclo at 0 the check is skipped, and usererr keeps whatever value it already had.
        If voclo = 0 Then Exit Sub
        Dim i As Short
        Dim vocerror As String = "The range of vocabularies you have chosen does not make sense." + vbCr + vbCr + _
        "You may enter only :" + vbCr + "numbers (within the range of vocabularies loaded)," + vbCr + _
        "commas (,), dashes (-), or spaces" + vbCr + "(check you do not have two commas or dashes together)."
        ' usererr is cleared first because ChkVocSel only ever sets it and never clears it.
        usererr = False
        ChkVocSel()
        ' List 0 is marked after the check, which had cleared it, so its items always count toward
        ' the totals below and are picked by WordSelInit, whatever the user typed.
        vocsize(0, 3) = 1
        If usererr = True Then
            MessageE.UserMInfo.Text = vocerror
            MessageE.ShowDialog(Me)
            VocabSel.Focus()
        Else

            ' The totals add columns 0 and 1 of every marked list, list 0 included; for example,
            ' lists 0 and 3 holding 2 and 4 in column 0 give nw(0)=6.
            nw(0) = 0
            nw(1) = 0
            For i = 0 To 100
                If vocsize(i, 3) = 1 Then
                    nw(0) = CShort(nw(0) + vocsize(i, 0))
                    nw(1) = CShort(nw(1) + vocsize(i, 1))
                End If
            Next i
            ' Either total under 5 fails, but the rewritten selection is still written back to
            ' VocabSel below.
            If nw(0) < 5 Or nw(1) < 5 Then
                MessageEs.UserMInfo.Text = "At least 5 verbs and 5 nouns must be included in the test."
                MessageEs.ShowDialog(Me)
                usererr = True
            End If
            VocabSel.Text = vocabselec
        End If 'usererr=true
    End Sub

    ''' <summary>
    ''' wordsel(1..n) holds positions in word, while prepositions and adjectives hold positions in
    ''' wordsel, not in word, each with its count in element 0. Because it reads column 3 of
    ''' vocsize, ChkVocSel and the list-0 mark from CountTestWords must come first.
    ''' </summary>
    Private Sub WordSelInit()
        Array.Clear(wordsel, 0, wordsel.Length)
        Array.Clear(prepositions, 0, prepositions.Length)
        Dim n, i, nn As Short
        n = 0
        For i = 1 To P
            ' Val gives 0 for a non-numeric list field, so such items fall under list 0.
            nn = CShort(Val(word(i, 6)))
            ' nn is Vocabulary List No.
            If vocsize(nn, 3) = 1 Then
                n = CShort(n + 1)
                wordsel(n) = i
            End If
        Next i
        wordsel(0) = n
        ' wordsel now contains the numbers of wordsel(0) items in word which have preset vocabulary identification numbers
        n = 0
        For i = 1 To wordsel(0)
            ' Codes A and B mark prepositions, and collection stops after 50 of them.
            If word(wordsel(i), 5) = "A" Or word(wordsel(i), 5) = "B" Then
                n = CShort(n + 1)
                prepositions(n) = i
            End If
            If n >= 50 Then Exit For
        Next i
        prepositions(0) = n
        'array prepositions now contains the numbers of prepositions(0) items in wordsel
        ' which are prepositions
        n = 0
        For i = 1 To wordsel(0)
            ' Codes d, p and r mark adjectives, and collection stops after 100 of them.
            If word(wordsel(i), 5) = "d" Or word(wordsel(i), 5) = "p" Or word(wordsel(i), 5) = "r" Then
                n = CShort(n + 1)
                adjectives(n) = i
            End If
            If n >= 100 Then Exit For
        Next i
        adjectives(0) = n
        'array adjectives now contains the numbers of adjectives(0) items in wordsel
        ' which are adjectives
    End Sub 'WordSelInit

    ''' <summary>
    ''' Parses VocabSel as comma-separated tokens, each a list number or a low-high range within
    ''' voclo..vochi, and marks them in column 3 of vocsize. A bad character, two separators
    ''' together, a leading separator, or an out-of-range or reversed range sets usererr and
    ''' returns, leaving only the lists marked so far. On success it unmarks empty lists and writes
    ''' a compact form back to VocabSel.
    ''' </summary>
    Private Sub ChkVocSel()
        Dim i As Short
        ' All 101 marks are cleared first, even when voclo is 0.
        For i = 0 To 100
            vocsize(i, 3) = 0
        Next i
        If voclo = 0 Then Exit Sub
        Dim y, y1, y2 As String
        Dim x, x1, x2 As Short
        y = Trim(VocabSel.Text)
        If Microsoft.VisualBasic.Right(y, 1) = "," Or Microsoft.VisualBasic.Right(y, 1) = "-" Then y = Microsoft.VisualBasic.Left(y, Len(y) - 1)
        Do
            i = CShort(InStr(y, " "))
            If i > 0 Then y = Microsoft.VisualBasic.Left(y, i - 1) + Mid(y, i + 1)
        Loop Until InStr(y, " ") = 0
        For i = 1 To CShort(Len(y))
            y2 = Mid(y, i, 1)
            ' Only commas, dashes and digits pass: Val of a digit from 1 to 9 is positive, and 0
            ' is allowed on its own. Setting i to the length ends the loop at the first bad
            ' character.
            If y2 <> "," And y2 <> "-" And y2 <> "0" And Val(y2) <= 0 Then
                usererr = True
                i = CShort(Len(y))
            End If
        Next i
        If usererr = True Then Exit Sub
        For i = 1 To CShort(Len(y) - 1)
            y2 = Mid(y, i, 2)
            ' Any two separators side by side, such as '3,-5', are rejected.
            If y2 = ",," Or y2 = "--" Or y2 = ",-" Or y2 = "-," Then
                usererr = True
                i = CShort(Len(y))
            End If
        Next i
        If usererr = True Then Exit Sub 'character check
        If Microsoft.VisualBasic.Left(y, 1) = "," Or Microsoft.VisualBasic.Left(y, 1) = "-" Then usererr = True : Exit Sub
        Do
            ' Each pass splits off the text before the next comma as a token and keeps the rest; x
            ' of 0 marks the last token and ends the loop.
            x = CShort(InStr(y, ","))
            y1 = y
            If x > 0 Then
                y1 = Microsoft.VisualBasic.Left(y, x - 1)
                y = Mid(y, x + 1)
            End If
            x1 = CShort(Val(y1))
            x2 = x1
            ' A token such as '4-7' gives x1=4 and x2=7, while a plain '4' gives x1=x2=4. An empty
            ' entry gives 0, which fails the range test whenever voclo is above 0.
            i = CShort(InStr(y1, "-"))
            If i > 0 Then
                x1 = CShort(Val(Microsoft.VisualBasic.Left(y1, i - 1)))
                x2 = CShort(Val(Mid(y1, i + 1)))
            End If
            ' A reversed range such as '7-4', or any bound outside voclo..vochi, stops parsing,
            ' and tokens before it stay marked.
            If x1 < voclo Or x1 > vochi Or x2 < voclo Or x2 > vochi Or x2 < x1 Then
                usererr = True
                Exit Do
            Else
                If x1 = x2 Then
                    vocsize(x1, 3) = 1
                Else
                    For i = x1 To x2
                        vocsize(i, 3) = 1
                    Next i
                End If
            End If
        Loop Until x = 0
        If usererr = True Then Exit Sub
        ' A marked list with zeros in columns 0, 1 and 2 is unmarked, so it counts as not chosen.
        For i = 1 To 100
            If vocsize(i, 0) = 0 And vocsize(i, 1) = 0 And vocsize(i, 2) = 0 Then vocsize(i, 3) = 0
        Next i
        vocabselec = ""
        x = -1
        i = -1
        ' Each pass finds the next marked list x and appends it, then scans i to the first
        ' unmarked list to close the run. With lists 2, 3, 4 and 7 marked, x=2 and i stops at 5,
        ' giving '2-4,'; then x=7 and i stops at 8, giving '7,'. The last pass finds nothing up to
        ' 100, and trimming the trailing comma leaves '2-4,7'.
        Do 'rewrite vocabselec without redundant dashes or unselected vocabs
            x = i
            Do
                x = CShort(x + 1)
            Loop Until (vocsize(x, 3) = 1 And (vocsize(x, 0) > 0 Or vocsize(x, 1) > 0 Or vocsize(x, 2) > 0)) Or x = 100
            If vocsize(x, 3) = 1 And (vocsize(x, 0) > 0 Or vocsize(x, 1) > 0 Or vocsize(x, 2) > 0) Then vocabselec = vocabselec + Trim(Str(x))
            If x < 100 Then
                i = x
                Do
                    i = CShort(i + 1)
                Loop Until vocsize(i, 3) = 0 Or i = 100
                If vocsize(i, 3) = 0 Then
                    If i = x + 1 Then
                        vocabselec = vocabselec + ","
                    Else
                        vocabselec = vocabselec + "-" + Trim(Str(i - 1)) + ","
                    End If 'do dash or comma
                Else
                    ' A run still open at list 100 is closed with '-100'.
                    vocabselec = vocabselec + "-100,"
                End If
            End If
        Loop Until x = 100 Or i = 100
        If Microsoft.VisualBasic.Right(vocabselec, 1) = "," Then vocabselec = Microsoft.VisualBasic.Left(vocabselec, Len(vocabselec) - 1)
        VocabSel.Text = vocabselec
    End Sub 'chkvocsel

    ''' <summary>
    ''' Enter checks the selection and moves focus to StartTest only if the check passed.
    ''' </summary>
    Private Sub VocabSel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles VocabSel.KeyPress
        Dim keyascii As Short
        keyascii = CShort(Asc(e.KeyChar))
        If keyascii = 13 Then
            CountTestWords()
            If usererr = True Then
                VocabSel.Focus()
            Else
                StartTest.Focus()
            End If
        End If
        e.KeyChar = Chr(keyascii)
        ' A key code of 0 is marked handled, so the text box ignores it.
        If keyascii = 0 Then e.Handled = True
    End Sub

    Private Sub UserName3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles UserName3.KeyPress
        Dim keyascii As Short
        keyascii = CShort(Asc(e.KeyChar))
        If keyascii = 13 Then StartTest.Focus()
        e.KeyChar = Chr(keyascii)
        If keyascii = 0 Then e.Handled = True
    End Sub

    Private Sub UserName3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UserName3.TextChanged
        If Not IsInitialized Then Return
        ' The stored name is trimmed and cut to 20 characters, while the text box keeps what was
        ' typed.
        nameofuser = Microsoft.VisualBasic.Left(Trim(UserName3.Text), 20)
    End Sub

    Private Sub EndHighL_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EndHighL.CheckStateChanged
        If Not IsInitialized Then Return
        If Not nosound Then
            ' Stopping first cuts off any click still playing, so quick toggles do not overlap.
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play(My.Resources.SOUNDS_CLICK05, AudioPlayMode.Background)
        End If
        endhl = False
        ' endhl is true only when the box is Checked, so the Indeterminate state also reads as
        ' false.
        If Me.EndHighL.CheckState = System.Windows.Forms.CheckState.Checked Then endhl = True
    End Sub

    Private Sub EndHighE_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EndHighE.CheckStateChanged
        If Not IsInitialized Then Return
        If Not nosound Then
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play(My.Resources.SOUNDS_CLICK05, AudioPlayMode.Background)
        End If
        endhe = False
        If Me.EndHighE.CheckState = System.Windows.Forms.CheckState.Checked Then endhe = True
    End Sub

    Private Sub TransHint_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TransHint.CheckStateChanged
        If Not IsInitialized Then Return
        If Not nosound Then
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play(My.Resources.SOUNDS_CLICK05, AudioPlayMode.Background)
        End If
        thint = False
        If Me.TransHint.CheckState = System.Windows.Forms.CheckState.Checked Then thint = True
    End Sub

    Private Sub MusicOn_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MusicOn.CheckStateChanged
        If Not IsInitialized Then Return
        If Not nosound Then
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play(My.Resources.SOUNDS_CLICK05, AudioPlayMode.Background)
        End If
        nomusic = False
        ' Only Unchecked sets nomusic, so the Indeterminate state still counts as music on.
        If Me.MusicOn.CheckState = System.Windows.Forms.CheckState.Unchecked Then nomusic = True
    End Sub

    Private Sub SoundOn_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SoundOn.CheckStateChanged
        If Not IsInitialized Then Return
        ' The click depends on nosound before it is updated, so turning sound off still clicks and
        ' turning it on is silent.
        If Not nosound Then
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play(My.Resources.SOUNDS_CLICK05, AudioPlayMode.Background)
        End If
        nosound = False
        If Me.SoundOn.CheckState = System.Windows.Forms.CheckState.Unchecked Then nosound = True
    End Sub 'SoundOn_click

    Private Sub mnuExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        ' End stops the whole application at once, and only when QuitApp(0) returns True.
        If QuitApp(0) Then End
    End Sub

    Private Sub mnuSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSearch.Click
        ' An F1 keystroke is sent so that the form's normal help handling opens.
        SendKeys.SendWait("{F1}")
    End Sub

    Private Sub mnuAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        About(timelimitdate)
    End Sub

    Private Sub mnuPurchase_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPurchase.Click
        Buy()
    End Sub

    Private Sub EndHighL_CheckedChanged(sender As Object, e As EventArgs) Handles EndHighL.CheckedChanged

    End Sub

End Class 'SetUp
