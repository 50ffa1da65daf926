''' <summary>
''' Row of TMT_STORES of the maintenance model.
''' </summary>
Public Class TMT_STORES
    Public Property STR_ID As Long
    Public Property STR_NAME As String
    ''' <summary>
    ''' The customer and city ids are non-nullable Longs, unlike the Nullable CST_CITY_ID on
    ''' TMT_CUSTOMERS. Each reads 0 when unset.
    ''' </summary>
    Public Property STR_CUSTOMER_ID As Long
    Public Property STR_CONTACT As String
    Public Property STR_CITY_ID As Long
    Public Property STR_ADDRESS As String
    Public Property STR_PHONE1 As String
    Public Property STR_PHONE2 As String
    Public Property STR_EMAIL As String
    Public Property STR_CREATED_BY As String
    Public Property STR_CREATED_ON As Date
    Public Property STR_MODIFIED_BY As String
    Public Property STR_MODIFIED_ON As Date
    Public Property STR_VERSION As Long
    Public Property STR_DELETED As String
    Public Property STR_CODE As String
    Public Property STR_EAN13 As String
    ''' <summary>
    ''' This is Nullable(Of Decimal), while TMT_STRATEGIES.STR_ID is a Long. Matching a store to a
    ''' strategy therefore needs a conversion and a HasValue check.
    ''' </summary>
    Public Property STR_STRATEGY_ID As Nullable(Of Decimal)
    Public Property STR_CODE2 As String
End Class
