''' <summary>
''' Builds one Latin verb form and its English rendering for a vocabulary row in
''' LatinBasicSentence.word, from person, tense, mood and voice codes. FindConjugation sorts a row
''' into a conjugation class (0 to 11) by the ending or the whole spelling of its first part, and
''' VerbStemEnd takes such a class as C. VerbStemEnd normalises the codes into the shared pars array
''' and completes the row through VocabRead. EnglishVerb and LatinVerb then each fill a slot array
''' (eng or lat) and store the joined text in engq and latq. All state lives in LatinBasicSentence
''' fields, so each call overwrites the previous results, except that qprcode keeps the previous
''' code.
''' </summary>
Module VerbGrammar

    ''' <summary>
    ''' Classifies row W by its lower-cased first part, word(W,0). Tests run from general to
    ''' specific and each match overwrites conj, so the last test that fits wins. A final a, e or i
    ''' gives 0, 1 or 3, and anything else gives 2. Listed stems ending in -i give 4, a 'sum' row
    ''' whose second part ends 'fu' gives 5, '-eo' gives 7 and '-fero' gives 8. The exact words
    ''' possum, volo, nolo and malo give 6, 9, 10 and 11. Example: 'capi' first gets 3 from its
    ''' final i, then 4 from the four-letter list.
    ''' </summary>
    Public Function FindConjugation(W As Short) As Short
        Dim conj As Short
        Dim ending As String = LCase(Right(LatinBasicSentence.word(W, 0), 1))
        conj = 2
        If ending = "a" Then conj = 0
        If ending = "e" Then conj = 1
        If ending = "i" Then conj = 3
        ending = LCase(Right(LatinBasicSentence.word(W, 0), 4))
        If ending = "capi" Or ending = "cipi" Or ending = "faci" Or ending = "fici" Or ending = "iaci" Or ending = "fugi" Or ending = "cupi" Or ending = "rapi" Or ending = "ripi" Or ending = "mori" Or ending = "pati" Then conj = 4
        ending = LCase(Right(LatinBasicSentence.word(W, 0), 5))
        ' Any stem ending 'ici' is class 4, along with those ending 'gredi'.
        If ending = "spici" Or ending = "gredi" Or LCase(Right(LatinBasicSentence.word(W, 0), 3)) = "ici" Then conj = 4
        If LCase(Right(LatinBasicSentence.word(W, 0), 3)) = "sum" And LCase(Right(LatinBasicSentence.word(W, 1), 2)) = "fu" Then conj = 5
        If LCase(Right(LatinBasicSentence.word(W, 0), 2)) = "eo" Then conj = 7
        If LCase(Right(LatinBasicSentence.word(W, 0), 4)) = "fero" Then conj = 8
        ending = LCase(LatinBasicSentence.word(W, 0))
        ' Whole-word matches come last so they override the suffix tests; 'possum' ends in 'sum'
        ' and could otherwise be left at 5.
        If ending = "possum" Then conj = 6
        If ending = "volo" Then conj = 9
        If ending = "nolo" Then conj = 10
        If ending = "malo" Then conj = 11
        Return conj
    End Function

    ''' <summary>
    ''' Builds one form of verb W in class C from person code pp, tense tt, mood mm and voice vv. N
    ''' asks for a negative, qu asks for a question, and hl = 0 wraps the Latin in colour and
    ''' underline markup. Every builder and helper reads only pars, never these arguments, so the
    ''' codes are first normalised into pars(0..3). The result is the Latin text, then '||', then
    ''' the English text.
    ''' </summary>
    Public Function VerbStemEnd(W As Short, C As Short, pp As Short, tt As Short, mm As Short, vv As Short, N As Boolean, qu As Boolean, hl As Short) As String
        LatinBasicSentence.semidep = False
        ' The previous call's code is saved in qprcode before qcode is rebuilt below.
        LatinBasicSentence.qprcode = LatinBasicSentence.qcode
        LatinBasicSentence.qcode = ""
        LatinBasicSentence.pars(3) = vv
        LatinBasicSentence.pars(2) = mm
        ' And binds tighter than Or. So tt is accepted for mood 0 always, for mood 1 unless it is
        ' 1 or 4, for moods 3 and 4 unless it is 2, 4 or 5, and for mood 2 only when it is 0. A
        ' rejected tt leaves pars(1) holding its earlier value.
        If LatinBasicSentence.pars(2) = 0 Or LatinBasicSentence.pars(2) = 1 And tt <> 1 And tt <> 4 Or (LatinBasicSentence.pars(2) = 3 Or LatinBasicSentence.pars(2) = 4) And tt <> 2 And tt <> 4 And tt <> 5 Or LatinBasicSentence.pars(2) = 2 And tt = 0 Then LatinBasicSentence.pars(1) = tt
        ' The imperative always uses tense 0, whatever tt was.
        If LatinBasicSentence.pars(2) = 2 Then LatinBasicSentence.pars(1) = 0
        LatinBasicSentence.pars(0) = pp
        ' Person codes 2, 3 and 4 are merged into 2. The exception is any voice above 0 in tenses
        ' 3 to 5, where PerfPass still needs them to choose the participle ending us, a or um.
        ' Example: pp = 3, vv = 1, tt = 4 keeps 3, while pp = 3, vv = 0 becomes 2.
        If (LatinBasicSentence.pars(3) = 0 Or LatinBasicSentence.pars(3) >= 1 And LatinBasicSentence.pars(1) <= 2) And pp >= 2 And pp <= 4 Then LatinBasicSentence.pars(0) = 2
        ' Moods 2 and above have no finite person, so the person becomes 8. For mood 2, or mood 4
        ' in tense 0, a coin flip (Int(2*Rnd()) is 0 or 1) may pick 9 instead. EnglishVerb shows 8
        ' as ' (s)' and 9 as ' (p)'.
        If LatinBasicSentence.pars(2) >= 2 Then
            LatinBasicSentence.pars(0) = 8
            If (LatinBasicSentence.pars(2) = 2 Or LatinBasicSentence.pars(2) = 4) And LatinBasicSentence.pars(1) = 0 Then
                If Int(2 * Rnd()) = 1 Then LatinBasicSentence.pars(0) = 9
            End If
        End If
        ' VocabRead must run before both builders, because it fills voc, prep, semidep and
        ' engprescont.
        VocabRead(C, W)
        ' A row whose English particle is exactly ' not' supplies its own negation, so N is
        ' cleared and EnglishVerb places that ' not' itself.
        If N And LatinBasicSentence.prep = " not" Then N = False
        ' qcode becomes the four codes as digits in pars order; person 2, tense 3, mood 0, voice 1
        ' gives '2301'. Trim removes the leading space that Str gives non-negative numbers.
        For i As Short = 0 To 3
            LatinBasicSentence.qcode &= Trim(Str(LatinBasicSentence.pars(i)))
        Next
        EnglishVerb(C, N, qu)
        LatinVerb(C, N, qu, hl)
        Return LatinBasicSentence.latq & "||" & LatinBasicSentence.engq
    End Function

    ''' <summary>
    ''' Builds the English in four slots joined by spaces. eng(0) holds the subject or 'to', eng(1)
    ''' the first auxiliary, eng(2) the passive auxiliary and eng(3) the main verb with any particle
    ''' and marker. Later steps patch earlier slots, for instance clearing eng(1) when 'not' moves
    ''' onto another word, so the order of the blocks matters.
    ''' </summary>
    Private Sub EnglishVerb(C As Short, N As Boolean, qu As Boolean)
        Dim auxPart, lastTwo, suffix, marker, subjectPart, restPart As String
        Dim firstSpace As Short
        For i As Short = 0 To 3
            LatinBasicSentence.eng(i) = ""
        Next
        ' Persons 8 and 9 get no subject; mood 3 gets 'to' instead.
        If LatinBasicSentence.pars(0) <= 7 And LatinBasicSentence.pars(2) <> 2 Then
            LatinBasicSentence.eng(0) = LatinBasicSentence.engp(LatinBasicSentence.pars(0))
        ElseIf LatinBasicSentence.pars(2) = 3 Then
            LatinBasicSentence.eng(0) = "to"
        End If
        LatinBasicSentence.eng(1) = LatinBasicSentence.etens(LatinBasicSentence.pars(1))
        ' A present active verb that allows the continuous form is built as 'are' plus an -ing
        ' form; 'are' is later turned into 'am' or 'is' by person.
        If LatinBasicSentence.pars(1) = 0 And LatinBasicSentence.pars(3) <> 1 And LatinBasicSentence.engprescont Then LatinBasicSentence.eng(1) = "are"
        ' etens is indexed in blocks of six tenses per mood: mood 0 at 0, mood 1 at +6, mood 3 at
        ' +12 and mood 4 at +18. Mood 2 has no auxiliary.
        If LatinBasicSentence.pars(2) = 1 Then LatinBasicSentence.eng(1) = LatinBasicSentence.etens(LatinBasicSentence.pars(1) + 6)
        If LatinBasicSentence.pars(2) = 2 Then LatinBasicSentence.eng(1) = ""
        If LatinBasicSentence.pars(2) = 3 Then LatinBasicSentence.eng(1) = LatinBasicSentence.etens(LatinBasicSentence.pars(1) + 12)
        If LatinBasicSentence.pars(2) = 4 Then LatinBasicSentence.eng(1) = LatinBasicSentence.etens(LatinBasicSentence.pars(1) + 18)
        ' A perfect passive indicative is a past auxiliary plus the participle in eng(3), with
        ' eng(2) left empty.
        If LatinBasicSentence.pars(1) = 3 And LatinBasicSentence.pars(2) = 0 And LatinBasicSentence.pars(3) = 1 Then LatinBasicSentence.eng(1) = "were"
        ' Person 0 and the merged 2 to 4 take the singular forms.
        If LatinBasicSentence.eng(1) = "were" And (LatinBasicSentence.pars(0) = 0 Or LatinBasicSentence.pars(0) >= 2 And LatinBasicSentence.pars(0) <= 4) Then LatinBasicSentence.eng(1) = "was"
        If LatinBasicSentence.eng(1) = "are" Then
            If LatinBasicSentence.pars(0) = 0 Then LatinBasicSentence.eng(1) = "am"
            If LatinBasicSentence.pars(0) >= 2 And LatinBasicSentence.pars(0) <= 4 Then LatinBasicSentence.eng(1) = "is"
        End If
        ' A question goes through the same path as a negative so that it picks up do, does or did.
        ' The 'not' is stripped again at the end unless N is also set. Only moods 0 and 1 get a
        ' negated auxiliary here.
        If (N Or qu) And LatinBasicSentence.pars(2) <= 1 Then
            LatinBasicSentence.eng(1) = LatinBasicSentence.eng(1) & " not"
            ' The active present (without the continuous form) and the active perfect need
            ' do-support instead of appending 'not'. Persons 2 to 4 get 'does not'.
            If LatinBasicSentence.pars(3) <> 1 Then
                If LatinBasicSentence.pars(1) = 0 And Not LatinBasicSentence.engprescont Then
                    LatinBasicSentence.eng(1) = "do not"
                    If LatinBasicSentence.pars(0) >= 2 And LatinBasicSentence.pars(0) <= 4 Then LatinBasicSentence.eng(1) = "does not"
                ElseIf LatinBasicSentence.pars(1) = 3 Then
                    LatinBasicSentence.eng(1) = "did not"
                End If
            End If
        End If
        ' Chooses the passive second auxiliary. 'been' covers tenses 4 and 5, the perfect of moods
        ' 1 and 3, and mood 4. 'be' covers the future, present and imperfect of mood 1, mood 2 and
        ' mood 3. The present indicative gets a finite am, is or are, and the imperfect indicative
        ' gets 'being'.
        If LatinBasicSentence.pars(3) = 1 And (LatinBasicSentence.pars(1) = 4 Or LatinBasicSentence.pars(1) = 5 Or LatinBasicSentence.pars(1) = 3 And LatinBasicSentence.pars(2) = 1 Or LatinBasicSentence.pars(2) = 4 Or LatinBasicSentence.pars(2) = 3 And LatinBasicSentence.pars(1) = 3) Then
            LatinBasicSentence.eng(2) = "been"
        ElseIf LatinBasicSentence.pars(3) = 1 And (LatinBasicSentence.pars(1) = 1 Or LatinBasicSentence.pars(2) = 1 And (LatinBasicSentence.pars(1) = 0 Or LatinBasicSentence.pars(1) = 2) Or LatinBasicSentence.pars(2) = 2 Or LatinBasicSentence.pars(2) = 3) Then
            LatinBasicSentence.eng(2) = "be"
        ElseIf LatinBasicSentence.pars(3) = 1 And LatinBasicSentence.pars(2) = 0 And LatinBasicSentence.pars(1) = 0 Then
            LatinBasicSentence.eng(2) = "are"
            ' Only 2 is tested because persons 3 and 4 were already merged into 2 for passive
            ' tenses up to 2.
            If LatinBasicSentence.pars(0) = 2 Then LatinBasicSentence.eng(2) = "is"
            If LatinBasicSentence.pars(0) = 0 Then LatinBasicSentence.eng(2) = "am"
            ' When negated, 'not' sits on the finite verb, so the 'not' added to eng(1) earlier is
            ' discarded along with eng(1).
            If N Or qu Then
                LatinBasicSentence.eng(2) = LatinBasicSentence.eng(2) & " not"
                LatinBasicSentence.eng(1) = ""
            End If
        ElseIf LatinBasicSentence.pars(3) = 1 And LatinBasicSentence.pars(2) = 0 And LatinBasicSentence.pars(1) = 2 Then
            LatinBasicSentence.eng(2) = "being"
        End If
        ' eng(3) defaults to voc(5), the participle column. The branches below replace it with
        ' voc(4) or the base form voc(3) where the tense needs them.
        LatinBasicSentence.eng(3) = LatinBasicSentence.voc(5)
        Dim suffixDone As Short
        ' The active perfect indicative uses the simple past voc(4). A row whose past is 'have
        ' been' is handled whole: its 'not' goes inside and eng(1) is cleared. Any other verb that
        ' is negated or questioned falls back to the base form, so that it can follow 'did not'.
        If LatinBasicSentence.pars(3) <> 1 And LatinBasicSentence.pars(2) = 0 And LatinBasicSentence.pars(1) = 3 Then
            LatinBasicSentence.eng(3) = LatinBasicSentence.voc(4)
            If LatinBasicSentence.eng(3) = "have been" Then
                If N Or qu Then
                    LatinBasicSentence.eng(3) = "have not been"
                    LatinBasicSentence.eng(1) = ""
                End If
                If LatinBasicSentence.pars(0) >= 2 And LatinBasicSentence.pars(0) <= 4 Then
                    LatinBasicSentence.eng(3) = "has been"
                    If N Or qu Then
                        LatinBasicSentence.eng(3) = "has not been"
                        LatinBasicSentence.eng(1) = ""
                    End If
                End If
            Else
                If N Or qu Then LatinBasicSentence.eng(3) = LatinBasicSentence.voc(3)
            End If
        ElseIf LatinBasicSentence.pars(3) <> 1 And (LatinBasicSentence.pars(2) = 0 Or LatinBasicSentence.pars(2) = 4) And LatinBasicSentence.pars(1) = 0 And LatinBasicSentence.engprescont Then
            LatinBasicSentence.eng(3) = LatinBasicSentence.voc(3)
            If LatinBasicSentence.eng(3) <> "be" Then
                EngPresentParticiple()
            Else
                LatinBasicSentence.eng(3) = "are"
                LatinBasicSentence.eng(1) = ""
                If LatinBasicSentence.pars(0) >= 2 And LatinBasicSentence.pars(0) <= 4 Then LatinBasicSentence.eng(3) = "is"
                If LatinBasicSentence.pars(0) = 0 Then LatinBasicSentence.eng(3) = "am"
                If LatinBasicSentence.pars(2) = 4 Then LatinBasicSentence.eng(3) = "being"
                If N Or qu Then
                    If LatinBasicSentence.eng(3) = "being" Then
                        LatinBasicSentence.eng(3) = "not being"
                    Else
                        LatinBasicSentence.eng(3) = LatinBasicSentence.eng(3) & " not"
                    End If
                End If
            End If
        ElseIf LatinBasicSentence.pars(3) <> 1 And LatinBasicSentence.pars(2) = 0 And LatinBasicSentence.pars(1) = 2 Then
            LatinBasicSentence.eng(3) = LatinBasicSentence.voc(3)
            If LatinBasicSentence.eng(3) <> "be" Then
                EngPresentParticiple()
            Else
                LatinBasicSentence.eng(3) = "were"
                LatinBasicSentence.eng(1) = ""
                If LatinBasicSentence.pars(0) = 0 Or LatinBasicSentence.pars(0) >= 2 And LatinBasicSentence.pars(0) <= 4 Then LatinBasicSentence.eng(3) = "was"
                If N Or qu Then LatinBasicSentence.eng(3) = LatinBasicSentence.eng(3) & " not"
            End If
        ElseIf LatinBasicSentence.pars(3) <> 1 And (LatinBasicSentence.pars(2) = 1 And (LatinBasicSentence.pars(1) = 0 Or LatinBasicSentence.pars(1) = 2) Or LatinBasicSentence.pars(2) = 0 And LatinBasicSentence.pars(1) <= 1 Or LatinBasicSentence.pars(1) = 0 And (LatinBasicSentence.pars(2) = 2 Or LatinBasicSentence.pars(2) = 3) Or LatinBasicSentence.pars(1) = 1 And (LatinBasicSentence.pars(2) = 3 Or LatinBasicSentence.pars(2) = 4)) Then
            LatinBasicSentence.eng(3) = LatinBasicSentence.voc(3)
            If LatinBasicSentence.pars(2) = 0 And LatinBasicSentence.pars(1) = 0 Then
                ' A row that carries its own ' not' becomes 'do', with ' not <verb>' as the
                ' particle, so that 'not' follows the auxiliary.
                If LatinBasicSentence.prep = " not" Then
                    LatinBasicSentence.prep = " not " & LatinBasicSentence.voc(3)
                    LatinBasicSentence.eng(3) = "do"
                End If
                If LatinBasicSentence.eng(3) = "be" Then
                    LatinBasicSentence.eng(3) = "are"
                    If LatinBasicSentence.pars(0) = 2 Then LatinBasicSentence.eng(3) = "is"
                    If LatinBasicSentence.pars(0) = 0 Then LatinBasicSentence.eng(3) = "am"
                ElseIf LatinBasicSentence.eng(3) <> "be" And LatinBasicSentence.pars(0) = 2 And Not (N Or qu) Then
                    If LatinBasicSentence.eng(3) = "have" Then
                        LatinBasicSentence.eng(3) = "has"
                        suffixDone = 1
                    End If
                    suffix = "s"
                    lastTwo = Right(LatinBasicSentence.eng(3), 2)
                    If lastTwo = "ss" Or lastTwo = "sh" Or lastTwo = "ch" Then suffix = "es"
                    If Right(lastTwo, 1) = "y" And InStr("aeiou", Left(lastTwo, 1)) = 0 Then
                        LatinBasicSentence.eng(3) = Left(LatinBasicSentence.eng(3), Len(LatinBasicSentence.eng(3)) - 1) & "ies"
                        suffixDone = 1
                    End If
                    If Right(LatinBasicSentence.eng(3), 1) = "o" Then suffix = "es"
                    If suffixDone <> 1 Then LatinBasicSentence.eng(3) = LatinBasicSentence.eng(3) & suffix
                End If
            End If
        End If
        ' As with the present, a row's own ' not' turns the active perfect into 'did' plus ' not
        ' <verb>'.
        If LatinBasicSentence.pars(1) = 3 And LatinBasicSentence.pars(2) = 0 And LatinBasicSentence.pars(3) = 0 And LatinBasicSentence.prep = " not" Then
            LatinBasicSentence.prep = " not " & LatinBasicSentence.voc(3)
            LatinBasicSentence.eng(3) = "did"
        End If
        ' ' (s)' or ' (p)' shows number for the imperative and the present of mood 4, taken from
        ' person 8 or 9. The imperative is also prefixed with '!'.
        marker = ""
        If LatinBasicSentence.pars(2) = 2 Or LatinBasicSentence.pars(2) = 4 And LatinBasicSentence.pars(1) = 0 Then
            marker = " (s)"
            If LatinBasicSentence.pars(0) = 9 Then marker = " (p)"
        End If
        If LatinBasicSentence.pars(2) = 2 Then marker = "!" & marker
        ' A ' not' particle normally goes before the verb. In the active present and perfect
        ' indicative it has already become ' not <verb>' after do or did, so there it is appended.
        ' Every other particle follows the verb.
        If Left(LatinBasicSentence.prep, 4) = " not" And Not (LatinBasicSentence.pars(3) = 0 And LatinBasicSentence.pars(2) = 0 And (LatinBasicSentence.pars(1) = 0 Or LatinBasicSentence.pars(1) = 3)) Then
            LatinBasicSentence.eng(3) = LatinBasicSentence.prep & " " & LatinBasicSentence.eng(3) & marker
        Else
            LatinBasicSentence.eng(3) = LatinBasicSentence.eng(3) & LatinBasicSentence.prep & marker
        End If
        ' Empty slots leave double spaces, which RemoveSpaces collapses. EngAmbig appends its tag
        ' before the trim.
        LatinBasicSentence.engq = LatinBasicSentence.eng(0) & " " & LatinBasicSentence.eng(1) & " " & LatinBasicSentence.eng(2) & " " & LatinBasicSentence.eng(3)
        EngAmbig()
        LatinBasicSentence.engq = Trim(RemoveSpaces(LatinBasicSentence.engq))
        ' A question swaps the subject with the first auxiliary word. Example: 'he does not carry'
        ' gives firstSpace 3 and secondSpace 8, producing 'does ' + 'he ' + 'not carry'. Without
        ' N, ' not ' is then removed, leaving 'does he carry'.
        If qu Then
            firstSpace = CShort(InStr(LatinBasicSentence.engq, " "))
            ' For persons 1 and 6 the split moves to the space after a ' (s) ' or ' (p) ' marker.
            ' In 'you (s) are' the marker starts at 4, so the split is at 8.
            If LatinBasicSentence.pars(0) = 1 Then firstSpace = CShort(InStr(LatinBasicSentence.engq, " (s) ") + 4)
            If LatinBasicSentence.pars(0) = 6 Then firstSpace = CShort(InStr(LatinBasicSentence.engq, " (p) ") + 4)
            Dim secondSpace As Short = CShort(firstSpace + InStr(Mid(LatinBasicSentence.engq, firstSpace + 1), " "))
            subjectPart = Left(LatinBasicSentence.engq, firstSpace)
            auxPart = Mid(LatinBasicSentence.engq, firstSpace + 1, secondSpace - firstSpace)
            restPart = Mid(LatinBasicSentence.engq, secondSpace + 1)
            LatinBasicSentence.engq = auxPart & subjectPart & restPart
            ' A trailing space is added first so that a 'not' at the very end is also matched.
            If Not N Then LatinBasicSentence.engq = Trim(Replace(LatinBasicSentence.engq & " ", " not ", " "))
        End If
    End Sub

    ''' <summary>
    ''' Turns eng(3) into its -ing form in place. 'ie' becomes 'ying', and a final e is dropped
    ''' except in dye, singe and be. Otherwise the last letter doubles when the last vowel is second
    ''' to last and is either the only vowel or not adjacent to the vowel before it. 'run' gives
    ''' 'running' and 'read' gives 'reading'.
    ''' </summary>
    Private Sub EngPresentParticiple()
        Dim prevVowel As Short
        Dim vowelCount As Short = 0
        Dim lastVowel As Short = 0
        prevVowel = 0
        Dim pos As Short
        Dim lastChar As String = Right(LatinBasicSentence.eng(3), 1)
        Dim lastTwo As String = Right(LatinBasicSentence.eng(3), 2)
        ' InStr(list, word) is non-zero when the word occurs anywhere in the run of letters. So
        ' words such as 'refer' skip the plain 'ing' and reach the doubling check, which gives
        ' 'referring'.
        If lastChar = "y" Or lastChar = "w" Or lastTwo = "ee" Or lastTwo = "en" Or lastTwo = "er" And InStr("deterinterinferconfertransferpreferdeferreferaver", LatinBasicSentence.eng(3)) = 0 Then
            LatinBasicSentence.eng(3) = LatinBasicSentence.eng(3) & "ing"
        Else
            If lastTwo = "ie" Then
                LatinBasicSentence.eng(3) = Left(LatinBasicSentence.eng(3), Len(LatinBasicSentence.eng(3)) - 2) & "y"
                LatinBasicSentence.eng(3) = LatinBasicSentence.eng(3) & "ing"
            Else
                If lastChar = "e" And LatinBasicSentence.eng(3) <> "dye" And LatinBasicSentence.eng(3) <> "singe" And LatinBasicSentence.eng(3) <> "be" Then
                    LatinBasicSentence.eng(3) = Left(LatinBasicSentence.eng(3), Len(LatinBasicSentence.eng(3)) - 1)
                    LatinBasicSentence.eng(3) = LatinBasicSentence.eng(3) & "ing"
                Else
                    For pos = 1 To CShort(Len(LatinBasicSentence.eng(3)))
                        If InStr("aeiou", Mid(LatinBasicSentence.eng(3), pos, 1)) <> 0 Then
                            vowelCount = CShort(vowelCount + 1)
                            prevVowel = lastVowel
                            lastVowel = pos
                        End If
                    Next
                    ' Only a, e, i, o and u count as vowels; benefit and profit never double.
                    If (vowelCount > 1 And Not (prevVowel = lastVowel - 1) Or vowelCount = 1) And lastVowel = Len(LatinBasicSentence.eng(3)) - 1 And Not (LatinBasicSentence.eng(3) = "benefit" Or LatinBasicSentence.eng(3) = "profit") Then LatinBasicSentence.eng(3) = LatinBasicSentence.eng(3) & lastChar
                    LatinBasicSentence.eng(3) = LatinBasicSentence.eng(3) & "ing"
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' When the first word of the base verb equals the simple past voc(4), the present and the
    ''' perfect look alike. In that case an active indicative present or perfect gets ' (Pres.)' or
    ''' ' (Perf.)'. This needs the low bit of both moodopt and voicopt, and it skips persons 2 to 4,
    ''' whose present takes -s. The mixed Integer/Boolean And works because True converts to -1,
    ''' with all bits set.
    ''' </summary>
    Private Sub EngAmbig()
        Dim baseVerb As String = LatinBasicSentence.voc(3)
        If InStr(baseVerb, " ") > 0 Then baseVerb = Left(baseVerb, InStr(baseVerb, " ") - 1)
        If baseVerb <> LatinBasicSentence.voc(4) Then Exit Sub
        If LatinBasicSentence.moodopt And 1 And LatinBasicSentence.voicopt And 1 And LatinBasicSentence.pars(2) = 0 And (LatinBasicSentence.pars(1) = 0 Or LatinBasicSentence.pars(1) = 3) And LatinBasicSentence.pars(3) = 0 And (LatinBasicSentence.pars(0) <= 1 Or LatinBasicSentence.pars(0) >= 5) Then
            If LatinBasicSentence.pars(1) = 0 Then LatinBasicSentence.engq &= " (Pres.)"
            If LatinBasicSentence.pars(1) = 3 Then LatinBasicSentence.engq &= " (Perf.)"
        End If
    End Sub

    ''' <summary>
    ''' Assembles the Latin in seven slots. lat(0) is the stem, lat(1) the link vowel before lat(2),
    ''' lat(2) the tense or mood infix, lat(3) the link vowel before the ending, lat(4) the
    ''' participle ending, lat(5) the auxiliary and lat(6) the personal ending. Irregular classes
    ''' are first handled by LatIrregVerb, which may clear irregcheck to pass the rest to the
    ''' regular path. LatJoin fills the link slots before everything is concatenated.
    ''' </summary>
    Private Sub LatinVerb(C As Short, N As Boolean, qu As Boolean, hl As Short)
        Dim i As Short
        For i = 0 To 6
            LatinBasicSentence.lat(i) = ""
        Next
        LatinBasicSentence.facioP = False
        LatinBasicSentence.lat(0) = LatinBasicSentence.voc(0)
        ' Active tenses 3 and up use the perfect stem voc(1). Passive or semidep tenses 3 and up,
        ' and tense 1 of moods 3 and 4, use the participle stem voc(2) with any leading '*'
        ' dropped.
        If LatinBasicSentence.pars(3) = 0 And LatinBasicSentence.pars(1) >= 3 Then LatinBasicSentence.lat(0) = LatinBasicSentence.voc(1)
        If (LatinBasicSentence.pars(3) >= 1 Or LatinBasicSentence.pars(3) = 0 And LatinBasicSentence.semidep) And LatinBasicSentence.pars(1) >= 3 Or LatinBasicSentence.pars(1) = 1 And (LatinBasicSentence.pars(2) = 3 Or LatinBasicSentence.pars(2) = 4) Then
            LatinBasicSentence.lat(0) = LatinBasicSentence.voc(2)
            If Left(LatinBasicSentence.voc(2), 1) = "*" Then LatinBasicSentence.lat(0) = Mid(LatinBasicSentence.lat(0), 2)
        End If
        ' Passive present-system forms of stem 'faci' switch to 'fi' and set facioP. facioP later
        ' selects active endings and the 'ere' and 'eri' infixes.
        If LatinBasicSentence.voc(0) = "faci" And LatinBasicSentence.pars(3) = 1 And LatinBasicSentence.pars(1) <= 2 And Not (LatinBasicSentence.pars(1) = 1 And LatinBasicSentence.pars(2) = 3) Then
            LatinBasicSentence.lat(0) = "fi"
            LatinBasicSentence.facioP = True
        End If
        LatinBasicSentence.irregcheck = False
        ' The future of moods 3 and 4 is excluded because it is built from the participle stem
        ' like a regular verb.
        If C >= 5 And LatinBasicSentence.pars(1) <= 2 And Not ((LatinBasicSentence.pars(2) = 3 Or LatinBasicSentence.pars(2) = 4) And LatinBasicSentence.pars(1) = 1) Then
            LatinBasicSentence.irregcheck = True
            LatinBasicSentence.latprefix = ""
            LatIrregVerb(C)
            ' The compound prefix found by LatIrregVerb is put back in front of the stem it
            ' replaced.
            If LatinBasicSentence.latprefix <> "" Then LatinBasicSentence.lat(0) = LatinBasicSentence.latprefix & LatinBasicSentence.lat(0)
        End If
        If Not LatinBasicSentence.irregcheck Then
            LatinBasicSentence.mixed = 0
            ' MixConj drops the final 'i' of listed stems only in the imperfect of mood 1, the
            ' person 1 present passive indicative, and the present of moods 2 and 3. Example:
            ' 'capi' becomes 'cap', and the imperfect of mood 1 then joins as 'cap' + 'e' + 're'.
            If LatinBasicSentence.pars(2) = 1 And LatinBasicSentence.pars(1) = 2 Or LatinBasicSentence.pars(0) = 1 And LatinBasicSentence.pars(1) = 0 And LatinBasicSentence.pars(2) = 0 And LatinBasicSentence.pars(3) >= 1 Or LatinBasicSentence.pars(1) = 0 And (LatinBasicSentence.pars(2) = 2 Or LatinBasicSentence.pars(2) = 3) Then MixConj()
            If LatinBasicSentence.pars(1) = 1 And (LatinBasicSentence.pars(2) = 3 Or LatinBasicSentence.pars(2) = 4) Then
                If LatinBasicSentence.voc(2) = "mortu" Then LatinBasicSentence.lat(0) = "morit"
                If LatinBasicSentence.voc(2) = "ru" Then LatinBasicSentence.lat(0) = "ruit"
            End If
            ' Future infix: 'b' after a stem ending in a or e, with the link vowel added later by
            ' LatJoin. Other stems get 'e', or 'a' for person 0.
            If LatinBasicSentence.pars(1) = 1 And LatinBasicSentence.pars(2) = 0 And (Right(LatinBasicSentence.lat(0), 1) = "a" Or Right(LatinBasicSentence.lat(0), 1) = "e") Then
                LatinBasicSentence.lat(2) = "b"
            ElseIf LatinBasicSentence.pars(1) = 1 And LatinBasicSentence.pars(2) = 0 Then
                LatinBasicSentence.lat(2) = "e"
                If LatinBasicSentence.pars(0) = 0 Then LatinBasicSentence.lat(2) = "a"
            End If
            ' The imperfect infix is 'ba'. The imperfect of mood 1 uses 're', or 'ere' for fi
            ' stems. Class 8 gets none because LatIrregVerb already set its stem to 'ferre'.
            If LatinBasicSentence.pars(1) = 2 Then
                LatinBasicSentence.lat(2) = "ba"
                If LatinBasicSentence.pars(2) = 1 Then
                    LatinBasicSentence.lat(2) = "re"
                    If LatinBasicSentence.voc(0) = "fi" Or LatinBasicSentence.facioP Then LatinBasicSentence.lat(2) = "ere"
                    If C = 8 Then LatinBasicSentence.lat(2) = ""
                End If
            End If
            ' Present of mood 1: 'a'. For a stem ending in 'a', that 'a' is dropped and 'e' is
            ' used instead.
            If LatinBasicSentence.pars(2) = 1 And LatinBasicSentence.pars(1) = 0 Then
                LatinBasicSentence.lat(2) = "a"
                If Right(LatinBasicSentence.lat(0), 1) = "a" Then
                    LatinBasicSentence.lat(0) = Left(LatinBasicSentence.lat(0), Len(LatinBasicSentence.lat(0)) - 1)
                    LatinBasicSentence.lat(2) = "e"
                End If
            End If
            If LatinBasicSentence.pars(2) = 4 And LatinBasicSentence.pars(1) = 0 Then
                LatinBasicSentence.lat(6) = "ns"
                If LatinBasicSentence.pars(0) = 9 Then LatinBasicSentence.lat(6) = "ntes"
            End If
            If LatinBasicSentence.pars(2) = 2 Then Imperative()
            ' Perfect-system passive and semidep forms are the participle plus the auxiliary from
            ' PerfPass, with active endings. The auxiliary 'er' (person 0 future perfect) takes
            ' 'o'.
            If (LatinBasicSentence.pars(3) >= 1 Or LatinBasicSentence.pars(3) = 0 And LatinBasicSentence.semidep) And LatinBasicSentence.pars(1) >= 3 And LatinBasicSentence.pars(2) <= 1 Then
                PerfPass()
                LatinBasicSentence.lat(6) = LatinBasicSentence.latp(LatinBasicSentence.pars(0), 0)
                If LatinBasicSentence.lat(5) = "er" Then LatinBasicSentence.lat(6) = "o"
            End If
            ' Present passive of mood 3: 'i' after consonant and mixed stems, 'ri' after a, e or
            ' non-mixed i stems, and 'eri' for facioP.
            If LatinBasicSentence.pars(2) = 3 And LatinBasicSentence.pars(1) = 0 And LatinBasicSentence.pars(3) >= 1 Then
                LatinBasicSentence.lat(6) = "i"
                If Right(LatinBasicSentence.lat(0), 1) = "a" Or Right(LatinBasicSentence.lat(0), 1) = "e" Or Right(LatinBasicSentence.lat(0), 1) = "i" And LatinBasicSentence.mixed <> 1 Then LatinBasicSentence.lat(6) = "r" & LatinBasicSentence.lat(6)
                If LatinBasicSentence.facioP Then LatinBasicSentence.lat(6) = "eri"
            End If
        End If
        If LatinBasicSentence.pars(3) = 0 Then
            If Not LatinBasicSentence.semidep Then
                ' Active perfect-system infixes on the perfect stem: 'er' for tense 4 indicative
                ' and the perfect of mood 1, 'era' and 'isse' for tense 5. The perfect of mood 3
                ' takes 'isse' as its ending.
                If LatinBasicSentence.pars(1) = 4 And LatinBasicSentence.pars(2) = 0 Or LatinBasicSentence.pars(1) = 3 And LatinBasicSentence.pars(2) = 1 Then LatinBasicSentence.lat(2) = "er"
                If LatinBasicSentence.pars(1) = 5 Then
                    LatinBasicSentence.lat(2) = "era"
                    If LatinBasicSentence.pars(2) = 1 Then LatinBasicSentence.lat(2) = "isse"
                End If
                If LatinBasicSentence.pars(2) = 3 And LatinBasicSentence.pars(1) = 3 Then LatinBasicSentence.lat(6) = "isse"
            End If
            ' The regular present active of mood 3 ends in 're', or 'eri' for fi stems; LatJoin
            ' supplies the link later.
            If LatinBasicSentence.pars(2) = 3 And LatinBasicSentence.pars(1) = 0 And Not LatinBasicSentence.irregcheck Then
                LatinBasicSentence.lat(6) = "re"
                If LatinBasicSentence.voc(0) = "fi" Or LatinBasicSentence.facioP Then LatinBasicSentence.lat(6) = "eri"
            End If
        End If
        ' The future of moods 3 and 4 for voice 0 or 2 puts 'ur' before the participle ending.
        If (LatinBasicSentence.pars(3) = 0 Or LatinBasicSentence.pars(3) = 2) And (LatinBasicSentence.pars(2) = 3 Or LatinBasicSentence.pars(2) = 4) And LatinBasicSentence.pars(1) = 1 Then
            LatinBasicSentence.lat(2) = "ur"
            If Left(LatinBasicSentence.lat(0), 1) = "*" Then LatinBasicSentence.lat(0) = Mid(LatinBasicSentence.lat(0), 2)
        End If
        ' These forms take the participle ending 'us', and mood 3 adds 'esse'. The future passive
        ' of mood 3 uses 'um' with 'iri' instead.
        If (LatinBasicSentence.pars(1) = 1 Or LatinBasicSentence.pars(1) = 3 And (LatinBasicSentence.pars(3) >= 1 Or LatinBasicSentence.pars(3) = 0 And LatinBasicSentence.semidep)) And (LatinBasicSentence.pars(2) = 3 Or LatinBasicSentence.pars(2) = 4) Then
            LatinBasicSentence.lat(4) = "us"
            If LatinBasicSentence.pars(2) = 3 Then
                LatinBasicSentence.lat(5) = "esse"
                If LatinBasicSentence.pars(1) = 1 And LatinBasicSentence.pars(3) = 1 Then
                    LatinBasicSentence.lat(4) = "um"
                    LatinBasicSentence.lat(5) = "iri"
                End If
            End If
        End If
        If LatinBasicSentence.pars(2) <= 1 And Not LatinBasicSentence.irregcheck Then
            ' Personal endings come from latp by person. Column 2 serves passive present-system
            ' forms, column 1 the active perfect indicative, and column 0 other active forms and
            ' facioP passives.
            If LatinBasicSentence.pars(3) >= 1 And LatinBasicSentence.pars(1) <= 2 Then LatinBasicSentence.lat(6) = LatinBasicSentence.latp(LatinBasicSentence.pars(0), 2)
            If LatinBasicSentence.pars(3) = 0 And Not LatinBasicSentence.semidep And LatinBasicSentence.pars(1) = 3 And LatinBasicSentence.pars(2) = 0 Then LatinBasicSentence.lat(6) = LatinBasicSentence.latp(LatinBasicSentence.pars(0), 1)
            If LatinBasicSentence.pars(3) = 0 And Not (LatinBasicSentence.pars(1) = 3 And LatinBasicSentence.pars(2) = 0) Or LatinBasicSentence.pars(3) = 1 And LatinBasicSentence.facioP Then
                LatinBasicSentence.lat(6) = LatinBasicSentence.latp(LatinBasicSentence.pars(0), 0)
                ' Person 0 takes 'o' in tense 4 and in the present (except classes 5 and 6, which
                ' use 'm'). It also takes 'o' in the future when the infix is 'b' or the class is
                ' 5 to 7. A present stem ending in 'a' then loses the 'a'.
                If LatinBasicSentence.pars(0) = 0 And LatinBasicSentence.pars(2) = 0 And (LatinBasicSentence.pars(1) = 4 Or LatinBasicSentence.pars(1) = 0 And C <> 5 And C <> 6 Or LatinBasicSentence.pars(1) = 1 And (LatinBasicSentence.lat(2) = "b" Or C >= 5 And C <= 7)) Then
                    LatinBasicSentence.lat(6) = "o"
                    If LatinBasicSentence.pars(1) = 0 And Right(LatinBasicSentence.lat(0), 1) = "a" Then LatinBasicSentence.lat(0) = Left(LatinBasicSentence.lat(0), Len(LatinBasicSentence.lat(0)) - 1)
                End If
            End If
        End If
        ' Joins are skipped while irregcheck is still set, because LatIrregVerb placed those forms
        ' itself. With an infix, the infix-to-ending link is filled first, then for tenses 0 to 2
        ' the stem-to-infix link.
        If Not LatinBasicSentence.irregcheck Or C >= 5 And (LatinBasicSentence.pars(1) >= 3 Or LatinBasicSentence.pars(1) = 1 And LatinBasicSentence.pars(2) = 3) Then
            If LatinBasicSentence.lat(2) <> "" Then
                LatJoin(2, 6)
                If LatinBasicSentence.pars(1) <= 2 Then LatJoin(0, 2)
            End If
            If LatinBasicSentence.lat(2) = "" And LatinBasicSentence.pars(1) = 0 Then
                LatJoin(0, 6)
                ' Example: stem 'ama' with ending 'r' gets link 'o' and loses its 'a', giving 'am'
                ' + 'o' + 'r'.
                If LatinBasicSentence.lat(1) = "o" And Right(LatinBasicSentence.lat(0), 1) = "a" Then LatinBasicSentence.lat(0) = Left(LatinBasicSentence.lat(0), Len(LatinBasicSentence.lat(0)) - 1)
            End If
            ' The trailing space separates the participle from the auxiliary, as in 'us esse'.
            If LatinBasicSentence.lat(4) <> "" Then LatinBasicSentence.lat(4) = LatinBasicSentence.lat(4) & " "
        End If
        Dim colourStart As String = ""
        If hl = 0 Then colourStart = "{\cf11" & Chr(160)
        LatinBasicSentence.latq = ""
        For i = 1 To 5
            LatinBasicSentence.latq &= LatinBasicSentence.lat(i)
        Next
        If hl = 0 Then LatinBasicSentence.lat(6) = "{\ul " & LatinBasicSentence.lat(6) & "}"
        LatinBasicSentence.latq &= LatinBasicSentence.lat(6)
        ' Wrapping lat(6) makes latq non-empty whenever hl = 0, so the colour group is always
        ' opened to match the closing brace.
        If LatinBasicSentence.latq <> "" Then LatinBasicSentence.latq = colourStart & LatinBasicSentence.latq
        LatinBasicSentence.latq = LatinBasicSentence.lat(0) & LatinBasicSentence.latq
        ' LatAmbig runs before the brace closes, so its labels fall inside the colour group.
        LatAmbig(C)
        If hl = 0 Then LatinBasicSentence.latq &= "}"
    End Sub

    ''' <summary>
    ''' For stems in the list, lat(0) becomes voc(0) without its last letter, and mixed is set,
    ''' which later blocks the 'ri' passive infinitive. facioP forms are skipped because their stem
    ''' is already 'fi'.
    ''' </summary>
    Private Sub MixConj()
        If LatinBasicSentence.facioP Then Exit Sub
        Dim ending As String = Right(LatinBasicSentence.voc(0), 4)
        If ending = "capi" Or ending = "cipi" Or ending = "faci" Or ending = "fici" Or ending = "iaci" Or ending = "fugi" Or ending = "cupi" Or ending = "rapi" Or ending = "ripi" Or ending = "fodi" Or ending = "cuti" Or ending = "mori" Or ending = "pati" Then
            LatinBasicSentence.lat(0) = Left(LatinBasicSentence.voc(0), Len(LatinBasicSentence.voc(0)) - 1)
            LatinBasicSentence.mixed = 1
        Else
            ending = Right(LatinBasicSentence.voc(0), 5)
            If ending = "spici" Or ending = "gredi" Or ending = "gradi" Or Right(LatinBasicSentence.voc(0), 3) = "ici" Then
                LatinBasicSentence.lat(0) = Left(LatinBasicSentence.voc(0), Len(LatinBasicSentence.voc(0)) - 1)
                LatinBasicSentence.mixed = 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets the stem and ending for irregular classes (5 and 6 sum-type, 7 '-eo', 8 '-fero', 9 to
    ''' 11 volo, nolo, malo) in tenses 0 to 2. The ending starts from latp, column 0 active or 2
    ''' passive, for moods 0 and 1. Where only the stem is irregular, it sets lat(0) and clears
    ''' irregcheck so the regular path adds infix, ending and joins.
    ''' </summary>
    Private Sub LatIrregVerb(C As Short)
        If LatinBasicSentence.pars(2) <= 1 Then
            If LatinBasicSentence.pars(3) = 0 Then LatinBasicSentence.lat(6) = LatinBasicSentence.latp(LatinBasicSentence.pars(0), 0)
            If LatinBasicSentence.pars(3) >= 1 Then LatinBasicSentence.lat(6) = LatinBasicSentence.latp(LatinBasicSentence.pars(0), 2)
        End If
        If C = 5 Or C = 6 Then
            ' The compound prefix is everything before the final three letters. 'pro' becomes
            ' 'prod' before a stem starting with e.
            If C = 5 And Len(LatinBasicSentence.lat(0)) > 3 Then LatinBasicSentence.latprefix = Left(LatinBasicSentence.lat(0), Len(LatinBasicSentence.lat(0)) - 3)
            If LatinBasicSentence.pars(2) = 0 Then
                If LatinBasicSentence.pars(1) = 0 Then
                    LatinBasicSentence.lat(0) = "es"
                    If C = 6 Then LatinBasicSentence.lat(0) = "potes"
                    If LatinBasicSentence.pars(0) = 0 Or LatinBasicSentence.pars(0) = 5 Or LatinBasicSentence.pars(0) = 7 Then
                        LatinBasicSentence.lat(0) = "su"
                        If C = 6 Then LatinBasicSentence.lat(0) = "possu"
                    End If
                End If
                If LatinBasicSentence.pars(1) = 1 Then
                    LatinBasicSentence.lat(0) = "er"
                    If C = 6 Then LatinBasicSentence.lat(0) = "poter"
                End If
                If LatinBasicSentence.pars(1) = 2 Then
                    LatinBasicSentence.lat(0) = "era"
                    If C = 6 Then LatinBasicSentence.lat(0) = "potera"
                End If
                LatJoin(0, 6)
                ' In the present, the link from LatJoin is dropped, person 0 ends in 'm' and
                ' person 1 uses stem 'e' or 'pote'.
                If LatinBasicSentence.pars(1) = 0 Then
                    LatinBasicSentence.lat(1) = ""
                    If LatinBasicSentence.pars(0) = 0 Then LatinBasicSentence.lat(6) = "m"
                    If LatinBasicSentence.pars(0) = 1 Then
                        LatinBasicSentence.lat(0) = "e"
                        If C = 6 Then LatinBasicSentence.lat(0) = "pote"
                    End If
                End If
                ' In the future, person 0 becomes 'er' + 'o' with no link, and person 7 gets link
                ' 'u'.
                If LatinBasicSentence.pars(1) = 1 Then
                    If LatinBasicSentence.pars(0) = 0 Then
                        LatinBasicSentence.lat(1) = ""
                        LatinBasicSentence.lat(6) = "o"
                    End If
                    If LatinBasicSentence.pars(0) = 7 Then LatinBasicSentence.lat(1) = "u"
                End If
            End If
            If LatinBasicSentence.pars(2) = 1 Then
                If LatinBasicSentence.pars(1) = 0 Then
                    LatinBasicSentence.lat(0) = "si"
                    If C = 6 Then LatinBasicSentence.lat(0) = "possi"
                End If
                If LatinBasicSentence.pars(1) = 2 Then
                    LatinBasicSentence.lat(0) = "esse"
                    If C = 6 Then LatinBasicSentence.lat(0) = "posse"
                End If
            End If
            If LatinBasicSentence.pars(2) = 2 Then
                LatinBasicSentence.lat(0) = "es"
                If LatinBasicSentence.pars(0) = 8 Then LatinBasicSentence.lat(6) = ""
                If LatinBasicSentence.pars(0) = 9 Then LatinBasicSentence.lat(6) = "te"
            End If
            If LatinBasicSentence.pars(2) = 3 Then
                LatinBasicSentence.lat(0) = "es"
                If C = 6 Then LatinBasicSentence.lat(0) = "pos"
                LatinBasicSentence.lat(6) = "se"
            End If
            If LatinBasicSentence.pars(2) = 4 Then
                LatinBasicSentence.lat(0) = "se"
                If LatinBasicSentence.pars(0) = 8 Then LatinBasicSentence.lat(6) = "ns"
                If LatinBasicSentence.pars(0) = 9 Then LatinBasicSentence.lat(6) = "ntes"
            End If
            If LatinBasicSentence.latprefix = "pro" And Left(LatinBasicSentence.lat(0), 1) = "e" Then LatinBasicSentence.latprefix = "prod"
        End If
        ' The prefix is the stem minus its last two letters, and the stem becomes 'i'. Present
        ' person 0 uses 'e' and returns to the regular path, which supplies 'o'. Moods 2 and up
        ' are regular on stem 'i'.
        If C = 7 Then
            If Len(LatinBasicSentence.lat(0)) > 2 Then LatinBasicSentence.latprefix = Left(LatinBasicSentence.lat(0), Len(LatinBasicSentence.lat(0)) - 2)
            LatinBasicSentence.lat(0) = "i"
            If LatinBasicSentence.pars(2) = 0 Then
                If LatinBasicSentence.pars(1) = 0 Then
                    If LatinBasicSentence.pars(0) = 0 Then
                        LatinBasicSentence.lat(0) = "e"
                        LatinBasicSentence.irregcheck = False
                    End If
                    If LatinBasicSentence.pars(0) = 7 Then LatinBasicSentence.lat(0) = "eu"
                End If
                If LatinBasicSentence.pars(1) = 1 Then
                    LatinBasicSentence.lat(0) = "ibi"
                    If LatinBasicSentence.pars(0) = 0 Then
                        LatinBasicSentence.lat(0) = "ib"
                        LatinBasicSentence.lat(6) = "o"
                    End If
                    If LatinBasicSentence.pars(0) = 7 Then LatinBasicSentence.lat(0) = "ibu"
                End If
                If LatinBasicSentence.pars(1) = 2 Then LatinBasicSentence.lat(0) = "iba"
            End If
            If LatinBasicSentence.pars(2) = 1 Then
                If LatinBasicSentence.pars(1) = 0 Then LatinBasicSentence.lat(0) = "ea"
                If LatinBasicSentence.pars(1) = 2 Then LatinBasicSentence.lat(0) = "ire"
            End If
            If LatinBasicSentence.pars(2) >= 2 Then LatinBasicSentence.irregcheck = False
        End If
        ' The prefix is the stem minus its last four letters, and the stem becomes 'fer'. The
        ' present indicative drops the link vowel for persons 1 to 4 (and active person 6), and
        ' person 0 becomes 'fer' + 'o'. Mood 2 and mood 3 endings are set here.
        If C = 8 Then
            If Len(LatinBasicSentence.lat(0)) > 4 Then LatinBasicSentence.latprefix = Left(LatinBasicSentence.lat(0), Len(LatinBasicSentence.lat(0)) - 4)
            LatinBasicSentence.lat(0) = "fer"
            If LatinBasicSentence.pars(2) = 0 Then
                If LatinBasicSentence.pars(1) = 0 Then
                    LatJoin(0, 6)
                    If LatinBasicSentence.pars(3) = 0 Then
                        If LatinBasicSentence.pars(0) >= 1 And LatinBasicSentence.pars(0) <= 4 Or LatinBasicSentence.pars(0) = 6 Then LatinBasicSentence.lat(1) = ""
                        If LatinBasicSentence.pars(0) = 0 Then
                            LatinBasicSentence.lat(1) = ""
                            LatinBasicSentence.lat(6) = "o"
                        End If
                    End If
                    If LatinBasicSentence.pars(3) = 1 Then
                        If LatinBasicSentence.pars(0) >= 1 And LatinBasicSentence.pars(0) <= 4 Then LatinBasicSentence.lat(1) = ""
                    End If
                End If
                ' Other indicative tenses continue as regular verbs on 'fer'.
                If LatinBasicSentence.pars(1) >= 1 Then LatinBasicSentence.irregcheck = False
            End If
            If LatinBasicSentence.pars(2) = 1 Then
                If LatinBasicSentence.pars(1) = 0 Then LatinBasicSentence.lat(0) = "fer"
                If LatinBasicSentence.pars(1) = 2 Then LatinBasicSentence.lat(0) = "ferre"
                LatinBasicSentence.irregcheck = False
            End If
            If LatinBasicSentence.pars(2) = 2 Then
                LatinBasicSentence.lat(0) = "fer"
                If LatinBasicSentence.pars(3) = 0 Then
                    If LatinBasicSentence.pars(0) = 8 Then LatinBasicSentence.lat(6) = ""
                    If LatinBasicSentence.pars(0) = 9 Then LatinBasicSentence.lat(6) = "te"
                End If
                If LatinBasicSentence.pars(3) = 1 Then
                    If LatinBasicSentence.pars(0) = 8 Then LatinBasicSentence.lat(6) = "re"
                    If LatinBasicSentence.pars(0) = 9 Then LatinBasicSentence.lat(6) = "imini"
                End If
            End If
            If LatinBasicSentence.pars(2) = 3 Then
                LatinBasicSentence.lat(0) = "fer"
                If LatinBasicSentence.pars(3) = 0 Then LatinBasicSentence.lat(6) = "re"
                If LatinBasicSentence.pars(3) = 1 Then LatinBasicSentence.lat(6) = "ri"
            End If
            If LatinBasicSentence.pars(2) >= 4 Then LatinBasicSentence.irregcheck = False
        End If
        ' Present active indicative: person 0 is 'vol' + 'o', person 1 'vi', persons 2 to 4 and 6
        ' 'vul', and person 5 'volu', all without a link vowel. Other indicative tenses and moods
        ' 4 and up are regular on 'vol'.
        If C = 9 Then
            LatinBasicSentence.lat(0) = "vol"
            If LatinBasicSentence.pars(2) = 0 Then
                If LatinBasicSentence.pars(1) = 0 Then
                    LatJoin(0, 6)
                    If LatinBasicSentence.pars(3) = 0 Then
                        If LatinBasicSentence.pars(0) = 0 Then
                            LatinBasicSentence.lat(1) = ""
                            LatinBasicSentence.lat(6) = "o"
                        End If
                        If LatinBasicSentence.pars(0) = 1 Then
                            LatinBasicSentence.lat(0) = "vi"
                            LatinBasicSentence.lat(1) = ""
                        End If
                        If LatinBasicSentence.pars(0) >= 2 And LatinBasicSentence.pars(0) <= 4 Or LatinBasicSentence.pars(0) = 6 Then
                            LatinBasicSentence.lat(0) = "vul"
                            LatinBasicSentence.lat(1) = ""
                        End If
                        If LatinBasicSentence.pars(0) = 5 Then
                            LatinBasicSentence.lat(0) = "volu"
                            LatinBasicSentence.lat(1) = ""
                        End If
                    End If
                End If
                If LatinBasicSentence.pars(1) >= 1 Then LatinBasicSentence.irregcheck = False
            End If
            If LatinBasicSentence.pars(2) = 1 Then
                If LatinBasicSentence.pars(1) = 0 Then LatinBasicSentence.lat(0) = "veli"
                If LatinBasicSentence.pars(1) = 2 Then LatinBasicSentence.lat(0) = "velle"
            End If
            If LatinBasicSentence.pars(2) = 3 Then
                LatinBasicSentence.lat(0) = "vel"
                LatinBasicSentence.lat(6) = "le"
            End If
            If LatinBasicSentence.pars(2) >= 4 Then LatinBasicSentence.irregcheck = False
        End If
        ' Follows the same layout as class 9, using 'non vi' and 'non vul' and a 'noli'
        ' imperative.
        If C = 10 Then
            LatinBasicSentence.lat(0) = "nol"
            If LatinBasicSentence.pars(2) = 0 Then
                If LatinBasicSentence.pars(1) = 0 Then
                    LatJoin(0, 6)
                    If LatinBasicSentence.pars(3) = 0 Then
                        If LatinBasicSentence.pars(0) = 0 Then
                            LatinBasicSentence.lat(1) = ""
                            LatinBasicSentence.lat(6) = "o"
                        End If
                        If LatinBasicSentence.pars(0) = 1 Then
                            LatinBasicSentence.lat(0) = "non vi"
                            LatinBasicSentence.lat(1) = ""
                        End If
                        If LatinBasicSentence.pars(0) >= 2 And LatinBasicSentence.pars(0) <= 4 Or LatinBasicSentence.pars(0) = 6 Then
                            LatinBasicSentence.lat(0) = "non vul"
                            LatinBasicSentence.lat(1) = ""
                        End If
                        If LatinBasicSentence.pars(0) = 5 Then
                            LatinBasicSentence.lat(0) = "nolu"
                            LatinBasicSentence.lat(1) = ""
                        End If
                    End If
                End If
                If LatinBasicSentence.pars(1) >= 1 Then LatinBasicSentence.irregcheck = False
            End If
            If LatinBasicSentence.pars(2) = 1 Then
                If LatinBasicSentence.pars(1) = 0 Then LatinBasicSentence.lat(0) = "noli"
                If LatinBasicSentence.pars(1) = 2 Then LatinBasicSentence.lat(0) = "nolle"
            End If
            If LatinBasicSentence.pars(2) = 2 Then
                LatinBasicSentence.lat(0) = "noli"
                If LatinBasicSentence.pars(0) = 8 Then LatinBasicSentence.lat(6) = ""
                If LatinBasicSentence.pars(0) = 9 Then LatinBasicSentence.lat(6) = "te"
            End If
            If LatinBasicSentence.pars(2) = 3 Then
                LatinBasicSentence.lat(0) = "nol"
                LatinBasicSentence.lat(6) = "le"
            End If
            If LatinBasicSentence.pars(2) >= 4 Then LatinBasicSentence.irregcheck = False
        End If
        ' Follows the same layout as class 9, using 'mavi', 'mavul' and 'malu'.
        If C = 11 Then
            LatinBasicSentence.lat(0) = "mal"
            If LatinBasicSentence.pars(2) = 0 Then
                If LatinBasicSentence.pars(1) = 0 Then
                    LatJoin(0, 6)
                    If LatinBasicSentence.pars(3) = 0 Then
                        If LatinBasicSentence.pars(0) = 0 Then
                            LatinBasicSentence.lat(1) = ""
                            LatinBasicSentence.lat(6) = "o"
                        End If
                        If LatinBasicSentence.pars(0) = 1 Then
                            LatinBasicSentence.lat(0) = "mavi"
                            LatinBasicSentence.lat(1) = ""
                        End If
                        If LatinBasicSentence.pars(0) >= 2 And LatinBasicSentence.pars(0) <= 4 Or LatinBasicSentence.pars(0) = 6 Then
                            LatinBasicSentence.lat(0) = "mavul"
                            LatinBasicSentence.lat(1) = ""
                        End If
                        If LatinBasicSentence.pars(0) = 5 Then
                            LatinBasicSentence.lat(0) = "malu"
                            LatinBasicSentence.lat(1) = ""
                        End If
                    End If
                End If
                If LatinBasicSentence.pars(1) >= 1 Then LatinBasicSentence.irregcheck = False
            End If
            If LatinBasicSentence.pars(2) = 1 Then
                If LatinBasicSentence.pars(1) = 0 Then LatinBasicSentence.lat(0) = "mali"
                If LatinBasicSentence.pars(1) = 2 Then LatinBasicSentence.lat(0) = "malle"
            End If
            If LatinBasicSentence.pars(2) = 3 Then
                LatinBasicSentence.lat(0) = "mal"
                LatinBasicSentence.lat(6) = "le"
            End If
            If LatinBasicSentence.pars(2) >= 4 Then LatinBasicSentence.irregcheck = False
        End If
    End Sub

    ''' <summary>
    ''' Picks the auxiliary in lat(5) and the participle ending in lat(4). The auxiliary is 'su',
    ''' 'es' or 'e' for the perfect, 'era' for tense 5, 'eri' for tense 4 ('eru' for person 7), 'si'
    ''' for the perfect of mood 1 and 'esse' for tense 5 of mood 1. The participle ending is 'us'
    ''' for persons 0 to 2, 'a' for 3, 'um' for 4 and 'i' for 5 and up.
    ''' </summary>
    Private Sub PerfPass()
        If LatinBasicSentence.pars(2) = 1 Then
            If LatinBasicSentence.pars(1) = 3 Then LatinBasicSentence.lat(5) = "si"
            If LatinBasicSentence.pars(1) = 5 Then LatinBasicSentence.lat(5) = "esse"
        End If
        If LatinBasicSentence.pars(2) = 0 Then
            If LatinBasicSentence.pars(1) = 5 Then LatinBasicSentence.lat(5) = "era"
            If LatinBasicSentence.pars(1) = 4 Then
                LatinBasicSentence.lat(5) = "eri"
                If LatinBasicSentence.pars(0) = 7 Then LatinBasicSentence.lat(5) = "eru"
            End If
        End If
        ' This runs after the block above, so person 0 in tense 4 ends with 'er' rather than
        ' 'eri'.
        If LatinBasicSentence.pars(2) = 0 And LatinBasicSentence.pars(1) = 4 And LatinBasicSentence.pars(0) = 0 Then LatinBasicSentence.lat(5) = "er"
        If LatinBasicSentence.pars(2) = 0 And LatinBasicSentence.pars(1) = 3 Then
            If LatinBasicSentence.pars(0) = 0 Or LatinBasicSentence.pars(0) = 5 Or LatinBasicSentence.pars(0) = 7 Then
                LatinBasicSentence.lat(5) = "su"
            Else
                LatinBasicSentence.lat(5) = "es"
                If LatinBasicSentence.pars(0) = 1 Then LatinBasicSentence.lat(5) = "e"
            End If
        End If
        If LatinBasicSentence.pars(0) >= 5 Then
            LatinBasicSentence.lat(4) = "i"
            ' With testopt 2 and langopt 1, a coin flip may switch plurals to 'ae', and persons 0
            ' and 1 to 'a' below.
            If LatinBasicSentence.testopt = 2 And LatinBasicSentence.langopt = 1 And Int(2 * Rnd()) = 1 Then LatinBasicSentence.lat(4) = "ae"
        End If
        If LatinBasicSentence.pars(0) = 4 Then LatinBasicSentence.lat(4) = "um"
        If LatinBasicSentence.pars(0) = 3 Then LatinBasicSentence.lat(4) = "a"
        If LatinBasicSentence.pars(0) <= 2 Then LatinBasicSentence.lat(4) = "us"
        If LatinBasicSentence.pars(0) <= 1 And LatinBasicSentence.testopt = 2 And LatinBasicSentence.langopt = 1 And Int(2 * Rnd()) = 1 Then LatinBasicSentence.lat(4) = "a"
    End Sub

    ''' <summary>
    ''' Sets the mood 2 ending in lat(6). Passives take 're' or 'mini', but facioP takes the active
    ''' ones. Active forms take 'te' for the plural and 'e' for the singular, with no ending after
    ''' fac, dic, -duc or stems ending in a, e or i. Example: 'reg' gives 'rege', and its plural
    ''' joins with link 'i' as 'regite'.
    ''' </summary>
    Private Sub Imperative()
        If LatinBasicSentence.pars(3) >= 1 And Not LatinBasicSentence.facioP Then
            LatinBasicSentence.lat(6) = "re"
            If LatinBasicSentence.pars(0) = 9 Then LatinBasicSentence.lat(6) = "mini"
        Else
            LatinBasicSentence.lat(6) = "te"
            If LatinBasicSentence.pars(0) = 8 Then
                LatinBasicSentence.lat(6) = "e"
                If LatinBasicSentence.lat(0) = "fac" Or LatinBasicSentence.lat(0) = "dic" Or Right(LatinBasicSentence.lat(0), 3) = "duc" Or Right(LatinBasicSentence.lat(0), 1) = "a" Or Right(LatinBasicSentence.lat(0), 1) = "e" Or Right(LatinBasicSentence.lat(0), 1) = "i" Then LatinBasicSentence.lat(6) = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets only the link vowel lat(J1+1). There is no link when lat(J2) starts with a vowel, or
    ''' when lat(J1) ends in a or e unless lat(J2) is exactly 'r'. After 'er' the link is 'i'. A
    ''' bare 'r' gets 'o' in the present indicative or after passive 'b', and otherwise none. 'reg'
    ''' + 'nt' gets 'u', and 'reg' + 'ns' gets 'e'.
    ''' </summary>
    Private Sub LatJoin(J1 As Short, J2 As Short)
        Dim lastChar As String = Right(LatinBasicSentence.lat(J1), 1)
        Dim firstChar As String = Left(LatinBasicSentence.lat(J2), 1)
        If (lastChar = "a" Or lastChar = "e") And LatinBasicSentence.lat(J2) <> "r" Or firstChar = "a" Or firstChar = "e" Or firstChar = "i" Or firstChar = "o" Or firstChar = "u" Then Exit Sub
        If LatinBasicSentence.lat(J1) = "er" Then
            LatinBasicSentence.lat(J1 + 1) = "i"
        ElseIf LatinBasicSentence.pars(2) = 0 And (LatinBasicSentence.pars(1) = 0 Or LatinBasicSentence.pars(3) >= 1 And LatinBasicSentence.lat(J1) = "b") And LatinBasicSentence.lat(J2) = "r" Then
            LatinBasicSentence.lat(J1 + 1) = "o"
        Else
            If LatinBasicSentence.lat(J2) = "r" Then Exit Sub
            ' A lat(J2) starting with b, or with r after a non-i stem, gets 'e'. One starting with
            ' s, t or m after a non-i stem gets 'i'.
            If Left(LatinBasicSentence.lat(J2), 1) = "b" Or lastChar <> "i" And Left(LatinBasicSentence.lat(J2), 1) = "r" Then
                LatinBasicSentence.lat(J1 + 1) = "e"
            ElseIf lastChar <> "i" And (Left(LatinBasicSentence.lat(J2), 1) = "s" Or Left(LatinBasicSentence.lat(J2), 1) = "t" Or Left(LatinBasicSentence.lat(J2), 1) = "m") Then
                LatinBasicSentence.lat(J1 + 1) = "i"
            ElseIf Left(LatinBasicSentence.lat(J2), 1) = "n" Then
                LatinBasicSentence.lat(J1 + 1) = "u"
                If LatinBasicSentence.pars(2) = 4 And LatinBasicSentence.pars(1) = 0 Then LatinBasicSentence.lat(J1 + 1) = "e"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Appends a label when the Latin is spelt like another form that the options allow. The masks
    ''' match the codes they guard as bit 2^n for code n; for example 12 covers moods 2 and 3, and
    ''' 24 covers tenses 3 and 4. Only the first matching group adds anything.
    ''' </summary>
    Private Sub LatAmbig(C As Short)
        If (LatinBasicSentence.moodopt And 3) = 3 Then
            ' Covers three overlaps. Person 0 future indicative meets the present of mood 1 in
            ' classes 2 to 4. The active tense 4 indicative meets the perfect of mood 1 for
            ' persons 1 and up. Where the present and perfect stems are identical, person 1 forms
            ' meet across tenses 0, 1 and 4.
            If (LatinBasicSentence.tensopt And 3) = 3 And (LatinBasicSentence.pars(2) = 0 And LatinBasicSentence.pars(1) = 1 Or LatinBasicSentence.pars(2) = 1 And LatinBasicSentence.pars(1) = 0) And LatinBasicSentence.pars(0) = 0 And C >= 2 And C <= 4 Or (LatinBasicSentence.tensopt And 24) = 24 And LatinBasicSentence.pars(0) >= 1 And LatinBasicSentence.pars(3) = 0 And (LatinBasicSentence.pars(1) = 4 And LatinBasicSentence.pars(2) = 0 Or LatinBasicSentence.pars(1) = 3 And LatinBasicSentence.pars(2) = 1) Or LatinBasicSentence.voc(0) = LatinBasicSentence.voc(1) And (LatinBasicSentence.tensopt And 27) = 27 And LatinBasicSentence.pars(0) = 1 And (LatinBasicSentence.pars(1) <= 1 And LatinBasicSentence.pars(2) = 0 And LatinBasicSentence.pars(3) >= 1 Or LatinBasicSentence.pars(3) = 0 And (LatinBasicSentence.pars(1) = 4 And LatinBasicSentence.pars(2) = 0 Or LatinBasicSentence.pars(1) = 3 And LatinBasicSentence.pars(2) = 1)) Then
                If LatinBasicSentence.pars(2) = 0 Then
                    ' In the identical-stem case the tense is labelled instead of the mood.
                    If LatinBasicSentence.voc(0) = LatinBasicSentence.voc(1) And LatinBasicSentence.pars(0) = 1 Then
                        If LatinBasicSentence.pars(1) = 0 Then LatinBasicSentence.latq &= " (Pres.)"
                        If LatinBasicSentence.pars(1) = 1 Then LatinBasicSentence.latq &= " (Fut.)"
                        If LatinBasicSentence.pars(1) = 4 Then LatinBasicSentence.latq &= " (Fut.P.)"
                    Else
                        LatinBasicSentence.latq &= " (Indic.)"
                    End If
                End If
                If LatinBasicSentence.pars(2) = 1 Then LatinBasicSentence.latq &= " (Subj.)"
                Exit Sub
            End If
        End If
        ' Person 1 passive present and future indicative in class 2 are labelled by tense.
        If (LatinBasicSentence.moodopt And 1) = 1 And (LatinBasicSentence.voicopt And 2 Or LatinBasicSentence.voicopt And 4) <> 0 And (LatinBasicSentence.tensopt And 3) = 3 And LatinBasicSentence.pars(2) = 0 And LatinBasicSentence.pars(3) >= 1 And LatinBasicSentence.pars(1) <= 1 And LatinBasicSentence.pars(0) = 1 And C = 2 Then
            If LatinBasicSentence.pars(1) = 0 Then LatinBasicSentence.latq &= " (Pres.)"
            If LatinBasicSentence.pars(1) = 1 Then LatinBasicSentence.latq &= " (Fut.)"
        ElseIf (LatinBasicSentence.moodopt And 12) = 12 And (LatinBasicSentence.pars(2) = 2 And LatinBasicSentence.pars(3) = 1 And LatinBasicSentence.pars(0) = 8 Or LatinBasicSentence.pars(2) = 3 And LatinBasicSentence.pars(3) = 0) And LatinBasicSentence.pars(1) = 0 Then
            If LatinBasicSentence.pars(2) = 2 Then LatinBasicSentence.latq &= "!"
        ElseIf (LatinBasicSentence.moodopt And 5) = 5 And LatinBasicSentence.pars(3) = 1 And LatinBasicSentence.pars(1) = 0 And (LatinBasicSentence.pars(2) = 2 And LatinBasicSentence.pars(0) = 9 Or LatinBasicSentence.pars(2) = 0 And LatinBasicSentence.pars(0) = 6) Then
            If LatinBasicSentence.pars(2) = 2 Then LatinBasicSentence.latq &= "!"
        Else
            ' In sum compounds, the singular imperative meets person 1 present indicative and is
            ' marked the same way.
            If Right(LatinBasicSentence.voc(0), 3) = "sum" And (LatinBasicSentence.moodopt And 5) = 5 And LatinBasicSentence.pars(1) = 0 And (LatinBasicSentence.pars(2) = 2 And LatinBasicSentence.pars(0) = 8 Or LatinBasicSentence.pars(2) = 0 And LatinBasicSentence.pars(0) = 1) Then
                If LatinBasicSentence.pars(2) = 2 Then LatinBasicSentence.latq &= "!"
            End If
            ' Applies when the perfect stem equals the present stem, or the stem ends in fodi,
            ' fugi or veni. Person 0 active perfect indicative meets the present passive of mood 3
            ' (veni excluded) and is labelled (Indic.) or (Infin.). Otherwise active present and
            ' perfect indicative for persons 2 to 5 get (Pres.) or (Perf.).
            If (LatinBasicSentence.voc(0) = LatinBasicSentence.voc(1) Or Right(LatinBasicSentence.voc(0), 4) = "fodi" Or Right(LatinBasicSentence.voc(0), 4) = "fugi" Or Right(LatinBasicSentence.voc(0), 4) = "veni") And (LatinBasicSentence.tensopt And 9) = 9 Then
                If (LatinBasicSentence.moodopt And 9) = 9 And (LatinBasicSentence.voicopt And 3) = 3 And (LatinBasicSentence.pars(2) = 0 And LatinBasicSentence.pars(1) = 3 And LatinBasicSentence.pars(3) = 0 And LatinBasicSentence.pars(0) = 0 Or LatinBasicSentence.pars(2) = 3 And LatinBasicSentence.pars(1) = 0 And LatinBasicSentence.pars(3) = 1) And Right(LatinBasicSentence.voc(0), 4) <> "veni" Then
                    If LatinBasicSentence.pars(2) = 0 Then LatinBasicSentence.latq &= " (Indic.)"
                    If LatinBasicSentence.pars(2) = 3 Then LatinBasicSentence.latq &= " (Infin.)"
                ElseIf LatinBasicSentence.moodopt And 1 And LatinBasicSentence.voicopt And 1 And LatinBasicSentence.pars(2) = 0 And (LatinBasicSentence.pars(1) = 0 Or LatinBasicSentence.pars(1) = 3) And LatinBasicSentence.pars(3) = 0 And LatinBasicSentence.pars(0) >= 2 And LatinBasicSentence.pars(0) <= 5 Then
                    If LatinBasicSentence.pars(1) = 0 Then LatinBasicSentence.latq &= " (Pres.)"
                    If LatinBasicSentence.pars(1) = 3 Then LatinBasicSentence.latq &= " (Perf.)"
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies row W into voc and completes it: stems in voc(0) to voc(2), the English base in
    ''' voc(3), the past in voc(4) and the participle in voc(5). Missing Latin stems are derived for
    ''' classes 0, 1, 3 and 4; 'ama' gives 'amav' and 'amat', and 'mone' gives 'monu' and 'monit'.
    ''' Defaults are computed before '-' and '+' entries are blanked, so '-' suppresses a default.
    ''' </summary>
    Private Sub VocabRead(C As Short, W As Short)
        Dim i As Short
        For i = 0 To 5
            LatinBasicSentence.voc(i) = LatinBasicSentence.word(W, i)
        Next
        ' A trailing '^' on the English is stripped before anything else reads it.
        If Right(LatinBasicSentence.voc(3), 1) = "^" Then LatinBasicSentence.voc(3) = Left(LatinBasicSentence.voc(3), Len(LatinBasicSentence.voc(3)) - 1)
        Dim spacePos As Short = CShort(InStr(LatinBasicSentence.voc(3), " "))
        LatinBasicSentence.prep = ""
        ' A space counts only after the first character. The particle keeps its leading space, as
        ' in ' not', which EnglishVerb compares against.
        If spacePos > 1 Then
            LatinBasicSentence.prep = Mid(LatinBasicSentence.voc(3), spacePos)
            LatinBasicSentence.voc(3) = Left(LatinBasicSentence.voc(3), spacePos - 1)
        End If
        If LatinBasicSentence.voc(1) = "" And (C = 0 Or C = 3 Or C = 4) Then LatinBasicSentence.voc(1) = LatinBasicSentence.voc(0) & "v"
        If LatinBasicSentence.voc(1) = "" And C = 1 Then LatinBasicSentence.voc(1) = Left(LatinBasicSentence.voc(0), Len(LatinBasicSentence.voc(0)) - 1) & "u"
        ' A lone '*' in voc(2) is kept in front of the derived stem; LatinVerb strips it when it
        ' uses the stem.
        If (LatinBasicSentence.voc(2) = "" Or LatinBasicSentence.voc(2) = "*") And (C = 0 Or C = 3 Or C = 4) Then LatinBasicSentence.voc(2) = LatinBasicSentence.voc(2) & LatinBasicSentence.voc(0) & "t"
        If (LatinBasicSentence.voc(2) = "" Or LatinBasicSentence.voc(2) = "*") And C = 1 Then LatinBasicSentence.voc(2) = LatinBasicSentence.voc(2) & Left(LatinBasicSentence.voc(0), Len(LatinBasicSentence.voc(0)) - 1) & "it"
        ' English past defaults: a consonant plus 'y' becomes 'ied' (carry gives carried), a final
        ' e adds 'd', and anything else adds 'ed'. voc(5) copies the result.
        If LatinBasicSentence.voc(4) = "" And Right(LatinBasicSentence.voc(3), 1) = "y" And InStr("aeiou", Mid(LatinBasicSentence.voc(3), Len(LatinBasicSentence.voc(3)) - 1, 1)) = 0 Then
            LatinBasicSentence.voc(4) = Left(LatinBasicSentence.voc(3), Len(LatinBasicSentence.voc(3)) - 1) & "ied"
            LatinBasicSentence.voc(5) = LatinBasicSentence.voc(4)
        End If
        If LatinBasicSentence.voc(4) = "" And Right(LatinBasicSentence.voc(3), 1) = "e" Then
            LatinBasicSentence.voc(4) = LatinBasicSentence.voc(3) & "d"
            LatinBasicSentence.voc(5) = LatinBasicSentence.voc(4)
        End If
        If LatinBasicSentence.voc(4) = "" Then
            LatinBasicSentence.voc(4) = LatinBasicSentence.voc(3) & "ed"
            LatinBasicSentence.voc(5) = LatinBasicSentence.voc(4)
        End If
        LatinBasicSentence.semidep = False
        ' '+' in the perfect slot marks semidep before it is blanked.
        If LatinBasicSentence.voc(1) = "+" Then LatinBasicSentence.semidep = True
        For i = 0 To 5
            If LatinBasicSentence.word(W, i) = "-" Or LatinBasicSentence.word(W, i) = "+" Then LatinBasicSentence.voc(i) = ""
        Next
        LatinBasicSentence.engprescont = True
        ' A leading '*' on the English base switches off the continuous present and is stripped
        ' from voc(3) to voc(5).
        If Left(LatinBasicSentence.voc(3), 1) = "*" Then
            LatinBasicSentence.engprescont = False
            For i = 3 To 5
                If Left(LatinBasicSentence.voc(i), 1) = "*" Then LatinBasicSentence.voc(i) = Mid(LatinBasicSentence.voc(i), 2)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Collapses each run of spaces to one. At each position the inner loop deletes one space at a
    ''' time while two remain there. The For limit is fixed from the starting length, and Mid past
    ''' the end returns an empty string. Example: 'a   b' loses two spaces at position 2 and becomes
    ''' 'a b'.
    ''' </summary>
    Private Function RemoveSpaces(item As String) As String
        Dim pos As Short
        For pos = 1 To CShort(Len(item))
            Do
                If Mid(item, pos, 2) = "  " Then item = Left(item, pos - 1) & Mid(item, pos + 1)
            Loop While Mid(item, pos, 2) = "  "
        Next
        Return item
    End Function

End Module
