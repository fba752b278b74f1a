' Click handlers for the Verb, Object, Dative, Rest and Adjective buttons build the user's answer
' one slot at a time. Each handler reads its button index from the control name. Clicking the
' button whose text already fills the slot clears that slot. Any other click stores the text in
' column 0 of useranswerpart and writes grammar codes into layer 1 of codeq. Adjective clicks and
' noun clicks share useradj and adject, and AdjNounJoin writes the adjective-plus-noun phrase into
' column 1 of the slot. Every handler ends with UserAnswerJoin, so the answer is rebuilt after
' each change.
Partial Friend Class Test1
    Inherits System.Windows.Forms.Form

    Private Sub Verb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Verb_19.Click, _Verb_18.Click, _Verb_17.Click, _Verb_16.Click, _Verb_15.Click, _Verb_8.Click, _Verb_7.Click, _Verb_6.Click, _Verb_14.Click, _Verb_13.Click, _Verb_12.Click, _Verb_11.Click, _Verb_10.Click, _Verb_9.Click, _Verb_5.Click, _Verb_4.Click, _Verb_3.Click, _Verb_2.Click, _Verb_1.Click, _Verb_0.Click
        Dim senderName As String = CType(sender, Control).Name
        ' The index is the number after the last underscore in the control name, so _Verb_12 gives
        ' 12; the other handlers read their index the same way.
        Dim index As Short = CType(Mid(senderName, InStrRev(senderName, "_") + 1), Short)
        Dim i As Short

        ' A second click on the verb already chosen turns it off. The comparison ignores case and
        ' drops ! and ? from the button text.
        If LCase(useranswerpart(1, 0)) = LCase(Replace(Replace(sender.Text, "!", ""), "?", "")) Then
            verbindex = -1
            useranswerpart(1, 0) = ""
            ' Only codes 1 to 4 of the verb row are reset; code 0 keeps its value.
            For i = 1 To 4
                codeq(1, i, 1) = -1
            Next i
            ShowTranslationHint(0)
        Else
            verbindex = index
            verbrightchar = Strings.Right(sender.Text, 1)
            useranswerpart(1, 0) = sender.Text
            'Change first character to upper case
            If InStr(useranswerpart(1, 0), "!") > 0 Then useranswerpart(1, 0) = UCase(Strings.Left(useranswerpart(1, 0), 1)) + Mid(useranswerpart(1, 0), 2)

            SubjectVerbMatch(subjectindex, verbindex)

            ' Maps the button to a tense and aspect code. Buttons 9 to 17 repeat the grouping of
            ' buttons 0 to 8, and buttons 18 and 19 stand alone as future state.
            Select Case index
                Case 0, 1, 2, 9, 10, 11
                    codeq(1, 2, 1) = 0 'perfect action
                Case 3, 4, 12, 13
                    codeq(1, 2, 1) = 2 'imperfect action
                Case 5, 6, 14, 15
                    codeq(1, 2, 1) = 3 'future action
                Case 7, 16
                    codeq(1, 2, 1) = 1 'present state
                Case 8, 17
                    codeq(1, 2, 1) = 5 'imperfect state
                Case 18, 19
                    codeq(1, 2, 1) = 6 'future state
            End Select
            ' True is -1 in VB, so negating a comparison gives 1. Button 12 gives 1, while buttons
            ' 18 and 5 give 0. Subtracting 2 * verbdeponent adds 2 when that flag is True.
            codeq(1, 3, 1) = -(index >= 9 And index <> 18) - 2 * (verbdeponent)
        End If
        UserAnswerJoin()
    End Sub

    Private Sub Object_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Object_13.Click, _Object_14.Click, _Object_10.Click, _Object_12.Click, _Object_9.Click, _Object_11.Click, _Object_8.Click, _Object_7.Click, _Object_6.Click, _Object_5.Click, _Object_4.Click, _Object_3.Click, _Object_2.Click, _Object_1.Click, _Object_0.Click
        Dim senderName As String = CType(sender, Control).Name
        Dim index As Short = CType(Mid(senderName, InStrRev(senderName, "_") + 1), Short)
        Dim i As Short

        If useranswerpart(2, 0) = sender.Text Then
            useranswerpart(2, 0) = ""
            ' An adjective attached to this object is removed along with it, and useradj is
            ' released.
            If useradj = 2 Then
                useranswerpart(2, 1) = ""
                useradj = -1
            End If
            For i = 0 To 4
                codeq(2, i, 1) = -1
            Next
            ShowTranslationHint(6)
        Else
            useranswerpart(2, 0) = sender.Text
            If index <= 7 Then
                ' Integer division pairs the buttons: 0 and 1 both read noundisplay(0), and 6 and
                ' 7 both read noundisplay(3).
                codeq(2, 0, 1) = noundisplay(index \ 2) 'q(0) will be used to buffer the answer index
            Else
                codeq(2, 0, 1) = -2
                ' With True as -1, buttons 8, 9 and 10 give 0, 1 and 2. Buttons 11 to 13 gain 2
                ' and give 5, 6 and 7. Button 14 gives 14 - 8 + 2 - 5 = 3.
                codeq(2, 3, 1) = index - 8 - 2 * (index >= 11) + 5 * (index = 14)
            End If
            'codeq(2, 1) is used to indicate the object case required
            codeq(2, 1, 1) = 2 - 6 * (index = 1 Or index = 3 Or index = 5 Or index = 7 Or index >= 11 And index <= 13) - 2 * (dativeobject)

            'Join adjective with object - earlier on joined correct object to adjective already in the sentence
            If useranswerpart(2, 1) <> "" Then
                ' The case code set above is read by AdjNounJoin. Odd buttons up to 7 and buttons
                ' 11 to 13 add 6, so 2 becomes 8, or 10 when dativeobject is True. A value of 6 or
                ' more selects the alternate adjective form.
                AdjNounJoin(2)
            End If
        End If
        UserAnswerJoin()
    End Sub

    Private Sub Dative_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Dative_13.Click, _Dative_14.Click, _Dative_12.Click, _Dative_11.Click, _Dative_10.Click, _Dative_9.Click, _Dative_8.Click, _Dative_7.Click, _Dative_6.Click, _Dative_5.Click, _Dative_4.Click, _Dative_3.Click, _Dative_2.Click, _Dative_1.Click, _Dative_0.Click
        Dim senderName As String = CType(sender, Control).Name
        Dim index As Short = CType(Mid(senderName, InStrRev(senderName, "_") + 1), Short)
        Dim i As Short

        If useranswerpart(3, 0) = sender.Text Then
            useranswerpart(3, 0) = ""
            If useradj = 3 Then
                useranswerpart(3, 1) = ""
                useradj = -1
            End If
            For i = 0 To 4
                codeq(3, i, 1) = -1
            Next
            ShowTranslationHint(7)
        Else
            useranswerpart(3, 0) = sender.Text
            If index <= 7 Then
                codeq(3, 0, 1) = noundisplay(index \ 2) 'codeq(0) will be used to buffer the answer index
            Else
                codeq(3, 0, 1) = -2
                ' Uses the same possessive numbering as the object row: buttons 8 to 14 map to 0,
                ' 1, 2, 5, 6, 7, 3.
                codeq(3, 3, 1) = index - 8 - 2 * (index >= 11) + 5 * (index = 14)
            End If
            'codeq(3, 1) is used to indicate the object case required
            codeq(3, 1, 1) = 4 - 6 * (index = 1 Or index = 3 Or index = 5 Or index = 7 Or index >= 11 And index <= 13)

            'Join adjective with object - earlier on joined correct object to adjective already in the sentence
            If useranswerpart(3, 1) <> "" Then
                ' The dative case code starts at 4 and does not depend on dativeobject. An odd
                ' button up to 7 or a button from 11 to 13 raises it to 10, which again selects
                ' the alternate adjective form.
                AdjNounJoin(3)
            End If
        End If
        UserAnswerJoin()
    End Sub


    Private Sub Rest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Rest_13.Click, _Rest_14.Click, _Rest_12.Click, _Rest_11.Click, _Rest_10.Click, _Rest_9.Click, _Rest_8.Click, _Rest_7.Click, _Rest_6.Click, _Rest_5.Click, _Rest_4.Click, _Rest_3.Click, _Rest_2.Click, _Rest_1.Click, _Rest_0.Click
        Dim senderName As String = CType(sender, Control).Name
        Dim index As Short = CType(Mid(senderName, InStrRev(senderName, "_") + 1), Short)
        Dim i As Short

        If useranswerpart(4, 0) = sender.Text Then
            useranswerpart(4, 0) = ""
            If useradj = 4 Then
                useranswerpart(4, 1) = ""
                useradj = -1
            End If
            For i = 0 To 4
                codeq(4, i, 1) = -1
            Next
            ShowTranslationHint(8)
        Else
            useranswerpart(4, 0) = sender.Text
            If index <= 7 Then
                codeq(4, 0, 1) = noundisplay(index \ 2) 'q(0) will be used to buffer the answer index
            Else
                codeq(4, 0, 1) = -2
                codeq(4, 3, 1) = index - 8 - 2 * (index >= 11) + 5 * (index = 14) 'q(3) buffers the subject number of possesive pronoun
            End If

            'q(4,1) is used to indicate the object case required
            codeq(4, 1, 1) = codeq(4, 1, 0) Mod 6 - 6 * (index = 1 Or index = 3 Or index = 5 Or index = 7)

            'Join adjective with object - earlier on joined correct object to adjective already in the sentence
            If useranswerpart(4, 1) <> "" Then
                ' Mod 6 strips any earlier +6 from the column-0 code before odd buttons up to 7
                ' add it back. A stored 9 becomes 3, and button 5 raises it to 9.
                AdjNounJoin(4)
            End If
        End If
        UserAnswerJoin()
    End Sub

    Private Sub Adjective_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Adjective_4.Click, _Adjective_3.Click, _Adjective_2.Click, _Adjective_1.Click, _Adjective_0.Click
        Dim senderName As String = CType(sender, Control).Name
        Dim index As Short = CType(Mid(senderName, InStrRev(senderName, "_") + 1), Short)
        Dim i As Short

        ' Adjective codes in rows 0, 2, 3 and 4 are cleared before any change. After this click,
        ' only the clicked row among them can hold one.
        codeq(0, 2, 1) = -1
        For i = 2 To 4
            codeq(i, 2, 1) = -1
        Next i

        ' A filled adjective phrase means this button is already on, so the click turns it off.
        If useranswerpart(index, 1) <> "" Then
            'This button click is to disable the adjective
            useranswerpart(index, 1) = ""
            useradj = -1
        Else
            ' Only one adjective is shown at a time, so a phrase held by a different row is
            ' emptied first.
            If useradj <> index And useradj > -1 Then
                useranswerpart(useradj, 1) = ""
            End If

            ' Join noun with new adjective.
            AdjNounJoin(index)
            useradj = index
            ' Stores which adjective is in use so the row's code matches the phrase that
            ' AdjNounJoin just built.
            codeq(index, 2, 1) = adject
        End If
        UserAnswerJoin()
    End Sub

    Private Sub AdjNounJoin(ByVal an As Short)
        ' Column 3 of word is the default adjective form. Column 4, when not empty, replaces it
        ' for case codes of 6 or more.
        Dim adjword As String = word(adject, 3)

        If codeq(an, 1, 1) >= 6 And word(adject, 4) <> "" Then
            adjword = word(adject, 4)
        End If
        Dim defart As Short
        Dim last As Short = -1
        ' Leading articles set last to 0. defart is the article length including its space: 4, 2
        ' or 3.
        If Strings.Left(LCase(useranswerpart(an, 0)), 4) = "the " Then
            last = 0
            defart = 4
        End If

        If Strings.Left(LCase(useranswerpart(an, 0)), 2) = "a " Then
            last = 0
            defart = 2
        End If

        If Strings.Left(LCase(useranswerpart(an, 0)), 3) = "an " Then
            last = 0
            defart = 3
        End If

        'need to have check that word 'the ' or 'a ' is also found in user's answer
        Dim pos As Short
        ' Articles inside the phrase are checked after the leading ones, in the order the, a, an,
        ' so the last match wins. InStr returns the 1-based position of the space before the
        ' article.
        pos = CShort(InStr(LCase(useranswerpart(an, 0)), " the "))
        If pos > 0 Then
            last = pos
            defart = 4
        End If

        pos = CShort(InStr(LCase(useranswerpart(an, 0)), " a "))
        If pos > 0 Then
            last = pos
            defart = 2
        End If

        pos = CShort(InStr(LCase(useranswerpart(an, 0)), " an "))
        If pos > 0 Then
            last = pos
            defart = 3
        End If

        If last > -1 Then
            ' For "with the dog", " the " is found at 5. Left(s, 9) gives "with the " and Mid(s,
            ' 9) gives " dog", producing "with the big dog". A leading "a dog" gives "a " + "big"
            ' + " dog".
            useranswerpart(an, 1) = Strings.Left(useranswerpart(an, 0), CInt(last + defart)) + adjword + Mid(useranswerpart(an, 0), CInt(last + defart))
        Else
            ' With no article found, the adjective and a space are put in front of the whole
            ' phrase.
            useranswerpart(an, 1) = adjword + " " + useranswerpart(an, 0)
        End If

        'remove "The " if poss. or possessive is present.
        useranswerpart(an, 1) = Replace(useranswerpart(an, 1), "the my", "my")
        useranswerpart(an, 1) = Replace(useranswerpart(an, 1), "the your", "your")
        useranswerpart(an, 1) = Replace(useranswerpart(an, 1), "the our", "our")
        useranswerpart(an, 1) = Replace(useranswerpart(an, 1), "the this", "this")
        useranswerpart(an, 1) = Replace(useranswerpart(an, 1), "the these", "these")
        useranswerpart(an, 1) = Replace(useranswerpart(an, 1), "the that", "that")
        useranswerpart(an, 1) = Replace(useranswerpart(an, 1), "the those", "those")
        ' Replace compares case-sensitively here, so the capitalised forms at the start of a
        ' sentence need their own lines.
        useranswerpart(an, 1) = Replace(useranswerpart(an, 1), "The my", "My")
        useranswerpart(an, 1) = Replace(useranswerpart(an, 1), "The your", "Your")
        useranswerpart(an, 1) = Replace(useranswerpart(an, 1), "The our", "Our")
        useranswerpart(an, 1) = Replace(useranswerpart(an, 1), "The this", "This")
        useranswerpart(an, 1) = Replace(useranswerpart(an, 1), "The these", "These")
        useranswerpart(an, 1) = Replace(useranswerpart(an, 1), "The that", "That")
        useranswerpart(an, 1) = Replace(useranswerpart(an, 1), "The those", "Those")
        ' Make sure first letter of sentence is capitalised
        If an = 0 Then
            ' Only row 0 begins the sentence, so only its phrase is capitalised after the article
            ' removal.
            useranswerpart(0, 1) = UCase(Strings.Left(useranswerpart(0, 1), 1)) + Mid(useranswerpart(0, 1), 2)
        End If

    End Sub
End Class
