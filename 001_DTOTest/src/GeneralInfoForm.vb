Option Strict Off
Option Explicit On

Imports DTOLib2

''' <summary>
''' Dialog that shows one of four monitor views chosen by InitSession, with parent rows in the top
''' list and, for files and clients, their handles in the bottom list.
''' </summary>
Friend Class GeneralInfoForm
	Inherits System.Windows.Forms.Form

	'This class is used to display various DTO objects' properties.
	Private Shared m_vb6FormDefInstance As GeneralInfoForm
	Private Shared m_InitializingDefInstance As Boolean
	Dim m_dtosession As DtoSession
	Private m_fType As Short

	Public Shared Property DefInstance() As GeneralInfoForm
		Get
			' Closing the form disposes it, so the next access builds a new instance instead of
			' returning a disposed one.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				' The flag tells the constructor to take this new instance as the default one,
				' rather than checking whether the form is the start-up form.
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New GeneralInfoForm()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As GeneralInfoForm)
			m_vb6FormDefInstance = Value
		End Set
	End Property

	''' <summary>
	''' Columns and rows are appended, never replaced, so this must run only against empty
	''' ListViews. A second call on the same instance would add a second set of columns unless
	''' ResetListViews clears them first.
	''' </summary>
	Public Sub InitSession(ByRef Session As DtoSession, ByRef fT As Short)

		'This procedure INITIALIZES the Session and fT properties

		m_dtosession = Session
		m_fType = fT

        TopListView.FullRowSelect = True
        BottomListView.FullRowSelect = True

		' fT picks the view: 0 open files, 1 protocol statistics, 2 clients, 3 usage. Any other
		' value leaves both lists without columns or rows.
		Select Case m_fType
			Case 0
				InitFileInfo()
			Case 1
				InitProtocolInfo()
			Case 2
				InitClientInfo()
			Case 3
				InitUsageInfo()
		End Select

	End Sub

	Private Sub InitFileInfo()

		'This procedure initializes the ListViews with the DtoOpenFiles and
		'DtoFileHandles objects.

		Dim lvcheadFile As ListView.ColumnHeaderCollection = Me.TopListView.Columns
		' These are the controls' own Columns, so the headers appear directly in the lists.
		Dim lvcheadFileHandle As ListView.ColumnHeaderCollection = Me.BottomListView.Columns
		Dim lOpenFile As DtoOpenFile
		Dim lvItem As ListViewItem
		Dim lvItems As ListView.ListViewItemCollection

		lvcheadFile.Add("File Name", 200)
		lvcheadFile.Add("Locks Flag", 80)
		lvcheadFile.Add("Trans Flag", 80)
		lvcheadFile.Add("TTS Flag", 80)
		lvcheadFile.Add("Continuous Ops Flag", 80)
		lvcheadFile.Add("Referential Intg Flag", 80)
		lvcheadFile.Add("Active Cursors", 80)
		lvcheadFile.Add("Page Size", 80)
		lvcheadFile.Add("Open Time Stamp", 180)

		lvcheadFileHandle.Add("Client Index", 80)
		lvcheadFileHandle.Add("Open Mode", 80)
		lvcheadFileHandle.Add("Lock Type", 80)
		lvcheadFileHandle.Add("Wait State", 80)
		lvcheadFileHandle.Add("Trans State", 80)
		lvcheadFileHandle.Add("User Name", 100)

		' m_dtosession must already be set by InitSession before this runs.
		With m_dtosession.Monitor
			Dim lOpenFiles As DtoOpenFiles
			lOpenFiles = .OpenFiles
			If Not (lOpenFiles Is Nothing) Then
				lvItems = TopListView.Items
				For Each lOpenFile In lOpenFiles
					lvItem = lvItems.Add(lOpenFile.FileName)
					lvItem.SubItems.Add(lOpenFile.IsLocked)
					lvItem.SubItems.Add(lOpenFile.IsTrans)
					lvItem.SubItems.Add(lOpenFile.TTSFlag)
					lvItem.SubItems.Add(lOpenFile.ContinuousOps)
					lvItem.SubItems.Add(lOpenFile.ReferentialIntegrity)
					lvItem.SubItems.Add(lOpenFile.ActiveCursors)
					lvItem.SubItems.Add(lOpenFile.PageSize)
					lvItem.SubItems.Add(lOpenFile.TimeStamp)
				Next lOpenFile
				' The Disconnect button applies only to clients, so it is hidden here.
				' DisplayFileHandlesInfo then runs with no row selected yet and only clears the
				' bottom list.
				Me.DisconnectCommand.Visible = False

				'Display FileHandle information
				DisplayFileHandlesInfo()

			Else
				' A Nothing collection is treated as a lack of rights, and the list keeps only its headers.
				MsgBox("You don't have enough rights to access this property", MsgBoxStyle.Exclamation, "Access Denied")
			End If

		End With

	End Sub

	Private Sub InitProtocolInfo()

		'This procedure initializes the ListView with the DtoCommStat and
		'DtoProtocolStats objects.

		Dim lvcheadProtocol As ListView.ColumnHeaderCollection = Me.TopListView.Columns
		Dim lvitemProtcl As ListViewItem
		Dim lvItems As ListView.ListViewItemCollection
		Dim ps As DtoProtocolStat

		' This collection is TopListView's own Items, so rows added through it appear in the
		' list.
		lvItems = Me.TopListView.Items

		lvcheadProtocol.Add("Property", 180)
		lvcheadProtocol.Add("Value", 180)
		lvcheadProtocol = Me.BottomListView.Columns
		lvcheadProtocol.Add("Protocol Id", 80)
		lvcheadProtocol.Add("Total Requests Processed", 100)
		lvcheadProtocol.Add("Current Remote Sessions", 100)
		lvcheadProtocol.Add("Peak Remote Sessions", 100)

		Me.Text = "Protocol Info"

		'Get the CommStat object
		Dim lCommStat As DtoCommStat
		lCommStat = m_dtosession.Monitor.MkdeCommStat

		If Not (lCommStat Is Nothing) Then

			'Display properties of DtoCommStat
			lvitemProtcl = lvItems.Add("Total Engine Requests Processed")
			lvitemProtcl.SubItems.Add(lCommStat.RequestsProcessed)
			lvitemProtcl = lvItems.Add("Current Queued Requests")
			lvitemProtcl.SubItems.Add(lCommStat.CurQueuedRequests)
			lvitemProtcl = lvItems.Add("Peak Queued Requests")
			lvitemProtcl.SubItems.Add(lCommStat.PeakQueuedRequests)
			lvitemProtcl = lvItems.Add("Max Queued Requests")
			lvitemProtcl.SubItems.Add(lCommStat.MaxQueuedRequests)
			lvitemProtcl = lvItems.Add("Current Remote Sessions")
			lvitemProtcl.SubItems.Add(lCommStat.CurRemoteSessions)
			lvitemProtcl = lvItems.Add("Max Remote Sessions")
			lvitemProtcl.SubItems.Add(lCommStat.MaxRemoteSessions)
			lvitemProtcl = lvItems.Add("Current Active Threads")
			lvitemProtcl.SubItems.Add(lCommStat.CurActiveThreads)
			lvitemProtcl = lvItems.Add("Peak Active Threads")
			lvitemProtcl.SubItems.Add(lCommStat.PeakActiveThreads)
			lvitemProtcl = lvItems.Add("Max Active Threads")
			lvitemProtcl.SubItems.Add(lCommStat.MaxActiveThreads)
			lvitemProtcl = lvItems.Add("Total Timeouts")
			lvitemProtcl.SubItems.Add(lCommStat.TotalTimeOuts)
			lvitemProtcl = lvItems.Add("Total Recoveries")
			lvitemProtcl.SubItems.Add(lCommStat.TotalRecoveries)
			lvitemProtcl = lvItems.Add("Number of Protocols")
			lvitemProtcl.SubItems.Add(If(lCommStat.ProtocolStats Is Nothing, 0, lCommStat.ProtocolStats.Count))

			'Initialize the ListView with settings of DtoProtocolStat objects
			Dim lProtocolStats As DtoProtocolStats
			lProtocolStats = lCommStat.ProtocolStats
			If Not (lProtocolStats Is Nothing) Then
				lvItems = Me.BottomListView.Items
				lvItems.Clear()
				For Each ps In lProtocolStats
					' Str reserves a leading position for the sign, so non-negative values come
					' out with a leading space; for example, Str(5) gives " 5".
					lvitemProtcl = lvItems.Add(Str(ps.ProtocolID))
					lvitemProtcl.SubItems.Add(Str(ps.RequestsProcessed))
					lvitemProtcl.SubItems.Add(Str(ps.CurRemoteSessions))
					lvitemProtcl.SubItems.Add(Str(ps.PeakRemoteSessions))
				Next ps

			Else
				MsgBox("ProtocolStats under DtoMkdeCommStat is not accessible", MsgBoxStyle.Exclamation, "Access Denied")
			End If

			Me.DisconnectCommand.Visible = False
		Else
			MsgBox("You don't have enough rights to access this property", MsgBoxStyle.Exclamation, "Access Denied")
		End If

	End Sub

	Private Sub InitClientInfo()

		'This procedure initializes the ListViews with the DtoMkdeClients and
		'DtoMkdeClientHandles objects

		Dim lvcheadClient As ListView.ColumnHeaderCollection = Me.TopListView.Columns


		'Create coloumns in the list view
		lvcheadClient.Add("Service Agent Id", 80)
		lvcheadClient.Add("Task Number", 80)
		lvcheadClient.Add("Client Site", 80)
		lvcheadClient.Add("Client Platform", 80)
		lvcheadClient.Add("Net Address", 80)
		lvcheadClient.Add("Num Cursors", 80)
		lvcheadClient.Add("Records Deleted", 80)
		lvcheadClient.Add("Records Updated", 80)
		lvcheadClient.Add("Records Inserted", 80)
		lvcheadClient.Add("Records Read", 80)
		lvcheadClient.Add("Disk Accesses", 80)
		lvcheadClient.Add("Cache Accesses", 80)
		lvcheadClient.Add("Current Locks", 80)
		lvcheadClient.Add("Trans State", 80)
		lvcheadClient.Add("Trans Level", 80)
		lvcheadClient.Add("Connection Number", 80)
		lvcheadClient.Add("BTRV Id", 80)
		lvcheadClient.Add("User Name", 80)
		lvcheadClient = Me.BottomListView.Columns
		lvcheadClient.Add("File Name", 180)
		lvcheadClient.Add("Open Mode", 120)
		lvcheadClient.Add("Lock Type", 80)
		lvcheadClient.Add("Wait State", 80)
		lvcheadClient.Add("Trans State", 80)

		With Me.m_dtosession.Monitor
			Dim lvar As Short
			Dim lMkdeClients As DtoMkdeClients
			lMkdeClients = .MkdeClients
			If Not (lMkdeClients Is Nothing) Then
				'Display Client Information
				For lvar = 1 To lMkdeClients.Count
					Me.DisplayClientInfo(lMkdeClients(lvar))
				Next lvar
				'Usually only the current user displays. Therefore there should always
				'be at least one Client object in the list and the next statement
				'doesn't have to be wrapped inside an If block
				DisplayClientHandlesInfo()

				'Enable the Disconnect button if the number of objects is not zero
				If lMkdeClients.Count <> 0 Then
					' The button is enabled only when the server reports at least one client.
					Me.DisconnectCommand.Enabled = True
				Else
					DisconnectCommand.Enabled = False
				End If
			Else
				MsgBox("You don't have enough rights to access this property", MsgBoxStyle.Exclamation, "Access Denied")
			End If
		End With
	End Sub

	Private Sub InitUsageInfo()

		Dim lvitemUsage As ListViewItem
		Dim lvItems As ListView.ListViewItemCollection

		'Create coloumns in the list view
		Dim lvcheadUsage As ListView.ColumnHeaderCollection = Me.TopListView.Columns

		Dim lDtoMonitor As DtoMonitor

		lvItems = Me.TopListView.Items

		lvcheadUsage.Add("Property", 180)
		lvcheadUsage.Add("Value", 180)

		DefInstance.Text = "Usage Info"

		'Get the monitor object and then initialize the listview object
		'with its properties
		lDtoMonitor = m_dtosession.Monitor
		' A Nothing monitor is reported as a lack of rights, and the list keeps only its headers.
		If Not (lDtoMonitor Is Nothing) Then
			lvitemUsage = lvItems.Add("Current Licenses In Use")
			lvitemUsage.SubItems.Add(lDtoMonitor.CurLicensesInUse)
			lvitemUsage = lvItems.Add("Peak Licenses In Use")
			lvitemUsage.SubItems.Add(lDtoMonitor.PeakLicensesInUse)
			lvitemUsage = lvItems.Add("Max Licenses")
			lvitemUsage.SubItems.Add(lDtoMonitor.MaxLicenses)
			lvitemUsage = lvItems.Add("Current Files In Use")
			lvitemUsage.SubItems.Add(lDtoMonitor.CurFilesInUse)
			lvitemUsage = lvItems.Add("Peak Files In Use")
			lvitemUsage.SubItems.Add(lDtoMonitor.PeakFilesInUse)
			lvitemUsage = lvItems.Add("Max Files")
			lvitemUsage.SubItems.Add(lDtoMonitor.MaxFiles)
			lvitemUsage = lvItems.Add("Current Handles In Use")
			lvitemUsage.SubItems.Add(lDtoMonitor.CurHandlesInUse)
			lvitemUsage = lvItems.Add("Peak Handles In Use")
			lvitemUsage.SubItems.Add(lDtoMonitor.PeakHandlesInUse)
			lvitemUsage = lvItems.Add("Max Handles")
			lvitemUsage.SubItems.Add(lDtoMonitor.MaxHandles)
			lvitemUsage = lvItems.Add("Current Trans In Use")
			lvitemUsage.SubItems.Add(lDtoMonitor.CurTransInUse)
			lvitemUsage = lvItems.Add("Peak Trans In Use")
			lvitemUsage.SubItems.Add(lDtoMonitor.PeakTransInUse)
			lvitemUsage = lvItems.Add("Max Trans")
			lvitemUsage.SubItems.Add(lDtoMonitor.MaxTrans)
			lvitemUsage = lvItems.Add("Current Clients")
			lvitemUsage.SubItems.Add(lDtoMonitor.CurClients)
			lvitemUsage = lvItems.Add("Peak Clients")
			lvitemUsage.SubItems.Add(lDtoMonitor.PeakClients)
			lvitemUsage = lvItems.Add("Max Clients")
			lvitemUsage.SubItems.Add(lDtoMonitor.MaxClients)
			lvitemUsage = lvItems.Add("Current Threads")
			lvitemUsage.SubItems.Add(lDtoMonitor.CurThreads)
			lvitemUsage = lvItems.Add("Peak Threads")
			lvitemUsage.SubItems.Add(lDtoMonitor.PeakThreads)
			lvitemUsage = lvItems.Add("Max Threads")
			lvitemUsage.SubItems.Add(lDtoMonitor.MaxThreads)
			lvitemUsage = lvItems.Add("Current Locks In Use")
			lvitemUsage.SubItems.Add(lDtoMonitor.CurLocksInUse)
			lvitemUsage = lvItems.Add("Peak Locks In Use")
            lvitemUsage.SubItems.Add(lDtoMonitor.PeakLocksInUse)

            DisconnectCommand.Visible = False

        Else
            MsgBox("You don't have enough rights to access this property", MsgBoxStyle.Exclamation, "Access Denied")
        End If

    End Sub

    Private Sub DisplayClientInfo(ByRef MkdeClient As DtoMkdeClient)

        'This subprocedure uses an existing DtoMkdeClient object to initialize
        'the TopList View

        Dim lvitemClient As ListViewItem

        With DefInstance
            ' The first column holds the ServiceAgentID, which GetCurrentClient later reads back
            ' with CInt on the row text. This column must stay first and must stay a plain
            ' integer.
            lvitemClient = .TopListView.Items.Add(MkdeClient.ServiceAgentID)
            lvitemClient.SubItems.Add(MkdeClient.TaskNumber)
            lvitemClient.SubItems.Add(MkdeClient.ClientSite)
            lvitemClient.SubItems.Add(MkdeClient.ClientPlatform)
            lvitemClient.SubItems.Add(MkdeClient.NetAddress)
            lvitemClient.SubItems.Add(MkdeClient.NumCursors)
            lvitemClient.SubItems.Add(MkdeClient.RecordsDeleted)
            lvitemClient.SubItems.Add(MkdeClient.RecordsUpdated)
            lvitemClient.SubItems.Add(MkdeClient.RecordsInserted)
            lvitemClient.SubItems.Add(MkdeClient.RecordsRead)
            lvitemClient.SubItems.Add(MkdeClient.DiskAccesses)
            lvitemClient.SubItems.Add(MkdeClient.CacheAccesses)
            lvitemClient.SubItems.Add(MkdeClient.CurrentLocks)
            lvitemClient.SubItems.Add(GetTransStateString(MkdeClient.TransState))
            lvitemClient.SubItems.Add(MkdeClient.TransLevel)
            lvitemClient.SubItems.Add(MkdeClient.ConnectionNumber)
            lvitemClient.SubItems.Add(MkdeClient.BtrvID)
            lvitemClient.SubItems.Add(MkdeClient.UserName)
        End With

    End Sub

    ''' <summary>
    ''' Only the open-files and client views have child rows to show, so clicks in the other views
    ''' change nothing.
    ''' </summary>
    Private Sub TopListView_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TopListView.Click

        'This subprocedure initializes the BottomListView with child objects of
        'objects listed in the TopListView. E.g. List FileHandle objects under a 
        'selected OpenFile object etc.

        Select Case m_fType
            Case 0
                DisplayFileHandlesInfo()
            Case 2
                DisplayClientHandlesInfo()
        End Select

    End Sub

    Private Sub DisplayFileHandlesInfo()

        'This subprocedure initializes the BottomListView with the DtoFileHandles
        'objects belonging to the currently selected DtoOpenFile object listed in
        'the TopListView

        Dim lFileHandle As DtoFileHandle
        Dim lFileHandles As DtoFileHandles
        Dim lvitemHandle As ListViewItem
        Dim lvItems As ListView.ListViewItemCollection
        Dim lCurrentOpenFile As DtoOpenFile

        'get the current selected item in the TopListView
        If DefInstance.TopListView.SelectedItems.Count > 0 Then
            ' Only the first selected row is used, even when several rows are selected.
            lvitemHandle = DefInstance.TopListView.SelectedItems.Item(0)
        End If

        lvItems = DefInstance.BottomListView.Items
        ' The bottom list is cleared before the selection is checked. With nothing selected it
        ' ends empty instead of keeping the handles of an earlier selection.
        lvItems.Clear()

        If Not (lvitemHandle Is Nothing) Then
            ' OpenFiles is read from 1, so row index 0 maps to Item(1). The TopListView rows must
            ' stay in the same order and count as the OpenFiles collection. Sorting the list or
            ' skipping a file would show another file's handles.
            lCurrentOpenFile = m_dtosession.Monitor.OpenFiles.Item(lvitemHandle.Index + 1)

            If Not (lCurrentOpenFile Is Nothing) Then
                lFileHandles = lCurrentOpenFile.FileHandles

                If Not (lFileHandles Is Nothing) Then
                    For Each lFileHandle In lFileHandles
                        lvitemHandle = lvItems.Add(Str(lFileHandle.ClientIndex))
                        lvitemHandle.SubItems.Add(lFileHandle.OpenModeName)
                        lvitemHandle.SubItems.Add(ExpandBool(-lFileHandle.IsLocked))
                        lvitemHandle.SubItems.Add(ExpandBool(-lFileHandle.IsWaiting))
                        lvitemHandle.SubItems.Add(Me.GetTransStateString(lFileHandle.TransState))
                        lvitemHandle.SubItems.Add(lFileHandle.UserName)
                    Next lFileHandle
                Else
                    MsgBox("FileHandles property under DtoOpenFile not accessible", MsgBoxStyle.Exclamation, "Access Denied")
                End If
            Else
                MsgBox("OpenFile object under DtoOpenFiles collection not accessible", MsgBoxStyle.Exclamation, "Access Denied")
            End If
        End If

    End Sub

    Private Sub DisplayClientHandlesInfo()

        'This subprocedure initializes the BottomListView with DtoMkdeClientHandles
        'objects

        Dim lClientHandle As DtoMkdeClientHandle
        Dim lClientHandles As DtoMkdeClientHandles
        Dim lvitemHandle As ListViewItem
        Dim lvItems As ListView.ListViewItemCollection

        'get the current selected item in the TopListView
        If DefInstance.TopListView.SelectedItems.Count > 0 Then
            lvitemHandle = DefInstance.TopListView.SelectedItems.Item(0)
        End If

        lvItems = DefInstance.BottomListView.Items
        lvItems.Clear()

        If Not (lvitemHandle Is Nothing) Then
            lClientHandles = Me.GetCurrentClient(CInt(lvitemHandle.Text)).ClientHandles

            If Not (lClientHandles Is Nothing) Then
                For Each lClientHandle In lClientHandles
                    lvitemHandle = lvItems.Add(lClientHandle.FileName)
                    lvitemHandle.SubItems.Add(lClientHandle.OpenModeName)
                    lvitemHandle.SubItems.Add(Me.GetLockTypeString(lClientHandle.LockType))
                    lvitemHandle.SubItems.Add(Me.GetWaitStateString(lClientHandle.WaitState))
                    lvitemHandle.SubItems.Add(Me.GetTransStateString(lClientHandle.TransState))
                Next lClientHandle
            Else
                MsgBox("MkdeClientHandles property under DtoMkdeClient not accessible", MsgBoxStyle.Exclamation, "Access Denied")
            End If
        End If

    End Sub

    Private Function GetCurrentClient(ByRef serviceAgtId As Integer) As DtoMkdeClient

        'This function iterates through the MkdeClients collection looking for a 
        'the DtoMkdeClient object whose ServiceAgentID property equals 'serviceAgtId'
        'Returns this object or 'Nothing' if not found

        Dim lMkdeClients As DtoMkdeClients
        Dim lvar As Short

        With Me.m_dtosession.Monitor
            lMkdeClients = .MkdeClients

            ' A linear scan that returns the first client with a matching ServiceAgentID; if none
            ' matches, the function returns Nothing.
            For lvar = 1 To lMkdeClients.Count
                If lMkdeClients(lvar).ServiceAgentID = serviceAgtId Then
                    GetCurrentClient = lMkdeClients(lvar)
                    Exit For
                End If
            Next lvar

        End With
    End Function

    ''' <summary>
    ''' Any nonzero value gives "Yes"; zero gives "No".
    ''' </summary>
    Private Function ExpandBool(ByRef A As Integer) As String
        'Returns 'Yes' if the parameter is nonzero and 'No' otherwise
        ExpandBool = IIf(A <> 0, "Yes", "No")
    End Function

    Private Sub DisconnectCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DisconnectCommand.Click

        'When the Disconnect button is clicked, disconnect the selected in the Top
        'ListView. Reset the ListViews

        Dim lClient As DtoMkdeClient

        If Me.TopListView.SelectedItems.Count = 0 Then Exit Sub
        lClient = GetCurrentClient(CInt(Me.TopListView.SelectedItems.Item(0).Text))
        ' The lists are cleared and rebuilt after the disconnect so the disconnected client and
        ' its handles no longer appear.
        lClient.Disconnect()

        'Reset the ListViews
        ResetListViews()

        'Reinitialize the ListViews
        InitClientInfo()

    End Sub

    Private Sub ResetListViews()

        'Reset both ListViews. Make the Disconnect button visible. Used after the
        'client is disconnected in response to a click on the Disconnect button

        With Me
            .TopListView.Items.Clear()
            ' Columns are cleared as well as items because InitClientInfo adds its columns again.
            ' Without this, each disconnect would append a duplicate set.
            .TopListView.Columns.Clear()
            .BottomListView.Items.Clear()
            .BottomListView.Columns.Clear()

            ' Every view except the client view hides the button, so it is shown again here before
            ' the client view is rebuilt.
            .DisconnectCommand.Visible = True
        End With
    End Sub

    ''' <summary>
    ''' Values outside the listed cases are shown as "Unknown" rather than failing;
    ''' GetWaitStateString and GetTransStateString follow the same rule.
    ''' </summary>
    Private Function GetLockTypeString(ByRef LockType As dtoLockType) As String

        'returns the string representation of the dtoLockType value passed as
        'argument

        Select Case LockType
            Case dtoLockType.DTO_LOCK_MULTIPLE
                GetLockTypeString = "Multiple"
            Case dtoLockType.DTO_LOCK_NONE
                GetLockTypeString = "None"
            Case dtoLockType.DTO_LOCK_SINGLE
                GetLockTypeString = "Single"
            Case Else
                GetLockTypeString = "Unknown"
        End Select

    End Function

    Private Function GetWaitStateString(ByRef WaitState As dtoWaitState) As String

        'returns the string representation of the dtoWaitState value passed as
        'argument

        Select Case WaitState
            Case dtoWaitState.DTO_WAIT_NONE
                GetWaitStateString = "None"
            Case dtoWaitState.DTO_WAIT_FILELOCK
                GetWaitStateString = "FileLock"
            Case dtoWaitState.DTO_WAIT_RECORDLOCK
                GetWaitStateString = "RecordLock"
            Case Else
                GetWaitStateString = "Unknown"
        End Select

    End Function

    Private Function GetTransStateString(ByRef TransState As dtoTransState) As String

        'returns the string representation of the dtoTransState value passed as
        'argument

        Select Case TransState
            Case dtoTransState.DTO_TRANS_CONCURRENT
                GetTransStateString = "Concurrent"
            Case dtoTransState.DTO_TRANS_EXCLUSIVE
                GetTransStateString = "Exclusive"
            Case dtoTransState.DTO_TRANS_NONE
                GetTransStateString = "None"
            Case Else
                GetTransStateString = "Unknown"
        End Select
    End Function


    Private Sub CancelCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelCommand.Click
        ' Hide leaves the form undisposed, so DefInstance keeps returning this same instance with
        ' its lists still filled.
        Me.Hide()
    End Sub

    Private Sub OKCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OKCommand.Click
        Me.Hide()
    End Sub

End Class
