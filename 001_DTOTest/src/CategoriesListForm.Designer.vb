Partial Class CategoriesListForm
	Inherits System.Windows.Forms.Form

    Friend WithEvents CategoriesListView As System.Windows.Forms.ListView
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Public WithEvents OKCommand As System.Windows.Forms.Button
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
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.OKCommand = New System.Windows.Forms.Button
		Me.CategoriesListView = New System.Windows.Forms.ListView()
		Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
		Me.SuspendLayout()
		'
		'OKCommand
		'
		Me.OKCommand.BackColor = System.Drawing.SystemColors.Control
		Me.OKCommand.Cursor = System.Windows.Forms.Cursors.Default
		Me.OKCommand.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.OKCommand.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.OKCommand.ForeColor = System.Drawing.SystemColors.ControlText
		Me.OKCommand.Location = New System.Drawing.Point(128, 232)
		Me.OKCommand.Name = "OKCommand"
		Me.OKCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.OKCommand.Size = New System.Drawing.Size(73, 33)
		Me.OKCommand.TabIndex = 1
		Me.OKCommand.Text = "OK"
		Me.OKCommand.UseVisualStyleBackColor = False
		'
		'CategoriesListView
		'
		Me.CategoriesListView.Location = New System.Drawing.Point(16, 16)
		Me.CategoriesListView.Name = "CategoriesListView"
		Me.CategoriesListView.Size = New System.Drawing.Size(305, 201)
		Me.CategoriesListView.TabIndex = 2
		Me.CategoriesListView.UseCompatibleStateImageBehavior = False
		Me.CategoriesListView.View = System.Windows.Forms.View.Details
		'
		'CategoriesListForm
		'
		Me.AcceptButton = Me.OKCommand
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.OKCommand
		Me.ClientSize = New System.Drawing.Size(337, 279)
		Me.Controls.Add(Me.CategoriesListView)
		Me.Controls.Add(Me.OKCommand)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Location = New System.Drawing.Point(206, 214)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "CategoriesListForm"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Categories List"
		Me.ResumeLayout(False)

	End Sub
End Class
