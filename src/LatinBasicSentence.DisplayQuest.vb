' Fills the quest screen of the Test1 form with answer buttons for one sentence: shuffled noun
' choices in singular and plural for the subject, object, dative and rest rows, the adjective
' buttons, and up to twenty verb-form buttons. Noun indices come from the parameters and the
' sentencepart table, English text from the word table, and verb text from FindConjugation and
' VerbStemEnd. The shared flags levelopt, adject, neg, que, syn2opt and nopersonalpassive decide
' which buttons get text or stay enabled. Each group of buttons is cleared and enabled first, then
' filled, then disabled if still empty or holding "-", so that order must be kept.
Partial Module LatinBasicSentence

    Sub DisplayQuest(WS As Short, WV As Short, WO As Short, WI As Short,
           WR As Short, vcat As String, prepos As String, nopassive As Boolean)
        Dim ncomp, n, l, conj, store, m As Short
        Dim nounplural, noundef, nounO, nounD As String
        Dim nounarray(1) As String
        Dim buttona, buttonb, buttonc, buttond, buttone, buttonf As Button
        ' ncomp starts at -1 and each present part appends one word index to noundisplay, so ncomp
        ' ends as the index of the last filled slot, from -1 to 3.
        Array.Clear(noundisplay, 0, noundisplay.Length)
        ncomp = -1
        ' A part counts only when its sentencepart row has text and its word index is not
        ' negative; for example, a subject and an object give ncomp = 1.
        If sentencepart(0, 0) <> "" And WS >= 0 Then
            ncomp = ncomp + 1
            noundisplay(ncomp) = WS
        End If
        If sentencepart(2, 0) <> "" And WO >= 0 Then
            ncomp = ncomp + 1
            noundisplay(ncomp) = WO
        End If
        If sentencepart(3, 0) <> "" And WI >= 0 Then
            ncomp = ncomp + 1
            noundisplay(ncomp) = WI
        End If
        If sentencepart(4, 0) <> "" And WR >= 0 Then
            ncomp = ncomp + 1
            noundisplay(ncomp) = WR
        End If
        Select Case ncomp
            Case 0
                'nothing to do
            Case 1
                ' With two nouns a coin flip swaps them, so either order appears half the time.
                If Int(Rnd() * 2) = 1 Then
                    store = noundisplay(0)
                    noundisplay(0) = noundisplay(1)
                    noundisplay(1) = store
                End If
            Case 2, 3
                'disorganise the subject and object
                For l = 1 To ncomp
                    Do
                        ' With three or four nouns, ncomp swaps of two random slots are made; the
                        ' Do loop redraws until m and n differ, so no swap is wasted. For ncomp =
                        ' 2, m and n are drawn from 0 to 2.
                        m = Int(Rnd() * (ncomp + 1))
                        n = Int(Rnd() * (ncomp + 1))
                    Loop While m = n
                    store = noundisplay(m)
                    noundisplay(m) = noundisplay(n)
                    noundisplay(n) = store
                Next
        End Select
        'clear the quest text boxes
        For l = 0 To 7
            ' Only buttons 0 to 7 are cleared because at most four nouns fill slots 0 to 7;
            ' buttons 8 to 14 keep their text and are disabled at the end only if it is empty or
            ' "-".
            buttona = CType(Test1.Controls.Find("_Subject_" & l, True)(0), Button)
            buttonb = CType(Test1.Controls.Find("_Object_" & l, True)(0), Button)
            buttonc = CType(Test1.Controls.Find("_Dative_" & l, True)(0), Button)
            buttond = CType(Test1.Controls.Find("_Rest_" & l, True)(0), Button)
            buttona.Text = ""
            buttonb.Text = ""
            buttonc.Text = ""
            buttond.Text = ""
        Next
        're-activate the quest text boxes
        For l = 0 To 14
            ' All fifteen buttons of each row are enabled here, so that the final pass alone
            ' decides which ones are disabled.
            buttona = CType(Test1.Controls.Find("_Subject_" & l, True)(0), Button)
            buttonb = CType(Test1.Controls.Find("_Object_" & l, True)(0), Button)
            buttonc = CType(Test1.Controls.Find("_Dative_" & l, True)(0), Button)
            buttond = CType(Test1.Controls.Find("_Rest_" & l, True)(0), Button)
            buttona.Enabled = True
            buttonb.Enabled = True
            buttonc.Enabled = True
            buttond.Enabled = True
        Next
        'core display
        For l = 0 To ncomp
            ' Noun l fills button 2*l with its singular and 2*l+1 with its plural in every row;
            ' for example, the third shuffled noun (l = 2) uses buttons 4 and 5.
            buttona = CType(Test1.Controls.Find("_Subject_" & l * 2, True)(0), Button)
            buttonb = CType(Test1.Controls.Find("_Object_" & l * 2, True)(0), Button)
            buttonc = CType(Test1.Controls.Find("_Dative_" & l * 2, True)(0), Button)
            buttond = CType(Test1.Controls.Find("_Rest_" & l * 2, True)(0), Button)
            'find the english translated word for the noun
            noundef = word(noundisplay(l), 3)
            'add "the" if the personal noun is not in subject case
            If word(noundisplay(l), 5) = "n" Then noundef = "the " & noundef
            ' nounO starts equal to noundef, so the object button differs from the subject button
            ' only in the habe case below.
            nounO = noundef
            'if you are dealing with a brother, sister, friend, then the translation of the verb has got an "of".
            If Left(noundef, 4) = "the " And word(WV, 0) = "habe" And (word(noundisplay(l), 0) = "amic" Or word(noundisplay(l), 0) = "frater" Or word(noundisplay(l), 0) = "soror") Then
                nounarray(0) = Mid(noundef, 5)
                nounarray(1) = "a "
                If InStr("aeiou", Left(nounarray(0), 1)) > 0 Or nounarray(0) = "hour" Then nounarray(1) = "an "
                nounO = nounarray(1) & nounarray(0)
            End If
            ' The subject shows the definite form, the dative adds "to", and the rest row adds the
            ' prepos argument.
            buttona.Text = noundef
            buttonb.Text = noundef
            If nounO <> noundef Then buttonb.Text = nounO
            buttonc.Text = "to " & noundef
            buttond.Text = prepos & " " & noundef
            'find the plural
            nounplural = word(noundisplay(l), 4)
            If nounplural = "" Then nounplural = word(noundisplay(l), 3) & "s"
            If word(noundisplay(l), 5) = "n" And nounplural <> "-" Then nounplural = "the " & nounplural
            nounD = nounplural
            ' In the same habe case, the plural object just drops "the " and takes no article.
            If Left(nounplural, 4) = "the " And word(WV, 0) = "habe" And (word(noundisplay(l), 0) = "amic" Or word(noundisplay(l), 0) = "frater" Or word(noundisplay(l), 0) = "soror") Then
                nounD = Mid(nounplural, 5)
            End If
            buttona = CType(Test1.Controls.Find("_Subject_" & l * 2 + 1, True)(0), Button)
            buttonb = CType(Test1.Controls.Find("_Object_" & l * 2 + 1, True)(0), Button)
            buttonc = CType(Test1.Controls.Find("_Dative_" & l * 2 + 1, True)(0), Button)
            buttond = CType(Test1.Controls.Find("_Rest_" & l * 2 + 1, True)(0), Button)
            buttona.Text = nounplural
            buttonb.Text = nounplural
            If nounD <> nounplural Then buttonb.Text = nounD
            If nounplural = "-" Then
                buttonc.Text = "-"
                buttond.Text = "-"
            Else
                buttonc.Text = "to " & nounplural
                buttond.Text = prepos & " " & nounplural
            End If
        Next
        'any buttons with no text are disabled
        For l = 0 To 14
            buttona = CType(Test1.Controls.Find("_Subject_" & l, True)(0), Button)
            buttonb = CType(Test1.Controls.Find("_Object_" & l, True)(0), Button)
            buttonc = CType(Test1.Controls.Find("_Dative_" & l, True)(0), Button)
            buttond = CType(Test1.Controls.Find("_Rest_" & l, True)(0), Button)
            ' Empty or "-" buttons are disabled; the dative row is also disabled whatever its text
            ' when levelopt is below 3.
            If buttona.Text = "" Or buttona.Text = "-" Then buttona.Enabled = False
            If buttonb.Text = "" Or buttonb.Text = "-" Then buttonb.Enabled = False
            If buttonc.Text = "" Or buttonc.Text = "-" Or levelopt < 3 Then buttonc.Enabled = False
            If buttond.Text = "" Or buttond.Text = "-" Then buttond.Enabled = False
        Next

        ' adject = -1 means no adjective, so all five adjective buttons are blanked and disabled.
        ' Otherwise buttons 0 and 2 to 4 get the same text, with this and that widened to show
        ' their plural, while _Adjective_1 is left as it was.
        If adject = -1 Then
            For l = 0 To 4
                buttone = CType(Test1.Controls.Find("_Adjective_" & l, True)(0), Button)
                buttone.Text = ""
                buttone.Enabled = False
            Next
        Else
            buttone = CType(Test1.Controls.Find("_Adjective_0", True)(0), Button)
            buttone.Text = word(adject, 3)
            If word(adject, 3) = "this" Then buttone.Text = "this / these"
            If word(adject, 3) = "that" Then buttone.Text = "that / those"
            buttone.Enabled = True
            For l = 2 To 4
                buttone = CType(Test1.Controls.Find("_Adjective_" & l, True)(0), Button)
                buttone.Text = word(adject, 3)
                If word(adject, 3) = "this" Then buttone.Text = "this / these"
                If word(adject, 3) = "that" Then buttone.Text = "that / those"
                buttone.Enabled = True
            Next
            ' At levels below 3, _Adjective_3 is disabled again even though it has text.
            If levelopt < 3 Then Test1._Adjective_3.Enabled = False
        End If
        'find the conjugation
        For l = 0 To 19
            ' Every verb button goes back to empty, enabled and size 10, which undoes any size 9
            ' shrink from an earlier call.
            buttonf = CType(Test1.Controls.Find("_Verb_" & l, True)(0), Button)
            buttonf.Text = ""
            buttonf.Enabled = True
            buttonf.Font = New System.Drawing.Font(buttonf.Font.Name, 10)
        Next
        conj = FindConjugation(WV)
        'NOTE In the following VerbStemEnd function calls the last but one argument is a 1
        'This suppress an optional statement on the personal verb. E.g. he / she will be there
        'Replace this with He "will be" there. I.e. don't include the he / she bit
        'If we put F T T in the last 3 booleans we end up with the English translation
        noundef = VerbStemEnd(WV, conj, 0, 0, 0, 0, neg, False, 1)
        ' Only the text after the "||" marker is kept; the outer Mid then drops two characters
        ' when the third VerbStemEnd argument is 0, and three when it is 5 or 2, and every finite
        ' form below follows this rule.
        noundef = Mid(Mid(noundef, InStr(noundef, "||") + 2), 3)
        ' When que is set, each finite form ends with "?".
        If que Then noundef = noundef & "?"
        Test1._Verb_0.Text = noundef
        noundef = VerbStemEnd(WV, conj, 5, 0, 0, 0, neg, False, 1)
        noundef = Mid(Mid(noundef, InStr(noundef, "||") + 2), 4)
        If que Then noundef = noundef & "?"
        Test1._Verb_1.Text = noundef
        noundef = VerbStemEnd(WV, conj, 2, 0, 0, 0, neg, False, 1)
        noundef = Mid(Mid(noundef, InStr(noundef, "||") + 2), 4)
        If que Then noundef = noundef & "?"
        Test1._Verb_2.Text = noundef
        noundef = VerbStemEnd(WV, conj, 0, 2, 0, 0, neg, False, 1)
        noundef = Mid(Mid(noundef, InStr(noundef, "||") + 2), 3)
        If que Then noundef = noundef & "?"
        ' Only forms longer than 25 characters get font size 9; for example, a 27-character form
        ' shrinks and a 22-character one keeps size 10.
        If Len(noundef) > 20 Then
            'maximum characters on two lines to fit in the textbox
            If Len(noundef) > 25 Then
                Test1._Verb_3.Font = New System.Drawing.Font(Test1._Verb_3.Font.Name, 9)
            End If
        End If
        Test1._Verb_3.Text = noundef
        noundef = VerbStemEnd(WV, conj, 5, 2, 0, 0, neg, False, 1)
        noundef = Mid(Mid(noundef, InStr(noundef, "||") + 2), 4)
        If que Then noundef = noundef & "?"
        If Len(noundef) > 20 Then
            'maximum characters on two lines to fit in the textbox
            If Len(noundef) > 25 Then
                Test1._Verb_4.Font = New System.Drawing.Font(Test1._Verb_4.Font.Name, 9)
            End If
        End If
        Test1._Verb_4.Text = noundef
        noundef = VerbStemEnd(WV, conj, 0, 3, 0, 0, neg, False, 1)
        noundef = Mid(Mid(noundef, InStr(noundef, "||") + 2), 3)
        If que Then noundef = noundef & "?"
        Test1._Verb_5.Text = noundef
        noundef = VerbStemEnd(WV, conj, 2, 3, 0, 0, neg, False, 1)
        noundef = Mid(Mid(noundef, InStr(noundef, "||") + 2), 4)
        If que Then noundef = noundef & "?"
        ' _Verb_6 is filled only when it differs from _Verb_5; otherwise it stays empty and the
        ' last loop disables it.
        If noundef <> Test1._Verb_5.Text Then Test1._Verb_6.Text = noundef
        noundef = VerbStemEnd(WV, conj, 0, 1, 0, 0, neg, False, 1)
        noundef = Mid(Mid(noundef, InStr(noundef, "||") + 2), 3)
        If que Then noundef = noundef & "?"
        Test1._Verb_7.Text = noundef
        noundef = VerbStemEnd(WV, conj, 0, 5, 0, 0, neg, False, 1)
        noundef = Mid(Mid(noundef, InStr(noundef, "||") + 2), 3)
        If que Then noundef = noundef & "?"
        Test1._Verb_8.Text = noundef

        'if participles are in use
        If (syn2opt And 2) <> 0 Then
            'if participles are in use , then present passive infinitive is also selectable
            noundef = VerbStemEnd(WV, conj, 0, 0, 2, 0, neg, False, 1)
            ' The infinitive keeps all the text after "||" and cuts its last four characters, gets
            ' no "?", and takes "do not " in front when neg is set.
            noundef = Mid(noundef, InStr(noundef, "||") + 2)
            noundef = Left(noundef, Len(noundef) - 4)
            Test1._Verb_18.Text = noundef
            If neg = True Then Test1._Verb_18.Text = "do not " & noundef
        End If

        'all the personal passive stuff
        If InStr("ie", vcat) = 0 And nopassive = False And nopersonalpassive = False Then
            ' Each passive call repeats an active one with the sixth argument set to 1 and lands
            ' nine buttons higher, except _Verb_15, which uses third argument 5 where _Verb_6 uses
            ' 2 and is not compared with _Verb_14.
            noundef = VerbStemEnd(WV, conj, 0, 0, 0, 1, neg, False, 1)
            noundef = Mid(Mid(noundef, InStr(noundef, "||") + 2), 3)
            If que Then noundef = noundef & "?"
            Test1._Verb_9.Text = noundef
            noundef = VerbStemEnd(WV, conj, 5, 0, 0, 1, neg, False, 1)
            noundef = Mid(Mid(noundef, InStr(noundef, "||") + 2), 4)
            If que Then noundef = noundef & "?"
            Test1._Verb_10.Text = noundef
            noundef = VerbStemEnd(WV, conj, 2, 0, 0, 1, neg, False, 1)
            noundef = Mid(Mid(noundef, InStr(noundef, "||") + 2), 4)
            If que Then noundef = noundef & "?"
            Test1._Verb_11.Text = noundef
            noundef = VerbStemEnd(WV, conj, 0, 2, 0, 1, neg, False, 1)
            noundef = Mid(Mid(noundef, InStr(noundef, "||") + 2), 3)
            If que Then noundef = noundef & "?"
            If Len(noundef) > 20 Then
                'maximum characters on two lines to fit in the textbox
                If Len(noundef) > 25 Then
                    Test1._Verb_12.Font = New System.Drawing.Font(Test1._Verb_12.Font.Name, 9)
                End If
            End If
            Test1._Verb_12.Text = noundef
            noundef = VerbStemEnd(WV, conj, 5, 2, 0, 1, neg, False, 1)
            noundef = Mid(Mid(noundef, InStr(noundef, "||") + 2), 4)
            If que Then noundef = noundef & "?"
            If Len(noundef) > 20 Then
                'maximum characters on two lines to fit in the textbox
                If Len(noundef) > 25 Then
                    Test1._Verb_13.Font = New System.Drawing.Font(Test1._Verb_13.Font.Name, 9)
                End If
            End If
            Test1._Verb_13.Text = noundef
            noundef = VerbStemEnd(WV, conj, 0, 3, 0, 1, neg, False, 1)
            noundef = Mid(Mid(noundef, InStr(noundef, "||") + 2), 3)
            If que Then noundef = noundef & "?"
            Test1._Verb_14.Text = noundef
            noundef = VerbStemEnd(WV, conj, 5, 3, 0, 1, neg, False, 1)
            noundef = Mid(Mid(noundef, InStr(noundef, "||") + 2), 4)
            If que Then noundef = noundef & "?"
            Test1._Verb_15.Text = noundef
            noundef = VerbStemEnd(WV, conj, 0, 1, 0, 1, neg, False, 1)
            noundef = Mid(Mid(noundef, InStr(noundef, "||") + 2), 3)
            If que Then noundef = noundef & "?"
            Test1._Verb_16.Text = noundef
            noundef = VerbStemEnd(WV, conj, 0, 5, 0, 1, neg, False, 1)
            noundef = Mid(Mid(noundef, InStr(noundef, "||") + 2), 3)
            If que Then noundef = noundef & "?"
            Test1._Verb_17.Text = noundef

            If (syn2opt And 2) <> 0 Then
                'if participles are in use , then present passive infinitive is also selectable
                noundef = VerbStemEnd(WV, conj, 0, 0, 2, 1, neg, False, 1)
                noundef = Mid(noundef, InStr(noundef, "||") + 2)
                noundef = Left(noundef, Len(noundef) - 4)
                Test1._Verb_19.Text = noundef
                If neg = True Then Test1._Verb_19.Text = "do not " & noundef
            End If
        End If
        'if a low level remove the unwanted verb forms
        If levelopt < 4 Then
            ' Below level 4, active forms 7 and 8 and their passive twins 16 and 17 are blanked,
            ' since l + 9 maps each active button to its passive one.
            For l = 7 To 8
                buttonf = CType(Test1.Controls.Find("_Verb_" & l, True)(0), Button)
                buttonf.Text = ""
                buttonf = CType(Test1.Controls.Find("_Verb_" & l + 9, True)(0), Button)
                buttonf.Text = ""
            Next
        End If
        If levelopt < 2 Then
            ' Below level 2, forms 3 to 6 and 12 to 15 are also blanked; at level 1 both filters
            ' apply.
            For l = 3 To 6
                buttonf = CType(Test1.Controls.Find("_Verb_" & l, True)(0), Button)
                buttonf.Text = ""
                buttonf = CType(Test1.Controls.Find("_Verb_" & l + 9, True)(0), Button)
                buttonf.Text = ""
            Next
        End If

        'on very low levels some of the word forms will be the same. In this case remove the duplicates
        If Test1._Verb_0.Text = Test1._Verb_1.Text Then Test1._Verb_1.Text = ""
        'from the verb buttons made available remove those with no text
        For l = 0 To 19
            ' This loop must stay last: it disables every verb button left empty by any earlier
            ' step, such as a skipped passive, a level filter or a removed duplicate.
            buttonf = CType(Test1.Controls.Find("_Verb_" & l, True)(0), Button)
            If buttonf.Text = "" Then buttonf.Enabled = False
        Next
    End Sub

End Module
