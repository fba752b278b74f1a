' Loads a sentence data file, already split into lines, into the form's shared arrays, then
' prepares the fixed grammar tables the test needs. ProcessVocab checks the header line and reads
' each later line as either a numbered contents line starting with "#" or a nine-field entry. It
' validates each entry's codes and reads a "$" exception line straight after any entry whose field
' 7 ends in "x" or "d". Only when the whole file passes does it turn name:number references in the
' exception fields into entry indexes, fill the contents list, and parse the comma-terminated
' endings, person, tense and pronoun resources. Each stage checks usererr to stop, and loaded is
' set True only at the very end.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class SetUp
    Inherits System.Windows.Forms.Form

    Private Sub ProcessVocab(ByVal vocArrLst As ArrayList)
        '* First Reset the values of the relevant variables

        If nosound = False Then
            ' Stopping first cuts off any sound still playing, so the click starts cleanly; all
            ' sounds are skipped when nosound is True.
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play(My.Resources.SOUNDS_CLICK09, AudioPlayMode.Background)
        End If
        ' Earlier data is cleared so that loading a second file on the same form leaves no stale
        ' entries, counts or contents lines; p and L restart at zero as the entry count and the
        ' next line to read.
        Array.Clear(word, 0, word.Length)
        Array.Clear(vocsize, 0, vocsize.Length)
        Array.Clear(contents, 0, contents.Length)
        p = 0
        L = 0

        Dim i, j, k, m, n As Short
        ' The entry limit is 1000 normally and 15 when userstatus is 0, the demo case named in the
        ' message further down.
        Dim maxsize As Short = 1000
        Dim lineText As String
        If userstatus = 0 Then
            maxsize = 15
        End If
        ContentList.Items.Clear()
        usererr = False
        ' loaded stays False until every step below succeeds, and usererr is the flag each later
        ' stage checks before going on.
        loaded = False

        Dim q, colonPos As Short
        Dim reference, values As String
        Dim field As Short, found As Boolean, person As Short

        ' The first line must match the header exactly, with no trimming; anything else ends the
        ' load before any entry is read.
        lineText = vocArrLst(L)
        L += 1
        If Not (lineText = "* Sententiae Latinae Data File") Then
            If nosound = False Then
                My.Computer.Audio.Stop()
                My.Computer.Audio.Play(My.Resources.SOUNDS_BOING01, AudioPlayMode.Background)
            End If
            lineText = "This is not a Sententiae Latinae data file."
            MessageEs.UserMInfo.Text = lineText
            MessageEs.ShowDialog(Me)
            Return
        End If

        ' Reading ends at the end of the list, after an error, or once p reaches maxsize, so with
        ' the demo limit only the first 15 entries are kept.
        Do While Not (L >= vocArrLst.Count Or usererr = True Or p >= maxsize)

            ' DoEvents keeps the form responsive while a long file is read.
            System.Windows.Forms.Application.DoEvents()
            ' Blank lines and lines starting with "." are skipped; trimming comes first, so
            ' leading spaces do not hide a "." line.
            Do
                lineText = vocArrLst(L)
                L += 1
                lineText = VB.Trim(lineText)
            Loop Until (lineText <> "" And VB.Left(lineText, 1) <> ".") Or L >= vocArrLst.Count
            ' Reached when the file ends on skipped lines, so no empty or "." line is treated as
            ' an entry.
            If L >= vocArrLst.Count And (lineText = "" Or VB.Left(lineText, 1) = ".") Then
                Exit Do
            End If

            If VB.Left(lineText, 1) = "#" Then
                '* check file for content string:
                lineText = Mid(lineText, 2)
                ' The number must be followed by a space and be at least one character long, so m
                ' below 2 means there is no number.
                m = InStr(lineText, " ")
                If m < 2 Then
                    FileError(word(p, 0), L, 7)
                    Exit Do
                End If
                k = Val(VB.Left(lineText, m - 1))
                If k < 1 Or k > 100 Then
                    FileError(word(p, 0), L, 7)
                    Exit Do
                End If
                ' Numbers are right-aligned with two spaces per missing digit: "#7 Verbs" gives
                ' four spaces, "7", three spaces, then "Verbs", while 100 gets no padding. A
                ' repeated number replaces the earlier line.
                contents(k) = New String(" "c, 2 * (3 - Len(Trim(Str(k))))) + Trim(Str(k)) + "   " + Trim(Mid(lineText, m + 1))
            Else
                ' Entries start at index 1. The error calls pass word(p - 1, 0), the word of the
                ' previous entry, which helps locate the bad line.
                p += 1
                'comma is field separator
                For i = 0 To 7
                    ' Each pass cuts one field off at the next comma. An empty field, with its
                    ' comma at position 1, leaves word(p, i) as cleared; fewer than eight commas
                    ' is error 2.
                    k = InStr(lineText, ",")
                    If k = 0 Then
                        FileError(word(p - 1, 0), L, 2)
                        Exit For
                    End If
                    If k > 1 Then word(p, i) = VB.Left(lineText, k - 1)
                    lineText = Mid(lineText, k + 1)
                Next i
                ' Whatever follows the eighth comma becomes field 8, so a valid line has exactly
                ' nine fields, for example "a,b,c,d,e,f,g,h,i".
                word(p, 8) = lineText
                If usererr = True Then
                    Exit Do
                End If

                '* check for no comma in last field.
                If InStr(word(p, 8), ",") > 0 Then
                    FileError(word(p - 1, 0), L, 3) : Exit Do
                End If

                ' The level must be 1 to 100. vocsize column 0 counts verbs, column 1 nouns and
                ' column 2 prepositions (A, B) and adjectives (d, p, r). voclo = 0 means no level
                ' has been seen yet.
                q = Val(word(p, 6))
                ' Val reads leading digits, so "5x" counts as level 5, while "0", "101" and an
                ' empty field are refused.
                If q < 1 Or q > 100 Or word(p, 6) = "" Then
                    FileError(word(p - 1, 0), L, 4) : Exit Do
                Else
                    If usererr = False Then
                        ' LCase means lower-case a and b also count in column 2 here, while the
                        ' checks below match A and B only in upper case.
                        If LCase(word(p, 5)) = "n" Then     'this is a noun entry
                            vocsize(q, 1) += 1
                        ElseIf InStr("abdpr", LCase(word(p, 5))) > 0 And Len(word(p, 5)) = 1 Then     'this is a preposition or adjective entry
                            vocsize(q, 2) += 1
                        Else                                        'this is a verb entry
                            vocsize(q, 0) += 1
                        End If
                        ' voclo and vochi track the lowest and highest levels seen, shown later as
                        ' the range in VocabSel.
                        If q < voclo Or voclo = 0 Then voclo = q
                        If q > vochi Then vochi = q
                    End If
                End If

                ' Each type allows its own one-letter code in field 7. Noun, A/B and d/p/r entries
                ' must leave field 8 empty, while other verbs need one letter there.
                If LCase(word(p, 5)) = "n" Then     'this is a noun entry
                    'check fields
                    If Len(word(p, 7)) <> 1 Or word(p, 8) <> "" Then
                        FileError(word(p - 1, 0), L, 8)
                    Else
                        If InStr("abcfhlkopqtvwz", word(p, 7)) = 0 Then
                            FileError(word(p - 1, 0), L, 8)
                        End If
                    End If
                    ' Field 2 must start with a digit from 0 to 7. Val gives 0 for a non-digit, so
                    ' the second test tells "0" apart from a letter or an empty field.
                    If (Val(VB.Left(word(p, 2), 1)) = 0 And VB.Left(word(p, 2), 1) <> "0") Or Val(VB.Left(word(p, 2), 1)) > 7 Then
                        FileError(word(p - 1, 0), L, 11)
                    End If

                ElseIf word(p, 5) = "A" Or word(p, 5) = "B" Then 'entry is an adjective or adverb: data must only be in word(p,0)
                    If Len(word(p, 7)) <> 1 Or word(p, 8) <> "" Then
                        FileError(word(p - 1, 0), L, 8)
                    Else
                        If InStr("alox", word(p, 7)) = 0 Then
                            FileError(word(p - 1, 0), L, 8)
                        End If
                    End If

                ElseIf word(p, 5) = "d" Or word(p, 5) = "p" Or word(p, 5) = "r" Then 'entry is a deponent, pure or impersonal verb
                    If Len(word(p, 7)) <> 1 Or word(p, 8) <> "" Then
                        FileError(word(p - 1, 0), L, 8)
                    Else
                        If InStr("apx", word(p, 7)) = 0 Then
                            FileError(word(p - 1, 0), L, 8)
                        End If
                    End If
                    ' Field 2 passes if it is "1", starts with "3", or is at most two characters
                    ' long; only longer values of other kinds are refused.
                    If word(p, 2) <> "1" And VB.Left(word(p, 2), 1) <> "3" And Len(word(p, 2)) > 2 Then
                        FileError(word(p - 1, 0), L, 12)
                    End If
                    ' An "r" entry needs field 4 filled.
                    If word(p, 5) = "r" And word(p, 4) = "" Then
                        FileError(word(p - 1, 0), L, 13)
                    End If
                Else 'entry is an ordinary verb, irregular verb or oddity

                    ' Ordinary verbs need exactly one character in each of fields 7 and 8.
                    If Len(word(p, 7)) <> 1 Or Len(word(p, 8)) <> 1 Then
                        FileError(word(p - 1, 0), L, 8)
                    Else
                        If InStr("adegilopx", word(p, 7)) = 0 Then
                            FileError(word(p - 1, 0), L, 8)
                        End If
                        If InStr("fmqsrtw-", word(p, 8)) = 0 Then
                            FileError(word(p - 1, 0), L, 10)
                        End If
                    End If
                End If

                ' All the field checks above run before the loop stops here.
                If usererr = True Then
                    Exit Do
                End If

                '* Read exceptions
                If VB.Right(word(p, 7), 1) = "x" Or VB.Right(word(p, 7), 1) = "d" Then
                    ' A missing exception line after the last entry reads as empty and is refused.
                    If L < vocArrLst.Count Then lineText = vocArrLst(L) Else lineText = ""
                    ' The exception line is read directly, with no skipping of blank or "." lines.
                    ' L moves on even past the end, so the main loop condition then stops reading.
                    L += 1
                    lineText = VB.Trim(lineText)
                    If VB.Left(lineText, 1) <> "$" Then
                        FileError(word(p - 1, 0), L, 9)
                    Else
                        k = InStr(lineText, ",")
                        If k = 0 Then
                            FileError(word(p - 1, 0), L, 9)
                        Else
                            ' The text between "$" and the first comma must equal the entry's own
                            ' word. For word "abc", "$abc,x1,x2" gives k = 5 and Mid = "abc", then
                            ' word(p, 9) = "x1" and word(p, 10) = "x2"; a third comma is refused.
                            If Mid(lineText, 2, k - 2) <> word(p, 0) Then
                                FileError(word(p - 1, 0), L, 9)
                            Else
                                lineText = Mid(lineText, k + 1)
                                word(p, 9) = lineText : word(p, 10) = ""
                                k = InStr(lineText, ",")
                                If k > 0 Then
                                    word(p, 9) = VB.Left(lineText, k - 1)
                                    word(p, 10) = Mid(lineText, k + 1)
                                    If InStr(word(p, 10), ",") > 0 Then
                                        FileError(word(p - 1, 0), L, 10)
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Loop
        ' Reaching the limit is reported but is not an error: the entries read so far are kept and
        ' processing continues.
        If p >= maxsize Then
            If nosound = False Then
                My.Computer.Audio.Stop()
                My.Computer.Audio.Play(My.Resources.SOUNDS_BOING01, AudioPlayMode.Background)
            End If
            lineText = "The maximum number of items "
            lineText = lineText + "(" + Trim(Str(maxsize)) + ") for a "
            If userstatus = 0 Then
                lineText = lineText + "demo "
            End If
            lineText = lineText + "sentence data file has now been loaded."
            MessageWs.UserMInfo.Text = lineText
            MessageWs.ShowDialog(Me)
        End If

        ' References are resolved only after the whole file is read, because an entry may refer to
        ' entries further down.
        If usererr = False Then
            VocabSel.Text = Trim(Str(voclo)) + "-" + Trim(Str(vochi))

            CountTestWords()

            initvocsel = vocabselec
            '* Load file contents

            For j = 1 To 100   'load (max 100) file contents line ID's into the list
                ' Only numbers that appeared in "#" lines are added, and they are listed in
                ' numeric order, not file order.
                If contents(j) <> "" Then ContentList.Items.Add(contents(j))
            Next j
            If ContentList.Items.Count = 0 Then
                ContentList.Items.Add("(No information given in sentences file)")
            End If


            '* Now load word meanings
            For i = 1 To p
                ' Fields 9 and 10 hold the exception text; only the part after the first "|" holds
                ' references.
                For field = 9 To 10
                    If word(i, field) <> "" Then
                        ' A trailing "|" has nothing after it and is error 3.
                        If VB.Right(word(i, field), 1) = "|" Then
                            FileError2(word(i, 0), 3)
                            Exit For
                        End If
                        k = InStr(word(i, field), "|")
                        If k = 0 Then
                            Continue For
                        End If
                        n = k + 1
                        values = Mid(word(i, field), n)
                        ' Each reference ends with "\"; any text after the last "\" is not read as
                        ' a reference and is left as is.
                        Do ' Loop of tense-mood enclitic pronouns 
                            k = InStr(values, "\")
                            If k > 0 Then
                                reference = VB.Left(values, k - 1)
                                colonPos = InStr(reference, ":")
                                ' The colon must be the second-to-last character, so exactly one
                                ' character follows it: in "abc:2", colonPos is 4 and Len is 5.
                                If colonPos <> Len(reference) - 1 Then
                                    FileError2(word(i, 0), 1)
                                    Exit Do
                                End If
                                'the following loop does a brute force search of the enclitics to
                                'find a match, and then converts the enclitic string to numeric values.
                                found = False
                                ' The name before the colon must match field 0 and the digit must
                                ' equal Val of field 2. If "abc:2" matches entry 17,
                                ' "...|abc:2\def:1\" becomes "...|17\def:1\".
                                For m = 1 To p
                                    ' This is a linear search, and the first matching entry wins.
                                    ' Replace changes only the first copy of the text, which is this
                                    ' item, as the items before it are numbers already.
                                    If word(m, 0) = VB.Left(reference, colonPos - 1) And Val(word(m, 2)) = Val(VB.Right(reference, 1)) Then
                                        found = True : word(i, field) = Replace(word(i, field), reference, Trim(Str(m)), 1, 1)
                                        Exit For
                                    End If
                                Next
                                If found = False Then FileError2(word(i, 0), 2) : Exit Do
                                ' values is cut after the "\", so the next pass reads the next
                                ' reference.
                                values = Mid(values, k + 1)
                            End If
                        Loop Until k = 0
                        If usererr = True Then
                            Exit For
                        End If
                    End If
                Next
                If usererr = True Then
                    Exit For
                End If
            Next
        End If
        ' On any error the load stops here with loaded still False, and the grammar tables below
        ' are not read.
        If usererr = True Then
            If nosound = False Then
                My.Computer.Audio.Stop()
                My.Computer.Audio.Play(My.Resources.SOUNDS_BOING01, AudioPlayMode.Background)
            End If
            lineText = "'Sententiae Latinae' can not start without a valid data file."
            MessageEs.UserMInfo.Text = lineText
            MessageEs.ShowDialog(Me)
            Return
        End If

        'Load up endings
        For i = 0 To 9
            ' Each resource is a list of comma-terminated items; str101 to str110 give ten rows of
            ' twelve endings, with str104 as row 3.
            values = My.Resources.ResourceManager.GetString("str" + CStr(101 + i)) : 'Read in pre-prepared endings
            For m = 0 To 11
                ending(i, m) = (VB.Left(values, InStr(values, ",") - 1))
                values = Mid(values, InStr(values, ",") + 1)
            Next m
        Next i
        For i = 0 To 7
            ' Each of str121 to str128 holds perp, engp and three latp items, in that order.
            values = My.Resources.ResourceManager.GetString("str" + CStr(121 + i)) : 'Read in pre-prepared person data, etc.
            'data ends with a comma, not cr or lf.
            perp(i) = VB.Left(values, InStr(values, ",") - 1)
            values = Mid(values, InStr(values, ",") + 1)
            engp(i) = VB.Left(values, InStr(values, ",") - 1)
            values = Mid(values, InStr(values, ",") + 1)
            For m = 0 To 2
                latp(i, m) = VB.Left(values, InStr(values, ",") - 1)
                values = Mid(values, InStr(values, ",") + 1)
            Next m
        Next i

        '* These are the tense, mood, & passive voice flags.
        '* Load pre-calculated values.
        values = My.Resources.str129
        ' Each flag resource holds a fixed number of items: six tenses, six moods, three voices,
        ' and 24 items in str132.
        For m = 0 To 5
            ptens(m) = VB.Left(values, InStr(values, ",") - 1)
            values = Mid(values, InStr(values, ",") + 1)
        Next m
        values = My.Resources.str130
        For m = 0 To 5
            pmood(m) = VB.Left(values, InStr(values, ",") - 1)
            values = Mid(values, InStr(values, ",") + 1)
        Next m
        values = My.Resources.str131
        For m = 0 To 2
            pvoic(m) = VB.Left(values, InStr(values, ",") - 1)
            values = Mid(values, InStr(values, ",") + 1)
        Next m
        values = My.Resources.str132
        For m = 0 To 23
            etens(m) = VB.Left(values, InStr(values, ",") - 1)
            values = Mid(values, InStr(values, ",") + 1)
        Next m
        For q = 0 To 4
            For m = 0 To 1
                ' The index walks str141 to str150 in pairs, one pair for each q. For example, q =
                ' 2 and m = 1 reads str146, whose ten items fill pronouns(0 to 9, 2, 1).
                values = My.Resources.ResourceManager.GetString("str" + CStr(141 + q * 2 + m))
                For person = 0 To 9
                    pronouns(person, q, m) = VB.Left(values, InStr(values, ",") - 1)
                    values = Mid(values, InStr(values, ",") + 1)
                Next person
            Next m
        Next q
        ' The form is marked ready and level selection is enabled only now, after the file and all
        ' tables have loaded.
        loaded = True
        VocabSel.Enabled = True
        ' The header drops the last four characters of fileN, such as a dot and a three-letter
        ' extension, so "latin1.dat" gives "LATIN1". The two high-score paths keep the full file
        ' name after H1_ and H2_ in the HiScores folder.
        highheader = VB.UCase(VB.Left(fileN, Len(fileN) - 4))
        highf1 = My.Application.Info.DirectoryPath + "\HiScores\H1_" + fileN
        highf2 = My.Application.Info.DirectoryPath + "\HiScores\H2_" + fileN

        StartTest.Focus()
    End Sub

End Class
