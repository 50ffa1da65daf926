''' <summary>
''' Plain data record with ID, owner and depot IDs, name, code, state, audit fields and version,
''' plus overridable owner and depot object references; it has no logic and enforces no rule on any
''' value.
''' </summary>
Public Class TMT_ITEM_LISTS

    Public Property ILS_ID As Long

    Public Property ILS_OWNER_ID As Long

    Public Property ILS_DEPOT_ID As Long

    Public Property ILS_NAME As String

    Public Property ILS_STATE As String

    Public Property ILS_CREATED_BY As String

    Public Property ILS_CREATED_ON As DateTime

    Public Property ILS_MODIFIED_BY As String

    Public Property ILS_MODIFIED_ON As DateTime

    Public Property ILS_VERSION As Long

    Public Property ILS_DELETED As String

    Public Property ILS_CODE As String

    ''' <summary>
    ''' Declared Overridable so a derived class can replace this property.
    ''' </summary>
    Public Overridable Property TMT_OWNERS As TMT_OWNERS

    Public Overridable Property TMT_DEPOTS As TMT_DEPOTS

End Class


''' <summary>
''' Reduced form carrying only the ID and name, with no link back to the full record.
''' </summary>
Public Class TMT_ITEM_LISTS_VL

    Public Property ILS_ID As Long

    Public Property ILS_NAME As String

End Class
