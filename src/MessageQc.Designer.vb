<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MessageQc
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
    Public WithEvents Contin As System.Windows.Forms.Button
    Public WithEvents GoSetup As System.Windows.Forms.Button
    Public WithEvents Quit As System.Windows.Forms.Button
    Public WithEvents UserMInfo As System.Windows.Forms.Label
    Public WithEvents UserMHeader As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MessageQc))
        Me.Contin = New System.Windows.Forms.Button()
        Me.GoSetup = New System.Windows.Forms.Button()
        Me.Quit = New System.Windows.Forms.Button()
        Me.UserMInfo = New System.Windows.Forms.Label()
        Me.UserMHeader = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Contin
        '
        Me.Contin.BackColor = System.Drawing.Color.Yellow
        Me.Contin.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Contin.Location = New System.Drawing.Point(40, 112)
        Me.Contin.Name = "Contin"
        Me.Contin.Size = New System.Drawing.Size(81, 25)
        Me.Contin.TabIndex = 2
        Me.Contin.Text = "Continue"
        Me.Contin.UseVisualStyleBackColor = False
        '
        'GoSetup
        '
        Me.GoSetup.BackColor = System.Drawing.Color.Yellow
        Me.GoSetup.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GoSetup.Location = New System.Drawing.Point(140, 112)
        Me.GoSetup.Name = "GoSetup"
        Me.GoSetup.Size = New System.Drawing.Size(81, 25)
        Me.GoSetup.TabIndex = 3
        Me.GoSetup.Text = "Setup"
        Me.GoSetup.UseVisualStyleBackColor = False
        '
        'Quit
        '
        Me.Quit.BackColor = System.Drawing.Color.Yellow
        Me.Quit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Quit.Location = New System.Drawing.Point(240, 112)
        Me.Quit.Name = "Quit"
        Me.Quit.Size = New System.Drawing.Size(81, 25)
        Me.Quit.TabIndex = 4
        Me.Quit.Text = "Quit"
        Me.Quit.UseVisualStyleBackColor = False
        '
        'UserMInfo
        '
        Me.UserMInfo.BackColor = System.Drawing.Color.Transparent
        Me.UserMInfo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserMInfo.ForeColor = System.Drawing.Color.White
        Me.UserMInfo.Location = New System.Drawing.Point(8, 32)
        Me.UserMInfo.Name = "UserMInfo"
        Me.UserMInfo.Size = New System.Drawing.Size(345, 73)
        Me.UserMInfo.TabIndex = 1
        Me.UserMInfo.Text = "Question"
        Me.UserMInfo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'UserMHeader
        '
        Me.UserMHeader.BackColor = System.Drawing.Color.Transparent
        Me.UserMHeader.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserMHeader.ForeColor = System.Drawing.Color.Yellow
        Me.UserMHeader.Location = New System.Drawing.Point(8, 4)
        Me.UserMHeader.Name = "UserMHeader"
        Me.UserMHeader.Size = New System.Drawing.Size(345, 25)
        Me.UserMHeader.TabIndex = 0
        Me.UserMHeader.Text = "End Test"
        Me.UserMHeader.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'MessageQc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Blue
        Me.ClientSize = New System.Drawing.Size(361, 145)
        Me.Controls.Add(Me.Contin)
        Me.Controls.Add(Me.GoSetup)
        Me.Controls.Add(Me.Quit)
        Me.Controls.Add(Me.UserMInfo)
        Me.Controls.Add(Me.UserMHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MessageQc"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Sententiae Latinae Question"
        Me.ResumeLayout(False)

    End Sub
End Class
