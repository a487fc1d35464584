' Shows the settings of one category, picked by ID from a session, in a five-column list view, and
' passes the chosen setting's ID back to the main test form. InitSession builds the columns and
' finds the category, PopulateSettingList fills the rows, and OKCommand_Click reads the selected
' row.
Imports DTOLib2

Friend Class SettingsListForm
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
				Catch
				End Try
			End If
		End If
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
#End Region 
#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As SettingsListForm
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As SettingsListForm
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New SettingsListForm
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region 
	Public Function InitSession(ByRef Session As DtoSession, ByRef catid As Integer) As Boolean
		Dim Categories As DtoCategories
		Dim Category As DtoCategory
		Dim myColumns As System.Windows.Forms.ListView.ColumnHeaderCollection
		Dim I As Short
		Dim Count As Short
		Dim found As Boolean

		myColumns = Me.SettingsListView.Columns
		Me.SettingsListView.FullRowSelect = True
		found = False
		myColumns.Add("ID", 30)
		myColumns.Add("Rank", 70)
		myColumns.Add("Type", 100)
		myColumns.Add("Client/Server", 80)
		myColumns.Add("Setting Name", 120)
		Categories = Session.Categories
		Count = Categories.Count
		' Categories are read by position from 1 through Count. The first one whose CategoryID
		' equals catid is listed and the search stops; with no match the list stays empty and
		' False is returned.
		For I = 1 To Count
			Category = Session.Categories.Item(I)
			If Category.CategoryID = catid Then
				Me.PopulateSettingList(Category)
				found = True
				Exit For
			End If
		Next 
		InitSession = found
	End Function

	Private Sub PopulateSettingList(ByRef Category As DtoCategory)
		Dim mySettings As DtoSettings
		Dim Setting As DtoSetting
		Dim myItem As System.Windows.Forms.ListViewItem

		mySettings = Category.Settings
		' Settings coming back as Nothing is treated as lacking access rights. The message is
		' shown and the OK handler closes the form with nothing selected, so the main form's text
		' stays unchanged.
		If Not (mySettings Is Nothing) Then
			For Each Setting In mySettings
				myItem = Me.SettingsListView.Items.Add(CStr(Setting.SettingID))
				' Any rank other than normal is shown as Advanced.
				If Setting.Rank = DTOLib2.dtoSettingRank.dtoRankNormal Then
					myItem.SubItems.Add("Normal")
				Else
					myItem.SubItems.Add("Advanced")
				End If
				myItem.SubItems.Add(Setting.TypeName)
				If Setting.IsClient = True Then
					myItem.SubItems.Add("Client")
				Else
					myItem.SubItems.Add("Server")
				End If
				myItem.SubItems.Add(Setting.Name)
			Next 
		Else
			MsgBox("You don't have enough rights to access this property", MsgBoxStyle.Exclamation, "Access Denied")
			Call OKCommand_Click(Me.OKCommand, New System.EventArgs())
		End If
	End Sub

	Private Sub OKCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OKCommand.Click
		' A nonzero count converts to True. The first column of the selected row holds the setting
		' ID added by PopulateSettingList.
		If Me.SettingsListView.SelectedItems.Count Then
			DTOTestForm.DefInstance.SettingText.Text = Me.SettingsListView.SelectedItems.Item(0).Text
		End If
		Me.Close()
	End Sub
End Class
