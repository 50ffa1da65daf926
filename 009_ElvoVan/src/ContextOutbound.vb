' Gives Entity Framework 6 access to the outbound database through one DbContext. Each public
' DbSet property below is the starting point for queries and changes against its entity type. When
' the context is constructed, DbContext finds every public DbSet property that has a setter and
' assigns it a set bound to that context, so callers never create these sets themselves. The model
' is built from all the entity types on first use and cached per context type, so a mapping error
' in any one type fails the first query, not the constructor. A context instance tracks what it
' loads until SaveChanges and must not be shared across threads.
Imports System.Data.Entity
Imports System.ComponentModel.DataAnnotations.Schema
Imports ElvoVan.ContextOutbound

Partial Public Class ContextOutbound
    Inherits DbContext

    ''' <summary>
    ''' Each DbSet(Of T) registers T as an entity type. EF must find a key on T, either a property
    ''' named Id or TId or one marked with Key, or model building throws for the whole context and
    ''' not just this set. A query against a set runs only when it is enumerated:
    ''' Where(...).ToList() sends one SELECT and returns tracked instances. Find looks among
    ''' already-tracked entities by key before it goes to the database.
    ''' </summary>
    Public Property TIN_LPNS() As DbSet(Of TIN_LPNS)
    Public Property TIN_UOMS() As DbSet(Of TIN_UOMS)
    Public Property TLY_LANES() As DbSet(Of TLY_LANES)
    Public Property TMT_CITIES() As DbSet(Of TMT_CITIES)
    Public Property TMT_COUNTRIES() As DbSet(Of TMT_COUNTRIES)
    Public Property TMT_DEPARTMENTS() As DbSet(Of TMT_DEPARTMENTS)
    Public Property TMT_OUTBOUNDORDER_STATES() As DbSet(Of TMT_OUTBOUNDORDER_STATES)
    Public Property TMT_TASKS() As DbSet(Of TMT_TASKS)
    Public Property TLY_LOCATION_STATES() As DbSet(Of TLY_LOCATION_STATES)
    Public Property TLY_PLATFORMS() As DbSet(Of TLY_PLATFORMS)
    Public Property TLY_PLATFORMS_AREAS() As DbSet(Of TLY_PLATFORMS_AREAS)
    Public Property TLY_RACK_POSITIONS() As DbSet(Of TLY_RACK_POSITIONS)
    Public Property TLY_SECTIONS() As DbSet(Of TLY_SECTIONS)
    Public Property TMT_CARRIERS() As DbSet(Of TMT_CARRIERS)
    Public Property TMT_CASES() As DbSet(Of TMT_CASES)
    Public Property TMT_DEPOTS() As DbSet(Of TMT_DEPOTS)
    ''' <summary>
    ''' Add on a set only marks the entity as Added, and no INSERT runs yet. SaveChanges then sends
    ''' all pending inserts, updates and deletes in one transaction. If any statement fails, the
    ''' whole batch is rolled back and the exception reaches the caller.
    ''' </summary>
    Public Property TOB_OUTBOUND_TASKS() As DbSet(Of TOB_OUTBOUND_TASKS)
    Public Property TMT_ITEM_LISTS() As DbSet(Of TMT_ITEM_LISTS)
    Public Property TMT_ITEMS() As DbSet(Of TMT_ITEMS)
    Public Property TMT_LPNS_STATES() As DbSet(Of TMT_LPNS_STATES)
    Public Property TMT_OWNERS() As DbSet(Of TMT_OWNERS)
    Public Property TMT_PLANTS() As DbSet(Of TMT_PLANTS)
    Public Property TMT_PRINTER_USERS() As DbSet(Of TMT_PRINTER_USERS)
    Public Property TMT_PRINTERS() As DbSet(Of TMT_PRINTERS)
    Public Property TMT_STORES() As DbSet(Of TMT_STORES)
    Public Property TMT_TASK_TYPES() As DbSet(Of TMT_TASK_TYPES)
    Public Property TMT_TRAFFIC_CONTROL() As DbSet(Of TMT_TRAFFIC_CONTROL)
    Public Property TMT_TRUCKERS() As DbSet(Of TMT_TRUCKERS)
    Public Property TMT_UOM_TYPES() As DbSet(Of TMT_UOM_TYPES)
    Public Property TOB_OUTBOUNDTASK_PSLIPS() As DbSet(Of TOB_OUTBOUNDTASK_PSLIPS)
    Public Property TOB_PACKING_ORDERLINES() As DbSet(Of TOB_PACKING_ORDERLINES)
    Public Property TOB_PACKING_ORDERS() As DbSet(Of TOB_PACKING_ORDERS)
    Public Property TOB_PACKING_SLIPDETAIL() As DbSet(Of TOB_PACKING_SLIPDETAIL)
    Public Property TOB_PICKING_TASKS() As DbSet(Of TOB_PICKING_TASKS)
    Public Property TOB_PICKINGZONE_LINES() As DbSet(Of TOB_PICKINGZONE_LINES)
    Public Property TOB_PROCESS_LPNS() As DbSet(Of TOB_PROCESS_LPNS)
    Public Property TOB_PROCESS_ORDERLINES() As DbSet(Of TOB_PROCESS_ORDERLINES)
    Public Property TOB_PROCESSORDER_STATES() As DbSet(Of TOB_PROCESSORDER_STATES)
    Public Property TSC_DEPOT_MEMBERS() As DbSet(Of TSC_DEPOT_MEMBERS)
    Public Property TSC_OWNER_MEMBERS() As DbSet(Of TSC_OWNER_MEMBERS)
    Public Property TSC_USERS() As DbSet(Of TSC_USERS)

    ''' <summary>
    ''' These sets are declared exactly like the ones above. Nothing in this class marks a set as
    ''' read-only, so whether writes through a set succeed depends on how its entity type is mapped.
    ''' For listings that are only read, AsNoTracking on the query skips change tracking, and edits
    ''' to those rows are never saved by SaveChanges.
    ''' </summary>
    Public Property VIN_LPNITEMS_VO3() As DbSet(Of VIN_LPNITEMS_VO3)
    Public Property VMT_ITEMLIST_VALUES_VO1() As DbSet(Of VMT_ITEMLIST_VALUES_VO1)
    Public Property VOB_OUTBOUND_TASKS_VO4() As DbSet(Of VOB_OUTBOUND_TASKS_VO4)
    Public Property VRP_CONNECTED_USERS_VO2() As DbSet(Of VRP_CONNECTED_USERS_VO2)
    Public Property VRP_TMCONNECTED_USERS_VO3() As DbSet(Of VRP_TMCONNECTED_USERS_VO3)
    Public Property VSC_USERS_TASKS_VO1() As DbSet(Of VSC_USERS_TASKS_VO1)
    ''' <summary>
    ''' Declaration order has no effect on the model. It also does not decide the order of commands
    ''' in SaveChanges, which EF works out from the relationships between entity types.
    ''' </summary>
    Public Property TOB_PACKING_TASKS() As DbSet(Of TOB_PACKING_TASKS)

    Public Property VIN_OUTBOUND_PSL_LINES_VO2() As DbSet(Of VIN_OUTBOUND_PSL_LINES_VO2)
    Public Property VIN_OUTBOUND_PSL_LINES_VO3() As DbSet(Of VIN_OUTBOUND_PSL_LINES_VO3)
    Public Property VMT_TRAFFIC_CONTROL_VO1() As DbSet(Of VMT_TRAFFIC_CONTROL_VO1)
    Public Property VOB_PACKING_ORDERLINES_VO1() As DbSet(Of VOB_PACKING_ORDERLINES_VO1)
    Public Property VOB_PICKING_PROCESS_VO2() As DbSet(Of VOB_PICKING_PROCESS_VO2)
    Public Property VOB_PICKING_PROCESSLINES_VO1() As DbSet(Of VOB_PICKING_PROCESSLINES_VO1)
    Public Property VOB_PICKING_PROCESSLINES_VO2() As DbSet(Of VOB_PICKING_PROCESSLINES_VO2)
    Public Property VOB_PICKING_PROCESSLINES_VO3() As DbSet(Of VOB_PICKING_PROCESSLINES_VO3)
    Public Property VOB_PROCESS_OUTORDERLINES_VO2() As DbSet(Of VOB_PROCESS_OUTORDERLINES_VO2)

    ''' <summary>
    ''' EF takes the mapped table from the entity type and its mapping, not from the property name.
    ''' Renaming one of these properties therefore breaks callers that use the name but leaves the
    ''' table unchanged.
    ''' </summary>
    Public Property TOB_WAYBILLS_CONTENTTYPES() As DbSet(Of TOB_WAYBILLS_CONTENTTYPES)
    Public Property TOB_WAYBILLS_PACKINGSLIPS() As DbSet(Of TOB_WAYBILLS_PACKINGSLIPS)
    Public Property TOB_WAYBILLS_PAYMENTTYPES() As DbSet(Of TOB_WAYBILLS_PAYMENTTYPES)

    Public Property VIN_LPNS_VO6() As DbSet(Of VIN_LPNS_VO6)
    Public Property VOB_PACKING_TASKS_VO1() As DbSet(Of VOB_PACKING_TASKS_VO1)
    Public Property VOB_PROCESS_ORDERLINES_VO1() As DbSet(Of VOB_PROCESS_ORDERLINES_VO1)
    Public Property VIN_LPNITEMS_VO1() As DbSet(Of VIN_LPNITEMS_VO1)
    Public Property VIN_LPNS_VO3() As DbSet(Of VIN_LPNS_VO3)
    Public Property VOB_WAYBILLS_PACKINGSLIPS_VO1() As DbSet(Of VOB_WAYBILLS_PACKINGSLIPS_VO1)

    Public Property VOB_WAYBILLS_VO3() As DbSet(Of VOB_WAYBILLS_VO3)
    Public Property VOB_WAYBILLS_VO4() As DbSet(Of VOB_WAYBILLS_VO4)

    ''' <summary>
    ''' Types reachable only through navigation properties still become part of the model. Declaring
    ''' a set for a type only adds a direct query root for it.
    ''' </summary>
    Public Property TOB_WAYBILLS() As DbSet(Of TOB_WAYBILLS)
    Public Property TOB_WAYBILLS_LINES() As DbSet(Of TOB_WAYBILLS_LINES)

    Public Property VOB_WAYBILLS_LINES_VO2() As DbSet(Of VOB_WAYBILLS_LINES_VO2)
    Public Property VOB_WAYBILLS_VO1() As DbSet(Of VOB_WAYBILLS_VO1)
    Public Property VOB_WAYBILLS_VO2() As DbSet(Of VOB_WAYBILLS_VO2)
    Public Property VRP_TMCONNECTED_USERS_VO1() As DbSet(Of VRP_TMCONNECTED_USERS_VO1)
    Public Property VRP_TMCONNECTED_USERS_VO2() As DbSet(Of VRP_TMCONNECTED_USERS_VO2)
    Public Property TLY_TRAFFIC_AREAS() As DbSet(Of TLY_TRAFFIC_AREAS)
    Public Property VIN_LPNITEMS_VO4() As DbSet(Of VIN_LPNITEMS_VO4)
    Public Property VOB_PROCESS_REPLENISH_VO1() As DbSet(Of VOB_PROCESS_REPLENISH_VO1)
    Public Property TMT_CARRIER_TYPES() As DbSet(Of TMT_CARRIER_TYPES)
    Public Property VMT_CARRIER_TYPES_VO1() As DbSet(Of VMT_CARRIER_TYPES_VO1)
    Public Property VOB_OUT_PRO_ORDERLINES_VO1() As DbSet(Of VOB_OUT_PRO_ORDERLINES_VO1)
    Public Property TOB_PROCESS_ORDER_TYPES() As DbSet(Of TOB_PROCESS_ORDER_TYPES)
    Public Property VOB_PROCESS_ORDER_TYPES_VO1() As DbSet(Of VOB_PROCESS_ORDER_TYPES_VO1)
    Public Property VOB_STRATEGIES_VO1() As DbSet(Of VOB_STRATEGIES_VO1)
    Public Property TOB_PICKING_ZONE() As DbSet(Of TOB_PICKING_ZONE)
    Public Property VOB_PICKING_TASKS_VO1() As DbSet(Of VOB_PICKING_TASKS_VO1)
    Public Property TOB_PROCESS_ORDERS() As DbSet(Of TOB_PROCESS_ORDERS)
    Public Property VOB_WAYBILLS_LINES_VO1() As DbSet(Of VOB_WAYBILLS_LINES_VO1)
    ''' <summary>
    ''' Every set in one context shares a single identity map. Reading the same key twice, even
    ''' through different queries, returns the same instance. By default a later query does not
    ''' overwrite the unsaved edits on an entity that is already tracked.
    ''' </summary>
    Public Property TIN_LPNITEMS() As DbSet(Of TIN_LPNITEMS)
    Public Property TMT_CUSTOMERS() As DbSet(Of TMT_CUSTOMERS)
    Public Property VIN_LPN_BOOKINGS_VO2() As DbSet(Of VIN_LPN_BOOKINGS_VO2)
    Public Property TIN_LPN_BOOKINGS() As DbSet(Of TIN_LPN_BOOKINGS)
    Public Property VOB_PICKING_TASKLINES_VO4() As DbSet(Of VOB_PICKING_TASKLINES_VO4)
    Public Property TSC_GROUP_MEMBERS() As DbSet(Of TSC_GROUP_MEMBERS)
    Public Property TSC_GROUP_RESOURCES() As DbSet(Of TSC_GROUP_RESOURCES)
    Public Property TSC_RESOURCES() As DbSet(Of TSC_RESOURCES)
    Public Property VOB_PICKINGLINE_ITEMS_VO1() As DbSet(Of VOB_PICKINGLINE_ITEMS_VO1)
    Public Property VMT_CUSTOMERS_VO1() As DbSet(Of VMT_CUSTOMERS_VO1)
    Public Property VLY_RACK_POSITIONS_VO1() As DbSet(Of VLY_RACK_POSITIONS_VO1)
    Public Property TMT_INTERFACE_DS() As DbSet(Of TMT_INTERFACE_DS)
    Public Property TIB_INBOUND_ORDERS() As DbSet(Of TIB_INBOUND_ORDERS)
    Public Property TIB_INBOUND_ORDERS_PREVIEW() As DbSet(Of TIB_INBOUND_ORDERS_PREVIEW)
    Public Property VOB_OUTBOUND_ORDERLINES_VO2() As DbSet(Of VOB_OUTBOUND_ORDERLINES_VO2)
    Public Property TOB_ORDERPLANNING_LINES() As DbSet(Of TOB_ORDERPLANNING_LINES)
    Public Property TOB_ORDERPLANNING_TYPES() As DbSet(Of TOB_ORDERPLANNING_TYPES)
    Public Property TOB_ORDERS_PLANNING() As DbSet(Of TOB_ORDERS_PLANNING)
    Public Property VOB_ORDERS_PLANNING_VO1() As DbSet(Of VOB_ORDERS_PLANNING_VO1)
    Public Property VOB_PROCESS_ORDERLINES_VO2() As DbSet(Of VOB_PROCESS_ORDERLINES_VO2)
    Public Property RPT_OUTBOUNDLINES_PROCESS_VO1() As DbSet(Of RPT_OUTBOUNDLINES_PROCESS_VO1)
    Public Property TOB_PICKING_TASKLINES() As DbSet(Of TOB_PICKING_TASKLINES)
    Public Property VOB_OUTBOUND_TASKS_VO1() As DbSet(Of VOB_OUTBOUND_TASKS_VO1)
    Public Property VMT_LOADER_LOG_VO1() As DbSet(Of VMT_LOADER_LOG_VO1)
    Public Property TIN_PACKING_SLIPLINES() As DbSet(Of TIN_PACKING_SLIPLINES)
    Public Property VOB_ORDERPLANNING_LINES() As DbSet(Of VOB_ORDERPLANNING_LINES)
    Public Property TMT_DOCUMENT_FILES() As DbSet(Of TMT_DOCUMENT_FILES)
    Public Property VOB_PICKING_TASKLINES_LPNS_VO1() As DbSet(Of VOB_PICKING_TASKLINES_LPNS_VO1)
    Public Property VOB_PICKING_TASKLINES_VO1() As DbSet(Of VOB_PICKING_TASKLINES_VO1)
    Public Property VOB_PROCESS_ORDERS_VO1() As DbSet(Of VOB_PROCESS_ORDERS_VO1)
    ''' <summary>
    ''' If an entity type has no concurrency token mapped, two contexts that edit the same row both
    ''' succeed and the last SaveChanges wins. No error is raised for the lost update.
    ''' </summary>
    Public Property TOB_OUTBOUND_ORDERLINES() As DbSet(Of TOB_OUTBOUND_ORDERLINES)
    Public Property VOB_OUTBOUND_ORDERLINES_VO1() As DbSet(Of VOB_OUTBOUND_ORDERLINES_VO1)
    Public Property VIN_LPNITEMS_VO2() As DbSet(Of VIN_LPNITEMS_VO2)
    Public Property VIN_LPN_BOOKINGS_VO1() As DbSet(Of VIN_LPN_BOOKINGS_VO1)
    Public Property VIN_LPN_BOOKINGS_VO4() As DbSet(Of VIN_LPN_BOOKINGS_VO4)
    Public Property VMT_ITEMS_VO2() As DbSet(Of VMT_ITEMS_VO2)
    Public Property VMT_ITEMS_VO1() As DbSet(Of VMT_ITEMS_VO1)
    Public Property TMT_VEHICLE_TYPES() As DbSet(Of TMT_VEHICLE_TYPES)
    Public Property TIN_PACKING_SLIP() As DbSet(Of TIN_PACKING_SLIP)
    Public Property VOB_PICKING_TASKLINES_VO5() As DbSet(Of VOB_PICKING_TASKLINES_VO5)
    Public Property TMT_ITEM_TYPES() As DbSet(Of TMT_ITEM_TYPES)
    ''' <summary>
    ''' A query that uses a navigation property without Include loads the related rows lazily, with
    ''' one extra query per access if lazy loading is on. For example, reading the lines of 50
    ''' loaded orders in a loop sends 50 more SELECTs, while Include fetches them in the original
    ''' query.
    ''' </summary>
    Public Property TOB_OUTBOUND_ORDERS() As DbSet(Of TOB_OUTBOUND_ORDERS)
    Public Property VIN_OUTBOUND_PACKINGSLIP_VO1() As DbSet(Of VIN_OUTBOUND_PACKINGSLIP_VO1)
    Public Property TMT_OWNER_DEPOTS() As DbSet(Of TMT_OWNER_DEPOTS)
    Public Property TMT_OUTBOUND_TYPES() As DbSet(Of TMT_OUTBOUND_TYPES)
    Public Property VIN_PACKING_SLIPLINES_VO1() As DbSet(Of VIN_PACKING_SLIPLINES_VO1)
    Public Property VMT_QA_STATE_TYPES_VO1() As DbSet(Of VMT_QA_STATE_TYPES_VO1)
    Public Property VMT_QUALITY_STATES_VO1() As DbSet(Of VMT_QUALITY_STATES_VO1)
    Public Property VOB_OUTBOUND_TASKS_VO5() As DbSet(Of VOB_OUTBOUND_TASKS_VO5)
    Public Property VOB_OUTBOUND_ORDERS_VO1() As DbSet(Of VOB_OUTBOUND_ORDERS_VO1)
    Public Property VOB_OUTBOUND_ORDERLINES_VO6() As DbSet(Of VOB_OUTBOUND_ORDERLINES_VO6)
    Public Property VMT_TASKS_VO1() As DbSet(Of VMT_TASKS_VO1)
    Public Property VMT_TASKS_VO2() As DbSet(Of VMT_TASKS_VO2)
    Public Property VOB_OUTBOUND_PACKINGSLIP_VO1() As DbSet(Of VOB_OUTBOUND_PACKINGSLIP_VO1)
    Public Property VOB_OUT_PACKINGSLIP_FULL_VO1() As DbSet(Of VOB_OUT_PACKINGSLIP_FULL_VO1)
    Public Property VOB_PICKING_TASKLINES_VO6() As DbSet(Of VOB_PICKING_TASKLINES_VO6)
    Public Property VOB_OUTBOUND_TASKS_VO3() As DbSet(Of VOB_OUTBOUND_TASKS_VO3)
    ''' <summary>
    ''' Aggregates are translated to SQL and not computed in memory. Count() on this set returns the
    ''' number, say 42, from a single COUNT query without loading any rows. ToList().Count would
    ''' first load and track all 42 entities.
    ''' </summary>
    Public Property VOB_PICKING_TASKS_VO3() As DbSet(Of VOB_PICKING_TASKS_VO3)

End Class
