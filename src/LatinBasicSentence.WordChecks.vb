' Inserts the question particle "ne" into one stored sentence part and builds a coloured RTF copy
' of it, and holds predicates that screen words by fields of the shared word table. AddNeToPart
' reads sentencepart and writes quest(0) and quest(1). AdjCatList clears and refills the shared
' nounadjlist, and AdjCheck reads that list, so AdjCatList must run for the same adjective before
' AdjCheck. VerbCheck combines the level and option flags with a random draw, so it can give
' different results for the same verb.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Module LatinBasicSentence
    '----------------------------------------------------------------------------------------------------
    Public Sub AddNeToPart(ByVal P As Short, ByVal QQ As Short)

        Dim cc, neText As String
        Dim s(2) As String
        Dim LenBeforeSP, LenBeforePart As Short

        ' Picks the RTF colour group for parts 0 to 4; any other P leaves cc unset, so quest(1)
        ' then starts without a colour group.
        Select Case P
            Case 0
                cc = "{\cf6 "
            Case 1
                cc = "{\cf11 "
            Case 2
                cc = "{\cf2 "
            Case 3
                cc = "{\cf10 "
            Case 4
                cc = "{\cf12 "

        End Select
        neText = "ne "
        If QQ = 0 Then neText = "{\cf11\i ne} "
        s(0) = sentencepart(P, 0)
        ' "ne" goes in at the first space and replaces that space, so "puer ambulat" (space at 5)
        ' becomes "puer" & "ne " & "ambulat" & " ", giving "puerne ambulat ".
        LenBeforeSP = InStr(s(0), " ")
        If P = 1 Then
            LenBeforePart = InStr(s(0), "\ul ")
            If LenBeforePart > 0 And LenBeforePart = LenBeforeSP - 3 Then LenBeforeSP = 0
        End If
        ' Part 4 (preposition and noun) is split at its second space.
        If P = 4 Then LenBeforeSP = InStr(LenBeforeSP + 1, s(0), " ")
        If LenBeforeSP > 0 Then
            s(1) = Left(s(0), LenBeforeSP - 1)
            s(2) = Mid(s(0), LenBeforeSP + 1)
            s(0) = s(1) & neText & s(2) & " "
        Else
            ' With no split point, neText is appended with no extra trailing space.
            s(0) = s(0) & neText
        End If
        quest(0) = s(0)
        ' quest(1) is a plain copy in the part's colour. The two replaces recolour "ne" whether it
        ' sits before the closing brace or before a space.
        quest(1) = cc & StripRTFcodes(s(0)) & "}"
        quest(1) = Replace(quest(1), "ne}", "{\cf11 ne}")
        quest(1) = Replace(quest(1), "ne ", "{\cf11 ne} ")

    End Sub
    '----------------------------------------------------------------------------------------------------
    Public Function NounWithPreposition(ByVal pp As String, ByVal WR As Short, ByVal WV As Short) As Boolean

        ' Only nouns qualify (field 5 is "n" in either case); field 7 decides. "cum" is tested
        ' before the verb, so with "cum" only a or b pass, whatever the verb.
        If LCase(word(WR, 5)) = "n" Then
            If pp = "cum" Then
                If word(WR, 7) = "a" Or word(WR, 7) = "b" Then
                    Return True
                Else
                    Return False
                End If
            End If
            If word(WV, 0) = "habita" Then
                If word(WR, 7) = "v" Or word(WR, 7) = "w" Then
                    Return True
                Else
                    Return False
                End If
            ElseIf word(WV, 0) = "pon" Then
                If word(WR, 7) = "l" Or word(WR, 7) = "k" Then Return True Else Return False
            End If
            ' For other verbs and prepositions, any of l, k, v or w passes.
            If word(WR, 7) = "l" Or word(WR, 7) = "k" Or word(WR, 7) = "v" Or word(WR, 7) = "w" Then Return True Else Return False
        End If
        Return False

    End Function
    '----------------------------------------------------------------------------------------------------
    Public Function AdjThe(ByVal adj As Short) As Boolean

        If word(adj, 0) = "me" Or word(adj, 0) = "noster" Or word(adj, 0) = "tu" Or word(adj, 0) = "vester" Or word(adj, 0) = "h" Or word(adj, 0) = "ill" Then
            Return False
        Else
            Return True
        End If

    End Function
    '----------------------------------------------------------------------------------------------------
    Public Function VerbCheck(ByVal wdcat As String, ByVal vbcat As String, ByVal vbperf As String, ByVal vbpres As String, ByVal ss As Short) As Boolean

        Dim x As Short

        ' The empty-string guard is needed because InStr returns 1 when searching for "", which
        ' would reject every word with an empty category.
        If wdcat <> "" And InStr("nNABdpr", wdcat) > 0 Then Return False
        If levelopt < 6 And vbperf = "-" Then Return False
        If onlyvperf And levelopt >= 2 Then
            ' Int(2 * Rnd()) is 0 or 1, so the perfect-stem filter below applies on about half the
            ' calls.
            x = Int(2 * Rnd())
            If x = 1 Then
                ' And binds tighter than Or. The verb passes if it has no perfect and a present
                ' not ending in "e", or a perfect ending in "av", "ev" or "iv".
                If Not (vbperf = "" And VB.Right(vbpres, 1) <> "e" Or VB.Right(vbperf, 2) = "av" Or VB.Right(vbperf, 2) = "ev" Or VB.Right(vbperf, 2) = "iv") Then Return False
            End If
        End If
        If ss = 0 And vbcat <> "i" Then Return False
        ' With onlypassive at level 5, categories "i" and "e" are rejected.
        If onlypassive And levelopt = 5 Then If vbcat = "i" Or vbcat = "e" Then Return False
        Return True

    End Function
    '----------------------------------------------------------------------------------------------------
    Public Function NounAdjListCheck(ByVal N As Short) As Boolean

        Dim x As Short
        Dim check As Boolean

        check = False
        ' wordsel(0) holds the count of selected word indices; slots 1 onward hold the indices.
        For x = 1 To wordsel(0)
            If wordsel(x) = N Then check = True : Exit For
        Next x
        Return check

    End Function
    '----------------------------------------------------------------------------------------------------
    Public Function AdjCatList(ByVal adj As Short) As String

        Array.Clear(nounadjlist, 0, nounadjlist.Length)
        AdjCatList = ""
        If word(adj, 9) <> "" Then
            Dim bar, count, nounNum As Short
            Dim tempstr As String

            ' Field 9 holds category letters, then an optional "|", then noun indices each ending
            ' in "\". For example, "ab|12\30\" returns "ab", and it returns "ab$" if 12 or 30 is
            ' in wordsel.
            bar = InStr(word(adj, 9), "|")
            If bar = 0 Then AdjCatList = word(adj, 9)
            ' A leading "|" (bar = 1) leaves the category text empty.
            If bar > 1 Then AdjCatList = Left(word(adj, 9), bar - 1)
            tempstr = Mid(word(adj, 9), bar + 1)
            If tempstr <> "" Then
                count = 0
                Do
                    ' Text after the last "\" is ignored, and with no "\" at all no nouns are
                    ' collected.
                    bar = InStr(tempstr, "\")
                    If bar > 0 Then
                        nounNum = Val(Left(tempstr, bar - 1))
                        If NounAdjListCheck(nounNum) = True Then
                            count = count + 1
                            nounadjlist(count) = nounNum
                        End If
                        tempstr = Mid(tempstr, bar + 1)
                    End If
                Loop Until bar = 0
                nounadjlist(0) = count
                ' The "$" marker tells AdjCheck to consult nounadjlist.
                If count >= 1 Then AdjCatList = AdjCatList & "$"
            End If
        End If

    End Function
    '----------------------------------------------------------------------------------------------------
    Public Function AdjCheck(ByVal ac As String, ByVal CC As String, ByVal noun As Short) As Boolean

        Dim z As Short
        Dim match As Boolean

        match = False
        If InStr(ac, CC) > 0 Then match = True
        ' A trailing "$" also allows a match when the noun is in nounadjlist and its field 7
        ' equals CC.
        If ac = "$" Or Len(ac) > 1 And VB.Right(ac, 1) = "$" Then
            If nounadjlist(0) >= 1 Then
                For z = 1 To nounadjlist(0)
                    If nounadjlist(z) = noun And word(nounadjlist(z), 7) = CC Then
                        match = True
                        Exit For
                    End If
                Next z
            End If
        End If
        Return match

    End Function
    '----------------------------------------------------------------------------------------------------
    Public Function AdjPrecede(ByVal adj As String) As Boolean

        If adj = "magn" Or adj = "mult" Or adj = "parv" Or adj = "ingens" Or adj = "ali" Or adj = "h" Or adj = "ill" Then
            Return True
        Else
            Return False
        End If

    End Function
    '----------------------------------------------------------------------------------------------------
    Private Function StripRTFcodes(ByVal T As String) As String

        T = Replace(T, "\i ", "")
        T = Replace(T, "\ul ", "")
        T = Replace(T, "\ul", "")
        T = Replace(T, "\cf12", "")
        T = Replace(T, "\cf11", "")
        T = Replace(T, "\cf10", "")
        T = Replace(T, "\cf6", "")
        T = Replace(T, "\cf2", "")
        T = Replace(T, Chr(160), "")
        T = Replace(T, "{", "")
        T = Replace(T, "}", "")
        Return T

    End Function
    '----------------------------------------------------------------------------------------------------
End Module
