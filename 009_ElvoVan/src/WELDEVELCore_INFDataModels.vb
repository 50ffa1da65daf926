''' <summary>
''' Plain in-memory records whose properties each read and write a private backing field with no
''' checks, conversion or change tracking, so any value is stored exactly as given, including
''' Nothing for strings and references. The traffic-area and carrier records hold both a numeric key
''' field and an Overridable reference to the related object, and nothing here keeps the two in
''' agreement, so callers must set both. Carrier types and carriers create their child collections
''' as empty HashSets in the constructor, so on a new object those collections are never Nothing
''' unless a setter replaces them. The last class carries only a carrier id and name, and it has no
''' link back to the full carrier record.
''' </summary>
Public Class TLY_TRAFFIC_AREAS
    Public Property TRA_ID() As Long
        Get
            Return _TRA_ID
        End Get
        Set(value As Long)
            _TRA_ID = value
        End Set
    End Property
    Private _TRA_ID As Long
    Public Property TRA_CODE() As String
        Get
            Return _TRA_CODE
        End Get
        Set(value As String)
            _TRA_CODE = value
        End Set
    End Property
    Private _TRA_CODE As String
    Public Property TRA_DESCRIPTION() As String
        Get
            Return _TRA_DESCRIPTION
        End Get
        Set(value As String)
            _TRA_DESCRIPTION = value
        End Set
    End Property
    Private _TRA_DESCRIPTION As String
    ''' <summary>
    ''' This Long key is independent of the TLY_SECTIONS reference further down: assigning a new
    ''' section object leaves this id unchanged, and the reverse is also true, so the caller must
    ''' update both. An unset value reads 0.
    ''' </summary>
    Public Property TRA_SECTION_ID() As Long
        Get
            Return _TRA_SECTION_ID
        End Get
        Set(value As Long)
            _TRA_SECTION_ID = value
        End Set
    End Property
    Private _TRA_SECTION_ID As Long
    ''' <summary>
    ''' State is free text, and no set of allowed values is enforced here. An unset state reads
    ''' Nothing rather than an empty string, so comparisons must handle Nothing.
    ''' </summary>
    Public Property TRA_STATE() As String
        Get
            Return _TRA_STATE
        End Get
        Set(value As String)
            _TRA_STATE = value
        End Set
    End Property
    Private _TRA_STATE As String
    Public Property TRA_CREATED_BY() As String
        Get
            Return _TRA_CREATED_BY
        End Get
        Set(value As String)
            _TRA_CREATED_BY = value
        End Set
    End Property
    Private _TRA_CREATED_BY As String
    ''' <summary>
    ''' Date is a value type, so an unset creation or modification time reads Date.MinValue
    ''' (midnight, 1 January of year 1) rather than Nothing. Code that checks whether a time was
    ''' ever recorded must compare against that value.
    ''' </summary>
    Public Property TRA_CREATED_ON() As Date
        Get
            Return _TRA_CREATED_ON
        End Get
        Set(value As Date)
            _TRA_CREATED_ON = value
        End Set
    End Property
    Private _TRA_CREATED_ON As Date
    Public Property TRA_MODIFIED_BY() As String
        Get
            Return _TRA_MODIFIED_BY
        End Get
        Set(value As String)
            _TRA_MODIFIED_BY = value
        End Set
    End Property
    Private _TRA_MODIFIED_BY As String
    Public Property TRA_MODIFIED_ON() As Date
        Get
            Return _TRA_MODIFIED_ON
        End Get
        Set(value As Date)
            _TRA_MODIFIED_ON = value
        End Set
    End Property
    Private _TRA_MODIFIED_ON As Date
    ''' <summary>
    ''' The version is stored as given, and nothing in this class increments it when other
    ''' properties change, so any code that relies on it for concurrency must bump it itself.
    ''' </summary>
    Public Property TRA_VERSION() As Long
        Get
            Return _TRA_VERSION
        End Get
        Set(value As Long)
            _TRA_VERSION = value
        End Set
    End Property
    Private _TRA_VERSION As Long
    ''' <summary>
    ''' Like TRA_STATE and TRA_PICKING_ENABLED, this flag is a plain String with no default and no
    ''' parsing. An object that was never filled holds Nothing here, not any flag value, and readers
    ''' must decide how to treat that.
    ''' </summary>
    Public Property TRA_DELETED() As String
        Get
            Return _TRA_DELETED
        End Get
        Set(value As String)
            _TRA_DELETED = value
        End Set
    End Property
    Private _TRA_DELETED As String
    Public Property TRA_PICKING_ENABLED() As String
        Get
            Return _TRA_PICKING_ENABLED
        End Get
        Set(value As String)
            _TRA_PICKING_ENABLED = value
        End Set
    End Property
    Private _TRA_PICKING_ENABLED As String

    ''' <summary>
    ''' Because the property is Overridable, a derived type may replace its getter, for example to
    ''' load the section on first access. Without such an override it returns only what was
    ''' assigned, which is Nothing on a new object.
    ''' </summary>
    Public Overridable Property TLY_SECTIONS() As TLY_SECTIONS
        Get
            Return _TLY_SECTIONS
        End Get
        Set(value As TLY_SECTIONS)
            _TLY_SECTIONS = value
        End Set
    End Property
    Private _TLY_SECTIONS As TLY_SECTIONS
End Class
''' <summary>
''' Carrier types use Decimal for their id, owner id and version, unlike the Long keys of the other
''' classes here. Comparing or copying between them needs an explicit conversion. CLng on a Decimal
''' rounds half to even, so 2.5 becomes 2 and 3.5 becomes 4, and it throws OverflowException outside
''' the Long range.
''' </summary>
Public Class TMT_CARRIER_TYPES
    Public Sub New()
        ' Starting with an empty set means callers can Add orders straight away without a Nothing
        ' check. HashSet.Add returns False and keeps a single entry when an equal element is added
        ' again.
        Me.TOB_OUTBOUND_ORDERS = New HashSet(Of TOB_OUTBOUND_ORDERS)()
    End Sub

    Public Property CRT_ID() As Decimal
        Get
            Return _CRT_ID
        End Get
        Set(value As Decimal)
            _CRT_ID = value
        End Set
    End Property
    Private _CRT_ID As Decimal
    ''' <summary>
    ''' Unlike CRR_OWNER_ID on carriers, this owner id is not nullable. An unset value reads 0, and
    ''' "no owner" cannot be told apart from an owner whose id is 0.
    ''' </summary>
    Public Property CRT_OWNER_ID() As Decimal
        Get
            Return _CRT_OWNER_ID
        End Get
        Set(value As Decimal)
            _CRT_OWNER_ID = value
        End Set
    End Property
    Private _CRT_OWNER_ID As Decimal
    Public Property CRT_CODE() As String
        Get
            Return _CRT_CODE
        End Get
        Set(value As String)
            _CRT_CODE = value
        End Set
    End Property
    Private _CRT_CODE As String
    Public Property CRT_NAME() As String
        Get
            Return _CRT_NAME
        End Get
        Set(value As String)
            _CRT_NAME = value
        End Set
    End Property
    Private _CRT_NAME As String
    Public Property CRT_DESCRIPTION() As String
        Get
            Return _CRT_DESCRIPTION
        End Get
        Set(value As String)
            _CRT_DESCRIPTION = value
        End Set
    End Property
    Private _CRT_DESCRIPTION As String
    Public Property CRT_CREATED_BY() As String
        Get
            Return _CRT_CREATED_BY
        End Get
        Set(value As String)
            _CRT_CREATED_BY = value
        End Set
    End Property
    Private _CRT_CREATED_BY As String
    Public Property CRT_CREATED_ON() As Date
        Get
            Return _CRT_CREATED_ON
        End Get
        Set(value As Date)
            _CRT_CREATED_ON = value
        End Set
    End Property
    Private _CRT_CREATED_ON As Date
    Public Property CRT_MODIFIED_BY() As String
        Get
            Return _CRT_MODIFIED_BY
        End Get
        Set(value As String)
            _CRT_MODIFIED_BY = value
        End Set
    End Property
    Private _CRT_MODIFIED_BY As String
    Public Property CRT_MODIFIED_ON() As Date
        Get
            Return _CRT_MODIFIED_ON
        End Get
        Set(value As Date)
            _CRT_MODIFIED_ON = value
        End Set
    End Property
    Private _CRT_MODIFIED_ON As Date
    Public Property CRT_VERSION() As Decimal
        Get
            Return _CRT_VERSION
        End Get
        Set(value As Decimal)
            _CRT_VERSION = value
        End Set
    End Property
    Private _CRT_VERSION As Decimal
    Public Property CRT_DELETED() As String
        Get
            Return _CRT_DELETED
        End Get
        Set(value As String)
            _CRT_DELETED = value
        End Set
    End Property
    Private _CRT_DELETED As String

    ''' <summary>
    ''' The setter accepts any ICollection, including Nothing or a List that allows duplicates.
    ''' Assigning one discards the HashSet made in the constructor, along with its rule that an
    ''' element can appear only once.
    ''' </summary>
    Public Overridable Property TOB_OUTBOUND_ORDERS() As ICollection(Of TOB_OUTBOUND_ORDERS)
        Get
            Return _TOB_OUTBOUND_ORDERS
        End Get
        Set(value As ICollection(Of TOB_OUTBOUND_ORDERS))
            _TOB_OUTBOUND_ORDERS = value
        End Set
    End Property
    Private _TOB_OUTBOUND_ORDERS As ICollection(Of TOB_OUTBOUND_ORDERS)
End Class
Public Class TMT_CARRIERS
    ''' <summary>
    ''' All three child collections are created here so they can be enumerated and added to right
    ''' away. Replacing one through its setter affects only that property.
    ''' </summary>
    Public Sub New()
        Me.TMT_TRAFFIC_CONTROL = New HashSet(Of TMT_TRAFFIC_CONTROL)()
        Me.TOB_WAYBILLS_CONTENTTYPES = New HashSet(Of TOB_WAYBILLS_CONTENTTYPES)()
        Me.TOB_WAYBILLS_PAYMENTTYPES = New HashSet(Of TOB_WAYBILLS_PAYMENTTYPES)()
    End Sub

    Public Property CRR_ID() As Long
        Get
            Return _CRR_ID
        End Get
        Set(value As Long)
            _CRR_ID = value
        End Set
    End Property
    Private _CRR_ID As Long
    Public Property CRR_UID() As String
        Get
            Return _CRR_UID
        End Get
        Set(value As String)
            _CRR_UID = value
        End Set
    End Property
    Private _CRR_UID As String
    Public Property CRR_NAME() As String
        Get
            Return _CRR_NAME
        End Get
        Set(value As String)
            _CRR_NAME = value
        End Set
    End Property
    Private _CRR_NAME As String
    Public Property CRR_CONTACT() As String
        Get
            Return _CRR_CONTACT
        End Get
        Set(value As String)
            _CRR_CONTACT = value
        End Set
    End Property
    Private _CRR_CONTACT As String
    ''' <summary>
    ''' The city key is a non-nullable Long, so every carrier has a city id, which is 0 if never
    ''' set. By contrast, the owner id below may be absent.
    ''' </summary>
    Public Property CRR_CITY_ID() As Long
        Get
            Return _CRR_CITY_ID
        End Get
        Set(value As Long)
            _CRR_CITY_ID = value
        End Set
    End Property
    Private _CRR_CITY_ID As Long
    Public Property CRR_ADDRESS() As String
        Get
            Return _CRR_ADDRESS
        End Get
        Set(value As String)
            _CRR_ADDRESS = value
        End Set
    End Property
    Private _CRR_ADDRESS As String
    Public Property CRR_PHONE() As String
        Get
            Return _CRR_PHONE
        End Get
        Set(value As String)
            _CRR_PHONE = value
        End Set
    End Property
    Private _CRR_PHONE As String
    Public Property CRR_EMAIL() As String
        Get
            Return _CRR_EMAIL
        End Get
        Set(value As String)
            _CRR_EMAIL = value
        End Set
    End Property
    Private _CRR_EMAIL As String
    Public Property CRR_CREATED_BY() As String
        Get
            Return _CRR_CREATED_BY
        End Get
        Set(value As String)
            _CRR_CREATED_BY = value
        End Set
    End Property
    Private _CRR_CREATED_BY As String
    Public Property CRR_CREATED_ON() As Date
        Get
            Return _CRR_CREATED_ON
        End Get
        Set(value As Date)
            _CRR_CREATED_ON = value
        End Set
    End Property
    Private _CRR_CREATED_ON As Date
    Public Property CRR_MODIFIED_BY() As String
        Get
            Return _CRR_MODIFIED_BY
        End Get
        Set(value As String)
            _CRR_MODIFIED_BY = value
        End Set
    End Property
    Private _CRR_MODIFIED_BY As String
    Public Property CRR_MODIFIED_ON() As Date
        Get
            Return _CRR_MODIFIED_ON
        End Get
        Set(value As Date)
            _CRR_MODIFIED_ON = value
        End Set
    End Property
    Private _CRR_MODIFIED_ON As Date
    Public Property CRR_VERSION() As Long
        Get
            Return _CRR_VERSION
        End Get
        Set(value As Long)
            _CRR_VERSION = value
        End Set
    End Property
    Private _CRR_VERSION As Long
    Public Property CRR_DELETED() As String
        Get
            Return _CRR_DELETED
        End Get
        Set(value As String)
            _CRR_DELETED = value
        End Set
    End Property
    Private _CRR_DELETED As String
    Public Property CRR_STATE() As String
        Get
            Return _CRR_STATE
        End Get
        Set(value As String)
            _CRR_STATE = value
        End Set
    End Property
    Private _CRR_STATE As String
    ''' <summary>
    ''' A Nullable(Of Long) starts as Nothing, with HasValue False. Reading .Value in that state
    ''' throws InvalidOperationException, while GetValueOrDefault() returns 0. For example, a
    ''' carrier built with New TMT_CARRIERS() and never assigned an owner gives
    ''' CRR_OWNER_ID.HasValue = False.
    ''' </summary>
    Public Property CRR_OWNER_ID() As System.Nullable(Of Long)
        Get
            Return _CRR_OWNER_ID
        End Get
        Set(value As System.Nullable(Of Long))
            _CRR_OWNER_ID = value
        End Set
    End Property
    Private _CRR_OWNER_ID As System.Nullable(Of Long)

    ''' <summary>
    ''' The city and owner references are set separately from CRR_CITY_ID and CRR_OWNER_ID. Setting
    ''' TMT_OWNERS to Nothing does not clear CRR_OWNER_ID, so the two can disagree until both are
    ''' assigned.
    ''' </summary>
    Public Overridable Property TMT_CITIES() As TMT_CITIES
        Get
            Return _TMT_CITIES
        End Get
        Set(value As TMT_CITIES)
            _TMT_CITIES = value
        End Set
    End Property
    Private _TMT_CITIES As TMT_CITIES

    Public Overridable Property TMT_OWNERS() As TMT_OWNERS
        Get
            Return _TMT_OWNERS
        End Get
        Set(value As TMT_OWNERS)
            _TMT_OWNERS = value
        End Set
    End Property
    Private _TMT_OWNERS As TMT_OWNERS

    ''' <summary>
    ''' Each of the three collection properties can be overridden by a derived type and replaced by
    ''' its setter. Until then each returns the HashSet created in the constructor, and adding to it
    ''' changes only this carrier's in-memory set.
    ''' </summary>
    Public Overridable Property TMT_TRAFFIC_CONTROL() As ICollection(Of TMT_TRAFFIC_CONTROL)
        Get
            Return _TMT_TRAFFIC_CONTROL
        End Get
        Set(value As ICollection(Of TMT_TRAFFIC_CONTROL))
            _TMT_TRAFFIC_CONTROL = value
        End Set
    End Property
    Private _TMT_TRAFFIC_CONTROL As ICollection(Of TMT_TRAFFIC_CONTROL)

    Public Overridable Property TOB_WAYBILLS_CONTENTTYPES() As ICollection(Of TOB_WAYBILLS_CONTENTTYPES)
        Get
            Return _TOB_WAYBILLS_CONTENTTYPES
        End Get
        Set(value As ICollection(Of TOB_WAYBILLS_CONTENTTYPES))
            _TOB_WAYBILLS_CONTENTTYPES = value
        End Set
    End Property
    Private _TOB_WAYBILLS_CONTENTTYPES As ICollection(Of TOB_WAYBILLS_CONTENTTYPES)

    Public Overridable Property TOB_WAYBILLS_PAYMENTTYPES() As ICollection(Of TOB_WAYBILLS_PAYMENTTYPES)
        Get
            Return _TOB_WAYBILLS_PAYMENTTYPES
        End Get
        Set(value As ICollection(Of TOB_WAYBILLS_PAYMENTTYPES))
            _TOB_WAYBILLS_PAYMENTTYPES = value
        End Set
    End Property
    Private _TOB_WAYBILLS_PAYMENTTYPES As ICollection(Of TOB_WAYBILLS_PAYMENTTYPES)
End Class
''' <summary>
''' This class holds only a carrier id and name. It has no constructor or conversion from
''' TMT_CARRIERS, so filling one means copying CRR_ID and CRR_NAME by hand. Because strings are
''' immutable, later changes to the source carrier's name are not seen here.
''' </summary>
Public Class TMT_CARRIERS_VL
    Public Property CRR_ID() As Long
        Get
            Return _CRR_ID
        End Get
        Set(value As Long)
            _CRR_ID = value
        End Set
    End Property
    Private _CRR_ID As Long
    Public Property CRR_NAME() As String
        Get
            Return _CRR_NAME
        End Get
        Set(value As String)
            _CRR_NAME = value
        End Set
    End Property
    Private _CRR_NAME As String
End Class
