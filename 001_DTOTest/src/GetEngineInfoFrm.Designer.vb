Partial Class GetEngineInfoFrm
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
	Public WithEvents EngineInfoList As System.Windows.Forms.ListBox
	Public WithEvents CloseCommand As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager
		resources = New System.Resources.ResourceManager(GetType(GetEngineInfoFrm))
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		ToolTip1.Active = True
		Me.EngineInfoList = New System.Windows.Forms.ListBox
		Me.CloseCommand = New System.Windows.Forms.Button
		Me.Text = "Get Engine Info."
		Me.ClientSize = New System.Drawing.Size(305, 209)
		Me.Location = New System.Drawing.Point(4, 23)
		Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultLocation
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
		Me.Name = "GetEngineInfoFrm"
		Me.EngineInfoList.Size = New System.Drawing.Size(289, 163)
		Me.EngineInfoList.Location = New System.Drawing.Point(8, 8)
		Me.EngineInfoList.TabIndex = 1
		Me.EngineInfoList.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EngineInfoList.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.EngineInfoList.BackColor = System.Drawing.SystemColors.Window
		Me.EngineInfoList.CausesValidation = True
		Me.EngineInfoList.Enabled = True
		Me.EngineInfoList.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EngineInfoList.IntegralHeight = True
		Me.EngineInfoList.Cursor = System.Windows.Forms.Cursors.Default
		Me.EngineInfoList.SelectionMode = System.Windows.Forms.SelectionMode.One
		Me.EngineInfoList.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EngineInfoList.Sorted = False
		Me.EngineInfoList.TabStop = True
		Me.EngineInfoList.Visible = True
		Me.EngineInfoList.MultiColumn = False
		Me.EngineInfoList.Name = "EngineInfoList"
		Me.CloseCommand.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.CloseCommand.Text = "Close"
		Me.CloseCommand.Size = New System.Drawing.Size(81, 25)
		Me.CloseCommand.Location = New System.Drawing.Point(112, 176)
		Me.CloseCommand.TabIndex = 0
		Me.CloseCommand.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CloseCommand.BackColor = System.Drawing.SystemColors.Control
		Me.CloseCommand.CausesValidation = True
		Me.CloseCommand.Enabled = True
		Me.CloseCommand.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CloseCommand.Cursor = System.Windows.Forms.Cursors.Default
		Me.CloseCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CloseCommand.TabStop = True
		Me.CloseCommand.Name = "CloseCommand"
		Me.Controls.Add(EngineInfoList)
		Me.Controls.Add(CloseCommand)
	End Sub
#End Region 
End Class
