' Lists the databases of a DtoSession in a combo box, shows the selected one's DDF path, data
' locations and bound/integrity flags, and lets the user add, modify or delete databases through
' AddModDatabaseForm. InitSession stores the session and fills m_dbs, and UpdateDatabase maps the
' combo selection onto m_db, which Delete and Modify then act on. Data locations are held as one
' semicolon-joined string: UpdateDatabase splits it into list rows, and DeItemize joins dialog
' rows back into one string. After any successful change, the combo is rebuilt from the session so
' it shows the current collection.
Option Strict Off
Option Explicit On

Imports DTOLib2

Friend Partial Class DBNamesForm
    Inherits System.Windows.Forms.Form

#Region "Upgrade Support "
    Private Shared m_vb6FormDefInstance As DBNamesForm
    Private Shared m_InitializingDefInstance As Boolean
    ''' <summary>
    ''' Lazily creates one shared form and makes a new one once the old one is disposed; the setter
    ''' replaces the shared instance outright.
    ''' </summary>
    Public Shared Property DefInstance() As DBNamesForm
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New DBNamesForm()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As DBNamesForm)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region

    Private m_dtosession As DtoSession
    Private m_dbs As DtoDatabases
    Private m_db As DtoDatabase

    ''' <summary>
    ''' Joins the Text of each item with ";" and puts no separator before the first, so rows "C:\a"
    ''' and "D:\b" give "C:\a;D:\b", and an empty collection gives "".
    ''' </summary>
    Private Function DeItemize(ByRef Items As ListView.ListViewItemCollection) As String

        Dim numItems As Short
        Dim cnt As Short

        DeItemize = ""

        numItems = Items.Count
        For cnt = 0 To numItems - 1
            If (cnt = 0) Then
                DeItemize = Items.Item(cnt).Text
            Else
                DeItemize = DeItemize & ";" & Items.Item(cnt).Text
            End If
        Next cnt

    End Function
    Private Sub UpdateDatabase()

        Dim cindex As Short
        Dim items As ListView.ListViewItemCollection
        Dim paths() As String

        cindex = DatabaseCombo.SelectedIndex

        If cindex = -1 Then Exit Sub

        ' The combo index is zero-based but the collection is read one-based, so combo entry 0
        ' maps to Item(1).
        m_db = m_dbs.Item(cindex + 1)

        If (m_db Is Nothing) Then
            'NOTE: Real programs would want to respond in a more useful manner
            MsgBox("You don't have enough rights to access this property", MsgBoxStyle.Exclamation, "Access Denied")
            Exit Sub
        End If

        DDFLocationText.Text = m_db.DdfPath

        items = DataLocationsListView.Items
        items.Clear()
        ' Splitting on ";" reverses DeItemize, so each stored location becomes one list row.
        paths = Split(m_db.DataPath, ";")

        For cindex = LBound(paths) To UBound(paths)
            items.Add(paths(cindex))
        Next cindex

        ' The bitwise And gives a nonzero value when the flag bit is set, and Option Strict Off
        ' lets that value act as True.
        If (m_db.Flags And dtoDbFlags.dtoDbBound) Then
            BoundCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            BoundCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

        If (m_db.Flags And dtoDbFlags.dtoDbChkIntegrity) Then
            IntegrityCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            IntegrityCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

    End Sub
    Private Sub UpdateDatabaseCombo()

        Dim db As DtoDatabase

        DatabaseCombo.Items.Clear()

        ' Fetches the collection again on each refresh so that databases added or removed since
        ' the last fetch appear.
        m_dbs = m_dtosession.Databases()
        If (m_dbs Is Nothing) Then
            'NOTE: Real programs would want to respond in a more useful manner
            MsgBox("You don't have enough rights to access this property", MsgBoxStyle.Exclamation, "Access Denied")
            Exit Sub
        End If
        For Each db In m_dbs

            DatabaseCombo.Items.Add(db.Name)

        Next db

        ' Setting SelectedIndex also raises SelectedIndexChanged, so UpdateDatabase runs through
        ' that handler as well as through the direct call.
        If (m_dbs.Count > 0) Then
            DatabaseCombo.SelectedIndex = 0
            UpdateDatabase()
        End If

        ServerNameText.Text = m_dtosession.ServerName
        ' A ConnectionID of -1 is shown as a local session.
        If (m_dtosession.ConnectionID = -1) Then
            IsLocalCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            IsLocalCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

    End Sub
	''' <summary>
	''' Must be called before any button is used, because m_dtosession and m_dbs are only set from
	''' here.
	''' </summary>
	Public Sub InitSession(ByRef Session As DtoSession)

		m_dtosession = Session
		Call UpdateDatabaseCombo()

	End Sub
	Private Sub CancelCommand_Click()

		Call Me.Hide()

	End Sub
    Private Sub DatabaseCombo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DatabaseCombo.SelectedIndexChanged

		Call UpdateDatabase()

	End Sub
	Private Sub DeleteCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DeleteCommand.Click

        If (Not (DatabaseCombo.SelectedIndex = -1)) Then
            Dim rc As DTOLib2.dtoResult

            ' Removes the database last loaded by UpdateDatabase and passes the DeleteDDF check
            ' state as the second argument.
            rc = m_dbs.Remove(m_db, DeleteDDFCheck.CheckState)
            ' A nonzero dtoResult is treated as failure, and zero as success.
            If (rc) Then
                MsgBox("Database deletion failed", MsgBoxStyle.Exclamation, "Failed")
            Else
                MsgBox("Database successfully deleted", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, "Delete Successful")
                Call UpdateDatabaseCombo()
            End If
        End If

	End Sub
    Private Sub DBNamesForm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim cha As ListView.ColumnHeaderCollection

        ' The collection is the list view's own columns, so Add puts the header on the control.
        cha = Me.DataLocationsListView.Columns
        Call cha.Add("Data Locations:", 180)

    End Sub
    Private Sub ModifyCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ModifyCommand.Click

        Dim form As AddModDatabaseForm
        Dim cnt As Short
        Dim flags As Integer

        If DatabaseCombo.SelectedIndex = -1 Then Exit Sub
        ' The shared dialog is pre-filled from what this form currently displays, not read again
        ' from m_db.
        form = AddModDatabaseForm.DefInstance
        ' The create-DDF option is hidden here because only NewCommand reads that check box.
        form.CreateDDFCheck.Visible = False
        form.BoundCheck.CheckState = BoundCheck.CheckState
        form.IntegrityCheck.CheckState = IntegrityCheck.CheckState
        form.Text = "Modify Database"
        form.NameText.Text = Compatibility.VB6.Support.GetItemString(DatabaseCombo, DatabaseCombo.SelectedIndex)
        form.DDFLocationText.Text = DDFLocationText.Text

        For cnt = 0 To DataLocationsListView.Items.Count - 1
            form.DataLocationsListView.Items.Add(DataLocationsListView.Items(cnt).Text)
        Next cnt

        Compatibility.VB6.Support.ShowForm(form, Compatibility.VB6.FormShowConstants.Modal, Me)

        ' m_userCancelled is read after the modal dialog returns, and changes are written to m_db
        ' only when the user did not cancel.
        If (Not form.m_userCancelled) Then
            m_db.DataPath = DeItemize(form.DataLocationsListView.Items)
            m_db.DdfPath = form.DDFLocationText.Text
            m_db.Name = form.NameText.Text
            ' flags starts at its Integer default of 0, so it is rebuilt from the two check boxes
            ' alone; with both checked it becomes dtoDbBound Or dtoDbChkIntegrity. Any state other
            ' than Unchecked counts as set.
            If (Not form.BoundCheck.CheckState = System.Windows.Forms.CheckState.Unchecked) Then flags = flags Or dtoDbFlags.dtoDbBound
            If (Not form.IntegrityCheck.CheckState = System.Windows.Forms.CheckState.Unchecked) Then flags = flags Or dtoDbFlags.dtoDbChkIntegrity
            m_db.Flags = flags
        End If

        If (Not form.m_userCancelled) Then
            Call UpdateDatabaseCombo()
        End If

        Call form.Close()

    End Sub
	Private Sub NewCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles NewCommand.Click

        Dim form As AddModDatabaseForm
        Dim db As DtoDatabase
        Dim flags As Integer
        Dim rc As DTOLib2.dtoResult

		form = AddModDatabaseForm.DefInstance

		form.Text = "Add Database"
		Compatibility.VB6.Support.ShowForm(form, Compatibility.VB6.FormShowConstants.Modal, Me)

		If (Not form.m_userCancelled) Then

            ' The new database object is filled from the dialog in the same way as Modify, but the
            ' create-DDF check box also adds dtoDbCreateDdf.
            db = New DtoDatabaseClass
			db.DataPath = DeItemize(form.DataLocationsListView.Items)
			db.DdfPath = form.DDFLocationText.Text
			db.Name = form.NameText.Text

            flags = 0
            If (Not form.BoundCheck.CheckState = System.Windows.Forms.CheckState.Unchecked) Then flags = flags Or dtoDbFlags.dtoDbBound
            If (Not form.IntegrityCheck.CheckState = System.Windows.Forms.CheckState.Unchecked) Then flags = flags Or dtoDbFlags.dtoDbChkIntegrity
            If (Not form.CreateDDFCheck.CheckState = System.Windows.Forms.CheckState.Unchecked) Then flags = flags Or dtoDbFlags.dtoDbCreateDdf
            db.Flags = flags

            ' Add is judged by the same zero-means-success rule, and the combo is refreshed
            ' whether the add succeeded or failed.
            rc = m_dbs.Add(db, "")
            If (rc) Then
                MsgBox("Create database failed", MsgBoxStyle.Exclamation, "Failed")
            Else
                MsgBox("Create database successful", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, "Create Success")
            End If

            Call UpdateDatabaseCombo()

		End If

		Call form.Close()

	End Sub
    ''' <summary>
    ''' OK and Cancel only hide the form, so the shared instance and its loaded session stay alive
    ''' for the next show.
    ''' </summary>
    Private Sub OKCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OKCommand.Click

        Call Me.Hide()

    End Sub
End Class
