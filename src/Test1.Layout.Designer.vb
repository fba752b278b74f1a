Partial Class Test1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Test1))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ShapeContainer4 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.Shape4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.Shape2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.Shape3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.ShapeContainer3 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.Shape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.Shape5 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.HeadBorder = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.MainFrame = New System.Windows.Forms.Panel()
        Me.CoverFrame = New System.Windows.Forms.Panel()
        Me.Loading = New System.Windows.Forms.Label()
        Me.Analysis = New System.Windows.Forms.Panel()
        Me.MarkAnalysis = New System.Windows.Forms.RichTextBox()
        Me.EndHigh = New System.Windows.Forms.CheckBox()
        Me.Frame4 = New System.Windows.Forms.Panel()
        Me.QNum1a = New System.Windows.Forms.Label()
        Me.QNum2 = New System.Windows.Forms.Label()
        Me.TimeLeft1a = New System.Windows.Forms.Label()
        Me.TimeLeft2 = New System.Windows.Forms.Label()
        Me.TimeLeft1 = New System.Windows.Forms.Label()
        Me.QNum1 = New System.Windows.Forms.Label()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.Marking = New System.Windows.Forms.Panel()
        Me.MarkComments = New System.Windows.Forms.RichTextBox()
        Me.TranslationHint = New System.Windows.Forms.RichTextBox()
        Me.Question = New System.Windows.Forms.RichTextBox()
        Me.ToggleAnswers = New System.Windows.Forms.Button()
        Me.Frame5 = New System.Windows.Forms.GroupBox()
        Me.Hints1 = New System.Windows.Forms.Button()
        Me._Subject_14 = New System.Windows.Forms.Button()
        Me._Adjective_4 = New System.Windows.Forms.Button()
        Me._Rest_13 = New System.Windows.Forms.Button()
        Me._Rest_14 = New System.Windows.Forms.Button()
        Me._Adjective_3 = New System.Windows.Forms.Button()
        Me._Dative_13 = New System.Windows.Forms.Button()
        Me._Dative_14 = New System.Windows.Forms.Button()
        Me._Adjective_2 = New System.Windows.Forms.Button()
        Me._Object_13 = New System.Windows.Forms.Button()
        Me._Object_14 = New System.Windows.Forms.Button()
        Me._Adjective_1 = New System.Windows.Forms.Button()
        Me._Adjective_0 = New System.Windows.Forms.Button()
        Me._Rest_12 = New System.Windows.Forms.Button()
        Me._Rest_11 = New System.Windows.Forms.Button()
        Me._Rest_10 = New System.Windows.Forms.Button()
        Me._Rest_9 = New System.Windows.Forms.Button()
        Me._Rest_8 = New System.Windows.Forms.Button()
        Me._Rest_7 = New System.Windows.Forms.Button()
        Me._Rest_6 = New System.Windows.Forms.Button()
        Me._Dative_12 = New System.Windows.Forms.Button()
        Me._Dative_11 = New System.Windows.Forms.Button()
        Me._Dative_10 = New System.Windows.Forms.Button()
        Me._Dative_9 = New System.Windows.Forms.Button()
        Me._Dative_8 = New System.Windows.Forms.Button()
        Me._Dative_7 = New System.Windows.Forms.Button()
        Me._Dative_6 = New System.Windows.Forms.Button()
        Me._Object_10 = New System.Windows.Forms.Button()
        Me._Object_12 = New System.Windows.Forms.Button()
        Me._Object_9 = New System.Windows.Forms.Button()
        Me._Object_11 = New System.Windows.Forms.Button()
        Me._Object_8 = New System.Windows.Forms.Button()
        Me._Object_7 = New System.Windows.Forms.Button()
        Me._Object_6 = New System.Windows.Forms.Button()
        Me._Subject_13 = New System.Windows.Forms.Button()
        Me._Subject_12 = New System.Windows.Forms.Button()
        Me._Subject_11 = New System.Windows.Forms.Button()
        Me._Subject_10 = New System.Windows.Forms.Button()
        Me._Subject_9 = New System.Windows.Forms.Button()
        Me._Subject_8 = New System.Windows.Forms.Button()
        Me._Subject_7 = New System.Windows.Forms.Button()
        Me._Subject_6 = New System.Windows.Forms.Button()
        Me._Verb_19 = New System.Windows.Forms.Button()
        Me._Verb_18 = New System.Windows.Forms.Button()
        Me._Object_5 = New System.Windows.Forms.Button()
        Me._Object_4 = New System.Windows.Forms.Button()
        Me._Object_3 = New System.Windows.Forms.Button()
        Me._Object_2 = New System.Windows.Forms.Button()
        Me._Object_1 = New System.Windows.Forms.Button()
        Me._Object_0 = New System.Windows.Forms.Button()
        Me._Verb_17 = New System.Windows.Forms.Button()
        Me._Verb_16 = New System.Windows.Forms.Button()
        Me._Verb_15 = New System.Windows.Forms.Button()
        Me._Verb_8 = New System.Windows.Forms.Button()
        Me._Verb_7 = New System.Windows.Forms.Button()
        Me._Verb_6 = New System.Windows.Forms.Button()
        Me._Verb_14 = New System.Windows.Forms.Button()
        Me._Verb_13 = New System.Windows.Forms.Button()
        Me._Verb_12 = New System.Windows.Forms.Button()
        Me._Verb_11 = New System.Windows.Forms.Button()
        Me._Verb_10 = New System.Windows.Forms.Button()
        Me._Verb_9 = New System.Windows.Forms.Button()
        Me._Dative_5 = New System.Windows.Forms.Button()
        Me._Dative_4 = New System.Windows.Forms.Button()
        Me._Rest_5 = New System.Windows.Forms.Button()
        Me._Rest_4 = New System.Windows.Forms.Button()
        Me._Subject_5 = New System.Windows.Forms.Button()
        Me._Subject_4 = New System.Windows.Forms.Button()
        Me._Rest_3 = New System.Windows.Forms.Button()
        Me._Rest_2 = New System.Windows.Forms.Button()
        Me._Rest_1 = New System.Windows.Forms.Button()
        Me._Rest_0 = New System.Windows.Forms.Button()
        Me._Dative_3 = New System.Windows.Forms.Button()
        Me._Dative_2 = New System.Windows.Forms.Button()
        Me._Dative_1 = New System.Windows.Forms.Button()
        Me._Dative_0 = New System.Windows.Forms.Button()
        Me._Verb_5 = New System.Windows.Forms.Button()
        Me._Verb_4 = New System.Windows.Forms.Button()
        Me._Verb_3 = New System.Windows.Forms.Button()
        Me._Verb_2 = New System.Windows.Forms.Button()
        Me._Verb_1 = New System.Windows.Forms.Button()
        Me._Verb_0 = New System.Windows.Forms.Button()
        Me._Subject_3 = New System.Windows.Forms.Button()
        Me._Subject_2 = New System.Windows.Forms.Button()
        Me._Subject_1 = New System.Windows.Forms.Button()
        Me._Subject_0 = New System.Windows.Forms.Button()
        Me.Hints0 = New System.Windows.Forms.Label()
        Me._Syntax_1 = New System.Windows.Forms.Label()
        Me._Syntax_4 = New System.Windows.Forms.Label()
        Me._Syntax_3 = New System.Windows.Forms.Label()
        Me._Syntax_2 = New System.Windows.Forms.Label()
        Me._Syntax_0 = New System.Windows.Forms.Label()
        Me.Frame3 = New System.Windows.Forms.Panel()
        Me.Quit = New System.Windows.Forms.Button()
        Me.TestInfo2 = New System.Windows.Forms.Label()
        Me.TestInfo0 = New System.Windows.Forms.Label()
        Me.LastScore = New System.Windows.Forms.Label()
        Me.Score1 = New System.Windows.Forms.Label()
        Me.Score2 = New System.Windows.Forms.Label()
        Me.Score2a = New System.Windows.Forms.Label()
        Me.Percent = New System.Windows.Forms.Label()
        Me.Score1a = New System.Windows.Forms.Label()
        Me.LastTotal = New System.Windows.Forms.Label()
        Me.Total1 = New System.Windows.Forms.Label()
        Me.Total2 = New System.Windows.Forms.Label()
        Me.ShapeContainer5 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.Rating = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.OK = New System.Windows.Forms.Button()
        Me.AnswerUser = New System.Windows.Forms.RichTextBox()
        Me.AnswerCorrect = New System.Windows.Forms.RichTextBox()
        Me._Instruct1_1 = New System.Windows.Forms.Label()
        Me._Smiley_1 = New System.Windows.Forms.PictureBox()
        Me._Smiley_0 = New System.Windows.Forms.PictureBox()
        Me._Instruct1_0 = New System.Windows.Forms.Label()
        Me.Header = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSound = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMidi = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWave = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSearch = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.MainFrame.SuspendLayout()
        Me.CoverFrame.SuspendLayout()
        Me.Analysis.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Marking.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.Frame3.SuspendLayout()
        CType(Me._Smiley_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Smiley_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainMenu1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ShapeContainer4
        '
        Me.ShapeContainer4.Location = New System.Drawing.Point(0, 13)
        Me.ShapeContainer4.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer4.Name = "ShapeContainer4"
        Me.ShapeContainer4.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Shape4, Me.Shape2, Me.Shape3})
        Me.ShapeContainer4.Size = New System.Drawing.Size(957, 600)
        Me.ShapeContainer4.TabIndex = 130
        Me.ShapeContainer4.TabStop = False
        '
        'Shape4
        '
        Me.Shape4.BackColor = System.Drawing.Color.White
        Me.Shape4.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape4.BorderColor = System.Drawing.Color.Red
        Me.Shape4.BorderWidth = 2
        Me.Shape4.CornerRadius = 5
        Me.Shape4.FillColor = System.Drawing.Color.Black
        Me.Shape4.Location = New System.Drawing.Point(8, 139)
        Me.Shape4.Name = "Shape4"
        Me.Shape4.Size = New System.Drawing.Size(869, 41)
        '
        'Shape2
        '
        Me.Shape2.BackColor = System.Drawing.Color.Yellow
        Me.Shape2.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape2.BorderColor = System.Drawing.Color.Red
        Me.Shape2.BorderWidth = 2
        Me.Shape2.CornerRadius = 5
        Me.Shape2.FillColor = System.Drawing.Color.Black
        Me.Shape2.Location = New System.Drawing.Point(8, 43)
        Me.Shape2.Name = "Shape2"
        Me.Shape2.Size = New System.Drawing.Size(869, 41)
        '
        'Shape3
        '
        Me.Shape3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Shape3.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape3.BorderColor = System.Drawing.Color.Red
        Me.Shape3.BorderWidth = 2
        Me.Shape3.CornerRadius = 5
        Me.Shape3.FillColor = System.Drawing.Color.Black
        Me.Shape3.Location = New System.Drawing.Point(8, 91)
        Me.Shape3.Name = "Shape3"
        Me.Shape3.Size = New System.Drawing.Size(869, 41)
        '
        'ShapeContainer3
        '
        Me.ShapeContainer3.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer3.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer3.Name = "ShapeContainer3"
        Me.ShapeContainer3.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Shape1})
        Me.ShapeContainer3.Size = New System.Drawing.Size(639, 329)
        Me.ShapeContainer3.TabIndex = 125
        Me.ShapeContainer3.TabStop = False
        '
        'Shape1
        '
        Me.Shape1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Shape1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape1.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape1.BorderStyle = System.Drawing.Drawing2D.DashStyle.Custom
        Me.Shape1.FillColor = System.Drawing.Color.Black
        Me.Shape1.Location = New System.Drawing.Point(6, 6)
        Me.Shape1.Name = "Shape1"
        Me.Shape1.Size = New System.Drawing.Size(627, 317)
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Shape5})
        Me.ShapeContainer2.Size = New System.Drawing.Size(304, 329)
        Me.ShapeContainer2.TabIndex = 127
        Me.ShapeContainer2.TabStop = False
        '
        'Shape5
        '
        Me.Shape5.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Shape5.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape5.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape5.BorderStyle = System.Drawing.Drawing2D.DashStyle.Custom
        Me.Shape5.FillColor = System.Drawing.Color.Black
        Me.Shape5.Location = New System.Drawing.Point(6, 6)
        Me.Shape5.Name = "Shape5"
        Me.Shape5.Size = New System.Drawing.Size(289, 317)
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.HeadBorder})
        Me.ShapeContainer1.Size = New System.Drawing.Size(971, 716)
        Me.ShapeContainer1.TabIndex = 126
        Me.ShapeContainer1.TabStop = False
        '
        'HeadBorder
        '
        Me.HeadBorder.BackColor = System.Drawing.Color.Yellow
        Me.HeadBorder.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.HeadBorder.BorderColor = System.Drawing.Color.Red
        Me.HeadBorder.BorderWidth = 2
        Me.HeadBorder.CornerRadius = 6
        Me.HeadBorder.FillColor = System.Drawing.Color.Black
        Me.HeadBorder.Location = New System.Drawing.Point(8, 8)
        Me.HeadBorder.Name = "HeadBorder"
        Me.HeadBorder.Size = New System.Drawing.Size(957, 49)
        '
        'MainFrame
        '
        Me.MainFrame.BackColor = System.Drawing.Color.Blue
        Me.MainFrame.Controls.Add(Me.CoverFrame)
        Me.MainFrame.Controls.Add(Me.Analysis)
        Me.MainFrame.Controls.Add(Me.EndHigh)
        Me.MainFrame.Controls.Add(Me.Frame4)
        Me.MainFrame.Controls.Add(Me.Frame2)
        Me.MainFrame.Controls.Add(Me.Header)
        Me.MainFrame.Controls.Add(Me.ShapeContainer1)
        Me.MainFrame.Cursor = System.Windows.Forms.Cursors.Default
        Me.MainFrame.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MainFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MainFrame.Location = New System.Drawing.Point(0, 23)
        Me.MainFrame.Name = "MainFrame"
        Me.MainFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MainFrame.Size = New System.Drawing.Size(971, 716)
        Me.MainFrame.TabIndex = 0
        '
        'CoverFrame
        '
        Me.CoverFrame.BackColor = System.Drawing.Color.Blue
        Me.CoverFrame.Controls.Add(Me.Loading)
        Me.CoverFrame.Cursor = System.Windows.Forms.Cursors.Default
        Me.CoverFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CoverFrame.Location = New System.Drawing.Point(3, 68)
        Me.CoverFrame.Name = "CoverFrame"
        Me.CoverFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CoverFrame.Size = New System.Drawing.Size(963, 648)
        Me.CoverFrame.TabIndex = 117
        '
        'Loading
        '
        Me.Loading.BackColor = System.Drawing.Color.Blue
        Me.Loading.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loading.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Loading.ForeColor = System.Drawing.Color.Yellow
        Me.Loading.Location = New System.Drawing.Point(318, 252)
        Me.Loading.Name = "Loading"
        Me.Loading.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Loading.Size = New System.Drawing.Size(329, 41)
        Me.Loading.TabIndex = 67
        Me.Loading.Text = "Initializing - please wait ..."
        Me.Loading.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Analysis
        '
        Me.Analysis.BackColor = System.Drawing.Color.Red
        Me.Analysis.Controls.Add(Me.MarkAnalysis)
        Me.Analysis.Controls.Add(Me.ShapeContainer2)
        Me.Analysis.Cursor = System.Windows.Forms.Cursors.Default
        Me.Analysis.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Analysis.Location = New System.Drawing.Point(654, 300)
        Me.Analysis.Name = "Analysis"
        Me.Analysis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Analysis.Size = New System.Drawing.Size(304, 329)
        Me.Analysis.TabIndex = 125
        Me.Analysis.Text = "Frame1"
        Me.Analysis.Visible = False
        '
        'MarkAnalysis
        '
        Me.MarkAnalysis.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MarkAnalysis.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MarkAnalysis.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MarkAnalysis.Location = New System.Drawing.Point(12, 12)
        Me.MarkAnalysis.Name = "MarkAnalysis"
        Me.MarkAnalysis.ReadOnly = True
        Me.MarkAnalysis.Size = New System.Drawing.Size(277, 305)
        Me.MarkAnalysis.TabIndex = 126
        Me.MarkAnalysis.Text = "Analysis"
        '
        'EndHigh
        '
        Me.EndHigh.BackColor = System.Drawing.Color.Blue
        Me.EndHigh.Checked = True
        Me.EndHigh.CheckState = System.Windows.Forms.CheckState.Checked
        Me.EndHigh.Cursor = System.Windows.Forms.Cursors.Default
        Me.EndHigh.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EndHigh.ForeColor = System.Drawing.Color.Yellow
        Me.EndHigh.Location = New System.Drawing.Point(860, 64)
        Me.EndHigh.Name = "EndHigh"
        Me.EndHigh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EndHigh.Size = New System.Drawing.Size(101, 37)
        Me.EndHigh.TabIndex = 117
        Me.EndHigh.Text = "Highlighted endings"
        Me.EndHigh.UseVisualStyleBackColor = False
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.Color.Blue
        Me.Frame4.Controls.Add(Me.QNum1a)
        Me.Frame4.Controls.Add(Me.QNum2)
        Me.Frame4.Controls.Add(Me.TimeLeft1a)
        Me.Frame4.Controls.Add(Me.TimeLeft2)
        Me.Frame4.Controls.Add(Me.TimeLeft1)
        Me.Frame4.Controls.Add(Me.QNum1)
        Me.Frame4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(254, 64)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(472, 33)
        Me.Frame4.TabIndex = 15
        '
        'QNum1a
        '
        Me.QNum1a.BackColor = System.Drawing.Color.Blue
        Me.QNum1a.Cursor = System.Windows.Forms.Cursors.Default
        Me.QNum1a.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QNum1a.ForeColor = System.Drawing.Color.White
        Me.QNum1a.Location = New System.Drawing.Point(144, 4)
        Me.QNum1a.Name = "QNum1a"
        Me.QNum1a.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.QNum1a.Size = New System.Drawing.Size(65, 25)
        Me.QNum1a.TabIndex = 21
        Me.QNum1a.Text = "of 20"
        '
        'QNum2
        '
        Me.QNum2.BackColor = System.Drawing.Color.Blue
        Me.QNum2.Cursor = System.Windows.Forms.Cursors.Default
        Me.QNum2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QNum2.ForeColor = System.Drawing.Color.Yellow
        Me.QNum2.Location = New System.Drawing.Point(88, 4)
        Me.QNum2.Name = "QNum2"
        Me.QNum2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.QNum2.Size = New System.Drawing.Size(49, 25)
        Me.QNum2.TabIndex = 20
        Me.QNum2.Text = "10"
        Me.QNum2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TimeLeft1a
        '
        Me.TimeLeft1a.BackColor = System.Drawing.Color.Blue
        Me.TimeLeft1a.Cursor = System.Windows.Forms.Cursors.Default
        Me.TimeLeft1a.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TimeLeft1a.ForeColor = System.Drawing.Color.White
        Me.TimeLeft1a.Location = New System.Drawing.Point(400, 4)
        Me.TimeLeft1a.Name = "TimeLeft1a"
        Me.TimeLeft1a.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TimeLeft1a.Size = New System.Drawing.Size(57, 25)
        Me.TimeLeft1a.TabIndex = 19
        Me.TimeLeft1a.Text = "secs"
        '
        'TimeLeft2
        '
        Me.TimeLeft2.BackColor = System.Drawing.Color.Blue
        Me.TimeLeft2.Cursor = System.Windows.Forms.Cursors.Default
        Me.TimeLeft2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TimeLeft2.ForeColor = System.Drawing.Color.Yellow
        Me.TimeLeft2.Location = New System.Drawing.Point(344, 4)
        Me.TimeLeft2.Name = "TimeLeft2"
        Me.TimeLeft2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TimeLeft2.Size = New System.Drawing.Size(45, 25)
        Me.TimeLeft2.TabIndex = 18
        Me.TimeLeft2.Text = "500"
        Me.TimeLeft2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TimeLeft1
        '
        Me.TimeLeft1.BackColor = System.Drawing.Color.Blue
        Me.TimeLeft1.Cursor = System.Windows.Forms.Cursors.Default
        Me.TimeLeft1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TimeLeft1.ForeColor = System.Drawing.Color.White
        Me.TimeLeft1.Location = New System.Drawing.Point(240, 4)
        Me.TimeLeft1.Name = "TimeLeft1"
        Me.TimeLeft1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TimeLeft1.Size = New System.Drawing.Size(97, 25)
        Me.TimeLeft1.TabIndex = 17
        Me.TimeLeft1.Text = "Time left :"
        '
        'QNum1
        '
        Me.QNum1.BackColor = System.Drawing.Color.Blue
        Me.QNum1.Cursor = System.Windows.Forms.Cursors.Default
        Me.QNum1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QNum1.ForeColor = System.Drawing.Color.White
        Me.QNum1.Location = New System.Drawing.Point(0, 4)
        Me.QNum1.Name = "QNum1"
        Me.QNum1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.QNum1.Size = New System.Drawing.Size(97, 25)
        Me.QNum1.TabIndex = 16
        Me.QNum1.Text = "Question"
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.Color.Blue
        Me.Frame2.Controls.Add(Me.Marking)
        Me.Frame2.Controls.Add(Me.TranslationHint)
        Me.Frame2.Controls.Add(Me.Question)
        Me.Frame2.Controls.Add(Me.ToggleAnswers)
        Me.Frame2.Controls.Add(Me.Frame5)
        Me.Frame2.Controls.Add(Me.Frame3)
        Me.Frame2.Controls.Add(Me.OK)
        Me.Frame2.Controls.Add(Me.AnswerUser)
        Me.Frame2.Controls.Add(Me.AnswerCorrect)
        Me.Frame2.Controls.Add(Me._Instruct1_1)
        Me.Frame2.Controls.Add(Me._Smiley_1)
        Me.Frame2.Controls.Add(Me._Smiley_0)
        Me.Frame2.Controls.Add(Me._Instruct1_0)
        Me.Frame2.Controls.Add(Me.ShapeContainer4)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(8, 96)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(957, 613)
        Me.Frame2.TabIndex = 1
        Me.Frame2.TabStop = False
        '
        'Marking
        '
        Me.Marking.BackColor = System.Drawing.Color.Red
        Me.Marking.Controls.Add(Me.MarkComments)
        Me.Marking.Controls.Add(Me.ShapeContainer3)
        Me.Marking.Cursor = System.Windows.Forms.Cursors.Default
        Me.Marking.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Marking.Location = New System.Drawing.Point(8, 204)
        Me.Marking.Name = "Marking"
        Me.Marking.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Marking.Size = New System.Drawing.Size(639, 329)
        Me.Marking.TabIndex = 122
        Me.Marking.Text = "Frame1"
        Me.Marking.Visible = False
        '
        'MarkComments
        '
        Me.MarkComments.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MarkComments.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MarkComments.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MarkComments.Location = New System.Drawing.Point(12, 12)
        Me.MarkComments.Name = "MarkComments"
        Me.MarkComments.ReadOnly = True
        Me.MarkComments.Size = New System.Drawing.Size(615, 305)
        Me.MarkComments.TabIndex = 124
        Me.MarkComments.Text = "Comments"
        '
        'TranslationHint
        '
        Me.TranslationHint.BackColor = System.Drawing.Color.White
        Me.TranslationHint.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TranslationHint.Font = New System.Drawing.Font("Arial Narrow", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TranslationHint.Location = New System.Drawing.Point(12, 158)
        Me.TranslationHint.Multiline = False
        Me.TranslationHint.Name = "TranslationHint"
        Me.TranslationHint.ReadOnly = True
        Me.TranslationHint.Size = New System.Drawing.Size(860, 29)
        Me.TranslationHint.TabIndex = 127
        Me.TranslationHint.Text = "Translation hint"
        '
        'Question
        '
        Me.Question.BackColor = System.Drawing.Color.Yellow
        Me.Question.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Question.Font = New System.Drawing.Font("Arial Narrow", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Question.Location = New System.Drawing.Point(12, 60)
        Me.Question.Multiline = False
        Me.Question.Name = "Question"
        Me.Question.ReadOnly = True
        Me.Question.Size = New System.Drawing.Size(860, 33)
        Me.Question.TabIndex = 114
        Me.Question.Text = "Latin Sentence"
        '
        'ToggleAnswers
        '
        Me.ToggleAnswers.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToggleAnswers.Cursor = System.Windows.Forms.Cursors.Default
        Me.ToggleAnswers.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleAnswers.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToggleAnswers.Location = New System.Drawing.Point(884, 150)
        Me.ToggleAnswers.Name = "ToggleAnswers"
        Me.ToggleAnswers.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ToggleAnswers.Size = New System.Drawing.Size(65, 53)
        Me.ToggleAnswers.TabIndex = 80
        Me.ToggleAnswers.Text = "Toggle possible answers"
        Me.ToggleAnswers.UseVisualStyleBackColor = False
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.Color.Blue
        Me.Frame5.Controls.Add(Me.Hints1)
        Me.Frame5.Controls.Add(Me._Subject_14)
        Me.Frame5.Controls.Add(Me._Adjective_4)
        Me.Frame5.Controls.Add(Me._Rest_13)
        Me.Frame5.Controls.Add(Me._Rest_14)
        Me.Frame5.Controls.Add(Me._Adjective_3)
        Me.Frame5.Controls.Add(Me._Dative_13)
        Me.Frame5.Controls.Add(Me._Dative_14)
        Me.Frame5.Controls.Add(Me._Adjective_2)
        Me.Frame5.Controls.Add(Me._Object_13)
        Me.Frame5.Controls.Add(Me._Object_14)
        Me.Frame5.Controls.Add(Me._Adjective_1)
        Me.Frame5.Controls.Add(Me._Adjective_0)
        Me.Frame5.Controls.Add(Me._Rest_12)
        Me.Frame5.Controls.Add(Me._Rest_11)
        Me.Frame5.Controls.Add(Me._Rest_10)
        Me.Frame5.Controls.Add(Me._Rest_9)
        Me.Frame5.Controls.Add(Me._Rest_8)
        Me.Frame5.Controls.Add(Me._Rest_7)
        Me.Frame5.Controls.Add(Me._Rest_6)
        Me.Frame5.Controls.Add(Me._Dative_12)
        Me.Frame5.Controls.Add(Me._Dative_11)
        Me.Frame5.Controls.Add(Me._Dative_10)
        Me.Frame5.Controls.Add(Me._Dative_9)
        Me.Frame5.Controls.Add(Me._Dative_8)
        Me.Frame5.Controls.Add(Me._Dative_7)
        Me.Frame5.Controls.Add(Me._Dative_6)
        Me.Frame5.Controls.Add(Me._Object_10)
        Me.Frame5.Controls.Add(Me._Object_12)
        Me.Frame5.Controls.Add(Me._Object_9)
        Me.Frame5.Controls.Add(Me._Object_11)
        Me.Frame5.Controls.Add(Me._Object_8)
        Me.Frame5.Controls.Add(Me._Object_7)
        Me.Frame5.Controls.Add(Me._Object_6)
        Me.Frame5.Controls.Add(Me._Subject_13)
        Me.Frame5.Controls.Add(Me._Subject_12)
        Me.Frame5.Controls.Add(Me._Subject_11)
        Me.Frame5.Controls.Add(Me._Subject_10)
        Me.Frame5.Controls.Add(Me._Subject_9)
        Me.Frame5.Controls.Add(Me._Subject_8)
        Me.Frame5.Controls.Add(Me._Subject_7)
        Me.Frame5.Controls.Add(Me._Subject_6)
        Me.Frame5.Controls.Add(Me._Verb_19)
        Me.Frame5.Controls.Add(Me._Verb_18)
        Me.Frame5.Controls.Add(Me._Object_5)
        Me.Frame5.Controls.Add(Me._Object_4)
        Me.Frame5.Controls.Add(Me._Object_3)
        Me.Frame5.Controls.Add(Me._Object_2)
        Me.Frame5.Controls.Add(Me._Object_1)
        Me.Frame5.Controls.Add(Me._Object_0)
        Me.Frame5.Controls.Add(Me._Verb_17)
        Me.Frame5.Controls.Add(Me._Verb_16)
        Me.Frame5.Controls.Add(Me._Verb_15)
        Me.Frame5.Controls.Add(Me._Verb_8)
        Me.Frame5.Controls.Add(Me._Verb_7)
        Me.Frame5.Controls.Add(Me._Verb_6)
        Me.Frame5.Controls.Add(Me._Verb_14)
        Me.Frame5.Controls.Add(Me._Verb_13)
        Me.Frame5.Controls.Add(Me._Verb_12)
        Me.Frame5.Controls.Add(Me._Verb_11)
        Me.Frame5.Controls.Add(Me._Verb_10)
        Me.Frame5.Controls.Add(Me._Verb_9)
        Me.Frame5.Controls.Add(Me._Dative_5)
        Me.Frame5.Controls.Add(Me._Dative_4)
        Me.Frame5.Controls.Add(Me._Rest_5)
        Me.Frame5.Controls.Add(Me._Rest_4)
        Me.Frame5.Controls.Add(Me._Subject_5)
        Me.Frame5.Controls.Add(Me._Subject_4)
        Me.Frame5.Controls.Add(Me._Rest_3)
        Me.Frame5.Controls.Add(Me._Rest_2)
        Me.Frame5.Controls.Add(Me._Rest_1)
        Me.Frame5.Controls.Add(Me._Rest_0)
        Me.Frame5.Controls.Add(Me._Dative_3)
        Me.Frame5.Controls.Add(Me._Dative_2)
        Me.Frame5.Controls.Add(Me._Dative_1)
        Me.Frame5.Controls.Add(Me._Dative_0)
        Me.Frame5.Controls.Add(Me._Verb_5)
        Me.Frame5.Controls.Add(Me._Verb_4)
        Me.Frame5.Controls.Add(Me._Verb_3)
        Me.Frame5.Controls.Add(Me._Verb_2)
        Me.Frame5.Controls.Add(Me._Verb_1)
        Me.Frame5.Controls.Add(Me._Verb_0)
        Me.Frame5.Controls.Add(Me._Subject_3)
        Me.Frame5.Controls.Add(Me._Subject_2)
        Me.Frame5.Controls.Add(Me._Subject_1)
        Me.Frame5.Controls.Add(Me._Subject_0)
        Me.Frame5.Controls.Add(Me.Hints0)
        Me.Frame5.Controls.Add(Me._Syntax_1)
        Me.Frame5.Controls.Add(Me._Syntax_4)
        Me.Frame5.Controls.Add(Me._Syntax_3)
        Me.Frame5.Controls.Add(Me._Syntax_2)
        Me.Frame5.Controls.Add(Me._Syntax_0)
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(8, 200)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame5.Size = New System.Drawing.Size(941, 333)
        Me.Frame5.TabIndex = 23
        Me.Frame5.TabStop = False
        '
        'Hints1
        '
        Me.Hints1.BackColor = System.Drawing.Color.Yellow
        Me.Hints1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Hints1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Hints1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Hints1.Location = New System.Drawing.Point(200, 304)
        Me.Hints1.Name = "Hints1"
        Me.Hints1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Hints1.Size = New System.Drawing.Size(215, 25)
        Me.Hints1.TabIndex = 123
        Me.Hints1.Text = "General Translation Hints"
        Me.Hints1.UseVisualStyleBackColor = False
        '
        '_Subject_14
        '
        Me._Subject_14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Subject_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._Subject_14.Enabled = False
        Me._Subject_14.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Subject_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Subject_14.Location = New System.Drawing.Point(144, 304)
        Me._Subject_14.Name = "_Subject_14"
        Me._Subject_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Subject_14.Size = New System.Drawing.Size(25, 25)
        Me._Subject_14.TabIndex = 121
        Me._Subject_14.Text = "-"
        Me._Subject_14.UseVisualStyleBackColor = False
        Me._Subject_14.Visible = False
        '
        '_Adjective_4
        '
        Me._Adjective_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Adjective_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Adjective_4.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Adjective_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Adjective_4.Location = New System.Drawing.Point(764, 304)
        Me._Adjective_4.Name = "_Adjective_4"
        Me._Adjective_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Adjective_4.Size = New System.Drawing.Size(169, 25)
        Me._Adjective_4.TabIndex = 112
        Me._Adjective_4.Text = "Adjective"
        Me._Adjective_4.UseVisualStyleBackColor = False
        '
        '_Rest_13
        '
        Me._Rest_13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Rest_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._Rest_13.Enabled = False
        Me._Rest_13.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Rest_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Rest_13.Location = New System.Drawing.Point(860, 280)
        Me._Rest_13.Name = "_Rest_13"
        Me._Rest_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Rest_13.Size = New System.Drawing.Size(73, 25)
        Me._Rest_13.TabIndex = 96
        Me._Rest_13.Text = "by them"
        Me._Rest_13.UseVisualStyleBackColor = False
        '
        '_Rest_14
        '
        Me._Rest_14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Rest_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._Rest_14.Enabled = False
        Me._Rest_14.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Rest_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Rest_14.Location = New System.Drawing.Point(812, 280)
        Me._Rest_14.Name = "_Rest_14"
        Me._Rest_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Rest_14.Size = New System.Drawing.Size(49, 25)
        Me._Rest_14.TabIndex = 120
        Me._Rest_14.Text = "by her"
        Me._Rest_14.UseVisualStyleBackColor = False
        '
        '_Adjective_3
        '
        Me._Adjective_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Adjective_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Adjective_3.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Adjective_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Adjective_3.Location = New System.Drawing.Point(604, 304)
        Me._Adjective_3.Name = "_Adjective_3"
        Me._Adjective_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Adjective_3.Size = New System.Drawing.Size(153, 25)
        Me._Adjective_3.TabIndex = 111
        Me._Adjective_3.Text = "Adjective"
        Me._Adjective_3.UseVisualStyleBackColor = False
        '
        '_Dative_13
        '
        Me._Dative_13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Dative_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._Dative_13.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Dative_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Dative_13.Location = New System.Drawing.Point(689, 280)
        Me._Dative_13.Name = "_Dative_13"
        Me._Dative_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Dative_13.Size = New System.Drawing.Size(68, 25)
        Me._Dative_13.TabIndex = 60
        Me._Dative_13.Text = "to them"
        Me._Dative_13.UseVisualStyleBackColor = False
        '
        '_Dative_14
        '
        Me._Dative_14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Dative_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._Dative_14.Enabled = False
        Me._Dative_14.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Dative_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Dative_14.Location = New System.Drawing.Point(168, 304)
        Me._Dative_14.Name = "_Dative_14"
        Me._Dative_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Dative_14.Size = New System.Drawing.Size(27, 25)
        Me._Dative_14.TabIndex = 119
        Me._Dative_14.Text = "-"
        Me._Dative_14.UseVisualStyleBackColor = False
        Me._Dative_14.Visible = False
        '
        '_Adjective_2
        '
        Me._Adjective_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Adjective_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Adjective_2.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Adjective_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Adjective_2.Location = New System.Drawing.Point(476, 304)
        Me._Adjective_2.Name = "_Adjective_2"
        Me._Adjective_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Adjective_2.Size = New System.Drawing.Size(121, 25)
        Me._Adjective_2.TabIndex = 110
        Me._Adjective_2.Text = "Adjective"
        Me._Adjective_2.UseVisualStyleBackColor = False
        '
        '_Object_13
        '
        Me._Object_13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Object_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._Object_13.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Object_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Object_13.Location = New System.Drawing.Point(540, 280)
        Me._Object_13.Name = "_Object_13"
        Me._Object_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Object_13.Size = New System.Drawing.Size(57, 25)
        Me._Object_13.TabIndex = 50
        Me._Object_13.Text = "them"
        Me._Object_13.UseVisualStyleBackColor = False
        '
        '_Object_14
        '
        Me._Object_14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Object_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._Object_14.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Object_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Object_14.Location = New System.Drawing.Point(508, 280)
        Me._Object_14.Name = "_Object_14"
        Me._Object_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Object_14.Size = New System.Drawing.Size(33, 25)
        Me._Object_14.TabIndex = 118
        Me._Object_14.Text = "her"
        Me._Object_14.UseVisualStyleBackColor = False
        '
        '_Adjective_1
        '
        Me._Adjective_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Adjective_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Adjective_1.Enabled = False
        Me._Adjective_1.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Adjective_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Adjective_1.Location = New System.Drawing.Point(448, 304)
        Me._Adjective_1.Name = "_Adjective_1"
        Me._Adjective_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Adjective_1.Size = New System.Drawing.Size(25, 25)
        Me._Adjective_1.TabIndex = 113
        Me._Adjective_1.Text = "-"
        Me._Adjective_1.UseVisualStyleBackColor = False
        Me._Adjective_1.Visible = False
        '
        '_Adjective_0
        '
        Me._Adjective_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Adjective_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Adjective_0.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Adjective_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Adjective_0.Location = New System.Drawing.Point(8, 304)
        Me._Adjective_0.Name = "_Adjective_0"
        Me._Adjective_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Adjective_0.Size = New System.Drawing.Size(133, 25)
        Me._Adjective_0.TabIndex = 109
        Me._Adjective_0.Text = "Adjective"
        Me._Adjective_0.UseVisualStyleBackColor = False
        '
        '_Rest_12
        '
        Me._Rest_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Rest_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Rest_12.Enabled = False
        Me._Rest_12.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Rest_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Rest_12.Location = New System.Drawing.Point(860, 256)
        Me._Rest_12.Name = "_Rest_12"
        Me._Rest_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Rest_12.Size = New System.Drawing.Size(73, 25)
        Me._Rest_12.TabIndex = 95
        Me._Rest_12.Text = "by you (p)"
        Me._Rest_12.UseVisualStyleBackColor = False
        '
        '_Rest_11
        '
        Me._Rest_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Rest_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Rest_11.Enabled = False
        Me._Rest_11.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Rest_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Rest_11.Location = New System.Drawing.Point(860, 232)
        Me._Rest_11.Name = "_Rest_11"
        Me._Rest_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Rest_11.Size = New System.Drawing.Size(73, 25)
        Me._Rest_11.TabIndex = 94
        Me._Rest_11.Text = "by us"
        Me._Rest_11.UseVisualStyleBackColor = False
        '
        '_Rest_10
        '
        Me._Rest_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Rest_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Rest_10.Enabled = False
        Me._Rest_10.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Rest_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Rest_10.Location = New System.Drawing.Point(764, 280)
        Me._Rest_10.Name = "_Rest_10"
        Me._Rest_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Rest_10.Size = New System.Drawing.Size(53, 25)
        Me._Rest_10.TabIndex = 93
        Me._Rest_10.Text = "by him"
        Me._Rest_10.UseVisualStyleBackColor = False
        '
        '_Rest_9
        '
        Me._Rest_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Rest_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Rest_9.Enabled = False
        Me._Rest_9.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Rest_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Rest_9.Location = New System.Drawing.Point(764, 256)
        Me._Rest_9.Name = "_Rest_9"
        Me._Rest_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Rest_9.Size = New System.Drawing.Size(97, 25)
        Me._Rest_9.TabIndex = 92
        Me._Rest_9.Text = "by you (s)"
        Me._Rest_9.UseVisualStyleBackColor = False
        '
        '_Rest_8
        '
        Me._Rest_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Rest_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Rest_8.Enabled = False
        Me._Rest_8.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Rest_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Rest_8.Location = New System.Drawing.Point(764, 232)
        Me._Rest_8.Name = "_Rest_8"
        Me._Rest_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Rest_8.Size = New System.Drawing.Size(97, 25)
        Me._Rest_8.TabIndex = 91
        Me._Rest_8.Text = "by me"
        Me._Rest_8.UseVisualStyleBackColor = False
        '
        '_Rest_7
        '
        Me._Rest_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Rest_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Rest_7.Enabled = False
        Me._Rest_7.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Rest_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Rest_7.Location = New System.Drawing.Point(764, 208)
        Me._Rest_7.Name = "_Rest_7"
        Me._Rest_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Rest_7.Size = New System.Drawing.Size(169, 25)
        Me._Rest_7.TabIndex = 108
        Me._Rest_7.Text = "Noun 4 P"
        Me._Rest_7.UseVisualStyleBackColor = False
        '
        '_Rest_6
        '
        Me._Rest_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Rest_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Rest_6.Enabled = False
        Me._Rest_6.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Rest_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Rest_6.Location = New System.Drawing.Point(764, 184)
        Me._Rest_6.Name = "_Rest_6"
        Me._Rest_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Rest_6.Size = New System.Drawing.Size(169, 25)
        Me._Rest_6.TabIndex = 107
        Me._Rest_6.Text = "Noun 4 S"
        Me._Rest_6.UseVisualStyleBackColor = False
        '
        '_Dative_12
        '
        Me._Dative_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Dative_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Dative_12.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Dative_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Dative_12.Location = New System.Drawing.Point(689, 256)
        Me._Dative_12.Name = "_Dative_12"
        Me._Dative_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Dative_12.Size = New System.Drawing.Size(68, 25)
        Me._Dative_12.TabIndex = 59
        Me._Dative_12.Text = "to you (p)"
        Me._Dative_12.UseVisualStyleBackColor = False
        '
        '_Dative_11
        '
        Me._Dative_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Dative_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Dative_11.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Dative_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Dative_11.Location = New System.Drawing.Point(689, 232)
        Me._Dative_11.Name = "_Dative_11"
        Me._Dative_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Dative_11.Size = New System.Drawing.Size(68, 25)
        Me._Dative_11.TabIndex = 58
        Me._Dative_11.Text = "to us"
        Me._Dative_11.UseVisualStyleBackColor = False
        '
        '_Dative_10
        '
        Me._Dative_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Dative_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Dative_10.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Dative_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Dative_10.Location = New System.Drawing.Point(604, 280)
        Me._Dative_10.Name = "_Dative_10"
        Me._Dative_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Dative_10.Size = New System.Drawing.Size(86, 25)
        Me._Dative_10.TabIndex = 57
        Me._Dative_10.Text = "to him / her"
        Me._Dative_10.UseVisualStyleBackColor = False
        '
        '_Dative_9
        '
        Me._Dative_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Dative_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Dative_9.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Dative_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Dative_9.Location = New System.Drawing.Point(604, 256)
        Me._Dative_9.Name = "_Dative_9"
        Me._Dative_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Dative_9.Size = New System.Drawing.Size(86, 25)
        Me._Dative_9.TabIndex = 56
        Me._Dative_9.Text = "to you (s)"
        Me._Dative_9.UseVisualStyleBackColor = False
        '
        '_Dative_8
        '
        Me._Dative_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Dative_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Dative_8.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Dative_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Dative_8.Location = New System.Drawing.Point(604, 232)
        Me._Dative_8.Name = "_Dative_8"
        Me._Dative_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Dative_8.Size = New System.Drawing.Size(86, 25)
        Me._Dative_8.TabIndex = 55
        Me._Dative_8.Text = "to me"
        Me._Dative_8.UseVisualStyleBackColor = False
        '
        '_Dative_7
        '
        Me._Dative_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Dative_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Dative_7.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Dative_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Dative_7.Location = New System.Drawing.Point(604, 208)
        Me._Dative_7.Name = "_Dative_7"
        Me._Dative_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Dative_7.Size = New System.Drawing.Size(153, 25)
        Me._Dative_7.TabIndex = 106
        Me._Dative_7.Text = "to Noun 4 P"
        Me._Dative_7.UseVisualStyleBackColor = False
        '
        '_Dative_6
        '
        Me._Dative_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Dative_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Dative_6.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Dative_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Dative_6.Location = New System.Drawing.Point(604, 184)
        Me._Dative_6.Name = "_Dative_6"
        Me._Dative_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Dative_6.Size = New System.Drawing.Size(153, 25)
        Me._Dative_6.TabIndex = 105
        Me._Dative_6.Text = "to Noun 4 S"
        Me._Dative_6.UseVisualStyleBackColor = False
        '
        '_Object_10
        '
        Me._Object_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Object_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Object_10.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Object_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Object_10.Location = New System.Drawing.Point(476, 280)
        Me._Object_10.Name = "_Object_10"
        Me._Object_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Object_10.Size = New System.Drawing.Size(35, 25)
        Me._Object_10.TabIndex = 47
        Me._Object_10.Text = "him"
        Me._Object_10.UseVisualStyleBackColor = False
        '
        '_Object_12
        '
        Me._Object_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Object_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Object_12.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Object_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Object_12.Location = New System.Drawing.Point(540, 256)
        Me._Object_12.Name = "_Object_12"
        Me._Object_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Object_12.Size = New System.Drawing.Size(57, 25)
        Me._Object_12.TabIndex = 49
        Me._Object_12.Text = "you (p)"
        Me._Object_12.UseVisualStyleBackColor = False
        '
        '_Object_9
        '
        Me._Object_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Object_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Object_9.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Object_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Object_9.Location = New System.Drawing.Point(476, 256)
        Me._Object_9.Name = "_Object_9"
        Me._Object_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Object_9.Size = New System.Drawing.Size(65, 25)
        Me._Object_9.TabIndex = 46
        Me._Object_9.Text = "you (s)"
        Me._Object_9.UseVisualStyleBackColor = False
        '
        '_Object_11
        '
        Me._Object_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Object_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Object_11.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Object_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Object_11.Location = New System.Drawing.Point(540, 232)
        Me._Object_11.Name = "_Object_11"
        Me._Object_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Object_11.Size = New System.Drawing.Size(57, 25)
        Me._Object_11.TabIndex = 48
        Me._Object_11.Text = "us"
        Me._Object_11.UseVisualStyleBackColor = False
        '
        '_Object_8
        '
        Me._Object_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Object_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Object_8.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Object_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Object_8.Location = New System.Drawing.Point(476, 232)
        Me._Object_8.Name = "_Object_8"
        Me._Object_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Object_8.Size = New System.Drawing.Size(65, 25)
        Me._Object_8.TabIndex = 45
        Me._Object_8.Text = "me"
        Me._Object_8.UseVisualStyleBackColor = False
        '
        '_Object_7
        '
        Me._Object_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Object_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Object_7.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Object_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Object_7.Location = New System.Drawing.Point(476, 208)
        Me._Object_7.Name = "_Object_7"
        Me._Object_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Object_7.Size = New System.Drawing.Size(121, 25)
        Me._Object_7.TabIndex = 104
        Me._Object_7.Text = "Noun 4 P"
        Me._Object_7.UseVisualStyleBackColor = False
        '
        '_Object_6
        '
        Me._Object_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Object_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Object_6.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Object_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Object_6.Location = New System.Drawing.Point(476, 184)
        Me._Object_6.Name = "_Object_6"
        Me._Object_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Object_6.Size = New System.Drawing.Size(121, 25)
        Me._Object_6.TabIndex = 103
        Me._Object_6.Text = "Noun 4 S"
        Me._Object_6.UseVisualStyleBackColor = False
        '
        '_Subject_13
        '
        Me._Subject_13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Subject_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._Subject_13.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Subject_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Subject_13.Location = New System.Drawing.Point(85, 280)
        Me._Subject_13.Name = "_Subject_13"
        Me._Subject_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Subject_13.Size = New System.Drawing.Size(56, 25)
        Me._Subject_13.TabIndex = 33
        Me._Subject_13.Text = "they"
        Me._Subject_13.UseVisualStyleBackColor = False
        '
        '_Subject_12
        '
        Me._Subject_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Subject_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Subject_12.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Subject_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Subject_12.Location = New System.Drawing.Point(85, 256)
        Me._Subject_12.Name = "_Subject_12"
        Me._Subject_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Subject_12.Size = New System.Drawing.Size(56, 25)
        Me._Subject_12.TabIndex = 32
        Me._Subject_12.Text = "you (p)"
        Me._Subject_12.UseVisualStyleBackColor = False
        '
        '_Subject_11
        '
        Me._Subject_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Subject_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Subject_11.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Subject_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Subject_11.Location = New System.Drawing.Point(85, 232)
        Me._Subject_11.Name = "_Subject_11"
        Me._Subject_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Subject_11.Size = New System.Drawing.Size(56, 25)
        Me._Subject_11.TabIndex = 31
        Me._Subject_11.Text = "we"
        Me._Subject_11.UseVisualStyleBackColor = False
        '
        '_Subject_10
        '
        Me._Subject_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Subject_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Subject_10.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Subject_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Subject_10.Location = New System.Drawing.Point(8, 280)
        Me._Subject_10.Name = "_Subject_10"
        Me._Subject_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Subject_10.Size = New System.Drawing.Size(77, 25)
        Me._Subject_10.TabIndex = 30
        Me._Subject_10.Text = "he / she / it"
        Me._Subject_10.UseVisualStyleBackColor = False
        '
        '_Subject_9
        '
        Me._Subject_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Subject_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Subject_9.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Subject_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Subject_9.Location = New System.Drawing.Point(8, 256)
        Me._Subject_9.Name = "_Subject_9"
        Me._Subject_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Subject_9.Size = New System.Drawing.Size(77, 25)
        Me._Subject_9.TabIndex = 29
        Me._Subject_9.Text = "you (s)"
        Me._Subject_9.UseVisualStyleBackColor = False
        '
        '_Subject_8
        '
        Me._Subject_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Subject_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Subject_8.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Subject_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Subject_8.Location = New System.Drawing.Point(8, 232)
        Me._Subject_8.Name = "_Subject_8"
        Me._Subject_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Subject_8.Size = New System.Drawing.Size(77, 25)
        Me._Subject_8.TabIndex = 28
        Me._Subject_8.Text = "I"
        Me._Subject_8.UseVisualStyleBackColor = False
        '
        '_Subject_7
        '
        Me._Subject_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Subject_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Subject_7.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Subject_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Subject_7.Location = New System.Drawing.Point(8, 208)
        Me._Subject_7.Name = "_Subject_7"
        Me._Subject_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Subject_7.Size = New System.Drawing.Size(133, 25)
        Me._Subject_7.TabIndex = 102
        Me._Subject_7.Text = "Noun 4 P"
        Me._Subject_7.UseVisualStyleBackColor = False
        '
        '_Subject_6
        '
        Me._Subject_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Subject_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Subject_6.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Subject_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Subject_6.Location = New System.Drawing.Point(8, 184)
        Me._Subject_6.Name = "_Subject_6"
        Me._Subject_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Subject_6.Size = New System.Drawing.Size(133, 25)
        Me._Subject_6.TabIndex = 101
        Me._Subject_6.Text = "Noun 4 S"
        Me._Subject_6.UseVisualStyleBackColor = False
        '
        '_Verb_19
        '
        Me._Verb_19.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Verb_19.Cursor = System.Windows.Forms.Cursors.Default
        Me._Verb_19.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Verb_19.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Verb_19.Location = New System.Drawing.Point(292, 256)
        Me._Verb_19.Name = "_Verb_19"
        Me._Verb_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Verb_19.Size = New System.Drawing.Size(177, 25)
        Me._Verb_19.TabIndex = 100
        Me._Verb_19.Text = "be -ed!"
        Me._Verb_19.UseVisualStyleBackColor = False
        '
        '_Verb_18
        '
        Me._Verb_18.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Verb_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._Verb_18.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Verb_18.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Verb_18.Location = New System.Drawing.Point(148, 256)
        Me._Verb_18.Name = "_Verb_18"
        Me._Verb_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Verb_18.Size = New System.Drawing.Size(145, 25)
        Me._Verb_18.TabIndex = 99
        Me._Verb_18.Text = "!"
        Me._Verb_18.UseVisualStyleBackColor = False
        '
        '_Object_5
        '
        Me._Object_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Object_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Object_5.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Object_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Object_5.Location = New System.Drawing.Point(476, 160)
        Me._Object_5.Name = "_Object_5"
        Me._Object_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Object_5.Size = New System.Drawing.Size(121, 25)
        Me._Object_5.TabIndex = 68
        Me._Object_5.Text = "Noun 3 P"
        Me._Object_5.UseVisualStyleBackColor = False
        '
        '_Object_4
        '
        Me._Object_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Object_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Object_4.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Object_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Object_4.Location = New System.Drawing.Point(476, 136)
        Me._Object_4.Name = "_Object_4"
        Me._Object_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Object_4.Size = New System.Drawing.Size(121, 25)
        Me._Object_4.TabIndex = 67
        Me._Object_4.Text = "Noun 3 S"
        Me._Object_4.UseVisualStyleBackColor = False
        '
        '_Object_3
        '
        Me._Object_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Object_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Object_3.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Object_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Object_3.Location = New System.Drawing.Point(476, 112)
        Me._Object_3.Name = "_Object_3"
        Me._Object_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Object_3.Size = New System.Drawing.Size(121, 25)
        Me._Object_3.TabIndex = 44
        Me._Object_3.Text = "Noun 2 P"
        Me._Object_3.UseVisualStyleBackColor = False
        '
        '_Object_2
        '
        Me._Object_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Object_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Object_2.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Object_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Object_2.Location = New System.Drawing.Point(476, 88)
        Me._Object_2.Name = "_Object_2"
        Me._Object_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Object_2.Size = New System.Drawing.Size(121, 25)
        Me._Object_2.TabIndex = 43
        Me._Object_2.Text = "Noun 2 S"
        Me._Object_2.UseVisualStyleBackColor = False
        '
        '_Object_1
        '
        Me._Object_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Object_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Object_1.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Object_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Object_1.Location = New System.Drawing.Point(476, 64)
        Me._Object_1.Name = "_Object_1"
        Me._Object_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Object_1.Size = New System.Drawing.Size(121, 25)
        Me._Object_1.TabIndex = 42
        Me._Object_1.Text = "Noun 1 P"
        Me._Object_1.UseVisualStyleBackColor = False
        '
        '_Object_0
        '
        Me._Object_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Object_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Object_0.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Object_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Object_0.Location = New System.Drawing.Point(476, 40)
        Me._Object_0.Name = "_Object_0"
        Me._Object_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Object_0.Size = New System.Drawing.Size(121, 25)
        Me._Object_0.TabIndex = 41
        Me._Object_0.Text = "Noun 1 S"
        Me._Object_0.UseVisualStyleBackColor = False
        '
        '_Verb_17
        '
        Me._Verb_17.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Verb_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._Verb_17.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Verb_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Verb_17.Location = New System.Drawing.Point(292, 232)
        Me._Verb_17.Name = "_Verb_17"
        Me._Verb_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Verb_17.Size = New System.Drawing.Size(177, 25)
        Me._Verb_17.TabIndex = 90
        Me._Verb_17.Text = "had been -ed"
        Me._Verb_17.UseVisualStyleBackColor = False
        '
        '_Verb_16
        '
        Me._Verb_16.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Verb_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._Verb_16.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Verb_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Verb_16.Location = New System.Drawing.Point(292, 208)
        Me._Verb_16.Name = "_Verb_16"
        Me._Verb_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Verb_16.Size = New System.Drawing.Size(177, 25)
        Me._Verb_16.TabIndex = 89
        Me._Verb_16.Text = "will be -ed"
        Me._Verb_16.UseVisualStyleBackColor = False
        '
        '_Verb_15
        '
        Me._Verb_15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Verb_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._Verb_15.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Verb_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Verb_15.Location = New System.Drawing.Point(292, 184)
        Me._Verb_15.Name = "_Verb_15"
        Me._Verb_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Verb_15.Size = New System.Drawing.Size(177, 25)
        Me._Verb_15.TabIndex = 88
        Me._Verb_15.Text = "were -ed"
        Me._Verb_15.UseVisualStyleBackColor = False
        '
        '_Verb_8
        '
        Me._Verb_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Verb_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Verb_8.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Verb_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Verb_8.Location = New System.Drawing.Point(148, 232)
        Me._Verb_8.Name = "_Verb_8"
        Me._Verb_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Verb_8.Size = New System.Drawing.Size(145, 25)
        Me._Verb_8.TabIndex = 81
        Me._Verb_8.Text = "had -ed"
        Me._Verb_8.UseVisualStyleBackColor = False
        '
        '_Verb_7
        '
        Me._Verb_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Verb_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Verb_7.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Verb_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Verb_7.Location = New System.Drawing.Point(148, 208)
        Me._Verb_7.Name = "_Verb_7"
        Me._Verb_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Verb_7.Size = New System.Drawing.Size(145, 25)
        Me._Verb_7.TabIndex = 40
        Me._Verb_7.Text = "will -"
        Me._Verb_7.UseVisualStyleBackColor = False
        '
        '_Verb_6
        '
        Me._Verb_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Verb_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Verb_6.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Verb_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Verb_6.Location = New System.Drawing.Point(148, 184)
        Me._Verb_6.Name = "_Verb_6"
        Me._Verb_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Verb_6.Size = New System.Drawing.Size(145, 25)
        Me._Verb_6.TabIndex = 97
        Me._Verb_6.Text = "(-ed)"
        Me._Verb_6.UseVisualStyleBackColor = False
        '
        '_Verb_14
        '
        Me._Verb_14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Verb_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._Verb_14.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Verb_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Verb_14.Location = New System.Drawing.Point(292, 160)
        Me._Verb_14.Name = "_Verb_14"
        Me._Verb_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Verb_14.Size = New System.Drawing.Size(177, 25)
        Me._Verb_14.TabIndex = 87
        Me._Verb_14.Text = "was -ed"
        Me._Verb_14.UseVisualStyleBackColor = False
        '
        '_Verb_13
        '
        Me._Verb_13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Verb_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._Verb_13.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Verb_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Verb_13.Location = New System.Drawing.Point(292, 136)
        Me._Verb_13.Name = "_Verb_13"
        Me._Verb_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Verb_13.Size = New System.Drawing.Size(177, 25)
        Me._Verb_13.TabIndex = 86
        Me._Verb_13.Text = "were being -ed"
        Me._Verb_13.UseVisualStyleBackColor = False
        '
        '_Verb_12
        '
        Me._Verb_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Verb_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Verb_12.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Verb_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Verb_12.Location = New System.Drawing.Point(292, 112)
        Me._Verb_12.Name = "_Verb_12"
        Me._Verb_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Verb_12.Size = New System.Drawing.Size(177, 25)
        Me._Verb_12.TabIndex = 85
        Me._Verb_12.Text = "was being -ed"
        Me._Verb_12.UseVisualStyleBackColor = False
        '
        '_Verb_11
        '
        Me._Verb_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Verb_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Verb_11.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Verb_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Verb_11.Location = New System.Drawing.Point(292, 88)
        Me._Verb_11.Name = "_Verb_11"
        Me._Verb_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Verb_11.Size = New System.Drawing.Size(177, 25)
        Me._Verb_11.TabIndex = 84
        Me._Verb_11.Text = "is -ed"
        Me._Verb_11.UseVisualStyleBackColor = False
        '
        '_Verb_10
        '
        Me._Verb_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Verb_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Verb_10.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Verb_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Verb_10.Location = New System.Drawing.Point(292, 64)
        Me._Verb_10.Name = "_Verb_10"
        Me._Verb_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Verb_10.Size = New System.Drawing.Size(177, 25)
        Me._Verb_10.TabIndex = 83
        Me._Verb_10.Text = "are -ed"
        Me._Verb_10.UseVisualStyleBackColor = False
        '
        '_Verb_9
        '
        Me._Verb_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Verb_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Verb_9.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Verb_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Verb_9.Location = New System.Drawing.Point(292, 40)
        Me._Verb_9.Name = "_Verb_9"
        Me._Verb_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Verb_9.Size = New System.Drawing.Size(177, 25)
        Me._Verb_9.TabIndex = 82
        Me._Verb_9.Text = "am -ed"
        Me._Verb_9.UseVisualStyleBackColor = False
        '
        '_Dative_5
        '
        Me._Dative_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Dative_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Dative_5.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Dative_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Dative_5.Location = New System.Drawing.Point(604, 160)
        Me._Dative_5.Name = "_Dative_5"
        Me._Dative_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Dative_5.Size = New System.Drawing.Size(153, 25)
        Me._Dative_5.TabIndex = 72
        Me._Dative_5.Text = "to Noun 3 P"
        Me._Dative_5.UseVisualStyleBackColor = False
        '
        '_Dative_4
        '
        Me._Dative_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Dative_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Dative_4.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Dative_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Dative_4.Location = New System.Drawing.Point(604, 136)
        Me._Dative_4.Name = "_Dative_4"
        Me._Dative_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Dative_4.Size = New System.Drawing.Size(153, 25)
        Me._Dative_4.TabIndex = 71
        Me._Dative_4.Text = "to Noun 3 S"
        Me._Dative_4.UseVisualStyleBackColor = False
        '
        '_Rest_5
        '
        Me._Rest_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Rest_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Rest_5.Enabled = False
        Me._Rest_5.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Rest_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Rest_5.Location = New System.Drawing.Point(764, 160)
        Me._Rest_5.Name = "_Rest_5"
        Me._Rest_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Rest_5.Size = New System.Drawing.Size(169, 25)
        Me._Rest_5.TabIndex = 70
        Me._Rest_5.Text = "Noun 3 P"
        Me._Rest_5.UseVisualStyleBackColor = False
        '
        '_Rest_4
        '
        Me._Rest_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Rest_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Rest_4.Enabled = False
        Me._Rest_4.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Rest_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Rest_4.Location = New System.Drawing.Point(764, 136)
        Me._Rest_4.Name = "_Rest_4"
        Me._Rest_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Rest_4.Size = New System.Drawing.Size(169, 25)
        Me._Rest_4.TabIndex = 69
        Me._Rest_4.Text = "Noun 3 S"
        Me._Rest_4.UseVisualStyleBackColor = False
        '
        '_Subject_5
        '
        Me._Subject_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Subject_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Subject_5.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Subject_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Subject_5.Location = New System.Drawing.Point(8, 160)
        Me._Subject_5.Name = "_Subject_5"
        Me._Subject_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Subject_5.Size = New System.Drawing.Size(133, 25)
        Me._Subject_5.TabIndex = 66
        Me._Subject_5.Text = "Noun 3 P"
        Me._Subject_5.UseVisualStyleBackColor = False
        '
        '_Subject_4
        '
        Me._Subject_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Subject_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Subject_4.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Subject_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Subject_4.Location = New System.Drawing.Point(8, 136)
        Me._Subject_4.Name = "_Subject_4"
        Me._Subject_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Subject_4.Size = New System.Drawing.Size(133, 25)
        Me._Subject_4.TabIndex = 65
        Me._Subject_4.Text = "Noun 3 S"
        Me._Subject_4.UseVisualStyleBackColor = False
        '
        '_Rest_3
        '
        Me._Rest_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Rest_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Rest_3.Enabled = False
        Me._Rest_3.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Rest_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Rest_3.Location = New System.Drawing.Point(764, 112)
        Me._Rest_3.Name = "_Rest_3"
        Me._Rest_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Rest_3.Size = New System.Drawing.Size(169, 25)
        Me._Rest_3.TabIndex = 64
        Me._Rest_3.Text = "Noun 2 P"
        Me._Rest_3.UseVisualStyleBackColor = False
        '
        '_Rest_2
        '
        Me._Rest_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Rest_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Rest_2.Enabled = False
        Me._Rest_2.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Rest_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Rest_2.Location = New System.Drawing.Point(764, 88)
        Me._Rest_2.Name = "_Rest_2"
        Me._Rest_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Rest_2.Size = New System.Drawing.Size(169, 25)
        Me._Rest_2.TabIndex = 63
        Me._Rest_2.Text = "Noun 2 S"
        Me._Rest_2.UseVisualStyleBackColor = False
        '
        '_Rest_1
        '
        Me._Rest_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Rest_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Rest_1.Enabled = False
        Me._Rest_1.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Rest_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Rest_1.Location = New System.Drawing.Point(764, 64)
        Me._Rest_1.Name = "_Rest_1"
        Me._Rest_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Rest_1.Size = New System.Drawing.Size(169, 25)
        Me._Rest_1.TabIndex = 62
        Me._Rest_1.Text = "Noun 1 P"
        Me._Rest_1.UseVisualStyleBackColor = False
        '
        '_Rest_0
        '
        Me._Rest_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Rest_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Rest_0.Enabled = False
        Me._Rest_0.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Rest_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Rest_0.Location = New System.Drawing.Point(764, 40)
        Me._Rest_0.Name = "_Rest_0"
        Me._Rest_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Rest_0.Size = New System.Drawing.Size(169, 25)
        Me._Rest_0.TabIndex = 61
        Me._Rest_0.Text = "Noun 1 S"
        Me._Rest_0.UseVisualStyleBackColor = False
        '
        '_Dative_3
        '
        Me._Dative_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Dative_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Dative_3.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Dative_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Dative_3.Location = New System.Drawing.Point(604, 112)
        Me._Dative_3.Name = "_Dative_3"
        Me._Dative_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Dative_3.Size = New System.Drawing.Size(153, 25)
        Me._Dative_3.TabIndex = 54
        Me._Dative_3.Text = "to Noun 2 P"
        Me._Dative_3.UseVisualStyleBackColor = False
        '
        '_Dative_2
        '
        Me._Dative_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Dative_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Dative_2.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Dative_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Dative_2.Location = New System.Drawing.Point(604, 88)
        Me._Dative_2.Name = "_Dative_2"
        Me._Dative_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Dative_2.Size = New System.Drawing.Size(153, 25)
        Me._Dative_2.TabIndex = 53
        Me._Dative_2.Text = "to Noun 2 S"
        Me._Dative_2.UseVisualStyleBackColor = False
        '
        '_Dative_1
        '
        Me._Dative_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Dative_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Dative_1.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Dative_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Dative_1.Location = New System.Drawing.Point(604, 64)
        Me._Dative_1.Name = "_Dative_1"
        Me._Dative_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Dative_1.Size = New System.Drawing.Size(153, 25)
        Me._Dative_1.TabIndex = 52
        Me._Dative_1.Text = "to Noun 1 P"
        Me._Dative_1.UseVisualStyleBackColor = False
        '
        '_Dative_0
        '
        Me._Dative_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Dative_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Dative_0.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Dative_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Dative_0.Location = New System.Drawing.Point(604, 40)
        Me._Dative_0.Name = "_Dative_0"
        Me._Dative_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Dative_0.Size = New System.Drawing.Size(153, 25)
        Me._Dative_0.TabIndex = 51
        Me._Dative_0.Text = "to Noun 1 S"
        Me._Dative_0.UseVisualStyleBackColor = False
        '
        '_Verb_5
        '
        Me._Verb_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Verb_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Verb_5.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Verb_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Verb_5.Location = New System.Drawing.Point(148, 160)
        Me._Verb_5.Name = "_Verb_5"
        Me._Verb_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Verb_5.Size = New System.Drawing.Size(145, 25)
        Me._Verb_5.TabIndex = 39
        Me._Verb_5.Text = "-ed"
        Me._Verb_5.UseVisualStyleBackColor = False
        '
        '_Verb_4
        '
        Me._Verb_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Verb_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Verb_4.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Verb_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Verb_4.Location = New System.Drawing.Point(148, 136)
        Me._Verb_4.Name = "_Verb_4"
        Me._Verb_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Verb_4.Size = New System.Drawing.Size(145, 25)
        Me._Verb_4.TabIndex = 38
        Me._Verb_4.Text = "were -ing"
        Me._Verb_4.UseVisualStyleBackColor = False
        '
        '_Verb_3
        '
        Me._Verb_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Verb_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Verb_3.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Verb_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Verb_3.Location = New System.Drawing.Point(148, 112)
        Me._Verb_3.Name = "_Verb_3"
        Me._Verb_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Verb_3.Size = New System.Drawing.Size(145, 25)
        Me._Verb_3.TabIndex = 37
        Me._Verb_3.Text = "was -ing"
        Me._Verb_3.UseVisualStyleBackColor = False
        '
        '_Verb_2
        '
        Me._Verb_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Verb_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Verb_2.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Verb_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Verb_2.Location = New System.Drawing.Point(148, 88)
        Me._Verb_2.Name = "_Verb_2"
        Me._Verb_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Verb_2.Size = New System.Drawing.Size(145, 25)
        Me._Verb_2.TabIndex = 36
        Me._Verb_2.Text = "-s / is -ing"
        Me._Verb_2.UseVisualStyleBackColor = False
        '
        '_Verb_1
        '
        Me._Verb_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Verb_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Verb_1.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Verb_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Verb_1.Location = New System.Drawing.Point(148, 64)
        Me._Verb_1.Name = "_Verb_1"
        Me._Verb_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Verb_1.Size = New System.Drawing.Size(145, 25)
        Me._Verb_1.TabIndex = 35
        Me._Verb_1.Text = "- / are -ing"
        Me._Verb_1.UseVisualStyleBackColor = False
        '
        '_Verb_0
        '
        Me._Verb_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Verb_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Verb_0.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Verb_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Verb_0.Location = New System.Drawing.Point(148, 40)
        Me._Verb_0.Name = "_Verb_0"
        Me._Verb_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Verb_0.Size = New System.Drawing.Size(145, 25)
        Me._Verb_0.TabIndex = 34
        Me._Verb_0.Text = "- / am -ing"
        Me._Verb_0.UseVisualStyleBackColor = False
        '
        '_Subject_3
        '
        Me._Subject_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Subject_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Subject_3.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Subject_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Subject_3.Location = New System.Drawing.Point(8, 112)
        Me._Subject_3.Name = "_Subject_3"
        Me._Subject_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Subject_3.Size = New System.Drawing.Size(133, 25)
        Me._Subject_3.TabIndex = 27
        Me._Subject_3.Text = "Noun 2 P"
        Me._Subject_3.UseVisualStyleBackColor = False
        '
        '_Subject_2
        '
        Me._Subject_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Subject_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Subject_2.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Subject_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Subject_2.Location = New System.Drawing.Point(8, 88)
        Me._Subject_2.Name = "_Subject_2"
        Me._Subject_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Subject_2.Size = New System.Drawing.Size(133, 25)
        Me._Subject_2.TabIndex = 26
        Me._Subject_2.Text = "Noun 2 S"
        Me._Subject_2.UseVisualStyleBackColor = False
        '
        '_Subject_1
        '
        Me._Subject_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Subject_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Subject_1.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Subject_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Subject_1.Location = New System.Drawing.Point(8, 64)
        Me._Subject_1.Name = "_Subject_1"
        Me._Subject_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Subject_1.Size = New System.Drawing.Size(133, 25)
        Me._Subject_1.TabIndex = 25
        Me._Subject_1.Text = "Noun 1 P"
        Me._Subject_1.UseVisualStyleBackColor = False
        '
        '_Subject_0
        '
        Me._Subject_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Subject_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Subject_0.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Subject_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Subject_0.Location = New System.Drawing.Point(8, 40)
        Me._Subject_0.Name = "_Subject_0"
        Me._Subject_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Subject_0.Size = New System.Drawing.Size(133, 25)
        Me._Subject_0.TabIndex = 24
        Me._Subject_0.Text = "Noun 1 S"
        Me._Subject_0.UseVisualStyleBackColor = False
        '
        'Hints0
        '
        Me.Hints0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Hints0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Hints0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Hints0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Hints0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Hints0.Location = New System.Drawing.Point(148, 284)
        Me.Hints0.Name = "Hints0"
        Me.Hints0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Hints0.Size = New System.Drawing.Size(321, 17)
        Me.Hints0.TabIndex = 128
        Me.Hints0.Text = "Click on SVOR headings for related translation hints."
        Me.Hints0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Syntax_1
        '
        Me._Syntax_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Syntax_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Syntax_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Syntax_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Syntax_1.ForeColor = System.Drawing.Color.Red
        Me._Syntax_1.Location = New System.Drawing.Point(148, 14)
        Me._Syntax_1.Name = "_Syntax_1"
        Me._Syntax_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Syntax_1.Size = New System.Drawing.Size(321, 21)
        Me._Syntax_1.TabIndex = 79
        Me._Syntax_1.Text = "Verb"
        Me._Syntax_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Syntax_4
        '
        Me._Syntax_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Syntax_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Syntax_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Syntax_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Syntax_4.ForeColor = System.Drawing.Color.Red
        Me._Syntax_4.Location = New System.Drawing.Point(764, 14)
        Me._Syntax_4.Name = "_Syntax_4"
        Me._Syntax_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Syntax_4.Size = New System.Drawing.Size(169, 21)
        Me._Syntax_4.TabIndex = 78
        Me._Syntax_4.Text = "Rest"
        Me._Syntax_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Syntax_3
        '
        Me._Syntax_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Syntax_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Syntax_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Syntax_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Syntax_3.ForeColor = System.Drawing.Color.Red
        Me._Syntax_3.Location = New System.Drawing.Point(604, 14)
        Me._Syntax_3.Name = "_Syntax_3"
        Me._Syntax_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Syntax_3.Size = New System.Drawing.Size(153, 21)
        Me._Syntax_3.TabIndex = 77
        Me._Syntax_3.Text = "Indirect Object"
        Me._Syntax_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Syntax_2
        '
        Me._Syntax_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Syntax_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Syntax_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Syntax_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Syntax_2.ForeColor = System.Drawing.Color.Red
        Me._Syntax_2.Location = New System.Drawing.Point(476, 14)
        Me._Syntax_2.Name = "_Syntax_2"
        Me._Syntax_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Syntax_2.Size = New System.Drawing.Size(121, 21)
        Me._Syntax_2.TabIndex = 76
        Me._Syntax_2.Text = "(Direct) Object"
        Me._Syntax_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Syntax_0
        '
        Me._Syntax_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Syntax_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Syntax_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Syntax_0.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Syntax_0.ForeColor = System.Drawing.Color.Red
        Me._Syntax_0.Location = New System.Drawing.Point(8, 14)
        Me._Syntax_0.Name = "_Syntax_0"
        Me._Syntax_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Syntax_0.Size = New System.Drawing.Size(133, 21)
        Me._Syntax_0.TabIndex = 75
        Me._Syntax_0.Text = "Subject"
        Me._Syntax_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.Color.Blue
        Me.Frame3.Controls.Add(Me.Quit)
        Me.Frame3.Controls.Add(Me.TestInfo2)
        Me.Frame3.Controls.Add(Me.TestInfo0)
        Me.Frame3.Controls.Add(Me.LastScore)
        Me.Frame3.Controls.Add(Me.Score1)
        Me.Frame3.Controls.Add(Me.Score2)
        Me.Frame3.Controls.Add(Me.Score2a)
        Me.Frame3.Controls.Add(Me.Percent)
        Me.Frame3.Controls.Add(Me.Score1a)
        Me.Frame3.Controls.Add(Me.LastTotal)
        Me.Frame3.Controls.Add(Me.Total1)
        Me.Frame3.Controls.Add(Me.Total2)
        Me.Frame3.Controls.Add(Me.ShapeContainer5)
        Me.Frame3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(8, 532)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(936, 73)
        Me.Frame3.TabIndex = 3
        '
        'Quit
        '
        Me.Quit.BackColor = System.Drawing.Color.Red
        Me.Quit.Cursor = System.Windows.Forms.Cursors.Default
        Me.Quit.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Quit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Quit.Location = New System.Drawing.Point(4, 8)
        Me.Quit.Name = "Quit"
        Me.Quit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Quit.Size = New System.Drawing.Size(59, 61)
        Me.Quit.TabIndex = 4
        Me.Quit.Text = "End"
        Me.Quit.UseVisualStyleBackColor = False
        '
        'TestInfo2
        '
        Me.TestInfo2.BackColor = System.Drawing.Color.Blue
        Me.TestInfo2.Cursor = System.Windows.Forms.Cursors.Default
        Me.TestInfo2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TestInfo2.ForeColor = System.Drawing.Color.Cyan
        Me.TestInfo2.Location = New System.Drawing.Point(456, 56)
        Me.TestInfo2.Name = "TestInfo2"
        Me.TestInfo2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TestInfo2.Size = New System.Drawing.Size(479, 17)
        Me.TestInfo2.TabIndex = 74
        Me.TestInfo2.Text = "Vocabularies :"
        Me.TestInfo2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TestInfo0
        '
        Me.TestInfo0.BackColor = System.Drawing.Color.Blue
        Me.TestInfo0.Cursor = System.Windows.Forms.Cursors.Default
        Me.TestInfo0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TestInfo0.ForeColor = System.Drawing.Color.Cyan
        Me.TestInfo0.Location = New System.Drawing.Point(456, 40)
        Me.TestInfo0.Name = "TestInfo0"
        Me.TestInfo0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TestInfo0.Size = New System.Drawing.Size(479, 17)
        Me.TestInfo0.TabIndex = 73
        Me.TestInfo0.Text = "Level + Options :"
        Me.TestInfo0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LastScore
        '
        Me.LastScore.BackColor = System.Drawing.Color.Blue
        Me.LastScore.Cursor = System.Windows.Forms.Cursors.Default
        Me.LastScore.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LastScore.ForeColor = System.Drawing.Color.Green
        Me.LastScore.Location = New System.Drawing.Point(456, 12)
        Me.LastScore.Name = "LastScore"
        Me.LastScore.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LastScore.Size = New System.Drawing.Size(209, 17)
        Me.LastScore.TabIndex = 13
        Me.LastScore.Text = "Last Result :  0 out of 0  (100%)"
        Me.LastScore.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Score1
        '
        Me.Score1.BackColor = System.Drawing.Color.Blue
        Me.Score1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Score1.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Score1.ForeColor = System.Drawing.Color.White
        Me.Score1.Location = New System.Drawing.Point(72, 16)
        Me.Score1.Name = "Score1"
        Me.Score1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Score1.Size = New System.Drawing.Size(83, 25)
        Me.Score1.TabIndex = 12
        Me.Score1.Text = "Result  :"
        Me.Score1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Score2
        '
        Me.Score2.BackColor = System.Drawing.Color.Blue
        Me.Score2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Score2.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Score2.ForeColor = System.Drawing.Color.Yellow
        Me.Score2.Location = New System.Drawing.Point(160, 16)
        Me.Score2.Name = "Score2"
        Me.Score2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Score2.Size = New System.Drawing.Size(53, 25)
        Me.Score2.TabIndex = 11
        Me.Score2.Text = "9999"
        Me.Score2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Score2a
        '
        Me.Score2a.BackColor = System.Drawing.Color.Blue
        Me.Score2a.Cursor = System.Windows.Forms.Cursors.Default
        Me.Score2a.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Score2a.ForeColor = System.Drawing.Color.Yellow
        Me.Score2a.Location = New System.Drawing.Point(264, 16)
        Me.Score2a.Name = "Score2a"
        Me.Score2a.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Score2a.Size = New System.Drawing.Size(61, 25)
        Me.Score2a.TabIndex = 10
        Me.Score2a.Text = "9999"
        Me.Score2a.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Percent
        '
        Me.Percent.BackColor = System.Drawing.Color.Transparent
        Me.Percent.Cursor = System.Windows.Forms.Cursors.Default
        Me.Percent.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Percent.ForeColor = System.Drawing.Color.Black
        Me.Percent.Location = New System.Drawing.Point(355, 29)
        Me.Percent.Name = "Percent"
        Me.Percent.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Percent.Size = New System.Drawing.Size(57, 21)
        Me.Percent.TabIndex = 9
        Me.Percent.Text = "100%"
        Me.Percent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Score1a
        '
        Me.Score1a.BackColor = System.Drawing.Color.Blue
        Me.Score1a.Cursor = System.Windows.Forms.Cursors.Default
        Me.Score1a.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Score1a.ForeColor = System.Drawing.Color.White
        Me.Score1a.Location = New System.Drawing.Point(218, 20)
        Me.Score1a.Name = "Score1a"
        Me.Score1a.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Score1a.Size = New System.Drawing.Size(45, 17)
        Me.Score1a.TabIndex = 8
        Me.Score1a.Text = "out of"
        Me.Score1a.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LastTotal
        '
        Me.LastTotal.BackColor = System.Drawing.Color.Blue
        Me.LastTotal.Cursor = System.Windows.Forms.Cursors.Default
        Me.LastTotal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LastTotal.ForeColor = System.Drawing.Color.Green
        Me.LastTotal.Location = New System.Drawing.Point(688, 12)
        Me.LastTotal.Name = "LastTotal"
        Me.LastTotal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LastTotal.Size = New System.Drawing.Size(209, 17)
        Me.LastTotal.TabIndex = 7
        Me.LastTotal.Text = "Last Total :  1234567890"
        Me.LastTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Total1
        '
        Me.Total1.BackColor = System.Drawing.Color.Blue
        Me.Total1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Total1.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Total1.ForeColor = System.Drawing.Color.White
        Me.Total1.Location = New System.Drawing.Point(72, 40)
        Me.Total1.Name = "Total1"
        Me.Total1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Total1.Size = New System.Drawing.Size(81, 25)
        Me.Total1.TabIndex = 6
        Me.Total1.Text = "Score  :"
        Me.Total1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Total2
        '
        Me.Total2.BackColor = System.Drawing.Color.Blue
        Me.Total2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Total2.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Total2.ForeColor = System.Drawing.Color.Yellow
        Me.Total2.Location = New System.Drawing.Point(160, 40)
        Me.Total2.Name = "Total2"
        Me.Total2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Total2.Size = New System.Drawing.Size(165, 25)
        Me.Total2.TabIndex = 5
        Me.Total2.Text = "1234567890"
        Me.Total2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ShapeContainer5
        '
        Me.ShapeContainer5.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer5.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer5.Name = "ShapeContainer5"
        Me.ShapeContainer5.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Rating})
        Me.ShapeContainer5.Size = New System.Drawing.Size(936, 73)
        Me.ShapeContainer5.TabIndex = 75
        Me.ShapeContainer5.TabStop = False
        '
        'Rating
        '
        Me.Rating.BackColor = System.Drawing.SystemColors.Window
        Me.Rating.BorderColor = System.Drawing.Color.Blue
        Me.Rating.BorderWidth = 2
        Me.Rating.FillColor = System.Drawing.Color.White
        Me.Rating.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.Rating.Location = New System.Drawing.Point(351, 4)
        Me.Rating.Name = "Rating"
        Me.Rating.Size = New System.Drawing.Size(65, 65)
        '
        'OK
        '
        Me.OK.BackColor = System.Drawing.Color.Green
        Me.OK.Cursor = System.Windows.Forms.Cursors.Default
        Me.OK.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OK.Location = New System.Drawing.Point(884, 36)
        Me.OK.Name = "OK"
        Me.OK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OK.Size = New System.Drawing.Size(65, 61)
        Me.OK.TabIndex = 2
        Me.OK.Text = "OK"
        Me.OK.UseVisualStyleBackColor = False
        '
        'AnswerUser
        '
        Me.AnswerUser.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AnswerUser.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AnswerUser.Font = New System.Drawing.Font("Arial Narrow", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnswerUser.Location = New System.Drawing.Point(12, 108)
        Me.AnswerUser.Multiline = False
        Me.AnswerUser.Name = "AnswerUser"
        Me.AnswerUser.ReadOnly = True
        Me.AnswerUser.Size = New System.Drawing.Size(860, 33)
        Me.AnswerUser.TabIndex = 115
        Me.AnswerUser.Text = "English Sentence"
        '
        'AnswerCorrect
        '
        Me.AnswerCorrect.BackColor = System.Drawing.Color.White
        Me.AnswerCorrect.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AnswerCorrect.Font = New System.Drawing.Font("Arial Narrow", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnswerCorrect.Location = New System.Drawing.Point(12, 156)
        Me.AnswerCorrect.Multiline = False
        Me.AnswerCorrect.Name = "AnswerCorrect"
        Me.AnswerCorrect.ReadOnly = True
        Me.AnswerCorrect.Size = New System.Drawing.Size(848, 33)
        Me.AnswerCorrect.TabIndex = 116
        Me.AnswerCorrect.Text = "Correct Answer"
        '
        '_Instruct1_1
        '
        Me._Instruct1_1.BackColor = System.Drawing.Color.Blue
        Me._Instruct1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Instruct1_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Instruct1_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._Instruct1_1.Location = New System.Drawing.Point(8, 30)
        Me._Instruct1_1.Name = "_Instruct1_1"
        Me._Instruct1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Instruct1_1.Size = New System.Drawing.Size(869, 17)
        Me._Instruct1_1.TabIndex = 98
        Me._Instruct1_1.Text = "(To change a sentence part, click on another of the same type. To remove a part, " & _
    "click on the same part again.)"
        Me._Instruct1_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_Smiley_1
        '
        Me._Smiley_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Smiley_1.Image = CType(resources.GetObject("_Smiley_1.Image"), System.Drawing.Image)
        Me._Smiley_1.Location = New System.Drawing.Point(900, 108)
        Me._Smiley_1.Name = "_Smiley_1"
        Me._Smiley_1.Size = New System.Drawing.Size(32, 32)
        Me._Smiley_1.TabIndex = 128
        Me._Smiley_1.TabStop = False
        '
        '_Smiley_0
        '
        Me._Smiley_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Smiley_0.Image = CType(resources.GetObject("_Smiley_0.Image"), System.Drawing.Image)
        Me._Smiley_0.Location = New System.Drawing.Point(900, 108)
        Me._Smiley_0.Name = "_Smiley_0"
        Me._Smiley_0.Size = New System.Drawing.Size(32, 32)
        Me._Smiley_0.TabIndex = 129
        Me._Smiley_0.TabStop = False
        '
        '_Instruct1_0
        '
        Me._Instruct1_0.BackColor = System.Drawing.Color.Blue
        Me._Instruct1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Instruct1_0.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Instruct1_0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._Instruct1_0.Location = New System.Drawing.Point(8, 10)
        Me._Instruct1_0.Name = "_Instruct1_0"
        Me._Instruct1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Instruct1_0.Size = New System.Drawing.Size(869, 17)
        Me._Instruct1_0.TabIndex = 14
        Me._Instruct1_0.Text = "Click on the English words needed to translate each part of the Latin sentence; t" & _
    "hen click 'OK'."
        Me._Instruct1_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Header
        '
        Me.Header.BackColor = System.Drawing.Color.Yellow
        Me.Header.Cursor = System.Windows.Forms.Cursors.Default
        Me.Header.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Header.ForeColor = System.Drawing.Color.Blue
        Me.Header.Location = New System.Drawing.Point(16, 14)
        Me.Header.Name = "Header"
        Me.Header.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Header.Size = New System.Drawing.Size(941, 37)
        Me.Header.TabIndex = 22
        Me.Header.Text = "Sententiae Latinae"
        Me.Header.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Timer1
        '
        Me.Timer1.Interval = 1
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 500
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuSound, Me.mnuHelp})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(971, 24)
        Me.MainMenu1.TabIndex = 116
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
        'mnuSound
        '
        Me.mnuSound.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuMidi, Me.mnuWave})
        Me.mnuSound.Name = "mnuSound"
        Me.mnuSound.Size = New System.Drawing.Size(53, 20)
        Me.mnuSound.Text = "&Sound"
        '
        'mnuMidi
        '
        Me.mnuMidi.Name = "mnuMidi"
        Me.mnuMidi.Size = New System.Drawing.Size(187, 22)
        Me.mnuMidi.Text = "&Music On/Off"
        '
        'mnuWave
        '
        Me.mnuWave.Name = "mnuWave"
        Me.mnuWave.Size = New System.Drawing.Size(187, 22)
        Me.mnuWave.Text = "Sound &Effects On/Off"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSearch})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(44, 20)
        Me.mnuHelp.Text = "&Help"
        '
        'mnuSearch
        '
        Me.mnuSearch.Name = "mnuSearch"
        Me.mnuSearch.Size = New System.Drawing.Size(188, 22)
        Me.mnuSearch.Text = "&Search For Help On ..."
        '
        'Test1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(971, 739)
        Me.Controls.Add(Me.MainMenu1)
        Me.Controls.Add(Me.MainFrame)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "Test1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sententiae Latinae"
        Me.MainFrame.ResumeLayout(False)
        Me.CoverFrame.ResumeLayout(False)
        Me.Analysis.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Marking.ResumeLayout(False)
        Me.Frame5.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        CType(Me._Smiley_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Smiley_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
