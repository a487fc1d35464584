' Part of the DTOLib2 stand-in (see Engine.vb): the monitor, read from the engine's state.
Public Class DtoMonitor

    Public ReadOnly Property OpenFiles() As DtoOpenFiles
        Get
            Return Engine.OpenFiles()
        End Get
    End Property

    ''' <summary>One client per connected session that holds files open.</summary>
    Public ReadOnly Property MkdeClients() As DtoMkdeClients
        Get
            MkdeClients = New DtoMkdeClients
            For Each s As DtoSession In Clients()
                MkdeClients.Items().Add(New DtoMkdeClient(s))
            Next
        End Get
    End Property

    Public ReadOnly Property SQLClients() As DtoSQLClients
        Get
            Return New DtoSQLClients
        End Get
    End Property

    Public ReadOnly Property MkdeCommStat() As DtoCommStat
        Get
            Return New DtoCommStat
        End Get
    End Property

    ' Usage: each client takes one license and is served by one thread; nothing here takes a lock
    ' or begins a transaction.
    Public ReadOnly CurLicensesInUse As Integer = Clients().Count
    Public ReadOnly PeakLicensesInUse As Integer = Engine.PeakClients
    Public ReadOnly MaxLicenses As Integer = Engine.MaxClients
    Public ReadOnly CurFilesInUse As Integer = Engine.OpenFiles().Count
    Public ReadOnly PeakFilesInUse As Integer = PeakFiles
    Public ReadOnly MaxFiles As Integer = Engine.MaxFiles
    Public ReadOnly CurHandlesInUse As Integer = HandleCount()
    Public ReadOnly PeakHandlesInUse As Integer = PeakHandles
    Public ReadOnly MaxHandles As Integer = Engine.MaxHandles
    ''' <summary>
    ''' Transactions and locks always read 0 here, because this engine has neither. DTOLib2 reads
    ''' the engine's current and peak counts for them.
    ''' </summary>
    Public ReadOnly CurTransInUse As Integer = 0
    Public ReadOnly PeakTransInUse As Integer = 0
    Public ReadOnly MaxTrans As Integer = Engine.MaxTrans
    Public ReadOnly CurClients As Integer = Clients().Count
    Public ReadOnly PeakClients As Integer = Engine.PeakClients
    Public ReadOnly MaxClients As Integer = Engine.MaxClients
    Public ReadOnly CurThreads As Integer = Clients().Count
    Public ReadOnly PeakThreads As Integer = Engine.PeakClients
    Public ReadOnly MaxThreads As Integer = Engine.MaxThreads
    Public ReadOnly CurLocksInUse As Integer = 0
    Public ReadOnly PeakLocksInUse As Integer = 0
End Class

Public Class DtoOpenFile
    Public FileName As String
    Public IsLocked, IsTrans, TTSFlag, ContinuousOps, ReferentialIntegrity, ActiveCursors As Integer
    Public PageSize As Integer = 4096
    Public TimeStamp As Date
    Public ReadOnly FileHandles As New DtoFileHandles
End Class

Public Class DtoFileHandle
    Public ClientIndex As Integer
    Public OpenModeName As String = "Normal"
    Public IsLocked, IsWaiting As Integer
    Public TransState As dtoTransState = dtoTransState.DTO_TRANS_NONE
    Public UserName As String
End Class

''' <summary>Requests are served as they come, so none wait in a queue.</summary>
Public Class DtoCommStat
    Public ReadOnly RequestsProcessed As Integer = Requests(0) + Requests(1)
    Public ReadOnly CurQueuedRequests As Integer = 0
    Public ReadOnly PeakQueuedRequests As Integer = 0
    Public ReadOnly MaxQueuedRequests As Integer = Engine.MaxQueuedRequests
    Public ReadOnly CurRemoteSessions As Integer = SessionCount(1)
    Public ReadOnly MaxRemoteSessions As Integer = Engine.MaxClients
    Public ReadOnly CurActiveThreads As Integer = Clients().Count
    Public ReadOnly PeakActiveThreads As Integer = PeakClients
    Public ReadOnly MaxActiveThreads As Integer = Engine.MaxThreads
    Public ReadOnly TotalTimeOuts As Integer = 0
    Public ReadOnly TotalRecoveries As Integer = 0
    Public ReadOnly ProtocolStats As New DtoProtocolStats

    Friend Sub New()
        For way As Integer = 0 To 1
            ProtocolStats.Items().Add(New DtoProtocolStat With {.ProtocolID = way + 1, .RequestsProcessed = Requests(way),
                                      .CurRemoteSessions = SessionCount(way), .PeakRemoteSessions = PeakSessions(way)})
        Next
    End Sub
End Class

''' <summary>Protocol 1 is the local way in, 2 the network.</summary>
Public Class DtoProtocolStat
    Public ProtocolID, RequestsProcessed, CurRemoteSessions, PeakRemoteSessions As Integer
End Class

Public Class DtoMkdeClient
    Private ReadOnly m_session As DtoSession
    Public ReadOnly ServiceAgentID, ConnectionNumber, BtrvID As Integer
    Public ReadOnly TaskNumber As Integer = Process.GetCurrentProcess().Id
    Public ReadOnly ClientSite As String = Environment.MachineName
    Public ReadOnly ClientPlatform As String = Environment.OSVersion.Platform.ToString()
    Public ReadOnly NetAddress, UserName As String
    Public ReadOnly NumCursors, RecordsDeleted, RecordsUpdated, RecordsInserted, RecordsRead, DiskAccesses, CacheAccesses, CurrentLocks, TransLevel As Integer
    Public ReadOnly TransState As dtoTransState = dtoTransState.DTO_TRANS_NONE
    ''' <summary>The handles of the files this client has open.</summary>
    Public ReadOnly ClientHandles As New DtoMkdeClientHandles

    Friend Sub New(ByVal s As DtoSession)
        m_session = s
        ServiceAgentID = s.AgentID
        BtrvID = s.AgentID
        ConnectionNumber = s.ConnectionID
        NetAddress = s.ServerName
        UserName = s.Login
        For Each o As DtoSQLClient In s.Opens
            For Each path As String In DdfFiles(o.Database)
                ClientHandles.Items().Add(New DtoMkdeClientHandle With {.FileName = path})
            Next
        Next
    End Sub

    ''' <summary>
    ''' Closes what the client holds: its open databases, with their file handles and SQL
    ''' connections. Its session stays connected.
    ''' </summary>
    Public Function Disconnect() As dtoResult
        m_session.Opens.Clear()
        Return dtoResult.dtoOK
    End Function
End Class

Public Class DtoMkdeClientHandle
    Public FileName As String
    Public OpenModeName As String = "Normal"
    Public LockType As dtoLockType = dtoLockType.DTO_LOCK_NONE
    Public WaitState As dtoWaitState = dtoWaitState.DTO_WAIT_NONE
    Public TransState As dtoTransState = dtoTransState.DTO_TRANS_NONE
End Class

''' <summary>The SQL connection that an open database holds.</summary>
Public Class DtoSQLClient
    Friend ReadOnly Session As DtoSession
    Friend ReadOnly Database As DtoDatabase
    Public ReadOnly HostName As String = Environment.MachineName
    Public ReadOnly AppDesc As String = AppDomain.CurrentDomain.FriendlyName
    Public ReadOnly IP As String
    Public ReadOnly UserName As String
    Public ReadOnly Status As dtoSQLConnectionStatus = dtoSQLConnectionStatus.dtoSQLConnectionIdle
    Public ReadOnly ConnectTime As Date = Date.Now
    Public ReadOnly ProcessId As Integer = Process.GetCurrentProcess().Id
    Public ReadOnly ThreadId As Integer = Threading.Thread.CurrentThread.ManagedThreadId

    Friend Sub New(ByVal s As DtoSession, ByVal db As DtoDatabase)
        Session = s
        Database = db
        IP = s.ServerName
        UserName = s.Login
    End Sub

    Public ReadOnly Property DSN() As String
        Get
            Return Database.Name
        End Get
    End Property

    ''' <summary>Seconds in the current (idle) status, which began at connect.</summary>
    Public ReadOnly Property CurStatusTime() As Integer
        Get
            Return CInt((Date.Now - ConnectTime).TotalSeconds)
        End Get
    End Property

    Public Function Disconnect() As dtoResult
        Session.Opens.Remove(Me)
        Return dtoResult.dtoOK
    End Function
End Class
