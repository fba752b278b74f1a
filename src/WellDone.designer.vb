<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WellDone
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents Contin As System.Windows.Forms.Button
    Public WithEvents _Message_2 As System.Windows.Forms.Label
    Public WithEvents _Star_21 As System.Windows.Forms.PictureBox
    Public WithEvents _Star_22 As System.Windows.Forms.PictureBox
    Public WithEvents _Star_23 As System.Windows.Forms.PictureBox
    Public WithEvents _Star_24 As System.Windows.Forms.PictureBox
    Public WithEvents _Star_25 As System.Windows.Forms.PictureBox
    Public WithEvents _Star_26 As System.Windows.Forms.PictureBox
    Public WithEvents _Star_27 As System.Windows.Forms.PictureBox
    Public WithEvents _Star_20 As System.Windows.Forms.PictureBox
    Public WithEvents _Star_19 As System.Windows.Forms.PictureBox
    Public WithEvents _Star_18 As System.Windows.Forms.PictureBox
    Public WithEvents _Star_17 As System.Windows.Forms.PictureBox
    Public WithEvents _Star_16 As System.Windows.Forms.PictureBox
    Public WithEvents _Star_15 As System.Windows.Forms.PictureBox
    Public WithEvents _Star_14 As System.Windows.Forms.PictureBox
    Public WithEvents _StarB_1 As System.Windows.Forms.PictureBox
    Public WithEvents _StarB_0 As System.Windows.Forms.PictureBox
    Public WithEvents _Star_7 As System.Windows.Forms.PictureBox
    Public WithEvents _Star_8 As System.Windows.Forms.PictureBox
    Public WithEvents _Star_13 As System.Windows.Forms.PictureBox
    Public WithEvents _Star_12 As System.Windows.Forms.PictureBox
    Public WithEvents _Star_11 As System.Windows.Forms.PictureBox
    Public WithEvents _Star_9 As System.Windows.Forms.PictureBox
    Public WithEvents _Star_10 As System.Windows.Forms.PictureBox
    Public WithEvents _Star_6 As System.Windows.Forms.PictureBox
    Public WithEvents _Star_5 As System.Windows.Forms.PictureBox
    Public WithEvents _Message_1 As System.Windows.Forms.Label
    Public WithEvents _Message_0 As System.Windows.Forms.Label
    Public WithEvents _Star_3 As System.Windows.Forms.PictureBox
    Public WithEvents _Star_4 As System.Windows.Forms.PictureBox
    Public WithEvents _Star_2 As System.Windows.Forms.PictureBox
    Public WithEvents _Star_1 As System.Windows.Forms.PictureBox
    Public WithEvents _Star_0 As System.Windows.Forms.PictureBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WellDone))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Contin = New System.Windows.Forms.Button()
        Me._Message_2 = New System.Windows.Forms.Label()
        Me._Star_21 = New System.Windows.Forms.PictureBox()
        Me._Star_22 = New System.Windows.Forms.PictureBox()
        Me._Star_23 = New System.Windows.Forms.PictureBox()
        Me._Star_24 = New System.Windows.Forms.PictureBox()
        Me._Star_25 = New System.Windows.Forms.PictureBox()
        Me._Star_26 = New System.Windows.Forms.PictureBox()
        Me._Star_27 = New System.Windows.Forms.PictureBox()
        Me._Star_20 = New System.Windows.Forms.PictureBox()
        Me._Star_19 = New System.Windows.Forms.PictureBox()
        Me._Star_18 = New System.Windows.Forms.PictureBox()
        Me._Star_17 = New System.Windows.Forms.PictureBox()
        Me._Star_16 = New System.Windows.Forms.PictureBox()
        Me._Star_15 = New System.Windows.Forms.PictureBox()
        Me._Star_14 = New System.Windows.Forms.PictureBox()
        Me._StarB_1 = New System.Windows.Forms.PictureBox()
        Me._StarB_0 = New System.Windows.Forms.PictureBox()
        Me._Star_7 = New System.Windows.Forms.PictureBox()
        Me._Star_8 = New System.Windows.Forms.PictureBox()
        Me._Star_13 = New System.Windows.Forms.PictureBox()
        Me._Star_12 = New System.Windows.Forms.PictureBox()
        Me._Star_11 = New System.Windows.Forms.PictureBox()
        Me._Star_9 = New System.Windows.Forms.PictureBox()
        Me._Star_10 = New System.Windows.Forms.PictureBox()
        Me._Star_6 = New System.Windows.Forms.PictureBox()
        Me._Star_5 = New System.Windows.Forms.PictureBox()
        Me._Message_1 = New System.Windows.Forms.Label()
        Me._Message_0 = New System.Windows.Forms.Label()
        Me._Star_3 = New System.Windows.Forms.PictureBox()
        Me._Star_4 = New System.Windows.Forms.PictureBox()
        Me._Star_2 = New System.Windows.Forms.PictureBox()
        Me._Star_1 = New System.Windows.Forms.PictureBox()
        Me._Star_0 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me._Message_3 = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.Shape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        CType(Me._Star_21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Star_22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Star_23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Star_24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Star_25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Star_26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Star_27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Star_20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Star_19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Star_18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Star_17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Star_16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Star_15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Star_14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._StarB_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._StarB_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Star_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Star_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Star_13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Star_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Star_11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Star_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Star_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Star_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Star_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Star_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Star_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Star_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Star_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Star_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 71
        '
        'Contin
        '
        Me.Contin.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Contin.Cursor = System.Windows.Forms.Cursors.Default
        Me.Contin.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Contin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Contin.Location = New System.Drawing.Point(75, 192)
        Me.Contin.Name = "Contin"
        Me.Contin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Contin.Size = New System.Drawing.Size(131, 33)
        Me.Contin.TabIndex = 3
        Me.Contin.Text = "Click to Continue"
        Me.Contin.UseVisualStyleBackColor = False
        '
        '_Message_2
        '
        Me._Message_2.BackColor = System.Drawing.Color.Fuchsia
        Me._Message_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Message_2.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Message_2.ForeColor = System.Drawing.Color.Yellow
        Me._Message_2.Location = New System.Drawing.Point(24, 45)
        Me._Message_2.Name = "_Message_2"
        Me._Message_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Message_2.Size = New System.Drawing.Size(235, 96)
        Me._Message_2.TabIndex = 4
        Me._Message_2.Text = "Congratulations"
        Me._Message_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Star_21
        '
        Me._Star_21.BackColor = System.Drawing.Color.Transparent
        Me._Star_21.Cursor = System.Windows.Forms.Cursors.Default
        Me._Star_21.Image = My.Resources.Resources.img13star2b
        Me._Star_21.Location = New System.Drawing.Point(247, 152)
        Me._Star_21.Name = "_Star_21"
        Me._Star_21.Size = New System.Drawing.Size(32, 32)
        Me._Star_21.TabIndex = 5
        Me._Star_21.TabStop = False
        '
        '_Star_22
        '
        Me._Star_22.BackColor = System.Drawing.Color.Transparent
        Me._Star_22.Cursor = System.Windows.Forms.Cursors.Default
        Me._Star_22.Image = My.Resources.Resources.img13star1b
        Me._Star_22.Location = New System.Drawing.Point(206, 152)
        Me._Star_22.Name = "_Star_22"
        Me._Star_22.Size = New System.Drawing.Size(32, 32)
        Me._Star_22.TabIndex = 6
        Me._Star_22.TabStop = False
        '
        '_Star_23
        '
        Me._Star_23.BackColor = System.Drawing.Color.Transparent
        Me._Star_23.Cursor = System.Windows.Forms.Cursors.Default
        Me._Star_23.Image = My.Resources.Resources.img13star5b
        Me._Star_23.Location = New System.Drawing.Point(166, 152)
        Me._Star_23.Name = "_Star_23"
        Me._Star_23.Size = New System.Drawing.Size(32, 32)
        Me._Star_23.TabIndex = 7
        Me._Star_23.TabStop = False
        '
        '_Star_24
        '
        Me._Star_24.BackColor = System.Drawing.Color.Transparent
        Me._Star_24.Cursor = System.Windows.Forms.Cursors.Default
        Me._Star_24.Image = My.Resources.Resources.img13star4b
        Me._Star_24.Location = New System.Drawing.Point(125, 152)
        Me._Star_24.Name = "_Star_24"
        Me._Star_24.Size = New System.Drawing.Size(32, 32)
        Me._Star_24.TabIndex = 8
        Me._Star_24.TabStop = False
        '
        '_Star_25
        '
        Me._Star_25.BackColor = System.Drawing.Color.Transparent
        Me._Star_25.Cursor = System.Windows.Forms.Cursors.Default
        Me._Star_25.Image = My.Resources.Resources.img13star5b
        Me._Star_25.Location = New System.Drawing.Point(84, 152)
        Me._Star_25.Name = "_Star_25"
        Me._Star_25.Size = New System.Drawing.Size(32, 32)
        Me._Star_25.TabIndex = 9
        Me._Star_25.TabStop = False
        '
        '_Star_26
        '
        Me._Star_26.BackColor = System.Drawing.Color.Transparent
        Me._Star_26.Cursor = System.Windows.Forms.Cursors.Default
        Me._Star_26.Image = My.Resources.Resources.img13star1b
        Me._Star_26.Location = New System.Drawing.Point(44, 152)
        Me._Star_26.Name = "_Star_26"
        Me._Star_26.Size = New System.Drawing.Size(32, 32)
        Me._Star_26.TabIndex = 10
        Me._Star_26.TabStop = False
        '
        '_Star_27
        '
        Me._Star_27.BackColor = System.Drawing.Color.Transparent
        Me._Star_27.Cursor = System.Windows.Forms.Cursors.Default
        Me._Star_27.Image = My.Resources.Resources.img13star2b
        Me._Star_27.Location = New System.Drawing.Point(3, 152)
        Me._Star_27.Name = "_Star_27"
        Me._Star_27.Size = New System.Drawing.Size(32, 32)
        Me._Star_27.TabIndex = 11
        Me._Star_27.TabStop = False
        '
        '_Star_20
        '
        Me._Star_20.BackColor = System.Drawing.Color.Transparent
        Me._Star_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._Star_20.Image = My.Resources.Resources.img13star4b
        Me._Star_20.Location = New System.Drawing.Point(247, 0)
        Me._Star_20.Name = "_Star_20"
        Me._Star_20.Size = New System.Drawing.Size(32, 32)
        Me._Star_20.TabIndex = 12
        Me._Star_20.TabStop = False
        '
        '_Star_19
        '
        Me._Star_19.BackColor = System.Drawing.Color.Transparent
        Me._Star_19.Cursor = System.Windows.Forms.Cursors.Default
        Me._Star_19.Image = My.Resources.Resources.img13star5b
        Me._Star_19.Location = New System.Drawing.Point(206, 0)
        Me._Star_19.Name = "_Star_19"
        Me._Star_19.Size = New System.Drawing.Size(32, 32)
        Me._Star_19.TabIndex = 13
        Me._Star_19.TabStop = False
        '
        '_Star_18
        '
        Me._Star_18.BackColor = System.Drawing.Color.Transparent
        Me._Star_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._Star_18.Image = My.Resources.Resources.img13star1b
        Me._Star_18.Location = New System.Drawing.Point(167, 0)
        Me._Star_18.Name = "_Star_18"
        Me._Star_18.Size = New System.Drawing.Size(32, 32)
        Me._Star_18.TabIndex = 14
        Me._Star_18.TabStop = False
        '
        '_Star_17
        '
        Me._Star_17.BackColor = System.Drawing.Color.Transparent
        Me._Star_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._Star_17.Image = My.Resources.Resources.img13star2b
        Me._Star_17.Location = New System.Drawing.Point(125, 0)
        Me._Star_17.Name = "_Star_17"
        Me._Star_17.Size = New System.Drawing.Size(32, 32)
        Me._Star_17.TabIndex = 15
        Me._Star_17.TabStop = False
        '
        '_Star_16
        '
        Me._Star_16.BackColor = System.Drawing.Color.Transparent
        Me._Star_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._Star_16.Image = My.Resources.Resources.img13star1b
        Me._Star_16.Location = New System.Drawing.Point(84, 0)
        Me._Star_16.Name = "_Star_16"
        Me._Star_16.Size = New System.Drawing.Size(32, 32)
        Me._Star_16.TabIndex = 16
        Me._Star_16.TabStop = False
        '
        '_Star_15
        '
        Me._Star_15.BackColor = System.Drawing.Color.Transparent
        Me._Star_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._Star_15.Image = My.Resources.Resources.img13star5b
        Me._Star_15.Location = New System.Drawing.Point(44, 0)
        Me._Star_15.Name = "_Star_15"
        Me._Star_15.Size = New System.Drawing.Size(32, 32)
        Me._Star_15.TabIndex = 17
        Me._Star_15.TabStop = False
        '
        '_Star_14
        '
        Me._Star_14.BackColor = System.Drawing.Color.Transparent
        Me._Star_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._Star_14.Image = My.Resources.Resources.img13star4b
        Me._Star_14.Location = New System.Drawing.Point(3, 0)
        Me._Star_14.Name = "_Star_14"
        Me._Star_14.Size = New System.Drawing.Size(32, 32)
        Me._Star_14.TabIndex = 18
        Me._Star_14.TabStop = False
        '
        '_StarB_1
        '
        Me._StarB_1.BackColor = System.Drawing.Color.Transparent
        Me._StarB_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._StarB_1.Image = My.Resources.Resources.img17star1b
        Me._StarB_1.Location = New System.Drawing.Point(227, 192)
        Me._StarB_1.Name = "_StarB_1"
        Me._StarB_1.Size = New System.Drawing.Size(32, 32)
        Me._StarB_1.TabIndex = 19
        Me._StarB_1.TabStop = False
        '
        '_StarB_0
        '
        Me._StarB_0.BackColor = System.Drawing.Color.Transparent
        Me._StarB_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._StarB_0.Image = My.Resources.Resources.img17star1b
        Me._StarB_0.Location = New System.Drawing.Point(23, 192)
        Me._StarB_0.Name = "_StarB_0"
        Me._StarB_0.Size = New System.Drawing.Size(32, 32)
        Me._StarB_0.TabIndex = 20
        Me._StarB_0.TabStop = False
        '
        '_Star_7
        '
        Me._Star_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Star_7.Image = My.Resources.Resources.img13star5b
        Me._Star_7.Location = New System.Drawing.Point(247, 152)
        Me._Star_7.Name = "_Star_7"
        Me._Star_7.Size = New System.Drawing.Size(32, 32)
        Me._Star_7.TabIndex = 21
        Me._Star_7.TabStop = False
        '
        '_Star_8
        '
        Me._Star_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Star_8.Image = My.Resources.Resources.img13star4b
        Me._Star_8.Location = New System.Drawing.Point(207, 152)
        Me._Star_8.Name = "_Star_8"
        Me._Star_8.Size = New System.Drawing.Size(32, 32)
        Me._Star_8.TabIndex = 22
        Me._Star_8.TabStop = False
        '
        '_Star_13
        '
        Me._Star_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._Star_13.Image = My.Resources.Resources.img13star5b
        Me._Star_13.Location = New System.Drawing.Point(3, 152)
        Me._Star_13.Name = "_Star_13"
        Me._Star_13.Size = New System.Drawing.Size(32, 32)
        Me._Star_13.TabIndex = 23
        Me._Star_13.TabStop = False
        '
        '_Star_12
        '
        Me._Star_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Star_12.Image = My.Resources.Resources.img13star4b
        Me._Star_12.Location = New System.Drawing.Point(44, 152)
        Me._Star_12.Name = "_Star_12"
        Me._Star_12.Size = New System.Drawing.Size(32, 32)
        Me._Star_12.TabIndex = 24
        Me._Star_12.TabStop = False
        '
        '_Star_11
        '
        Me._Star_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Star_11.Image = My.Resources.Resources.img13star2b
        Me._Star_11.Location = New System.Drawing.Point(85, 152)
        Me._Star_11.Name = "_Star_11"
        Me._Star_11.Size = New System.Drawing.Size(32, 32)
        Me._Star_11.TabIndex = 25
        Me._Star_11.TabStop = False
        '
        '_Star_9
        '
        Me._Star_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Star_9.Image = My.Resources.Resources.img13star2b
        Me._Star_9.Location = New System.Drawing.Point(166, 152)
        Me._Star_9.Name = "_Star_9"
        Me._Star_9.Size = New System.Drawing.Size(32, 32)
        Me._Star_9.TabIndex = 26
        Me._Star_9.TabStop = False
        '
        '_Star_10
        '
        Me._Star_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Star_10.Image = My.Resources.Resources.img13star1b
        Me._Star_10.Location = New System.Drawing.Point(125, 152)
        Me._Star_10.Name = "_Star_10"
        Me._Star_10.Size = New System.Drawing.Size(32, 32)
        Me._Star_10.TabIndex = 27
        Me._Star_10.TabStop = False
        '
        '_Star_6
        '
        Me._Star_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Star_6.Image = My.Resources.Resources.img13star1b
        Me._Star_6.Location = New System.Drawing.Point(247, 0)
        Me._Star_6.Name = "_Star_6"
        Me._Star_6.Size = New System.Drawing.Size(32, 32)
        Me._Star_6.TabIndex = 28
        Me._Star_6.TabStop = False
        '
        '_Star_5
        '
        Me._Star_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Star_5.Image = My.Resources.Resources.img13star2b
        Me._Star_5.Location = New System.Drawing.Point(207, 0)
        Me._Star_5.Name = "_Star_5"
        Me._Star_5.Size = New System.Drawing.Size(32, 32)
        Me._Star_5.TabIndex = 29
        Me._Star_5.TabStop = False
        '
        '_Message_1
        '
        Me._Message_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Message_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Message_1.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Message_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._Message_1.Location = New System.Drawing.Point(24, 92)
        Me._Message_1.Name = "_Message_1"
        Me._Message_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Message_1.Size = New System.Drawing.Size(235, 48)
        Me._Message_1.TabIndex = 1
        Me._Message_1.Text = "Congratulations"
        Me._Message_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Message_0
        '
        Me._Message_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Message_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Message_0.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Message_0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._Message_0.Location = New System.Drawing.Point(24, 44)
        Me._Message_0.Name = "_Message_0"
        Me._Message_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Message_0.Size = New System.Drawing.Size(235, 96)
        Me._Message_0.TabIndex = 0
        Me._Message_0.Text = "Congratulations"
        Me._Message_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Star_3
        '
        Me._Star_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Star_3.Image = My.Resources.Resources.img13star5b
        Me._Star_3.Location = New System.Drawing.Point(125, 0)
        Me._Star_3.Name = "_Star_3"
        Me._Star_3.Size = New System.Drawing.Size(32, 32)
        Me._Star_3.TabIndex = 30
        Me._Star_3.TabStop = False
        '
        '_Star_4
        '
        Me._Star_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Star_4.Image = My.Resources.Resources.img13star4b
        Me._Star_4.Location = New System.Drawing.Point(166, 0)
        Me._Star_4.Name = "_Star_4"
        Me._Star_4.Size = New System.Drawing.Size(32, 32)
        Me._Star_4.TabIndex = 31
        Me._Star_4.TabStop = False
        '
        '_Star_2
        '
        Me._Star_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Star_2.Image = My.Resources.Resources.img13star4b
        Me._Star_2.Location = New System.Drawing.Point(85, 0)
        Me._Star_2.Name = "_Star_2"
        Me._Star_2.Size = New System.Drawing.Size(32, 32)
        Me._Star_2.TabIndex = 32
        Me._Star_2.TabStop = False
        '
        '_Star_1
        '
        Me._Star_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Star_1.Image = My.Resources.Resources.img13star2b
        Me._Star_1.Location = New System.Drawing.Point(44, 0)
        Me._Star_1.Name = "_Star_1"
        Me._Star_1.Size = New System.Drawing.Size(32, 32)
        Me._Star_1.TabIndex = 33
        Me._Star_1.TabStop = False
        '
        '_Star_0
        '
        Me._Star_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Star_0.Image = My.Resources.Resources.img13star1b
        Me._Star_0.Location = New System.Drawing.Point(3, 0)
        Me._Star_0.Name = "_Star_0"
        Me._Star_0.Size = New System.Drawing.Size(32, 32)
        Me._Star_0.TabIndex = 34
        Me._Star_0.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Cyan
        Me.Panel1.Controls.Add(Me._Message_3)
        Me.Panel1.Controls.Add(Me.Contin)
        Me.Panel1.Controls.Add(Me._Message_2)
        Me.Panel1.Controls.Add(Me._Star_21)
        Me.Panel1.Controls.Add(Me._Star_22)
        Me.Panel1.Controls.Add(Me._Star_23)
        Me.Panel1.Controls.Add(Me._Star_24)
        Me.Panel1.Controls.Add(Me._Star_25)
        Me.Panel1.Controls.Add(Me._Star_26)
        Me.Panel1.Controls.Add(Me._Star_27)
        Me.Panel1.Controls.Add(Me._Star_20)
        Me.Panel1.Controls.Add(Me._Star_19)
        Me.Panel1.Controls.Add(Me._Star_18)
        Me.Panel1.Controls.Add(Me._Star_17)
        Me.Panel1.Controls.Add(Me._Star_16)
        Me.Panel1.Controls.Add(Me._Star_15)
        Me.Panel1.Controls.Add(Me._Star_14)
        Me.Panel1.Controls.Add(Me._StarB_1)
        Me.Panel1.Controls.Add(Me._StarB_0)
        Me.Panel1.Controls.Add(Me._Star_7)
        Me.Panel1.Controls.Add(Me._Star_8)
        Me.Panel1.Controls.Add(Me._Star_13)
        Me.Panel1.Controls.Add(Me._Star_12)
        Me.Panel1.Controls.Add(Me._Star_11)
        Me.Panel1.Controls.Add(Me._Star_9)
        Me.Panel1.Controls.Add(Me._Star_10)
        Me.Panel1.Controls.Add(Me._Star_6)
        Me.Panel1.Controls.Add(Me._Star_5)
        Me.Panel1.Controls.Add(Me._Message_1)
        Me.Panel1.Controls.Add(Me._Message_0)
        Me.Panel1.Controls.Add(Me._Star_3)
        Me.Panel1.Controls.Add(Me._Star_4)
        Me.Panel1.Controls.Add(Me._Star_2)
        Me.Panel1.Controls.Add(Me._Star_1)
        Me.Panel1.Controls.Add(Me._Star_0)
        Me.Panel1.Controls.Add(Me.ShapeContainer1)
        Me.Panel1.Location = New System.Drawing.Point(1, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(282, 228)
        Me.Panel1.TabIndex = 36
        '
        '_Message_3
        '
        Me._Message_3.BackColor = System.Drawing.Color.Fuchsia
        Me._Message_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Message_3.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Message_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._Message_3.Location = New System.Drawing.Point(24, 87)
        Me._Message_3.Name = "_Message_3"
        Me._Message_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Message_3.Size = New System.Drawing.Size(235, 48)
        Me._Message_3.TabIndex = 36
        Me._Message_3.Text = "Congratulations"
        Me._Message_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Shape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(282, 228)
        Me.ShapeContainer1.TabIndex = 35
        Me.ShapeContainer1.TabStop = False
        '
        'Shape1
        '
        Me.Shape1.BackColor = System.Drawing.Color.White
        Me.Shape1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape1.BorderColor = System.Drawing.Color.Blue
        Me.Shape1.BorderWidth = 4
        Me.Shape1.CornerRadius = 13
        Me.Shape1.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Shape1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.Shape1.Location = New System.Drawing.Point(18, 39)
        Me.Shape1.Name = "Shape1"
        Me.Shape1.Size = New System.Drawing.Size(246, 107)
        '
        'WellDone
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Cyan
        Me.ClientSize = New System.Drawing.Size(284, 237)
        Me.Controls.Add(Me.Panel1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeColor = System.Drawing.Color.Blue
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "WellDone"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Congratulations!"
        CType(Me._Star_21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Star_22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Star_23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Star_24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Star_25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Star_26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Star_27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Star_20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Star_19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Star_18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Star_17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Star_16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Star_15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Star_14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._StarB_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._StarB_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Star_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Star_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Star_13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Star_12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Star_11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Star_9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Star_10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Star_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Star_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Star_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Star_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Star_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Star_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Star_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents _Message_3 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Public WithEvents Shape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
End Class
