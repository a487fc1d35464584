''' <summary>
''' Shows the data source names reachable through a DTOLib2 session in a three-column list view.
''' Callers get the form through the shared DefInstance, call InitSession to build the columns and
''' rows, then display it. OK and Cancel both just close the form.
''' </summary>
Friend Class DSNForm
    Inherits System.Windows.Forms.Form
#Region "Upgrade Support "
    Private Shared m_vb6FormDefInstance As DSNForm
    Private Shared m_InitializingDefInstance As Boolean
    Public Shared Property DefInstance() As DSNForm
        Get
            ' A new form is built when none exists or the previous one was disposed, so later
            ' callers never get a disposed form.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New DSNForm()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As DSNForm)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region
    Private Sub DSNForm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
    End Sub

    Public Sub InitSession(ByRef Session As DTOLib2.DtoSession)
        Dim objDSNs As DTOLib2.DtoDSNs
        Dim objCurDSN As DTOLib2.DtoDSN
        Dim lstHeaders As Windows.Forms.ListView.ColumnHeaderCollection
        Dim lstItm As System.Windows.Forms.ListViewItem

        ' Columns are added on every call, in the same order the item text and subitems fill them:
        ' name, description, then DBName.
        lstHeaders = DSNListView.Columns
        DSNListView.FullRowSelect = True
        lstHeaders.Add("dsnName", 100)
        lstHeaders.Add("dsnDesc", 150)
        lstHeaders.Add("dsnDBQ", 100)

        objDSNs = Session.DSNs
        ' A Nothing collection is taken to mean the session lacks rights, so the list keeps its
        ' headers but gets no rows.
        If Not objDSNs Is Nothing Then
            For Each objCurDSN In objDSNs
                lstItm = DSNListView.Items.Add(objCurDSN.Name)
                lstItm.SubItems.Add(objCurDSN.Description)
                lstItm.SubItems.Add(objCurDSN.DBName)
            Next objCurDSN
        Else
            MsgBox("You don't have enough rights to access this property", MsgBoxStyle.Exclamation, "Access Denied")
        End If
    End Sub

    Private Sub CancelCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelCommand.Click
        Me.Close()
    End Sub

    Private Sub OKCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OKCommand.Click
        Me.Close()
    End Sub
End Class
