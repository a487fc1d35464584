Partial Class GeneralInfoForm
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
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Private components As System.ComponentModel.IContainer
    Public WithEvents DisconnectCommand As System.Windows.Forms.Button
    Public WithEvents CancelCommand As System.Windows.Forms.Button
    Friend WithEvents TopListView As System.Windows.Forms.ListView
    Friend WithEvents BottomListView As System.Windows.Forms.ListView
    Public WithEvents OKCommand As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.DisconnectCommand = New System.Windows.Forms.Button
        Me.CancelCommand = New System.Windows.Forms.Button
        Me.OKCommand = New System.Windows.Forms.Button
        Me.TopListView = New System.Windows.Forms.ListView
        Me.BottomListView = New System.Windows.Forms.ListView
        Me.SuspendLayout()
        '
        'DisconnectCommand
        '
        Me.DisconnectCommand.BackColor = System.Drawing.SystemColors.Control
        Me.DisconnectCommand.Cursor = System.Windows.Forms.Cursors.Default
        Me.DisconnectCommand.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisconnectCommand.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DisconnectCommand.Location = New System.Drawing.Point(424, 96)
        Me.DisconnectCommand.Name = "DisconnectCommand"
        Me.DisconnectCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DisconnectCommand.Size = New System.Drawing.Size(73, 25)
        Me.DisconnectCommand.TabIndex = 4
        Me.DisconnectCommand.Text = "Disconnect"
        Me.DisconnectCommand.UseVisualStyleBackColor = False
        '
        'CancelCommand
        '
        Me.CancelCommand.BackColor = System.Drawing.SystemColors.Control
        Me.CancelCommand.Cursor = System.Windows.Forms.Cursors.Default
        Me.CancelCommand.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelCommand.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelCommand.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CancelCommand.Location = New System.Drawing.Point(424, 56)
        Me.CancelCommand.Name = "CancelCommand"
        Me.CancelCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CancelCommand.Size = New System.Drawing.Size(73, 25)
        Me.CancelCommand.TabIndex = 3
        Me.CancelCommand.Text = "Cancel"
        Me.CancelCommand.UseVisualStyleBackColor = False
        '
        'OKCommand
        '
        Me.OKCommand.BackColor = System.Drawing.SystemColors.Control
        Me.OKCommand.Cursor = System.Windows.Forms.Cursors.Default
        Me.OKCommand.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OKCommand.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OKCommand.Location = New System.Drawing.Point(424, 16)
        Me.OKCommand.Name = "OKCommand"
        Me.OKCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OKCommand.Size = New System.Drawing.Size(73, 25)
        Me.OKCommand.TabIndex = 2
        Me.OKCommand.Text = "OK"
        Me.OKCommand.UseVisualStyleBackColor = False
        '
        'TopListView
        '
        Me.TopListView.Location = New System.Drawing.Point(16, 16)
        Me.TopListView.Name = "TopListView"
        Me.TopListView.Size = New System.Drawing.Size(393, 153)
        Me.TopListView.TabIndex = 5
        Me.TopListView.UseCompatibleStateImageBehavior = False
        Me.TopListView.View = System.Windows.Forms.View.Details
        '
        'BottomListView
        '
        Me.BottomListView.Location = New System.Drawing.Point(16, 184)
        Me.BottomListView.Name = "BottomListView"
        Me.BottomListView.Size = New System.Drawing.Size(393, 145)
        Me.BottomListView.TabIndex = 6
        Me.BottomListView.UseCompatibleStateImageBehavior = False
        Me.BottomListView.View = System.Windows.Forms.View.Details
        '
        'GeneralInfoForm
        '
        Me.AcceptButton = Me.OKCommand
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.CancelCommand
        Me.ClientSize = New System.Drawing.Size(508, 346)
        Me.Controls.Add(Me.BottomListView)
        Me.Controls.Add(Me.TopListView)
        Me.Controls.Add(Me.DisconnectCommand)
        Me.Controls.Add(Me.CancelCommand)
        Me.Controls.Add(Me.OKCommand)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(277, 197)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GeneralInfoForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "General Info"
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
