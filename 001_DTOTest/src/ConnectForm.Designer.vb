Partial Class ConnectForm
	Inherits System.Windows.Forms.Form
	
    Public WithEvents CancelCommand As System.Windows.Forms.Button
    Public WithEvents OKCommand As System.Windows.Forms.Button
    Public WithEvents PasswordText As System.Windows.Forms.TextBox
    Public WithEvents LoginText As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ConnectForm))
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.ToolTip1.Active = True
        Me.CancelCommand = New System.Windows.Forms.Button
        Me.OKCommand = New System.Windows.Forms.Button
		Me.PasswordText = New System.Windows.Forms.TextBox
		Me.LoginText = New System.Windows.Forms.TextBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Text = "Connect"
		Me.ClientSize = New System.Drawing.Size(235, 137)
		Me.Location = New System.Drawing.Point(378, 256)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ControlBox = True
		Me.Enabled = True
		Me.KeyPreview = False
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = True
		Me.HelpButton = False
		Me.WindowState = System.Windows.Forms.FormWindowState.Normal
		Me.Name = "ConnectForm"
		Me.CancelCommand.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.CancelButton = Me.CancelCommand
		Me.CancelCommand.Text = "Cancel"
		Me.CancelCommand.Size = New System.Drawing.Size(65, 25)
		Me.CancelCommand.Location = New System.Drawing.Point(136, 96)
		Me.CancelCommand.TabIndex = 5
		Me.CancelCommand.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CancelCommand.BackColor = System.Drawing.SystemColors.Control
		Me.CancelCommand.CausesValidation = True
		Me.CancelCommand.Enabled = True
		Me.CancelCommand.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CancelCommand.Cursor = System.Windows.Forms.Cursors.Default
		Me.CancelCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CancelCommand.TabStop = True
		Me.CancelCommand.Name = "CancelCommand"
		Me.OKCommand.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.OKCommand.Text = "OK"
		Me.AcceptButton = Me.OKCommand
		Me.OKCommand.Size = New System.Drawing.Size(65, 25)
		Me.OKCommand.Location = New System.Drawing.Point(32, 96)
		Me.OKCommand.TabIndex = 4
		Me.OKCommand.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.OKCommand.BackColor = System.Drawing.SystemColors.Control
		Me.OKCommand.CausesValidation = True
		Me.OKCommand.Enabled = True
		Me.OKCommand.ForeColor = System.Drawing.SystemColors.ControlText
		Me.OKCommand.Cursor = System.Windows.Forms.Cursors.Default
		Me.OKCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.OKCommand.TabStop = True
		Me.OKCommand.Name = "OKCommand"
		Me.PasswordText.AutoSize = False
		Me.PasswordText.Size = New System.Drawing.Size(121, 27)
		Me.PasswordText.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.PasswordText.Location = New System.Drawing.Point(96, 56)
		Me.PasswordText.PasswordChar = Microsoft.VisualBasic.ChrW(42)
		Me.PasswordText.TabIndex = 3
		Me.PasswordText.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PasswordText.AcceptsReturn = True
		Me.PasswordText.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		Me.PasswordText.BackColor = System.Drawing.SystemColors.Window
		Me.PasswordText.CausesValidation = True
		Me.PasswordText.Enabled = True
		Me.PasswordText.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PasswordText.HideSelection = True
		Me.PasswordText.ReadOnly = False
		Me.PasswordText.MaxLength = 0
		Me.PasswordText.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.PasswordText.MultiLine = False
		Me.PasswordText.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PasswordText.ScrollBars = System.Windows.Forms.ScrollBars.None
		Me.PasswordText.TabStop = True
		Me.PasswordText.Visible = True
		Me.PasswordText.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.PasswordText.Name = "PasswordText"
		Me.LoginText.AutoSize = False
		Me.LoginText.Size = New System.Drawing.Size(121, 25)
		Me.LoginText.Location = New System.Drawing.Point(96, 16)
		Me.LoginText.TabIndex = 2
		Me.LoginText.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LoginText.AcceptsReturn = True
		Me.LoginText.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		Me.LoginText.BackColor = System.Drawing.SystemColors.Window
		Me.LoginText.CausesValidation = True
		Me.LoginText.Enabled = True
		Me.LoginText.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LoginText.HideSelection = True
		Me.LoginText.ReadOnly = False
		Me.LoginText.MaxLength = 0
		Me.LoginText.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.LoginText.MultiLine = False
		Me.LoginText.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LoginText.ScrollBars = System.Windows.Forms.ScrollBars.None
		Me.LoginText.TabStop = True
		Me.LoginText.Visible = True
		Me.LoginText.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.LoginText.Name = "LoginText"
		Me.Label2.Text = "Password"
		Me.Label2.Size = New System.Drawing.Size(46, 13)
		Me.Label2.Location = New System.Drawing.Point(16, 72)
		Me.Label2.TabIndex = 1
		Me.Label2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Enabled = True
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.UseMnemonic = True
		Me.Label2.Visible = True
		Me.Label2.AutoSize = True
		Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Label2.Name = "Label2"
		Me.Label1.Text = "Login"
		Me.Label1.Size = New System.Drawing.Size(26, 13)
		Me.Label1.Location = New System.Drawing.Point(16, 24)
		Me.Label1.TabIndex = 0
		Me.Label1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Enabled = True
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.UseMnemonic = True
		Me.Label1.Visible = True
		Me.Label1.AutoSize = True
		Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Label1.Name = "Label1"
		Me.Controls.Add(CancelCommand)
		Me.Controls.Add(OKCommand)
		Me.Controls.Add(PasswordText)
		Me.Controls.Add(LoginText)
		Me.Controls.Add(Label2)
		Me.Controls.Add(Label1)
	End Sub
End Class
