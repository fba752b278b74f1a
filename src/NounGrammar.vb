Module NounGrammar

    ''' <summary>
    ''' Returns the Latin form of noun or adjective W (kind -1 or 1) in case cs: 0 nominative,
    ''' 1 vocative, 2 accusative, 3 genitive, 4 dative, 5 ablative, and 6 to 11 the same in the
    ''' plural. The ending comes from row run of the ending table. Part 0 of W is the nominative
    ''' singular stem and part 1 the genitive singular stem. Where part 0 differs from part 1
    ''' ("rex" and "reg", "ager" and "agr") or part 1 is empty ("puer"), part 0 is the whole
    ''' nominative; rows 0 and 2 always add the ending to part 1, so "noster" gives "nostra". With
    ''' hl 0, 2, 3 or 4 the ending is underlined in the colour of that sentence part, as in
    ''' AddNeToPart; with hl below 0 the form is plain.
    ''' </summary>
    Public Function NounStemEnd(run As Short, cs As Short, W As Short, kind As Short, hl As Short) As String
        Dim stem As String = LatinBasicSentence.word(W, 1)
        Dim wordEnd As String = LatinBasicSentence.ending(run, cs)
        If stem = "" Then stem = LatinBasicSentence.word(W, 0)
        ' The neuter rows 4, 6 and 9 take the nominative form in the accusative singular too.
        If (cs < 2 Or cs = 2 And (run = 4 Or run = 6 Or run = 9)) And run <> 0 And run <> 2 And LatinBasicSentence.word(W, 0) <> LatinBasicSentence.word(W, 1) Then
            stem = LatinBasicSentence.word(W, 0)
            wordEnd = ""
        End If
        ' The demonstratives hic ("h") and ille ("ill") have their own endings for rows 0 to 2.
        If kind = 1 And LatinBasicSentence.word(W, 0) = "h" Then wordEnd = Split(Choose(run + 1, "aec,aec,anc,uius,uic,ac,ae,ae,as,arum,is,is", "ic,ic,unc,uius,uic,oc,i,i,os,orum,is,is", "oc,oc,oc,uius,uic,oc,aec,aec,aec,orum,is,is"), ",")(cs)
        If kind = 1 And LatinBasicSentence.word(W, 0) = "ill" Then wordEnd = Split(Choose(run + 1, "a,a,am,ius,i,a,ae,ae,as,arum,is,is", "e,e,um,ius,i,o,i,i,os,orum,is,is", "ud,ud,ud,ius,i,o,a,a,a,orum,is,is"), ",")(cs)
        If hl < 0 Then Return stem & wordEnd
        ' No space in the markup, so AddNeToPart still joins -ne after the whole word.
        Return stem & "{\ul\cf" & Choose(hl + 1, "6", "11", "2", "10", "12") & Chr(160) & wordEnd & "}"
    End Function

End Module
