' Shows the SQL client connections reported by a session's monitor in a list view and lets the
' user disconnect the selected one. InitSession must run first: it stores the session and its
' client collection, then DisplayProperties rebuilds the columns, adds one row per client, and
' enables Disconnect only when clients exist. Disconnect maps the selected row to a 1-based
' position in that same collection, then refreshes the list. A shared default instance is kept
' alongside normal construction.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class SQLConnectionForm
	''' <summary>Singleton instance of form, accessed with DefInstance property.</summary>
	Private Shared m_vb6FormDefInstance As SQLConnectionForm
	''' <summary>
	''' Set only while DefInstance is constructing a form, so the constructor knows to register
	''' itself as the default instance.
	''' </summary>
	Private Shared m_InitializingDefInstance As Boolean
	
	
	
	Private m_sqlClients As DTOLib2.DtoSQLClients
	Private m_session As DTOLib2.DtoSession
	
	Public Sub New()
		MyBase.New()
		
		' Only the first qualifying instance becomes the default; later instances leave it
		' unchanged.
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				' Any failure while reading the entry point is swallowed, leaving the default
				' unset rather than stopping construction.
				Try 
					'For the start-up form, the first instance created is the default instance.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		' This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	
	Public Shared Property DefInstance() As SQLConnectionForm
		Get
			' A disposed default is replaced, so a closed form is recreated on next access instead
			' of returned.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New SQLConnectionForm
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal value As SQLConnectionForm)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	
	Private Sub SQLConnectionForm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' This collection is the list view's own columns, so adding here adds to
        ' SQLConnectionListView. Load and DisplayProperties both rebuild the same ten columns, and
        ' whichever runs last sets the widths (Host Name 60 or 30).
        Dim columns As System.Windows.Forms.ListView.ColumnHeaderCollection = SQLConnectionListView.Columns

        SQLConnectionListView.FullRowSelect = True
        ' Clearing first keeps repeated loads from stacking duplicate columns.
        SQLConnectionListView.Columns.Clear()

        columns.Add("Host Name", 60)
        columns.Add("DSN", 80)
        columns.Add("App Desc", 200)
        columns.Add("IP", 100)
        columns.Add("User Name", 80)
        columns.Add("Status", 80)
        columns.Add("Current Status Time", 100)
        columns.Add("Connect Time", 80)
        columns.Add("Process Id", 80)
        columns.Add("Thread Id", 80)
	End Sub
	
	Public Sub InitSession(ByRef Session As DTOLib2.DtoSession)
		m_session = Session
		m_sqlClients = Session.Monitor.SQLClients
		' A Nothing collection is treated as a rights failure: the list stays empty and the
		' Disconnect state is never updated.
		If Not (m_sqlClients Is Nothing) Then
			DisplayProperties()
		Else
			MsgBox("You don't have enough rights to access this property", MsgBoxStyle.Exclamation, "Access Denied")
		End If
	End Sub
	
	''' <summary>
	''' Rebuilds the whole view from m_sqlClients, so after a disconnect the rows match the
	''' collection's current order again.
	''' </summary>
	Private Sub DisplayProperties()
		Dim sqlClient As DTOLib2.DtoSQLClient
		SQLConnectionListView.Items.Clear()

        Dim columns As System.Windows.Forms.ListView.ColumnHeaderCollection = SQLConnectionListView.Columns

        SQLConnectionListView.FullRowSelect = True
        SQLConnectionListView.Columns.Clear()

        columns.Add("Host Name", 30)
        columns.Add("DSN", 80)
        columns.Add("App Desc", 200)
        columns.Add("IP", 100)
        columns.Add("User Name", 80)
        columns.Add("Status", 80)
        columns.Add("Current Status Time", 100)
        columns.Add("Connect Time", 80)
        columns.Add("Process Id", 80)
        columns.Add("Thread Id", 80)

        For Each sqlClient In (m_sqlClients)
            Dim item As System.Windows.Forms.ListViewItem = SQLConnectionListView.Items.Add(sqlClient.HostName)
            item.SubItems.Add(sqlClient.DSN)
            item.SubItems.Add(sqlClient.AppDesc)
            item.SubItems.Add(sqlClient.IP)
            item.SubItems.Add(sqlClient.UserName)
            ' Only Active and Dying are named; every other status value is shown as Idle.
            If sqlClient.Status = DTOLib2.dtoSQLConnectionStatus.dtoSQLConnectionActive Then
                item.SubItems.Add("Active")
            ElseIf sqlClient.Status = DTOLib2.dtoSQLConnectionStatus.dtoSQLConnectionDying Then
                item.SubItems.Add("Dying")
            Else
                item.SubItems.Add("Idle")
            End If
            item.SubItems.Add(CStr(sqlClient.CurStatusTime))
            item.SubItems.Add(CStr(sqlClient.ConnectTime))
            item.SubItems.Add(CStr(sqlClient.ProcessId))
            item.SubItems.Add(CStr(sqlClient.ThreadId))
        Next sqlClient
        ButtonsOnOff()
	End Sub
	
	Private Sub DisconnectCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DisconnectCommand.Click
		Dim rc As DTOLib2.dtoResult
		Dim index As Short
		index = GetIndexOfSelectedItem()
		' No selected row gives 0, so nothing is disconnected.
		If index = 0 Then Exit Sub
		
		' Uses the 1-based row position as the collection index, relying on rows having been added
		' in the collection's enumeration order.
		rc = m_sqlClients.Item(index).Disconnect
		If rc <> DTOLib2.dtoResult.dtoOK Then
			MsgBox("Error: " & m_session.Error(rc),  MsgBoxStyle.Exclamation, "Disconnect Failed")
		Else
			' The list is refreshed only on success; on failure the session's error text for the
			' result code is shown and the rows stay as they were.
			DisplayProperties()
		End If
		
	End Sub
	
	''' <summary>
	''' Returns the 1-based position of the first selected row, or Nothing when none is selected,
	''' which becomes 0 in a Short.
	''' </summary>
	Private Function GetIndexOfSelectedItem()
		Dim i, numItems As Short
		numItems = SQLConnectionListView.Items.Count
		For i = 1 To numItems
			If SQLConnectionListView.Items.Item(i - 1).Selected = True Then
				GetIndexOfSelectedItem = i
				Exit For
			End If
		Next 
	End Function
	
	Private Sub ButtonsOnOff()
		' Needs m_sqlClients set; only DisplayProperties calls this, and it runs only after the
		' collection was found.
		If m_sqlClients.Count <> 0 Then
			Me.DisconnectCommand.Enabled = True
		Else
			Me.DisconnectCommand.Enabled = False
		End If
	End Sub
	
	Private Sub CancelCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelCommand.Click
		Me.Close()
	End Sub
	
	''' <summary>
	''' OK and Cancel both just close the form without any further action.
	''' </summary>
	Private Sub OKCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OKCommand.Click
		Me.Close()
	End Sub
End Class
