''' <summary>
''' Class with table definitions for Entity Framework integration
'''</summary>
Public Class VMT_ITEM_CATEGORIES_VO1
    Public Property ITC_ID As Long
    Public Property ITC_OWNER_ID As Long
    Public Property ITC_DEPOT_ID As Long
    Public Property ITC_CODE As String
    Public Property ITC_NAME As String

    Public Property ITC_DESCRIPTION As String

    ''' <summary>
    ''' Nullable, so a category may have no root, while ITC_ROOT_NAME alongside it is a separate
    ''' string.
    ''' </summary>
    Public Property ITC_ROOT_ID As Nullable(Of Long)

    Public Property ITC_ROOT_NAME As String

    Public Property ITC_CREATED_BY As String

    Public Property ITC_CREATED_ON As DateTime

    ''' <summary>
    ''' These item-attribute settings, down to ITC_ITEM_OUTBOUND_SERIAL, are held as String rather
    ''' than Boolean, so any text is kept as given and the class gives no meaning to it.
    ''' </summary>
    Public Property ITC_RSNI As String
    Public Property ITC_ITEM_LOT As String
    Public Property ITC_ITEM_SERIAL As String
    Public Property ITC_ITEM_CREATED_DATE As String
    Public Property ITC_ITEM_EXPIRY_DATE As String
    Public Property ITC_ITEM_WEIGHING As String
    Public Property ITC_ITEM_OUTBOUND_SERIAL As String
End Class
