' A form whose Close button only hides it, reachable through a shared default instance that
' DefInstance creates again whenever it is missing or disposed.
Imports DTOLib2

Friend Class GetEngineInfoFrm
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		' An instance becomes the default only when none is held, and then only if the DefInstance
		' getter is building it or its type is the entry point's declaring type.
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
	Private Shared m_vb6FormDefInstance As GetEngineInfoFrm
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As GetEngineInfoFrm
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New GetEngineInfoFrm
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region 
	
	Private Sub CloseCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CloseCommand.Click
		' Hiding rather than closing leaves the form undisposed, so DefInstance returns this same
		' object afterwards.
		Me.Hide()
	End Sub
End Class
