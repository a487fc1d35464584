' Part of the DTOLib2 stand-in (see Engine.vb): its enums and its 1-based collections.
Public Enum dtoResult
    Dto_Success = 0
    dtoOK = 0
    Dto_errNotConnected = 1
    Dto_errServerNotFound = 2
    Dto_errDatabaseNotFound = 3
    Dto_errDatabaseExists = 4
    Dto_errInvalidName = 5
    Dto_errDatabaseOpen = 6
    Dto_errDatabaseNotOpen = 7
End Enum

Public Enum dtoDbFlags
    dtoDbBound = 1
    dtoDbChkIntegrity = 2
    dtoDbCreateDdf = 4
End Enum

Public Enum dtoServiceID
    dtoServiceRelational = 1
    dtoServiceTransactional = 2
End Enum

Public Enum dtoSettingType
    dtoSettingTypeBoolean
    dtoSettingTypeLong
    dtoSettingTypeString
    dtoSettingTypeSingleSel
    dtoSettingTypeMultiSel
End Enum

Public Enum dtoSettingRank
    dtoRankNormal
    dtoRankAdvanced
End Enum

Public Enum dtoLockType
    DTO_LOCK_NONE
    DTO_LOCK_SINGLE
    DTO_LOCK_MULTIPLE
End Enum

Public Enum dtoWaitState
    DTO_WAIT_NONE
    DTO_WAIT_FILELOCK
    DTO_WAIT_RECORDLOCK
End Enum

Public Enum dtoTransState
    DTO_TRANS_NONE
    DTO_TRANS_CONCURRENT
    DTO_TRANS_EXCLUSIVE
End Enum

Public Enum dtoSQLConnectionStatus
    dtoSQLConnectionIdle
    dtoSQLConnectionActive
    dtoSQLConnectionDying
End Enum

''' <summary>
''' Items run from 1 to Count; an index out of range gives Nothing.
''' </summary>
Public Class DtoCollection(Of T As Class)
    Implements IEnumerable

    Private ReadOnly m_items As New List(Of T)

    Friend Overridable Function Items() As List(Of T)
        Return m_items
    End Function

    Public ReadOnly Property Count() As Integer
        Get
            Return Items().Count
        End Get
    End Property

    Default Public ReadOnly Property Item(ByVal Index As Integer) As T
        Get
            Dim all As List(Of T) = Items()
            If Index < 1 OrElse Index > all.Count Then Return Nothing
            Return all(Index - 1)
        End Get
    End Property

    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return Items().GetEnumerator()
    End Function
End Class

Public Class DtoCategories : Inherits DtoCollection(Of DtoCategory) : End Class
Public Class DtoSettings : Inherits DtoCollection(Of DtoSetting) : End Class
Public Class DtoDSNs : Inherits DtoCollection(Of DtoDSN) : End Class
Public Class DtoOpenFiles : Inherits DtoCollection(Of DtoOpenFile) : End Class
Public Class DtoFileHandles : Inherits DtoCollection(Of DtoFileHandle) : End Class
Public Class DtoProtocolStats : Inherits DtoCollection(Of DtoProtocolStat) : End Class
Public Class DtoMkdeClients : Inherits DtoCollection(Of DtoMkdeClient) : End Class
Public Class DtoMkdeClientHandles : Inherits DtoCollection(Of DtoMkdeClientHandle) : End Class

''' <summary>
''' Read live from the engine, so a list built again after a Disconnect leaves that connection out.
''' </summary>
Public Class DtoSQLClients
    Inherits DtoCollection(Of DtoSQLClient)

    Friend Overrides Function Items() As List(Of DtoSQLClient)
        Return Engine.SQLConnections()
    End Function
End Class
