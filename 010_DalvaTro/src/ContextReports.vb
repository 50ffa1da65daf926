' Exposes entity types for querying and saving through Entity Framework 6, with the mapping taken
' from a designer model rather than built from the classes. The constructor selects the connection
' string named ContextReports from the application config, and that string must carry the model
' metadata because OnModelCreating refuses to build a model by convention. Each DbSet property
' gives LINQ access to one entity type from DalvaTro. A context instance tracks the entities it
' loads until it is disposed.
Imports System.Data.Entity
Imports System.Data.Entity.Infrastructure
Public Class ContextReports
    Inherits DbContext
    Public Sub New()
        ' The name= prefix makes EF look up a connection string by that key in the config file and
        ' fail if none exists, instead of treating the text as a database name or a raw connection
        ' string.
        MyBase.New("name=ContextReports")
    End Sub
    Protected Overrides Sub OnModelCreating(modelBuilder As DbModelBuilder)
        ' EF calls this only when it must build the model from code conventions, which happens
        ' when the connection string lacks model metadata, so throwing here keeps a
        ' convention-built mapping from being used in place of the designer model.
        Throw New UnintentionalCodeFirstException()
    End Sub

    ''' <summary>
    ''' DbContext assigns these DbSet properties when the context is constructed, so each can be
    ''' queried without being set. A new set added here also needs its entity in the model metadata,
    ''' or its first use fails.
    ''' </summary>
    Public Property VIN_LPN_MATERIAL_TRANSACT_VO1 As DbSet(Of DalvaTro.VIN_LPN_MATERIAL_TRANSACT_VO1)
    Public Property TIN_REASONS As DbSet(Of DalvaTro.TIN_REASONS)

    Public Property VIN_LPN_INVENTORY_CONTENT_VO1 As DbSet(Of DalvaTro.VIN_LPN_INVENTORY_CONTENT_VO1)
    Public Property VOB_PACKING_ORDERS_VO2 As DbSet(Of DalvaTro.VOB_PACKING_ORDERS_VO2)

    Public Property TMT_LPNS_STATES As DbSet(Of DalvaTro.TMT_LPNS_STATES)

    Public Property TIN_SUMMARY_INSURANCES As DbSet(Of DalvaTro.TIN_SUMMARY_INSURANCES)
    Public Property TIN_SUMMARY_M3 As DbSet(Of DalvaTro.TIN_SUMMARY_M3)

    Public Property TIN_UOMS As DbSet(Of DalvaTro.TIN_UOMS)

    Public Property TLY_LANES As DbSet(Of DalvaTro.TLY_LANES)

    Public Property TLY_LOCATION_STATES As DbSet(Of DalvaTro.TLY_LOCATION_STATES)

    Public Property TLY_SECTIONS As DbSet(Of DalvaTro.TLY_SECTIONS)

    Public Property TMT_CITIES As DbSet(Of DalvaTro.TMT_CITIES)

    Public Property TMT_COUNTRIES As DbSet(Of DalvaTro.TMT_COUNTRIES)

    Public Property TMT_DEPARTMENTS As DbSet(Of DalvaTro.TMT_DEPARTMENTS)

    Public Property VOB_INCOMPLETE_SHIPMENTS_VO1 As DbSet(Of DalvaTro.VOB_INCOMPLETE_SHIPMENTS_VO1)

    Public Property VOB_PICKING_PROCESS_VO2 As DbSet(Of DalvaTro.VOB_PICKING_PROCESS_VO2)

    Public Property TMT_OWNERS As DbSet(Of DalvaTro.TMT_OWNERS)

    Public Property TMT_ITEM_TYPES As DbSet(Of DalvaTro.TMT_ITEM_TYPES)

    Public Property VOB_OUTBOUND_TASKS_VO1 As DbSet(Of DalvaTro.VOB_OUTBOUND_TASKS_VO1)
    Public Property VOB_OUTBOUND_TASKS_VO2 As DbSet(Of DalvaTro.VOB_OUTBOUND_TASKS_VO2)
    Public Property VIN_OUTBOUND_ORDERS_BK_VO1 As DbSet(Of DalvaTro.VIN_OUTBOUND_ORDERS_BK_VO1)

    Public Property TMT_TASK_TYPES As DbSet(Of DalvaTro.TMT_TASK_TYPES)

    Public Property VMT_CUSTOMERS_VO1 As DbSet(Of DalvaTro.VMT_CUSTOMERS_VO1)

    Public Property TMT_ITEM_LISTS As DbSet(Of DalvaTro.TMT_ITEM_LISTS)

    Public Property VLY_RACK_POSITIONS_VO2 As DbSet(Of DalvaTro.VLY_RACK_POSITIONS_VO2)

    Public Property TMT_OWNER_DEPOTS As DbSet(Of DalvaTro.TMT_OWNER_DEPOTS)

    Public Property VLY_RACK_POSITIONS_VO3 As DbSet(Of DalvaTro.VLY_RACK_POSITIONS_VO3)

    Public Property VOB_OUTBOUND_TASKS_VO3 As DbSet(Of DalvaTro.VOB_OUTBOUND_TASKS_VO3)

    Public Property TIN_KARDEX As DbSet(Of DalvaTro.TIN_KARDEX)

    Public Property TMT_CARRIERS As DbSet(Of DalvaTro.TMT_CARRIERS)

    Public Property VOB_DELIVERY_ORDERS_VO1 As DbSet(Of DalvaTro.VOB_DELIVERY_ORDERS_VO1)

    Public Property TMT_DEPOTS As DbSet(Of DalvaTro.TMT_DEPOTS)

    Public Property TMT_PLANTS As DbSet(Of DalvaTro.TMT_PLANTS)

    Public Property VMT_TASKS_USERS_VO3 As DbSet(Of DalvaTro.VMT_TASKS_USERS_VO3)

    Public Property VIN_LPN_MATERIAL_TRANSACT_VO2 As DbSet(Of DalvaTro.VIN_LPN_MATERIAL_TRANSACT_VO2)

    Public Property VIN_INTENTORY_HISTORY_VOLUME_V1 As DbSet(Of DalvaTro.VIN_INTENTORY_HISTORY_VOLUME_V1)
    Public Property VIN_INTENTORY_HISTORY_VOLUME_V2 As DbSet(Of DalvaTro.VIN_INTENTORY_HISTORY_VOLUME_V2)

    Public Property VIN_INVENTORY_LOCATIONS_VO1 As DbSet(Of DalvaTro.VIN_INVENTORY_LOCATIONS_VO1)
    Public Property VIN_INVENTORY_ITEMS_VO1 As DbSet(Of DalvaTro.VIN_INVENTORY_ITEMS_VO1)

    Public Property VMT_TASKS_USERS_VO2 As DbSet(Of DalvaTro.VMT_TASKS_USERS_VO2)

    Public Property VMT_ITEMS_VO1 As DbSet(Of DalvaTro.VMT_ITEMS_VO1)

    Public Property RPT_OUTBOUNDLINES_PROCESS_VO1 As DbSet(Of DalvaTro.RPT_OUTBOUNDLINES_PROCESS_VO1)

    Public Property VIN_KARDEX_VO1 As DbSet(Of DalvaTro.VIN_KARDEX_VO1)

    ''' <summary>
    ''' Removing a property here does not take the entity out of the model, and queries can still
    ''' reach that entity through Set(Of T).
    ''' </summary>
    Public Property VIN_LPN_BOOKINGS_VO3 As DbSet(Of DalvaTro.VIN_LPN_BOOKINGS_VO3)


End Class
