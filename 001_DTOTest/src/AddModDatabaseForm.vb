' Collects a database name, a DDF folder and one or more data folders, with folder paths picked
' through SharedModule.BrowseForFolderComputer. An empty browse result leaves the form unchanged.
' When the form hides, the caller reads m_userCancelled: Load sets it True, and only OK with all
' three inputs filled sets it False. A shared default instance is created lazily and created again
' once the old one is disposed.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class AddModDatabaseForm
	Inherits System.Windows.Forms.Form
	
	Public Sub New()
		MyBase.New()
		' The constructor records itself as the default instance when DefInstance is building it,
		' or when this form is the entry point's type; any reflection failure is ignored.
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
	
    Private Shared m_vb6FormDefInstance As AddModDatabaseForm
    Private Shared m_InitializingDefInstance As Boolean
    Public Shared Property DefInstance() As AddModDatabaseForm
        Get
            ' A disposed instance is replaced, so reading DefInstance after the form closes gives
            ' a fresh form with empty inputs.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New AddModDatabaseForm()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As AddModDatabaseForm)
            m_vb6FormDefInstance = Value
        End Set
    End Property
	
	''' <summary>
	''' This stays True unless OK passed validation, so the caller can tell a confirmed entry from
	''' any other way the form was dismissed.
	''' </summary>
	Public m_userCancelled As Boolean
	
	Private Sub AddCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddCommand.Click
		Dim dataLocation As String ' a single data location to be added to the listview
		
        dataLocation = SharedModule.BrowseForFolderComputer(Me, "Select Data Location", "BrowseFolder", "")
        
		' An empty path means the browse was cancelled. Paths are not checked for duplicates, so
		' the same folder can be listed twice.
		If dataLocation = "" Then
			Exit Sub
		End If
		
		DataLocationsListView.Items.Add(dataLocation)
	End Sub
	
	Private Sub BrowseCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BrowseCommand.Click
        Dim DDFLocation As String
        DDFLocation = SharedModule.BrowseForFolderComputer(Me, "Select DDF Location", "BrowseFolder", DDFLocationText.Text)
		If DDFLocation = "" Then
			Exit Sub
		End If
		DDFLocationText.Text = DDFLocation
	End Sub
	
	Private Sub CancelCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelCommand.Click
		m_userCancelled = True
		Me.Hide()
	End Sub

	Private Sub AddModDatabaseForm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim lstHeaders As System.Windows.Forms.ListView.ColumnHeaderCollection
		
		lstHeaders = DataLocationsListView.Columns
        lstHeaders.Add("Data Locations:", 180)

		' This defaults to cancelled, so the value only changes when OK succeeds.
		m_userCancelled = True
		RemoveCommand.Enabled = False
    End Sub
	
	Private Sub OKCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OKCommand.Click
		' Only empty strings are rejected, so a name of spaces passes.
		If NameText.Text = "" Or DDFLocationText.Text = "" Or DataLocationsListView.Items.Count = 0 Then
			MsgBox("Please enter Database Name, DDF Location, and Data Location", MsgBoxStyle.Exclamation, "Invalid Input")
		Else
			m_userCancelled = False
			Me.Hide()
		End If
	End Sub
	
	Private Sub RemoveCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RemoveCommand.Click
		With DataLocationsListView
            If .SelectedItems.Count > 0 Then
                ' Only the first selected item is removed.
                .Items.Remove(.SelectedItems.Item(0))
            End If
		End With
		' Remove stays disabled until the next click on the list enables it again.
		RemoveCommand.Enabled = False
		NameText.Focus()
	End Sub
	
	Private Sub DataLocationsListView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataLocationsListView.Click
		' Any click enables Remove, even one that selects nothing; Remove then deletes nothing and
		' only moves focus.
		RemoveCommand.Enabled = True
	End Sub
End Class
