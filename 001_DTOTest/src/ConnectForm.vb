' Connection dialog that records whether the user confirmed it in the public m_cancelled flag.
' Load sets the flag to True, and only OK clears it. Both buttons hide the form rather than close
' it, so the caller can still read m_cancelled and the form's controls afterwards. The same shared
' default-instance property as the other forms gives access to the form, creating a new one when
' it is missing or disposed.
Option Strict Off
Option Explicit On
Partial Friend Class ConnectForm
	Inherits System.Windows.Forms.Form
    Public m_cancelled As Boolean

#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		If Me.m_vb6FormDefInstance Is Nothing Then
			If Me.m_InitializingDefInstance Then
				Me.m_vb6FormDefInstance = Me
			Else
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
	Private Shared m_vb6FormDefInstance As ConnectForm
	Private Shared m_InitializingDefInstance As Boolean
    Public Shared Property DefInstance() As ConnectForm
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New ConnectForm()
				m_InitializingDefInstance = False
			End If
            DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal value As ConnectForm)
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region

	
    Private Sub CancelCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelCommand.Click
        ' Hiding keeps the instance alive, so DefInstance returns this same form with m_cancelled
        ' still True.
        Call Hide()
    End Sub

	
    Private Sub ConnectForm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Starting from True means any way of leaving the dialog other than OK reads as cancelled.
        m_cancelled = True
    End Sub

	
    Private Sub OKCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OKCommand.Click
        ' Cleared before hiding so the caller sees the confirmation as soon as the dialog
        ' disappears.
        m_cancelled = False

        Call Hide()

    End Sub
End Class
