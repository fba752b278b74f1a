<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PasswordEntry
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
    Public WithEvents OK As System.Windows.Forms.Button
    Public WithEvents PasswordBox As System.Windows.Forms.TextBox
    Public WithEvents UserMInfo As System.Windows.Forms.Label
    Public WithEvents UserMHeader As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PasswordEntry))
        Me.OK = New System.Windows.Forms.Button()
        Me.PasswordBox = New System.Windows.Forms.TextBox()
        Me.UserMInfo = New System.Windows.Forms.Label()
        Me.UserMHeader = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'OK
        '
        Me.OK.BackColor = System.Drawing.Color.Yellow
        Me.OK.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OK.Location = New System.Drawing.Point(80, 104)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(73, 25)
        Me.OK.TabIndex = 3
        Me.OK.Text = "OK"
        Me.OK.UseVisualStyleBackColor = False
        '
        'PasswordBox
        '
        Me.PasswordBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PasswordBox.Location = New System.Drawing.Point(40, 72)
        Me.PasswordBox.Name = "PasswordBox"
        Me.PasswordBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PasswordBox.Size = New System.Drawing.Size(153, 22)
        Me.PasswordBox.TabIndex = 2
        '
        'UserMInfo
        '
        Me.UserMInfo.BackColor = System.Drawing.Color.Transparent
        Me.UserMInfo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserMInfo.ForeColor = System.Drawing.Color.White
        Me.UserMInfo.Location = New System.Drawing.Point(8, 32)
        Me.UserMInfo.Name = "UserMInfo"
        Me.UserMInfo.Size = New System.Drawing.Size(217, 33)
        Me.UserMInfo.TabIndex = 1
        Me.UserMInfo.Text = "Enter the password."
        Me.UserMInfo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'UserMHeader
        '
        Me.UserMHeader.BackColor = System.Drawing.Color.Transparent
        Me.UserMHeader.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserMHeader.ForeColor = System.Drawing.Color.Yellow
        Me.UserMHeader.Location = New System.Drawing.Point(8, 4)
        Me.UserMHeader.Name = "UserMHeader"
        Me.UserMHeader.Size = New System.Drawing.Size(217, 25)
        Me.UserMHeader.TabIndex = 0
        Me.UserMHeader.Text = "Password"
        Me.UserMHeader.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PasswordEntry
        '
        Me.AcceptButton = Me.OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Blue
        Me.ClientSize = New System.Drawing.Size(232, 136)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.PasswordBox)
        Me.Controls.Add(Me.UserMInfo)
        Me.Controls.Add(Me.UserMHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PasswordEntry"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Sententiae Latinae Password"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
