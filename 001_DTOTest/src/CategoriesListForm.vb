' Fills a two-column list view with the categories that a DtoSession returns and, on OK, copies
' the first selected row's ID text into DTOTestForm's CategoryText before closing. InitSession
' must run before the list shows anything, and it adds its columns on every call. A shared default
' instance gives VB6-style access to the form: DefInstance builds a new form when none is held or
' the held one is disposed.
Option Strict Off
Option Explicit On
Imports DTOLib2

Partial Friend Class CategoriesListForm
	Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		If Me.m_vb6FormDefInstance Is Nothing Then
			' When DefInstance is doing the constructing, the flag tells this constructor to
			' register itself as the default instance.
			If Me.m_InitializingDefInstance Then
				Me.m_vb6FormDefInstance = Me
			Else
				' Any exception from the entry-point check is swallowed, which leaves the default
				' instance unset.
				Try 
					'For the start-up form, the first instance created is the default instance.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						Me.m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Upgrade support 
	Private Shared m_vb6FormDefInstance As CategoriesListForm
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As CategoriesListForm
		Get
			' A closed form is disposed, so a fresh one replaces it rather than handing back an
			' unusable object.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New CategoriesListForm()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal value As CategoriesListForm)
			m_vb6FormDefInstance = value
		End Set
	End Property
#End Region 
	
	Private Sub CategoriesListForm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
	End Sub
	
	Public Sub InitSession(ByRef Session As DtoSession)
        Dim ListColumns As Windows.Forms.ListView.ColumnHeaderCollection = CategoriesListView.Columns
		Dim ListItem As Windows.Forms.ListViewItem
        Dim c As DtoCategory
		
        Dim Cats As DtoCategories

        CategoriesListView.FullRowSelect = True

		Call ListColumns.Add("Category ID", 80)
        Call ListColumns.Add("Category Name", 180)

        Cats = Session.Categories
        ' A Nothing collection is treated as the session refusing access, so no rows are added.
        If Not Cats Is Nothing Then
            For Each c In Cats
                ' The ID text in the first column is the value that OKCommand_Click later copies.
                ListItem = CategoriesListView.Items.Add(CStr(c.CategoryID))
                Call ListItem.SubItems.Add(c.Name)
            Next

        Else
            MsgBox("You don't have enough rights to access this property", MsgBoxStyle.Exclamation, "Access Denied")
        End If

	End Sub

    Private Sub OKCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OKCommand.Click
        ' With no selection, CategoryText keeps its old value but the form still closes.
        If CategoriesListView.SelectedItems.Count > 0 Then
            DTOTestForm.DefInstance.CategoryText.Text = CategoriesListView.SelectedItems.Item(0).Text
        End If

        Call Close()

    End Sub
End Class
