' Builds the marking feedback for a Latin sentence translation on the Test1 form, and records the
' user's subject choice. DisplayComments compares the codes in LatinBasicSentence.codeq for each
' sentence part and writes RTF feedback into MarkComments. Each mistake it finds is counted
' through TransErrUpdate. DisplayAnalysis then reads those counts and shows each error type as a
' percentage, formatted by DispAnalStr. Subject_Click and Syntax_Click get their index from the
' number after the last underscore in the button's name. Subject_Click stores the choice in the
' user slot of codeq (third index 1) and calls SubjectVerbMatch to work out the verb's
' personal-ending code.
Partial Class Test1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the per-part feedback in a fixed order: Subject, Verb, Object, Indirect Object, Rest.
    ''' Throughout, codeq(part, attribute, 1) is what the user chose and codeq(part, attribute, 0)
    ''' is what it is checked against. A part is examined in detail only when userwrongpart flags it
    ''' with 1. Each detailed message also calls TransErrUpdate, so the mistake counts grow as a
    ''' side effect of building the text.
    ''' </summary>
    Private Sub DisplayComments(ByVal mark As Short, ByVal outof As Short)

        ' Message fragments shared by several parts; errnostr(4) is completed by the caller, e.g.
        ' "There should not" & errnostr(4) & "Subject." reads "There should not be an adjective
        ' with the Subject."
        Dim errnostr(4) As String
        ' Set once any Verb part has been listed, so later items get a ", " separator: if Tense
        ' and Voice are both wrong the line reads "Tense, Voice".
        Dim unspecerr1 As Boolean

        unspecerr1 = False
        errnostr(0) = "{\cf1 N.B.  Objects usually end in :-  Sing.: {\cf2 -am}, {\cf2 -um}, or {\cf2 -em},  Plur.: {\cf2 -as}, {\cf2 -os}, or {\cf2 -es}}\line"
        errnostr(1) = "{\cf13\i Plural} when it should be {\cf13 Singular}."
        errnostr(2) = "{\cf13\i Singular} when it should be {\cf13 Plural}."
        errnostr(3) = "{\cf1 N.B.  Indirect Objects usually end in :-  Sing.: {\cf2 -ae}, {\cf2 -o}, or {\cf2 -i},  Plur.: {\cf2 -is} or {\cf2 -ibus}}\line"
        errnostr(4) = " be an {\cf13 adjective} with the "
        Dim rtf As String

        ' \cf selects a colour from the header's colour table and \fs is the font size in
        ' half-points, so \fs28 is 14 pt and \fs24 is 12 pt.
        rtf = rtfheader & "\ql\f0\fs28"
        ' Str puts a leading space before a non-negative number, so Trim is needed to keep the
        ' spacing between the words and digits exact.
        rtf = rtf & "{\cf15Mark for this answer :  \cf12 " & Trim(Str(mark)) & " \cf10out of \cf9 " & Trim(Str(outof)) & "}"
        rtf = rtf & "\line\fs18\line\fs24"

        ' Full marks still notes an English verb slip when badenglish is set, without taking marks
        ' away.
        If mark = outof Then
            If LatinBasicSentence.badenglish Then
                rtf = rtf & "{\cf9 You get full marks although your answer contains a {\cf13 careless error} in your English verb grammar.}"
            Else
                rtf = rtf & "{\cf9 Well done! You get full marks for a {\cf11 completely correct} answer.}"
            End If
        End If

        ' Per-part analysis runs only when marks were lost; a perfect answer gets just the message
        ' above.
        If mark <> outof Then

            Dim transtotbefore As Short

            ' transtotbefore records the total before this part's checks, so the check at the end
            ' can tell whether any specific mistake was found.
            If LatinBasicSentence.userwrongpart(0) = 1 Then

                transtotbefore = LatinBasicSentence.transerrtot
                rtf = rtf & "{\cf1 You have made a mistake on the {\cf6 Subject}.}\line"

                ' An expected subject code of -2 means the subject is carried by the verb ending;
                ' Subject_Click sets the user's value to -2 for buttons 8 and up, so a value of 0
                ' or more here means the user chose a noun instead.
                If LatinBasicSentence.codeq(0, 0, 0) = -2 And LatinBasicSentence.codeq(0, 0, 1) >= 0 Then
                    rtf = rtf & "{\cf1 You have put a {\cf13\i noun} as the Subject; the real Subject is in the {\cf13 Verb ending}.}\line"
                    TransErrUpdate(0)
                End If

                ' Only applies when the subject is in the verb; attribute 3 holds the
                ' personal-ending code, which Subject_Click derives from the button index.
                If LatinBasicSentence.codeq(0, 0, 0) = -2 And LatinBasicSentence.codeq(0, 3, 0) <> LatinBasicSentence.codeq(0, 3, 1) Then
                    rtf = rtf & "{\cf1 The Subject is in the {\cf13 Personal Ending of the Verb} but you have got this wrong.}\line"
                    TransErrUpdate(5)
                End If

                ' Compares the expected subject noun with the noun the user put in the Object
                ' slot, which would mean the two were swapped; the >= 0 tests stop two empty (-1)
                ' slots from counting as a swap.
                If LatinBasicSentence.codeq(0, 0, 0) = LatinBasicSentence.codeq(2, 0, 1) And LatinBasicSentence.codeq(0, 0, 0) >= 0 And LatinBasicSentence.codeq(2, 0, 1) >= 0 Then
                    rtf = rtf & "{\cf1 You have put the Subject as the Object.}\line"
                    rtf = rtf & errnostr(0)
                    TransErrUpdate(3)
                End If

                If LatinBasicSentence.codeq(0, 0, 0) = LatinBasicSentence.codeq(3, 0, 1) And LatinBasicSentence.codeq(0, 0, 0) >= 0 And LatinBasicSentence.codeq(3, 0, 1) >= 0 Then
                    rtf = rtf & "{\cf1 You have put the Subject as the Indirect Object.}\line"
                    rtf = rtf & errnostr(3)
                    TransErrUpdate(3)
                End If

                If LatinBasicSentence.codeq(0, 0, 0) = LatinBasicSentence.codeq(4, 0, 1) And LatinBasicSentence.codeq(0, 0, 0) >= 0 And LatinBasicSentence.codeq(4, 0, 1) >= 0 Then
                    rtf = rtf & "{\cf1 You have put the Subject as the Rest.}\line"
                    TransErrUpdate(3)
                End If

                ' Attribute 1 is the number code; Subject_Click stores 6 for the odd noun buttons
                ' and 0 for the even ones. This mismatch is counted under both type 1
                ' (subject/verb agreement) and type 2 (singular/plural).
                If LatinBasicSentence.codeq(0, 1, 0) = 0 And LatinBasicSentence.codeq(0, 1, 1) = 6 Then
                    rtf = rtf & "{\cf1 You have made the Subject " & errnostr(1) & "}\line"
                    rtf = rtf & "{\cf1 N.B.  If the Verb has a {\cf13 'he / she / it' ending}, the Subject must be {\cf13 Singular}.}\line"
                    TransErrUpdate(1)
                    TransErrUpdate(2)
                End If

                If LatinBasicSentence.codeq(0, 1, 0) = 6 And LatinBasicSentence.codeq(0, 1, 1) = 0 Then
                    rtf = rtf & "{\cf1 You have made the Subject " & errnostr(2) & "}\line"
                    rtf = rtf & "{\cf1 N.B.  If the Verb has a {\cf13 'they' ending}, the Subject must be {\cf13 Plural}.}\line"
                    TransErrUpdate(1)
                    TransErrUpdate(2)
                End If

                ' Attribute 2 is the adjective slot; -1 means none, so the two tests cover an
                ' adjective added where none belongs and one left out.
                If LatinBasicSentence.codeq(0, 2, 0) = -1 And LatinBasicSentence.codeq(0, 2, 1) >= 0 Then
                    rtf = rtf & "{\cf1 There should not" & errnostr(4) & "Subject.}\line"
                    TransErrUpdate(-1)
                End If

                If LatinBasicSentence.codeq(0, 2, 0) >= 0 And LatinBasicSentence.codeq(0, 2, 1) = -1 Then
                    rtf = rtf & "{\cf1 There should" & errnostr(4) & "Subject.}\line"
                    TransErrUpdate(-1)
                End If

                ' If none of the specific checks matched, one general mistake is still counted, so
                ' every flagged part adds at least one to the total.
                If LatinBasicSentence.transerrtot = transtotbefore Then
                    TransErrUpdate(-1)
                End If

            Else
                ' The "correct" line is shown only when a noun subject is expected; a subject
                ' carried by the verb ending gets no line here.
                If LatinBasicSentence.codeq(0, 0, 0) >= 0 Then
                    rtf = rtf & "{\cf9 You have got the {\cf6 Subject} correct.}\line"
                End If

            End If

            ' The small spacer line goes in only if the Subject section printed something.
            If LatinBasicSentence.userwrongpart(0) = 1 Or LatinBasicSentence.codeq(0, 0, 0) >= 0 Then
                rtf = rtf & "\fs12\line\fs24"
            End If

            If LatinBasicSentence.userwrongpart(1) = 1 Then

                transtotbefore = LatinBasicSentence.transerrtot
                rtf = rtf & "{\cf1 You have made a mistake on the {\cf11 Verb}.}\line"

                ' Repeats the three tests below so the heading "These parts of the Verb are wrong"
                ' appears only when at least one of them may apply.
                If (LatinBasicSentence.codeq(1, 1, 0) <> LatinBasicSentence.codeq(1, 1, 1) And LatinBasicSentence.codeq(0, 3, 0) <> -2) Or LatinBasicSentence.codeq(1, 2, 0) <> LatinBasicSentence.codeq(1, 2, 1) Or LatinBasicSentence.codeq(1, 3, 0) <> LatinBasicSentence.codeq(1, 3, 1) Then
                    rtf = rtf & "{\cf1 These parts of the Verb are wrong :-  }"

                    ' Personal Ending is listed only when codeq(0, 3, 0) is not -2; when it is -2
                    ' the Verb section does not judge the personal ending.
                    If LatinBasicSentence.codeq(1, 1, 0) <> LatinBasicSentence.codeq(1, 1, 1) And LatinBasicSentence.codeq(0, 3, 0) <> -2 Then
                        unspecerr1 = True
                        rtf = rtf & "{\cf13 Personal Ending}"
                        TransErrUpdate(5)
                    End If

                    ' A tense that differs from the main expected value is still accepted if it
                    ' matches codeq(1, 4, 0) and that value is 0 or more.
                    If LatinBasicSentence.codeq(1, 2, 0) <> LatinBasicSentence.codeq(1, 2, 1) And Not (LatinBasicSentence.codeq(1, 4, 0) = LatinBasicSentence.codeq(1, 2, 1) And LatinBasicSentence.codeq(1, 4, 0) >= 0) Then
                        If unspecerr1 = True Then
                            rtf = rtf & "{\cf1 , }"
                        Else
                            unspecerr1 = True
                        End If
                        rtf = rtf & "{\cf13 Tense}"
                        TransErrUpdate(6)
                    End If

                    If LatinBasicSentence.codeq(1, 3, 0) <> LatinBasicSentence.codeq(1, 3, 1) Then
                        If unspecerr1 = True Then
                            rtf = rtf & "{\cf1 , }"
                        Else
                            unspecerr1 = True
                        End If
                        rtf = rtf & "{\cf13 Voice}"
                        TransErrUpdate(7)
                    End If

                    rtf = rtf & "\line"

                End If

                ' As with the Subject, a flagged Verb with no specific finding still counts one
                ' general mistake.
                If LatinBasicSentence.transerrtot = transtotbefore Then
                    TransErrUpdate(-1)
                End If

            Else
                rtf = rtf & "{\cf9 You have got the {\cf11 Verb} correct.}\line"

            End If

            ' The Verb always gets a line, so its spacer is added every time, unlike the other
            ' parts.
            rtf = rtf & "\fs12\line\fs24"

            If LatinBasicSentence.userwrongpart(2) = 1 Then

                transtotbefore = LatinBasicSentence.transerrtot

                ' An object was given where none is expected (-1); this counts one mistake and
                ' skips the detailed checks, since there is nothing to compare.
                If LatinBasicSentence.codeq(2, 0, 0) = -1 And LatinBasicSentence.codeq(2, 0, 1) >= 0 Then
                    rtf = rtf & "{\cf1 You have incorrectly included an {\cf2 Object}.}\line"
                    TransErrUpdate(-1)
                Else
                    rtf = rtf & "{\cf1 You have made a mistake on the {\cf2 Object}.}\line"

                    ' The user's subject noun matching the expected object noun means the two were
                    ' swapped; otherwise a missing user object (-1) is reported.
                    If LatinBasicSentence.codeq(0, 0, 1) = LatinBasicSentence.codeq(2, 0, 0) And LatinBasicSentence.codeq(0, 0, 1) >= 0 And LatinBasicSentence.codeq(2, 0, 0) >= 0 Then
                        rtf = rtf & "{\cf1 You have put the Object as the Subject.}\line"
                        rtf = rtf & errnostr(0)
                        TransErrUpdate(3)
                    ElseIf LatinBasicSentence.codeq(2, 0, 0) >= 0 And LatinBasicSentence.codeq(2, 0, 1) = -1 Then
                        rtf = rtf & "{\cf1 You have incorrectly missed out the {\cf2 Object}.}\line"
                        TransErrUpdate(-1)
                    End If

                    ' CShort(True) is -1 in VB, so these values depend on dativeobject: when False
                    ' they are 2 and 8, when True they become 2+2=4 and 8+2=10, the same pair the
                    ' Indirect Object checks use.
                    If LatinBasicSentence.codeq(2, 1, 0) = 2 - 2 * CShort(LatinBasicSentence.dativeobject) And LatinBasicSentence.codeq(2, 1, 1) = 8 - 2 * CShort(LatinBasicSentence.dativeobject) And LatinBasicSentence.codeq(2, 0, 0) >= 0 Then
                        rtf = rtf & "{\cf1 You have made the Object " & errnostr(1) & "}\line"
                        TransErrUpdate(2)
                    End If
                    If LatinBasicSentence.codeq(2, 1, 0) = 8 - 2 * CShort(LatinBasicSentence.dativeobject) And LatinBasicSentence.codeq(2, 1, 1) = 2 - 2 * CShort(LatinBasicSentence.dativeobject) And LatinBasicSentence.codeq(2, 0, 0) >= 0 Then
                        rtf = rtf & "{\cf1 You have made the Object " & errnostr(2) & "}\line"
                        TransErrUpdate(2)
                    End If

                    If LatinBasicSentence.codeq(2, 2, 0) = -1 And LatinBasicSentence.codeq(2, 2, 1) >= 0 Then
                        rtf = rtf & "{\cf1 There should not" & errnostr(4) & "Object.}\line"
                        TransErrUpdate(-1)
                    End If

                    If LatinBasicSentence.codeq(2, 2, 0) >= 0 And LatinBasicSentence.codeq(2, 2, 1) = -1 Then
                        rtf = rtf & "{\cf1 There should" & errnostr(4) & "Object.}\line"
                        TransErrUpdate(-1)
                    End If

                End If

                If LatinBasicSentence.transerrtot = transtotbefore Then
                    TransErrUpdate(-1)
                End If
            Else
                ' "Correct" is printed, and the spacer added below, only when an object is
                ' expected through either attribute 0 or attribute 3.
                If LatinBasicSentence.codeq(2, 0, 0) >= 0 Or LatinBasicSentence.codeq(2, 3, 0) >= 0 Then
                    rtf = rtf & "{\cf9 You have got the {\cf2 Object} correct.}\line"
                End If
            End If
            If LatinBasicSentence.codeq(2, 0, 0) >= 0 Or LatinBasicSentence.codeq(2, 3, 0) >= 0 Then
                rtf = rtf & "\fs12\line\fs24"
            End If

            ' Same layout as the Object section, using the fixed number codes 4 and 10.
            If LatinBasicSentence.userwrongpart(3) = 1 Then
                transtotbefore = LatinBasicSentence.transerrtot

                If LatinBasicSentence.codeq(3, 0, 0) = -1 And LatinBasicSentence.codeq(3, 0, 1) >= 0 Then
                    rtf = rtf & "{\cf1 You have incorrectly included an {\cf10 Indirect Object}.}\line"
                    TransErrUpdate(-1)
                Else
                    rtf = rtf & "{\cf1 You have made a mistake on the {\cf10 Indirect Object}.}\line"

                    If LatinBasicSentence.codeq(0, 0, 1) = LatinBasicSentence.codeq(3, 0, 0) And LatinBasicSentence.codeq(0, 0, 1) >= 0 And LatinBasicSentence.codeq(3, 0, 0) >= 0 Then
                        rtf = rtf & "{\cf1 You have put the Indirect Object as the Subject.}\line"
                        rtf = rtf & errnostr(3)
                        TransErrUpdate(3)
                    ElseIf LatinBasicSentence.codeq(3, 0, 0) >= 0 And LatinBasicSentence.codeq(3, 0, 1) = -1 Then
                        rtf = rtf & "{\cf1 You have incorrectly missed out the {\cf10 Indirect Object}.}\line"
                        TransErrUpdate(-1)
                    End If

                    If LatinBasicSentence.codeq(3, 1, 0) = 4 And LatinBasicSentence.codeq(3, 1, 1) = 10 And LatinBasicSentence.codeq(3, 0, 0) >= 0 Then
                        rtf = rtf & "{\cf1 You have made the Indirect Object " & errnostr(1) & "}\line"
                        TransErrUpdate(2)
                    End If
                    If LatinBasicSentence.codeq(3, 1, 0) = 10 And LatinBasicSentence.codeq(3, 1, 1) = 4 And LatinBasicSentence.codeq(3, 0, 0) >= 0 Then
                        rtf = rtf & "{\cf1 You have made the Indirect Object " & errnostr(2) & "}\line"
                        TransErrUpdate(2)
                    End If

                    If LatinBasicSentence.codeq(3, 2, 0) = -1 And LatinBasicSentence.codeq(3, 2, 1) >= 0 Then
                        rtf = rtf & "{\cf1 There should not" & errnostr(4) & "Indirect Object.}\line"
                        TransErrUpdate(-1)
                    End If

                    If LatinBasicSentence.codeq(3, 2, 0) >= 0 And LatinBasicSentence.codeq(3, 2, 1) = -1 Then
                        rtf = rtf & "{\cf1 There should" & errnostr(4) & "Indirect Object.}\line"
                        TransErrUpdate(-1)
                    End If

                End If

                If LatinBasicSentence.transerrtot = transtotbefore Then
                    TransErrUpdate(-1)
                End If
            Else
                If LatinBasicSentence.codeq(3, 0, 0) >= 0 Or LatinBasicSentence.codeq(3, 3, 0) >= 0 Then
                    rtf = rtf & "{\cf9 You have got the {\cf10 Indirect Object} correct.}\line"
                End If
            End If
            If LatinBasicSentence.codeq(3, 0, 0) >= 0 Or LatinBasicSentence.codeq(3, 3, 0) >= 0 Then
                rtf = rtf & "\fs12\line\fs24"
            End If

            ' Same layout again for the Rest. It accepts either pair 5/11 or 2/8 as the
            ' singular/plural codes.
            If LatinBasicSentence.userwrongpart(4) = 1 Then

                transtotbefore = LatinBasicSentence.transerrtot

                If LatinBasicSentence.codeq(4, 0, 0) = -1 And LatinBasicSentence.codeq(4, 0, 1) >= 0 Then
                    rtf = rtf & "{\cf1 You have incorrectly included a {\cf12 Rest}.}\line"
                    TransErrUpdate(-1)
                Else
                    rtf = rtf & "{\cf1 You have made a mistake on the {\cf12 Rest}.}\line"

                    If LatinBasicSentence.codeq(0, 0, 1) = LatinBasicSentence.codeq(4, 0, 0) And LatinBasicSentence.codeq(0, 0, 1) >= 0 And LatinBasicSentence.codeq(4, 0, 0) >= 0 Then
                        rtf = rtf & "{\cf1 You have put the Rest as the Subject.}\line"
                        TransErrUpdate(3)
                    ElseIf LatinBasicSentence.codeq(4, 0, 0) >= 0 And LatinBasicSentence.codeq(4, 0, 1) = -1 Then
                        rtf = rtf & "{\cf1 You have incorrectly missed out the {\cf12 Rest}.}\line"
                        TransErrUpdate(-1)
                    End If

                    If LatinBasicSentence.codeq(4, 1, 0) = 5 And LatinBasicSentence.codeq(4, 1, 1) = 11 Or LatinBasicSentence.codeq(4, 1, 0) = 2 And LatinBasicSentence.codeq(4, 1, 1) = 8 And LatinBasicSentence.codeq(4, 0, 0) >= 0 Then
                        rtf = rtf & "{\cf1 You have made the Rest " & errnostr(1) & "}\line"
                        TransErrUpdate(2)
                    End If
                    If LatinBasicSentence.codeq(4, 1, 0) = 11 And LatinBasicSentence.codeq(4, 1, 1) = 5 Or LatinBasicSentence.codeq(4, 1, 0) = 8 And LatinBasicSentence.codeq(4, 1, 1) = 2 And LatinBasicSentence.codeq(4, 0, 0) >= 0 Then
                        rtf = rtf & "{\cf1 You have made the Rest " & errnostr(2) & "}\line"
                        TransErrUpdate(2)
                    End If

                    If LatinBasicSentence.codeq(4, 2, 0) = -1 And LatinBasicSentence.codeq(4, 2, 1) >= 0 Then
                        rtf = rtf & "{\cf1 There should not" & errnostr(4) & "Rest.}\line"
                        TransErrUpdate(-1)
                    End If

                    If LatinBasicSentence.codeq(4, 2, 0) >= 0 And LatinBasicSentence.codeq(4, 2, 1) = -1 Then
                        rtf = rtf & "{\cf1 There should" & errnostr(4) & "Rest.}\line"
                        TransErrUpdate(-1)
                    End If

                End If

                If LatinBasicSentence.transerrtot = transtotbefore Then
                    TransErrUpdate(-1)
                End If
            Else
                If LatinBasicSentence.codeq(4, 0, 0) >= 0 Or LatinBasicSentence.codeq(4, 3, 0) >= 0 Then
                    rtf = rtf & "{\cf9 You have got the {\cf12 Rest} correct.}\line"
                End If
            End If

        End If

        ' \par ends the paragraph and the closing brace ends the group opened in the header, so
        ' the RichTextBox receives a complete RTF document.
        rtf = rtf & "\par}"
        MarkComments.Rtf = rtf

    End Sub

    ''' <summary>
    ''' Every call adds exactly one to transerrtot. T = -1 counts a general mistake with no type;
    ''' any other T also adds one to that type's count in transerrtypeno.
    ''' </summary>
    Private Sub TransErrUpdate(ByVal T As Short)

        If T = -1 Then
            LatinBasicSentence.transerrtot = LatinBasicSentence.transerrtot + 1
        Else
            LatinBasicSentence.transerrtypeno(T) = LatinBasicSentence.transerrtypeno(T) + 1
            LatinBasicSentence.transerrtot = LatinBasicSentence.transerrtot + 1
        End If

    End Sub

    ''' <summary>
    ''' Shows the total and each counted error type's share of it. The list appears only when the
    ''' total is above zero, which also keeps DispAnalStr from dividing by zero.
    ''' </summary>
    Private Sub DisplayAnalysis(ByVal mark As Short, ByVal outof As Short)

        Dim rtf As String

        rtf = rtfheader & "\ql\f0\fs28"
        rtf = rtf & "{\cf8 Total Mistakes :  \cf7 " & Trim(Str(LatinBasicSentence.transerrtot)) & "}\fs24\f1\line\line"
        If LatinBasicSentence.transerrtot > 0 Then
            rtf = rtf & "{\cf8 The main types of mistake to work on are :-}\line\fs12\line\fs24"
            ' The rows follow a reading order rather than index order, with index 3 before 2.
            ' Index 4 is not listed.
            rtf = rtf & "{\cf7 " & DispAnalStr(0) & "\cf17 Subject in Verb not recognized}\line"
            rtf = rtf & "{\cf7 " & DispAnalStr(1) & "\cf17 Subject and Verb do not match}\line"
            rtf = rtf & "{\cf7 " & DispAnalStr(3) & "\cf17 Subject confused with another noun}\line"
            rtf = rtf & "{\cf7 " & DispAnalStr(2) & "\cf3 Singular and Plural confused}\line"
            rtf = rtf & "{\cf7 " & DispAnalStr(5) & "\cf4 Verb Personal Ending wrong}\line"
            rtf = rtf & "{\cf7 " & DispAnalStr(6) & "\cf4 Verb Tense wrong}\line"
            rtf = rtf & "{\cf7 " & DispAnalStr(7) & "\cf4 Verb Voice wrong}\line"
        End If
        rtf = rtf & "\par}"
        MarkAnalysis.Rtf = rtf

    End Sub

    ''' <summary>
    ''' Returns a percentage padded on the left. For example, 3 mistakes of one type out of 7 gives
    ''' 300 \ 7 = 42, which has 2 digits, so Space(6 - 4) adds 2 spaces and the result is "  42%  ".
    ''' Integer division rounds down, and 100% (3 digits) gets no padding. The caller must make sure
    ''' transerrtot is not zero.
    ''' </summary>
    Private Function DispAnalStr(ByVal S As Short) As String

        Dim numplaces As Integer

        numplaces = Len(Trim(Str(100 * LatinBasicSentence.transerrtypeno(S) \ LatinBasicSentence.transerrtot)))

        DispAnalStr = Space(6 - 2 * numplaces) & Trim(Str(100 * LatinBasicSentence.transerrtypeno(S) \ LatinBasicSentence.transerrtot)) & "%  "

    End Function

    Private Sub Syntax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Syntax_1.Click, _Syntax_4.Click, _Syntax_3.Click, _Syntax_2.Click, _Syntax_0.Click
        Dim I As Short
        Dim buttonname As String

        ' The index is whatever follows the last underscore in the control name, e.g. "_Syntax_3"
        ' gives 3.
        buttonname = CType(sender, Control).Name
        I = CShort(Mid(buttonname, InStrRev(buttonname, "_") + 1))

        ' The index is read before this check, but nothing happens unless thint is True.
        If LatinBasicSentence.thint = False Then Exit Sub

        ' Maps each button to a fixed hint number; button 1 shows hint 0.
        Select Case I

            Case 0
                ShowTranslationHint(9)
            Case 1
                ShowTranslationHint(0)
            Case 2
                ShowTranslationHint(6)
            Case 3
                ShowTranslationHint(7)
            Case 4
                ShowTranslationHint(8)

        End Select

    End Sub

    Private Sub Subject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles _Subject_14.Click, _Subject_13.Click, _Subject_12.Click, _Subject_11.Click, _Subject_10.Click,
                          _Subject_9.Click, _Subject_8.Click, _Subject_7.Click, _Subject_6.Click,
                          _Subject_5.Click, _Subject_4.Click, _Subject_3.Click, _Subject_2.Click,
                          _Subject_1.Click, _Subject_0.Click

        Dim I As Short
        Dim s As Short
        Dim buttonname As String

        buttonname = CType(sender, Control).Name
        I = CShort(Mid(buttonname, InStrRev(buttonname, "_") + 1))

        ' When "He / she / it" was chosen, the stored text is the capitalised pronoun. Putting the
        ' button label back lets the comparison below spot a second click on that same button.
        If LCase(LatinBasicSentence.useranswerpart(0, 0)) = LatinBasicSentence.heshe Then LatinBasicSentence.useranswerpart(0, 0) = "He / she / it"
        ' Clicking the button that is already selected clears the subject: the index, the text,
        ' every user Subject code and the derived verb personal ending are all reset to their
        ' empty values.
        If LCase(LatinBasicSentence.useranswerpart(0, 0)) = LCase(sender.Text) Then

            subjectindex = -1
            LatinBasicSentence.useranswerpart(0, 0) = ""
            ' useradj = 0 means the adjective goes with the subject, so clearing the subject also
            ' clears that adjective and sets useradj to -1.
            If LatinBasicSentence.useradj = 0 Then
                LatinBasicSentence.useranswerpart(0, 1) = ""
                LatinBasicSentence.useradj = -1
            End If
            For s = 0 To 4
                LatinBasicSentence.codeq(0, s, 1) = -1
            Next
            LatinBasicSentence.codeq(1, 1, 1) = -1
            ShowTranslationHint(0)

        Else
            subjectindex = I
            LatinBasicSentence.useranswerpart(0, 0) = sender.Text
            ' Upper-cases only the first letter, so "the slave" becomes "The slave".
            LatinBasicSentence.useranswerpart(0, 0) = UCase(Strings.Left(LatinBasicSentence.useranswerpart(0, 0), 1)) & Mid(LatinBasicSentence.useranswerpart(0, 0), 2)
            ' The pronoun button is replaced by the pronoun in heshe, and any subject adjective is
            ' dropped, since the pronoun takes none here.
            If LatinBasicSentence.useranswerpart(0, 0) = "He / she / it" Then
                LatinBasicSentence.useranswerpart(0, 0) = UCase(Strings.Left(LatinBasicSentence.heshe, 1)) & Mid(LatinBasicSentence.heshe, 2)
                If LatinBasicSentence.useradj = 0 Then
                    LatinBasicSentence.useranswerpart(0, 1) = ""
                    LatinBasicSentence.useradj = -1
                End If
            End If
            ' Buttons 0 to 7 come in pairs that share a noun: I \ 2 gives 0 for buttons 0 and 1, 1
            ' for buttons 2 and 3, and so on. Buttons 8 and up set -2, the code for a subject
            ' carried by the verb ending.
            If I <= 7 Then LatinBasicSentence.codeq(0, 0, 1) = LatinBasicSentence.noundisplay(I \ 2) Else LatinBasicSentence.codeq(0, 0, 1) = -2
            ' subjectindex must already hold the new index here, because SubjectVerbMatch uses it
            ' together with the current verbindex.
            SubjectVerbMatch(subjectindex, verbindex)
            LatinBasicSentence.codeq(0, 1, 1) = -1
            ' The number code is 6 for the odd noun buttons 1, 3, 5 and 7, because -6 *
            ' CShort(True) = 6. It is 0 for the even ones and stays -1 for pronoun buttons.
            If LatinBasicSentence.codeq(0, 0, 1) >= 0 Then LatinBasicSentence.codeq(0, 1, 1) = -6 * CShort(I = 1 Or I = 3 Or I = 5 Or I = 7)
            LatinBasicSentence.codeq(0, 3, 1) = -2
            ' Gives the personal-ending code for pronoun buttons, skipping 2 for button 11 and up:
            ' 8 gives 0, 10 gives 2, 11 gives 3 + 2 = 5, and 14 gives 8. Noun buttons keep -2.
            If I >= 8 Then LatinBasicSentence.codeq(0, 3, 1) = I - 8 - 2 * CShort(I >= 11)
            If Not LatinBasicSentence.useranswerpart(0, 1) = "" Then AdjNounJoin(0)
            ' The hint depends on the kind of subject chosen: singular noun, plural noun, or one
            ' of several pronoun groups. Buttons 7 and 14 have no hint here.
            Select Case subjectindex
                Case 0, 2, 4, 6
                    ShowTranslationHint(1)
                Case 1, 3, 5, 7
                    ShowTranslationHint(2)
                Case 8, 9, 11, 12
                    ShowTranslationHint(3)
                Case 10
                    ShowTranslationHint(4)
                Case 13
                    ShowTranslationHint(5)
            End Select

        End If

        ' Runs on both paths, so the joined answer text is rebuilt after both selecting and
        ' clearing.
        UserAnswerJoin()

    End Sub
    ''' <summary>
    ''' Sets codeq(1, 1, 1), the user's personal-ending code, from the subject button index si and
    ''' the verb index vi. If either index is negative the method exits early and the old value
    ''' stays.
    ''' </summary>
    Private Sub SubjectVerbMatch(ByVal si As Short, ByVal vi As Short)

        Dim singpl(2) As Boolean

        If si < 0 Or vi < 0 Then Exit Sub

        ' Each flag marks which groups of verb forms the verb button belongs to; one verb index
        ' can fall in several, e.g. 7, 8, 16 and 17 are in all three.
        singpl(0) = vi = 0 Or vi = 3 Or vi = 5 Or vi = 7 Or vi = 8 Or vi = 9 Or vi = 12 Or vi = 14 Or vi = 16 Or vi = 17
        ' Verb 0 also stands for the "we / you / they" form when _Verb_1 was emptied as its duplicate.
        singpl(1) = (vi = 0 And _Verb_1.Text = "") Or vi = 1 Or vi = 4 Or vi = 5 Or vi = 7 Or vi = 8 Or vi = 10 Or vi = 13 Or vi = 15 Or vi = 16 Or vi = 17
        ' As with verb 0, verb 5 counts in this group only when _Verb_6 has been emptied, and verb
        ' 6 only when it has not.
        singpl(2) = vi = 2 Or vi = 3 Or (vi = 5 And _Verb_6.Text = "") Or (vi = 6 And Not _Verb_6.Text = "") Or vi = 7 Or vi = 8 Or vi = 11 Or vi = 12 Or vi = 14 Or vi = 16 Or vi = 17
        ' Stays -1 if no flag matches or si is not one of the listed cases.
        LatinBasicSentence.codeq(1, 1, 1) = -1
        ' Each subject group checks the flags in its own order and takes the first match. For
        ' example, si = 0 and vi = 2 match singpl(2) and give 2, or 4 if heshe is "it". With si =
        ' 9 and vi = 1, singpl(1) matches first and gives 1.
        Select Case si

            ' Singular subjects prefer the singpl(2) form. The code is 2, 3 or 4 depending on
            ' which pronoun heshe holds.
            Case 0, 2, 4, 6, 10
                If singpl(2) = True Then
                    LatinBasicSentence.codeq(1, 1, 1) = 2
                    If LatinBasicSentence.heshe = "she" Then LatinBasicSentence.codeq(1, 1, 1) = 3
                    If LatinBasicSentence.heshe = "it" Then LatinBasicSentence.codeq(1, 1, 1) = 4
                    Exit Sub
                End If
                If singpl(0) = True Then LatinBasicSentence.codeq(1, 1, 1) = 0 : Exit Sub
                If singpl(1) = True Then LatinBasicSentence.codeq(1, 1, 1) = 7 : Exit Sub

            Case 1, 3, 5, 7, 13
                If singpl(1) = True Then LatinBasicSentence.codeq(1, 1, 1) = 7 : Exit Sub
                If singpl(0) = True Then LatinBasicSentence.codeq(1, 1, 1) = 0 : Exit Sub
                If singpl(2) = True Then LatinBasicSentence.codeq(1, 1, 1) = 2 : Exit Sub

            Case 8
                If singpl(0) = True Then LatinBasicSentence.codeq(1, 1, 1) = 0 : Exit Sub
                If singpl(1) = True Then LatinBasicSentence.codeq(1, 1, 1) = 7 : Exit Sub
                If singpl(2) = True Then LatinBasicSentence.codeq(1, 1, 1) = 2 : Exit Sub

            Case 9
                If singpl(1) = True Then LatinBasicSentence.codeq(1, 1, 1) = 1 : Exit Sub
                If singpl(0) = True Then LatinBasicSentence.codeq(1, 1, 1) = 0 : Exit Sub
                If singpl(2) = True Then LatinBasicSentence.codeq(1, 1, 1) = 2 : Exit Sub

            Case 11
                If singpl(1) = True Then LatinBasicSentence.codeq(1, 1, 1) = 5 : Exit Sub
                If singpl(0) = True Then LatinBasicSentence.codeq(1, 1, 1) = 0 : Exit Sub
                If singpl(2) = True Then LatinBasicSentence.codeq(1, 1, 1) = 2 : Exit Sub

            Case 12
                If singpl(1) = True Then LatinBasicSentence.codeq(1, 1, 1) = 6 : Exit Sub
                If singpl(0) = True Then LatinBasicSentence.codeq(1, 1, 1) = 0 : Exit Sub
                If singpl(2) = True Then LatinBasicSentence.codeq(1, 1, 1) = 2 : Exit Sub

        End Select

    End Sub

End Class
