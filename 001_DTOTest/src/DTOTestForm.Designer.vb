Option Strict Off
Option Explicit On
Partial Class DTOTestForm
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
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(DTOTestForm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CopyDatabase = New System.Windows.Forms.Button
        Me.CloseDatabase = New System.Windows.Forms.Button
        Me.OpenDatabase = New System.Windows.Forms.Button
        Me.IsDatabaseSecured = New System.Windows.Forms.Button
        Me.pvUnSecureDatabase = New System.Windows.Forms.Button
        Me.BrowseCommand = New System.Windows.Forms.Button
        Me.DisconnectCommand = New System.Windows.Forms.Button
        Me.CancelCommand = New System.Windows.Forms.Button
        Me.OKCommand = New System.Windows.Forms.Button
        Me.DTOAdminFrame = New System.Windows.Forms.GroupBox
        Me.pvSecureDatabase = New System.Windows.Forms.Button
        Me.GetEngineInfoCmd = New System.Windows.Forms.Button
        Me.SettingText = New System.Windows.Forms.TextBox
        Me.CategoryText = New System.Windows.Forms.TextBox
        Me.CatalogCommand = New System.Windows.Forms.Button
        Me.UsageCommand = New System.Windows.Forms.Button
        Me.ClientInfoCommand = New System.Windows.Forms.Button
        Me.DtoGetValueCommand = New System.Windows.Forms.Button
        Me.DtoGetSettingsListCommand = New System.Windows.Forms.Button
        Me.SQLConnectionsDataCommand = New System.Windows.Forms.Button
        Me.DSNCommand = New System.Windows.Forms.Button
        Me.ProtocolCommand = New System.Windows.Forms.Button
        Me.FileInfoCommand = New System.Windows.Forms.Button
        Me.DtoGetCategoryListCommand = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ConnectCommand = New System.Windows.Forms.Button
        Me.ConnectionServer = New System.Windows.Forms.TextBox
        Me.DTOAdminFrame.SuspendLayout()
        Me.SuspendLayout()
        '
        'CopyDatabase
        '
        Me.CopyDatabase.BackColor = System.Drawing.SystemColors.Control
        Me.CopyDatabase.Cursor = System.Windows.Forms.Cursors.Default
        Me.CopyDatabase.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CopyDatabase.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CopyDatabase.Location = New System.Drawing.Point(304, 160)
        Me.CopyDatabase.Name = "CopyDatabase"
        Me.CopyDatabase.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CopyDatabase.Size = New System.Drawing.Size(113, 25)
        Me.CopyDatabase.TabIndex = 28
        Me.CopyDatabase.Text = "CopyDatabase"
        '
        'CloseDatabase
        '
        Me.CloseDatabase.BackColor = System.Drawing.SystemColors.Control
        Me.CloseDatabase.Cursor = System.Windows.Forms.Cursors.Default
        Me.CloseDatabase.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseDatabase.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CloseDatabase.Location = New System.Drawing.Point(440, 280)
        Me.CloseDatabase.Name = "CloseDatabase"
        Me.CloseDatabase.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CloseDatabase.Size = New System.Drawing.Size(129, 25)
        Me.CloseDatabase.TabIndex = 27
        Me.CloseDatabase.Text = "CloseDatabase"
        '
        'OpenDatabase
        '
        Me.OpenDatabase.BackColor = System.Drawing.SystemColors.Control
        Me.OpenDatabase.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpenDatabase.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpenDatabase.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpenDatabase.Location = New System.Drawing.Point(440, 240)
        Me.OpenDatabase.Name = "OpenDatabase"
        Me.OpenDatabase.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpenDatabase.Size = New System.Drawing.Size(129, 25)
        Me.OpenDatabase.TabIndex = 26
        Me.OpenDatabase.Text = "OpenDatabase"
        '
        'IsDatabaseSecured
        '
        Me.IsDatabaseSecured.BackColor = System.Drawing.SystemColors.Control
        Me.IsDatabaseSecured.Cursor = System.Windows.Forms.Cursors.Default
        Me.IsDatabaseSecured.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IsDatabaseSecured.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IsDatabaseSecured.Location = New System.Drawing.Point(440, 200)
        Me.IsDatabaseSecured.Name = "IsDatabaseSecured"
        Me.IsDatabaseSecured.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IsDatabaseSecured.Size = New System.Drawing.Size(129, 25)
        Me.IsDatabaseSecured.TabIndex = 25
        Me.IsDatabaseSecured.Text = "IsDatabaseSecured"
        '
        'pvUnSecureDatabase
        '
        Me.pvUnSecureDatabase.BackColor = System.Drawing.SystemColors.Control
        Me.pvUnSecureDatabase.Cursor = System.Windows.Forms.Cursors.Default
        Me.pvUnSecureDatabase.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pvUnSecureDatabase.ForeColor = System.Drawing.SystemColors.ControlText
        Me.pvUnSecureDatabase.Location = New System.Drawing.Point(304, 200)
        Me.pvUnSecureDatabase.Name = "pvUnSecureDatabase"
        Me.pvUnSecureDatabase.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.pvUnSecureDatabase.Size = New System.Drawing.Size(113, 25)
        Me.pvUnSecureDatabase.TabIndex = 24
        Me.pvUnSecureDatabase.Text = "UnsecureDatabase"
        '
        'BrowseCommand
        '
        Me.BrowseCommand.BackColor = System.Drawing.SystemColors.Control
        Me.BrowseCommand.Cursor = System.Windows.Forms.Cursors.Default
        Me.BrowseCommand.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BrowseCommand.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BrowseCommand.Location = New System.Drawing.Point(208, 16)
        Me.BrowseCommand.Name = "BrowseCommand"
        Me.BrowseCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BrowseCommand.Size = New System.Drawing.Size(25, 25)
        Me.BrowseCommand.TabIndex = 1
        Me.BrowseCommand.Text = "..."
        '
        'DisconnectCommand
        '
        Me.DisconnectCommand.BackColor = System.Drawing.SystemColors.Control
        Me.DisconnectCommand.Cursor = System.Windows.Forms.Cursors.Default
        Me.DisconnectCommand.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisconnectCommand.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DisconnectCommand.Location = New System.Drawing.Point(128, 56)
        Me.DisconnectCommand.Name = "DisconnectCommand"
        Me.DisconnectCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DisconnectCommand.Size = New System.Drawing.Size(105, 25)
        Me.DisconnectCommand.TabIndex = 3
        Me.DisconnectCommand.Text = "Disconnect"
        '
        'CancelCommand
        '
        Me.CancelCommand.BackColor = System.Drawing.SystemColors.Control
        Me.CancelCommand.Cursor = System.Windows.Forms.Cursors.Default
        Me.CancelCommand.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelCommand.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelCommand.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CancelCommand.Location = New System.Drawing.Point(352, 48)
        Me.CancelCommand.Name = "CancelCommand"
        Me.CancelCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CancelCommand.Size = New System.Drawing.Size(81, 25)
        Me.CancelCommand.TabIndex = 17
        Me.CancelCommand.Text = "Cancel"
        '
        'OKCommand
        '
        Me.OKCommand.BackColor = System.Drawing.SystemColors.Control
        Me.OKCommand.Cursor = System.Windows.Forms.Cursors.Default
        Me.OKCommand.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OKCommand.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OKCommand.Location = New System.Drawing.Point(352, 8)
        Me.OKCommand.Name = "OKCommand"
        Me.OKCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OKCommand.Size = New System.Drawing.Size(81, 25)
        Me.OKCommand.TabIndex = 16
        Me.OKCommand.Text = "OK"
        '
        'DTOAdminFrame
        '
        Me.DTOAdminFrame.BackColor = System.Drawing.SystemColors.Control
        Me.DTOAdminFrame.Controls.Add(Me.pvSecureDatabase)
        Me.DTOAdminFrame.Controls.Add(Me.GetEngineInfoCmd)
        Me.DTOAdminFrame.Controls.Add(Me.SettingText)
        Me.DTOAdminFrame.Controls.Add(Me.CategoryText)
        Me.DTOAdminFrame.Controls.Add(Me.CatalogCommand)
        Me.DTOAdminFrame.Controls.Add(Me.UsageCommand)
        Me.DTOAdminFrame.Controls.Add(Me.ClientInfoCommand)
        Me.DTOAdminFrame.Controls.Add(Me.DtoGetValueCommand)
        Me.DTOAdminFrame.Controls.Add(Me.DtoGetSettingsListCommand)
        Me.DTOAdminFrame.Controls.Add(Me.SQLConnectionsDataCommand)
        Me.DTOAdminFrame.Controls.Add(Me.DSNCommand)
        Me.DTOAdminFrame.Controls.Add(Me.ProtocolCommand)
        Me.DTOAdminFrame.Controls.Add(Me.FileInfoCommand)
        Me.DTOAdminFrame.Controls.Add(Me.DtoGetCategoryListCommand)
        Me.DTOAdminFrame.Controls.Add(Me.Label2)
        Me.DTOAdminFrame.Controls.Add(Me.Label1)
        Me.DTOAdminFrame.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTOAdminFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DTOAdminFrame.Location = New System.Drawing.Point(24, 96)
        Me.DTOAdminFrame.Name = "DTOAdminFrame"
        Me.DTOAdminFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DTOAdminFrame.Size = New System.Drawing.Size(593, 233)
        Me.DTOAdminFrame.TabIndex = 18
        Me.DTOAdminFrame.TabStop = False
        Me.DTOAdminFrame.Text = "DTO Admin Calls"
        '
        'pvSecureDatabase
        '
        Me.pvSecureDatabase.BackColor = System.Drawing.SystemColors.Control
        Me.pvSecureDatabase.Cursor = System.Windows.Forms.Cursors.Default
        Me.pvSecureDatabase.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pvSecureDatabase.ForeColor = System.Drawing.SystemColors.ControlText
        Me.pvSecureDatabase.Location = New System.Drawing.Point(280, 144)
        Me.pvSecureDatabase.Name = "pvSecureDatabase"
        Me.pvSecureDatabase.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.pvSecureDatabase.Size = New System.Drawing.Size(113, 25)
        Me.pvSecureDatabase.TabIndex = 23
        Me.pvSecureDatabase.Text = "SecureDatabase"
        '
        'GetEngineInfoCmd
        '
        Me.GetEngineInfoCmd.BackColor = System.Drawing.SystemColors.Control
        Me.GetEngineInfoCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.GetEngineInfoCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetEngineInfoCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GetEngineInfoCmd.Location = New System.Drawing.Point(280, 184)
        Me.GetEngineInfoCmd.Name = "GetEngineInfoCmd"
        Me.GetEngineInfoCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GetEngineInfoCmd.Size = New System.Drawing.Size(113, 25)
        Me.GetEngineInfoCmd.TabIndex = 22
        Me.GetEngineInfoCmd.Text = "Get Engine Info."
        '
        'SettingText
        '
        Me.SettingText.AcceptsReturn = True
        Me.SettingText.AutoSize = False
        Me.SettingText.BackColor = System.Drawing.SystemColors.Window
        Me.SettingText.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SettingText.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingText.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SettingText.Location = New System.Drawing.Point(488, 64)
        Me.SettingText.MaxLength = 0
        Me.SettingText.Name = "SettingText"
        Me.SettingText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SettingText.Size = New System.Drawing.Size(49, 25)
        Me.SettingText.TabIndex = 15
        Me.SettingText.Text = "0"
        '
        'CategoryText
        '
        Me.CategoryText.AcceptsReturn = True
        Me.CategoryText.AutoSize = False
        Me.CategoryText.BackColor = System.Drawing.SystemColors.Window
        Me.CategoryText.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CategoryText.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CategoryText.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CategoryText.Location = New System.Drawing.Point(488, 16)
        Me.CategoryText.MaxLength = 0
        Me.CategoryText.Name = "CategoryText"
        Me.CategoryText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CategoryText.Size = New System.Drawing.Size(49, 25)
        Me.CategoryText.TabIndex = 14
        Me.CategoryText.Text = "0"
        '
        'CatalogCommand
        '
        Me.CatalogCommand.BackColor = System.Drawing.SystemColors.Control
        Me.CatalogCommand.Cursor = System.Windows.Forms.Cursors.Default
        Me.CatalogCommand.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CatalogCommand.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CatalogCommand.Location = New System.Drawing.Point(152, 184)
        Me.CatalogCommand.Name = "CatalogCommand"
        Me.CatalogCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CatalogCommand.Size = New System.Drawing.Size(113, 25)
        Me.CatalogCommand.TabIndex = 13
        Me.CatalogCommand.Text = "Catalog"
        '
        'UsageCommand
        '
        Me.UsageCommand.BackColor = System.Drawing.SystemColors.Control
        Me.UsageCommand.Cursor = System.Windows.Forms.Cursors.Default
        Me.UsageCommand.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UsageCommand.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UsageCommand.Location = New System.Drawing.Point(16, 144)
        Me.UsageCommand.Name = "UsageCommand"
        Me.UsageCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UsageCommand.Size = New System.Drawing.Size(113, 25)
        Me.UsageCommand.TabIndex = 10
        Me.UsageCommand.Text = "Usage"
        '
        'ClientInfoCommand
        '
        Me.ClientInfoCommand.BackColor = System.Drawing.SystemColors.Control
        Me.ClientInfoCommand.Cursor = System.Windows.Forms.Cursors.Default
        Me.ClientInfoCommand.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClientInfoCommand.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ClientInfoCommand.Location = New System.Drawing.Point(16, 104)
        Me.ClientInfoCommand.Name = "ClientInfoCommand"
        Me.ClientInfoCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ClientInfoCommand.Size = New System.Drawing.Size(113, 25)
        Me.ClientInfoCommand.TabIndex = 8
        Me.ClientInfoCommand.Text = "ClientInfo"
        '
        'DtoGetValueCommand
        '
        Me.DtoGetValueCommand.BackColor = System.Drawing.SystemColors.Control
        Me.DtoGetValueCommand.Cursor = System.Windows.Forms.Cursors.Default
        Me.DtoGetValueCommand.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtoGetValueCommand.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DtoGetValueCommand.Location = New System.Drawing.Point(16, 64)
        Me.DtoGetValueCommand.Name = "DtoGetValueCommand"
        Me.DtoGetValueCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DtoGetValueCommand.Size = New System.Drawing.Size(113, 25)
        Me.DtoGetValueCommand.TabIndex = 6
        Me.DtoGetValueCommand.Text = "PvGetValue"
        '
        'DtoGetSettingsListCommand
        '
        Me.DtoGetSettingsListCommand.BackColor = System.Drawing.SystemColors.Control
        Me.DtoGetSettingsListCommand.Cursor = System.Windows.Forms.Cursors.Default
        Me.DtoGetSettingsListCommand.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtoGetSettingsListCommand.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DtoGetSettingsListCommand.Location = New System.Drawing.Point(152, 24)
        Me.DtoGetSettingsListCommand.Name = "DtoGetSettingsListCommand"
        Me.DtoGetSettingsListCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DtoGetSettingsListCommand.Size = New System.Drawing.Size(113, 25)
        Me.DtoGetSettingsListCommand.TabIndex = 5
        Me.DtoGetSettingsListCommand.Text = "PvGetSettingsList"
        '
        'SQLConnectionsDataCommand
        '
        Me.SQLConnectionsDataCommand.BackColor = System.Drawing.SystemColors.Control
        Me.SQLConnectionsDataCommand.Cursor = System.Windows.Forms.Cursors.Default
        Me.SQLConnectionsDataCommand.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SQLConnectionsDataCommand.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SQLConnectionsDataCommand.Location = New System.Drawing.Point(152, 104)
        Me.SQLConnectionsDataCommand.Name = "SQLConnectionsDataCommand"
        Me.SQLConnectionsDataCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SQLConnectionsDataCommand.Size = New System.Drawing.Size(113, 25)
        Me.SQLConnectionsDataCommand.TabIndex = 9
        Me.SQLConnectionsDataCommand.Text = "SQLConnectionsData"
        '
        'DSNCommand
        '
        Me.DSNCommand.BackColor = System.Drawing.SystemColors.Control
        Me.DSNCommand.Cursor = System.Windows.Forms.Cursors.Default
        Me.DSNCommand.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSNCommand.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DSNCommand.Location = New System.Drawing.Point(16, 184)
        Me.DSNCommand.Name = "DSNCommand"
        Me.DSNCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DSNCommand.Size = New System.Drawing.Size(113, 25)
        Me.DSNCommand.TabIndex = 12
        Me.DSNCommand.Text = "DSN"
        '
        'ProtocolCommand
        '
        Me.ProtocolCommand.BackColor = System.Drawing.SystemColors.Control
        Me.ProtocolCommand.Cursor = System.Windows.Forms.Cursors.Default
        Me.ProtocolCommand.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProtocolCommand.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ProtocolCommand.Location = New System.Drawing.Point(152, 144)
        Me.ProtocolCommand.Name = "ProtocolCommand"
        Me.ProtocolCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ProtocolCommand.Size = New System.Drawing.Size(113, 25)
        Me.ProtocolCommand.TabIndex = 11
        Me.ProtocolCommand.Text = "Protocol"
        '
        'FileInfoCommand
        '
        Me.FileInfoCommand.BackColor = System.Drawing.SystemColors.Control
        Me.FileInfoCommand.Cursor = System.Windows.Forms.Cursors.Default
        Me.FileInfoCommand.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FileInfoCommand.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FileInfoCommand.Location = New System.Drawing.Point(152, 64)
        Me.FileInfoCommand.Name = "FileInfoCommand"
        Me.FileInfoCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FileInfoCommand.Size = New System.Drawing.Size(113, 25)
        Me.FileInfoCommand.TabIndex = 7
        Me.FileInfoCommand.Text = "FileInfo"
        '
        'DtoGetCategoryListCommand
        '
        Me.DtoGetCategoryListCommand.BackColor = System.Drawing.SystemColors.Control
        Me.DtoGetCategoryListCommand.Cursor = System.Windows.Forms.Cursors.Default
        Me.DtoGetCategoryListCommand.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtoGetCategoryListCommand.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DtoGetCategoryListCommand.Location = New System.Drawing.Point(16, 24)
        Me.DtoGetCategoryListCommand.Name = "DtoGetCategoryListCommand"
        Me.DtoGetCategoryListCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DtoGetCategoryListCommand.Size = New System.Drawing.Size(113, 25)
        Me.DtoGetCategoryListCommand.TabIndex = 4
        Me.DtoGetCategoryListCommand.Text = "PvGetCategoryList"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(440, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(41, 16)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Setting:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(432, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(52, 16)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "Category:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ConnectCommand
        '
        Me.ConnectCommand.BackColor = System.Drawing.SystemColors.Control
        Me.ConnectCommand.Cursor = System.Windows.Forms.Cursors.Default
        Me.ConnectCommand.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConnectCommand.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ConnectCommand.Location = New System.Drawing.Point(8, 56)
        Me.ConnectCommand.Name = "ConnectCommand"
        Me.ConnectCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ConnectCommand.Size = New System.Drawing.Size(105, 25)
        Me.ConnectCommand.TabIndex = 2
        Me.ConnectCommand.Text = "Connect"
        '
        'ConnectionServer
        '
        Me.ConnectionServer.AcceptsReturn = True
        Me.ConnectionServer.AutoSize = False
        Me.ConnectionServer.BackColor = System.Drawing.SystemColors.Window
        Me.ConnectionServer.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ConnectionServer.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConnectionServer.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ConnectionServer.HideSelection = False
        Me.ConnectionServer.Location = New System.Drawing.Point(8, 16)
        Me.ConnectionServer.MaxLength = 0
        Me.ConnectionServer.Name = "ConnectionServer"
        Me.ConnectionServer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ConnectionServer.Size = New System.Drawing.Size(185, 25)
        Me.ConnectionServer.TabIndex = 0
        Me.ConnectionServer.Text = ""
        '
        'DTOTestForm
        '
        Me.AcceptButton = Me.ConnectCommand
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.CancelCommand
        Me.ClientSize = New System.Drawing.Size(648, 353)
        Me.Controls.Add(Me.CopyDatabase)
        Me.Controls.Add(Me.CloseDatabase)
        Me.Controls.Add(Me.OpenDatabase)
        Me.Controls.Add(Me.IsDatabaseSecured)
        Me.Controls.Add(Me.pvUnSecureDatabase)
        Me.Controls.Add(Me.BrowseCommand)
        Me.Controls.Add(Me.DisconnectCommand)
        Me.Controls.Add(Me.CancelCommand)
        Me.Controls.Add(Me.OKCommand)
        Me.Controls.Add(Me.DTOAdminFrame)
        Me.Controls.Add(Me.ConnectCommand)
        Me.Controls.Add(Me.ConnectionServer)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(342, 204)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DTOTestForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "DTO Application -- Fabrikam Labs Ltd."
        Me.DTOAdminFrame.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents CopyDatabase As System.Windows.Forms.Button
    Public WithEvents CloseDatabase As System.Windows.Forms.Button
    Public WithEvents OpenDatabase As System.Windows.Forms.Button
    Public WithEvents IsDatabaseSecured As System.Windows.Forms.Button
    Public WithEvents pvUnSecureDatabase As System.Windows.Forms.Button
    Public WithEvents BrowseCommand As System.Windows.Forms.Button
    Public WithEvents DisconnectCommand As System.Windows.Forms.Button
    Public WithEvents CancelCommand As System.Windows.Forms.Button
    Public WithEvents OKCommand As System.Windows.Forms.Button
    Public WithEvents pvSecureDatabase As System.Windows.Forms.Button
    Public WithEvents GetEngineInfoCmd As System.Windows.Forms.Button
    Public WithEvents SettingText As System.Windows.Forms.TextBox
    Public WithEvents CategoryText As System.Windows.Forms.TextBox
    Public WithEvents CatalogCommand As System.Windows.Forms.Button
    Public WithEvents UsageCommand As System.Windows.Forms.Button
    Public WithEvents ClientInfoCommand As System.Windows.Forms.Button
    Public WithEvents DtoGetValueCommand As System.Windows.Forms.Button
    Public WithEvents DtoGetSettingsListCommand As System.Windows.Forms.Button
    Public WithEvents SQLConnectionsDataCommand As System.Windows.Forms.Button
    Public WithEvents DSNCommand As System.Windows.Forms.Button
    Public WithEvents ProtocolCommand As System.Windows.Forms.Button
    Public WithEvents FileInfoCommand As System.Windows.Forms.Button
    Public WithEvents DtoGetCategoryListCommand As System.Windows.Forms.Button
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents DTOAdminFrame As System.Windows.Forms.GroupBox
    Public WithEvents ConnectCommand As System.Windows.Forms.Button
    Public WithEvents ConnectionServer As System.Windows.Forms.TextBox
#End Region
End Class
