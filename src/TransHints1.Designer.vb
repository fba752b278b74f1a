<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TransHints1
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
    Public WithEvents UserMInfo As System.Windows.Forms.Label
    Public WithEvents UserMHeader As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TransHints1))
        Me.Contin = New System.Windows.Forms.Button()
        Me.UserMInfo = New System.Windows.Forms.Label()
        Me.UserMHeader = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Contin
        '
        Me.Contin.BackColor = System.Drawing.Color.Yellow
        Me.Contin.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Contin.Location = New System.Drawing.Point(168, 312)
        Me.Contin.Name = "Contin"
        Me.Contin.Size = New System.Drawing.Size(117, 25)
        Me.Contin.TabIndex = 2
        Me.Contin.Text = "Click to Continue"
        Me.Contin.UseVisualStyleBackColor = False
        '
        'UserMInfo
        '
        Me.UserMInfo.BackColor = System.Drawing.Color.Transparent
        Me.UserMInfo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserMInfo.ForeColor = System.Drawing.Color.White
        Me.UserMInfo.Location = New System.Drawing.Point(8, 32)
        Me.UserMInfo.Name = "UserMInfo"
        Me.UserMInfo.Size = New System.Drawing.Size(441, 273)
        Me.UserMInfo.TabIndex = 1
        Me.UserMInfo.Text = _
            "1. Work out the ending of the verb first: it gives the person and number (I, you (s), he/she/it, we, you (p), they) and, from level 3, the tense." & vbCrLf & vbCrLf & _
            "2. Work out the subject with the verb: the ending of the verb must be, or agree with, the subject. A singular subject takes a 'he/she/it' ending, a plural subject a 'they' ending; an 'I', 'we' or 'you' ending is itself the subject." & vbCrLf & vbCrLf & _
            "3. Find the object (if any). Usual endings: -am/-um/-em (sing.), -as/-os/-a (plur.)." & vbCrLf & vbCrLf & _
            "4. From level 4, look for an indirect object if the verb means e.g. say, reply, give, hand over, show (to ...) or prepare (for ...)." & vbCrLf & vbCrLf & _
            "5. Any words left to translate are the rest (usually a prepositional phrase or an adverb)."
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
        Me.UserMHeader.Text = "Translation Hints (Levels 1 to 5)"
        Me.UserMHeader.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TransHints1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Blue
        Me.ClientSize = New System.Drawing.Size(457, 345)
        Me.Controls.Add(Me.Contin)
        Me.Controls.Add(Me.UserMInfo)
        Me.Controls.Add(Me.UserMHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TransHints1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Sententiae Latinae Translation Hints"
        Me.ResumeLayout(False)

    End Sub
End Class
