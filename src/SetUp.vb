' Builds the setup screen for a sentence drill and copies each choice the learner makes into
' shared fields on LatinBasicSentence, which the rest of the program reads. Load writes the
' defaults through InitializeSetUp while IsInitialized is False, so the change handlers fired by
' those writes return at once and neither click nor adjust the shared values. Each time the form
' is activated it stops other audio and sets the sound and music boxes from the shared flags, and
' demo users (userstatus 0) get their options locked. The grouped handlers get an option index
' from the digits after the last underscore in the sending control's name. Closing asks QuitApp
' once and then ends the whole application.
Imports VB = Microsoft.VisualBasic

Partial Friend Class SetUp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hidden by default and shown only when userstatus is 0, in InitializeSetUp.
    ''' </summary>
    Public WithEvents DemoInfo As Label
    Public WithEvents Header As Label
    Public WithEvents Author As Label
    ''' <summary>
    ''' Filled only when CheckLicence.daysleft is non-empty; otherwise it keeps its designer text.
    ''' </summary>
    Public WithEvents LicenceExpiry As Label
    Public WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Public WithEvents HeadBorder As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents MainMenu1 As MenuStrip
    Public WithEvents mnuFile As ToolStripMenuItem
    Public WithEvents mnuExit As ToolStripMenuItem
    Public WithEvents mnuHelp As ToolStripMenuItem
    Public WithEvents mnuSearch As ToolStripMenuItem
    Public WithEvents _mnuLine1_1 As ToolStripSeparator
    Public WithEvents mnuPurchase As ToolStripMenuItem
    Public WithEvents _mnuLine2_1 As ToolStripSeparator
    Public WithEvents mnuAbout As ToolStripMenuItem

    ''' <summary>
    ''' IsInitialized stays False until every default and the help setup are in place, so no handler
    ''' acts on the programmatic changes made here.
    ''' </summary>
    Private Sub SetUp_Load(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Load
        ' Creates lists of verbs, adverbs, pronouns, figures of speech ......

        IsInitialized = False

        LatinBasicSentence.Initialize()
        LatinBasicSentence.nosound = True 'stops sound being played
        InitializeSetUp()
        LatinBasicSentence.nosound = False 'allow sound

        ' Alter the screen location of the MainFrame to accommodate the licence expiry message.

        If CheckLicence.daysleft <> "" Then
            Me.Height += 36
            MainFrame.Height += 36
            MainFrame.Location = New Point(MainFrame.Location.X, 24)

            LicenceExpiry.Text =
              "The time limit for use of this program expires in " & CheckLicence.daysleft & "."
        End If

        ' HelpProvider1
        With HelpProvider1
            ' Pressing F1 on the form opens the Setup.htm topic inside the help file found at
            ' helpPath.
            .HelpNamespace = LatinBasicSentence.helpPath
            .SetShowHelp(Me, True)
            .SetHelpNavigator(Me, HelpNavigator.Topic)
            .SetHelpKeyword(Me, "/html/Setup.htm")
        End With

        IsInitialized = True
    End Sub

    Private Sub SetUp_Activated(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Me.Activated

        ' Setting TopMost on and then off at once brings the form to the front when it isn't
        ' already the active window, without leaving it above other windows.
        If LatinBasicSentence.GetActiveWindow <> Me.Handle Then TopMost = True : TopMost = False

        ' Any audio or MIDI still playing from another form is stopped, and the Test1 timer is
        ' halted while setup is shown.
        My.Computer.Audio.Stop()
        SoundPlayer.StopMidi()

        My.Forms.Test1.Timer1.Enabled = False
        ' noclick is raised only while the two boxes are set from the shared flags. A True flag
        ' gives an Unchecked box, so nomusic True leaves MusicOn unchecked.
        LatinBasicSentence.noclick = True
        If LatinBasicSentence.nomusic Then
            MusicOn.CheckState = CheckState.Unchecked
        Else
            MusicOn.CheckState = CheckState.Checked
        End If

        If LatinBasicSentence.nosound Then
            SoundOn.CheckState = CheckState.Unchecked
        Else
            SoundOn.CheckState = CheckState.Checked
        End If

        LatinBasicSentence.noclick = False

        ' The caption is reset on every activation, and the demo branch below then replaces it.
        LoadVocabFrame.Text = "Load sentence file"

        ' userstatus 2 shows the stored user name in UserName2. userstatus 0 is the demo case.
        If LatinBasicSentence.userstatus = 2 Then
            UserName2.Text = LatinBasicSentence.nameofuser
        End If

        If LatinBasicSentence.userstatus = 0 Then
            LoadVocabFrame.Text = "Demo file selected (no other file loadable)"
            ' Runs on every activation for a demo user, so the locks come back even if something
            ' re-enabled the controls.
            DemoOptionsSet()
        End If

    End Sub
    Private Sub DemoOptionsSet()
        ' Sound is muted while _NumQSel_0 is checked in code, so its handler plays no click. The
        ' user's sound setting is put back at the end.
        Dim soundoff As Boolean = LatinBasicSentence.nosound
        LatinBasicSentence.nosound = True
        ' Demo users keep question option 0, levels 0 to 2, time option 0 and only the SynSel2
        ' options 1 and 2. The level buttons are disabled without changing levelopt.
        _NumQSel_1.Enabled = False
        _NumQSel_2.Enabled = False
        _NumQSel_0.Checked = True
        LatinBasicSentence.numqopt = 0

        _LevelSel_3.Enabled = False
        _LevelSel_4.Enabled = False
        _LevelSel_5.Enabled = False
        _LevelSel_6.Enabled = False

        _SynSel2_0.Enabled = False
        _SynSel2_3.Enabled = False
        _SynSel2_4.Enabled = False


        ' These two are disabled after _NumQSel_0 is checked because, once the form is
        ' initialized, that change runs NumQSel_CheckedChanged, and it enables _TimeSel_1 and
        ' _TimeSel_2 for any index other than 2.
        _TimeSel_1.Enabled = False
        _TimeSel_2.Enabled = False
        LatinBasicSentence.nosound = soundoff

    End Sub
    Private Sub SetUp_FormClosing _
      (ByVal eventSender As Object, ByVal eventArgs As FormClosingEventArgs) _
      Handles Me.FormClosing

        ' IsExiting set means a shutdown is already under way, so the user is not asked again.
        If LatinBasicSentence.IsExiting Then Exit Sub
        If Not IsClosing Then
            ' QuitApp(0) returning True allows the close; False cancels it. IsClosing then stops a
            ' later closing event from asking a second time.
            If LatinBasicSentence.QuitApp(0) Then
                IsClosing = True
            Else
                eventArgs.Cancel = True
            End If
        End If

        ' IsExiting is set before Application.Exit, which raises FormClosing on the open forms
        ' again, so when this form's handler is re-entered it returns at the first check.
        If IsClosing Then

            ' ensure that all windows and modal dialogs shut down
            LatinBasicSentence.IsExiting = True

            ' From Microsoft VB Help for Form.Closing Event.
            If Application.MessageLoop Then
                ' WinForms app
                Application.Exit()
            Else
                ' Console app
                End
            End If
        End If
    End Sub

    Private Sub SetUp_Resize(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Me.Resize

        ' Integer division centres the frame. For example, a form 800 wide and a frame 600 wide
        ' give Left = (800 - 600) \ 2 = 100.
        MainFrame.Left = (Me.Width - MainFrame.Width) \ 2
        MainFrame.Top = (Me.Height - MainFrame.Height) \ 2

        ' The first test compares (WindowState = Minimized) with True. The empty branch therefore
        ' covers Minimized and Normal, and only a maximized form hides HighScore and resets the
        ' ViewScores caption.
        If Me.WindowState = FormWindowState.Minimized = True Or Me.WindowState = FormWindowState.Normal Then
        Else
            HighScore.Hide()
            ViewScores.Text = "View Scores"
        End If
    End Sub
    ''' <summary>
    ''' Each box is set together with its shared field, because the handlers are inactive during
    ''' Load and would not copy these states across.
    ''' </summary>
    Private Sub InitializeSetUp()
        ' use default settings

        VocabSel.Enabled = False 'prevent change of text

        _TimeSel_0.Checked = True

        _NumQSel_0.Checked = True
        ' sentence selection
        _SynSel1_0.CheckState = CheckState.Checked
        _SynSel1_1.CheckState = CheckState.Checked
        _SynSel1_2.CheckState = CheckState.Checked

        ' The three checked SynSel1 boxes are bits 0, 1 and 2 of the mask: 1 + 2 + 4 = 7.
        LatinBasicSentence.syn1opt = 7

        ' All five boxes are cleared first so that only _SynSel2_2 ends checked, giving syn2opt =
        ' 2^2 = 4. The four checked boxes across both groups give numsynsel = 4.
        _SynSel2_0.CheckState = CheckState.Unchecked
        _SynSel2_1.CheckState = CheckState.Unchecked
        _SynSel2_2.CheckState = CheckState.Unchecked
        _SynSel2_3.CheckState = CheckState.Unchecked
        _SynSel2_4.CheckState = CheckState.Unchecked
        _SynSel2_2.CheckState = CheckState.Checked
        LatinBasicSentence.syn2opt = 4
        LatinBasicSentence.numsynsel = 4

        ' sentence options
        LatinBasicSentence.levelopt = 2

        LatinBasicSentence.testopt = 0
        LatinBasicSentence.timeopt = 0
        LatinBasicSentence.numqopt = 0

        ' vocabulary
        VocabSel.Text = ""
        LatinBasicSentence.voclo = 0
        LatinBasicSentence.vochi = 0
        LatinBasicSentence.vocabselec = ""

        LatinBasicSentence.nomusic = True
        MusicOn.CheckState = CheckState.Unchecked
        LatinBasicSentence.endhl = True
        EndHighL.CheckState = CheckState.Checked
        LatinBasicSentence.endhe = True
        EndHighE.CheckState = CheckState.Checked
        LatinBasicSentence.thint = True
        TransHint.CheckState = CheckState.Checked
        LatinBasicSentence.onlypassive = False
        PassiveOnly.CheckState = CheckState.Unchecked
        ' These states follow the LevelSel rules for the default level 2: PassiveOnly is closed
        ' below level 5, NoPersPron is forced on below level 3, and vPerfect is available at
        ' levels 2 and 3.
        PassiveOnly.Enabled = False
        LatinBasicSentence.incperspron = False
        NoPersPron.CheckState = CheckState.Checked
        NoPersPron.Enabled = False
        LatinBasicSentence.onlyvperf = True
        vPerfect.CheckState = CheckState.Checked
        vPerfect.Enabled = True
        LatinBasicSentence.noneut = False

        ' Music can't be switched on when midi00.mid is absent from Files\Midi under the
        ' application folder.
        If Not LatinBasicSentence.FileExist(My.Application.Info.DirectoryPath & "\Files\Midi\midi00.mid") Then
            MusicOn.Enabled = False
        End If

        LatinBasicSentence.nosound = False
        SoundOn.CheckState = CheckState.Checked

        DemoInfo.Visible = False
        If LatinBasicSentence.userstatus = 0 Then DemoInfo.Visible = True


        ' Below status 2, UserName3 is cleared and shown. At status 2, UserName2 is shown instead.
        If LatinBasicSentence.userstatus < 2 Then UserName3.Text = ""
        UserName3.Visible = LatinBasicSentence.userstatus < 2

        UserName2.Visible = LatinBasicSentence.userstatus = 2

    End Sub

    Private Sub ContentList_SelectedIndexChanged _
      (ByVal eventSender As Object, ByVal eventArgs As EventArgs) _
      Handles ContentList.SelectedIndexChanged
        If Not IsInitialized Then Exit Sub

        If Not LatinBasicSentence.nosound Then
            My.Computer.Audio.Stop() ' To stop any annoying sounds!
            My.Computer.Audio.Play(My.Resources.Resources.SOUNDS_CLICK05, AudioPlayMode.Background)
        End If

        'Place the selected vocab entry in the vocab selection box;
        Dim strvocab As String = Trim(VB.Left(ContentList.SelectedItem.ToString, 5)) 'vocab entry selected
        If strvocab = "0" Then Exit Sub
        Dim vocabentries As String = Trim(VocabSel.Text)
        ' initvocsel is placeholder text and is replaced rather than appended to.
        If vocabentries = initvocsel Then vocabentries = ""
        If vocabentries = "" Then
            VocabSel.Text = strvocab
        Else
            VocabSel.Text = vocabentries & "," & strvocab
        End If

    End Sub

    Private Sub LevelSel_CheckedChanged _
      (ByVal eventSender As Object, ByVal eventArgs As EventArgs) _
      Handles _LevelSel_3.CheckedChanged, _LevelSel_0.CheckedChanged, _LevelSel_1.CheckedChanged, _LevelSel_2.CheckedChanged, _LevelSel_4.CheckedChanged, _LevelSel_5.CheckedChanged, _LevelSel_6.CheckedChanged
        If Not IsInitialized Then Exit Sub
        Dim nam As String = CType(eventSender, Control).Name
        ' The index is taken after the last underscore: "_LevelSel_5" gives "5", and so level 5.
        Dim indx As Short = CShort(Mid(nam, InStrRev(nam, "_", -1, CompareMethod.Binary) + 1))
        ' The event fires for both the button being cleared and the one being set. Only the newly
        ' checked button changes levelopt. eventSender is used late-bound here.
        If eventSender.Checked Then
            If Not LatinBasicSentence.nosound Then
                My.Computer.Audio.Stop() ' To stop any annoying sounds!
                My.Computer.Audio.Play(My.Resources.Resources.SOUNDS_CLICK05, AudioPlayMode.Background)
            End If

            LatinBasicSentence.levelopt = indx
            If LatinBasicSentence.levelopt < 5 Then
                ' Each dependent box is changed with noclick raised, and its shared flag is
                ' written directly alongside it. Level 4, for example, disables PassiveOnly,
                ' enables NoPersPron, and clears and disables vPerfect.
                LatinBasicSentence.noclick = True
                LatinBasicSentence.onlypassive = False
                PassiveOnly.CheckState = CheckState.Unchecked
                PassiveOnly.Enabled = False
                LatinBasicSentence.noclick = False
            Else
                PassiveOnly.Enabled = True
            End If
            If LatinBasicSentence.levelopt < 3 Then
                LatinBasicSentence.noclick = True
                LatinBasicSentence.incperspron = False
                NoPersPron.CheckState = CheckState.Checked
                NoPersPron.Enabled = False
                LatinBasicSentence.noclick = False
            Else
                NoPersPron.Enabled = True
            End If

            If LatinBasicSentence.levelopt < 2 Or LatinBasicSentence.levelopt >= 4 Then
                LatinBasicSentence.noclick = True
                LatinBasicSentence.onlyvperf = False
                vPerfect.CheckState = CheckState.Unchecked
                vPerfect.Enabled = False
                LatinBasicSentence.noclick = False
            Else
                vPerfect.Enabled = True
            End If
        End If
    End Sub

    Private Sub NumQSel_CheckedChanged _
        (ByVal eventSender As Object, ByVal eventArgs As EventArgs) _
        Handles _NumQSel_2.CheckedChanged, _NumQSel_1.CheckedChanged, _NumQSel_0.CheckedChanged
        If Not IsInitialized Then Exit Sub
        Dim nam As String = CType(eventSender, Control).Name
        ' Unlike LevelSel, this handler doesn't test Checked, so it also runs, clicks and writes
        ' numqopt for the button being cleared.
        Dim indx As Short = CShort(Mid(nam, InStrRev(nam, "_", -1, CompareMethod.Binary) + 1))
        If Not LatinBasicSentence.nosound Then
            My.Computer.Audio.Stop() ' To stop any annoying sounds!
            My.Computer.Audio.Play(My.Resources.Resources.SOUNDS_CLICK05, AudioPlayMode.Background)
        End If

        LatinBasicSentence.numqopt = indx
        ' Question option 2 forces time option 0 and disables the other time choices. Any other
        ' option makes them available again.
        If LatinBasicSentence.numqopt = 2 Then
            LatinBasicSentence.timeopt = 0
            _TimeSel_0.Checked = True
            _TimeSel_1.Enabled = False
            _TimeSel_2.Enabled = False
        Else
            _TimeSel_1.Enabled = True
            _TimeSel_2.Enabled = True
        End If

    End Sub

    Private Sub TimeSel_CheckedChanged _
      (ByVal eventSender As Object, ByVal eventArgs As EventArgs) _
      Handles _TimeSel_1.CheckedChanged, _TimeSel_0.CheckedChanged, _TimeSel_2.CheckedChanged
        If Not IsInitialized Then Exit Sub
        Dim nam As String = CType(eventSender, Control).Name
        ' Like NumQSel, this writes timeopt for whichever button raised the event, whether it was
        ' checked or cleared.
        Dim indx As Short = CShort(Mid(nam, InStrRev(nam, "_", -1, CompareMethod.Binary) + 1))
        If Not LatinBasicSentence.nosound Then
            My.Computer.Audio.Stop() ' To stop any annoying sounds!
            My.Computer.Audio.Play(My.Resources.Resources.SOUNDS_CLICK05, AudioPlayMode.Background)
        End If

        LatinBasicSentence.timeopt = indx
    End Sub

    Private Sub SynSel1_CheckStateChanged _
      (ByVal eventSender As Object, ByVal eventArgs As EventArgs) _
        Handles _SynSel1_0.CheckStateChanged, _SynSel1_1.CheckStateChanged, _SynSel1_2.CheckStateChanged
        If Not IsInitialized Then Exit Sub
        Dim nam As String = CType(eventSender, Control).Name
        Dim indx As Short = CShort(Mid(nam, InStrRev(nam, "_", -1, CompareMethod.Binary) + 1))
        If Not LatinBasicSentence.nosound Then
            My.Computer.Audio.Stop() ' To stop any annoying sounds!
            My.Computer.Audio.Play(My.Resources.Resources.SOUNDS_CLICK05, AudioPlayMode.Background)
        End If

        If eventSender.CheckState = CheckState.Unchecked Then
            ' syn1opt holds one bit per box, 2^indx. Starting from 7, clearing _SynSel1_1 gives 7
            ' - 2 = 5. The Double from ^ is converted back to Short.
            LatinBasicSentence.syn1opt = CShort(LatinBasicSentence.syn1opt - 2 ^ indx)
            ' numsynsel moves by one per toggle in either group, starting from the 4 set in
            ' InitializeSetUp.
            LatinBasicSentence.numsynsel = CShort(LatinBasicSentence.numsynsel - 1)
        Else
            LatinBasicSentence.syn1opt = CShort(LatinBasicSentence.syn1opt + 2 ^ indx)
            LatinBasicSentence.numsynsel = CShort(LatinBasicSentence.numsynsel + 1)
        End If

    End Sub

    Private Sub SynSel2_CheckStateChanged _
      (ByVal eventSender As Object, ByVal eventArgs As EventArgs) _
        Handles _SynSel2_0.CheckStateChanged, _SynSel2_1.CheckStateChanged, _SynSel2_2.CheckStateChanged, _SynSel2_3.CheckStateChanged, _SynSel2_4.CheckStateChanged
        If Not IsInitialized Then Exit Sub
        Dim nam As String = CType(eventSender, Control).Name
        Dim indx As Short = CShort(Mid(nam, InStrRev(nam, "_", -1, CompareMethod.Binary) + 1))
        If Not LatinBasicSentence.nosound Then
            My.Computer.Audio.Stop() ' To stop any annoying sounds!
            My.Computer.Audio.Play(My.Resources.Resources.SOUNDS_CLICK05, AudioPlayMode.Background)
        End If

        If eventSender.CheckState = CheckState.Unchecked Then
            ' The same bit scheme as SynSel1, on a separate mask. From the default 4, checking
            ' _SynSel2_0 gives 4 + 1 = 5, and numsynsel rises from 4 to 5.
            LatinBasicSentence.syn2opt = CShort(LatinBasicSentence.syn2opt - 2 ^ indx)
            LatinBasicSentence.numsynsel = CShort(LatinBasicSentence.numsynsel - 1)
        Else
            LatinBasicSentence.syn2opt = CShort(LatinBasicSentence.syn2opt + 2 ^ indx)
            LatinBasicSentence.numsynsel = CShort(LatinBasicSentence.numsynsel + 1)
        End If

    End Sub

    Private Sub PassiveOnly_CheckStateChanged _
      (ByVal eventSender As Object, ByVal eventArgs As EventArgs) _
      Handles PassiveOnly.CheckStateChanged
        If Not IsInitialized Then Exit Sub
        If Not LatinBasicSentence.nosound Then
            My.Computer.Audio.Stop() ' To stop any annoying sounds!
            My.Computer.Audio.Play(My.Resources.Resources.SOUNDS_CLICK05, AudioPlayMode.Background)
        End If

        ' onlypassive follows the box directly. It is also reached when LevelSel clears the box
        ' below level 5.
        LatinBasicSentence.onlypassive = False
        If PassiveOnly.CheckState = CheckState.Checked Then LatinBasicSentence.onlypassive = True

    End Sub

    Private Sub NoPersPron_CheckStateChanged _
      (ByVal eventSender As Object, ByVal eventArgs As EventArgs) _
      Handles NoPersPron.CheckStateChanged
        If Not IsInitialized Then Exit Sub
        If Not LatinBasicSentence.nosound Then
            My.Computer.Audio.Stop() ' To stop any annoying sounds!
            My.Computer.Audio.Play(My.Resources.Resources.SOUNDS_CLICK05, AudioPlayMode.Background)
        End If

        ' The flag is the inverse of the box: a checked NoPersPron means incperspron is False, so
        ' personal pronouns are excluded.
        LatinBasicSentence.incperspron = True
        If NoPersPron.CheckState = CheckState.Checked Then LatinBasicSentence.incperspron = False

    End Sub

    Private Sub vPerfect_CheckStateChanged _
      (ByVal eventSender As Object, ByVal eventArgs As EventArgs) _
      Handles vPerfect.CheckStateChanged
        If Not IsInitialized Then Exit Sub
        If Not LatinBasicSentence.nosound Then
            My.Computer.Audio.Stop() ' To stop any annoying sounds!
            My.Computer.Audio.Play(My.Resources.Resources.SOUNDS_CLICK05, AudioPlayMode.Background)
        End If

        ' onlyvperf is True only while vPerfect is checked. LevelSel clears both together outside
        ' levels 2 and 3.
        LatinBasicSentence.onlyvperf = False
        If vPerfect.CheckState = CheckState.Checked Then LatinBasicSentence.onlyvperf = True

    End Sub

    Private Sub NoNeuter_CheckStateChanged _
      (ByVal eventSender As Object, ByVal eventArgs As EventArgs) _
      Handles NoNeuter.CheckStateChanged
        If Not IsInitialized Then Exit Sub
        If Not LatinBasicSentence.nosound Then
            My.Computer.Audio.Stop() ' To stop any annoying sounds!
            My.Computer.Audio.Play(My.Resources.Resources.SOUNDS_CLICK05, AudioPlayMode.Background)
        End If


        ' noneut is True only while NoNeuter is checked.
        LatinBasicSentence.noneut = False
        If NoNeuter.CheckState = CheckState.Checked Then LatinBasicSentence.noneut = True

    End Sub

End Class
