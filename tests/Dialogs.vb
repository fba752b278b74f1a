''' <summary>
''' Answers a modal dialog that the code under test opens: a timer, pumped by the dialog's own
''' message loop, waits until a visible form of the given name is open and then runs the answer
''' (for example a click on one of its buttons).
''' </summary>
Public Module Dialogs

    Public Sub AnswerWhenOpen(formName As String, answer As Action(Of Form))
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick,
            Sub()
                For Each f As Form In Application.OpenForms
                    If f.Name = formName AndAlso f.Visible Then
                        t.Stop()
                        t.Dispose()
                        answer(f)
                        Return
                    End If
                Next
            End Sub
        t.Start()
    End Sub

    ''' <summary>Clicks the named button of the named dialog once it is open.</summary>
    Public Sub ClickWhenOpen(formName As String, buttonName As String)
        AnswerWhenOpen(formName, Sub(f) CType(f.Controls.Find(buttonName, True)(0), Button).PerformClick())
    End Sub

End Module
