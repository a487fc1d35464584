' Part of the DTOLib2 stand-in (see Engine.vb): the session and what it hands out.
Public Class DtoSession

    Private m_server As String
    Friend Login As String
    Friend AgentID As Integer
    ''' <summary>0 when connected through localhost, 1 through the host name.</summary>
    Friend Way As Integer
    ''' <summary>The databases this session has open, one SQL connection each.</summary>
    Friend ReadOnly Opens As New List(Of DtoSQLClient)

    ''' <summary>
    ''' Password is ignored here, and any server name other than localhost or this machine's name
    ''' fails with Dto_errServerNotFound. DTOLib2, by contrast, can connect to engines on other
    ''' machines.
    ''' </summary>
    Public Function Connect(ByVal ServerName As String, ByVal UserName As String, ByVal Password As String) As dtoResult
        If String.Equals(ServerName, "localhost", StringComparison.OrdinalIgnoreCase) Then
            Way = 0
        ElseIf String.Equals(ServerName, Environment.MachineName, StringComparison.OrdinalIgnoreCase) Then
            Way = 1
        Else
            Return dtoResult.Dto_errServerNotFound
        End If
        If Connected Then Disconnect()
        m_server = ServerName
        Login = UserName
        LastId += 1
        AgentID = LastId
        Sessions.Add(Me)
        Served()
        Engine.Changed()
        Return dtoResult.Dto_Success
    End Function

    Public Function Disconnect() As dtoResult
        If Not Served() Then Return dtoResult.Dto_errNotConnected
        Opens.Clear()
        Sessions.Remove(Me)
        Return dtoResult.Dto_Success
    End Function

    Friend ReadOnly Property Connected() As Boolean
        Get
            Return Sessions.Contains(Me)
        End Get
    End Property

    ''' <summary>
    ''' Counts a request served through this session's way in; False while not connected.
    ''' </summary>
    Friend Function Served() As Boolean
        If Not Connected Then Return False
        Requests(Way) += 1
        Return True
    End Function

    Friend Function OpenOf(ByVal db As DtoDatabase) As DtoSQLClient
        Return Opens.Find(Function(o) o.Database Is db)
    End Function

    Public ReadOnly Property ServerName() As String
        Get
            Return m_server
        End Get
    End Property

    ''' <summary>-1 for a local session, else its connection number.</summary>
    Public ReadOnly Property ConnectionID() As Integer
        Get
            Return If(Way = 0, -1, AgentID)
        End Get
    End Property

    Public ReadOnly Property EngineInformation() As DtoEngineInformation
        Get
            Return New DtoEngineInformation
        End Get
    End Property

    Public ReadOnly Property Services() As DtoServices
        Get
            Return New DtoServices
        End Get
    End Property

    Public ReadOnly Property Categories() As DtoCategories
        Get
            If Not Served() Then Return Nothing
            Categories = New DtoCategories
            Categories.Items().AddRange(Engine.Categories)
        End Get
    End Property

    Public Function GetSetting(ByVal SettingID As Integer) As DtoSetting
        If Not Served() Then Return Nothing
        For Each c As DtoCategory In Engine.Categories
            For Each s As DtoSetting In c.Settings
                If s.SettingID = SettingID Then Return s
            Next
        Next
        Return Nothing
    End Function

    Public Function Databases() As DtoDatabases
        If Not Served() Then Return Nothing
        Databases = New DtoDatabases With {.Session = Me}
        Databases.Items().AddRange(Catalog)
    End Function

    ''' <summary>One data source per database in the catalog, named like it.</summary>
    Public ReadOnly Property DSNs() As DtoDSNs
        Get
            If Not Served() Then Return Nothing
            DSNs = New DtoDSNs
            For Each db As DtoDatabase In Catalog
                DSNs.Items().Add(New DtoDSN With {.Name = db.Name, .Description = "Data source of " & db.Name, .DBName = db.Name})
            Next
        End Get
    End Property

    Public ReadOnly Property Monitor() As DtoMonitor
        Get
            If Not Served() Then Return Nothing
            Return New DtoMonitor
        End Get
    End Property

    Public Function [Error](ByVal rc As dtoResult) As String
        Select Case rc
            Case dtoResult.Dto_Success
                Return "Success."
            Case dtoResult.Dto_errNotConnected
                Return "The session is not connected."
            Case dtoResult.Dto_errServerNotFound
                Return "No engine serves that server name."
            Case dtoResult.Dto_errDatabaseNotFound
                Return "The database is not in the catalog."
            Case dtoResult.Dto_errDatabaseExists
                Return "A database of that name exists already."
            Case dtoResult.Dto_errInvalidName
                Return "The database needs a name."
            Case dtoResult.Dto_errDatabaseOpen
                Return "The database is open."
            Case dtoResult.Dto_errDatabaseNotOpen
                Return "The database is not open."
            Case Else
                Return "Unknown error " & CInt(rc) & "."
        End Select
    End Function
End Class

Public Class DtoSessionClass : Inherits DtoSession : End Class

''' <summary>
''' The version numbers and engine type are fixed values here, whatever engine the session reaches.
''' DTOLib2 reports those of the engine it is connected to.
''' </summary>
Public Class DtoEngineInformation
    Public ReadOnly MajorVersion As Integer = 1
    Public ReadOnly MinorVersion As Integer = 0
    Public ReadOnly dbuApiVersion As Integer = 1
    Public ReadOnly IsServerEngine As Boolean = True
    Public ReadOnly ServerClientType As Integer = 1
End Class

''' <summary>Status reads 0 for a stopped service and 3 for a running one.</summary>
Public Class DtoServices
    Public Function Status(ByVal ServiceID As dtoServiceID) As Integer
        Return If(ServiceID = dtoServiceID.dtoServiceRelational, RelationalStatus, TransactionalStatus)
    End Function

    Public Sub StopRelational()
        RelationalStatus = 0
    End Sub

    Public Sub StartRelational()
        RelationalStatus = 3
    End Sub

    Public Sub StopTransactional()
        TransactionalStatus = 0
    End Sub

    Public Sub StartTransactional()
        TransactionalStatus = 3
    End Sub
End Class
