Partial Friend Class SQLConnectionForm
	Inherits System.Windows.Forms.Form
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents DisconnectCommand As System.Windows.Forms.Button
	Public WithEvents CancelCommand As System.Windows.Forms.Button
	Public WithEvents OKCommand As System.Windows.Forms.Button
	Public WithEvents SQLConnectionListView As System.Windows.Forms.ListView
	
	' Form overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.DisconnectCommand = New System.Windows.Forms.Button
        Me.CancelCommand = New System.Windows.Forms.Button
        Me.OKCommand = New System.Windows.Forms.Button
        Me.SQLConnectionListView = New System.Windows.Forms.ListView
        Me.SuspendLayout()
        '
        'DisconnectCommand
        '
        Me.DisconnectCommand.BackColor = System.Drawing.SystemColors.Control
        Me.DisconnectCommand.Cursor = System.Windows.Forms.Cursors.Default
        Me.DisconnectCommand.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisconnectCommand.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DisconnectCommand.Location = New System.Drawing.Point(472, 88)
        Me.DisconnectCommand.Name = "DisconnectCommand"
        Me.DisconnectCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DisconnectCommand.Size = New System.Drawing.Size(65, 25)
        Me.DisconnectCommand.TabIndex = 3
        Me.DisconnectCommand.Text = "Disconnect"
        Me.DisconnectCommand.UseVisualStyleBackColor = False
        '
        'CancelCommand
        '
        Me.CancelCommand.BackColor = System.Drawing.SystemColors.Control
        Me.CancelCommand.Cursor = System.Windows.Forms.Cursors.Default
        Me.CancelCommand.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelCommand.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelCommand.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CancelCommand.Location = New System.Drawing.Point(472, 48)
        Me.CancelCommand.Name = "CancelCommand"
        Me.CancelCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CancelCommand.Size = New System.Drawing.Size(65, 25)
        Me.CancelCommand.TabIndex = 2
        Me.CancelCommand.Text = "Cancel"
        Me.CancelCommand.UseVisualStyleBackColor = False
        '
        'OKCommand
        '
        Me.OKCommand.BackColor = System.Drawing.SystemColors.Control
        Me.OKCommand.Cursor = System.Windows.Forms.Cursors.Default
        Me.OKCommand.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OKCommand.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OKCommand.Location = New System.Drawing.Point(472, 16)
        Me.OKCommand.Name = "OKCommand"
        Me.OKCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OKCommand.Size = New System.Drawing.Size(65, 25)
        Me.OKCommand.TabIndex = 1
        Me.OKCommand.Text = "OK"
        Me.OKCommand.UseVisualStyleBackColor = False
        '
        'SQLConnectionListView
        '
        Me.SQLConnectionListView.Location = New System.Drawing.Point(16, 16)
        Me.SQLConnectionListView.Name = "SQLConnectionListView"
        Me.SQLConnectionListView.Size = New System.Drawing.Size(441, 289)
        Me.SQLConnectionListView.TabIndex = 0
        Me.SQLConnectionListView.UseCompatibleStateImageBehavior = False
        Me.SQLConnectionListView.View = System.Windows.Forms.View.Details
        '
        'SQLConnectionForm
        '
        Me.AcceptButton = Me.OKCommand
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.CancelCommand
        Me.ClientSize = New System.Drawing.Size(553, 322)
        Me.Controls.Add(Me.DisconnectCommand)
        Me.Controls.Add(Me.CancelCommand)
        Me.Controls.Add(Me.OKCommand)
        Me.Controls.Add(Me.SQLConnectionListView)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(319, 359)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SQLConnectionForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "SQL Connection"
        Me.ResumeLayout(False)

    End Sub
End Class
