' A Windows form that shows one DTOLib2 setting taken from a session and lets the user edit it.
' InitSession hides every editor control, fetches the setting by ID and calls DisplaySetting,
' which shows the editor for the setting's type and fills it through the matching Get routine. The
' Set New Value button writes the editor back through the matching Set routine, and each Set
' routine then calls its Get routine to refresh the current and default fields. All these routines
' work on m_setting, so InitSession must run first, or they act on the blank setting created with
' the form.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Class SettingValueForm
#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As SettingValueForm
	Private Shared m_InitializingDefInstance As Boolean
	''' <summary>
	''' Builds a new form whenever none exists or the last one was disposed; the flag tells the
	''' constructor that this instance is being made as the default one.
	''' </summary>
	Public Shared Property DefInstance() As SettingValueForm
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New SettingValueForm
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set
			m_vb6FormDefInstance = value
		End Set
	End Property
#End Region 
	
	Private m_setting As DTOLib2.DtoSetting = New DTOLib2.DtoSettingClass
	
	Public Sub New()
		MyBase.New()
		' An instance becomes the default only when none exists and either DefInstance is building
		' it or this form type declares the program's entry point.
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				' Any failure in the reflection lookup is ignored and the form is simply not made
				' the default.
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
	'Form reference is valid. Initialize reference to Session
	Public Function InitSession(ByRef Session As DTOLib2.DtoSession, ByRef SettId As Integer) As Boolean
		
		' All five editors start hidden so that only the one DisplaySetting picks is visible.
		MultiText.Visible = False
		SingleText.Visible = False
		BooleanCheck.Visible = False
		CheckListView.Visible = False
		SingleList.Visible = False
		
		' The restart form gets the session even when the ID below turns out to be unknown.
		RestartGALVELIOServicesForm.DefInstance.Init(Session)
		
		' For an unknown ID the function returns False, leaving m_setting and the display
		' unchanged.
		If Session.GetSetting(SettId) Is Nothing Then
			InitSession = False
			Exit Function
		End If
		
		InitSession = True
		m_setting = Session.GetSetting(SettId)
		DisplaySetting()
	End Function
	
	
	Private Sub DisplaySetting()
		
		Dim selhdrs As ListView.ColumnHeaderCollection
		
		Me.Text = m_setting.Name
		HelpStringText.Text = m_setting.Help
		
		selhdrs = CheckListView.Columns
		' A type outside these five cases shows no editor and leaves TypeText as it was.
		Select Case m_setting.Type
			Case DTOLib2.dtoSettingType.dtoSettingTypeBoolean
				BooleanCheck.Text = Me.Text
				BooleanCheck.Visible = True
				GetBoolean()
				TypeText.Text = "Boolean"
			Case DTOLib2.dtoSettingType.dtoSettingTypeLong
				SingleText.Visible = True
				GetLong()
				TypeText.Text = "Long"
			Case DTOLib2.dtoSettingType.dtoSettingTypeString
				SingleText.Visible = True
				GetString()
				TypeText.Text = "String"
			Case DTOLib2.dtoSettingType.dtoSettingTypeSingleSel
				SingleList.Visible = True
				GetSingleSel()
				TypeText.Text = "Single Select"
			Case DTOLib2.dtoSettingType.dtoSettingTypeMultiSel
				CheckListView.Visible = True
				' Clearing first keeps a second call, such as after the restart dialog, from
				' adding a duplicate column.
				selhdrs.Clear()
				selhdrs.Add("Values", 200)
				GetMultiSel()
				TypeText.Text = "Multiple Select"
		End Select
	End Sub
	
	Private Sub GetBoolean()
		BooleanCheck.Checked = CBool(m_setting.Value)
		If CBool(m_setting.Value) Then
			CurrentText.Text = m_setting.TrueString
		Else
			CurrentText.Text = m_setting.FalseString
		End If
		DefaultText.Text = m_setting.DefaultValue
	End Sub
	
	Private Sub SetBoolean()
		' Stores the CheckState value (Unchecked 0, Checked 1), which GetBoolean converts back
		' with CBool.
		m_setting.Value = BooleanCheck.CheckState
		GetBoolean()
	End Sub
	
	Private Sub GetLong()
		GetString()
	End Sub
	
	Private Sub SetLong()
		SetString()
		GetLong()
	End Sub
	
	Private Sub GetString()
		CurrentText.Text = m_setting.Value
		SingleText.Text = m_setting.Value
		DefaultText.Text = m_setting.DefaultValue
	End Sub
	
	Private Sub SetString()
		m_setting.Value = SingleText.Text
		GetString()
	End Sub
	
	Private Sub GetSingleSel()
		Dim item As DTOLib2.DtoSelectionItem
		SingleList.Items.Clear()
		For	Each item In m_setting.AllPossibleSelections
			SingleList.Items.Add(item.String)
		Next item
		' Assumes item IDs equal list positions in AllPossibleSelections order.
		SingleList.SelectedIndex = m_setting.Value.ItemID
		CurrentText.Text = m_setting.Value.String
		DefaultText.Text = m_setting.DefaultValue.String
		
	End Sub

	Private Sub SetSingleSel()
		Dim item As DTOLib2.DtoSelectionItem
		Dim selitems As DTOLib2.DtoSelectionItems
		
		selitems = New DTOLib2.DtoSelectionItems
		' On any error here a message box appears and the display is left unrefreshed.
		On Error GoTo Errlbl
		For	Each item In m_setting.AllPossibleSelections
			' When nothing is selected (index -1) no ID matches and an empty collection is stored.
			If item.ItemID = SingleList.SelectedIndex Then
				selitems.Add(item)
				Exit For
			End If
		Next item
		m_setting.Value = selitems
		GetSingleSel()
		Exit Sub
		Errlbl: 
		MsgBox("SetSingleSel failed", MsgBoxStyle.Exclamation Or MsgBoxStyle.OKOnly, "Error")
		
	End Sub

	Private Sub GetMultiSel()
		Dim selitem As DTOLib2.DtoSelectionItem
		Dim newitem As String
		Dim i As Short
		Dim selitems As DTOLib2.DtoSelectionItems
		Dim curString As String
		
		CheckListView.Items.Clear()
		
		For	Each selitem In m_setting.AllPossibleSelections
			' The item's string serves as both key and text so checked values can be found by
			' string below.
			CheckListView.Items.Add(selitem.String, selitem.String, -1)
		Next selitem
		
		selitems = m_setting.Value
		' The collection is indexed from 1; with A and B selected the current text becomes "A; B;
		' ".
		For i = 1 To selitems.Count
			newitem = selitems.Item(i).String
			CheckListView.Items(newitem).Checked = True
			curString = curString & newitem & "; "
		Next i
		CurrentText.Text = curString
		Dim defString As String
		For i = 1 To m_setting.DefaultValue.Count
			' Defaults use ";" without a space, so the same values give "A;B;".
			defString = defString & m_setting.DefaultValue.Item(i).String & ";"
		Next i
		DefaultText.Text = defString
		
	End Sub

	Private Sub SetMultiSel()
		m_setting.Value = FindNewSelectionItems()
		GetMultiSel()
	End Sub
	Private Function FindNewSelectionItems() As DTOLib2.DtoSelectionItems
		Dim i As Short
		Dim selitem As DTOLib2.DtoSelectionItem
		Dim selitems As DTOLib2.DtoSelectionItems
		
		selitems = New DTOLib2.DtoSelectionItems
		For i = 1 To CheckListView.Items.Count
			If CheckListView.Items.Item(i - 1).Checked Then
				' The checked row at position i-1 maps to selection ID i-1, so row order must
				' match IDs.
				selitem = m_setting.AllPossibleSelections.GetByID(i - 1)
				selitems.Add(selitem)
			End If
		Next i
		FindNewSelectionItems = selitems
	End Function
	
	
	Private Sub RestartServicesCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RestartServicesCommand.Click
		' The dialog is modal; the display is reloaded only after it closes.
		VB6.ShowForm(RestartGALVELIOServicesForm.DefInstance, VB6.FormShowConstants.Modal, Me)
		DisplaySetting()
	End Sub
	
	Private Sub SetNewValueCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SetNewValueCommand.Click
		Select Case m_setting.Type
			Case DTOLib2.dtoSettingType.dtoSettingTypeBoolean
				SetBoolean()
			Case DTOLib2.dtoSettingType.dtoSettingTypeLong
				SetLong()
			Case DTOLib2.dtoSettingType.dtoSettingTypeString
				SetString()
			Case DTOLib2.dtoSettingType.dtoSettingTypeSingleSel
				SetSingleSel()
			Case DTOLib2.dtoSettingType.dtoSettingTypeMultiSel
				SetMultiSel()
		End Select
	End Sub
	
	Private Sub CancelCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelCommand.Click
		' Cancel and OK both just close the form; any value change was already written by Set New
		' Value.
		Me.Close()
	End Sub
	
	Private Sub OKCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OKCommand.Click
		Me.Close()
	End Sub
End Class
