' TEMPORARY compile placeholder: replaced by NounGrammar.vb (issue 3). Delete this file then.
Module NounGrammar
    Public Function NounStemEnd(run As Short, caseIndex As Short, W As Short, kind As Short, hl As Short) As String
        Return ""
    End Function
End Module
