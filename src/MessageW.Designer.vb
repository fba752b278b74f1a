<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MessageW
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
    Public WithEvents Contin As System.Windows.Forms.Button
    Public WithEvents UserMInfo As System.Windows.Forms.Label
    Public WithEvents UserMHeader As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MessageW))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Contin = New System.Windows.Forms.Button()
        Me.UserMInfo = New System.Windows.Forms.Label()
        Me.UserMHeader = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Contin
        '
        Me.Contin.BackColor = System.Drawing.Color.Yellow
        Me.Contin.Cursor = System.Windows.Forms.Cursors.Default
        Me.Contin.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Contin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Contin.Location = New System.Drawing.Point(168, 128)
        Me.Contin.Name = "Contin"
        Me.Contin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Contin.Size = New System.Drawing.Size(117, 25)
        Me.Contin.TabIndex = 2
        Me.Contin.Text = "Click to Continue"
        Me.Contin.UseVisualStyleBackColor = False
        '
        'UserMInfo
        '
        Me.UserMInfo.BackColor = System.Drawing.Color.Transparent
        Me.UserMInfo.Cursor = System.Windows.Forms.Cursors.Default
        Me.UserMInfo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserMInfo.ForeColor = System.Drawing.Color.White
        Me.UserMInfo.Location = New System.Drawing.Point(8, 32)
        Me.UserMInfo.Name = "UserMInfo"
        Me.UserMInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UserMInfo.Size = New System.Drawing.Size(441, 89)
        Me.UserMInfo.TabIndex = 1
        Me.UserMInfo.Text = "Warning Info"
        Me.UserMInfo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'UserMHeader
        '
        Me.UserMHeader.BackColor = System.Drawing.Color.Transparent
        Me.UserMHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.UserMHeader.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserMHeader.ForeColor = System.Drawing.Color.Yellow
        Me.UserMHeader.Location = New System.Drawing.Point(8, 4)
        Me.UserMHeader.Name = "UserMHeader"
        Me.UserMHeader.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UserMHeader.Size = New System.Drawing.Size(441, 25)
        Me.UserMHeader.TabIndex = 0
        Me.UserMHeader.Text = "Warning"
        Me.UserMHeader.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'MessageW
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(457, 161)
        Me.Controls.Add(Me.Contin)
        Me.Controls.Add(Me.UserMInfo)
        Me.Controls.Add(Me.UserMHeader)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MessageW"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Sententiae Latinae Warning"
        Me.ResumeLayout(False)

    End Sub
End Class
