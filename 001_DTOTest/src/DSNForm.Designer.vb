<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class DSNForm
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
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
				Catch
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
	Public WithEvents CancelCommand As System.Windows.Forms.Button
	Friend WithEvents DSNListView As System.Windows.Forms.ListView 
	Public WithEvents OKCommand As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.CancelCommand = New System.Windows.Forms.Button
		Me.OKCommand = New System.Windows.Forms.Button
		Me.DSNListView = New System.Windows.Forms.ListView
		Me.SuspendLayout()
		Me.CancelCommand.BackColor = System.Drawing.SystemColors.Control
		Me.CancelCommand.Cursor = System.Windows.Forms.Cursors.Default
		Me.CancelCommand.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.CancelCommand.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CancelCommand.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CancelCommand.Location = New System.Drawing.Point(424, 48)
		Me.CancelCommand.Name = "CancelCommand"
		Me.CancelCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CancelCommand.Size = New System.Drawing.Size(73, 25)
		Me.CancelCommand.TabIndex = 2
		Me.CancelCommand.Text = "Cancel"
		Me.CancelCommand.UseVisualStyleBackColor = False
		Me.OKCommand.BackColor = System.Drawing.SystemColors.Control
		Me.OKCommand.Cursor = System.Windows.Forms.Cursors.Default
		Me.OKCommand.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.OKCommand.ForeColor = System.Drawing.SystemColors.ControlText
		Me.OKCommand.Location = New System.Drawing.Point(424, 8)
		Me.OKCommand.Name = "OKCommand"
		Me.OKCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.OKCommand.Size = New System.Drawing.Size(73, 25)
		Me.OKCommand.TabIndex = 1
		Me.OKCommand.Text = "OK"
		Me.OKCommand.UseVisualStyleBackColor = False
		Me.DSNListView.Location = New System.Drawing.Point(8, 8)
		Me.DSNListView.Name = "DSNListView"
		Me.DSNListView.Size = New System.Drawing.Size(385, 217)
		Me.DSNListView.TabIndex = 3
		Me.DSNListView.UseCompatibleStateImageBehavior = False
		Me.DSNListView.View = System.Windows.Forms.View.Details
		Me.AcceptButton = Me.OKCommand
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.CancelCommand
		Me.ClientSize = New System.Drawing.Size(510, 254)
		Me.Controls.Add(Me.DSNListView)
		Me.Controls.Add(Me.CancelCommand)
		Me.Controls.Add(Me.OKCommand)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Location = New System.Drawing.Point(314, 121)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "DSNForm"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "DSN"
		Me.ResumeLayout(False)
	End Sub
#End Region
End Class
