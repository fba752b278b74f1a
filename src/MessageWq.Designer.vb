<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MessageWq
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
    Public WithEvents Yes As System.Windows.Forms.Button
    Public WithEvents No As System.Windows.Forms.Button
    Public WithEvents UserMInfo As System.Windows.Forms.Label
    Public WithEvents UserMHeader As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MessageWq))
        Me.Yes = New System.Windows.Forms.Button()
        Me.No = New System.Windows.Forms.Button()
        Me.UserMInfo = New System.Windows.Forms.Label()
        Me.UserMHeader = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Yes
        '
        Me.Yes.BackColor = System.Drawing.Color.Yellow
        Me.Yes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Yes.Location = New System.Drawing.Point(136, 272)
        Me.Yes.Name = "Yes"
        Me.Yes.Size = New System.Drawing.Size(73, 25)
        Me.Yes.TabIndex = 2
        Me.Yes.Text = "Yes"
        Me.Yes.UseVisualStyleBackColor = False
        '
        'No
        '
        Me.No.BackColor = System.Drawing.Color.Yellow
        Me.No.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.No.Location = New System.Drawing.Point(248, 272)
        Me.No.Name = "No"
        Me.No.Size = New System.Drawing.Size(73, 25)
        Me.No.TabIndex = 3
        Me.No.Text = "No"
        Me.No.UseVisualStyleBackColor = False
        '
        'UserMInfo
        '
        Me.UserMInfo.BackColor = System.Drawing.Color.Transparent
        Me.UserMInfo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserMInfo.ForeColor = System.Drawing.Color.White
        Me.UserMInfo.Location = New System.Drawing.Point(8, 32)
        Me.UserMInfo.Name = "UserMInfo"
        Me.UserMInfo.Size = New System.Drawing.Size(441, 233)
        Me.UserMInfo.TabIndex = 1
        Me.UserMInfo.Text = "Warning"
        Me.UserMInfo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'UserMHeader
        '
        Me.UserMHeader.BackColor = System.Drawing.Color.Transparent
        Me.UserMHeader.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserMHeader.ForeColor = System.Drawing.Color.Yellow
        Me.UserMHeader.Location = New System.Drawing.Point(8, 4)
        Me.UserMHeader.Name = "UserMHeader"
        Me.UserMHeader.Size = New System.Drawing.Size(441, 25)
        Me.UserMHeader.TabIndex = 0
        Me.UserMHeader.Text = "Warning"
        Me.UserMHeader.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'MessageWq
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(457, 305)
        Me.Controls.Add(Me.Yes)
        Me.Controls.Add(Me.No)
        Me.Controls.Add(Me.UserMInfo)
        Me.Controls.Add(Me.UserMHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MessageWq"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Sententiae Latinae Warning"
        Me.ResumeLayout(False)

    End Sub
End Class
