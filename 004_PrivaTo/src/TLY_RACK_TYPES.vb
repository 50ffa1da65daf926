''' <summary>
''' Holds one rack type row with ID, code, description, state, created and modified audit fields,
''' RCT_VERSION and RCT_DELETED, plus its TLY_RACK_POSITIONS collection. The constructor sets that
''' collection to an empty HashSet, so a new instance starts with a usable, non-Nothing collection.
''' </summary>
Public Class TLY_RACK_TYPES
    Public Property RCT_ID() As Long
    Public Property RCT_CODE() As String
    Public Property RCT_DESCRIPTION() As String
    Public Property RCT_STATE() As String
    Public Property RCT_CREATED_BY() As String
    Public Property RCT_CREATED_ON() As Date
    Public Property RCT_MODIFIED_BY() As String
    Public Property RCT_MODIFIED_ON() As Date
    Public Property RCT_VERSION() As Long
    Public Property RCT_DELETED() As String

    'Foreign Key
    Public Overridable Property TLY_RACK_POSITIONS() As ICollection(Of TLY_RACK_POSITIONS)
    Public Sub New()
        TLY_RACK_POSITIONS = New HashSet(Of TLY_RACK_POSITIONS)
    End Sub
End Class
