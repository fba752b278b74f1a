<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HighScore
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents MultOnly As System.Windows.Forms.CheckBox
	Public WithEvents Under20Q As System.Windows.Forms.CheckBox
	Public WithEvents Print250 As System.Windows.Forms.Button
	Public WithEvents Print10 As System.Windows.Forms.Button
	Public WithEvents Clear250 As System.Windows.Forms.Button
	Public WithEvents TopTotals As System.Windows.Forms.TextBox
	Public WithEvents Clear10 As System.Windows.Forms.Button
	Public WithEvents Filters As System.Windows.Forms.Label
	Public WithEvents LoadedList As System.Windows.Forms.Label
	Public WithEvents _UserResult_9 As System.Windows.Forms.Label
	Public WithEvents _UserResult_8 As System.Windows.Forms.Label
	Public WithEvents _UserResult_7 As System.Windows.Forms.Label
	Public WithEvents _UserResult_6 As System.Windows.Forms.Label
	Public WithEvents _UserResult_5 As System.Windows.Forms.Label
	Public WithEvents _UserResult_4 As System.Windows.Forms.Label
	Public WithEvents _UserResult_3 As System.Windows.Forms.Label
	Public WithEvents _UserResult_2 As System.Windows.Forms.Label
	Public WithEvents _UserResult_1 As System.Windows.Forms.Label
	Public WithEvents _UserResult_0 As System.Windows.Forms.Label
	Public WithEvents _Ranking_9 As System.Windows.Forms.Label
	Public WithEvents _Ranking_8 As System.Windows.Forms.Label
	Public WithEvents _Ranking_7 As System.Windows.Forms.Label
	Public WithEvents _Ranking_6 As System.Windows.Forms.Label
	Public WithEvents _Ranking_5 As System.Windows.Forms.Label
	Public WithEvents _Ranking_4 As System.Windows.Forms.Label
	Public WithEvents _Ranking_3 As System.Windows.Forms.Label
	Public WithEvents _Ranking_2 As System.Windows.Forms.Label
	Public WithEvents _Ranking_1 As System.Windows.Forms.Label
	Public WithEvents _UserScore_9 As System.Windows.Forms.Label
	Public WithEvents _UserScore_8 As System.Windows.Forms.Label
	Public WithEvents _UserScore_7 As System.Windows.Forms.Label
	Public WithEvents _UserScore_6 As System.Windows.Forms.Label
	Public WithEvents _UserScore_5 As System.Windows.Forms.Label
	Public WithEvents _UserScore_4 As System.Windows.Forms.Label
	Public WithEvents _UserScore_3 As System.Windows.Forms.Label
	Public WithEvents _UserScore_2 As System.Windows.Forms.Label
	Public WithEvents _UserScore_1 As System.Windows.Forms.Label
	Public WithEvents _UserScoreDate_9 As System.Windows.Forms.Label
	Public WithEvents _UserScoreDate_8 As System.Windows.Forms.Label
	Public WithEvents _UserScoreDate_7 As System.Windows.Forms.Label
	Public WithEvents _UserScoreDate_6 As System.Windows.Forms.Label
	Public WithEvents _UserScoreDate_5 As System.Windows.Forms.Label
	Public WithEvents _UserScoreDate_4 As System.Windows.Forms.Label
	Public WithEvents _UserScoreDate_3 As System.Windows.Forms.Label
	Public WithEvents _UserScoreDate_2 As System.Windows.Forms.Label
	Public WithEvents _UserScoreDate_1 As System.Windows.Forms.Label
	Public WithEvents _UserName_9 As System.Windows.Forms.Label
	Public WithEvents _UserName_8 As System.Windows.Forms.Label
	Public WithEvents _UserName_7 As System.Windows.Forms.Label
	Public WithEvents _UserName_6 As System.Windows.Forms.Label
	Public WithEvents _UserName_5 As System.Windows.Forms.Label
	Public WithEvents _UserName_4 As System.Windows.Forms.Label
	Public WithEvents _UserName_3 As System.Windows.Forms.Label
	Public WithEvents _UserName_2 As System.Windows.Forms.Label
	Public WithEvents _UserName_1 As System.Windows.Forms.Label
	Public WithEvents _Ranking_0 As System.Windows.Forms.Label
	Public WithEvents _UserName_0 As System.Windows.Forms.Label
	Public WithEvents _UserScoreDate_0 As System.Windows.Forms.Label
	Public WithEvents _UserScore_0 As System.Windows.Forms.Label
	Public WithEvents Header As System.Windows.Forms.Label
	Public WithEvents HeadBorder As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents FileBorder As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents Shape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HighScore))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
		Me.HeadBorder = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
		Me.FileBorder = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
		Me.Shape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
		Me.MultOnly = New System.Windows.Forms.CheckBox()
		Me.Under20Q = New System.Windows.Forms.CheckBox()
		Me.Print250 = New System.Windows.Forms.Button()
		Me.Print10 = New System.Windows.Forms.Button()
		Me.Clear250 = New System.Windows.Forms.Button()
		Me.TopTotals = New System.Windows.Forms.TextBox()
		Me.Clear10 = New System.Windows.Forms.Button()
		Me.Filters = New System.Windows.Forms.Label()
		Me.LoadedList = New System.Windows.Forms.Label()
		Me._UserResult_9 = New System.Windows.Forms.Label()
		Me._UserResult_8 = New System.Windows.Forms.Label()
		Me._UserResult_7 = New System.Windows.Forms.Label()
		Me._UserResult_6 = New System.Windows.Forms.Label()
		Me._UserResult_5 = New System.Windows.Forms.Label()
		Me._UserResult_4 = New System.Windows.Forms.Label()
		Me._UserResult_3 = New System.Windows.Forms.Label()
		Me._UserResult_2 = New System.Windows.Forms.Label()
		Me._UserResult_1 = New System.Windows.Forms.Label()
		Me._UserResult_0 = New System.Windows.Forms.Label()
		Me._Ranking_9 = New System.Windows.Forms.Label()
		Me._Ranking_8 = New System.Windows.Forms.Label()
		Me._Ranking_7 = New System.Windows.Forms.Label()
		Me._Ranking_6 = New System.Windows.Forms.Label()
		Me._Ranking_5 = New System.Windows.Forms.Label()
		Me._Ranking_4 = New System.Windows.Forms.Label()
		Me._Ranking_3 = New System.Windows.Forms.Label()
		Me._Ranking_2 = New System.Windows.Forms.Label()
		Me._Ranking_1 = New System.Windows.Forms.Label()
		Me._UserScore_9 = New System.Windows.Forms.Label()
		Me._UserScore_8 = New System.Windows.Forms.Label()
		Me._UserScore_7 = New System.Windows.Forms.Label()
		Me._UserScore_6 = New System.Windows.Forms.Label()
		Me._UserScore_5 = New System.Windows.Forms.Label()
		Me._UserScore_4 = New System.Windows.Forms.Label()
		Me._UserScore_3 = New System.Windows.Forms.Label()
		Me._UserScore_2 = New System.Windows.Forms.Label()
		Me._UserScore_1 = New System.Windows.Forms.Label()
		Me._UserScoreDate_9 = New System.Windows.Forms.Label()
		Me._UserScoreDate_8 = New System.Windows.Forms.Label()
		Me._UserScoreDate_7 = New System.Windows.Forms.Label()
		Me._UserScoreDate_6 = New System.Windows.Forms.Label()
		Me._UserScoreDate_5 = New System.Windows.Forms.Label()
		Me._UserScoreDate_4 = New System.Windows.Forms.Label()
		Me._UserScoreDate_3 = New System.Windows.Forms.Label()
		Me._UserScoreDate_2 = New System.Windows.Forms.Label()
		Me._UserScoreDate_1 = New System.Windows.Forms.Label()
		Me._UserName_9 = New System.Windows.Forms.Label()
		Me._UserName_8 = New System.Windows.Forms.Label()
		Me._UserName_7 = New System.Windows.Forms.Label()
		Me._UserName_6 = New System.Windows.Forms.Label()
		Me._UserName_5 = New System.Windows.Forms.Label()
		Me._UserName_4 = New System.Windows.Forms.Label()
		Me._UserName_3 = New System.Windows.Forms.Label()
		Me._UserName_2 = New System.Windows.Forms.Label()
		Me._UserName_1 = New System.Windows.Forms.Label()
		Me._Ranking_0 = New System.Windows.Forms.Label()
		Me._UserName_0 = New System.Windows.Forms.Label()
		Me._UserScoreDate_0 = New System.Windows.Forms.Label()
		Me._UserScore_0 = New System.Windows.Forms.Label()
		Me.Header = New System.Windows.Forms.Label()
		Me.DateOnly = New System.Windows.Forms.DateTimePicker()
		Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
		Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
		Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
		Me.SuspendLayout()
		'
		'ShapeContainer1
		'
		Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
		Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
		Me.ShapeContainer1.Name = "ShapeContainer1"
		Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.HeadBorder, Me.FileBorder, Me.Shape1})
		Me.ShapeContainer1.Size = New System.Drawing.Size(464, 525)
		Me.ShapeContainer1.TabIndex = 60
		Me.ShapeContainer1.TabStop = False
		'
		'HeadBorder
		'
		Me.HeadBorder.BackColor = System.Drawing.Color.Yellow
		Me.HeadBorder.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
		Me.HeadBorder.BorderColor = System.Drawing.Color.Red
		Me.HeadBorder.BorderWidth = 2
		Me.HeadBorder.CornerRadius = 5
		Me.HeadBorder.FillColor = System.Drawing.Color.Black
		Me.HeadBorder.Location = New System.Drawing.Point(8, 8)
		Me.HeadBorder.Name = "HeadBorder"
		Me.HeadBorder.Size = New System.Drawing.Size(449, 43)
		'
		'FileBorder
		'
		Me.FileBorder.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.FileBorder.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
		Me.FileBorder.BorderColor = System.Drawing.Color.Red
		Me.FileBorder.BorderWidth = 2
		Me.FileBorder.CornerRadius = 3
		Me.FileBorder.FillColor = System.Drawing.Color.Black
		Me.FileBorder.Location = New System.Drawing.Point(8, 55)
		Me.FileBorder.Name = "FileBorder"
		Me.FileBorder.Size = New System.Drawing.Size(449, 23)
		'
		'Shape1
		'
		Me.Shape1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Shape1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
		Me.Shape1.BorderColor = System.Drawing.Color.White
		Me.Shape1.CornerRadius = 3
		Me.Shape1.FillColor = System.Drawing.Color.White
		Me.Shape1.Location = New System.Drawing.Point(8, 498)
		Me.Shape1.Name = "Shape1"
		Me.Shape1.Size = New System.Drawing.Size(449, 23)
		'
		'MultOnly
		'
		Me.MultOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.MultOnly.Cursor = System.Windows.Forms.Cursors.Default
		Me.MultOnly.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MultOnly.ForeColor = System.Drawing.Color.White
		Me.MultOnly.Location = New System.Drawing.Point(360, 501)
		Me.MultOnly.Name = "MultOnly"
		Me.MultOnly.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MultOnly.Size = New System.Drawing.Size(97, 17)
		Me.MultOnly.TabIndex = 59
		Me.MultOnly.Text = "multiple choice"
		Me.MultOnly.UseVisualStyleBackColor = False
		Me.MultOnly.Visible = False
		'
		'Under20Q
		'
		Me.Under20Q.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Under20Q.Cursor = System.Windows.Forms.Cursors.Default
		Me.Under20Q.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Under20Q.ForeColor = System.Drawing.Color.White
		Me.Under20Q.Location = New System.Drawing.Point(245, 501)
		Me.Under20Q.Name = "Under20Q"
		Me.Under20Q.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Under20Q.Size = New System.Drawing.Size(111, 17)
		Me.Under20Q.TabIndex = 57
		Me.Under20Q.Text = "up to 20 questions"
		Me.Under20Q.UseVisualStyleBackColor = False
		'
		'Print250
		'
		Me.Print250.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Print250.Cursor = System.Windows.Forms.Cursors.Default
		Me.Print250.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Print250.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Print250.Location = New System.Drawing.Point(253, 468)
		Me.Print250.Name = "Print250"
		Me.Print250.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Print250.Size = New System.Drawing.Size(100, 25)
		Me.Print250.TabIndex = 55
		Me.Print250.Text = "Print Top 250"
		Me.Print250.UseVisualStyleBackColor = False
		'
		'Print10
		'
		Me.Print10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Print10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Print10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Print10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Print10.Location = New System.Drawing.Point(112, 468)
		Me.Print10.Name = "Print10"
		Me.Print10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Print10.Size = New System.Drawing.Size(97, 25)
		Me.Print10.TabIndex = 54
		Me.Print10.Text = "Print Top 10"
		Me.Print10.UseVisualStyleBackColor = False
		'
		'Clear250
		'
		Me.Clear250.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Clear250.Cursor = System.Windows.Forms.Cursors.Default
		Me.Clear250.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Clear250.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Clear250.Location = New System.Drawing.Point(358, 468)
		Me.Clear250.Name = "Clear250"
		Me.Clear250.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Clear250.Size = New System.Drawing.Size(102, 25)
		Me.Clear250.TabIndex = 43
		Me.Clear250.Text = "Clear Top 250"
		Me.Clear250.UseVisualStyleBackColor = False
		'
		'TopTotals
		'
		Me.TopTotals.AcceptsReturn = True
		Me.TopTotals.BackColor = System.Drawing.Color.Cyan
		Me.TopTotals.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TopTotals.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TopTotals.ForeColor = System.Drawing.Color.Red
		Me.TopTotals.Location = New System.Drawing.Point(8, 313)
		Me.TopTotals.MaxLength = 0
		Me.TopTotals.Multiline = True
		Me.TopTotals.Name = "TopTotals"
		Me.TopTotals.ReadOnly = True
		Me.TopTotals.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TopTotals.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.TopTotals.Size = New System.Drawing.Size(449, 149)
		Me.TopTotals.TabIndex = 42
		Me.TopTotals.Text = "Top 250 Scores" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
		'
		'Clear10
		'
		Me.Clear10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Clear10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Clear10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Clear10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Clear10.Location = New System.Drawing.Point(8, 468)
		Me.Clear10.Name = "Clear10"
		Me.Clear10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Clear10.Size = New System.Drawing.Size(97, 25)
		Me.Clear10.TabIndex = 3
		Me.Clear10.Text = "Clear Top 10"
		Me.Clear10.UseVisualStyleBackColor = False
		'
		'Filters
		'
		Me.Filters.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Filters.Cursor = System.Windows.Forms.Cursors.Default
		Me.Filters.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Filters.ForeColor = System.Drawing.Color.White
		Me.Filters.Location = New System.Drawing.Point(14, 501)
		Me.Filters.Name = "Filters"
		Me.Filters.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Filters.Size = New System.Drawing.Size(150, 17)
		Me.Filters.TabIndex = 58
		Me.Filters.Text = "Display / Print only scores for :"
		'
		'LoadedList
		'
		Me.LoadedList.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.LoadedList.Cursor = System.Windows.Forms.Cursors.Default
		Me.LoadedList.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LoadedList.ForeColor = System.Drawing.Color.Blue
		Me.LoadedList.Location = New System.Drawing.Point(16, 58)
		Me.LoadedList.Name = "LoadedList"
		Me.LoadedList.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LoadedList.Size = New System.Drawing.Size(433, 17)
		Me.LoadedList.TabIndex = 56
		Me.LoadedList.Text = "File Name"
		Me.LoadedList.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_UserResult_9
		'
		Me._UserResult_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._UserResult_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._UserResult_9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._UserResult_9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me._UserResult_9.Location = New System.Drawing.Point(388, 286)
		Me._UserResult_9.Name = "_UserResult_9"
		Me._UserResult_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._UserResult_9.Size = New System.Drawing.Size(65, 20)
		Me._UserResult_9.TabIndex = 53
		Me._UserResult_9.Text = "9999/9999"
		Me._UserResult_9.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_UserResult_8
		'
		Me._UserResult_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._UserResult_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._UserResult_8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._UserResult_8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me._UserResult_8.Location = New System.Drawing.Point(388, 264)
		Me._UserResult_8.Name = "_UserResult_8"
		Me._UserResult_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._UserResult_8.Size = New System.Drawing.Size(65, 20)
		Me._UserResult_8.TabIndex = 52
		Me._UserResult_8.Text = "9999/9999"
		Me._UserResult_8.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_UserResult_7
		'
		Me._UserResult_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._UserResult_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._UserResult_7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._UserResult_7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me._UserResult_7.Location = New System.Drawing.Point(388, 242)
		Me._UserResult_7.Name = "_UserResult_7"
		Me._UserResult_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._UserResult_7.Size = New System.Drawing.Size(65, 20)
		Me._UserResult_7.TabIndex = 51
		Me._UserResult_7.Text = "9999/9999"
		Me._UserResult_7.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_UserResult_6
		'
		Me._UserResult_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._UserResult_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._UserResult_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._UserResult_6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me._UserResult_6.Location = New System.Drawing.Point(388, 220)
		Me._UserResult_6.Name = "_UserResult_6"
		Me._UserResult_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._UserResult_6.Size = New System.Drawing.Size(65, 20)
		Me._UserResult_6.TabIndex = 50
		Me._UserResult_6.Text = "9999/9999"
		Me._UserResult_6.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_UserResult_5
		'
		Me._UserResult_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._UserResult_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._UserResult_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._UserResult_5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me._UserResult_5.Location = New System.Drawing.Point(388, 198)
		Me._UserResult_5.Name = "_UserResult_5"
		Me._UserResult_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._UserResult_5.Size = New System.Drawing.Size(65, 20)
		Me._UserResult_5.TabIndex = 49
		Me._UserResult_5.Text = "9999/9999"
		Me._UserResult_5.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_UserResult_4
		'
		Me._UserResult_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._UserResult_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._UserResult_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._UserResult_4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me._UserResult_4.Location = New System.Drawing.Point(388, 176)
		Me._UserResult_4.Name = "_UserResult_4"
		Me._UserResult_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._UserResult_4.Size = New System.Drawing.Size(65, 20)
		Me._UserResult_4.TabIndex = 48
		Me._UserResult_4.Text = "9999/9999"
		Me._UserResult_4.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_UserResult_3
		'
		Me._UserResult_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._UserResult_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._UserResult_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._UserResult_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me._UserResult_3.Location = New System.Drawing.Point(388, 154)
		Me._UserResult_3.Name = "_UserResult_3"
		Me._UserResult_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._UserResult_3.Size = New System.Drawing.Size(65, 20)
		Me._UserResult_3.TabIndex = 47
		Me._UserResult_3.Text = "9999/9999"
		Me._UserResult_3.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_UserResult_2
		'
		Me._UserResult_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._UserResult_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._UserResult_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._UserResult_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me._UserResult_2.Location = New System.Drawing.Point(388, 132)
		Me._UserResult_2.Name = "_UserResult_2"
		Me._UserResult_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._UserResult_2.Size = New System.Drawing.Size(65, 20)
		Me._UserResult_2.TabIndex = 46
		Me._UserResult_2.Text = "9999/9999"
		Me._UserResult_2.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_UserResult_1
		'
		Me._UserResult_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._UserResult_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._UserResult_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._UserResult_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me._UserResult_1.Location = New System.Drawing.Point(388, 110)
		Me._UserResult_1.Name = "_UserResult_1"
		Me._UserResult_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._UserResult_1.Size = New System.Drawing.Size(65, 20)
		Me._UserResult_1.TabIndex = 45
		Me._UserResult_1.Text = "9999/9999"
		Me._UserResult_1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_UserResult_0
		'
		Me._UserResult_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._UserResult_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._UserResult_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._UserResult_0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me._UserResult_0.Location = New System.Drawing.Point(388, 88)
		Me._UserResult_0.Name = "_UserResult_0"
		Me._UserResult_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._UserResult_0.Size = New System.Drawing.Size(65, 20)
		Me._UserResult_0.TabIndex = 44
		Me._UserResult_0.Text = "9999/9999"
		Me._UserResult_0.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Ranking_9
		'
		Me._Ranking_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Ranking_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._Ranking_9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Ranking_9.ForeColor = System.Drawing.Color.Red
		Me._Ranking_9.Location = New System.Drawing.Point(11, 286)
		Me._Ranking_9.Name = "_Ranking_9"
		Me._Ranking_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Ranking_9.Size = New System.Drawing.Size(22, 17)
		Me._Ranking_9.TabIndex = 41
		Me._Ranking_9.Text = "10"
		Me._Ranking_9.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Ranking_8
		'
		Me._Ranking_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Ranking_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Ranking_8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Ranking_8.ForeColor = System.Drawing.Color.Red
		Me._Ranking_8.Location = New System.Drawing.Point(16, 264)
		Me._Ranking_8.Name = "_Ranking_8"
		Me._Ranking_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Ranking_8.Size = New System.Drawing.Size(17, 17)
		Me._Ranking_8.TabIndex = 40
		Me._Ranking_8.Text = "9"
		Me._Ranking_8.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Ranking_7
		'
		Me._Ranking_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Ranking_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Ranking_7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Ranking_7.ForeColor = System.Drawing.Color.Red
		Me._Ranking_7.Location = New System.Drawing.Point(16, 242)
		Me._Ranking_7.Name = "_Ranking_7"
		Me._Ranking_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Ranking_7.Size = New System.Drawing.Size(17, 17)
		Me._Ranking_7.TabIndex = 39
		Me._Ranking_7.Text = "8"
		Me._Ranking_7.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Ranking_6
		'
		Me._Ranking_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Ranking_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Ranking_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Ranking_6.ForeColor = System.Drawing.Color.Red
		Me._Ranking_6.Location = New System.Drawing.Point(16, 220)
		Me._Ranking_6.Name = "_Ranking_6"
		Me._Ranking_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Ranking_6.Size = New System.Drawing.Size(17, 17)
		Me._Ranking_6.TabIndex = 38
		Me._Ranking_6.Text = "7"
		Me._Ranking_6.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Ranking_5
		'
		Me._Ranking_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Ranking_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Ranking_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Ranking_5.ForeColor = System.Drawing.Color.Red
		Me._Ranking_5.Location = New System.Drawing.Point(16, 198)
		Me._Ranking_5.Name = "_Ranking_5"
		Me._Ranking_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Ranking_5.Size = New System.Drawing.Size(17, 17)
		Me._Ranking_5.TabIndex = 37
		Me._Ranking_5.Text = "6"
		Me._Ranking_5.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Ranking_4
		'
		Me._Ranking_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Ranking_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Ranking_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Ranking_4.ForeColor = System.Drawing.Color.Red
		Me._Ranking_4.Location = New System.Drawing.Point(16, 176)
		Me._Ranking_4.Name = "_Ranking_4"
		Me._Ranking_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Ranking_4.Size = New System.Drawing.Size(17, 17)
		Me._Ranking_4.TabIndex = 36
		Me._Ranking_4.Text = "5"
		Me._Ranking_4.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Ranking_3
		'
		Me._Ranking_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Ranking_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Ranking_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Ranking_3.ForeColor = System.Drawing.Color.Red
		Me._Ranking_3.Location = New System.Drawing.Point(16, 154)
		Me._Ranking_3.Name = "_Ranking_3"
		Me._Ranking_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Ranking_3.Size = New System.Drawing.Size(17, 17)
		Me._Ranking_3.TabIndex = 35
		Me._Ranking_3.Text = "4"
		Me._Ranking_3.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Ranking_2
		'
		Me._Ranking_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Ranking_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Ranking_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Ranking_2.ForeColor = System.Drawing.Color.Red
		Me._Ranking_2.Location = New System.Drawing.Point(16, 132)
		Me._Ranking_2.Name = "_Ranking_2"
		Me._Ranking_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Ranking_2.Size = New System.Drawing.Size(17, 17)
		Me._Ranking_2.TabIndex = 34
		Me._Ranking_2.Text = "3"
		Me._Ranking_2.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Ranking_1
		'
		Me._Ranking_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Ranking_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Ranking_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Ranking_1.ForeColor = System.Drawing.Color.Red
		Me._Ranking_1.Location = New System.Drawing.Point(16, 110)
		Me._Ranking_1.Name = "_Ranking_1"
		Me._Ranking_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Ranking_1.Size = New System.Drawing.Size(17, 17)
		Me._Ranking_1.TabIndex = 33
		Me._Ranking_1.Text = "2"
		Me._Ranking_1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_UserScore_9
		'
		Me._UserScore_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._UserScore_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._UserScore_9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._UserScore_9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me._UserScore_9.Location = New System.Drawing.Point(280, 286)
		Me._UserScore_9.Name = "_UserScore_9"
		Me._UserScore_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._UserScore_9.Size = New System.Drawing.Size(97, 20)
		Me._UserScore_9.TabIndex = 32
		Me._UserScore_9.Text = "123456789012"
		Me._UserScore_9.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_UserScore_8
		'
		Me._UserScore_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._UserScore_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._UserScore_8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._UserScore_8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me._UserScore_8.Location = New System.Drawing.Point(280, 264)
		Me._UserScore_8.Name = "_UserScore_8"
		Me._UserScore_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._UserScore_8.Size = New System.Drawing.Size(97, 20)
		Me._UserScore_8.TabIndex = 31
		Me._UserScore_8.Text = "123456789012"
		Me._UserScore_8.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_UserScore_7
		'
		Me._UserScore_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._UserScore_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._UserScore_7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._UserScore_7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me._UserScore_7.Location = New System.Drawing.Point(280, 242)
		Me._UserScore_7.Name = "_UserScore_7"
		Me._UserScore_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._UserScore_7.Size = New System.Drawing.Size(97, 20)
		Me._UserScore_7.TabIndex = 30
		Me._UserScore_7.Text = "123456789012"
		Me._UserScore_7.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_UserScore_6
		'
		Me._UserScore_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._UserScore_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._UserScore_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._UserScore_6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me._UserScore_6.Location = New System.Drawing.Point(280, 220)
		Me._UserScore_6.Name = "_UserScore_6"
		Me._UserScore_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._UserScore_6.Size = New System.Drawing.Size(97, 20)
		Me._UserScore_6.TabIndex = 29
		Me._UserScore_6.Text = "123456789012"
		Me._UserScore_6.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_UserScore_5
		'
		Me._UserScore_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._UserScore_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._UserScore_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._UserScore_5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me._UserScore_5.Location = New System.Drawing.Point(280, 198)
		Me._UserScore_5.Name = "_UserScore_5"
		Me._UserScore_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._UserScore_5.Size = New System.Drawing.Size(97, 20)
		Me._UserScore_5.TabIndex = 28
		Me._UserScore_5.Text = "123456789012"
		Me._UserScore_5.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_UserScore_4
		'
		Me._UserScore_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._UserScore_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._UserScore_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._UserScore_4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me._UserScore_4.Location = New System.Drawing.Point(280, 176)
		Me._UserScore_4.Name = "_UserScore_4"
		Me._UserScore_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._UserScore_4.Size = New System.Drawing.Size(97, 20)
		Me._UserScore_4.TabIndex = 27
		Me._UserScore_4.Text = "123456789012"
		Me._UserScore_4.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_UserScore_3
		'
		Me._UserScore_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._UserScore_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._UserScore_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._UserScore_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me._UserScore_3.Location = New System.Drawing.Point(280, 154)
		Me._UserScore_3.Name = "_UserScore_3"
		Me._UserScore_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._UserScore_3.Size = New System.Drawing.Size(97, 20)
		Me._UserScore_3.TabIndex = 26
		Me._UserScore_3.Text = "123456789012"
		Me._UserScore_3.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_UserScore_2
		'
		Me._UserScore_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._UserScore_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._UserScore_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._UserScore_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me._UserScore_2.Location = New System.Drawing.Point(280, 132)
		Me._UserScore_2.Name = "_UserScore_2"
		Me._UserScore_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._UserScore_2.Size = New System.Drawing.Size(97, 20)
		Me._UserScore_2.TabIndex = 25
		Me._UserScore_2.Text = "123456789012"
		Me._UserScore_2.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_UserScore_1
		'
		Me._UserScore_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._UserScore_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._UserScore_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._UserScore_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me._UserScore_1.Location = New System.Drawing.Point(280, 110)
		Me._UserScore_1.Name = "_UserScore_1"
		Me._UserScore_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._UserScore_1.Size = New System.Drawing.Size(97, 20)
		Me._UserScore_1.TabIndex = 24
		Me._UserScore_1.Text = "123456789012"
		Me._UserScore_1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_UserScoreDate_9
		'
		Me._UserScoreDate_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._UserScoreDate_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._UserScoreDate_9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._UserScoreDate_9.ForeColor = System.Drawing.Color.Red
		Me._UserScoreDate_9.Location = New System.Drawing.Point(200, 286)
		Me._UserScoreDate_9.Name = "_UserScoreDate_9"
		Me._UserScoreDate_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._UserScoreDate_9.Size = New System.Drawing.Size(73, 20)
		Me._UserScoreDate_9.TabIndex = 23
		Me._UserScoreDate_9.Text = "28/10/00"
		Me._UserScoreDate_9.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_UserScoreDate_8
		'
		Me._UserScoreDate_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._UserScoreDate_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._UserScoreDate_8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._UserScoreDate_8.ForeColor = System.Drawing.Color.Red
		Me._UserScoreDate_8.Location = New System.Drawing.Point(200, 264)
		Me._UserScoreDate_8.Name = "_UserScoreDate_8"
		Me._UserScoreDate_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._UserScoreDate_8.Size = New System.Drawing.Size(73, 20)
		Me._UserScoreDate_8.TabIndex = 22
		Me._UserScoreDate_8.Text = "28/10/00"
		Me._UserScoreDate_8.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_UserScoreDate_7
		'
		Me._UserScoreDate_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._UserScoreDate_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._UserScoreDate_7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._UserScoreDate_7.ForeColor = System.Drawing.Color.Red
		Me._UserScoreDate_7.Location = New System.Drawing.Point(200, 242)
		Me._UserScoreDate_7.Name = "_UserScoreDate_7"
		Me._UserScoreDate_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._UserScoreDate_7.Size = New System.Drawing.Size(73, 20)
		Me._UserScoreDate_7.TabIndex = 21
		Me._UserScoreDate_7.Text = "28/10/00"
		Me._UserScoreDate_7.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_UserScoreDate_6
		'
		Me._UserScoreDate_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._UserScoreDate_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._UserScoreDate_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._UserScoreDate_6.ForeColor = System.Drawing.Color.Red
		Me._UserScoreDate_6.Location = New System.Drawing.Point(200, 220)
		Me._UserScoreDate_6.Name = "_UserScoreDate_6"
		Me._UserScoreDate_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._UserScoreDate_6.Size = New System.Drawing.Size(73, 20)
		Me._UserScoreDate_6.TabIndex = 20
		Me._UserScoreDate_6.Text = "28/10/00"
		Me._UserScoreDate_6.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_UserScoreDate_5
		'
		Me._UserScoreDate_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._UserScoreDate_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._UserScoreDate_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._UserScoreDate_5.ForeColor = System.Drawing.Color.Red
		Me._UserScoreDate_5.Location = New System.Drawing.Point(200, 198)
		Me._UserScoreDate_5.Name = "_UserScoreDate_5"
		Me._UserScoreDate_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._UserScoreDate_5.Size = New System.Drawing.Size(73, 20)
		Me._UserScoreDate_5.TabIndex = 19
		Me._UserScoreDate_5.Text = "28/10/00"
		Me._UserScoreDate_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_UserScoreDate_4
		'
		Me._UserScoreDate_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._UserScoreDate_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._UserScoreDate_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._UserScoreDate_4.ForeColor = System.Drawing.Color.Red
		Me._UserScoreDate_4.Location = New System.Drawing.Point(200, 176)
		Me._UserScoreDate_4.Name = "_UserScoreDate_4"
		Me._UserScoreDate_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._UserScoreDate_4.Size = New System.Drawing.Size(73, 20)
		Me._UserScoreDate_4.TabIndex = 18
		Me._UserScoreDate_4.Text = "28/10/00"
		Me._UserScoreDate_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_UserScoreDate_3
		'
		Me._UserScoreDate_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._UserScoreDate_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._UserScoreDate_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._UserScoreDate_3.ForeColor = System.Drawing.Color.Red
		Me._UserScoreDate_3.Location = New System.Drawing.Point(200, 154)
		Me._UserScoreDate_3.Name = "_UserScoreDate_3"
		Me._UserScoreDate_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._UserScoreDate_3.Size = New System.Drawing.Size(73, 20)
		Me._UserScoreDate_3.TabIndex = 17
		Me._UserScoreDate_3.Text = "28/10/00"
		Me._UserScoreDate_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_UserScoreDate_2
		'
		Me._UserScoreDate_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._UserScoreDate_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._UserScoreDate_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._UserScoreDate_2.ForeColor = System.Drawing.Color.Red
		Me._UserScoreDate_2.Location = New System.Drawing.Point(200, 132)
		Me._UserScoreDate_2.Name = "_UserScoreDate_2"
		Me._UserScoreDate_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._UserScoreDate_2.Size = New System.Drawing.Size(73, 20)
		Me._UserScoreDate_2.TabIndex = 16
		Me._UserScoreDate_2.Text = "28/10/00"
		Me._UserScoreDate_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_UserScoreDate_1
		'
		Me._UserScoreDate_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._UserScoreDate_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._UserScoreDate_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._UserScoreDate_1.ForeColor = System.Drawing.Color.Red
		Me._UserScoreDate_1.Location = New System.Drawing.Point(200, 110)
		Me._UserScoreDate_1.Name = "_UserScoreDate_1"
		Me._UserScoreDate_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._UserScoreDate_1.Size = New System.Drawing.Size(73, 20)
		Me._UserScoreDate_1.TabIndex = 15
		Me._UserScoreDate_1.Text = "28/10/00"
		Me._UserScoreDate_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_UserName_9
		'
		Me._UserName_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._UserName_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._UserName_9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._UserName_9.ForeColor = System.Drawing.Color.Blue
		Me._UserName_9.Location = New System.Drawing.Point(48, 286)
		Me._UserName_9.Name = "_UserName_9"
		Me._UserName_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._UserName_9.Size = New System.Drawing.Size(145, 17)
		Me._UserName_9.TabIndex = 14
		Me._UserName_9.Text = "Sam Example-Sample"
		'
		'_UserName_8
		'
		Me._UserName_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._UserName_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._UserName_8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._UserName_8.ForeColor = System.Drawing.Color.Blue
		Me._UserName_8.Location = New System.Drawing.Point(48, 264)
		Me._UserName_8.Name = "_UserName_8"
		Me._UserName_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._UserName_8.Size = New System.Drawing.Size(145, 17)
		Me._UserName_8.TabIndex = 13
		Me._UserName_8.Text = "Sam Example-Sample"
		'
		'_UserName_7
		'
		Me._UserName_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._UserName_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._UserName_7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._UserName_7.ForeColor = System.Drawing.Color.Blue
		Me._UserName_7.Location = New System.Drawing.Point(48, 242)
		Me._UserName_7.Name = "_UserName_7"
		Me._UserName_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._UserName_7.Size = New System.Drawing.Size(145, 17)
		Me._UserName_7.TabIndex = 12
		Me._UserName_7.Text = "Sam Example-Sample"
		'
		'_UserName_6
		'
		Me._UserName_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._UserName_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._UserName_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._UserName_6.ForeColor = System.Drawing.Color.Blue
		Me._UserName_6.Location = New System.Drawing.Point(48, 220)
		Me._UserName_6.Name = "_UserName_6"
		Me._UserName_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._UserName_6.Size = New System.Drawing.Size(145, 17)
		Me._UserName_6.TabIndex = 11
		Me._UserName_6.Text = "Sam Example-Sample"
		'
		'_UserName_5
		'
		Me._UserName_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._UserName_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._UserName_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._UserName_5.ForeColor = System.Drawing.Color.Blue
		Me._UserName_5.Location = New System.Drawing.Point(48, 198)
		Me._UserName_5.Name = "_UserName_5"
		Me._UserName_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._UserName_5.Size = New System.Drawing.Size(145, 17)
		Me._UserName_5.TabIndex = 10
		Me._UserName_5.Text = "Sam Example-Sample"
		'
		'_UserName_4
		'
		Me._UserName_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._UserName_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._UserName_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._UserName_4.ForeColor = System.Drawing.Color.Blue
		Me._UserName_4.Location = New System.Drawing.Point(48, 176)
		Me._UserName_4.Name = "_UserName_4"
		Me._UserName_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._UserName_4.Size = New System.Drawing.Size(145, 17)
		Me._UserName_4.TabIndex = 9
		Me._UserName_4.Text = "Sam Example-Sample"
		'
		'_UserName_3
		'
		Me._UserName_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._UserName_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._UserName_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._UserName_3.ForeColor = System.Drawing.Color.Blue
		Me._UserName_3.Location = New System.Drawing.Point(48, 154)
		Me._UserName_3.Name = "_UserName_3"
		Me._UserName_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._UserName_3.Size = New System.Drawing.Size(145, 17)
		Me._UserName_3.TabIndex = 8
		Me._UserName_3.Text = "Sam Example-Sample"
		'
		'_UserName_2
		'
		Me._UserName_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._UserName_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._UserName_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._UserName_2.ForeColor = System.Drawing.Color.Blue
		Me._UserName_2.Location = New System.Drawing.Point(48, 132)
		Me._UserName_2.Name = "_UserName_2"
		Me._UserName_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._UserName_2.Size = New System.Drawing.Size(145, 17)
		Me._UserName_2.TabIndex = 7
		Me._UserName_2.Text = "Sam Example-Sample"
		'
		'_UserName_1
		'
		Me._UserName_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._UserName_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._UserName_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._UserName_1.ForeColor = System.Drawing.Color.Blue
		Me._UserName_1.Location = New System.Drawing.Point(48, 110)
		Me._UserName_1.Name = "_UserName_1"
		Me._UserName_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._UserName_1.Size = New System.Drawing.Size(145, 17)
		Me._UserName_1.TabIndex = 6
		Me._UserName_1.Text = "Sam Example-Sample"
		'
		'_Ranking_0
		'
		Me._Ranking_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Ranking_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Ranking_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Ranking_0.ForeColor = System.Drawing.Color.Red
		Me._Ranking_0.Location = New System.Drawing.Point(16, 88)
		Me._Ranking_0.Name = "_Ranking_0"
		Me._Ranking_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Ranking_0.Size = New System.Drawing.Size(17, 17)
		Me._Ranking_0.TabIndex = 5
		Me._Ranking_0.Text = "1"
		Me._Ranking_0.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_UserName_0
		'
		Me._UserName_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._UserName_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._UserName_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._UserName_0.ForeColor = System.Drawing.Color.Blue
		Me._UserName_0.Location = New System.Drawing.Point(48, 88)
		Me._UserName_0.Name = "_UserName_0"
		Me._UserName_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._UserName_0.Size = New System.Drawing.Size(145, 17)
		Me._UserName_0.TabIndex = 4
		Me._UserName_0.Text = "Sam Example-Sample"
		'
		'_UserScoreDate_0
		'
		Me._UserScoreDate_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._UserScoreDate_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._UserScoreDate_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._UserScoreDate_0.ForeColor = System.Drawing.Color.Red
		Me._UserScoreDate_0.Location = New System.Drawing.Point(200, 88)
		Me._UserScoreDate_0.Name = "_UserScoreDate_0"
		Me._UserScoreDate_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._UserScoreDate_0.Size = New System.Drawing.Size(73, 20)
		Me._UserScoreDate_0.TabIndex = 2
		Me._UserScoreDate_0.Text = "28/10/00"
		Me._UserScoreDate_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_UserScore_0
		'
		Me._UserScore_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._UserScore_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._UserScore_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._UserScore_0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me._UserScore_0.Location = New System.Drawing.Point(280, 88)
		Me._UserScore_0.Name = "_UserScore_0"
		Me._UserScore_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._UserScore_0.Size = New System.Drawing.Size(97, 20)
		Me._UserScore_0.TabIndex = 1
		Me._UserScore_0.Text = "123456789012"
		Me._UserScore_0.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Header
		'
		Me.Header.BackColor = System.Drawing.Color.Yellow
		Me.Header.Cursor = System.Windows.Forms.Cursors.Default
		Me.Header.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Header.ForeColor = System.Drawing.Color.Blue
		Me.Header.Location = New System.Drawing.Point(16, 10)
		Me.Header.Name = "Header"
		Me.Header.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Header.Size = New System.Drawing.Size(433, 37)
		Me.Header.TabIndex = 0
		Me.Header.Text = "Sententiae Latinae High Scores"
		Me.Header.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'DateOnly
		'
		Me.DateOnly.CalendarForeColor = System.Drawing.Color.Red
		Me.DateOnly.CalendarTitleBackColor = System.Drawing.Color.Blue
		Me.DateOnly.CalendarTitleForeColor = System.Drawing.Color.White
		Me.DateOnly.CalendarTrailingForeColor = System.Drawing.Color.Silver
		Me.DateOnly.CustomFormat = "dd'.'MM'.'yy"
		Me.DateOnly.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DateOnly.Format = System.Windows.Forms.DateTimePickerFormat.Custom
		Me.DateOnly.Location = New System.Drawing.Point(163, 500)
		Me.DateOnly.MaxDate = New Date(2099, 12, 31, 0, 0, 0, 0)
		Me.DateOnly.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
		Me.DateOnly.Name = "DateOnly"
		Me.DateOnly.ShowCheckBox = True
		Me.DateOnly.Size = New System.Drawing.Size(75, 20)
		Me.DateOnly.TabIndex = 61
		Me.DateOnly.Value = New Date(2017, 8, 27, 0, 0, 0, 0)
		'
		'PrintDialog1
		'
		Me.PrintDialog1.Document = Me.PrintDocument1
		Me.PrintDialog1.UseEXDialog = True
		'
		'PageSetupDialog1
		'
		Me.PageSetupDialog1.Document = Me.PrintDocument1
		'
		'HighScore
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(464, 525)
		Me.Controls.Add(Me.DateOnly)
		Me.Controls.Add(Me.MultOnly)
		Me.Controls.Add(Me.Under20Q)
		Me.Controls.Add(Me.Print250)
		Me.Controls.Add(Me.Print10)
		Me.Controls.Add(Me.Clear250)
		Me.Controls.Add(Me.TopTotals)
		Me.Controls.Add(Me.Clear10)
		Me.Controls.Add(Me.Filters)
		Me.Controls.Add(Me.LoadedList)
		Me.Controls.Add(Me._UserResult_9)
		Me.Controls.Add(Me._UserResult_8)
		Me.Controls.Add(Me._UserResult_7)
		Me.Controls.Add(Me._UserResult_6)
		Me.Controls.Add(Me._UserResult_5)
		Me.Controls.Add(Me._UserResult_4)
		Me.Controls.Add(Me._UserResult_3)
		Me.Controls.Add(Me._UserResult_2)
		Me.Controls.Add(Me._UserResult_1)
		Me.Controls.Add(Me._UserResult_0)
		Me.Controls.Add(Me._Ranking_9)
		Me.Controls.Add(Me._Ranking_8)
		Me.Controls.Add(Me._Ranking_7)
		Me.Controls.Add(Me._Ranking_6)
		Me.Controls.Add(Me._Ranking_5)
		Me.Controls.Add(Me._Ranking_4)
		Me.Controls.Add(Me._Ranking_3)
		Me.Controls.Add(Me._Ranking_2)
		Me.Controls.Add(Me._Ranking_1)
		Me.Controls.Add(Me._UserScore_9)
		Me.Controls.Add(Me._UserScore_8)
		Me.Controls.Add(Me._UserScore_7)
		Me.Controls.Add(Me._UserScore_6)
		Me.Controls.Add(Me._UserScore_5)
		Me.Controls.Add(Me._UserScore_4)
		Me.Controls.Add(Me._UserScore_3)
		Me.Controls.Add(Me._UserScore_2)
		Me.Controls.Add(Me._UserScore_1)
		Me.Controls.Add(Me._UserScoreDate_9)
		Me.Controls.Add(Me._UserScoreDate_8)
		Me.Controls.Add(Me._UserScoreDate_7)
		Me.Controls.Add(Me._UserScoreDate_6)
		Me.Controls.Add(Me._UserScoreDate_5)
		Me.Controls.Add(Me._UserScoreDate_4)
		Me.Controls.Add(Me._UserScoreDate_3)
		Me.Controls.Add(Me._UserScoreDate_2)
		Me.Controls.Add(Me._UserScoreDate_1)
		Me.Controls.Add(Me._UserName_9)
		Me.Controls.Add(Me._UserName_8)
		Me.Controls.Add(Me._UserName_7)
		Me.Controls.Add(Me._UserName_6)
		Me.Controls.Add(Me._UserName_5)
		Me.Controls.Add(Me._UserName_4)
		Me.Controls.Add(Me._UserName_3)
		Me.Controls.Add(Me._UserName_2)
		Me.Controls.Add(Me._UserName_1)
		Me.Controls.Add(Me._Ranking_0)
		Me.Controls.Add(Me._UserName_0)
		Me.Controls.Add(Me._UserScoreDate_0)
		Me.Controls.Add(Me._UserScore_0)
		Me.Controls.Add(Me.Header)
		Me.Controls.Add(Me.ShapeContainer1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(97, 184)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "HighScore"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Sententiae Latinae High Scores"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents DateOnly As DateTimePicker
	Friend WithEvents PrintDocument1 As Drawing.Printing.PrintDocument
	Friend WithEvents PrintDialog1 As PrintDialog
	Friend WithEvents PageSetupDialog1 As PageSetupDialog
#End Region
End Class
