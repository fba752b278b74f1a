Partial Class SetUp
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SetUp))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MainFrame = New System.Windows.Forms.Panel()
        Me.TempRTF = New SententiaeLatinae.RichTextBoxPrintCtrl.RichTextBoxPrintCtrl()
        Me.LoadVocabFrame = New System.Windows.Forms.GroupBox()
        Me.FileVLoaded1 = New System.Windows.Forms.Label()
        Me.FileVLoaded2 = New System.Windows.Forms.Label()
        Me.LoadLabel = New System.Windows.Forms.Label()
        Me.LoadFile = New System.Windows.Forms.Button()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.UserName3 = New System.Windows.Forms.TextBox()
        Me.UserName1 = New System.Windows.Forms.Label()
        Me.UserName2 = New System.Windows.Forms.Label()
        Me.StartTest = New System.Windows.Forms.Button()
        Me.ViewScores = New System.Windows.Forms.Button()
        Me.Frame9 = New System.Windows.Forms.GroupBox()
        Me.Frame7 = New System.Windows.Forms.GroupBox()
        Me.ContentList = New System.Windows.Forms.ComboBox()
        Me.VocabSel = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Frame10 = New System.Windows.Forms.GroupBox()
        Me._LevelSel_3 = New System.Windows.Forms.RadioButton()
        Me._LevelSel_0 = New System.Windows.Forms.RadioButton()
        Me._LevelSel_1 = New System.Windows.Forms.RadioButton()
        Me._LevelSel_2 = New System.Windows.Forms.RadioButton()
        Me._LevelSel_4 = New System.Windows.Forms.RadioButton()
        Me._SynSel1_0 = New System.Windows.Forms.CheckBox()
        Me._SynSel1_1 = New System.Windows.Forms.CheckBox()
        Me._SynSel2_0 = New System.Windows.Forms.CheckBox()
        Me._SynSel1_2 = New System.Windows.Forms.CheckBox()
        Me._SynSel2_1 = New System.Windows.Forms.CheckBox()
        Me._SynSel2_2 = New System.Windows.Forms.CheckBox()
        Me._LevelSel_5 = New System.Windows.Forms.RadioButton()
        Me._LevelSel_6 = New System.Windows.Forms.RadioButton()
        Me._SynSel2_3 = New System.Windows.Forms.CheckBox()
        Me._SynSel2_4 = New System.Windows.Forms.CheckBox()
        Me.PassiveOnly = New System.Windows.Forms.CheckBox()
        Me.NoPersPron = New System.Windows.Forms.CheckBox()
        Me.vPerfect = New System.Windows.Forms.CheckBox()
        Me.NoNeuter = New System.Windows.Forms.CheckBox()
        Me._LevelInfo_3 = New System.Windows.Forms.Label()
        Me._LevelInfo_0 = New System.Windows.Forms.Label()
        Me._LevelInfo_1 = New System.Windows.Forms.Label()
        Me._LevelInfo_2 = New System.Windows.Forms.Label()
        Me._LevelInfo_4 = New System.Windows.Forms.Label()
        Me._LevelInfo_5 = New System.Windows.Forms.Label()
        Me._LevelInfo_6 = New System.Windows.Forms.Label()
        Me.Frame5 = New System.Windows.Forms.GroupBox()
        Me.MusicOn = New System.Windows.Forms.CheckBox()
        Me.SoundOn = New System.Windows.Forms.CheckBox()
        Me.Frame8 = New System.Windows.Forms.GroupBox()
        Me._NumQSel_2 = New System.Windows.Forms.RadioButton()
        Me._NumQSel_1 = New System.Windows.Forms.RadioButton()
        Me._NumQSel_0 = New System.Windows.Forms.RadioButton()
        Me.Frame6 = New System.Windows.Forms.GroupBox()
        Me._TimeSel_1 = New System.Windows.Forms.RadioButton()
        Me._TimeSel_0 = New System.Windows.Forms.RadioButton()
        Me._TimeSel_2 = New System.Windows.Forms.RadioButton()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.TransHint = New System.Windows.Forms.CheckBox()
        Me.EndHighL = New System.Windows.Forms.CheckBox()
        Me.EndHighE = New System.Windows.Forms.CheckBox()
        Me.PrintSentences = New System.Windows.Forms.Button()
        Me.DemoInfo = New System.Windows.Forms.Label()
        Me.Header = New System.Windows.Forms.Label()
        Me.Author = New System.Windows.Forms.Label()
        Me.LicenceExpiry = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.HeadBorder = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSearch = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuLine1_1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuPurchase = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuLine2_1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.MainFrame.SuspendLayout()
        Me.LoadVocabFrame.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame9.SuspendLayout()
        Me.Frame7.SuspendLayout()
        Me.Frame10.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.Frame8.SuspendLayout()
        Me.Frame6.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.MainMenu1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainFrame
        '
        Me.MainFrame.BackColor = System.Drawing.Color.Cyan
        Me.MainFrame.Controls.Add(Me.TempRTF)
        Me.MainFrame.Controls.Add(Me.LoadVocabFrame)
        Me.MainFrame.Controls.Add(Me.Frame2)
        Me.MainFrame.Controls.Add(Me.StartTest)
        Me.MainFrame.Controls.Add(Me.ViewScores)
        Me.MainFrame.Controls.Add(Me.Frame9)
        Me.MainFrame.Controls.Add(Me.PrintSentences)
        Me.MainFrame.Controls.Add(Me.DemoInfo)
        Me.MainFrame.Controls.Add(Me.Header)
        Me.MainFrame.Controls.Add(Me.Author)
        Me.MainFrame.Controls.Add(Me.LicenceExpiry)
        Me.MainFrame.Controls.Add(Me.ShapeContainer1)
        Me.MainFrame.Cursor = System.Windows.Forms.Cursors.Default
        Me.MainFrame.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MainFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MainFrame.Location = New System.Drawing.Point(0, 23)
        Me.MainFrame.Name = "MainFrame"
        Me.MainFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MainFrame.Size = New System.Drawing.Size(608, 594)
        Me.MainFrame.TabIndex = 3
        '
        'TempRTF
        '
        Me.TempRTF.Enabled = False
        Me.TempRTF.Location = New System.Drawing.Point(288, 50)
        Me.TempRTF.Name = "TempRTF"
        Me.TempRTF.ReadOnly = True
        Me.TempRTF.Size = New System.Drawing.Size(189, 36)
        Me.TempRTF.TabIndex = 68
        Me.TempRTF.Text = ""
        Me.TempRTF.Visible = False
        '
        'LoadVocabFrame
        '
        Me.LoadVocabFrame.BackColor = System.Drawing.Color.Cyan
        Me.LoadVocabFrame.Controls.Add(Me.FileVLoaded1)
        Me.LoadVocabFrame.Controls.Add(Me.FileVLoaded2)
        Me.LoadVocabFrame.Controls.Add(Me.LoadLabel)
        Me.LoadVocabFrame.Controls.Add(Me.LoadFile)
        Me.LoadVocabFrame.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoadVocabFrame.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LoadVocabFrame.Location = New System.Drawing.Point(8, 80)
        Me.LoadVocabFrame.Name = "LoadVocabFrame"
        Me.LoadVocabFrame.Padding = New System.Windows.Forms.Padding(0)
        Me.LoadVocabFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LoadVocabFrame.Size = New System.Drawing.Size(593, 75)
        Me.LoadVocabFrame.TabIndex = 58
        Me.LoadVocabFrame.TabStop = False
        Me.LoadVocabFrame.Text = "Load sentence file"
        '
        'FileVLoaded1
        '
        Me.FileVLoaded1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FileVLoaded1.ForeColor = System.Drawing.Color.Magenta
        Me.FileVLoaded1.Location = New System.Drawing.Point(8, 51)
        Me.FileVLoaded1.Name = "FileVLoaded1"
        Me.FileVLoaded1.Size = New System.Drawing.Size(93, 21)
        Me.FileVLoaded1.TabIndex = 66
        Me.FileVLoaded1.Text = "File loaded :"
        Me.FileVLoaded1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FileVLoaded2
        '
        Me.FileVLoaded2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FileVLoaded2.ForeColor = System.Drawing.Color.Magenta
        Me.FileVLoaded2.Location = New System.Drawing.Point(104, 51)
        Me.FileVLoaded2.Name = "FileVLoaded2"
        Me.FileVLoaded2.Size = New System.Drawing.Size(481, 21)
        Me.FileVLoaded2.TabIndex = 65
        Me.FileVLoaded2.Text = "(None)"
        Me.FileVLoaded2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LoadLabel
        '
        Me.LoadLabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoadLabel.ForeColor = System.Drawing.Color.Blue
        Me.LoadLabel.Location = New System.Drawing.Point(7, 23)
        Me.LoadLabel.Name = "LoadLabel"
        Me.LoadLabel.Size = New System.Drawing.Size(374, 21)
        Me.LoadLabel.TabIndex = 64
        Me.LoadLabel.Text = "To use Sententiae Latinae, first load a sentence file."
        '
        'LoadFile
        '
        Me.LoadFile.BackColor = System.Drawing.Color.Blue
        Me.LoadFile.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoadFile.ForeColor = System.Drawing.Color.White
        Me.LoadFile.Location = New System.Drawing.Point(391, 13)
        Me.LoadFile.Name = "LoadFile"
        Me.LoadFile.Size = New System.Drawing.Size(199, 39)
        Me.LoadFile.TabIndex = 63
        Me.LoadFile.Text = "Load Sentence File"
        Me.LoadFile.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.Color.Cyan
        Me.Frame2.Controls.Add(Me.UserName3)
        Me.Frame2.Controls.Add(Me.UserName1)
        Me.Frame2.Controls.Add(Me.UserName2)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(8, 478)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(593, 52)
        Me.Frame2.TabIndex = 54
        Me.Frame2.TabStop = False
        '
        'UserName3
        '
        Me.UserName3.AcceptsReturn = True
        Me.UserName3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.UserName3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.UserName3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserName3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.UserName3.Location = New System.Drawing.Point(104, 18)
        Me.UserName3.MaxLength = 20
        Me.UserName3.Name = "UserName3"
        Me.UserName3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UserName3.Size = New System.Drawing.Size(479, 26)
        Me.UserName3.TabIndex = 55
        Me.UserName3.Text = "Text1"
        '
        'UserName1
        '
        Me.UserName1.BackColor = System.Drawing.Color.Cyan
        Me.UserName1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UserName1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserName1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.UserName1.Location = New System.Drawing.Point(8, 20)
        Me.UserName1.Name = "UserName1"
        Me.UserName1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UserName1.Size = New System.Drawing.Size(97, 23)
        Me.UserName1.TabIndex = 57
        Me.UserName1.Text = "Your name :"
        '
        'UserName2
        '
        Me.UserName2.BackColor = System.Drawing.Color.Cyan
        Me.UserName2.Cursor = System.Windows.Forms.Cursors.Default
        Me.UserName2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserName2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.UserName2.Location = New System.Drawing.Point(112, 20)
        Me.UserName2.Name = "UserName2"
        Me.UserName2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UserName2.Size = New System.Drawing.Size(377, 23)
        Me.UserName2.TabIndex = 56
        Me.UserName2.Text = "Network"
        '
        'StartTest
        '
        Me.StartTest.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.StartTest.Cursor = System.Windows.Forms.Cursors.Default
        Me.StartTest.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartTest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StartTest.Location = New System.Drawing.Point(444, 542)
        Me.StartTest.Name = "StartTest"
        Me.StartTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartTest.Size = New System.Drawing.Size(156, 36)
        Me.StartTest.TabIndex = 53
        Me.StartTest.Text = "Start Test"
        Me.StartTest.UseVisualStyleBackColor = False
        '
        'ViewScores
        '
        Me.ViewScores.BackColor = System.Drawing.Color.Green
        Me.ViewScores.Cursor = System.Windows.Forms.Cursors.Default
        Me.ViewScores.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ViewScores.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ViewScores.Location = New System.Drawing.Point(8, 542)
        Me.ViewScores.Name = "ViewScores"
        Me.ViewScores.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ViewScores.Size = New System.Drawing.Size(156, 36)
        Me.ViewScores.TabIndex = 52
        Me.ViewScores.Text = "View Scores"
        Me.ViewScores.UseVisualStyleBackColor = False
        '
        'Frame9
        '
        Me.Frame9.BackColor = System.Drawing.Color.Cyan
        Me.Frame9.Controls.Add(Me.Frame7)
        Me.Frame9.Controls.Add(Me.Frame10)
        Me.Frame9.Controls.Add(Me.Frame5)
        Me.Frame9.Controls.Add(Me.Frame8)
        Me.Frame9.Controls.Add(Me.Frame6)
        Me.Frame9.Controls.Add(Me.Frame3)
        Me.Frame9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Frame9.Location = New System.Drawing.Point(8, 169)
        Me.Frame9.Name = "Frame9"
        Me.Frame9.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame9.Size = New System.Drawing.Size(592, 303)
        Me.Frame9.TabIndex = 2
        Me.Frame9.TabStop = False
        Me.Frame9.Text = "Set test criteria"
        '
        'Frame7
        '
        Me.Frame7.BackColor = System.Drawing.Color.Cyan
        Me.Frame7.Controls.Add(Me.ContentList)
        Me.Frame7.Controls.Add(Me.VocabSel)
        Me.Frame7.Controls.Add(Me.Label8)
        Me.Frame7.Controls.Add(Me.Label1)
        Me.Frame7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame7.Location = New System.Drawing.Point(8, 168)
        Me.Frame7.Name = "Frame7"
        Me.Frame7.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame7.Size = New System.Drawing.Size(495, 64)
        Me.Frame7.TabIndex = 47
        Me.Frame7.TabStop = False
        '
        'ContentList
        '
        Me.ContentList.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ContentList.Cursor = System.Windows.Forms.Cursors.Default
        Me.ContentList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ContentList.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContentList.ForeColor = System.Drawing.Color.Blue
        Me.ContentList.Location = New System.Drawing.Point(104, 36)
        Me.ContentList.Name = "ContentList"
        Me.ContentList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ContentList.Size = New System.Drawing.Size(385, 23)
        Me.ContentList.Sorted = True
        Me.ContentList.TabIndex = 49
        '
        'VocabSel
        '
        Me.VocabSel.AcceptsReturn = True
        Me.VocabSel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.VocabSel.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VocabSel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VocabSel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VocabSel.Location = New System.Drawing.Point(104, 11)
        Me.VocabSel.MaxLength = 0
        Me.VocabSel.Name = "VocabSel"
        Me.VocabSel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VocabSel.Size = New System.Drawing.Size(385, 21)
        Me.VocabSel.TabIndex = 48
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Cyan
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(8, 40)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(97, 17)
        Me.Label8.TabIndex = 51
        Me.Label8.Text = "Vocab contents"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Cyan
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(8, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(97, 17)
        Me.Label1.TabIndex = 50
        Me.Label1.Text = "Vocabularies"
        '
        'Frame10
        '
        Me.Frame10.BackColor = System.Drawing.Color.Cyan
        Me.Frame10.Controls.Add(Me._LevelSel_3)
        Me.Frame10.Controls.Add(Me._LevelSel_0)
        Me.Frame10.Controls.Add(Me._LevelSel_1)
        Me.Frame10.Controls.Add(Me._LevelSel_2)
        Me.Frame10.Controls.Add(Me._LevelSel_4)
        Me.Frame10.Controls.Add(Me._SynSel1_0)
        Me.Frame10.Controls.Add(Me._SynSel1_1)
        Me.Frame10.Controls.Add(Me._SynSel2_0)
        Me.Frame10.Controls.Add(Me._SynSel1_2)
        Me.Frame10.Controls.Add(Me._SynSel2_1)
        Me.Frame10.Controls.Add(Me._SynSel2_2)
        Me.Frame10.Controls.Add(Me._LevelSel_5)
        Me.Frame10.Controls.Add(Me._LevelSel_6)
        Me.Frame10.Controls.Add(Me._SynSel2_3)
        Me.Frame10.Controls.Add(Me._SynSel2_4)
        Me.Frame10.Controls.Add(Me.PassiveOnly)
        Me.Frame10.Controls.Add(Me.NoPersPron)
        Me.Frame10.Controls.Add(Me.vPerfect)
        Me.Frame10.Controls.Add(Me.NoNeuter)
        Me.Frame10.Controls.Add(Me._LevelInfo_3)
        Me.Frame10.Controls.Add(Me._LevelInfo_0)
        Me.Frame10.Controls.Add(Me._LevelInfo_1)
        Me.Frame10.Controls.Add(Me._LevelInfo_2)
        Me.Frame10.Controls.Add(Me._LevelInfo_4)
        Me.Frame10.Controls.Add(Me._LevelInfo_5)
        Me.Frame10.Controls.Add(Me._LevelInfo_6)
        Me.Frame10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Frame10.Location = New System.Drawing.Point(8, 16)
        Me.Frame10.Name = "Frame10"
        Me.Frame10.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame10.Size = New System.Drawing.Size(576, 150)
        Me.Frame10.TabIndex = 20
        Me.Frame10.TabStop = False
        '
        '_LevelSel_3
        '
        Me._LevelSel_3.BackColor = System.Drawing.Color.Cyan
        Me._LevelSel_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._LevelSel_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LevelSel_3.ForeColor = System.Drawing.Color.Blue
        Me._LevelSel_3.Location = New System.Drawing.Point(8, 64)
        Me._LevelSel_3.Name = "_LevelSel_3"
        Me._LevelSel_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LevelSel_3.Size = New System.Drawing.Size(113, 18)
        Me._LevelSel_3.TabIndex = 39
        Me._LevelSel_3.TabStop = True
        Me._LevelSel_3.Text = "4. C.E. Level 1 b"
        Me._LevelSel_3.UseVisualStyleBackColor = False
        '
        '_LevelSel_0
        '
        Me._LevelSel_0.BackColor = System.Drawing.Color.Cyan
        Me._LevelSel_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._LevelSel_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LevelSel_0.ForeColor = System.Drawing.Color.Blue
        Me._LevelSel_0.Location = New System.Drawing.Point(8, 16)
        Me._LevelSel_0.Name = "_LevelSel_0"
        Me._LevelSel_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LevelSel_0.Size = New System.Drawing.Size(105, 18)
        Me._LevelSel_0.TabIndex = 38
        Me._LevelSel_0.TabStop = True
        Me._LevelSel_0.Text = "1. Beginner"
        Me._LevelSel_0.UseVisualStyleBackColor = False
        '
        '_LevelSel_1
        '
        Me._LevelSel_1.BackColor = System.Drawing.Color.Cyan
        Me._LevelSel_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._LevelSel_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LevelSel_1.ForeColor = System.Drawing.Color.Blue
        Me._LevelSel_1.Location = New System.Drawing.Point(8, 32)
        Me._LevelSel_1.Name = "_LevelSel_1"
        Me._LevelSel_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LevelSel_1.Size = New System.Drawing.Size(105, 18)
        Me._LevelSel_1.TabIndex = 37
        Me._LevelSel_1.TabStop = True
        Me._LevelSel_1.Text = "2. Elementary"
        Me._LevelSel_1.UseVisualStyleBackColor = False
        '
        '_LevelSel_2
        '
        Me._LevelSel_2.BackColor = System.Drawing.Color.Cyan
        Me._LevelSel_2.Checked = True
        Me._LevelSel_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._LevelSel_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LevelSel_2.ForeColor = System.Drawing.Color.Blue
        Me._LevelSel_2.Location = New System.Drawing.Point(8, 48)
        Me._LevelSel_2.Name = "_LevelSel_2"
        Me._LevelSel_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LevelSel_2.Size = New System.Drawing.Size(113, 18)
        Me._LevelSel_2.TabIndex = 36
        Me._LevelSel_2.TabStop = True
        Me._LevelSel_2.Text = "3. C.E. Level 1 a"
        Me._LevelSel_2.UseVisualStyleBackColor = False
        '
        '_LevelSel_4
        '
        Me._LevelSel_4.BackColor = System.Drawing.Color.Cyan
        Me._LevelSel_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._LevelSel_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LevelSel_4.ForeColor = System.Drawing.Color.Blue
        Me._LevelSel_4.Location = New System.Drawing.Point(8, 80)
        Me._LevelSel_4.Name = "_LevelSel_4"
        Me._LevelSel_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LevelSel_4.Size = New System.Drawing.Size(105, 18)
        Me._LevelSel_4.TabIndex = 35
        Me._LevelSel_4.TabStop = True
        Me._LevelSel_4.Text = "5. C.E. Level 2"
        Me._LevelSel_4.UseVisualStyleBackColor = False
        '
        '_SynSel1_0
        '
        Me._SynSel1_0.BackColor = System.Drawing.Color.Cyan
        Me._SynSel1_0.Checked = True
        Me._SynSel1_0.CheckState = System.Windows.Forms.CheckState.Checked
        Me._SynSel1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._SynSel1_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._SynSel1_0.ForeColor = System.Drawing.Color.Blue
        Me._SynSel1_0.Location = New System.Drawing.Point(424, 16)
        Me._SynSel1_0.Name = "_SynSel1_0"
        Me._SynSel1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._SynSel1_0.Size = New System.Drawing.Size(145, 18)
        Me._SynSel1_0.TabIndex = 34
        Me._SynSel1_0.Text = "Subject Verb"
        Me._SynSel1_0.UseVisualStyleBackColor = False
        '
        '_SynSel1_1
        '
        Me._SynSel1_1.BackColor = System.Drawing.Color.Cyan
        Me._SynSel1_1.Checked = True
        Me._SynSel1_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me._SynSel1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._SynSel1_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._SynSel1_1.ForeColor = System.Drawing.Color.Blue
        Me._SynSel1_1.Location = New System.Drawing.Point(424, 32)
        Me._SynSel1_1.Name = "_SynSel1_1"
        Me._SynSel1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._SynSel1_1.Size = New System.Drawing.Size(145, 18)
        Me._SynSel1_1.TabIndex = 33
        Me._SynSel1_1.Text = "Subject Verb Object"
        Me._SynSel1_1.UseVisualStyleBackColor = False
        '
        '_SynSel2_0
        '
        Me._SynSel2_0.BackColor = System.Drawing.Color.Cyan
        Me._SynSel2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._SynSel2_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._SynSel2_0.ForeColor = System.Drawing.Color.Blue
        Me._SynSel2_0.Location = New System.Drawing.Point(424, 64)
        Me._SynSel2_0.Name = "_SynSel2_0"
        Me._SynSel2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._SynSel2_0.Size = New System.Drawing.Size(145, 18)
        Me._SynSel2_0.TabIndex = 32
        Me._SynSel2_0.Text = "+ Negative"
        Me._SynSel2_0.UseVisualStyleBackColor = False
        '
        '_SynSel1_2
        '
        Me._SynSel1_2.BackColor = System.Drawing.Color.Cyan
        Me._SynSel1_2.Checked = True
        Me._SynSel1_2.CheckState = System.Windows.Forms.CheckState.Checked
        Me._SynSel1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._SynSel1_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._SynSel1_2.ForeColor = System.Drawing.Color.Blue
        Me._SynSel1_2.Location = New System.Drawing.Point(424, 48)
        Me._SynSel1_2.Name = "_SynSel1_2"
        Me._SynSel1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._SynSel1_2.Size = New System.Drawing.Size(145, 18)
        Me._SynSel1_2.TabIndex = 31
        Me._SynSel1_2.Text = "(Subject) Verb Object"
        Me._SynSel1_2.UseVisualStyleBackColor = False
        '
        '_SynSel2_1
        '
        Me._SynSel2_1.BackColor = System.Drawing.Color.Cyan
        Me._SynSel2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._SynSel2_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._SynSel2_1.ForeColor = System.Drawing.Color.Blue
        Me._SynSel2_1.Location = New System.Drawing.Point(424, 96)
        Me._SynSel2_1.Name = "_SynSel2_1"
        Me._SynSel2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._SynSel2_1.Size = New System.Drawing.Size(145, 18)
        Me._SynSel2_1.TabIndex = 30
        Me._SynSel2_1.Text = "+ Imperative"
        Me._SynSel2_1.UseVisualStyleBackColor = False
        '
        '_SynSel2_2
        '
        Me._SynSel2_2.BackColor = System.Drawing.Color.Cyan
        Me._SynSel2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._SynSel2_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._SynSel2_2.ForeColor = System.Drawing.Color.Blue
        Me._SynSel2_2.Location = New System.Drawing.Point(424, 112)
        Me._SynSel2_2.Name = "_SynSel2_2"
        Me._SynSel2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._SynSel2_2.Size = New System.Drawing.Size(145, 18)
        Me._SynSel2_2.TabIndex = 29
        Me._SynSel2_2.Text = "+ Rest"
        Me._SynSel2_2.UseVisualStyleBackColor = False
        '
        '_LevelSel_5
        '
        Me._LevelSel_5.BackColor = System.Drawing.Color.Cyan
        Me._LevelSel_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._LevelSel_5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LevelSel_5.ForeColor = System.Drawing.Color.Blue
        Me._LevelSel_5.Location = New System.Drawing.Point(8, 96)
        Me._LevelSel_5.Name = "_LevelSel_5"
        Me._LevelSel_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LevelSel_5.Size = New System.Drawing.Size(105, 18)
        Me._LevelSel_5.TabIndex = 28
        Me._LevelSel_5.TabStop = True
        Me._LevelSel_5.Text = "6. C.E. Level 3"
        Me._LevelSel_5.UseVisualStyleBackColor = False
        '
        '_LevelSel_6
        '
        Me._LevelSel_6.BackColor = System.Drawing.Color.Cyan
        Me._LevelSel_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._LevelSel_6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LevelSel_6.ForeColor = System.Drawing.Color.Blue
        Me._LevelSel_6.Location = New System.Drawing.Point(8, 112)
        Me._LevelSel_6.Name = "_LevelSel_6"
        Me._LevelSel_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LevelSel_6.Size = New System.Drawing.Size(105, 18)
        Me._LevelSel_6.TabIndex = 27
        Me._LevelSel_6.TabStop = True
        Me._LevelSel_6.Text = "7. C.S. Level"
        Me._LevelSel_6.UseVisualStyleBackColor = False
        '
        '_SynSel2_3
        '
        Me._SynSel2_3.BackColor = System.Drawing.Color.Cyan
        Me._SynSel2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._SynSel2_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._SynSel2_3.ForeColor = System.Drawing.Color.Blue
        Me._SynSel2_3.Location = New System.Drawing.Point(424, 80)
        Me._SynSel2_3.Name = "_SynSel2_3"
        Me._SynSel2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._SynSel2_3.Size = New System.Drawing.Size(145, 18)
        Me._SynSel2_3.TabIndex = 26
        Me._SynSel2_3.Text = "+ Question"
        Me._SynSel2_3.UseVisualStyleBackColor = False
        '
        '_SynSel2_4
        '
        Me._SynSel2_4.BackColor = System.Drawing.Color.Cyan
        Me._SynSel2_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._SynSel2_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._SynSel2_4.ForeColor = System.Drawing.Color.Blue
        Me._SynSel2_4.Location = New System.Drawing.Point(424, 128)
        Me._SynSel2_4.Name = "_SynSel2_4"
        Me._SynSel2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._SynSel2_4.Size = New System.Drawing.Size(145, 18)
        Me._SynSel2_4.TabIndex = 25
        Me._SynSel2_4.Text = "+ Adjective"
        Me._SynSel2_4.UseVisualStyleBackColor = False
        '
        'PassiveOnly
        '
        Me.PassiveOnly.BackColor = System.Drawing.Color.Cyan
        Me.PassiveOnly.Cursor = System.Windows.Forms.Cursors.Default
        Me.PassiveOnly.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PassiveOnly.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PassiveOnly.Location = New System.Drawing.Point(224, 96)
        Me.PassiveOnly.Name = "PassiveOnly"
        Me.PassiveOnly.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PassiveOnly.Size = New System.Drawing.Size(169, 17)
        Me.PassiveOnly.TabIndex = 24
        Me.PassiveOnly.Text = "Passive / Deponent only"
        Me.PassiveOnly.UseVisualStyleBackColor = False
        '
        'NoPersPron
        '
        Me.NoPersPron.BackColor = System.Drawing.Color.Cyan
        Me.NoPersPron.Cursor = System.Windows.Forms.Cursors.Default
        Me.NoPersPron.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoPersPron.ForeColor = System.Drawing.Color.Red
        Me.NoPersPron.Location = New System.Drawing.Point(224, 112)
        Me.NoPersPron.Name = "NoPersPron"
        Me.NoPersPron.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NoPersPron.Size = New System.Drawing.Size(169, 17)
        Me.NoPersPron.TabIndex = 23
        Me.NoPersPron.Text = "No Personal Pronouns"
        Me.NoPersPron.UseVisualStyleBackColor = False
        '
        'vPerfect
        '
        Me.vPerfect.BackColor = System.Drawing.Color.Cyan
        Me.vPerfect.Checked = True
        Me.vPerfect.CheckState = System.Windows.Forms.CheckState.Checked
        Me.vPerfect.Cursor = System.Windows.Forms.Cursors.Default
        Me.vPerfect.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vPerfect.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.vPerfect.Location = New System.Drawing.Point(296, 48)
        Me.vPerfect.Name = "vPerfect"
        Me.vPerfect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.vPerfect.Size = New System.Drawing.Size(113, 17)
        Me.vPerfect.TabIndex = 22
        Me.vPerfect.Text = "-v- Perfect only"
        Me.vPerfect.UseVisualStyleBackColor = False
        '
        'NoNeuter
        '
        Me.NoNeuter.BackColor = System.Drawing.Color.Cyan
        Me.NoNeuter.Cursor = System.Windows.Forms.Cursors.Default
        Me.NoNeuter.Enabled = False
        Me.NoNeuter.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoNeuter.ForeColor = System.Drawing.Color.Red
        Me.NoNeuter.Location = New System.Drawing.Point(224, 128)
        Me.NoNeuter.Name = "NoNeuter"
        Me.NoNeuter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NoNeuter.Size = New System.Drawing.Size(185, 17)
        Me.NoNeuter.TabIndex = 21
        Me.NoNeuter.Text = "No Neuter Subject or Object"
        Me.NoNeuter.UseVisualStyleBackColor = False
        Me.NoNeuter.Visible = False
        '
        '_LevelInfo_3
        '
        Me._LevelInfo_3.BackColor = System.Drawing.Color.Cyan
        Me._LevelInfo_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._LevelInfo_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LevelInfo_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._LevelInfo_3.Location = New System.Drawing.Point(124, 64)
        Me._LevelInfo_3.Name = "_LevelInfo_3"
        Me._LevelInfo_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LevelInfo_3.Size = New System.Drawing.Size(257, 17)
        Me._LevelInfo_3.TabIndex = 46
        Me._LevelInfo_3.Text = "+ Indirect Object Sing./Plur.; ego, tu Object"
        Me._LevelInfo_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_LevelInfo_0
        '
        Me._LevelInfo_0.BackColor = System.Drawing.Color.Cyan
        Me._LevelInfo_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._LevelInfo_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LevelInfo_0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._LevelInfo_0.Location = New System.Drawing.Point(124, 16)
        Me._LevelInfo_0.Name = "_LevelInfo_0"
        Me._LevelInfo_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LevelInfo_0.Size = New System.Drawing.Size(257, 17)
        Me._LevelInfo_0.TabIndex = 45
        Me._LevelInfo_0.Text = "Present Tense; Subject / Object Singular"
        Me._LevelInfo_0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_LevelInfo_1
        '
        Me._LevelInfo_1.BackColor = System.Drawing.Color.Cyan
        Me._LevelInfo_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._LevelInfo_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LevelInfo_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._LevelInfo_1.Location = New System.Drawing.Point(124, 32)
        Me._LevelInfo_1.Name = "_LevelInfo_1"
        Me._LevelInfo_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LevelInfo_1.Size = New System.Drawing.Size(167, 17)
        Me._LevelInfo_1.TabIndex = 44
        Me._LevelInfo_1.Text = "+ Subject / Object Plural"
        Me._LevelInfo_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_LevelInfo_2
        '
        Me._LevelInfo_2.BackColor = System.Drawing.Color.Cyan
        Me._LevelInfo_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._LevelInfo_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LevelInfo_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._LevelInfo_2.Location = New System.Drawing.Point(124, 48)
        Me._LevelInfo_2.Name = "_LevelInfo_2"
        Me._LevelInfo_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LevelInfo_2.Size = New System.Drawing.Size(167, 17)
        Me._LevelInfo_2.TabIndex = 43
        Me._LevelInfo_2.Text = "+ Imperfect / Perfect Tenses"
        Me._LevelInfo_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_LevelInfo_4
        '
        Me._LevelInfo_4.BackColor = System.Drawing.Color.Cyan
        Me._LevelInfo_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._LevelInfo_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LevelInfo_4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._LevelInfo_4.Location = New System.Drawing.Point(124, 80)
        Me._LevelInfo_4.Name = "_LevelInfo_4"
        Me._LevelInfo_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LevelInfo_4.Size = New System.Drawing.Size(257, 17)
        Me._LevelInfo_4.TabIndex = 42
        Me._LevelInfo_4.Text = "+ Future / Pluperfect; ego, tu, is/ea/id; hic, ille"
        Me._LevelInfo_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_LevelInfo_5
        '
        Me._LevelInfo_5.BackColor = System.Drawing.Color.Cyan
        Me._LevelInfo_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._LevelInfo_5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LevelInfo_5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._LevelInfo_5.Location = New System.Drawing.Point(124, 96)
        Me._LevelInfo_5.Name = "_LevelInfo_5"
        Me._LevelInfo_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LevelInfo_5.Size = New System.Drawing.Size(93, 17)
        Me._LevelInfo_5.TabIndex = 41
        Me._LevelInfo_5.Text = "+ Passive; quis"
        Me._LevelInfo_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_LevelInfo_6
        '
        Me._LevelInfo_6.BackColor = System.Drawing.Color.Cyan
        Me._LevelInfo_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._LevelInfo_6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LevelInfo_6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._LevelInfo_6.Location = New System.Drawing.Point(124, 112)
        Me._LevelInfo_6.Name = "_LevelInfo_6"
        Me._LevelInfo_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LevelInfo_6.Size = New System.Drawing.Size(93, 17)
        Me._LevelInfo_6.TabIndex = 40
        Me._LevelInfo_6.Text = "+ Deponent"
        Me._LevelInfo_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.Color.Cyan
        Me.Frame5.Controls.Add(Me.MusicOn)
        Me.Frame5.Controls.Add(Me.SoundOn)
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(510, 168)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame5.Size = New System.Drawing.Size(74, 63)
        Me.Frame5.TabIndex = 17
        Me.Frame5.TabStop = False
        '
        'MusicOn
        '
        Me.MusicOn.BackColor = System.Drawing.Color.Cyan
        Me.MusicOn.Cursor = System.Windows.Forms.Cursors.Default
        Me.MusicOn.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MusicOn.ForeColor = System.Drawing.Color.Blue
        Me.MusicOn.Location = New System.Drawing.Point(8, 12)
        Me.MusicOn.Name = "MusicOn"
        Me.MusicOn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MusicOn.Size = New System.Drawing.Size(61, 17)
        Me.MusicOn.TabIndex = 19
        Me.MusicOn.Text = "Music"
        Me.MusicOn.UseVisualStyleBackColor = False
        '
        'SoundOn
        '
        Me.SoundOn.BackColor = System.Drawing.Color.Cyan
        Me.SoundOn.Checked = True
        Me.SoundOn.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SoundOn.Cursor = System.Windows.Forms.Cursors.Default
        Me.SoundOn.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SoundOn.ForeColor = System.Drawing.Color.Blue
        Me.SoundOn.Location = New System.Drawing.Point(8, 28)
        Me.SoundOn.Name = "SoundOn"
        Me.SoundOn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SoundOn.Size = New System.Drawing.Size(63, 17)
        Me.SoundOn.TabIndex = 18
        Me.SoundOn.Text = "Sound"
        Me.SoundOn.UseVisualStyleBackColor = False
        '
        'Frame8
        '
        Me.Frame8.BackColor = System.Drawing.Color.Cyan
        Me.Frame8.Controls.Add(Me._NumQSel_2)
        Me.Frame8.Controls.Add(Me._NumQSel_1)
        Me.Frame8.Controls.Add(Me._NumQSel_0)
        Me.Frame8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame8.Location = New System.Drawing.Point(8, 232)
        Me.Frame8.Name = "Frame8"
        Me.Frame8.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame8.Size = New System.Drawing.Size(337, 31)
        Me.Frame8.TabIndex = 13
        Me.Frame8.TabStop = False
        '
        '_NumQSel_2
        '
        Me._NumQSel_2.BackColor = System.Drawing.Color.Cyan
        Me._NumQSel_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._NumQSel_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._NumQSel_2.ForeColor = System.Drawing.Color.Blue
        Me._NumQSel_2.Location = New System.Drawing.Point(232, 10)
        Me._NumQSel_2.Name = "_NumQSel_2"
        Me._NumQSel_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._NumQSel_2.Size = New System.Drawing.Size(97, 17)
        Me._NumQSel_2.TabIndex = 16
        Me._NumQSel_2.TabStop = True
        Me._NumQSel_2.Text = "Unlimited"
        Me._NumQSel_2.UseVisualStyleBackColor = False
        '
        '_NumQSel_1
        '
        Me._NumQSel_1.BackColor = System.Drawing.Color.Cyan
        Me._NumQSel_1.Checked = True
        Me._NumQSel_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._NumQSel_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._NumQSel_1.ForeColor = System.Drawing.Color.Blue
        Me._NumQSel_1.Location = New System.Drawing.Point(120, 10)
        Me._NumQSel_1.Name = "_NumQSel_1"
        Me._NumQSel_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._NumQSel_1.Size = New System.Drawing.Size(101, 17)
        Me._NumQSel_1.TabIndex = 15
        Me._NumQSel_1.TabStop = True
        Me._NumQSel_1.Text = "20 questions"
        Me._NumQSel_1.UseVisualStyleBackColor = False
        '
        '_NumQSel_0
        '
        Me._NumQSel_0.BackColor = System.Drawing.Color.Cyan
        Me._NumQSel_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._NumQSel_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._NumQSel_0.ForeColor = System.Drawing.Color.Blue
        Me._NumQSel_0.Location = New System.Drawing.Point(8, 10)
        Me._NumQSel_0.Name = "_NumQSel_0"
        Me._NumQSel_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._NumQSel_0.Size = New System.Drawing.Size(101, 17)
        Me._NumQSel_0.TabIndex = 14
        Me._NumQSel_0.TabStop = True
        Me._NumQSel_0.Text = "10 questions"
        Me._NumQSel_0.UseVisualStyleBackColor = False
        '
        'Frame6
        '
        Me.Frame6.BackColor = System.Drawing.Color.Cyan
        Me.Frame6.Controls.Add(Me._TimeSel_1)
        Me.Frame6.Controls.Add(Me._TimeSel_0)
        Me.Frame6.Controls.Add(Me._TimeSel_2)
        Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame6.Location = New System.Drawing.Point(8, 264)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame6.Size = New System.Drawing.Size(337, 31)
        Me.Frame6.TabIndex = 9
        Me.Frame6.TabStop = False
        '
        '_TimeSel_1
        '
        Me._TimeSel_1.BackColor = System.Drawing.Color.Cyan
        Me._TimeSel_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._TimeSel_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._TimeSel_1.ForeColor = System.Drawing.Color.Blue
        Me._TimeSel_1.Location = New System.Drawing.Point(120, 10)
        Me._TimeSel_1.Name = "_TimeSel_1"
        Me._TimeSel_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._TimeSel_1.Size = New System.Drawing.Size(101, 17)
        Me._TimeSel_1.TabIndex = 12
        Me._TimeSel_1.TabStop = True
        Me._TimeSel_1.Text = "Timed (easy)"
        Me._TimeSel_1.UseVisualStyleBackColor = False
        '
        '_TimeSel_0
        '
        Me._TimeSel_0.BackColor = System.Drawing.Color.Cyan
        Me._TimeSel_0.Checked = True
        Me._TimeSel_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._TimeSel_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._TimeSel_0.ForeColor = System.Drawing.Color.Blue
        Me._TimeSel_0.Location = New System.Drawing.Point(8, 8)
        Me._TimeSel_0.Name = "_TimeSel_0"
        Me._TimeSel_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._TimeSel_0.Size = New System.Drawing.Size(97, 17)
        Me._TimeSel_0.TabIndex = 11
        Me._TimeSel_0.TabStop = True
        Me._TimeSel_0.Text = "Untimed"
        Me._TimeSel_0.UseVisualStyleBackColor = False
        '
        '_TimeSel_2
        '
        Me._TimeSel_2.BackColor = System.Drawing.Color.Cyan
        Me._TimeSel_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._TimeSel_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._TimeSel_2.ForeColor = System.Drawing.Color.Blue
        Me._TimeSel_2.Location = New System.Drawing.Point(232, 10)
        Me._TimeSel_2.Name = "_TimeSel_2"
        Me._TimeSel_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._TimeSel_2.Size = New System.Drawing.Size(97, 17)
        Me._TimeSel_2.TabIndex = 10
        Me._TimeSel_2.TabStop = True
        Me._TimeSel_2.Text = "Timed (hard)"
        Me._TimeSel_2.UseVisualStyleBackColor = False
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.Color.Cyan
        Me.Frame3.Controls.Add(Me.TransHint)
        Me.Frame3.Controls.Add(Me.EndHighL)
        Me.Frame3.Controls.Add(Me.EndHighE)
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(350, 232)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(234, 63)
        Me.Frame3.TabIndex = 3
        Me.Frame3.TabStop = False
        '
        'TransHint
        '
        Me.TransHint.BackColor = System.Drawing.Color.Cyan
        Me.TransHint.Checked = True
        Me.TransHint.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TransHint.Cursor = System.Windows.Forms.Cursors.Default
        Me.TransHint.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TransHint.ForeColor = System.Drawing.Color.Blue
        Me.TransHint.Location = New System.Drawing.Point(8, 44)
        Me.TransHint.Name = "TransHint"
        Me.TransHint.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TransHint.Size = New System.Drawing.Size(197, 17)
        Me.TransHint.TabIndex = 67
        Me.TransHint.Text = "Show translation hints"
        Me.TransHint.UseVisualStyleBackColor = False
        '
        'EndHighL
        '
        Me.EndHighL.BackColor = System.Drawing.Color.Cyan
        Me.EndHighL.Checked = True
        Me.EndHighL.CheckState = System.Windows.Forms.CheckState.Checked
        Me.EndHighL.Cursor = System.Windows.Forms.Cursors.Default
        Me.EndHighL.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EndHighL.ForeColor = System.Drawing.Color.Blue
        Me.EndHighL.Location = New System.Drawing.Point(8, 11)
        Me.EndHighL.Name = "EndHighL"
        Me.EndHighL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EndHighL.Size = New System.Drawing.Size(197, 17)
        Me.EndHighL.TabIndex = 5
        Me.EndHighL.Text = "Highlight Latin endings"
        Me.EndHighL.UseVisualStyleBackColor = False
        '
        'EndHighE
        '
        Me.EndHighE.BackColor = System.Drawing.Color.Cyan
        Me.EndHighE.Checked = True
        Me.EndHighE.CheckState = System.Windows.Forms.CheckState.Checked
        Me.EndHighE.Cursor = System.Windows.Forms.Cursors.Default
        Me.EndHighE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EndHighE.ForeColor = System.Drawing.Color.Blue
        Me.EndHighE.Location = New System.Drawing.Point(8, 28)
        Me.EndHighE.Name = "EndHighE"
        Me.EndHighE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EndHighE.Size = New System.Drawing.Size(197, 17)
        Me.EndHighE.TabIndex = 4
        Me.EndHighE.Text = "Highlight English endings"
        Me.EndHighE.UseVisualStyleBackColor = False
        '
        'PrintSentences
        '
        Me.PrintSentences.BackColor = System.Drawing.Color.Yellow
        Me.PrintSentences.Cursor = System.Windows.Forms.Cursors.Default
        Me.PrintSentences.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintSentences.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PrintSentences.Location = New System.Drawing.Point(226, 542)
        Me.PrintSentences.Name = "PrintSentences"
        Me.PrintSentences.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PrintSentences.Size = New System.Drawing.Size(164, 36)
        Me.PrintSentences.TabIndex = 1
        Me.PrintSentences.Text = "Print 25 Sentences"
        Me.PrintSentences.UseVisualStyleBackColor = False
        '
        'DemoInfo
        '
        Me.DemoInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DemoInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DemoInfo.Cursor = System.Windows.Forms.Cursors.Default
        Me.DemoInfo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DemoInfo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DemoInfo.Location = New System.Drawing.Point(20, 21)
        Me.DemoInfo.Name = "DemoInfo"
        Me.DemoInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DemoInfo.Size = New System.Drawing.Size(81, 35)
        Me.DemoInfo.TabIndex = 64
        Me.DemoInfo.Text = "Demo Version"
        Me.DemoInfo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Header
        '
        Me.Header.BackColor = System.Drawing.Color.Yellow
        Me.Header.Cursor = System.Windows.Forms.Cursors.Default
        Me.Header.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Header.ForeColor = System.Drawing.Color.Blue
        Me.Header.Location = New System.Drawing.Point(16, 9)
        Me.Header.Name = "Header"
        Me.Header.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Header.Size = New System.Drawing.Size(577, 37)
        Me.Header.TabIndex = 66
        Me.Header.Text = "Sententiae Latinae"
        Me.Header.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Author
        '
        Me.Author.BackColor = System.Drawing.Color.Yellow
        Me.Author.Cursor = System.Windows.Forms.Cursors.Default
        Me.Author.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Author.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Author.Location = New System.Drawing.Point(16, 49)
        Me.Author.Name = "Author"
        Me.Author.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Author.Size = New System.Drawing.Size(577, 17)
        Me.Author.TabIndex = 65
        Me.Author.Text = "© Alex Sample (06.05.07)"
        Me.Author.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LicenceExpiry
        '
        Me.LicenceExpiry.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LicenceExpiry.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LicenceExpiry.Cursor = System.Windows.Forms.Cursors.Default
        Me.LicenceExpiry.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LicenceExpiry.ForeColor = System.Drawing.Color.Red
        Me.LicenceExpiry.Location = New System.Drawing.Point(8, 684)
        Me.LicenceExpiry.Name = "LicenceExpiry"
        Me.LicenceExpiry.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LicenceExpiry.Size = New System.Drawing.Size(592, 21)
        Me.LicenceExpiry.TabIndex = 63
        Me.LicenceExpiry.Text = "The time limit for use of this software expires in 30 days."
        Me.LicenceExpiry.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.HeadBorder})
        Me.ShapeContainer1.Size = New System.Drawing.Size(608, 594)
        Me.ShapeContainer1.TabIndex = 67
        Me.ShapeContainer1.TabStop = False
        '
        'HeadBorder
        '
        Me.HeadBorder.BackColor = System.Drawing.Color.Yellow
        Me.HeadBorder.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.HeadBorder.BorderColor = System.Drawing.Color.Red
        Me.HeadBorder.BorderWidth = 2
        Me.HeadBorder.CornerRadius = 7
        Me.HeadBorder.FillColor = System.Drawing.Color.Yellow
        Me.HeadBorder.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.HeadBorder.Location = New System.Drawing.Point(8, 8)
        Me.HeadBorder.Name = "HeadBorder"
        Me.HeadBorder.Size = New System.Drawing.Size(593, 61)
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintDocument1
        '
        '
        'PageSetupDialog1
        '
        Me.PageSetupDialog1.Document = Me.PrintDocument1
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuHelp})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(608, 24)
        Me.MainMenu1.TabIndex = 56
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(37, 20)
        Me.mnuFile.Text = "&File"
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(93, 22)
        Me.mnuExit.Text = "E&xit"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSearch, Me._mnuLine1_1, Me.mnuPurchase, Me._mnuLine2_1, Me.mnuAbout})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(44, 20)
        Me.mnuHelp.Text = "&Help"
        '
        'mnuSearch
        '
        Me.mnuSearch.Name = "mnuSearch"
        Me.mnuSearch.Size = New System.Drawing.Size(225, 22)
        Me.mnuSearch.Text = "&Search For Help On ..."
        '
        '_mnuLine1_1
        '
        Me._mnuLine1_1.Name = "_mnuLine1_1"
        Me._mnuLine1_1.Size = New System.Drawing.Size(222, 6)
        '
        'mnuPurchase
        '
        Me.mnuPurchase.Name = "mnuPurchase"
        Me.mnuPurchase.Size = New System.Drawing.Size(225, 22)
        Me.mnuPurchase.Text = "Sententia Latinae full version"
        '
        '_mnuLine2_1
        '
        Me._mnuLine2_1.Name = "_mnuLine2_1"
        Me._mnuLine2_1.Size = New System.Drawing.Size(222, 6)
        '
        'mnuAbout
        '
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.Size = New System.Drawing.Size(225, 22)
        Me.mnuAbout.Text = "&About Sententiae Latinae"
        '
        'HelpProvider1
        '
        '
        'SetUp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(608, 617)
        Me.Controls.Add(Me.MainMenu1)
        Me.Controls.Add(Me.MainFrame)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "SetUp"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sententiae Latinae Setup"
        Me.MainFrame.ResumeLayout(False)
        Me.LoadVocabFrame.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame9.ResumeLayout(False)
        Me.Frame7.ResumeLayout(False)
        Me.Frame7.PerformLayout()
        Me.Frame10.ResumeLayout(False)
        Me.Frame5.ResumeLayout(False)
        Me.Frame8.ResumeLayout(False)
        Me.Frame6.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
