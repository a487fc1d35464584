' Part of the DTOLib2 stand-in (see Engine.vb): the catalog of databases and their data sources.

''' <summary>
''' A database taken from the catalog is the catalog's own entry, so setting its fields changes
''' the catalog at once. A detached one is found in the catalog by its Name through its Session.
''' </summary>
Public Class DtoDatabase
    Public Name As String
    Public DdfPath As String
    Public DataPath As String
    Public Flags As Integer
    Public Session As DtoSession
    Private m_secured As Boolean

    Private Function Entry(ByRef rc As dtoResult) As DtoDatabase
        rc = dtoResult.Dto_errNotConnected
        If Session Is Nothing OrElse Not Session.Served() Then Return Nothing
        rc = dtoResult.Dto_errDatabaseNotFound
        Return FindDatabase(Name)
    End Function

    ''' <summary>1 when secured, else 0.</summary>
    Public ReadOnly Property Secured() As Integer
        Get
            Dim e As DtoDatabase = Entry(Nothing)
            Return If(e IsNot Nothing AndAlso e.m_secured, 1, 0)
        End Get
    End Property

    Public Function Secure() As dtoResult
        Return SetSecured(True)
    End Function

    Public Function UnSecure() As dtoResult
        Return SetSecured(False)
    End Function

    Private Function SetSecured(ByVal value As Boolean) As dtoResult
        Dim rc As dtoResult
        Dim e As DtoDatabase = Entry(rc)
        If e Is Nothing Then Return rc
        e.m_secured = value
        Return dtoResult.Dto_Success
    End Function

    ''' <summary>Adds a catalog entry with the same paths and flags under NewName.</summary>
    Public Function Copy(ByVal NewName As String) As dtoResult
        Dim rc As dtoResult
        Dim e As DtoDatabase = Entry(rc)
        If e Is Nothing Then Return rc
        Return AddDatabase(NewName, e.DdfPath, e.DataPath, e.Flags)
    End Function

    ''' <summary>Opens the database for the session: its dictionary files and one SQL connection.</summary>
    Public Function Open() As dtoResult
        Dim rc As dtoResult
        Dim e As DtoDatabase = Entry(rc)
        If e Is Nothing Then Return rc
        If Session.OpenOf(e) IsNot Nothing Then Return dtoResult.Dto_errDatabaseOpen
        Session.Opens.Add(New DtoSQLClient(Session, e))
        Engine.Changed()
        Return dtoResult.Dto_Success
    End Function

    Public Function Close() As dtoResult
        Dim rc As dtoResult
        Dim e As DtoDatabase = Entry(rc)
        If e Is Nothing Then Return rc
        Dim o As DtoSQLClient = Session.OpenOf(e)
        If o Is Nothing Then Return dtoResult.Dto_errDatabaseNotOpen
        Session.Opens.Remove(o)
        Return dtoResult.Dto_Success
    End Function
End Class

Public Class DtoDatabaseClass : Inherits DtoDatabase : End Class

Public Class DtoDatabases
    Inherits DtoCollection(Of DtoDatabase)

    Friend Session As DtoSession

    ''' <summary>Copies db into the catalog; fails on an empty or existing name.</summary>
    Public Function Add(ByVal db As DtoDatabase, ByVal Options As String) As dtoResult
        If Not Session.Served() Then Return dtoResult.Dto_errNotConnected
        Return AddDatabase(db.Name, db.DdfPath, db.DataPath, db.Flags)
    End Function

    ''' <summary>Takes db out of the catalog; fails for an unknown or open database. No file is touched.</summary>
    Public Function Remove(ByVal db As DtoDatabase, ByVal DeleteDdfOption As Integer) As dtoResult
        If Not Session.Served() Then Return dtoResult.Dto_errNotConnected
        Dim e As DtoDatabase = FindDatabase(db.Name)
        If e Is Nothing Then Return dtoResult.Dto_errDatabaseNotFound
        If IsOpen(e) Then Return dtoResult.Dto_errDatabaseOpen
        Catalog.Remove(e)
        Return dtoResult.Dto_Success
    End Function
End Class

Public Class DtoDSN
    Public Name As String
    Public Description As String
    Public DBName As String
End Class
