Partial Module LatinBasicSentence

    ''' <summary>
    ''' Runs up to 1000 attempts, each resetting every per-attempt variable, until one passes all
    ''' checks. Callers must read selecterr afterwards: it is True when a verb, subject, object or
    ''' indirect object search failed after 1000 draws or when no attempt succeeded. QQ goes into
    ''' the form arguments of the grammar calls, chooses the RTF-coloured Latin when it is 0, and
    ''' decides whether DisplayQuest is called.
    ''' </summary>
    Public Sub SetQuest(QQ As Short)

        Dim Found, PrevQOK, PresPL2, ObjValid, PrepObject, AgentFound As Boolean
        Dim PresPRunNum As Short
        Dim PassiveDone As Boolean
        Dim X9, X3 As Short
        Dim NounThe, Obj, PrepFound, PresTense As Boolean
        ' W_EqualNum(k) marks that the adjective in slot k (0 subject, 1 object, 2 indirect
        ' object) shares the ending its noun is tested for, which opens a second English reading;
        ' it is cleared at the start of each attempt.
        Dim W_EqualNum(3) As Boolean
        Dim PresNPlural, PresIOL2, Verb2, PerfPronDouble, PerfPronPassive As Boolean
        Dim PresNRunNum, PresIRunNum As Short
        Dim U(2) As String
        Dim V(2) As String
        ' W(k, 0) is the Latin adjective form agreeing with the noun of slot k as placed; W(k, 1)
        ' is a second case form of the same adjective kept for the passive rebuild, where the
        ' subject moves to the agent phrase (slot 0) or the object becomes the subject (slot 1).
        Dim W(3, 1) As String
        ' W_Precede(k) records whether the slot-k adjective was put before (1) or after (0) its
        ' noun, so the passive rebuild can place W(k, 1) the same way.
        Dim W_Precede(3) As Short
        Dim PresVName, PresNName, Prev2, Prev1, PresCD, PrepAssume As String
        Dim PronounPos, PresPeNum, PresHeNum, AdjPos, NounAdjListCount As Short
        Dim PresQuest, NeAdded As Boolean
        Dim PrepChange As String
        Dim PresIONum, PresVNum, PresNNum, PresPNum, PresADNum, PresPVerb, X7, X8, PresVerbT2, PresDFlag, X1 As Short
        Dim X7N, X8N, X9N, X4, RunNum, LoopCount As Short
        Dim subjectSpace As String
        ' Participle holds pipe-delimited English noun lists; a phrase noun found in them changes
        ' the English preposition (in to on, out of to from, through to along).
        Dim Participle(2) As String
        ' VerbRuns(0) and VerbRuns(1) are the two conditions under which a second English reading
        ' of the verb is produced and Verb2 is set.
        Dim VerbRuns(1) As Boolean

        ' LoopCount counts whole attempts and ends the outer loop after 1000; selecterr is cleared
        ' here and set by any search that gives up.
        LoopCount = 0
        selecterr = False

        Prev1 = ""

        ' Each pass is one attempt at a full sentence; anything chosen in a rejected pass is
        ' cleared or overwritten at the top of the next.
        Do

            ' Lets the UI process messages between attempts, since up to 1000 attempts, each with
            ' 1000-draw searches inside, can run for a while.
            Application.DoEvents()
            ' Per-attempt arrays are wiped so a rejected attempt leaves nothing behind; the
            ' passive rebuild, for example, tests W(1, 0) <> "" and would otherwise attach a stale
            ' adjective from an earlier attempt.
            Array.Clear(sentencepart, 0, sentencepart.Length)
            Array.Clear(nounadjlist, 0, nounadjlist.Length)
            Array.Clear(W_EqualNum, 0, W_EqualNum.Length)
            Array.Clear(W, 0, W.Length)
            Array.Clear(W_Precede, 0, W_Precede.Length)
            Array.Clear(V, 0, V.Length)

            ' Every codeq cell starts at -1, the value left in any field an attempt never fills.
            For X9N = 0 To 1
                For X8N = 0 To 4
                    For X7N = 0 To 4
                        codeq(X7N, X8N, X9N) = -1
                    Next X7N
                Next X8N
            Next X9N

            ' Obj starts True and any later check that finds the sentence unusable sets it False,
            ' which skips assembly and makes the outer loop retry.
            Obj = True
            PresVName = ""
            PresNName = ""
            Prev2 = ""
            PresCD = ""
            PrepAssume = ""
            ' -1 means no personal pronoun was chosen for the object (PresHeNum) or the indirect
            ' object (PresPeNum).
            PresHeNum = -1
            PresPeNum = -1
            adject = -1
            Found = False
            ' The default English third-person pronoun; it is narrowed to he, she or it only in
            ' the person step near the end of the attempt.
            heshe = "s/he"

            ' Word numbers of subject, verb, object, indirect object and phrase noun; -1 means the
            ' slot is empty and -2 that a personal pronoun fills it, as set where pronouns are
            ' chosen.
            PresNNum = -1
            PresVNum = -1
            PresPNum = -1
            PresIONum = -1
            PresADNum = -1
            ' AdjPos picks the slot that may get an adjective (0 subject, 1 object, 2 indirect
            ' object) and PronounPos the slot that may become a personal pronoun (1 object, 2
            ' indirect object); -1 means none.
            AdjPos = -1
            PronounPos = -1
            NounAdjListCount = -1

            ' RunNum caps each random search at 1000 draws.
            RunNum = 0
            Do
                Do
                    ' X1 is drawn from 0 to 2 and kept only when bit 2^X1 is set in syn1opt, so
                    ' syn1opt = 5 allows only 0 and 2. syn1opt needs at least one of its low three
                    ' bits set for this loop to end. X1 = 2 drops the subject noun and X1 > 0
                    ' allows an object.
                    X1 = Int(3 * Rnd())
                Loop Until (2 ^ X1) And syn1opt

                ' With X1 = 2 there is no subject noun, so the verb's person code X9 is drawn
                ' directly from 0 to 7; otherwise X9 is set from the subject noun below.
                If X1 = 2 Then X9 = Int(8 * Rnd())

                ' wordsel(0) holds the number of selectable entries and wordsel(1..n) their word
                ' numbers, so this draws a uniform index from 1 to n; the draw repeats until
                ' VerbCheck accepts the entry for the chosen X1.
                PresVNum = wordsel(Int(wordsel(0) * Rnd()) + 1)

                RunNum += 1

            Loop Until RunNum > 999 Or VerbCheck(word(PresVNum, 5), word(PresVNum, 7), word(PresVNum, 1), word(PresVNum, 0), X1)

            ' Leaving here needs no restore because no verb markers have been stripped yet.
            If RunNum > 999 Then
                selecterr = True
                Exit Sub
            End If

            ' Column 3 is the English verb; a leading "*" or trailing "^" is a flag, not text, so
            ' presentstem gets the bare stem. The "*" also blocks commands and the X8 = 2 form
            ' further on.
            presentstem = word(PresVNum, 3)
            If Left(word(PresVNum, 3), 1) = "*" Then presentstem = Mid(word(PresVNum, 3), 2)
            PresTense = True
            ' A trailing "^" sets PresTense False, which later rules out personal pronouns for
            ' both the object and the indirect object.
            If Right(word(PresVNum, 3), 1) = "^" Then
                presentstem = Left(word(PresVNum, 3), Len(word(PresVNum, 3)) - 1)
                PresTense = False
            End If
            nopassive = False
            ' English beginning "be " sets nopassive, which is passed to DisplayQuest at the end;
            ' the passive recast below tests nopersonalpassive.
            If Left(word(PresVNum, 3), 3) = "be " Then nopassive = True
            nopersonalpassive = False
            ' The "*" is removed from the shared word table here and restored near the end of the
            ' attempt, or before a failed noun draw leaves. Otherwise later draws of this verb would
            ' lose the flag.
            If Left(word(PresVNum, 2), 1) = "*" Then
                nopersonalpassive = True
                word(PresVNum, 2) = Mid(word(PresVNum, 2), 2)
            End If
            que = False
            quis = False
            ' que (a -ne or nonne question) needs bit 8 of syn2opt and then wins 1 time in 4; at
            ' levelopt 5 or more, 4 in 5 of those become quis instead and que is cleared.
            If (syn2opt And 8) And Int(4 * Rnd()) = 1 Then que = True
            If que And levelopt >= 5 And Int(5 * Rnd()) >= 1 Then
                quis = True
                que = False
            End If
            PresQuest = False
            ' PresQuest needs bit 2 of syn2opt, an English verb without the "*" flag, a 1-in-5
            ' draw and no que. Its sentences end in "!", take noli or nolite when negative and
            ' never have a subject noun.
            If (syn2opt And 2) And (Left(word(PresVNum, 3), 1) <> "*") And Int(5 * Rnd()) = 1 And Not que Then PresQuest = True
            ' Column 7 is the verb's category letter, which decides the object and indirect-object
            ' choices below, and column 8 (PresCD) selects which prepositions may form a phrase,
            ' with "-" meaning none.
            PresVName = word(PresVNum, 7)
            PresCD = word(PresVNum, 8)

            ' For category "x", column 10 lists allowed subject categories before "|" and
            ' backslash-terminated word numbers after it. For "ab|12\40\" PresNName becomes "ab",
            ' 12 and 40 are kept if NounAdjListCheck accepts them, and the result is "ab$". For
            ' "|12\" PresNName stays empty, so a kept entry makes it just "$".
            If PresVName = "x" Then
                If word(PresVNum, 10) <> "" Then
                    X3 = InStr(word(PresVNum, 10), "|")
                    PresNName = ""
                    If X3 = 0 Then PresNName = word(PresVNum, 10)
                    If X3 > 1 Then PresNName = Left(word(PresVNum, 10), X3 - 1)
                    U(0) = Mid(word(PresVNum, 10), X3 + 1)

                    If U(0) <> "" Then
                        ' nounadjlist(0) ends up holding the count and entries 1 to count the word
                        ' numbers, the same layout as wordsel.
                        NounAdjListCount = 0
                        Do
                            X3 = InStr(U(0), "\")
                            If X3 > 0 Then
                                X4 = Val(Left(U(0), X3 - 1))
                                If NounAdjListCheck(X4) Then
                                    NounAdjListCount += 1
                                    nounadjlist(NounAdjListCount) = X4
                                End If
                                U(0) = Mid(U(0), X3 + 1)
                            End If
                        Loop Until X3 = 0

                        nounadjlist(0) = NounAdjListCount

                        If NounAdjListCount >= 1 Then
                            ' A trailing "$" tells the subject draw that the list may be used; a
                            ' bare "$" makes the list the only source.
                            PresNName &= "$"
                        End If
                    End If
                End If
            End If

            ' Subjects default to noun categories "a" and "b", also when a category "x" verb
            ' supplies none.
            If PresNName = "" Then PresNName = "ab"

            ' Redraws until adjective and pronoun fall in different slots or neither is set.
            ' Adjectives need bit 16 of syn2opt: categories "i" and "e" allow only the subject,
            ' "d" any of the three slots, others subject or object. Pronouns need levelopt 3
            ' (object), or 4 plus a 1-in-5 draw (indirect object). Example: levelopt 4, category
            ' "d", AdjPos 1 and PronounPos 1 forces another round.
            Do
                If (syn2opt And 16) Then
                    If word(PresVNum, 7) = "i" Or word(PresVNum, 7) = "e" Then
                        AdjPos = 0
                    ElseIf word(PresVNum, 7) = "d" Then
                        AdjPos = Int(3 * Rnd())
                    Else
                        AdjPos = Int(2 * Rnd())
                    End If
                End If

                If levelopt >= 3 Then PronounPos = 1
                If levelopt >= 4 And Int(5 * Rnd()) = 0 Then PronounPos = 2
            Loop Until Not (PronounPos = AdjPos) Or (PronounPos = -1 And AdjPos = -1)

            PerfPronDouble = False
            ' A subject noun is chosen unless X1 = 2 or the sentence is a command. X9 starts at 2,
            ' the code the agent table below pairs with "him"; 3, 4 and 7 are set below for other
            ' nouns and plurals.
            If Not (X1 = 2 Or PresQuest) Then
                X9 = 2
                ' A bare "$" always draws from nounadjlist; "letters$" does so half the time and
                ' otherwise searches the whole table for a noun (column 5 "n" in either case)
                ' whose category letter is in PresNName.
                If PresNName = "$" Or (Len(PresNName) > 1 And Right(PresNName, 1) = "$" And Int(2 * Rnd()) = 1) Then
                    PresNNum = nounadjlist(Int(NounAdjListCount * Rnd()) + 1)
                Else
                    RunNum = 0
                    Do
                        PresNNum = wordsel(Int(wordsel(0) * Rnd()) + 1)
                        RunNum += 1
                    Loop Until RunNum > 999 Or (LCase(word(PresNNum, 5)) = "n" And InStr(PresNName, word(PresNNum, 7)) > 0)

                    ' Column 0's case marker is stripped only after this point, so the "*" in
                    ' column 2 is all that needs putting back here.
                    If RunNum > 999 Then
                        selecterr = True
                        ' The passive marker stripped above goes back, as at the end of an attempt.
                        If nopersonalpassive Then word(PresVNum, 2) = "*" & word(PresVNum, 2)
                        Exit Sub
                    End If

                End If

                ' Column 2 is reduced to 0, 1 or 2: a two-character code ending "F" gives 0 and
                ' one ending "N" gives 2; a one-digit 0 or 7 gives 0 and 2, 4 or 6 gives 2;
                ' anything else stays 1, and X9 follows as 3 or 4. Example: "3F" gives 0 and X9 3,
                ' while "5" gives 1 and X9 stays 2. The adjective step uses this value to agree
                ' with the noun.
                PresNRunNum = 1
                PresNPlural = False
                U(0) = word(PresNNum, 2)
                If Len(U(0)) = 2 Then
                    If Right(U(0), 1) = "F" Then
                        PresNRunNum = 0
                        X9 = 3
                    End If
                    If Right(U(0), 1) = "N" Then
                        PresNRunNum = 2
                        X9 = 4
                    End If
                ElseIf Len(U(0)) = 1 Then
                    If Val(U(0)) = 0 Or Val(U(0)) = 7 Then PresNRunNum = 0 : X9 = 3
                    If Val(U(0)) = 2 Or Val(U(0)) = 4 Or Val(U(0)) = 6 Then PresNRunNum = 2 : X9 = 4
                End If

                ' The Latin subject comes from the noun's numeric code in column 2 with form 0;
                ' the English starts as column 3.
                sentencepart(0, 0) = NounGrammar.NounStemEnd(Val(word(PresNNum, 2)), 0, PresNNum, -1, -5 * QQ)
                sentencepart(0, 1) = word(PresNNum, 3)

                ' At levelopt 1 or more the subject is plural half the time unless column 4 is
                ' "-": the form becomes 6 (plural forms are singular plus 6 throughout), X9
                ' becomes 7 and the English is column 4 or, if that is empty, column 3 plus "s".
                If levelopt >= 1 And Int(2 * Rnd()) = 1 And word(PresNNum, 4) <> "-" Then
                    sentencepart(0, 0) = NounGrammar.NounStemEnd(Val(word(PresNNum, 2)), 6, PresNNum, -1, -5 * QQ)
                    X9 = 7
                    PresNPlural = True
                    If word(PresNNum, 4) <> "" Then
                        sentencepart(0, 1) = word(PresNNum, 4)
                    Else
                        sentencepart(0, 1) = word(PresNNum, 3) & "s"
                    End If
                End If

                codeq(0, 0, 0) = PresNNum
                ' A VB True is -1 as a number, so (-6) * (PresNPlural = True) is 6 for a plural
                ' and 0 otherwise, matching the form passed to NounStemEnd.
                codeq(0, 1, 0) = (-6) * (PresNPlural = True)
                NounThe = True

                ' The subject gets an adjective only when AdjPos is 0, the noun is not marked "N"
                ' in column 5 (such nouns also never take "the"), its category is "a" or "b" and
                ' the adjective list is not empty.
                If AdjPos = 0 And word(PresNNum, 5) <> "N" And (word(PresNNum, 7) = "a" Or word(PresNNum, 7) = "b") And adjectives(0) > 0 Then

                    Found = False

                    ' Scans the list first so the random draw below is entered only when at least
                    ' one adjective qualifies; the draw accepts everything the scan does, so it
                    ' can always end. An adjective whose column 4 equals the verb's column 0 is
                    ' skipped by the scan.
                    For X8N = 1 To adjectives(0)
                        adject = wordsel(adjectives(X8N))
                        If (word(adject, 7) = "a" Or AdjCheck(AdjCatList(adject), "a", PresNNum)) And word(adject, 4) <> word(PresVNum, 0) Then
                            Found = True
                            Exit For
                        End If
                    Next

                    If Found Then
                        Do
                            adject = wordsel(adjectives(Int(adjectives(0) * Rnd()) + 1))
                        Loop Until word(adject, 7) = "a" Or (AdjCheck(AdjCatList(adject), "a", PresNNum) And word(adject, 4) <> word(PresVNum, 0))

                        ' A column 2 of "1" declines the adjective with the noun's 0/1/2 value;
                        ' one starting "3" uses 8, or 9 when that value is 2, because (PresNRunNum
                        ' = 2) is -1 when True. W(0, 1) is form 5, or 11 when plural, kept for a
                        ' passive agent phrase.
                        If word(adject, 2) = "1" Then
                            W(0, 0) = NounGrammar.NounStemEnd(PresNRunNum, (-6) * (PresNPlural = True), adject, 1, -5 * QQ)
                            W(0, 1) = NounGrammar.NounStemEnd(PresNRunNum, 5 + (-6) * (PresNPlural = True), adject, 1, 4 + (-5 * QQ))
                        End If

                        If Left(word(adject, 2), 1) = "3" Then
                            W(0, 0) = NounGrammar.NounStemEnd(8 - (PresNRunNum = 2), (-6) * (PresNPlural = True), adject, 1, -5 * QQ)
                            W(0, 1) = NounGrammar.NounStemEnd(8 - (PresNRunNum = 2), 5 + (-6) * (PresNPlural = True), adject, 1, 4 + (-5 * QQ))
                        End If

                        ' Equal last two letters on adjective and noun set W_EqualNum(0), which
                        ' opens the second readings below even for a singular subject.
                        If Right(W(0, 0), 2) = Right(sentencepart(0, 0), 2) Then
                            W_EqualNum(0) = True
                        End If

                        ' AdjPrecede decides the Latin order; W_Precede(0) keeps it for the
                        ' passive agent.
                        If AdjPrecede(word(adject, 0)) Then
                            sentencepart(0, 0) = W(0, 0) & " " & sentencepart(0, 0)
                            W_Precede(0) = 1
                        Else
                            sentencepart(0, 0) = sentencepart(0, 0) & " " & W(0, 0)
                            W_Precede(0) = 0
                        End If

                        ' Plural English uses the adjective's column 4 when present, otherwise
                        ' column 3, placed before the noun.
                        If PresNPlural And word(adject, 4) <> "" Then
                            sentencepart(0, 1) = word(adject, 4) & " " & sentencepart(0, 1)
                        Else
                            sentencepart(0, 1) = word(adject, 3) & " " & sentencepart(0, 1)
                        End If

                        ' AdjThe decides whether the English keeps "the" with this adjective;
                        ' codeq(0, 2, 0) records the adjective's word number.
                        NounThe = AdjThe(adject)
                        codeq(0, 2, 0) = adject

                    End If
                End If

                ' A plural subject, or one whose adjective shares its ending, may also read as
                ' another case. Ending "ae" at levelopt 3+ stores a "to the ..." reading in
                ' sentencepart(3, 2); ending "es" stores a plural object reading in
                ' sentencepart(2, 2). These survive only if the object or indirect-object block
                ' does not overwrite them, which matches the empty-slot tests of the
                ' PerfPronDouble step.
                If PresNPlural Or W_EqualNum(0) Then

                    If levelopt >= 3 And Right(sentencepart(0, 0), 2) = "ae" Then
                        sentencepart(3, 2) = word(PresNNum, 3)
                        If Found Then
                            If PresNPlural And word(adject, 4) <> "" Then
                                sentencepart(3, 2) = word(adject, 4) & " " & sentencepart(3, 2)
                            Else
                                sentencepart(3, 2) = word(adject, 3) & " " & sentencepart(3, 2)
                            End If
                        End If
                        If word(PresNNum, 5) <> "N" And NounThe Then sentencepart(3, 2) = "the " & sentencepart(3, 2)
                        sentencepart(3, 2) = "to " & sentencepart(3, 2)
                    End If

                    If levelopt >= 1 And Right(sentencepart(0, 0), 2) = "es" Then
                        If word(PresNNum, 4) <> "" Then
                            sentencepart(2, 2) = word(PresNNum, 4)
                        Else
                            sentencepart(2, 2) = word(PresNNum, 3) & "s"
                        End If
                        If Found Then
                            If PresNPlural And word(adject, 4) <> "" Then
                                sentencepart(2, 2) = word(adject, 4) & " " & sentencepart(2, 2)
                            Else
                                sentencepart(2, 2) = word(adject, 3) & " " & sentencepart(2, 2)
                            End If
                        End If
                        If word(PresNNum, 5) <> "N" And NounThe Then sentencepart(2, 2) = "the " & sentencepart(2, 2)
                    End If

                End If

                ' Nouns not marked "N" get "The", lower-case under que because an auxiliary will
                ' be moved in front; a noun that drops "the" is capitalised instead, unless que.
                If word(PresNNum, 5) <> "N" Then
                    If NounThe Then
                        U(2) = "The "
                        If que Then U(2) = "the "
                        sentencepart(0, 1) = U(2) & sentencepart(0, 1)
                    Else
                        If Not que Then sentencepart(0, 1) = UCase(Left(sentencepart(0, 1), 1)) & Mid(sentencepart(0, 1), 2)
                    End If
                End If

                ' Column 2 starts as a copy of the English subject; later steps may replace it
                ' with a second reading.
                sentencepart(0, 2) = sentencepart(0, 1)

            Else
                ' No subject noun: the word number is -2, or -1 for a command, since -2 -
                ' PresQuest is -2 - (-1).
                codeq(0, 0, 0) = -2 - PresQuest
                codeq(0, 1, 0) = -1
            End If

            neg = False
            ' neg needs bit 1 of syn2opt and a 1-in-4 draw.
            If (syn2opt And 1) And Int(4 * Rnd()) = 1 Then neg = True
            Verb2 = False

            dativeobject = False
            ' A trailing ~, # or % on column 0 marks a verb whose object takes a dative, genitive
            ' or ablative form; at most one can be set since all three read the same last
            ' character.
            If Right(word(PresVNum, 0), 1) = "~" Then dativeobject = True

            genitiveobject = False
            If Right(word(PresVNum, 0), 1) = "#" Then genitiveobject = True

            ablativeobject = False
            If Right(word(PresVNum, 0), 1) = "%" Then ablativeobject = True

            If dativeobject = True Or genitiveobject = True Or ablativeobject = True Then
                ' Strips the ~, # or % marker from the shared word table for this attempt.
                ' RestoreVerbMarkers puts it back at the end of the attempt, and before a failed
                ' noun draw leaves.
                word(PresVNum, 0) = Left(word(PresVNum, 0), Len(word(PresVNum, 0)) - 1)
            End If
            PerfPronPassive = False
            ' PerfPronPassive holds when column 1 is empty and column 0 does not end in "e", or
            ' column 1 ends in "av", "ev" or "iv"; under onlyvperf, X8 values of 3 and above are
            ' allowed only for such verbs.
            If (word(PresVNum, 1) = "" And Right(word(PresVNum, 0), 1) <> "e") Or Right(word(PresVNum, 1), 2) = "av" Or Right(word(PresVNum, 1), 2) = "ev" Or Right(word(PresVNum, 1), 2) = "iv" Then PerfPronPassive = True

            ' PresPVerb is passed to every VerbStemEnd call and tested for 2 in the second-reading
            ' rules.
            PresPVerb = VerbGrammar.FindConjugation(PresVNum)

            ' X7 is the verb's person code, taken from X9. The agent table below pairs 0 with me,
            ' 1 you (s), 2 him, 3 her, 5 us, 6 you (p) and 7 them, and the person step pairs 4
            ' with it.
            X7 = X9
            ' X8 is drawn per levelopt and redrawn while it is 2 for a "*" verb, or 3+ under
            ' onlyvperf for a verb without PerfPronPassive. Below levelopt 2 it stays 0. At 2 or 3
            ' it is 0, 2 or 3: without onlyvperf the range is 0 to 2 and 1 becomes 3; with
            ' onlyvperf True (-1) the range is 3 - (-3) = 6, so 0 to 5, and 1, 4 and 5 become 3.
            ' From 4 on the later draw overrides, giving 0, 1, 2, 3 or 5.
            Do
                X8 = 0
                If levelopt >= 2 Then
                    X8 = Int((3 - 3 * onlyvperf) * Rnd())
                    If X8 = 1 Or X8 >= 4 Then X8 = 3
                End If

                If levelopt >= 4 Then
                    X8 = Int(5 * Rnd())
                    If X8 = 4 Then X8 = 5
                End If

            Loop Until Not ((X8 = 2 And Left(word(PresVNum, 3), 1) = "*") Or (X8 >= 3 And onlyvperf And Not PerfPronPassive))

            PresVerbT2 = 0

            ' A command uses X7 = 8, X8 = 0 and PresVerbT2 = 2, whatever was drawn above.
            If PresQuest Then
                PresVerbT2 = 2
                X8 = 0
                X7 = 8
            End If

            ' Column 1 of "-" marks a deponent verb: PresDFlag 2 and verbdeponent True; the same
            ' "-" also blocks the passive recast below.
            PresDFlag = 0
            verbdeponent = False
            If word(PresVNum, 1) = "-" Then
                PresDFlag = 2
                verbdeponent = True
            End If

            ' VerbStemEnd returns the Latin and English joined by "||"; every split below relies
            ' on that separator being present.
            U(0) = VerbGrammar.VerbStemEnd(PresVNum, PresPVerb, X7, X8, PresVerbT2, PresDFlag, neg, que, QQ)

            codeq(1, 0, 0) = PresVNum
            codeq(1, 1, 0) = X7
            ' The form code adds 6 for commands, since PresVerbT2 = 2 is -1 when True.
            codeq(1, 2, 0) = X8 + (-6) * (PresVerbT2 = 2)
            codeq(1, 3, 0) = PresDFlag
            codeq(1, 0, 1) = PresVNum

            ' First second-reading rule: persons 2 to 5, X8 0 or 3, active non-command, levelopt
            ' 2+, and column 0 equal to column 1 or to column 1 plus "i". The Latin is then taken
            ' from the X8 = 0 form and both the X8 = 0 and X8 = 3 English readings are offered.
            VerbRuns(0) = (X7 >= 2 And X7 <= 5) And (X8 = 0 Or X8 = 3) And PresVerbT2 = 0 And PresDFlag = 0 And levelopt >= 2 _
                            And (word(PresVNum, 0) = word(PresVNum, 1) Or word(PresVNum, 0) = word(PresVNum, 1) & "i")
            ' Second rule: a deponent with PresPVerb 2, X8 0 or 1, person 1 and levelopt 6+,
            ' offering the X8 = 0 and X8 = 1 readings.
            VerbRuns(1) = verbdeponent And (PresPVerb = 2) And (X8 = 0 Or X8 = 1) And X7 = 1 And levelopt >= 6

            ' The main verb is rebuilt with X8 = 0 and the alternative goes to U(1); codeq(1, 2,
            ' 0) becomes 0 and codeq(1, 4, 0) records the alternative's X8, 3 or 1.
            If VerbRuns(0) Or VerbRuns(1) Then
                U(0) = VerbGrammar.VerbStemEnd(PresVNum, PresPVerb, X7, 0, 0, 0, neg, que, QQ)

                codeq(1, 2, 0) = 0
                If VerbRuns(0) Then
                    U(1) = VerbGrammar.VerbStemEnd(PresVNum, PresPVerb, X7, 3, 0, 0, neg, que, QQ)
                    codeq(1, 4, 0) = 3
                Else
                    U(1) = VerbGrammar.VerbStemEnd(PresVNum, PresPVerb, X7, 1, 0, 0, neg, que, QQ)
                    codeq(1, 4, 0) = 1
                End If

                Verb2 = True

            End If

            ' A negative command gets a prohibition: U(1) is the X8 0, PresVerbT2 3 form built
            ' without neg, and noli, or nolite half the time, goes in front, wrapped in an RTF
            ' colour group when QQ is 0.
            If neg And PresQuest Then

                U(1) = VerbGrammar.VerbStemEnd(PresVNum, PresPVerb, X7, 0, 3, PresDFlag, False, False, QQ)
                PrepChange = "noli "
                If QQ = 0 Then PrepChange = "{\cf11 noli} "

                X3 = Int(2 * Rnd())
                If X3 = 1 Then
                    PrepChange = "nolite "
                    If QQ = 0 Then PrepChange = "{\cf11 nolite} "
                End If

                ' Splices the two results: if U(1) is "A||B" and U(0) is "C||D", U(0) becomes
                ' "noli A||Do not D". Left keeps U(1) up to and including its "||".
                U(0) = PrepChange & Left(U(1), InStr(U(1), "||") + 1) & "Do not " & Mid(U(0), InStr(U(0), "||") + 2)

            End If

            ' Row 1 gets the Latin before "||" and the English after it; with Verb2, column 2 gets
            ' the alternative English.
            sentencepart(1, 0) = Left(U(0), InStr(U(0), "||") - 1)
            sentencepart(1, 1) = Mid(U(0), InStr(U(0), "||") + 2)

            If Verb2 Then
                sentencepart(1, 2) = Mid(U(1), InStr(U(1), "||") + 2)
            End If

            ' The object is considered only when X1 > 0. Each category maps to allowed object
            ' categories and to ObjValid, which permits a personal-pronoun object: "o", "p" and
            ' "l" never permit it, and "x"/"d" only when column 9 includes "a" or "b".
            If X1 > 0 Then
                PresNName = ""
                ObjValid = True
                Select Case PresVName
                    Case "a" : PresNName = "abc"
                    Case "o" : PresNName = "o" : ObjValid = False
                    Case "p" : PresNName = "pq" : ObjValid = False
                    Case "g" : PresNName = "abclkopqvw"
                    Case "l" : PresNName = "l" : ObjValid = False
                    ' Category "x" or "d" reads column 9 exactly as column 10 was read for the
                    ' subject, rebuilding nounadjlist for the object.
                    Case "x", "d" : ObjValid = False
                        Array.Clear(nounadjlist, 0, nounadjlist.Length)
                        If word(PresVNum, 9) <> "" Then
                            X3 = InStr(word(PresVNum, 9), "|")
                            If X3 = 0 Then PresNName = word(PresVNum, 9)
                            If X3 > 1 Then PresNName = Left(word(PresVNum, 9), X3 - 1)
                            If InStr(PresNName, "a") <> 0 Or InStr(PresNName, "b") <> 0 Then ObjValid = True
                            U(0) = Mid(word(PresVNum, 9), X3 + 1)
                            If U(0) <> "" Then
                                NounAdjListCount = 0
                                Do
                                    X3 = InStr(U(0), "\")
                                    If X3 > 0 Then
                                        X4 = Val(Left(U(0), X3 - 1))
                                        If NounAdjListCheck(X4) Then
                                            NounAdjListCount += 1
                                            nounadjlist(NounAdjListCount) = X4
                                        End If
                                        U(0) = Mid(U(0), X3 + 1)
                                    End If
                                Loop Until X3 = 0
                                nounadjlist(0) = NounAdjListCount
                                If NounAdjListCount >= 1 Then
                                    PresNName &= "$"
                                End If
                            End If
                        End If
                End Select

                PrepObject = False
                If InStr(Prev1, "v") > 0 Or InStr(Prev1, "w") > 0 Then PrepObject = True

                ' An object is drawn only for these categories with a non-empty category list; "$"
                ' and "letters$" use nounadjlist as for the subject.
                If InStr("aopglxd", PresVName) > 0 And PresNName <> "" Then
                    If PresNName = "$" Or (Len(PresNName) > 1 And Right(PresNName, 1) = "$" And Int(2 * Rnd()) = 1) Then
                        PresPNum = nounadjlist(Int(NounAdjListCount * Rnd()) + 1)
                    Else
                        RunNum = 0
                        Do
                            PresPNum = wordsel(Int(wordsel(0) * Rnd()) + 1)
                            RunNum += 1
                        Loop Until RunNum > 999 Or (LCase(word(PresPNum, 5)) = "n" And InStr(PresNName, word(PresPNum, 7)) > 0)
                        If RunNum > 999 Then
                            selecterr = True
                            ' The markers stripped above go back, as at the end of an attempt.
                            RestoreVerbMarkers(PresVNum)
                            Exit Sub
                        End If
                    End If

                    ' Same 0/1/2 reduction of column 2 as for the subject, without touching X9.
                    PresPRunNum = 1
                    U(0) = word(PresPNum, 2)
                    If Len(U(0)) = 2 Then
                        If Right(U(0), 1) = "F" Then PresPRunNum = 0
                        If Right(U(0), 1) = "N" Then PresPRunNum = 2
                    ElseIf Len(U(0)) = 1 Then
                        If Val(U(0)) = 0 Or Val(U(0)) = 7 Then PresPRunNum = 0
                        If Val(U(0)) = 2 Or Val(U(0)) = 4 Or Val(U(0)) = 6 Then PresPRunNum = 2
                    End If

                    ' The object form is 2, raised for special verbs since each flag is -1 when
                    ' True: dative 2 - (-2) = 4, genitive 3, ablative 5; plural adds 6, giving 8,
                    ' 10, 9 or 11.
                    sentencepart(2, 0) = NounGrammar.NounStemEnd(Val(word(PresPNum, 2)), 2 - ((2 * dativeobject) + (1 * genitiveobject) + (3 * ablativeobject)), PresPNum, -1, 2 - (5 * QQ))
                    sentencepart(2, 1) = word(PresPNum, 3)
                    PresPL2 = False
                    If levelopt >= 1 And Int(2 * Rnd()) = 1 And word(PresPNum, 4) <> "-" Then
                        PresPL2 = True

                        sentencepart(2, 0) = NounGrammar.NounStemEnd(Val(word(PresPNum, 2)), 8 - ((2 * dativeobject) + (1 * genitiveobject) + (3 * ablativeobject)), PresPNum, -1, 2 - (5 * QQ))

                        If word(PresPNum, 4) <> "" Then
                            sentencepart(2, 1) = word(PresPNum, 4)
                        Else
                            sentencepart(2, 1) = word(PresPNum, 3) & "s"
                        End If
                    End If

                    codeq(2, 0, 0) = PresPNum
                    ' The recorded form repeats the arithmetic: a plural dative gives 2 + 6 + 2 =
                    ' 10.
                    codeq(2, 1, 0) = 2 + (-6) * (PresPL2 = True) + ((-2) * dativeobject) + (-1 * genitiveobject) + (-3 * ablativeobject)
                    NounThe = True

                    ' An object adjective needs AdjPos 1, a noun not marked "N" and a non-empty
                    ' list. Category "a"/"b" objects take "a"-type adjectives and "p" objects
                    ' "p"-type ones; the scan picks its branch by the noun's category, so the
                    ' matching draw below always has a candidate.
                    If AdjPos = 1 And word(PresPNum, 5) <> "N" And adjectives(0) > 0 Then
                        Found = False

                        For X8N = 1 To adjectives(0)
                            adject = wordsel(adjectives(X8N))
                            If ((word(adject, 7) = "a" Or AdjCheck(AdjCatList(adject), "a", PresPNum)) And (word(PresPNum, 7) = "a" Or word(PresPNum, 7) = "b") Or (word(adject, 7) = "p" Or AdjCheck(AdjCatList(adject), "p", PresPNum)) And word(PresPNum, 7) = "p") And word(adject, 4) <> word(PresVNum, 0) Then
                                Found = True
                                Exit For
                            End If
                        Next

                        If Found Then

                            If word(PresPNum, 7) = "a" Or word(PresPNum, 7) = "b" Then
                                Do
                                    adject = wordsel(adjectives(Int(adjectives(0) * Rnd()) + 1))
                                Loop Until word(adject, 7) = "a" Or (AdjCheck(AdjCatList(adject), "a", PresPNum) And word(adject, 4) <> word(PresVNum, 0))
                            Else
                                Do
                                    adject = wordsel(adjectives(Int(adjectives(0) * Rnd()) + 1))
                                Loop Until word(adject, 7) = "p" Or (AdjCheck(AdjCatList(adject), "p", PresPNum) And word(adject, 4) <> word(PresVNum, 0))
                            End If

                            If word(adject, 2) = "1" Then
                                W(1, 0) = NounGrammar.NounStemEnd(PresPRunNum, 2 + (-6) * (PresPL2 = True), adject, 1, 2 - (5 * QQ))
                                ' W(1, 1) is form 0, or 4 for a dative verb, kept for when the
                                ' passive makes this object the subject; W(1, 0) is then replaced
                                ' by the dative, genitive or ablative form (4, 3 or 5, plus 6 when
                                ' plural) to match the object.
                                W(1, 1) = NounGrammar.NounStemEnd(PresPRunNum, 0 + (-6) * (PresPL2 = True) + (-4 * dativeobject), adject, 1, -5 * QQ)
                                If dativeobject Then W(1, 0) = NounGrammar.NounStemEnd(PresPRunNum, 4 + (-6) * (PresPL2 = True), adject, 1, 2 - (5 * QQ))
                                If genitiveobject Then W(1, 0) = NounGrammar.NounStemEnd(PresPRunNum, 3 + (-6) * (PresPL2 = True), adject, 1, 2 - (5 * QQ))
                                If ablativeobject Then W(1, 0) = NounGrammar.NounStemEnd(PresPRunNum, 5 + (-6) * (PresPL2 = True), adject, 1, 2 - (5 * QQ))
                            End If

                            If Left(word(adject, 2), 1) = "3" Then
                                W(1, 0) = NounGrammar.NounStemEnd(8 - (PresPRunNum = 2), 2 + (-6) * (PresPL2 = True), adject, 1, 2 - (5 * QQ))
                                W(1, 1) = NounGrammar.NounStemEnd(8 - (PresPRunNum = 2), 0 + (-6) * (PresPL2 = True) + (-4 * dativeobject), adject, 1, -5 * QQ)
                                If dativeobject Then W(1, 0) = NounGrammar.NounStemEnd(8 - (PresPRunNum = 2), 4 + (-6) * (PresPL2 = True), adject, 1, 2 - (5 * QQ))
                                If genitiveobject Then W(1, 0) = NounGrammar.NounStemEnd(8 - (PresPRunNum = 2), 3 + (-6) * (PresPL2 = True), adject, 1, 2 - (5 * QQ))
                                If ablativeobject Then W(1, 0) = NounGrammar.NounStemEnd(8 - (PresPRunNum = 2), 5 + (-6) * (PresPL2 = True), adject, 1, 2 - (5 * QQ))
                            End If

                            ' Unlike the subject, only a shared "es" ending sets W_EqualNum(1).
                            If Right(W(1, 0), 2) = "es" And Right(sentencepart(2, 0), 2) = "es" Then
                                W_EqualNum(1) = True
                            End If

                            If AdjPrecede(word(adject, 0)) Then
                                sentencepart(2, 0) = W(1, 0) & " " & sentencepart(2, 0)
                                W_Precede(1) = 1
                            Else
                                sentencepart(2, 0) = sentencepart(2, 0) & " " & W(1, 0)
                                W_Precede(1) = 0
                            End If

                            If PresPL2 And word(adject, 4) <> "" Then
                                sentencepart(2, 1) = word(adject, 4) & " " & sentencepart(2, 1)
                            Else
                                sentencepart(2, 1) = word(adject, 3) & " " & sentencepart(2, 1)
                            End If

                            NounThe = AdjThe(adject)

                            codeq(2, 2, 0) = adject
                        End If
                    End If

                    ' The object becomes a personal pronoun 3 times in 4 when incperspron,
                    ' PresTense, PronounPos 1 and ObjValid all hold, except at levelopt 3 with a
                    ' special-case object. Above levelopt 3, codes 0, 4 and 5 are excluded after
                    ' X7 0 or 5, codes 1, 4 and 6 after 1, 6, 8 or 9, and code 4 otherwise; at
                    ' levelopt 3 only codes 0, 1, 5 and 6 occur.
                    If incperspron And PresTense And PronounPos = 1 And ObjValid And Int(4 * Rnd()) > 0 And Not (levelopt = 3 And (dativeobject Or genitiveobject Or ablativeobject)) Then
                        Select Case X7
                            Case 0, 5
                                If levelopt = 3 Then
                                    PresHeNum = 1
                                    If Int(2 * Rnd()) = 1 Then PresHeNum = 6
                                Else
                                    Do
                                        PresHeNum = Int(9 * Rnd())
                                    Loop While PresHeNum = 0 Or PresHeNum = 4 Or PresHeNum = 5
                                End If
                            Case 1, 6, 8, 9
                                If levelopt = 3 Then
                                    PresHeNum = 0
                                    If Int(2 * Rnd()) = 1 Then PresHeNum = 5
                                Else
                                    Do
                                        PresHeNum = Int(9 * Rnd())
                                    Loop While PresHeNum = 1 Or PresHeNum = 4 Or PresHeNum = 6
                                End If
                            Case 2, 3, 4, 7
                                If levelopt = 3 Then
                                    Do
                                        PresHeNum = Int(7 * Rnd())
                                    Loop Until PresHeNum = 0 Or PresHeNum = 1 Or PresHeNum = 5 Or PresHeNum = 6
                                Else
                                    Do
                                        PresHeNum = Int(9 * Rnd())
                                    Loop While PresHeNum = 4
                                End If
                        End Select

                        ' The Latin comes from pronouns column 1, 2, 3 or 4 for normal, dative,
                        ' genitive or ablative objects (each flag is -1 when True); the English
                        ' always from column 1.
                        sentencepart(2, 0) = pronouns(PresHeNum, 1 - dativeobject - 2 * genitiveobject - 3 * ablativeobject, 0)
                        sentencepart(2, 1) = pronouns(PresHeNum, 1, 1)
                        PresPNum = -2
                        codeq(2, 0, 0) = -2
                        ' The form adds 6 for codes 5 and above; codeq(2, 3, 0) stores the code
                        ' with 8 folded into 7, because CShort(True) is -1. PresPNum -2 marks the
                        ' pronoun for later tests.
                        codeq(2, 1, 0) = 2 + ((-2) * dativeobject) + (-1 * genitiveobject) + (-3 * ablativeobject) + (-6 * (PresHeNum >= 5))
                        codeq(2, 3, 0) = PresHeNum + CShort(PresHeNum = 8)
                    Else
                        ' A noun object gets "the" unless marked "N" or its adjective drops it.
                        If word(PresPNum, 5) <> "N" And NounThe Then sentencepart(2, 1) = "the " & sentencepart(2, 1)
                        ' An object ending in "es" can also read as a plural subject, so that
                        ' reading, capitalised as a subject would be, is kept in sentencepart(0,
                        ' 2) for the second answer.
                        If PresPL2 Or W_EqualNum(1) Then
                            If levelopt >= 1 And Right(sentencepart(2, 0), 2) = "es" Then
                                If word(PresPNum, 4) <> "" Then
                                    sentencepart(0, 2) = word(PresPNum, 4)
                                Else
                                    sentencepart(0, 2) = word(PresPNum, 3) & "s"
                                End If
                                If Found Then
                                    If PresPL2 And word(adject, 4) <> "" Then
                                        sentencepart(0, 2) = word(adject, 4) & " " & sentencepart(0, 2)
                                    Else
                                        sentencepart(0, 2) = word(adject, 3) & " " & sentencepart(0, 2)
                                    End If
                                End If
                                If word(PresPNum, 5) <> "N" Then
                                    If NounThe Then
                                        U(2) = "The "
                                        If que Then U(2) = "the "
                                        sentencepart(0, 2) = U(2) & sentencepart(0, 2)
                                    Else
                                        If Not que Then sentencepart(0, 2) = UCase(Left(sentencepart(0, 2), 1)) & Mid(sentencepart(0, 2), 2)
                                    End If
                                End If
                            End If
                        End If
                    End If

                    ' sentencepart(2, 2) is copied before the article change below, so it keeps
                    ' "the".
                    sentencepart(2, 2) = sentencepart(2, 1)
                    If PresPNum >= 0 Then
                        ' With the verb "habe" and these three nouns the English swaps "the" for
                        ' "a" or "an", or drops it for a plural; "an" is used before a vowel or
                        ' before "hour".
                        If word(PresVNum, 0) = "habe" And (word(PresPNum, 0) = "amic" Or word(PresPNum, 0) = "frater" Or word(PresPNum, 0) = "soror") And Left(sentencepart(2, 1), 4) = "the " Then
                            U(0) = Mid(sentencepart(2, 1), 5)
                            If PresPL2 Then
                                sentencepart(2, 1) = U(0)
                            Else
                                U(1) = "a "
                                If InStr("aeiou", Left(U(0), 1)) > 0 Or U(0) = "hour" Then U(1) = "an "
                                sentencepart(2, 1) = U(1) & U(0)
                            End If
                        End If
                    End If
                Else

                    ' Only category "x" and "d" verbs are rejected for lacking object categories;
                    ' other verbs go on with an empty object slot.
                    If InStr("xd", PresVName) > 0 And PresNName = "" Then Obj = False

                    sentencepart(2, 0) = ""
                    sentencepart(2, 1) = ""
                    ObjValid = False
                End If
            End If

            ' The indirect object draws from categories "a" and "b", at levelopt 3+ and only for
            ' verb categories "d" and "e".
            If Obj Then

                PresNName = "ab"

                If levelopt >= 3 And (PresVName = "d" Or PresVName = "e") Then
                    RunNum = 0
                    Do
                        PresIONum = wordsel(Int(wordsel(0) * Rnd()) + 1)
                        RunNum += 1
                    Loop Until RunNum > 999 Or (LCase(word(PresIONum, 5)) = "n" And InStr(PresNName, word(PresIONum, 7)) > 0)

                    If RunNum > 999 Then
                        selecterr = True
                        ' The markers stripped above go back, as at the end of an attempt.
                        RestoreVerbMarkers(PresVNum)
                        Exit Sub
                    End If

                    ' Same 0/1/2 reduction of column 2, used for adjective agreement.
                    PresIRunNum = 1
                    U(0) = word(PresIONum, 2)
                    If Len(U(0)) = 2 Then
                        If Right(U(0), 1) = "F" Then PresIRunNum = 0
                        If Right(U(0), 1) = "N" Then PresIRunNum = 2
                    ElseIf Len(U(0)) = 1 Then
                        If Val(U(0)) = 0 Or Val(U(0)) = 7 Then PresIRunNum = 0
                        If Val(U(0)) = 2 Or Val(U(0)) = 4 Or Val(U(0)) = 6 Then PresIRunNum = 2
                    End If

                    ' Form 4 for the indirect object, or 10 when plural half the time, with
                    ' English column 4 or column 3 plus "s".
                    sentencepart(3, 0) = NounGrammar.NounStemEnd(Val(word(PresIONum, 2)), 4, PresIONum, -1, 3 - (5 * QQ))
                    sentencepart(3, 1) = word(PresIONum, 3)
                    PresIOL2 = False

                    If Int(2 * Rnd()) = 1 And word(PresIONum, 4) <> "-" Then
                        PresIOL2 = True

                        sentencepart(3, 0) = NounGrammar.NounStemEnd(Val(word(PresIONum, 2)), 10, PresIONum, -1, 3 - (5 * QQ))

                        If word(PresIONum, 4) <> "" Then
                            sentencepart(3, 1) = word(PresIONum, 4)
                        Else
                            sentencepart(3, 1) = word(PresIONum, 3) & "s"
                        End If
                    End If

                    codeq(3, 0, 0) = PresIONum
                    codeq(3, 1, 0) = 4 + (-6) * (PresIOL2 = True)
                    NounThe = True

                    ' Adjective for the indirect object when AdjPos is 2, with the same
                    ' scan-then-draw pattern and a form of 4 or 10.
                    If AdjPos = 2 And word(PresIONum, 5) <> "N" And (word(PresIONum, 7) = "a" Or word(PresIONum, 7) = "b") And adjectives(0) > 0 Then
                        Found = False
                        For X8N = 1 To adjectives(0)
                            adject = wordsel(adjectives(X8N))
                            If (word(adject, 7) = "a" Or AdjCheck(AdjCatList(adject), "a", PresIONum)) And word(adject, 4) <> word(PresVNum, 0) Then
                                Found = True
                                Exit For
                            End If
                        Next

                        If Found Then
                            Do
                                adject = wordsel(adjectives(Int(adjectives(0) * Rnd()) + 1))
                            Loop Until (word(adject, 7) = "a" Or AdjCheck(AdjCatList(adject), "a", PresIONum)) And word(adject, 4) <> word(PresVNum, 0)

                            If word(adject, 2) = "1" Then
                                W(2, 0) = NounGrammar.NounStemEnd(PresIRunNum, 4 + (-6) * (PresIOL2 = True), adject, 1, 3 - (5 * QQ))
                            End If

                            If Left(word(adject, 2), 1) = "3" Then
                                W(2, 0) = NounGrammar.NounStemEnd(8 - (PresIRunNum = 2), 4 + (-6) * (PresIOL2 = True), adject, 1, 3 - (5 * QQ))
                            End If

                            ' Only a shared "ae" ending sets W_EqualNum(2).
                            If Right(W(2, 0), 2) = "ae" And Right(sentencepart(3, 0), 2) = "ae" Then
                                W_EqualNum(2) = True
                            End If

                            If AdjPrecede(word(adject, 0)) Then
                                sentencepart(3, 0) = W(2, 0) & " " & sentencepart(3, 0)
                                W_Precede(2) = 1
                            Else
                                sentencepart(3, 0) = sentencepart(3, 0) & " " & W(2, 0)
                                W_Precede(2) = 0
                            End If

                            If PresIOL2 And word(adject, 4) <> "" Then
                                sentencepart(3, 1) = word(adject, 4) & " " & sentencepart(3, 1)
                            Else
                                sentencepart(3, 1) = word(adject, 3) & " " & sentencepart(3, 1)
                            End If

                            NounThe = AdjThe(adject)

                            codeq(3, 2, 0) = adject
                        End If
                    End If

                    ' The indirect object becomes a personal pronoun 7 times in 8 under
                    ' incperspron, PresTense and PronounPos 2, using the same exclusion sets as
                    ' the object's full-level rules but keyed on X9. Codes 2 and 3 get the English
                    ' "to him / her" whatever the pronoun table holds.
                    If incperspron And PresTense And PronounPos = 2 And Int(8 * Rnd()) > 0 Then
                        Select Case X9
                            Case 0, 5
                                Do
                                    PresPeNum = Int(9 * Rnd())
                                Loop While PresPeNum = 0 Or PresPeNum = 4 Or PresPeNum = 5
                            Case 1, 6, 8, 9
                                Do
                                    PresPeNum = Int(9 * Rnd())
                                Loop While PresPeNum = 1 Or PresPeNum = 4 Or PresPeNum = 6
                            Case 2, 3, 4, 7
                                Do
                                    PresPeNum = Int(9 * Rnd())
                                Loop While PresPeNum = 4
                        End Select
                        sentencepart(3, 0) = pronouns(PresPeNum, 2, 0)
                        sentencepart(3, 1) = pronouns(PresPeNum, 2, 1)
                        If PresPeNum = 2 Or PresPeNum = 3 Then sentencepart(3, 1) = "to him / her"
                        PresIONum = -2
                        codeq(3, 0, 0) = -2
                        ' Form 4, plus 6 for codes 5 and above; as for the object, code 8 is
                        ' stored as 7.
                        codeq(3, 1, 0) = 4 + (-6) * (PresPeNum >= 5)
                        codeq(3, 3, 0) = PresPeNum + CShort(PresPeNum = 8)

                    Else

                        ' A noun indirect object reads "to the ..." unless marked "N" or its
                        ' adjective drops "the".
                        If word(PresIONum, 5) <> "N" And NounThe Then U(0) = "the " Else U(0) = ""
                        sentencepart(3, 1) = "to " & U(0) & sentencepart(3, 1)
                        ' When adjective and noun share "ae" at levelopt 3+, the phrase can also
                        ' read as a plural subject, kept in sentencepart(0, 2).
                        If W_EqualNum(2) Then
                            If levelopt >= 3 And Right(sentencepart(3, 0), 2) = "ae" Then
                                If word(PresIONum, 4) <> "" Then
                                    sentencepart(0, 2) = word(PresIONum, 4)
                                Else
                                    sentencepart(0, 2) = word(PresIONum, 3) & "s"
                                End If
                                If Found Then
                                    If PresIOL2 And word(adject, 4) <> "" Then
                                        sentencepart(0, 2) = word(adject, 4) & " " & sentencepart(0, 2)
                                    Else
                                        sentencepart(0, 2) = word(adject, 3) & " " & sentencepart(0, 2)
                                    End If
                                End If
                                If word(PresIONum, 5) <> "N" Then
                                    If NounThe Then
                                        U(2) = "The "
                                        If que Then U(2) = "the "
                                        sentencepart(0, 2) = U(2) & sentencepart(0, 2)
                                    Else
                                        If Not que Then sentencepart(0, 2) = UCase(Left(sentencepart(0, 2), 1)) & Mid(sentencepart(0, 2), 2)
                                    End If
                                End If
                            End If
                        End If
                    End If

                    ' Column 2 holds the English as built, overwriting any subject-based reading
                    ' stored there earlier.
                    sentencepart(3, 2) = sentencepart(3, 1)
                Else
                    sentencepart(3, 0) = ""
                    sentencepart(3, 1) = ""
                End If
            End If

            If Obj Then

                PassiveDone = False
                AgentFound = False
                ' The sentence is recast as passive 2 times in 3 at levelopt 5+, when there is a
                ' noun or pronoun object, column 1 and column 2 are not "-", and it is not a
                ' command, nopersonalpassive or semidep. The subject moves to an agent phrase in
                ' row 4, the object to row 0, and the verb is re-formed with PresDFlag 1.
                If levelopt >= 5 And (PresPNum >= 0 Or PresPNum = -2) And word(PresVNum, 1) <> "-" And word(PresVNum, 2) <> "-" And Not (PresQuest Or nopersonalpassive Or semidep) And Int(3 * Rnd()) > 0 Then

                    PassiveDone = True
                    PerfPronDouble = False
                    Verb2 = False
                    PresDFlag = 1

                    ' A noun subject becomes an "a"/"ab" agent phrase: form 5, or 11 when X7 is 5
                    ' or more, plus W(0, 1) placed as W_Precede(0) recorded, with "ab" before a
                    ' vowel or h.
                    If sentencepart(0, 0) <> "" Then
                        PresADNum = PresNNum
                        AgentFound = True
                        sentencepart(4, 0) = NounGrammar.NounStemEnd(Val(word(PresADNum, 2)), 5 - 6 * (X7 >= 5), PresADNum, -1, 4 - (5 * QQ))
                        codeq(4, 0, 0) = PresADNum
                        codeq(4, 1, 0) = 5 - 6 * (X7 >= 5)
                        If W(0, 0) <> "" Then
                            If W_Precede(0) = 0 Then sentencepart(4, 0) = sentencepart(4, 0) & " " & W(0, 1)
                            If W_Precede(0) = 1 Then sentencepart(4, 0) = W(0, 1) & " " & sentencepart(4, 0)
                            codeq(4, 2, 0) = adject
                        End If
                        U(0) = "a"
                        If InStr("aeiouh", LCase(Left(sentencepart(4, 0), 1))) <> 0 Then U(0) = "ab"
                        sentencepart(4, 0) = U(0) & " " & sentencepart(4, 0)
                        sentencepart(4, 1) = "by " & sentencepart(0, 1)
                        PrepAssume = "by"
                    ElseIf incperspron And Not (X7 = 4) Then
                        PresADNum = -2
                        AgentFound = True

                        Select Case X7
                            Case 0
                                sentencepart(4, 0) = "a me"
                                sentencepart(4, 1) = "by me"
                                codeq(4, 3, 0) = 0
                            Case 1
                                sentencepart(4, 0) = "a te"
                                sentencepart(4, 1) = "by you (s)"
                                codeq(4, 3, 0) = 1
                            Case 2
                                sentencepart(4, 0) = "ab eo"
                                sentencepart(4, 1) = "by him"
                                codeq(4, 3, 0) = 2
                            Case 3
                                sentencepart(4, 0) = "ab ea"
                                sentencepart(4, 1) = "by her"
                                codeq(4, 3, 0) = 3
                            Case 5
                                sentencepart(4, 0) = "a nobis"
                                sentencepart(4, 1) = "by us"
                                codeq(4, 3, 0) = 5
                            Case 6
                                sentencepart(4, 0) = "a vobis"
                                sentencepart(4, 1) = "by you (p)"
                                codeq(4, 3, 0) = 6
                            Case 7
                                sentencepart(4, 0) = "ab eis"
                                sentencepart(4, 1) = "by them"
                                codeq(4, 3, 0) = 7
                        End Select

                        PrepAssume = "by"
                        codeq(4, 0, 0) = -2
                    End If

                    ' The object's word number, or -2 for a pronoun, becomes the subject's.
                    PresNNum = PresPNum

                    If PresNNum >= 0 Then
                        ' A noun object is re-formed as the subject: form 0, plus 6 when plural
                        ' and 4 for a dative verb, with W(1, 1) placed as W_Precede(1) recorded.
                        sentencepart(0, 0) = NounGrammar.NounStemEnd(Val(word(PresNNum, 2)), (-6) * (PresPL2 = True) + (-4 * dativeobject), PresNNum, -1, -5 * QQ)
                        If W(1, 0) <> "" Then
                            If W_Precede(1) = 0 Then sentencepart(0, 0) = sentencepart(0, 0) & " " & W(1, 1)
                            If W_Precede(1) = 1 Then sentencepart(0, 0) = W(1, 1) & " " & sentencepart(0, 0)
                        End If

                        ' Column 2 is preferred because it was copied before the "a"/"an" change,
                        ' so the new subject keeps "the"; it is then capitalised.
                        sentencepart(0, 1) = sentencepart(2, 1)
                        If sentencepart(2, 2) <> "" Then sentencepart(0, 1) = sentencepart(2, 2)
                        sentencepart(0, 1) = UCase(Left(sentencepart(0, 1), 1)) & Mid(sentencepart(0, 1), 2)
                    End If

                    ' All second readings are dropped, since they were worked out for the active
                    ' sentence.
                    For X9N = 0 To 4
                        sentencepart(X9N, 2) = ""
                    Next X9N

                    If PresNNum >= 0 Then

                        ' The verb's person is rebuilt from the new subject: X3 is 1 for value 0,
                        ' 0 for value 1, and 2 for value 2 or a dative verb; X7 = 2 + X3, plus 5
                        ' when plural, capped at 7, and dative verbs use 4. Example: value 0
                        ' singular gives 3; plural gives 2 + 1 + 5 = 8, capped to 7.
                        If PresPRunNum = 0 Then X3 = 1
                        If PresPRunNum = 1 Then X3 = 0
                        If PresPRunNum = 2 Or dativeobject Then X3 = 2

                        X7 = 2 + X3 - (PresPL2 = True) * 5
                        If X7 > 7 Then X7 = 7
                        If dativeobject Then X7 = 4

                        U(0) = VerbGrammar.VerbStemEnd(PresVNum, PresPVerb, X7, X8, PresVerbT2, PresDFlag, neg, que, QQ)

                        sentencepart(1, 0) = Left(U(0), InStr(U(0), "||") - 1)
                        sentencepart(1, 1) = Mid(U(0), InStr(U(0), "||") + 2)

                        ' For a plural with X8 3 or more, the Latin "i " is replaced by "ae " for
                        ' value 0 and "a " for value 2.
                        If X8 >= 3 And X7 = 7 And Not dativeobject Then
                            If PresPRunNum = 0 Then sentencepart(1, 0) = Replace(sentencepart(1, 0), "i ", "ae ")
                            If PresPRunNum = 2 Then sentencepart(1, 0) = Replace(sentencepart(1, 0), "i ", "a ")
                        End If
                    Else

                        ' A pronoun object gives the verb's person directly from PresHeNum, capped
                        ' at 7, or 4 for dative verbs.
                        X7 = PresHeNum
                        If X7 > 7 Then X7 = 7

                        If dativeobject Then X7 = 4

                        U(0) = VerbGrammar.VerbStemEnd(PresVNum, PresPVerb, X7, X8, PresVerbT2, PresDFlag, neg, que, QQ)

                        sentencepart(1, 0) = Left(U(0), InStr(U(0), "||") - 1)
                        sentencepart(1, 1) = Mid(U(0), InStr(U(0), "||") + 2)

                        ' Same shape as the VerbRuns(1) rule, applied to the passive form: columns
                        ' 1 and 2 of row 1 get the X8 0 and X8 1 English.
                        If PresPVerb = 2 And (X8 = 0 Or X8 = 1) And X7 = 1 Then
                            Verb2 = True
                            For X9N = 0 To 1
                                U(0) = VerbGrammar.VerbStemEnd(PresVNum, PresPVerb, X7, X9N, PresVerbT2, PresDFlag, neg, que, QQ)
                                sentencepart(1, X9N + 1) = Mid(U(0), InStr(U(0), "||") + 2)
                            Next X9N
                        End If

                        ' Without a noun to go by, the plural "i " to "ae " swap is made at
                        ' random, half the time.
                        If X8 >= 3 And X7 = 7 And Int(2 * Rnd()) = 1 Then sentencepart(1, 0) = Replace(sentencepart(1, 0), "i ", "ae ")

                        ' Row 0 is cleared because the pronoun subject is carried by the verb,
                        ' whose English is capitalised to start the sentence.
                        For X9N = 0 To 2
                            sentencepart(0, X9N) = ""
                        Next X9N

                        sentencepart(1, 1) = UCase(Left(sentencepart(1, 1), 1)) & Mid(sentencepart(1, 1), 2)

                    End If

                    ' For a plural object of a dative verb the English auxiliary is made plural.
                    If dativeobject And PresPL2 Then
                        sentencepart(1, 1) = Replace(sentencepart(1, 1), " is ", " are ")
                        sentencepart(1, 1) = Replace(sentencepart(1, 1), " was ", " were ")
                    End If

                    ' Row 2 and PresPNum are emptied and the object's codeq record moves to row 0;
                    ' the subject's form code is then set as for the Latin, or -1 for a pronoun.
                    sentencepart(2, 0) = ""
                    sentencepart(2, 1) = ""
                    PresPNum = -1
                    For X9N = 0 To 4
                        codeq(0, X9N, 0) = codeq(2, X9N, 0)
                        codeq(2, X9N, 0) = -1
                    Next X9N
                    codeq(0, 1, 0) = (-6) * (PresPL2 = True) + (-4 * dativeobject)
                    If PresNNum < 0 Then codeq(0, 1, 0) = -1
                    codeq(1, 2, 0) = (X8 + (-6) * (PresVerbT2 = 2))
                    codeq(1, 3, 0) = PresDFlag
                    codeq(1, 4, 0) = -1

                    ' With a second reading, the primary form code is 0 and codeq(1, 4, 0) records
                    ' 1.
                    If Verb2 Then
                        codeq(1, 2, 0) = 0
                        codeq(1, 4, 0) = 1
                    End If
                End If
            End If

            If Obj Then
                If PresDFlag = 1 And dativeobject Then X7 = 4

                ' codeq(0, 3, 0) is -2 when a subject noun is present; otherwise it records the
                ' person carried by the verb.
                codeq(0, 3, 0) = -2
                ' Without a subject noun the English verb stands first, so it is capitalised.
                ' Persons 3 and 4 are recorded as 2 unless X8 is 3+ with a non-zero PresDFlag, and
                ' commands record -1.
                If sentencepart(0, 0) = "" Then
                    sentencepart(0, 1) = ""
                    sentencepart(1, 1) = UCase(Left(sentencepart(1, 1), 1)) & Mid(sentencepart(1, 1), 2)
                    If Verb2 Then sentencepart(1, 2) = UCase(Left(sentencepart(1, 2), 1)) & Mid(sentencepart(1, 2), 2)
                    codeq(0, 3, 0) = X7
                    If (X7 = 3 Or X7 = 4) And (X8 <= 2 Or PresDFlag = 0) Then codeq(0, 3, 0) = 2
                    If PresQuest Then codeq(0, 3, 0) = -1
                Else
                    ' With a subject noun the first word of the English verb is dropped. Under que
                    ' the first word goes to V(1), capitalised, and the second is dropped: "A B C
                    ' D" leaves V(1) = "A" and row 1 = "C D", so the answer reads A, subject, C D.
                    ' V(2) does the same for the second reading.
                    X3 = InStr(sentencepart(1, 1), " ")
                    If que Then
                        V(0) = Mid(sentencepart(1, 1), X3 + 1)
                        V(1) = Left(sentencepart(1, 1), X3 - 1)
                        V(1) = UCase(Left(V(1), 1)) & Mid(V(1), 2)
                        X3 = InStr(V(0), " ")
                        sentencepart(1, 1) = Mid(V(0), X3 + 1)
                        If Verb2 Then
                            X3 = InStr(sentencepart(1, 2), " ")
                            V(0) = Mid(sentencepart(1, 2), X3 + 1)
                            V(2) = Left(sentencepart(1, 2), X3 - 1)
                            V(2) = UCase(Left(V(2), 1)) & Mid(V(2), 2)
                            X3 = InStr(V(0), " ")
                            sentencepart(1, 2) = Mid(V(0), X3 + 1)
                        End If
                    Else
                        sentencepart(1, 1) = Mid(sentencepart(1, 1), X3 + 1)
                        If Verb2 Then
                            X3 = InStr(sentencepart(1, 2), " ")
                            sentencepart(1, 2) = Mid(sentencepart(1, 2), X3 + 1)
                        End If
                    End If
                End If
                ' For codes 2 to 4, he, she or it is kept only for X8 3+ with PresDFlag > 0 or
                ' semidep; otherwise "He " becomes "S/he " in the English and the code is folded
                ' to 2.
                If X7 >= 2 And X7 <= 4 Then
                    If (PresDFlag > 0 Or semidep) And X8 >= 3 Then
                        heshe = "he"
                        If X7 = 3 Then
                            heshe = "she"
                        ElseIf X7 = 4 Then
                            heshe = "it"
                        End If
                    Else
                        For X9N = 1 To 2
                            sentencepart(1, X9N) = Replace(sentencepart(1, X9N), "He ", "S/he ")
                            If que Then sentencepart(1, X9N) = Replace(sentencepart(1, X9N), " he ", " s/he ")
                        Next X9N
                        X7 = 2
                    End If
                End If
                ' The verb's final person goes to codeq, or -1 for a command.
                codeq(1, 1, 0) = X7
                If PresQuest Then codeq(1, 1, 0) = -1
            End If
            If Obj Then
                ' Needs X9 = 7 and either no subject with an indirect object ending "ae", or no
                ' indirect object with a subject ending "ae". PerfPronDouble then moves the stored
                ' second reading into row 0's column 1 and clears the indirect object's English;
                ' answer(1) is later built from the column-2 readings.
                If levelopt >= 3 And (PresVName = "d" Or PresVName = "e") And PresDFlag = 0 And PresNNum >= 0 Then
                    If X9 = 7 And ((sentencepart(0, 0) = "" And Right(sentencepart(3, 0), 2) = "ae") Or (sentencepart(3, 0) = "" And Right(sentencepart(0, 0), 2) = "ae" And word(PresNNum, 5) = "n")) Then
                        PerfPronDouble = True
                        sentencepart(0, 1) = sentencepart(0, 2)
                        sentencepart(0, 2) = ""
                        sentencepart(3, 1) = ""
                    End If
                End If

                ' The same double reading for the object, with ending "es", an active non-command
                ' verb and ObjValid.
                If levelopt >= 1 And InStr("aopglxd", PresVName) > 0 And PresVerbT2 = 0 And PresDFlag = 0 And ObjValid Then
                    If X9 = 7 And ((sentencepart(0, 0) = "" And Right(sentencepart(2, 0), 2) = "es") Or (sentencepart(2, 0) = "" And Right(sentencepart(0, 0), 2) = "es")) Then
                        PerfPronDouble = True
                        sentencepart(0, 1) = sentencepart(0, 2)
                        sentencepart(0, 2) = ""
                        sentencepart(2, 1) = ""
                    End If
                End If
            End If

            If Obj Then
                ' A prepositional phrase needs bit 4 of syn2opt, a non-empty preposition list, a
                ' PresCD other than "-", and no passive, whose agent already uses row 4. Each
                ' PresCD letter names the Latin prepositions it may use; X3 is the case form (2 or
                ' 5), U(0) the Latin word and PrepAssume its English.
                If (syn2opt And 4) And prepositions(0) > 0 And Not (PresCD = "-" Or PassiveDone Or PrepObject) Then

                    PrepFound = False

                    Select Case PresCD
                        ' Letter "f" uses "a" or "e" with form 5; as elsewhere the scan makes sure
                        ' the draw can end.
                        Case "f"
                            For X8N = 1 To prepositions(0)
                                PresADNum = wordsel(prepositions(X8N))
                                If word(PresADNum, 0) = "a" Or word(PresADNum, 0) = "e" Then
                                    PrepFound = True : Exit For
                                End If
                            Next X8N

                            If PrepFound Then
                                Do
                                    PresADNum = wordsel(prepositions(Int(prepositions(0) * Rnd()) + 1))
                                Loop Until word(PresADNum, 0) = "a" Or word(PresADNum, 0) = "e"

                                U(0) = word(PresADNum, 0)
                                PrepAssume = word(PresADNum, 3)
                                X3 = 5
                            Else
                                PresADNum = -1
                            End If
                        ' Letter "m" accepts these prepositions, "in" only when column 5 is "A"; a
                        ' column 5 of "B" selects form 5, otherwise 2.
                        Case "m"
                            For X8N = 1 To prepositions(0)
                                PresADNum = wordsel(prepositions(X8N))
                                If (word(PresADNum, 0) = "in" And word(PresADNum, 5) = "A") Or word(PresADNum, 0) = "a" Or word(PresADNum, 0) = "ad" Or word(PresADNum, 0) = "circum" Or word(PresADNum, 0) = "e" Or word(PresADNum, 0) = "per" Or word(PresADNum, 0) = "trans" Then
                                    PrepFound = True : Exit For
                                End If
                            Next X8N

                            If PrepFound Then
                                Do
                                    PresADNum = wordsel(prepositions(Int(prepositions(0) * Rnd()) + 1))
                                Loop Until word(PresADNum, 0) = "in" And word(PresADNum, 5) = "A" Or word(PresADNum, 0) = "a" Or word(PresADNum, 0) = "ad" Or word(PresADNum, 0) = "circum" Or word(PresADNum, 0) = "e" Or word(PresADNum, 0) = "per" Or word(PresADNum, 0) = "trans"

                                U(0) = word(PresADNum, 0)
                                PrepAssume = word(PresADNum, 3)
                                X3 = 2
                                If word(PresADNum, 5) = "B" Then X3 = 5
                            Else
                                PresADNum = -1
                            End If
                        Case "q"
                            For X8N = 1 To prepositions(0)
                                PresADNum = wordsel(prepositions(X8N))
                                If (word(PresADNum, 0) = "in" And word(PresADNum, 5) = "A") Or word(PresADNum, 0) = "a" Or word(PresADNum, 0) = "ad" Or word(PresADNum, 0) = "circum" Or word(PresADNum, 0) = "cum" Or word(PresADNum, 0) = "e" Or word(PresADNum, 0) = "per" Or word(PresADNum, 0) = "trans" Then
                                    PrepFound = True : Exit For
                                End If
                            Next X8N

                            If PrepFound Then
                                Do
                                    PresADNum = wordsel(prepositions(Int(prepositions(0) * Rnd()) + 1))
                                Loop Until word(PresADNum, 0) = "in" And word(PresADNum, 5) = "A" Or word(PresADNum, 0) = "a" Or word(PresADNum, 0) = "ad" Or word(PresADNum, 0) = "circum" Or word(PresADNum, 0) = "cum" Or word(PresADNum, 0) = "e" Or word(PresADNum, 0) = "per" Or word(PresADNum, 0) = "trans"
                                U(0) = word(PresADNum, 0)
                                PrepAssume = word(PresADNum, 3)
                                X3 = 2
                                If word(PresADNum, 5) = "B" Then X3 = 5

                            Else
                                PresADNum = -1
                            End If

                        ' Letter "s" uses "in" with column 5 "B", or "prope"; "q" above is the "m"
                        ' set plus "cum".
                        Case "s"
                            For X8N = 1 To prepositions(0)
                                PresADNum = wordsel(prepositions(X8N))
                                If (word(PresADNum, 0) = "in" And word(PresADNum, 5) = "B") Or word(PresADNum, 0) = "prope" Then
                                    PrepFound = True : Exit For
                                End If
                            Next X8N
                            If PrepFound Then
                                Do
                                    PresADNum = wordsel(prepositions(Int(prepositions(0) * Rnd()) + 1))
                                Loop Until (word(PresADNum, 0) = "in" And word(PresADNum, 5) = "B") Or word(PresADNum, 0) = "prope"
                                U(0) = word(PresADNum, 0)
                                PrepAssume = word(PresADNum, 3)
                                X3 = 2
                                If word(PresADNum, 5) = "B" Then X3 = 5
                            Else
                                PresADNum = -1
                            End If

                        ' Letters "r", "t" and "w" each use one fixed preposition with a fixed
                        ' English word and form.
                        Case "r"

                            For X8N = 1 To prepositions(0)
                                PresADNum = wordsel(prepositions(X8N))
                                If word(PresADNum, 0) = "de" Then
                                    PrepFound = True : Exit For
                                End If
                            Next X8N
                            If PrepFound Then
                                U(0) = "de"
                                PrepAssume = "about"
                                X3 = 5
                            Else
                                PresADNum = -1
                            End If
                        Case "t"
                            For X8N = 1 To prepositions(0)
                                PresADNum = wordsel(prepositions(X8N))
                                If word(PresADNum, 0) = "ad" Then
                                    PrepFound = True : Exit For
                                End If
                            Next X8N
                            If PrepFound Then
                                U(0) = "ad"
                                PrepAssume = "to"
                                X3 = 2
                            Else
                                PresADNum = -1
                            End If
                        Case "w"
                            For X8N = 1 To prepositions(0)
                                PresADNum = wordsel(prepositions(X8N))
                                If word(PresADNum, 0) = "cum" Then
                                    PrepFound = True : Exit For
                                End If
                            Next X8N
                            If PrepFound Then
                                U(0) = "cum"
                                PrepAssume = "with"
                                X3 = 5
                            Else
                                PresADNum = -1
                            End If
                    End Select

                    ' With a preposition chosen, a noun accepted by NounWithPreposition is
                    ' searched for; after 1000 failures the phrase is dropped rather than the
                    ' attempt.
                    If PresADNum > -1 Then

                        RunNum = 0
                        Do
                            PresADNum = wordsel(Int(wordsel(0) * Rnd()) + 1)
                            RunNum += 1
                        Loop Until RunNum > 999 Or NounWithPreposition(U(0), PresADNum, PresVNum)
                        If RunNum > 999 Then
                            PresADNum = -1
                        End If
                    End If

                    If PresADNum > -1 Then
                        codeq(4, 0, 0) = PresADNum

                        ' A noun in these lists changes the English: in/into become on/onto for
                        ' all three lists, out of becomes from (with Latin "a") for the first two,
                        ' and through becomes along for the second.
                        Participle(0) = "|mountain|land|island|hill|plain"
                        Participle(1) = "|road|ground|wall|rampart|river-bank|beach|bridge|"
                        Participle(2) = "|gate|"

                        ' InStr returns a position, so any non-zero match counts as True.
                        If InStr(Participle(0) & Participle(1) & Participle(2), "|" & word(PresADNum, 3) & "|") Then
                            If PrepAssume = "in" Then PrepAssume = "on"
                            If PrepAssume = "into" Then PrepAssume = "onto"
                        End If
                        If PrepAssume = "out of" And InStr(Participle(0) & Participle(1), "|" & word(PresADNum, 3) & "|") Then
                            U(0) = "a"
                            PrepAssume = "from"
                        End If
                        If PrepAssume = "through" And InStr(Participle(1), "|" & word(PresADNum, 3) & "|") Then
                            PrepAssume = "along"
                        End If

                        ' The phrase noun takes form X3, or X3 + 6 for a plural half the time at
                        ' levelopt 1+, and codeq records the same value.
                        sentencepart(4, 0) = NounGrammar.NounStemEnd(Val(word(PresADNum, 2)), X3, PresADNum, -1, 4 - (5 * QQ))
                        sentencepart(4, 1) = word(PresADNum, 3)
                        codeq(4, 1, 0) = X3

                        If levelopt > 0 And Int(2 * Rnd()) = 1 And word(PresADNum, 4) <> "-" Then
                            codeq(4, 1, 0) = X3 + 6

                            sentencepart(4, 0) = NounGrammar.NounStemEnd(Val(word(PresADNum, 2)), X3 + 6, PresADNum, -1, 4 - (5 * QQ))

                            If word(PresADNum, 4) <> "" Then sentencepart(4, 1) = word(PresADNum, 4) Else sentencepart(4, 1) = word(PresADNum, 3) & "s"
                        End If

                        ' "a" and "e" become "ab" and "ex" before a vowel or h, as for the agent
                        ' phrase.
                        If U(0) = "a" And InStr("aeiouh", LCase(Left(sentencepart(4, 0), 1))) > 0 Then U(0) = "ab"
                        If U(0) = "e" And InStr("aeiouh", LCase(Left(sentencepart(4, 0), 1))) > 0 Then U(0) = "ex"
                        ' domo and rure with "a" or "e", and domum and rus with "ad", stand
                        ' without the preposition.
                        If Not (((sentencepart(4, 0) = "domo" Or sentencepart(4, 0) = "rure") And (U(0) = "a" Or U(0) = "e")) _
                            Or ((sentencepart(4, 0) = "domum" Or sentencepart(4, 0) = "rus") And U(0) = "ad")) Then
                            sentencepart(4, 0) = U(0) & " " & sentencepart(4, 0)
                        End If
                        ' Only nouns marked lower-case "n" in column 5 get "the".
                        If word(PresADNum, 5) = "n" Then sentencepart(4, 1) = "the " & sentencepart(4, 1)
                        sentencepart(4, 1) = PrepAssume & " " & sentencepart(4, 1)
                    End If

                End If
            End If

            ' habita and pon need a row-4 phrase from the preposition step: the attempt is
            ' rejected when none was found or when a passive agent took row 4.
            If (PresADNum = -1 Or (PassiveDone And AgentFound)) And (word(PresVNum, 0) = "habita" Or word(PresVNum, 0) = "pon") Then Obj = False

            ' narra needs an object; PresPNum is -1 when there is none, and also after the passive
            ' moved it to the subject.
            If word(PresVNum, 0) = "narra" And PresPNum = -1 Then Obj = False

            ' Restores the markers stripped earlier so the table is unchanged for the next draw.
            RestoreVerbMarkers(PresVNum)

            ' Rejects the attempt if any two slots use the same word; -1 (empty) and -2 (pronoun)
            ' are excluded by the > -1 tests.
            If (PresNNum > -1 And PresPNum > -1 And PresNNum = PresPNum) _
            Or (PresNNum > -1 And PresIONum > -1 And PresNNum = PresIONum) _
            Or (PresNNum > -1 And PresADNum > -1 And PresNNum = PresADNum) _
            Or (PresPNum > -1 And PresIONum > -1 And PresPNum = PresIONum) _
            Or (PresPNum > -1 And PresADNum > -1 And PresPNum = PresADNum) _
            Or (PresIONum > -1 And PresADNum > -1 And PresIONum = PresADNum) Then Obj = False

            If Obj Then

                ' quest(0) is built from the Latin of each row and quest(1) wraps the same parts
                ' in RTF colour groups (cf6 subject, cf11 verb, cf2 object, cf10 indirect object,
                ' cf12 phrase), the same colours used in answer.
                Array.Clear(quest, 0, quest.Length)
                Array.Clear(answer, 0, answer.Length)

                ' non goes before the Latin verb for any negative; the nonne and command steps
                ' below take it out again.
                If neg Then sentencepart(1, 0) = "non " & sentencepart(1, 0)

                ' A -ne question without a negative: the slot that comes first receives
                ' AddNeToPart, and NeAdded keeps it to one call. With no subject noun, the verb
                ' comes first half the time (X3 = 1); the indirect object, object and phrase
                ' follow in that order and, when X3 = 0, the verb comes last.
                If que And Not neg Then
                    NeAdded = False
                    If sentencepart(0, 0) = "" Then

                        X3 = Int(2 * Rnd())

                        If X3 = 1 And Not NeAdded Then AddNeToPart(1, QQ) : NeAdded = True
                        If sentencepart(3, 0) <> "" Then
                            If Not NeAdded Then
                                AddNeToPart(3, QQ) : NeAdded = True
                            Else
                                quest(0) = quest(0) & sentencepart(3, 0) & " "
                                quest(1) = quest(1) & "{\cf10 " & StripRTFcodes(sentencepart(3, 0)) & "} "
                            End If
                        End If

                        If sentencepart(2, 0) <> "" Then
                            If Not NeAdded Then
                                AddNeToPart(2, QQ) : NeAdded = True
                            Else
                                quest(0) = quest(0) & sentencepart(2, 0) & " "
                                quest(1) = quest(1) & "{\cf2 " & StripRTFcodes(sentencepart(2, 0)) & "} "
                            End If
                        End If
                        If sentencepart(4, 0) <> "" Then
                            If Not NeAdded Then
                                AddNeToPart(4, QQ) : NeAdded = True
                            Else
                                quest(0) = quest(0) & sentencepart(4, 0) & " "
                                quest(1) = quest(1) & "{\cf12 " & StripRTFcodes(sentencepart(4, 0)) & "} "
                            End If
                        End If

                        If X3 = 0 Then
                            If Not NeAdded Then
                                AddNeToPart(1, QQ) : NeAdded = True
                            Else
                                quest(0) = Trim(quest(0) & sentencepart(1, 0)) & "?"
                                quest(1) = Trim(quest(1) & "{\cf11 " & StripRTFcodes(sentencepart(1, 0))) & "}?"
                            End If

                        Else
                            ' When the verb came first, the trailing character left by the last
                            ' slot is replaced by the question mark.
                            quest(0) = Left(quest(0), Len(quest(0)) - 1) & "?"
                            quest(1) = Left(quest(1), Len(quest(1)) - 1) & "?}"

                        End If

                    Else
                        ' With a subject noun, the subject takes AddNeToPart 4 times in 5;
                        ' otherwise the verb does and the subject follows it.
                        X3 = Int(5 * Rnd())
                        If X3 > 0 Then
                            AddNeToPart(0, QQ) : NeAdded = True
                        Else
                            AddNeToPart(1, QQ) : NeAdded = True
                            quest(0) = quest(0) & sentencepart(0, 0) & " "
                            quest(1) = quest(1) & "{\cf6 " & StripRTFcodes(sentencepart(0, 0)) & "} "
                        End If
                        If sentencepart(3, 0) <> "" Then
                            quest(0) = quest(0) & sentencepart(3, 0) & " "
                            quest(1) = quest(1) & "{\cf10 " & StripRTFcodes(sentencepart(3, 0)) & "} "
                        End If
                        If sentencepart(2, 0) <> "" Then
                            quest(0) = quest(0) & sentencepart(2, 0) & " "
                            quest(1) = quest(1) & "{\cf2 " & StripRTFcodes(sentencepart(2, 0)) & "} "

                        End If
                        If sentencepart(4, 0) <> "" Then
                            quest(0) = quest(0) & sentencepart(4, 0) & " "
                            quest(1) = quest(1) & "{\cf12 " & StripRTFcodes(sentencepart(4, 0)) & "} "
                        End If

                        If X3 > 0 Then
                            quest(0) = quest(0) & sentencepart(1, 0) & "?"
                            quest(1) = quest(1) & "{\cf11 " & StripRTFcodes(sentencepart(1, 0) & "?") & "}"

                        Else
                            quest(0) = Left(quest(0), Len(quest(0)) - 1) & "?"
                            quest(1) = Left(quest(1), Len(quest(1)) - 1) & "?}"

                        End If

                        ' A "ne" directly before "?" is removed from both versions.
                        quest(0) = Replace(quest(0), "ne?", "?")
                        quest(1) = Replace(quest(1), "ne?", "?")

                        If QQ = 0 Then
                            quest(0) = Replace(quest(0), "{\i ne}}?", "}?")
                        End If

                    End If
                Else
                    ' Statement order is subject, indirect object, object, phrase, verb.
                    If sentencepart(0, 0) <> "" Then
                        quest(0) = quest(0) & sentencepart(0, 0) & " "
                        quest(1) = quest(1) & "{\cf6 " & StripRTFcodes(sentencepart(0, 0)) & "} "
                    End If
                    If sentencepart(3, 0) <> "" Then
                        quest(0) = quest(0) & sentencepart(3, 0) & " "
                        quest(1) = quest(1) & "{\cf10 " & StripRTFcodes(sentencepart(3, 0)) & "} "
                    End If
                    If sentencepart(2, 0) <> "" Then
                        quest(0) = quest(0) & sentencepart(2, 0) & " "
                        quest(1) = quest(1) & "{\cf2 " & StripRTFcodes(sentencepart(2, 0)) & "} "
                    End If
                    If sentencepart(4, 0) <> "" Then
                        quest(0) = quest(0) & sentencepart(4, 0) & " "
                        quest(1) = quest(1) & "{\cf12 " & StripRTFcodes(sentencepart(4, 0)) & "} "
                    End If
                    quest(0) = quest(0) & sentencepart(1, 0)
                    quest(1) = quest(1) & "{\cf11 " & StripRTFcodes(sentencepart(1, 0)) & "}"
                    ' A negative -ne question becomes a nonne question: " non " is removed and the
                    ' sentence is prefixed, with "ne" in RTF italics in quest(1), and in quest(0)
                    ' when QQ is 0.
                    If que And neg Then
                        For X9N = 0 To 1
                            quest(X9N) = Replace(quest(X9N), " non ", " ")
                        Next X9N

                        If QQ = 0 Then
                            quest(0) = "non{\i ne} " & quest(0) & "?"
                        Else
                            quest(0) = "nonne " & quest(0) & "?"
                        End If

                        quest(1) = "non{\i ne} " & quest(1) & "?"

                    Else
                        quest(0) = quest(0) & "."
                        quest(1) = quest(1) & "."
                    End If
                End If

                ' Chr(160), the non-breaking space, is removed from the plain Latin, and spaces
                ' before the final mark are closed up.
                quest(0) = Replace(quest(0), Chr(160), "")
                quest(0) = Replace(quest(0), " .", ".")
                quest(1) = Replace(quest(1), " .", ".")

                If que Then
                    quest(0) = Replace(quest(0), " ?", "?")
                    quest(1) = Replace(quest(1), " ?", "?")
                End If

                If PresQuest Then

                    quest(0) = Replace(quest(0), ".", "!")
                    quest(1) = Replace(quest(1), ".", "!")

                    ' For a negative command, " non " is dropped and the noli or nolite group is
                    ' moved to the front: "A {\cf11 noli} B!" gives X3 = 3, so Left keeps "A" and
                    ' Mid from 15 keeps " B!", giving "{\cf11 noli} A B!". X3 > 2 leaves a group
                    ' already at the start alone.
                    If neg Then
                        For X9N = 0 To 1
                            quest(X9N) = Replace(quest(X9N), " non ", " ")
                        Next X9N

                        If QQ = 0 Then
                            For X9N = 0 To 1
                                X3 = InStr(quest(X9N), "{\cf11 noli} ")
                                If X3 > 2 Then quest(X9N) = "{\cf11 noli} " & Left(quest(X9N), X3 - 2) & Mid(quest(X9N), X3 + 12)
                                X3 = InStr(quest(X9N), "{\cf11 nolite} ")
                                If X3 > 2 Then quest(X9N) = "{\cf11 nolite} " & Left(quest(X9N), X3 - 2) & Mid(quest(X9N), X3 + 14)
                            Next X9N
                        Else
                            ' The plain branch does the same with "noli " (5 characters) and
                            ' "nolite " (7); quest(1) still gets the coloured group.
                            X3 = InStr(quest(0), "noli ")
                            X4 = InStr(quest(1), "noli ")
                            If X3 > 2 Then quest(0) = "noli " & Left(quest(0), X3 - 2) & Mid(quest(0), X3 + 4)
                            If X4 > 2 Then quest(1) = "{\cf11 noli} " & Left(quest(1), X4 - 2) & Mid(quest(1), X4 + 4)
                            X3 = InStr(quest(0), "nolite ")
                            X4 = InStr(quest(1), "nolite ")
                            If X3 > 2 Then quest(0) = "nolite " & Left(quest(0), X3 - 2) & Mid(quest(0), X3 + 6)
                            If X4 > 2 Then quest(1) = "{\cf11 nolite} " & Left(quest(1), X4 - 2) & Mid(quest(1), X4 + 6)
                        End If
                    End If
                End If

                ' A leading space is trimmed, and an empty Latin below becomes "-".
                If Left(quest(0), 1) = " " Then quest(0) = Mid(quest(0), 2)

                If quest(0) = "" Then quest(0) = "-"

                ' answer(0, 0) joins column 1 of rows 0–4 after V(1), which is empty unless que
                ' moved an auxiliary; the final trailing space becomes "." and the leading space
                ' is trimmed later.
                answer(0, 0) = V(1) & " "
                For X9N = 0 To 4
                    answer(0, 0) = answer(0, 0) & sentencepart(X9N, 1)
                    If sentencepart(X9N, 1) <> "" Then answer(0, 0) = answer(0, 0) & " "
                Next X9N
                answer(0, 0) = Left(answer(0, 0), Len(answer(0, 0)) - 1) & "."

                ' "\~" is the RTF non-breaking space, used inside the subject group when no V(1)
                ' group comes before it.
                subjectSpace = "\~"
                If V(1) <> "" Then
                    answer(0, 1) = "{\cf11 " & V(1) & "} "
                    subjectSpace = " "
                End If
                If sentencepart(0, 1) <> "" Then answer(0, 1) = answer(0, 1) & "{\cf6" & subjectSpace & sentencepart(0, 1) & "} "
                If sentencepart(1, 1) <> "" Then answer(0, 1) = answer(0, 1) & "{\cf11 " & sentencepart(1, 1) & "} "
                If sentencepart(2, 1) <> "" Then answer(0, 1) = answer(0, 1) & "{\cf2 " & sentencepart(2, 1) & "} "
                If sentencepart(3, 1) <> "" Then answer(0, 1) = answer(0, 1) & "{\cf10 " & sentencepart(3, 1) & "} "
                If sentencepart(4, 1) <> "" Then answer(0, 1) = answer(0, 1) & "{\cf12 " & sentencepart(4, 1) & "} "
                answer(0, 1) = Left(answer(0, 1), Len(answer(0, 1)) - 1) & "."

                ' The second answer uses the verb's alternative English from row 1, column 2, with
                ' the same slots.
                If Verb2 Then
                    answer(1, 0) = V(2) & " " & sentencepart(0, 1) & " " & sentencepart(1, 2) & " " & sentencepart(2, 1) & " " & sentencepart(3, 1) & " " & sentencepart(4, 1) & "."
                    If V(2) <> "" Then answer(1, 1) = "{\cf11 " & V(2) & "} "
                    If sentencepart(0, 1) <> "" Then answer(1, 1) = answer(1, 1) & "{\cf6\~" & sentencepart(0, 1) & "} "
                    If sentencepart(1, 2) <> "" Then answer(1, 1) = answer(1, 1) & "{\cf11 " & sentencepart(1, 2) & "} "
                    If sentencepart(2, 1) <> "" Then answer(1, 1) = answer(1, 1) & "{\cf2 " & sentencepart(2, 1) & "} "
                    If sentencepart(3, 1) <> "" Then answer(1, 1) = answer(1, 1) & "{\cf10 " & sentencepart(3, 1) & "} "
                    If sentencepart(4, 1) <> "" Then answer(1, 1) = answer(1, 1) & "{\cf12 " & sentencepart(4, 1) & "} "
                    answer(1, 1) = (Left(answer(1, 1), Len(answer(1, 1)) - 1) & ".")
                End If

                ' For a double reading, answer(1) is built from the verb and the column-2 readings
                ' of object and indirect object, and "They " is removed from both first answers.
                If PerfPronDouble Then
                    answer(1, 0) = sentencepart(1, 1) & " " & sentencepart(2, 2) & " " & sentencepart(3, 2) & " " & sentencepart(4, 1) & "."
                    If sentencepart(1, 1) <> "" Then answer(1, 1) = answer(1, 1) & "{\cf11 " & sentencepart(1, 1) & "} "
                    If sentencepart(2, 2) <> "" Then answer(1, 1) = answer(1, 1) & "{\cf2 " & sentencepart(2, 2) & "} "
                    If sentencepart(3, 2) <> "" Then answer(1, 1) = answer(1, 1) & "{\cf10 " & sentencepart(3, 2) & "} "
                    If sentencepart(4, 1) <> "" Then answer(1, 1) = answer(1, 1) & "{\cf12 " & sentencepart(4, 1) & "} "
                    answer(1, 1) = (Left(answer(1, 1), Len(answer(1, 1)) - 1) & ".")
                    For X8N = 0 To 1
                        answer(0, X8N) = Replace(answer(0, X8N), "They ", "")
                    Next X8N
                End If

                ' Empty slots leave double spaces in answer(1, 0), since it is joined with fixed
                ' spaces; they are collapsed until none remain.
                Do : If InStr(answer(1, 0), "  ") > 0 Then answer(1, 0) = Replace(answer(1, 0), "  ", " ")
                Loop Until InStr(answer(1, 0), "  ") = 0

                ' Spaces before "." are removed in all four answers.
                For X9N = 0 To 1
                    For X8N = 0 To 1
                        answer(X9N, X8N) = Replace(answer(X9N, X8N), " .", ".")
                    Next X8N
                Next X9N

                ' Command answers lose their "! (s)" and "! (p)" markers first, then every "."
                ' becomes "!".
                If PresQuest Then
                    For X9N = 0 To 1
                        For X8N = 0 To 1
                            answer(X9N, X8N) = Replace(answer(X9N, X8N), "! (s)", "")
                            answer(X9N, X8N) = Replace(answer(X9N, X8N), "! (p)", "")
                            answer(X9N, X8N) = Replace(answer(X9N, X8N), ".", "!")
                        Next X8N
                    Next X9N
                End If

                ' Questions turn every "." into "?".
                If que Then
                    For X9N = 0 To 1
                        For X8N = 0 To 1
                            answer(X9N, X8N) = Replace(answer(X9N, X8N), ".", "?")
                        Next X8N
                    Next X9N
                End If

                ' Determiners capitalised for a sentence start are lowered wherever they follow a
                ' space, as when a moved auxiliary or alternate reading puts them mid-sentence.
                For X9N = 0 To 1
                    For X8N = 0 To 1
                        answer(X9N, X8N) = Trim(answer(X9N, X8N))
                        answer(X9N, X8N) = Replace(answer(X9N, X8N), " The ", " the ")
                        answer(X9N, X8N) = Replace(answer(X9N, X8N), " My ", " my ")
                        answer(X9N, X8N) = Replace(answer(X9N, X8N), " Your ", " your ")
                        answer(X9N, X8N) = Replace(answer(X9N, X8N), " Our ", " our ")
                        answer(X9N, X8N) = Replace(answer(X9N, X8N), " This ", " this ")
                        answer(X9N, X8N) = Replace(answer(X9N, X8N), " These ", " these ")
                        answer(X9N, X8N) = Replace(answer(X9N, X8N), " That ", " that ")
                        answer(X9N, X8N) = Replace(answer(X9N, X8N), " Those ", " those ")
                    Next X8N
                Next X9N
            End If

            ' quest(2) is the plain Latin without RTF, compared against the last five sentences.
            quest(2) = StripRTFcodes(quest(0))

            If Obj Then
                ' A sentence with nothing but a verb is rejected.
                If sentencepart(0, 0) = "" And sentencepart(2, 0) = "" And sentencepart(3, 0) = "" And sentencepart(4, 0) = "" Then Obj = False
                ' onlypassive keeps only passive sentences or those with a deponent verb.
                If onlypassive And Not (PassiveDone Or word(PresVNum, 1) = "-") Then Obj = False

                ' PrevQOK is False when the plain Latin equals any of the five stored in prevq.
                PrevQOK = True
                For X9N = 0 To 4
                    If quest(2) = prevq(X9N) Then PrevQOK = False
                Next X9N
            End If

            LoopCount += 1
        Loop Until (Obj And PrevQOK) Or selecterr Or LoopCount > 999

        ' After 1000 attempts selecterr is set; otherwise the sentence joins the five-slot ring,
        ' prevqcount wrapping so that after slot 4 the next write goes to slot 0.
        If LoopCount > 999 Then
            selecterr = True
        Else
            prevq(prevqcount) = quest(2)
            prevqcount = (prevqcount + 1) Mod 5

            ' PrepAssume defaults to "by" when no phrase noun was chosen.
            If PresADNum = -1 Then PrepAssume = "by"

            ' DisplayQuest receives the final word numbers, including the -1 and -2 markers, only
            ' when QQ is 0.
            If QQ = 0 Then DisplayQuest(PresNNum, PresVNum, PresPNum, PresIONum, PresADNum, PresVName, PrepAssume, nopassive)
        End If

    End Sub

    ''' <summary>
    ''' Puts back the ~, # or % marker and the "*" that SetQuest strips from verb W's entry in the
    ''' shared word table for one attempt, as its flags record them.
    ''' </summary>
    Private Sub RestoreVerbMarkers(W As Short)
        ' Each flag adds back exactly one character, so this must run once per strip; a second
        ' call would append the marker again. It relies on dativeobject, genitiveobject,
        ' ablativeobject and nopersonalpassive still holding the current attempt's values.
        If dativeobject Then word(W, 0) = word(W, 0) & "~"
        If genitiveobject Then word(W, 0) = word(W, 0) & "#"
        If ablativeobject Then word(W, 0) = word(W, 0) & "%"
        ' The "*" goes back at the front of column 2, where SetQuest removed it.
        If nopersonalpassive Then word(W, 2) = "*" & word(W, 2)
    End Sub

End Module
