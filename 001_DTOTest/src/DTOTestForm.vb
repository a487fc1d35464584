' A test form that drives a single DtoSession against a server and reports each result in a
' message box. The user types or browses for a server name, gives a login and password in a modal
' connect dialog, and on success IsConnected enables the admin and database buttons. Most admin
' buttons pass the current session to another form's default instance, show it modally, then close
' or dispose it. Database buttons bind a DtoDatabase to DEMODATA through DemoDatabase and report
' through ShowResult. A successful disconnect swaps in a fresh session and disables the buttons
' again.
Option Strict Off
Option Explicit On
Imports DTOLib2
Imports Microsoft.VisualBasic.Compatibility
Friend Class DTOTestForm
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Open and Close both use this one object, so Close acts on the same DtoDatabase that Open
    ''' opened. DemoDatabase reassigns its Session on every click, so after a reconnect it follows
    ''' the new session.
    ''' </summary>
    Public m_dbOpenClose As New DTOLib2.DtoDatabase
    ''' <summary>
    ''' Every DTO call on this form goes through this session. Other forms get whatever instance is
    ''' current at click time, because a successful disconnect replaces it.
    ''' </summary>
    Private m_dtosession As New DTOLib2.DtoSession

    Public Sub New()
        MyBase.New()
        ' The form records itself as the default instance only if none exists yet. That happens
        ' either when DefInstance is building it, or when this type declares the assembly's entry
        ' point.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' Any exception from the reflection check is swallowed, for example when
                ' EntryPoint is Nothing. In that case the form is simply not recorded as the
                ' default.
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
        ' These five buttons have no Handles clause, so they are wired here. Adding a Handles
        ' clause as well would run the handler twice per click.
        AddHandler CopyDatabase.Click, AddressOf CopyDatabase_Click
        AddHandler CloseDatabase.Click, AddressOf CloseDatabase_Click
        AddHandler OpenDatabase.Click, AddressOf OpenDatabase_Click
        AddHandler pvUnSecureDatabase.Click, AddressOf pvUnSecureDatabase_Click
        AddHandler pvSecureDatabase.Click, AddressOf pvSecureDatabase_Click
    End Sub

#Region "Upgrade Support "
    Private Shared m_vb6FormDefInstance As DTOTestForm
    Private Shared m_InitializingDefInstance As Boolean
    ''' <summary>
    ''' Creates the form lazily when there is no instance or the last one was disposed. Otherwise it
    ''' returns the same object, so state on the form survives between uses.
    ''' </summary>
    Public Shared Property DefInstance() As DTOTestForm
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                ' The flag is raised before New so the constructor stores itself as the default
                ' instance, even when this form is not the start-up form.
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New DTOTestForm()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As DTOTestForm)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region

    Private Sub BrowseCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BrowseCommand.Click
        Dim results$

        ' An empty or blank result means nothing was chosen, and the server box is left as it was.
        ' Otherwise, setting Text fires TextChanged, which enables Connect before focus moves
        ' there.
        results = BrowseForFolderComputer(Me, "Select a Computer to Connect to:", "BrowseComputer", "")
        If Trim(results$) = "" Then
            'NOP -- no folder was selected.
        Else
            ConnectionServer.Text = results$
            ConnectCommand.Focus()
        End If

    End Sub

    Private Sub IsDatabaseSecured_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IsDatabaseSecured.Click
        Dim success As Integer
        ' Builds its database the same way DemoDatabase does, but inline. Only a Secured value of
        ' 1 counts as secure; any other value is reported as not secure.
        Dim HDB As New DtoDatabase

        HDB.Name = "DEMODATA"
        HDB.Session = m_dtosession
        success = HDB.Secured
        If success = 1 Then
            MsgBox("Database Is Secure", MsgBoxStyle.Exclamation, "Information")
        Else
            MsgBox("Database Is Not Secure", MsgBoxStyle.Exclamation, "Error")
        End If

    End Sub

    ''' <summary>
    ''' Points db at the fixed database DEMODATA through the current session, which is replaced
    ''' after each disconnect.
    ''' </summary>
    Private Function DemoDatabase(ByVal db As DtoDatabase) As DtoDatabase
        db.Name = "DEMODATA"
        db.Session = m_dtosession
        ' Returns the same object it was given, so callers can chain Open, Close, Secure and
        ' similar calls directly on the result.
        DemoDatabase = db
    End Function

    ''' <summary>
    ''' Any result other than Dto_Success is reported with the session's error text for that code
    ''' appended to the Failed caption. Both branches use the same icon, so only the title tells
    ''' them apart.
    ''' </summary>
    Private Sub ShowResult(ByVal r As DTOLib2.dtoResult, ByVal Done As String, ByVal Failed As String)
        If r = DTOLib2.dtoResult.Dto_Success Then
            MsgBox(Done, MsgBoxStyle.Exclamation, "Information")
        Else
            MsgBox(Failed & ": " & m_dtosession.Error(r), MsgBoxStyle.Exclamation, "Error")
        End If
    End Sub

    Private Sub pvSecureDatabase_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' Secure, UnSecure and Copy each get a new DtoDatabase per click, so nothing from an
        ' earlier call carries over.
        ShowResult(DemoDatabase(New DtoDatabase).Secure(), "Database Secured", "Secure Database Failed")
    End Sub

    Private Sub pvUnSecureDatabase_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ShowResult(DemoDatabase(New DtoDatabase).UnSecure(), "Database Unsecured", "Unsecure Database Failed")
    End Sub

    Private Sub OpenDatabase_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ShowResult(DemoDatabase(m_dbOpenClose).Open(), "Database Opened", "Open Database Failed")
    End Sub

    Private Sub CloseDatabase_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ShowResult(DemoDatabase(m_dbOpenClose).Close(), "Database Closed", "Close Database Failed")
    End Sub

    ''' <summary>
    ''' The copy always takes the same name, so a second copy fails because the name exists.
    ''' </summary>
    Private Sub CopyDatabase_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ShowResult(DemoDatabase(New DtoDatabase).Copy("DEMOCOPY"), "Database Copied to DEMOCOPY", "Copy Database Failed")
    End Sub

    Private Sub ConnectionServer_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ConnectionServer.TextChanged
        ' Connect is enabled whenever the box is non-empty. Editing the text while connected
        ' therefore re-enables Connect, even though IsConnected(True) turned it off.
        If ConnectionServer.Text <> "" Then
            ConnectCommand.Enabled = True
        Else
            ConnectCommand.Enabled = False
        End If

    End Sub

    Private Sub ConnectionServer_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ConnectionServer.Enter
        ' Selecting the whole text on entry lets typing replace the old server name outright.
        ' Leave clears the selection again.
        ConnectionServer.SelectionStart = 0
        ConnectionServer.SelectionLength = Len(ConnectionServer.Text)

    End Sub

    Private Sub ConnectionServer_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ConnectionServer.Leave
        ConnectionServer.SelectionLength = 0
    End Sub

    Private Sub DTOTestForm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' initialize to disconnected
        IsConnected(False)
        ' IsConnected(False) enables Connect, so it is disabled again here until a server name is
        ' typed.
        ConnectCommand.Enabled = False
    End Sub

    Private Sub ConnectCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ConnectCommand.Click
        Dim ua As Object
        Dim pwd As String
        Dim r As DTOLib2.dtoResult

        ' be sure something's entered
        If ConnectionServer.Text = "" Then
            ' Repeats the TextChanged rule, in case the button is clicked while the box is empty.
            MsgBox("Enter a server name", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Invalid Server Name")
            Exit Sub
        End If

        ' call a generic connect form
        VB6.ShowForm(ConnectForm.DefInstance, VB6.FormShowConstants.Modal, Me)
        If ConnectForm.DefInstance.m_cancelled Then
            ConnectForm.DefInstance.Close()
            Exit Sub
        Else
            ' The login is kept in an Object variable and passed to Connect as it is. The password
            ' stays a String.
            ua = ConnectForm.DefInstance.LoginText.Text
            pwd = ConnectForm.DefInstance.PasswordText.Text
        End If
        ' The dialog is closed only after its fields have been read. On cancel it is closed before
        ' returning.
        ConnectForm.DefInstance.Close()
        ' connect you
        r = m_dtosession.Connect(ConnectionServer.Text, ua, pwd)
        If r = DtoResult.Dto_Success Then
            IsConnected(True)
        Else
            MsgBox("Could not connect to server named: '" & ConnectionServer.Text & "'", MsgBoxStyle.Exclamation, "Error")
        End If

    End Sub

    ''' <summary>
    ''' Connect and Browse always take the opposite state from all the other listed controls. The
    ''' ByRef argument is only read here, never assigned.
    ''' </summary>
    Public Sub IsConnected(ByRef Cn As Boolean)
        ' Connect
        ConnectCommand.Enabled = Not Cn
        BrowseCommand.Enabled = Not Cn

        ' DtGetCategoryList
        DtoGetCategoryListCommand.Enabled = Cn

        ' Disconnect
        DisconnectCommand.Enabled = Cn

        ' Admin. calls
        FileInfoCommand.Enabled = Cn
        ProtocolCommand.Enabled = Cn
        DSNCommand.Enabled = Cn
        SQLConnectionsDataCommand.Enabled = Cn
        DtoGetSettingsListCommand.Enabled = Cn
        DtoGetValueCommand.Enabled = Cn
        ClientInfoCommand.Enabled = Cn
        UsageCommand.Enabled = Cn
        CatalogCommand.Enabled = Cn
        CategoryText.Enabled = Cn
        SettingText.Enabled = Cn
        GetEngineInfoCmd.Enabled = Cn
        pvSecureDatabase.Enabled = Cn
        pvUnSecureDatabase.Enabled = Cn
        IsDatabaseSecured.Enabled = Cn
        OpenDatabase.Enabled = Cn
        CloseDatabase.Enabled = Cn
        CopyDatabase.Enabled = Cn
    End Sub

    Private Sub DTOGetCategoryListCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DtoGetCategoryListCommand.Click
        ' Close runs after the modal dialog returns, on the same default instance that InitSession
        ' prepared.
        CategoriesListForm.DefInstance.InitSession(m_dtosession)
        VB6.ShowForm(CategoriesListForm.DefInstance, VB6.FormShowConstants.Modal, Me)
        CategoriesListForm.DefInstance.Close()
    End Sub

    Private Sub DTOGetSettingsListCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DtoGetSettingsListCommand.Click
        ' Val reads the leading number and yields 0 for non-numeric text. For example, "12abc"
        ' gives 12. CInt then rounds to even, so "2.5" gives 2 and "3.6" gives 4.
        If SettingsListForm.DefInstance.InitSession(m_dtosession, CInt(Val(CategoryText.Text))) Then
            VB6.ShowForm(SettingsListForm.DefInstance, VB6.FormShowConstants.Modal, Me)
        Else
            MsgBox("Category not available.", MsgBoxStyle.Exclamation, "Error")
        End If

        ' Close runs whether InitSession succeeded or not.
        SettingsListForm.DefInstance.Close()

    End Sub

    Private Sub DisconnectCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DisconnectCommand.Click

        Dim r As DTOLib2.dtoResult

        ' The session is replaced and the buttons reset only on success. On failure the form stays
        ' connected and shows the numeric code. Str puts a leading space before non-negative
        ' numbers, so code 5 shows as " 5".
        r = m_dtosession.Disconnect()
        If r = DTOLib2.dtoResult.Dto_Success Then
            m_dtosession = New DTOLib2.DtoSession
            IsConnected(False)

            ' startby pointing user to first button up
            BrowseCommand.Focus()
        Else
            MsgBox("Disconnect Failed. Error Code : " & Str(r), MsgBoxStyle.Exclamation, "Error")
        End If

    End Sub

    Private Sub DTOGetValueCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DtoGetValueCommand.Click

        ' Parses the setting number the same way as the category number above; text that does not
        ' start with a number requests setting 0.
        If SettingValueForm.DefInstance.InitSession(m_dtosession, CInt(Val(SettingText.Text))) Then
            VB6.ShowForm(SettingValueForm.DefInstance, VB6.FormShowConstants.Modal, Me)
        Else
            MsgBox("Setting not available.", MsgBoxStyle.Exclamation, "Error")
        End If

        SettingValueForm.DefInstance.Close()
    End Sub

    Private Sub FileInfoCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FileInfoCommand.Click
        ' The Short argument picks what GeneralInfoForm shows. File info uses 0, protocol 1,
        ' client info 2 and usage 3.
        GeneralInfoForm.DefInstance.InitSession(m_dtosession, 0S)
        VB6.ShowForm(GeneralInfoForm.DefInstance, VB6.FormShowConstants.Modal, Me)
        ' File, client and protocol info dispose the form afterwards, while usage closes it.
        GeneralInfoForm.DefInstance.Dispose()

    End Sub

    Private Sub ClientInfoCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ClientInfoCommand.Click
        GeneralInfoForm.DefInstance.InitSession(m_dtosession, 2S)
        VB6.ShowForm(GeneralInfoForm.DefInstance, VB6.FormShowConstants.Modal, Me)
        GeneralInfoForm.DefInstance.Dispose()

    End Sub

    Private Sub GetEngineInfoCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles GetEngineInfoCmd.Click
        Dim EngInfo As DtoEngineInformation

        ' The engine details are read once, and the list is filled here rather than by the other
        ' form.
        EngInfo = m_dtosession.EngineInformation

        ' The list is cleared first, so repeated clicks do not add lines to the last report. The
        ' blank first entry only adds spacing.
        GetEngineInfoFrm.DefInstance.EngineInfoList.Items.Clear()
        GetEngineInfoFrm.DefInstance.EngineInfoList.Items.Add(" ")
        GetEngineInfoFrm.DefInstance.EngineInfoList.Items.Add("        MajorVersion    :" & EngInfo.MajorVersion)
        GetEngineInfoFrm.DefInstance.EngineInfoList.Items.Add("        MinorVersion    :" & EngInfo.MinorVersion)
        GetEngineInfoFrm.DefInstance.EngineInfoList.Items.Add("        dbuApiVersion   :" & EngInfo.dbuApiVersion)
        ' Exactly one of the two engine lines is added, depending on IsServerEngine.
        If EngInfo.IsServerEngine Then
            GetEngineInfoFrm.DefInstance.EngineInfoList.Items.Add("        Server Engine")
        Else
            GetEngineInfoFrm.DefInstance.EngineInfoList.Items.Add("        ClientEngine")
        End If
        GetEngineInfoFrm.DefInstance.EngineInfoList.Items.Add("        ClientServerType:" & EngInfo.ServerClientType)
        VB6.ShowForm(GetEngineInfoFrm.DefInstance, VB6.FormShowConstants.Modal, Me)
        GetEngineInfoFrm.DefInstance.Close()

    End Sub

    Private Sub ProtocolCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ProtocolCommand.Click
        GeneralInfoForm.DefInstance.InitSession(m_dtosession, 1S)
        VB6.ShowForm(GeneralInfoForm.DefInstance, VB6.FormShowConstants.Modal, Me)
        GeneralInfoForm.DefInstance.Dispose()

    End Sub

    Private Sub UsageCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UsageCommand.Click
        GeneralInfoForm.DefInstance.InitSession(m_dtosession, 3S)
        VB6.ShowForm(GeneralInfoForm.DefInstance, VB6.FormShowConstants.Modal, Me)
        GeneralInfoForm.DefInstance.Close()
    End Sub

    Private Sub DSNCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DSNCommand.Click
        DSNForm.DefInstance.InitSession(m_dtosession)
        VB6.ShowForm(DSNForm.DefInstance, VB6.FormShowConstants.Modal, Me)
        DSNForm.DefInstance.Close()
    End Sub

    Private Sub CatalogCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CatalogCommand.Click
        DBNamesForm.DefInstance.InitSession(m_dtosession)
        VB6.ShowForm(DBNamesForm.DefInstance, VB6.FormShowConstants.Modal, Me)
        DBNamesForm.DefInstance.Close()
    End Sub

    Private Sub SQLConnectionsDataCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SQLConnectionsDataCommand.Click

        SQLConnectionForm.DefInstance.InitSession(m_dtosession)
        VB6.ShowForm(SQLConnectionForm.DefInstance, VB6.FormShowConstants.Modal, Me)
        SQLConnectionForm.DefInstance.Close()
    End Sub

    Private Sub OKCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OKCommand.Click
        ' Both OK and Cancel close the form and then End, which stops the whole application at
        ' once. The session is not disconnected first.
        Me.Close()
        End
    End Sub

    Private Sub CancelCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelCommand.Click
        Me.Close()
        End
    End Sub

End Class
