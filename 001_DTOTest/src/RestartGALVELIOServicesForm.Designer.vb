Partial Class RestartGALVELIOServicesForm
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
	Public WithEvents CancelCmd As System.Windows.Forms.Button
	Public WithEvents ProgressBar As System.Windows.Forms.ProgressBar
	Public WithEvents Label As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager
		resources = New System.Resources.ResourceManager(GetType(RestartGALVELIOServicesForm))
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		ToolTip1.Active = True
		Me.CancelCmd = New System.Windows.Forms.Button
		Me.ProgressBar = New System.Windows.Forms.ProgressBar
		Me.Label = New System.Windows.Forms.Label
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Pervasive Service Agent"
		Me.ClientSize = New System.Drawing.Size(586, 102)
		Me.Location = New System.Drawing.Point(221, 311)
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
		Me.ControlBox = True
		Me.Enabled = True
		Me.KeyPreview = False
		Me.MaximizeBox = True
		Me.MinimizeBox = True
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = True
		Me.HelpButton = False
		Me.WindowState = System.Windows.Forms.FormWindowState.Normal
		Me.Name = "RestartGALVELIOServicesForm"
		Me.CancelCmd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.CancelCmd.Text = "&Cancel"
		Me.CancelCmd.Size = New System.Drawing.Size(97, 25)
		Me.CancelCmd.Location = New System.Drawing.Point(224, 72)
		Me.CancelCmd.TabIndex = 2
		Me.CancelCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CancelCmd.BackColor = System.Drawing.SystemColors.Control
		Me.CancelCmd.CausesValidation = True
		Me.CancelCmd.Enabled = True
		Me.CancelCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CancelCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.CancelCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CancelCmd.TabStop = True
		Me.CancelCmd.Name = "CancelCmd"
		Me.ProgressBar.Size = New System.Drawing.Size(505, 33)
		Me.ProgressBar.Location = New System.Drawing.Point(40, 24)
		Me.ProgressBar.TabIndex = 0
		Me.ProgressBar.Name = "ProgressBar"
		Me.Label.Text = "Restarting Pervasive Services....."
		Me.Label.Size = New System.Drawing.Size(441, 17)
		Me.Label.Location = New System.Drawing.Point(40, 8)
		Me.Label.TabIndex = 1
		Me.Label.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.Label.BackColor = System.Drawing.SystemColors.Control
		Me.Label.Enabled = True
		Me.Label.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label.UseMnemonic = True
		Me.Label.Visible = True
		Me.Label.AutoSize = False
		Me.Label.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Label.Name = "Label"
		Me.Controls.Add(CancelCmd)
		Me.Controls.Add(ProgressBar)
		Me.Controls.Add(Label)
	End Sub
#End Region 
End Class
