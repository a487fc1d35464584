' Stand-in for DTOLib2, the database engine's administration library, which is not to be had here.
' It carries only the members that DTOTest calls, and behind them one small engine that lives
' inside this process and serves this machine alone (localhost or its host name, any login).
' Databases, settings and service states last while the process runs; no file is touched.
Friend Module Engine

    ' The engine's fixed limits, shown as the maxima of the monitor.
    Friend Const MaxClients As Integer = 64
    Friend Const MaxFiles As Integer = 1024
    Friend Const MaxHandles As Integer = 4096
    Friend Const MaxTrans As Integer = 64
    Friend Const MaxQueuedRequests As Integer = 128
    Friend Const MaxThreads As Integer = 64

    ' Opening a database opens these dictionary files in its DDF path.
    Private ReadOnly DdfNames() As String = {"FILE.DDF", "FIELD.DDF", "INDEX.DDF"}

    Friend ReadOnly Catalog As New List(Of DtoDatabase)
    Friend ReadOnly Categories As New List(Of DtoCategory)
    Friend ReadOnly Sessions As New List(Of DtoSession)
    Friend RelationalStatus As Integer = 3
    Friend TransactionalStatus As Integer = 3
    Friend LastId As Integer

    ' Counters and peaks per way in: 0 local, 1 network.
    Friend ReadOnly Requests(1) As Integer
    Friend ReadOnly PeakSessions(1) As Integer
    Friend PeakClients, PeakFiles, PeakHandles As Integer

    Sub New()
        AddDatabase("DEMODATA", "C:\DATA\DEMODATA", "C:\DATA\DEMODATA", dtoDbFlags.dtoDbChkIntegrity)
        AddDatabase("SAMPLEDB", "C:\DATA\SAMPLEDB", "C:\DATA\SAMPLEDB;D:\DATA\SAMPLEDB", dtoDbFlags.dtoDbBound Or dtoDbFlags.dtoDbChkIntegrity)

        Dim access As New DtoCategory With {.CategoryID = 1, .Name = "Access"}
        access.Settings.Items().AddRange({
            NewSetting(101, "Accept Remote Request", dtoSettingType.dtoSettingTypeBoolean, dtoSettingRank.dtoRankNormal, False,
                       "Whether the engine takes requests from other machines.", "1"),
            NewSetting(102, "Wait Lock Timeout", dtoSettingType.dtoSettingTypeLong, dtoSettingRank.dtoRankNormal, False,
                       "Seconds a request waits for a lock before it fails.", "15"),
            NewSetting(103, "Transaction Log Directory", dtoSettingType.dtoSettingTypeString, dtoSettingRank.dtoRankAdvanced, False,
                       "Folder that holds the transaction log.", "C:\DATA\LOG")})
        Dim comm As New DtoCategory With {.CategoryID = 2, .Name = "Communication"}
        comm.Settings.Items().AddRange({
            NewSetting(201, "Connection Mode", dtoSettingType.dtoSettingTypeSingleSel, dtoSettingRank.dtoRankNormal, True,
                       "How the client reaches the engine.", "2", "Local|Network|Automatic"),
            NewSetting(202, "Supported Protocols", dtoSettingType.dtoSettingTypeMultiSel, dtoSettingRank.dtoRankAdvanced, True,
                       "Protocols the client tries, in order.", "0", "TCP/IP|SPX|NetBIOS")})
        Categories.AddRange({access, comm})
    End Sub

    ''' <summary>
    ''' A setting whose default and value start as def: a number or text, or for a selection the
    ''' IDs of the chosen items joined by ",".
    ''' </summary>
    Private Function NewSetting(ByVal id As Integer, ByVal name As String, ByVal type As dtoSettingType, ByVal rank As dtoSettingRank,
                                ByVal isClient As Boolean, ByVal help As String, ByVal def As String, Optional ByVal choices As String = Nothing) As DtoSetting
        Dim s As New DtoSettingClass With {.SettingID = id, .Name = name, .Type = type, .Rank = rank, .IsClient = isClient, .Help = help,
                                           .TrueString = "On", .FalseString = "Off"}
        If choices Is Nothing Then
            s.Value = def
        Else
            For Each c As String In choices.Split("|"c)
                s.AllPossibleSelections.Add(New DtoSelectionItem With {.ItemID = s.AllPossibleSelections.Count, .String = c})
            Next
            Dim chosen As New DtoSelectionItems
            For Each itemId As String In def.Split(","c)
                chosen.Add(s.AllPossibleSelections.GetByID(CInt(itemId)))
            Next
            s.Value = chosen
        End If
        s.DefaultValue = s.Value
        Return s
    End Function

    Friend Function FindDatabase(ByVal name As String) As DtoDatabase
        Return Catalog.Find(Function(db) String.Equals(db.Name, name, StringComparison.OrdinalIgnoreCase))
    End Function

    ''' <summary>
    ''' Adds a new catalog entry; fails on an empty or existing name.
    ''' </summary>
    Friend Function AddDatabase(ByVal name As String, ByVal ddfPath As String, ByVal dataPath As String, ByVal flags As Integer) As dtoResult
        If String.IsNullOrEmpty(name) Then Return dtoResult.Dto_errInvalidName
        If FindDatabase(name) IsNot Nothing Then Return dtoResult.Dto_errDatabaseExists
        Catalog.Add(New DtoDatabaseClass With {.Name = name, .DdfPath = ddfPath, .DataPath = dataPath, .Flags = flags})
        Return dtoResult.Dto_Success
    End Function

    Friend Function IsOpen(ByVal db As DtoDatabase) As Boolean
        Return Sessions.Exists(Function(s) s.OpenOf(db) IsNot Nothing)
    End Function

    Friend Function DdfFiles(ByVal db As DtoDatabase) As String()
        Return Array.ConvertAll(DdfNames, Function(n) db.DdfPath.TrimEnd("\"c) & "\" & n)
    End Function

    ''' <summary>
    ''' The engine's clients: the connected sessions that hold files open, that is have a database
    ''' open. A session that only administers the engine is no client.
    ''' </summary>
    Friend Function Clients() As List(Of DtoSession)
        Return Sessions.FindAll(Function(s) s.Opens.Count > 0)
    End Function

    Friend Function SessionCount(ByVal way As Integer) As Integer
        Return Sessions.FindAll(Function(s) s.Way = way).Count
    End Function

    Friend Function SQLConnections() As List(Of DtoSQLClient)
        Dim all As New List(Of DtoSQLClient)
        For Each s As DtoSession In Sessions
            all.AddRange(s.Opens)
        Next
        Return all
    End Function

    ''' <summary>
    ''' The open files, each with one handle per open of a client that holds it.
    ''' </summary>
    Friend Function OpenFiles() As DtoOpenFiles
        Dim files As New DtoOpenFiles
        Dim holders As List(Of DtoSession) = Clients()
        For i As Integer = 0 To holders.Count - 1
            For Each o As DtoSQLClient In holders(i).Opens
                For Each path As String In DdfFiles(o.Database)
                    Dim f As DtoOpenFile = files.Items().Find(Function(x) String.Equals(x.FileName, path, StringComparison.OrdinalIgnoreCase))
                    If f Is Nothing Then
                        f = New DtoOpenFile With {.FileName = path, .TimeStamp = o.ConnectTime}
                        files.Items().Add(f)
                    End If
                    f.FileHandles.Items().Add(New DtoFileHandle With {.ClientIndex = i + 1, .UserName = holders(i).Login})
                Next
            Next
        Next
        Return files
    End Function

    Friend Function HandleCount() As Integer
        Return SQLConnections().Count * DdfNames.Length
    End Function

    ''' <summary>
    ''' Called after each change that can raise a count, so the peaks are the highest seen.
    ''' </summary>
    Friend Sub Changed()
        PeakClients = Math.Max(PeakClients, Clients().Count)
        PeakFiles = Math.Max(PeakFiles, OpenFiles().Count)
        PeakHandles = Math.Max(PeakHandles, HandleCount())
        For way As Integer = 0 To 1
            PeakSessions(way) = Math.Max(PeakSessions(way), SessionCount(way))
        Next
    End Sub

End Module
