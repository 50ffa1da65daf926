''' <summary>
''' Holds one store record: its numeric id, name, codes, EAN13 text, contact and address fields, ids
''' linking it to a customer and a city, and audit fields for creator, modifier, version and a
''' string deletion flag. Overridable reference properties carry the related city and customer
''' objects. Waybills and outbound orders each get two separate collections, and all four start as
''' empty HashSets, so a new instance never returns Nothing for them unless they are reassigned.
''' </summary>
Public Class TMT_STORES
    Public Property STR_ID As Long
    Public Property STR_NAME As String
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
    Public Property STR_STRATEGY_ID As Nullable(Of Decimal)
    Public Property STR_CODE2 As String

    Public Overridable Property TMT_CITIES As TMT_CITIES
    Public Overridable Property TOB_WAYBILLS As ICollection(Of TOB_WAYBILLS) = New HashSet(Of TOB_WAYBILLS)
    Public Overridable Property TOB_WAYBILLS1 As ICollection(Of TOB_WAYBILLS) = New HashSet(Of TOB_WAYBILLS)
    Public Overridable Property TMT_CUSTOMERS As TMT_CUSTOMERS
    Public Overridable Property TOB_OUTBOUND_ORDERS As ICollection(Of TOB_OUTBOUND_ORDERS) = New HashSet(Of TOB_OUTBOUND_ORDERS)
    Public Overridable Property TOB_OUTBOUND_ORDERS1 As ICollection(Of TOB_OUTBOUND_ORDERS) = New HashSet(Of TOB_OUTBOUND_ORDERS)

End Class
