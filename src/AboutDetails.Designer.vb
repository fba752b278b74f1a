<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class AboutDetails
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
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
	Public WithEvents _AboutInfo_2 As System.Windows.Forms.Label
	Public WithEvents _AboutInfo_1 As System.Windows.Forms.Label
	Public WithEvents _AboutInfo_0 As System.Windows.Forms.Label
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AboutDetails))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me._AboutInfo_2 = New System.Windows.Forms.Label()
		Me._AboutInfo_1 = New System.Windows.Forms.Label()
		Me._AboutInfo_0 = New System.Windows.Forms.Label()
		Me.SuspendLayout()
		'
		'_AboutInfo_2
		'
		Me._AboutInfo_2.BackColor = System.Drawing.Color.Blue
		Me._AboutInfo_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._AboutInfo_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._AboutInfo_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me._AboutInfo_2.Location = New System.Drawing.Point(8, 64)
		Me._AboutInfo_2.Name = "_AboutInfo_2"
		Me._AboutInfo_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._AboutInfo_2.Size = New System.Drawing.Size(321, 25)
		Me._AboutInfo_2.TabIndex = 2
		Me._AboutInfo_2.Text = "Time limit for use :"
		Me._AboutInfo_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_AboutInfo_1
		'
		Me._AboutInfo_1.BackColor = System.Drawing.Color.Blue
		Me._AboutInfo_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._AboutInfo_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._AboutInfo_1.ForeColor = System.Drawing.Color.White
		Me._AboutInfo_1.Location = New System.Drawing.Point(8, 40)
		Me._AboutInfo_1.Name = "_AboutInfo_1"
		Me._AboutInfo_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._AboutInfo_1.Size = New System.Drawing.Size(321, 25)
		Me._AboutInfo_1.TabIndex = 1
		Me._AboutInfo_1.Text = "About info"
		Me._AboutInfo_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_AboutInfo_0
		'
		Me._AboutInfo_0.BackColor = System.Drawing.Color.Blue
		Me._AboutInfo_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._AboutInfo_0.ForeColor = System.Drawing.Color.Yellow
		Me._AboutInfo_0.Location = New System.Drawing.Point(8, 8)
		Me._AboutInfo_0.Name = "_AboutInfo_0"
		Me._AboutInfo_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._AboutInfo_0.Size = New System.Drawing.Size(321, 25)
		Me._AboutInfo_0.TabIndex = 0
		Me._AboutInfo_0.Text = "About info"
		Me._AboutInfo_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'AboutDetails
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 22.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.Blue
		Me.ClientSize = New System.Drawing.Size(338, 91)
		Me.Controls.Add(Me._AboutInfo_2)
		Me.Controls.Add(Me._AboutInfo_1)
		Me.Controls.Add(Me._AboutInfo_0)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "AboutDetails"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "About Sententiae Latinae"
		Me.ResumeLayout(False)

	End Sub
End Class
