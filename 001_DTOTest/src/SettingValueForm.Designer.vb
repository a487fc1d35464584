Partial Class SettingValueForm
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
	Public WithEvents RestartServicesCommand As System.Windows.Forms.Button
	Public WithEvents SingleList As System.Windows.Forms.ListBox
	Public WithEvents CheckListView As System.Windows.Forms.ListView
	Public WithEvents BooleanCheck As System.Windows.Forms.CheckBox
	Public WithEvents SingleText As System.Windows.Forms.TextBox
	Public WithEvents CancelCommand As System.Windows.Forms.Button
	Public WithEvents OKCommand As System.Windows.Forms.Button
	Public WithEvents HelpStringText As System.Windows.Forms.TextBox
	Public WithEvents MultiText As System.Windows.Forms.TextBox
	Public WithEvents SetNewValueCommand As System.Windows.Forms.Button
	Public WithEvents CurrentText As System.Windows.Forms.TextBox
	Public WithEvents DefaultText As System.Windows.Forms.TextBox
	Public WithEvents TypeText As System.Windows.Forms.TextBox
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(SettingValueForm))
Me.components = New System.ComponentModel.Container()
Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
Me.ToolTip1.Active = True
Me.RestartServicesCommand = New System.Windows.Forms.Button
Me.SingleList = New System.Windows.Forms.ListBox
Me.CheckListView = New System.Windows.Forms.ListView
Me.BooleanCheck = New System.Windows.Forms.CheckBox
Me.SingleText = New System.Windows.Forms.TextBox
Me.CancelCommand = New System.Windows.Forms.Button
Me.OKCommand = New System.Windows.Forms.Button
Me.HelpStringText = New System.Windows.Forms.TextBox
Me.MultiText = New System.Windows.Forms.TextBox
Me.SetNewValueCommand = New System.Windows.Forms.Button
Me.CurrentText = New System.Windows.Forms.TextBox
Me.DefaultText = New System.Windows.Forms.TextBox
Me.TypeText = New System.Windows.Forms.TextBox
Me.Label4 = New System.Windows.Forms.Label
Me.Label3 = New System.Windows.Forms.Label
Me.Label2 = New System.Windows.Forms.Label
Me.Label1 = New System.Windows.Forms.Label
Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
Me.Text = "Setting Value"
Me.ClientSize = New System.Drawing.Size(449, 505)
Me.Location = New System.Drawing.Point(213, 147)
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
Me.Name = "SettingValueForm"
Me.RestartServicesCommand.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
Me.RestartServicesCommand.Text = "Restart Services"
Me.RestartServicesCommand.Size = New System.Drawing.Size(97, 25)
Me.RestartServicesCommand.Location = New System.Drawing.Point(152, 184)
Me.RestartServicesCommand.TabIndex = 16
Me.RestartServicesCommand.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.RestartServicesCommand.BackColor = System.Drawing.SystemColors.Control
Me.RestartServicesCommand.CausesValidation = True
Me.RestartServicesCommand.Enabled = True
Me.RestartServicesCommand.ForeColor = System.Drawing.SystemColors.ControlText
Me.RestartServicesCommand.Cursor = System.Windows.Forms.Cursors.Default
Me.RestartServicesCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.RestartServicesCommand.TabStop = True
Me.RestartServicesCommand.Name = "RestartServicesCommand"
Me.SingleList.Size = New System.Drawing.Size(305, 124)
Me.SingleList.Location = New System.Drawing.Point(16, 232)
Me.SingleList.TabIndex = 11
Me.SingleList.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.SingleList.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
Me.SingleList.BackColor = System.Drawing.SystemColors.Window
Me.SingleList.CausesValidation = True
Me.SingleList.Enabled = True
Me.SingleList.ForeColor = System.Drawing.SystemColors.WindowText
Me.SingleList.IntegralHeight = True
Me.SingleList.Cursor = System.Windows.Forms.Cursors.Default
Me.SingleList.SelectionMode = System.Windows.Forms.SelectionMode.One
Me.SingleList.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.SingleList.Sorted = False
Me.SingleList.TabStop = True
Me.SingleList.Visible = True
Me.SingleList.MultiColumn = False
Me.SingleList.Name = "SingleList"
Me.CheckListView.Size = New System.Drawing.Size(305, 121)
Me.CheckListView.Location = New System.Drawing.Point(16, 232)
Me.CheckListView.TabIndex = 10
Me.CheckListView.Name = "CheckListView"
Me.CheckListView.CheckBoxes = True
Me.BooleanCheck.Size = New System.Drawing.Size(305, 25)
Me.BooleanCheck.Location = New System.Drawing.Point(16, 232)
Me.BooleanCheck.TabIndex = 9
Me.BooleanCheck.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.BooleanCheck.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
Me.BooleanCheck.BackColor = System.Drawing.SystemColors.Control
Me.BooleanCheck.Text = ""
Me.BooleanCheck.CausesValidation = True
Me.BooleanCheck.Enabled = True
Me.BooleanCheck.ForeColor = System.Drawing.SystemColors.ControlText
Me.BooleanCheck.Cursor = System.Windows.Forms.Cursors.Default
Me.BooleanCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.BooleanCheck.Appearance = System.Windows.Forms.Appearance.Normal
Me.BooleanCheck.TabStop = True
Me.BooleanCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
Me.BooleanCheck.Visible = True
Me.BooleanCheck.Name = "BooleanCheck"
Me.SingleText.AutoSize = False
Me.SingleText.Size = New System.Drawing.Size(305, 25)
Me.SingleText.Location = New System.Drawing.Point(16, 232)
Me.SingleText.TabIndex = 8
Me.SingleText.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.SingleText.AcceptsReturn = True
Me.SingleText.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
Me.SingleText.BackColor = System.Drawing.SystemColors.Window
Me.SingleText.CausesValidation = True
Me.SingleText.Enabled = True
Me.SingleText.ForeColor = System.Drawing.SystemColors.WindowText
Me.SingleText.HideSelection = True
Me.SingleText.ReadOnly = False
Me.SingleText.MaxLength = 0
Me.SingleText.Cursor = System.Windows.Forms.Cursors.IBeam
Me.SingleText.MultiLine = False
Me.SingleText.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.SingleText.ScrollBars = System.Windows.Forms.ScrollBars.None
Me.SingleText.TabStop = True
Me.SingleText.Visible = True
Me.SingleText.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
Me.SingleText.Name = "SingleText"
Me.CancelCommand.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
Me.CancelButton = Me.CancelCommand
Me.CancelCommand.Text = "Cancel"
Me.CancelCommand.Size = New System.Drawing.Size(73, 25)
Me.CancelCommand.Location = New System.Drawing.Point(360, 48)
Me.CancelCommand.TabIndex = 15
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
Me.OKCommand.Size = New System.Drawing.Size(73, 25)
Me.OKCommand.Location = New System.Drawing.Point(360, 16)
Me.OKCommand.TabIndex = 14
Me.OKCommand.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.OKCommand.BackColor = System.Drawing.SystemColors.Control
Me.OKCommand.CausesValidation = True
Me.OKCommand.Enabled = True
Me.OKCommand.ForeColor = System.Drawing.SystemColors.ControlText
Me.OKCommand.Cursor = System.Windows.Forms.Cursors.Default
Me.OKCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.OKCommand.TabStop = True
Me.OKCommand.Name = "OKCommand"
Me.HelpStringText.AutoSize = False
Me.HelpStringText.Enabled = False
Me.HelpStringText.Size = New System.Drawing.Size(417, 105)
Me.HelpStringText.Location = New System.Drawing.Point(16, 384)
Me.HelpStringText.ReadOnly = True
Me.HelpStringText.MultiLine = True
Me.HelpStringText.TabIndex = 13
Me.HelpStringText.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.HelpStringText.AcceptsReturn = True
Me.HelpStringText.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
Me.HelpStringText.BackColor = System.Drawing.SystemColors.Window
Me.HelpStringText.CausesValidation = True
Me.HelpStringText.ForeColor = System.Drawing.SystemColors.WindowText
Me.HelpStringText.HideSelection = True
Me.HelpStringText.MaxLength = 0
Me.HelpStringText.Cursor = System.Windows.Forms.Cursors.IBeam
Me.HelpStringText.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.HelpStringText.ScrollBars = System.Windows.Forms.ScrollBars.None
Me.HelpStringText.TabStop = True
Me.HelpStringText.Visible = True
Me.HelpStringText.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
Me.HelpStringText.Name = "HelpStringText"
Me.MultiText.AutoSize = False
Me.MultiText.Size = New System.Drawing.Size(305, 121)
Me.MultiText.Location = New System.Drawing.Point(16, 232)
Me.MultiText.MultiLine = True
Me.MultiText.TabIndex = 7
Me.MultiText.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.MultiText.AcceptsReturn = True
Me.MultiText.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
Me.MultiText.BackColor = System.Drawing.SystemColors.Window
Me.MultiText.CausesValidation = True
Me.MultiText.Enabled = True
Me.MultiText.ForeColor = System.Drawing.SystemColors.WindowText
Me.MultiText.HideSelection = True
Me.MultiText.ReadOnly = False
Me.MultiText.MaxLength = 0
Me.MultiText.Cursor = System.Windows.Forms.Cursors.IBeam
Me.MultiText.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.MultiText.ScrollBars = System.Windows.Forms.ScrollBars.None
Me.MultiText.TabStop = True
Me.MultiText.Visible = True
Me.MultiText.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
Me.MultiText.Name = "MultiText"
Me.SetNewValueCommand.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
Me.SetNewValueCommand.Text = "Set New Value"
Me.SetNewValueCommand.Size = New System.Drawing.Size(97, 25)
Me.SetNewValueCommand.Location = New System.Drawing.Point(16, 184)
Me.SetNewValueCommand.TabIndex = 6
Me.SetNewValueCommand.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.SetNewValueCommand.BackColor = System.Drawing.SystemColors.Control
Me.SetNewValueCommand.CausesValidation = True
Me.SetNewValueCommand.Enabled = True
Me.SetNewValueCommand.ForeColor = System.Drawing.SystemColors.ControlText
Me.SetNewValueCommand.Cursor = System.Windows.Forms.Cursors.Default
Me.SetNewValueCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.SetNewValueCommand.TabStop = True
Me.SetNewValueCommand.Name = "SetNewValueCommand"
Me.CurrentText.AutoSize = False
Me.CurrentText.Enabled = False
Me.CurrentText.Size = New System.Drawing.Size(305, 27)
Me.CurrentText.Location = New System.Drawing.Point(16, 144)
Me.CurrentText.ReadOnly = True
Me.CurrentText.TabIndex = 5
Me.CurrentText.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.CurrentText.AcceptsReturn = True
Me.CurrentText.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
Me.CurrentText.BackColor = System.Drawing.SystemColors.Window
Me.CurrentText.CausesValidation = True
Me.CurrentText.ForeColor = System.Drawing.SystemColors.WindowText
Me.CurrentText.HideSelection = True
Me.CurrentText.MaxLength = 0
Me.CurrentText.Cursor = System.Windows.Forms.Cursors.IBeam
Me.CurrentText.MultiLine = False
Me.CurrentText.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.CurrentText.ScrollBars = System.Windows.Forms.ScrollBars.None
Me.CurrentText.TabStop = True
Me.CurrentText.Visible = True
Me.CurrentText.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
Me.CurrentText.Name = "CurrentText"
Me.DefaultText.AutoSize = False
Me.DefaultText.Enabled = False
Me.DefaultText.Size = New System.Drawing.Size(305, 25)
Me.DefaultText.Location = New System.Drawing.Point(16, 88)
Me.DefaultText.ReadOnly = True
Me.DefaultText.TabIndex = 3
Me.DefaultText.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.DefaultText.AcceptsReturn = True
Me.DefaultText.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
Me.DefaultText.BackColor = System.Drawing.SystemColors.Window
Me.DefaultText.CausesValidation = True
Me.DefaultText.ForeColor = System.Drawing.SystemColors.WindowText
Me.DefaultText.HideSelection = True
Me.DefaultText.MaxLength = 0
Me.DefaultText.Cursor = System.Windows.Forms.Cursors.IBeam
Me.DefaultText.MultiLine = False
Me.DefaultText.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.DefaultText.ScrollBars = System.Windows.Forms.ScrollBars.None
Me.DefaultText.TabStop = True
Me.DefaultText.Visible = True
Me.DefaultText.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
Me.DefaultText.Name = "DefaultText"
Me.TypeText.AutoSize = False
Me.TypeText.Enabled = False
Me.TypeText.Size = New System.Drawing.Size(305, 27)
Me.TypeText.Location = New System.Drawing.Point(16, 32)
Me.TypeText.ReadOnly = True
Me.TypeText.TabIndex = 1
Me.TypeText.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.TypeText.AcceptsReturn = True
Me.TypeText.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
Me.TypeText.BackColor = System.Drawing.SystemColors.Window
Me.TypeText.CausesValidation = True
Me.TypeText.ForeColor = System.Drawing.SystemColors.WindowText
Me.TypeText.HideSelection = True
Me.TypeText.MaxLength = 0
Me.TypeText.Cursor = System.Windows.Forms.Cursors.IBeam
Me.TypeText.MultiLine = False
Me.TypeText.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.TypeText.ScrollBars = System.Windows.Forms.ScrollBars.None
Me.TypeText.TabStop = True
Me.TypeText.Visible = True
Me.TypeText.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
Me.TypeText.Name = "TypeText"
Me.Label4.Text = "HelpString"
Me.Label4.Size = New System.Drawing.Size(49, 13)
Me.Label4.Location = New System.Drawing.Point(16, 368)
Me.Label4.TabIndex = 12
Me.Label4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopLeft
Me.Label4.BackColor = System.Drawing.SystemColors.Control
Me.Label4.Enabled = True
Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Label4.UseMnemonic = True
Me.Label4.Visible = True
Me.Label4.AutoSize = True
Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.None
Me.Label4.Name = "Label4"
Me.Label3.Text = "Current Value:"
Me.Label3.Size = New System.Drawing.Size(67, 13)
Me.Label3.Location = New System.Drawing.Point(16, 128)
Me.Label3.TabIndex = 4
Me.Label3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopLeft
Me.Label3.BackColor = System.Drawing.SystemColors.Control
Me.Label3.Enabled = True
Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Label3.UseMnemonic = True
Me.Label3.Visible = True
Me.Label3.AutoSize = True
Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.None
Me.Label3.Name = "Label3"
Me.Label2.Text = "Default Value:"
Me.Label2.Size = New System.Drawing.Size(67, 13)
Me.Label2.Location = New System.Drawing.Point(16, 72)
Me.Label2.TabIndex = 2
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
Me.Label1.Text = "PvIsSettingAvailable returned: true"
Me.Label1.Size = New System.Drawing.Size(163, 13)
Me.Label1.Location = New System.Drawing.Point(16, 16)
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
Me.Controls.Add(RestartServicesCommand)
Me.Controls.Add(SingleList)
Me.Controls.Add(CheckListView)
Me.Controls.Add(BooleanCheck)
Me.Controls.Add(SingleText)
Me.Controls.Add(CancelCommand)
Me.Controls.Add(OKCommand)
Me.Controls.Add(HelpStringText)
Me.Controls.Add(MultiText)
Me.Controls.Add(SetNewValueCommand)
Me.Controls.Add(CurrentText)
Me.Controls.Add(DefaultText)
Me.Controls.Add(TypeText)
Me.Controls.Add(Label4)
Me.Controls.Add(Label3)
Me.Controls.Add(Label2)
Me.Controls.Add(Label1)
End Sub
#End Region 
End Class
