''' <summary>
''' Answers a modal dialog that the code under test opens: a timer, pumped by the dialog's own
''' message loop, waits until a visible form of the given name or title is open and then runs the answer
''' (for example a click on one of its buttons).
''' </summary>
Public Module Dialogs

    Public Sub AnswerWhenOpen(formName As String, answer As Action(Of Form))
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick,
            Sub()
                For Each f As Form In Application.OpenForms
                    If (f.Name = formName Or f.Text = formName) AndAlso f.Visible Then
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

''' <summary>
''' Raises form events that a window manager would give; Xvfb without one gives no activation,
''' and keys sent with SendKeys do not arrive.
''' </summary>
Friend Module FormEvents

    ''' <summary>The program's default form instances.</summary>
    ReadOnly Property Forms As SententiaeLatinae.My.MyProject.MyForms
        Get
            Return SententiaeLatinae.My.MyProject.Forms
        End Get
    End Property

    Sub RaiseActivated(f As Form)
        GetType(Form).GetMethod("OnActivated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {EventArgs.Empty})
    End Sub

    ''' <summary>Hands the form the WM_ACTIVATE that a window manager's focus change gives (1 active, 0 not).</summary>
    Sub SendActivate(f As Form, active As Integer)
        GetType(Form).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {Message.Create(f.Handle, &H6, New IntPtr(active), IntPtr.Zero)})
    End Sub

    Sub PressKey(f As Form, key As Keys)
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {New KeyEventArgs(key)})
    End Sub

    Sub ClickOn(c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Runs the named test again in a child NUnit run (SL_CHILD set), for a path that reaches
    ''' the program's End: True when the child ended itself within 90 s, before NUnit's summary.</summary>
    Function EndedInAChild(method As String) As Boolean
        Dim runner = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile),
                                     ".nuget/packages/nunit.consolerunner/3.16.3/tools/nunit3-console.exe")
        Dim info As New ProcessStartInfo("mono", """" & runner & """ """ & GetType(FormEvents).Assembly.Location &
            """ --inprocess --noresult --where ""method == " & method & """") With
            {.UseShellExecute = False, .RedirectStandardOutput = True}
        info.EnvironmentVariables("SL_CHILD") = "1"
        Using p = Process.Start(info)
            Dim output = p.StandardOutput.ReadToEndAsync()
            Dim ended = p.WaitForExit(90000)
            If Not ended Then p.Kill()
            Return ended And output.Result.Contains("Test Filters") And Not output.Result.Contains("Test Run Summary")
        End Using
    End Function

    Function Said() As String
        Return Forms.Test1.AnswerUser.Text.Trim().TrimEnd("."c).ToLower()
    End Function

    ''' <summary>Clicks Test1's answer buttons, keeping each click that builds the given answer further.</summary>
    Sub BuildAnswer(target As String)
        target = target.TrimEnd("."c).ToLower()
        For Each part In {"Subject", "Verb", "Object", "Dative", "Rest"}
            For Each b In Enumerable.Range(0, 20).SelectMany(Function(i) Forms.Test1.Controls.Find("_" & part & "_" & i, True)).OfType(Of Button)().Where(Function(x) x.Enabled)
                Dim before = Said()
                b.PerformClick()
                If Said().Length > before.Length AndAlso (target & " ").StartsWith(Said() & " ") Then Exit For
                b.PerformClick()
            Next
        Next
    End Sub

End Module
