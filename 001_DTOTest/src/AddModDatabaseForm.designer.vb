Partial Class AddModDatabaseForm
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
	Public WithEvents CreateDDFCheck As System.Windows.Forms.CheckBox
	Public WithEvents IntegrityCheck As System.Windows.Forms.CheckBox
	Public WithEvents BoundCheck As System.Windows.Forms.CheckBox
	Public WithEvents RemoveCommand As System.Windows.Forms.Button
	Public WithEvents AddCommand As System.Windows.Forms.Button
	Public WithEvents BrowseCommand As System.Windows.Forms.Button
	Public WithEvents CancelCommand As System.Windows.Forms.Button
	Public WithEvents OKCommand As System.Windows.Forms.Button
	Public WithEvents DDFLocationText As System.Windows.Forms.TextBox
	Public WithEvents NameText As System.Windows.Forms.TextBox
	Public WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents DataLocationsListView As System.Windows.Forms.ListView
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.CreateDDFCheck = New System.Windows.Forms.CheckBox
		Me.IntegrityCheck = New System.Windows.Forms.CheckBox
		Me.BoundCheck = New System.Windows.Forms.CheckBox
		Me.RemoveCommand = New System.Windows.Forms.Button
		Me.AddCommand = New System.Windows.Forms.Button
		Me.BrowseCommand = New System.Windows.Forms.Button
		Me.CancelCommand = New System.Windows.Forms.Button
		Me.OKCommand = New System.Windows.Forms.Button
		Me.DDFLocationText = New System.Windows.Forms.TextBox
		Me.NameText = New System.Windows.Forms.TextBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.DataLocationsListView = New System.Windows.Forms.ListView
		Me.SuspendLayout()
		Me.CreateDDFCheck.BackColor = System.Drawing.SystemColors.Control
		Me.CreateDDFCheck.Cursor = System.Windows.Forms.Cursors.Default
		Me.CreateDDFCheck.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CreateDDFCheck.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CreateDDFCheck.Location = New System.Drawing.Point(200, 232)
		Me.CreateDDFCheck.Name = "CreateDDFCheck"
		Me.CreateDDFCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CreateDDFCheck.Size = New System.Drawing.Size(73, 17)
		Me.CreateDDFCheck.TabIndex = 12
		Me.CreateDDFCheck.Text = "&CreateDDF"
		Me.CreateDDFCheck.UseVisualStyleBackColor = False
		Me.IntegrityCheck.BackColor = System.Drawing.SystemColors.Control
		Me.IntegrityCheck.Cursor = System.Windows.Forms.Cursors.Default
		Me.IntegrityCheck.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.IntegrityCheck.ForeColor = System.Drawing.SystemColors.ControlText
		Me.IntegrityCheck.Location = New System.Drawing.Point(200, 216)
		Me.IntegrityCheck.Name = "IntegrityCheck"
		Me.IntegrityCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.IntegrityCheck.Size = New System.Drawing.Size(73, 17)
		Me.IntegrityCheck.TabIndex = 11
		Me.IntegrityCheck.Text = "&Integrity"
		Me.IntegrityCheck.UseVisualStyleBackColor = False
		Me.BoundCheck.BackColor = System.Drawing.SystemColors.Control
		Me.BoundCheck.Cursor = System.Windows.Forms.Cursors.Default
		Me.BoundCheck.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BoundCheck.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BoundCheck.Location = New System.Drawing.Point(200, 200)
		Me.BoundCheck.Name = "BoundCheck"
		Me.BoundCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BoundCheck.Size = New System.Drawing.Size(73, 17)
		Me.BoundCheck.TabIndex = 10
		Me.BoundCheck.Text = "&Bound"
		Me.BoundCheck.UseVisualStyleBackColor = False
		Me.RemoveCommand.BackColor = System.Drawing.SystemColors.Control
		Me.RemoveCommand.Cursor = System.Windows.Forms.Cursors.Default
		Me.RemoveCommand.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.RemoveCommand.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RemoveCommand.Location = New System.Drawing.Point(200, 152)
		Me.RemoveCommand.Name = "RemoveCommand"
		Me.RemoveCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RemoveCommand.Size = New System.Drawing.Size(65, 25)
		Me.RemoveCommand.TabIndex = 9
		Me.RemoveCommand.Text = "&Remove"
		Me.RemoveCommand.UseVisualStyleBackColor = False
		Me.AddCommand.BackColor = System.Drawing.SystemColors.Control
		Me.AddCommand.Cursor = System.Windows.Forms.Cursors.Default
		Me.AddCommand.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.AddCommand.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AddCommand.Location = New System.Drawing.Point(200, 120)
		Me.AddCommand.Name = "AddCommand"
		Me.AddCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.AddCommand.Size = New System.Drawing.Size(65, 25)
		Me.AddCommand.TabIndex = 8
		Me.AddCommand.Text = "Add"
		Me.AddCommand.UseVisualStyleBackColor = False
		Me.BrowseCommand.BackColor = System.Drawing.SystemColors.Control
		Me.BrowseCommand.Cursor = System.Windows.Forms.Cursors.Default
		Me.BrowseCommand.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BrowseCommand.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BrowseCommand.Location = New System.Drawing.Point(200, 80)
		Me.BrowseCommand.Name = "BrowseCommand"
		Me.BrowseCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BrowseCommand.Size = New System.Drawing.Size(65, 25)
		Me.BrowseCommand.TabIndex = 7
		Me.BrowseCommand.Text = "B&rowse..."
		Me.BrowseCommand.UseVisualStyleBackColor = False
		Me.CancelCommand.BackColor = System.Drawing.SystemColors.Control
		Me.CancelCommand.Cursor = System.Windows.Forms.Cursors.Default
		Me.CancelCommand.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.CancelCommand.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CancelCommand.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CancelCommand.Location = New System.Drawing.Point(200, 48)
		Me.CancelCommand.Name = "CancelCommand"
		Me.CancelCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CancelCommand.Size = New System.Drawing.Size(65, 25)
		Me.CancelCommand.TabIndex = 6
		Me.CancelCommand.Text = "Cancel"
		Me.CancelCommand.UseVisualStyleBackColor = False
		Me.OKCommand.BackColor = System.Drawing.SystemColors.Control
		Me.OKCommand.Cursor = System.Windows.Forms.Cursors.Default
		Me.OKCommand.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.OKCommand.ForeColor = System.Drawing.SystemColors.ControlText
		Me.OKCommand.Location = New System.Drawing.Point(200, 16)
		Me.OKCommand.Name = "OKCommand"
		Me.OKCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.OKCommand.Size = New System.Drawing.Size(65, 25)
		Me.OKCommand.TabIndex = 5
		Me.OKCommand.Text = "OK"
		Me.OKCommand.UseVisualStyleBackColor = False
		Me.DDFLocationText.AcceptsReturn = True
		Me.DDFLocationText.BackColor = System.Drawing.SystemColors.Window
		Me.DDFLocationText.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.DDFLocationText.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DDFLocationText.ForeColor = System.Drawing.SystemColors.WindowText
		Me.DDFLocationText.Location = New System.Drawing.Point(16, 80)
		Me.DDFLocationText.MaxLength = 0
		Me.DDFLocationText.Name = "DDFLocationText"
		Me.DDFLocationText.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.DDFLocationText.Size = New System.Drawing.Size(137, 20)
		Me.DDFLocationText.TabIndex = 3
		Me.NameText.AcceptsReturn = True
		Me.NameText.BackColor = System.Drawing.SystemColors.Window
		Me.NameText.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.NameText.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.NameText.ForeColor = System.Drawing.SystemColors.WindowText
		Me.NameText.Location = New System.Drawing.Point(16, 32)
		Me.NameText.MaxLength = 0
		Me.NameText.Name = "NameText"
		Me.NameText.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.NameText.Size = New System.Drawing.Size(137, 20)
		Me.NameText.TabIndex = 1
		Me.Label2.AutoSize = True
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(16, 64)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(74, 14)
		Me.Label2.TabIndex = 2
		Me.Label2.Text = "DDF Location:"
		Me.Label1.AutoSize = True
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(16, 16)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(37, 14)
		Me.Label1.TabIndex = 0
		Me.Label1.Text = "Name:"
		Me.DataLocationsListView.Location = New System.Drawing.Point(16, 112)
		Me.DataLocationsListView.Name = "DataLocationsListView"
		Me.DataLocationsListView.Size = New System.Drawing.Size(169, 137)
		Me.DataLocationsListView.TabIndex = 13
		Me.DataLocationsListView.UseCompatibleStateImageBehavior = False
		Me.DataLocationsListView.View = System.Windows.Forms.View.Details
		Me.AcceptButton = Me.OKCommand
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.CancelCommand
		Me.ClientSize = New System.Drawing.Size(279, 265)
		Me.Controls.Add(Me.DataLocationsListView)
		Me.Controls.Add(Me.CreateDDFCheck)
		Me.Controls.Add(Me.IntegrityCheck)
		Me.Controls.Add(Me.BoundCheck)
		Me.Controls.Add(Me.RemoveCommand)
		Me.Controls.Add(Me.AddCommand)
		Me.Controls.Add(Me.BrowseCommand)
		Me.Controls.Add(Me.CancelCommand)
		Me.Controls.Add(Me.OKCommand)
		Me.Controls.Add(Me.DDFLocationText)
		Me.Controls.Add(Me.NameText)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Location = New System.Drawing.Point(366, 174)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "AddModDatabaseForm"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "AddModDatabase"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
