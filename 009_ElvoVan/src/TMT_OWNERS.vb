' Holds one owner record as plain settable properties: scalar values first, then a single related
' city object and many collections of related records. Nothing here computes or validates values,
' so callers fill and read the properties directly, and Partial lets other declarations of the
' class add more members.
Imports System.Collections.Generic

Partial Public Class TMT_OWNERS
    ''' <summary>
    ''' Long defaults to 0 and String to Nothing, so on a freshly constructed instance OWN_ID and
    ''' OWN_CITY_ID are 0 and every text field is Nothing until set.
    ''' </summary>
    Public Property OWN_ID As Long
    Public Property OWN_UID As String
    Public Property OWN_NAME As String
    Public Property OWN_STATE As String
    Public Property OWN_PCL As String
    Public Property OWN_EMAIL As String
    Public Property OWN_PHONE1 As String
    Public Property OWN_PHONE2 As String
    Public Property OWN_ADDRESS As String
    Public Property OWN_CONTACT As String
    Public Property OWN_CITY_ID As Long
    Public Property OWN_CREATED_BY As String
    ''' <summary>
    ''' Date is a value type, so OWN_CREATED_ON and OWN_MODIFIED_ON hold Date.MinValue, not an empty
    ''' value, when never assigned.
    ''' </summary>
    Public Property OWN_CREATED_ON As Date
    Public Property OWN_MODIFIED_BY As String
    Public Property OWN_MODIFIED_ON As Date
    Public Property OWN_VERSION As Long
    Public Property OWN_DELETED As String
    Public Property OWN_CODE As String
    Public Property OWN_EAN13 As String
    ''' <summary>
    ''' This property has no initializer, so it is Nothing until a byte array is assigned; the
    ''' property stores the array reference, so later changes to that array show through here.
    ''' </summary>
    Public Property OWN_LOGO As Byte()

    ''' <summary>
    ''' Each collection starts as an empty HashSet, so a new instance can be enumerated or added to
    ''' without a Nothing check. HashSet ignores an item already present by its equality, which for
    ''' types that do not override Equals means the same reference. Overridable lets a derived class
    ''' replace the accessors.
    ''' </summary>
    Public Overridable Property TIN_LPNS As ICollection(Of TIN_LPNS) = New HashSet(Of TIN_LPNS)
    Public Overridable Property TIN_UOMS As ICollection(Of TIN_UOMS) = New HashSet(Of TIN_UOMS)
    Public Overridable Property TLY_RACK_POSITIONS As ICollection(Of TLY_RACK_POSITIONS) = New HashSet(Of TLY_RACK_POSITIONS)
    Public Overridable Property TMT_CARRIERS As ICollection(Of TMT_CARRIERS) = New HashSet(Of TMT_CARRIERS)
    Public Overridable Property TMT_CASES As ICollection(Of TMT_CASES) = New HashSet(Of TMT_CASES)
    ''' <summary>
    ''' Unlike the collections, this single reference has no initializer and stays Nothing until
    ''' assigned.
    ''' </summary>
    Public Overridable Property TMT_CITIES As TMT_CITIES
    Public Overridable Property TMT_ITEM_LISTS As ICollection(Of TMT_ITEM_LISTS) = New HashSet(Of TMT_ITEM_LISTS)
    Public Overridable Property TMT_ITEMS As ICollection(Of TMT_ITEMS) = New HashSet(Of TMT_ITEMS)
    Public Overridable Property TMT_TASKS As ICollection(Of TMT_TASKS) = New HashSet(Of TMT_TASKS)
    Public Overridable Property TSC_OWNER_MEMBERS As ICollection(Of TSC_OWNER_MEMBERS) = New HashSet(Of TSC_OWNER_MEMBERS)
    Public Overridable Property TOB_WAYBILLS_CONTENTTYPES As ICollection(Of TOB_WAYBILLS_CONTENTTYPES) = New HashSet(Of TOB_WAYBILLS_CONTENTTYPES)
    Public Overridable Property TOB_WAYBILLS_PAYMENTTYPES As ICollection(Of TOB_WAYBILLS_PAYMENTTYPES) = New HashSet(Of TOB_WAYBILLS_PAYMENTTYPES)
    Public Overridable Property TOB_WAYBILLS As ICollection(Of TOB_WAYBILLS) = New HashSet(Of TOB_WAYBILLS)
    Public Overridable Property TOB_PROCESS_ORDER_TYPES As ICollection(Of TOB_PROCESS_ORDER_TYPES) = New HashSet(Of TOB_PROCESS_ORDER_TYPES)
    Public Overridable Property TOB_PROCESS_ORDERS As ICollection(Of TOB_PROCESS_ORDERS) = New HashSet(Of TOB_PROCESS_ORDERS)
    Public Overridable Property TMT_CUSTOMERS As ICollection(Of TMT_CUSTOMERS) = New HashSet(Of TMT_CUSTOMERS)
    Public Overridable Property TIB_INBOUND_ORDERS As ICollection(Of TIB_INBOUND_ORDERS) = New HashSet(Of TIB_INBOUND_ORDERS)
    Public Overridable Property TOB_ORDERS_PLANNING As ICollection(Of TOB_ORDERS_PLANNING) = New HashSet(Of TOB_ORDERS_PLANNING)
    Public Overridable Property TMT_DOCUMENT_FILES As ICollection(Of TMT_DOCUMENT_FILES) = New HashSet(Of TMT_DOCUMENT_FILES)
    Public Overridable Property TMT_VEHICLE_TYPES As ICollection(Of TMT_VEHICLE_TYPES) = New HashSet(Of TMT_VEHICLE_TYPES)
    Public Overridable Property TIN_PACKING_SLIP As ICollection(Of TIN_PACKING_SLIP) = New HashSet(Of TIN_PACKING_SLIP)
    Public Overridable Property TMT_ITEM_TYPES As ICollection(Of TMT_ITEM_TYPES) = New HashSet(Of TMT_ITEM_TYPES)
    Public Overridable Property TOB_OUTBOUND_ORDERS As ICollection(Of TOB_OUTBOUND_ORDERS) = New HashSet(Of TOB_OUTBOUND_ORDERS)
    Public Overridable Property TMT_OWNER_DEPOTS As ICollection(Of TMT_OWNER_DEPOTS) = New HashSet(Of TMT_OWNER_DEPOTS)
    Public Overridable Property TMT_OUTBOUND_TYPES As ICollection(Of TMT_OUTBOUND_TYPES) = New HashSet(Of TMT_OUTBOUND_TYPES)

End Class
