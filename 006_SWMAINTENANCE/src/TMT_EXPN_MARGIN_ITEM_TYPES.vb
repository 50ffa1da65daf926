''' <summary>
''' Expiry margin of an item type.
''' </summary>
Public Class TMT_EXPN_MARGIN_ITEM_TYPES
    Public Property MITT_ID As Long
    ''' <summary>
    ''' Owner, depot and item type ids are all plain Long, so each margin always names one of each.
    ''' </summary>
    Public Property MITT_OWNER_ID As Long
    Public Property MITT_DEPOT_ID As Long
    Public Property MITT_ITEMTYPE_ID As Long
    ''' <summary>
    ''' Decimal, so margin values keep exact fractional digits.
    ''' </summary>
    Public Property MITT_MARGIN_VALUE As Decimal
    Public Property MITT_CREATED_BY As String
    Public Property MITT_CREATED_ON As Nullable(Of Date)
    Public Property MITT_MODIFIED_BY As String
    Public Property MITT_MODIFIED_ON As Nullable(Of Date)
    Public Property MITT_VERSION As Long
    Public Property MITT_DELETED As String
End Class
