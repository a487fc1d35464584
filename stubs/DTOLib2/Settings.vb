' Part of the DTOLib2 stand-in (see Engine.vb): the engine's settings.
Public Class DtoCategory
    Public CategoryID As Integer
    Public Name As String
    Public ReadOnly Settings As New DtoSettings
End Class

''' <summary>
''' Value by type: Boolean the integer 0 or 1, Long a number, String text, SingleSel a
''' DtoSelectionItem, MultiSel a DtoSelectionItems.
''' </summary>
Public Class DtoSetting
    Public SettingID As Integer
    Public Name As String
    Public Help As String
    Public Type As dtoSettingType
    Public Rank As dtoSettingRank
    Public IsClient As Boolean
    Public TrueString As String
    Public FalseString As String
    Public DefaultValue As Object
    Public ReadOnly AllPossibleSelections As New DtoSelectionItems
    Private m_value As Object

    Public ReadOnly Property TypeName() As String
        Get
            Return {"Boolean", "Long", "String", "Single Select", "Multiple Select"}(Type)
        End Get
    End Property

    ''' <summary>
    ''' Boolean takes a check state; Long keeps its old value when given text that is not a whole
    ''' number; SingleSel takes exactly one item, else raises an error; MultiSel takes any items.
    ''' </summary>
    Public Property Value() As Object
        Get
            Return m_value
        End Get
        Set(ByVal v As Object)
            Select Case Type
                Case dtoSettingType.dtoSettingTypeBoolean
                    m_value = If(CInt(v) = 0, 0, 1)
                Case dtoSettingType.dtoSettingTypeLong
                    Dim n As Integer
                    If Integer.TryParse(CStr(v), n) Then m_value = n
                Case dtoSettingType.dtoSettingTypeString
                    m_value = CStr(v)
                Case dtoSettingType.dtoSettingTypeSingleSel
                    Dim items As DtoSelectionItems = v
                    If items.Count <> 1 Then Throw New ArgumentException("A single selection takes exactly one item.")
                    m_value = items(1)
                Case Else
                    m_value = v
            End Select
        End Set
    End Property
End Class

Public Class DtoSettingClass : Inherits DtoSetting : End Class

Public Class DtoSelectionItem
    Public ItemID As Integer
    Public [String] As String
End Class

Public Class DtoSelectionItems
    Inherits DtoCollection(Of DtoSelectionItem)

    Public Sub Add(ByVal Item As DtoSelectionItem)
        Items().Add(Item)
    End Sub

    Public Function GetByID(ByVal ItemID As Integer) As DtoSelectionItem
        Return Items().Find(Function(i) i.ItemID = ItemID)
    End Function
End Class
