Imports DTOLib2

Friend Class RestartGALVELIOServicesForm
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
	Private Shared m_vb6FormDefInstance As RestartGALVELIOServicesForm
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As RestartGALVELIOServicesForm
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New RestartGALVELIOServicesForm
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region 

	''' <summary>
	''' This session is used until Init supplies the caller's session.
	''' </summary>
	Dim m_session As DtoSession = New DTOLib2.DtoSessionClass
	Dim m_cancel As Boolean
	Dim m_running As Boolean

	Private Sub RestartGALVELIOServicesForm_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
		' Activated comes again when the window regains the focus, also during DoIt's waits, so a
		' sequence that is running is not started again.
		If m_running Then Exit Sub
		m_running = True
		Me.DoIt()
		m_running = False
	End Sub

	Public Sub Init(ByRef Session As DtoSession)
		m_session = Session
	End Sub

	''' <summary>
	''' Stops relational and then transactional, and starts them in the opposite order. Each wait
	''' polls Status with no timeout, so a service that never reaches the awaited value keeps its
	''' loop polling until Cancel, which ends the sequence where it stands.
	''' </summary>
	Private Sub DoIt()
		m_cancel = False
		Me.Refresh()
		' Each poll adds 1, so the bar fills only after 1,000,000 polls; for example, 250,000
		' polls show a quarter. After each wait it is forced to Maximum.
		Me.ProgressBar.Maximum = 1000000
		Me.ProgressBar.Minimum = 0
		Me.Label.Text = "Stopping Pervasive.SQL 2000 relational Service..."
		m_session.Services.StopRelational()
		Me.ProgressBar.Value = 0
		Me.UpdateAll()
		Do While Not m_cancel AndAlso m_session.Services.Status(DTOLib2.dtoServiceID.dtoServiceRelational) <> 0
			Me.UpdateAll()
		Loop 
		Me.ProgressBar.Value = Me.ProgressBar.Maximum
		Me.UpdateAll()
		If m_cancel Then Exit Sub
		Me.Label.Text = "Stopping Pervasive.SQL 2000 Transactional Service..."
		m_session.Services.StopTransactional()
		Me.ProgressBar.Value = 0
		Me.UpdateAll()
		Do While Not m_cancel AndAlso m_session.Services.Status(DTOLib2.dtoServiceID.dtoServiceTransactional) <> 0
			Me.UpdateAll()
		Loop 
		Me.ProgressBar.Value = Me.ProgressBar.Maximum
		Me.UpdateAll()
		If m_cancel Then Exit Sub
		Me.Label.Text = "Starting Pervasive.SQL 2000 Transactional Service..."
		m_session.Services.StartTransactional()
		Me.ProgressBar.Value = 0
		Me.UpdateAll()
		Do While Not m_cancel AndAlso m_session.Services.Status(DTOLib2.dtoServiceID.dtoServiceTransactional) <> 3
			Me.UpdateAll()
		Loop 
		Me.ProgressBar.Value = Me.ProgressBar.Maximum
		Me.UpdateAll()
		If m_cancel Then Exit Sub
		Me.Label.Text = "Starting Pervasive.SQL 2000 Relational Service..."
		m_session.Services.StartRelational()
		Me.ProgressBar.Value = 0
		Me.UpdateAll()
		Do While Not m_cancel AndAlso m_session.Services.Status(DTOLib2.dtoServiceID.dtoServiceRelational) <> 3
			Me.UpdateAll()
		Loop 
		Me.ProgressBar.Value = Me.ProgressBar.Maximum
		Me.UpdateAll()
		Me.Close()
	End Sub

	Private Sub CancelCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelCmd.Click
		m_cancel = True
	End Sub

	Private Sub UpdateAll()
		' DoEvents lets the Cancel click and repaints run while the wait loops hold the UI thread.
		System.Windows.Forms.Application.DoEvents()
		If Not m_cancel Then
			' Capping at Maximum keeps Value in range, since assigning above Maximum throws.
			If Me.ProgressBar.Value <> Me.ProgressBar.Maximum Then
				Me.ProgressBar.Value = Me.ProgressBar.Value + 1
			End If
		Else
			Me.Close()
		End If
	End Sub
End Class
