Partial Class DBNamesForm
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch ex As Exception
                    'The form is not a start-up form.
                End Try
            End If
        End If
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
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
	Public WithEvents ModifyCommand As System.Windows.Forms.Button
	Public WithEvents NewCommand As System.Windows.Forms.Button
	Public WithEvents OKCommand As System.Windows.Forms.Button
	Public WithEvents DeleteDDFCheck As System.Windows.Forms.CheckBox
	Public WithEvents DeleteCommand As System.Windows.Forms.Button
	Public WithEvents DeleteFrame As System.Windows.Forms.GroupBox
	Public WithEvents IsLocalCheck As System.Windows.Forms.CheckBox
	Public WithEvents ServerNameText As System.Windows.Forms.TextBox
	Public WithEvents IntegrityCheck As System.Windows.Forms.CheckBox
	Public WithEvents BoundCheck As System.Windows.Forms.CheckBox
	Public WithEvents FlagsFrame As System.Windows.Forms.GroupBox
	Public WithEvents DDFLocationText As System.Windows.Forms.TextBox
	Public WithEvents DatabaseCombo As System.Windows.Forms.ComboBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents DataLocationsListView As System.Windows.Forms.ListView
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ModifyCommand = New System.Windows.Forms.Button
        Me.NewCommand = New System.Windows.Forms.Button
        Me.OKCommand = New System.Windows.Forms.Button
        Me.DeleteFrame = New System.Windows.Forms.GroupBox
        Me.DeleteDDFCheck = New System.Windows.Forms.CheckBox
        Me.DeleteCommand = New System.Windows.Forms.Button
        Me.IsLocalCheck = New System.Windows.Forms.CheckBox
        Me.ServerNameText = New System.Windows.Forms.TextBox
        Me.FlagsFrame = New System.Windows.Forms.GroupBox
        Me.IntegrityCheck = New System.Windows.Forms.CheckBox
        Me.BoundCheck = New System.Windows.Forms.CheckBox
        Me.DDFLocationText = New System.Windows.Forms.TextBox
        Me.DatabaseCombo = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.DataLocationsListView = New System.Windows.Forms.ListView
        Me.DeleteFrame.SuspendLayout()
        Me.FlagsFrame.SuspendLayout()
        Me.SuspendLayout()
        '
        'ModifyCommand
        '
        Me.ModifyCommand.BackColor = System.Drawing.SystemColors.Control
        Me.ModifyCommand.Cursor = System.Windows.Forms.Cursors.Default
        Me.ModifyCommand.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModifyCommand.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ModifyCommand.Location = New System.Drawing.Point(248, 112)
        Me.ModifyCommand.Name = "ModifyCommand"
        Me.ModifyCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ModifyCommand.Size = New System.Drawing.Size(73, 25)
        Me.ModifyCommand.TabIndex = 16
        Me.ModifyCommand.Text = "Modify"
        Me.ModifyCommand.UseVisualStyleBackColor = False
        '
        'NewCommand
        '
        Me.NewCommand.BackColor = System.Drawing.SystemColors.Control
        Me.NewCommand.Cursor = System.Windows.Forms.Cursors.Default
        Me.NewCommand.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NewCommand.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NewCommand.Location = New System.Drawing.Point(248, 72)
        Me.NewCommand.Name = "NewCommand"
        Me.NewCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NewCommand.Size = New System.Drawing.Size(73, 25)
        Me.NewCommand.TabIndex = 15
        Me.NewCommand.Text = "New"
        Me.NewCommand.UseVisualStyleBackColor = False
        '
        'OKCommand
        '
        Me.OKCommand.BackColor = System.Drawing.SystemColors.Control
        Me.OKCommand.Cursor = System.Windows.Forms.Cursors.Default
        Me.OKCommand.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.OKCommand.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OKCommand.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OKCommand.Location = New System.Drawing.Point(248, 32)
        Me.OKCommand.Name = "OKCommand"
        Me.OKCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OKCommand.Size = New System.Drawing.Size(73, 25)
        Me.OKCommand.TabIndex = 14
        Me.OKCommand.Text = "OK"
        Me.OKCommand.UseVisualStyleBackColor = False
        '
        'DeleteFrame
        '
        Me.DeleteFrame.BackColor = System.Drawing.SystemColors.Control
        Me.DeleteFrame.Controls.Add(Me.DeleteDDFCheck)
        Me.DeleteFrame.Controls.Add(Me.DeleteCommand)
        Me.DeleteFrame.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeleteFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DeleteFrame.Location = New System.Drawing.Point(216, 216)
        Me.DeleteFrame.Name = "DeleteFrame"
        Me.DeleteFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DeleteFrame.Size = New System.Drawing.Size(105, 73)
        Me.DeleteFrame.TabIndex = 11
        Me.DeleteFrame.TabStop = False
        Me.DeleteFrame.Text = "Delete"
        '
        'DeleteDDFCheck
        '
        Me.DeleteDDFCheck.BackColor = System.Drawing.SystemColors.Control
        Me.DeleteDDFCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.DeleteDDFCheck.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeleteDDFCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DeleteDDFCheck.Location = New System.Drawing.Point(8, 48)
        Me.DeleteDDFCheck.Name = "DeleteDDFCheck"
        Me.DeleteDDFCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DeleteDDFCheck.Size = New System.Drawing.Size(89, 17)
        Me.DeleteDDFCheck.TabIndex = 13
        Me.DeleteDDFCheck.Text = "Delete DDF"
        Me.DeleteDDFCheck.UseVisualStyleBackColor = False
        '
        'DeleteCommand
        '
        Me.DeleteCommand.BackColor = System.Drawing.SystemColors.Control
        Me.DeleteCommand.Cursor = System.Windows.Forms.Cursors.Default
        Me.DeleteCommand.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeleteCommand.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DeleteCommand.Location = New System.Drawing.Point(8, 16)
        Me.DeleteCommand.Name = "DeleteCommand"
        Me.DeleteCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DeleteCommand.Size = New System.Drawing.Size(89, 25)
        Me.DeleteCommand.TabIndex = 12
        Me.DeleteCommand.Text = "Delete"
        Me.DeleteCommand.UseVisualStyleBackColor = False
        '
        'IsLocalCheck
        '
        Me.IsLocalCheck.BackColor = System.Drawing.SystemColors.Control
        Me.IsLocalCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.IsLocalCheck.Enabled = False
        Me.IsLocalCheck.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IsLocalCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IsLocalCheck.Location = New System.Drawing.Point(16, 344)
        Me.IsLocalCheck.Name = "IsLocalCheck"
        Me.IsLocalCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IsLocalCheck.Size = New System.Drawing.Size(185, 17)
        Me.IsLocalCheck.TabIndex = 10
        Me.IsLocalCheck.Text = "Is Local"
        Me.IsLocalCheck.UseVisualStyleBackColor = False
        '
        'ServerNameText
        '
        Me.ServerNameText.AcceptsReturn = True
        Me.ServerNameText.BackColor = System.Drawing.SystemColors.Window
        Me.ServerNameText.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ServerNameText.Enabled = False
        Me.ServerNameText.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ServerNameText.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ServerNameText.Location = New System.Drawing.Point(16, 312)
        Me.ServerNameText.MaxLength = 0
        Me.ServerNameText.Name = "ServerNameText"
        Me.ServerNameText.ReadOnly = True
        Me.ServerNameText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ServerNameText.Size = New System.Drawing.Size(185, 20)
        Me.ServerNameText.TabIndex = 9
        '
        'FlagsFrame
        '
        Me.FlagsFrame.BackColor = System.Drawing.SystemColors.Control
        Me.FlagsFrame.Controls.Add(Me.IntegrityCheck)
        Me.FlagsFrame.Controls.Add(Me.BoundCheck)
        Me.FlagsFrame.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FlagsFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FlagsFrame.Location = New System.Drawing.Point(16, 224)
        Me.FlagsFrame.Name = "FlagsFrame"
        Me.FlagsFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FlagsFrame.Size = New System.Drawing.Size(185, 65)
        Me.FlagsFrame.TabIndex = 5
        Me.FlagsFrame.TabStop = False
        Me.FlagsFrame.Text = "Flags"
        '
        'IntegrityCheck
        '
        Me.IntegrityCheck.BackColor = System.Drawing.SystemColors.Control
        Me.IntegrityCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.IntegrityCheck.Enabled = False
        Me.IntegrityCheck.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IntegrityCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IntegrityCheck.Location = New System.Drawing.Point(8, 40)
        Me.IntegrityCheck.Name = "IntegrityCheck"
        Me.IntegrityCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IntegrityCheck.Size = New System.Drawing.Size(161, 17)
        Me.IntegrityCheck.TabIndex = 7
        Me.IntegrityCheck.Text = "&Integrity"
        Me.IntegrityCheck.UseVisualStyleBackColor = False
        '
        'BoundCheck
        '
        Me.BoundCheck.BackColor = System.Drawing.SystemColors.Control
        Me.BoundCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.BoundCheck.Enabled = False
        Me.BoundCheck.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoundCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BoundCheck.Location = New System.Drawing.Point(8, 16)
        Me.BoundCheck.Name = "BoundCheck"
        Me.BoundCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BoundCheck.Size = New System.Drawing.Size(161, 17)
        Me.BoundCheck.TabIndex = 6
        Me.BoundCheck.Text = "&Bound"
        Me.BoundCheck.UseVisualStyleBackColor = False
        '
        'DDFLocationText
        '
        Me.DDFLocationText.AcceptsReturn = True
        Me.DDFLocationText.BackColor = System.Drawing.SystemColors.Window
        Me.DDFLocationText.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.DDFLocationText.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DDFLocationText.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DDFLocationText.Location = New System.Drawing.Point(16, 80)
        Me.DDFLocationText.MaxLength = 0
        Me.DDFLocationText.Name = "DDFLocationText"
        Me.DDFLocationText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DDFLocationText.Size = New System.Drawing.Size(161, 20)
        Me.DDFLocationText.TabIndex = 3
        '
        'DatabaseCombo
        '
        Me.DatabaseCombo.BackColor = System.Drawing.SystemColors.Window
        Me.DatabaseCombo.Cursor = System.Windows.Forms.Cursors.Default
        Me.DatabaseCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DatabaseCombo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DatabaseCombo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DatabaseCombo.Location = New System.Drawing.Point(16, 32)
        Me.DatabaseCombo.Name = "DatabaseCombo"
        Me.DatabaseCombo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DatabaseCombo.Size = New System.Drawing.Size(161, 22)
        Me.DatabaseCombo.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(16, 296)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(66, 14)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Sever Name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(16, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(74, 14)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "DDF Location:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(56, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Database:"
        '
        'DataLocationsListView
        '
        Me.DataLocationsListView.Location = New System.Drawing.Point(19, 121)
        Me.DataLocationsListView.Name = "DataLocationsListView"
        Me.DataLocationsListView.Size = New System.Drawing.Size(182, 88)
        Me.DataLocationsListView.TabIndex = 17
        Me.DataLocationsListView.UseCompatibleStateImageBehavior = False
        Me.DataLocationsListView.View = System.Windows.Forms.View.Details
        '
        'DBNamesForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.OKCommand
        Me.ClientSize = New System.Drawing.Size(337, 376)
        Me.Controls.Add(Me.DataLocationsListView)
        Me.Controls.Add(Me.ModifyCommand)
        Me.Controls.Add(Me.NewCommand)
        Me.Controls.Add(Me.OKCommand)
        Me.Controls.Add(Me.DeleteFrame)
        Me.Controls.Add(Me.IsLocalCheck)
        Me.Controls.Add(Me.ServerNameText)
        Me.Controls.Add(Me.DDFLocationText)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.FlagsFrame)
        Me.Controls.Add(Me.DatabaseCombo)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(344, 154)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DBNamesForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Database Names"
        Me.DeleteFrame.ResumeLayout(False)
        Me.FlagsFrame.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
