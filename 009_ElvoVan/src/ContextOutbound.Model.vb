' Exposes an Entity Framework 6 database context whose model comes from a prebuilt mapping rather
' than from code conventions. Constructing it looks up a named connection string, and Entity
' Framework then fills every public DbSet property, one per mapped entity type, so callers can
' query and change rows through them. Changes made through any of these sets are tracked by the
' one context instance and written together when SaveChanges is called on it. OnModelCreating is
' set to fail, so the context works only when the connection string carries the model metadata.
Imports System.Data.Entity
Imports System.Data.Entity.Infrastructure

Partial Public Class ContextOutbound
    Inherits DbContext

    ' Your context has been configured to use a 'ContextOutbound' connection string from your application's 
    ' configuration file (App.config or Web.config).
    ' 
    ' If you wish to target a different database and/or database provider, modify the 'ContextOutbound' 
    ' connection string in the application configuration file.
    Public Sub New()
        ' The "name=" form makes Entity Framework require that entry in the configuration file; if
        ' it is missing, creating the context fails with an exception instead of falling back to a
        ' database chosen by convention.
        MyBase.New("name=ContextOutbound")
    End Sub

    ''' <summary>
    ''' Entity Framework calls this only when it has to build the model by Code First conventions,
    ''' which happens when the connection string is a plain provider string without model metadata.
    ''' </summary>
    Protected Overrides Sub OnModelCreating(modelBuilder As DbModelBuilder)
        ' Throwing here stops a model inferred from the classes from being used against the
        ' database; the way to get past it is an EntityClient connection string that points at the
        ' model metadata.
        Throw New UnintentionalCodeFirstException()
    End Sub
    ''' <summary>
    ''' DbContext assigns each of these publicly settable DbSet properties when the context is
    ''' constructed, so they are not Nothing afterwards and callers never create them. A context
    ''' instance is not meant to be shared across threads and should be disposed after use, since it
    ''' holds the tracked entities and manages the database connection.
    ''' </summary>
    Public Property TIN_LPNS As DbSet(Of TIN_LPNS)
    Public Property TIN_UOMS As DbSet(Of TIN_UOMS)
    Public Property TLY_LANES As DbSet(Of TLY_LANES)
    Public Property TMT_CITIES As DbSet(Of TMT_CITIES)
    Public Property TMT_COUNTRIES As DbSet(Of TMT_COUNTRIES)
    Public Property TMT_DEPARTMENTS As DbSet(Of TMT_DEPARTMENTS)
    Public Property TMT_OUTBOUNDORDER_STATES As DbSet(Of TMT_OUTBOUNDORDER_STATES)
    Public Property TMT_TASKS As DbSet(Of TMT_TASKS)
    Public Property TLY_LOCATION_STATES As DbSet(Of TLY_LOCATION_STATES)
    Public Property TLY_PLATFORMS As DbSet(Of TLY_PLATFORMS)
    Public Property TLY_PLATFORMS_AREAS As DbSet(Of TLY_PLATFORMS_AREAS)
    Public Property TLY_RACK_POSITIONS As DbSet(Of TLY_RACK_POSITIONS)
    Public Property TLY_SECTIONS As DbSet(Of TLY_SECTIONS)
    Public Property TMT_CARRIERS As DbSet(Of TMT_CARRIERS)
    Public Property TMT_CASES As DbSet(Of TMT_CASES)
    Public Property TMT_DEPOTS As DbSet(Of TMT_DEPOTS)
    Public Property TOB_OUTBOUND_TASKS As DbSet(Of TOB_OUTBOUND_TASKS)
    Public Property TMT_ITEM_LISTS As DbSet(Of TMT_ITEM_LISTS)
    Public Property TMT_ITEMS As DbSet(Of TMT_ITEMS)
    Public Property TMT_LPNS_STATES As DbSet(Of TMT_LPNS_STATES)
    Public Property TMT_OWNERS As DbSet(Of TMT_OWNERS)
    Public Property TMT_PLANTS As DbSet(Of TMT_PLANTS)
    Public Property TMT_PRINTER_USERS As DbSet(Of TMT_PRINTER_USERS)
    Public Property TMT_PRINTERS As DbSet(Of TMT_PRINTERS)
    Public Property TMT_STORES As DbSet(Of TMT_STORES)
    Public Property TMT_TASK_TYPES As DbSet(Of TMT_TASK_TYPES)
    Public Property TMT_TRAFFIC_CONTROL As DbSet(Of TMT_TRAFFIC_CONTROL)
    Public Property TMT_TRUCKERS As DbSet(Of TMT_TRUCKERS)
    Public Property TMT_UOM_TYPES As DbSet(Of TMT_UOM_TYPES)
    Public Property TOB_OUTBOUNDTASK_PSLIPS As DbSet(Of TOB_OUTBOUNDTASK_PSLIPS)
    Public Property TOB_PACKING_ORDERLINES As DbSet(Of TOB_PACKING_ORDERLINES)
    Public Property TOB_PACKING_ORDERS As DbSet(Of TOB_PACKING_ORDERS)
    Public Property TOB_PACKING_SLIPDETAIL As DbSet(Of TOB_PACKING_SLIPDETAIL)
    Public Property TOB_PICKING_TASKS As DbSet(Of TOB_PICKING_TASKS)
    Public Property TOB_PICKINGZONE_LINES As DbSet(Of TOB_PICKINGZONE_LINES)
    Public Property TOB_PROCESS_LPNS As DbSet(Of TOB_PROCESS_LPNS)
    Public Property TOB_PROCESS_ORDERLINES As DbSet(Of TOB_PROCESS_ORDERLINES)
    Public Property TOB_PROCESSORDER_STATES As DbSet(Of TOB_PROCESSORDER_STATES)
    Public Property TSC_DEPOT_MEMBERS As DbSet(Of TSC_DEPOT_MEMBERS)
    Public Property TSC_OWNER_MEMBERS As DbSet(Of TSC_OWNER_MEMBERS)
    Public Property TSC_USERS As DbSet(Of TSC_USERS)
    ''' <summary>
    ''' Queries written against these sets are composed as LINQ expressions and sent to the database
    ''' only when enumerated, for example by ToList, First or a For Each loop.
    ''' </summary>
    Public Property VIN_LPNITEMS_VO3 As DbSet(Of VIN_LPNITEMS_VO3)
    Public Property VMT_ITEMLIST_VALUES_VO1 As DbSet(Of VMT_ITEMLIST_VALUES_VO1)
    Public Property VOB_OUTBOUND_TASKS_VO4 As DbSet(Of VOB_OUTBOUND_TASKS_VO4)
    Public Property VRP_CONNECTED_USERS_VO2 As DbSet(Of VRP_CONNECTED_USERS_VO2)
    Public Property VRP_TMCONNECTED_USERS_VO3 As DbSet(Of VRP_TMCONNECTED_USERS_VO3)
    Public Property VSC_USERS_TASKS_VO1 As DbSet(Of VSC_USERS_TASKS_VO1)
    ''' <summary>
    ''' Entities added, modified or removed through a set are held in memory by this context and
    ''' reach the database only on SaveChanges, so discarding the context without saving drops those
    ''' changes.
    ''' </summary>
    Public Property TOB_PACKING_TASKS As DbSet(Of TOB_PACKING_TASKS)
    Public Property VIN_OUTBOUND_PSL_LINES_VO2 As DbSet(Of VIN_OUTBOUND_PSL_LINES_VO2)
    Public Property VIN_OUTBOUND_PSL_LINES_VO3 As DbSet(Of VIN_OUTBOUND_PSL_LINES_VO3)
    Public Property VMT_TRAFFIC_CONTROL_VO1 As DbSet(Of VMT_TRAFFIC_CONTROL_VO1)
    Public Property VOB_PACKING_ORDERLINES_VO1 As DbSet(Of VOB_PACKING_ORDERLINES_VO1)
    Public Property VOB_PICKING_PROCESS_VO2 As DbSet(Of VOB_PICKING_PROCESS_VO2)
    Public Property VOB_PICKING_PROCESSLINES_VO1 As DbSet(Of VOB_PICKING_PROCESSLINES_VO1)
    Public Property VOB_PICKING_PROCESSLINES_VO2 As DbSet(Of VOB_PICKING_PROCESSLINES_VO2)
    Public Property VOB_PICKING_PROCESSLINES_VO3 As DbSet(Of VOB_PICKING_PROCESSLINES_VO3)
    Public Property VOB_PROCESS_OUTORDERLINES_VO2 As DbSet(Of VOB_PROCESS_OUTORDERLINES_VO2)
    Public Property TOB_WAYBILLS_CONTENTTYPES As DbSet(Of TOB_WAYBILLS_CONTENTTYPES)
    Public Property TOB_WAYBILLS_PACKINGSLIPS As DbSet(Of TOB_WAYBILLS_PACKINGSLIPS)
    Public Property TOB_WAYBILLS_PAYMENTTYPES As DbSet(Of TOB_WAYBILLS_PAYMENTTYPES)
    Public Property VIN_LPNS_VO6 As DbSet(Of VIN_LPNS_VO6)
    Public Property VOB_PACKING_TASKS_VO1 As DbSet(Of VOB_PACKING_TASKS_VO1)
    Public Property VOB_PROCESS_ORDERLINES_VO1 As DbSet(Of VOB_PROCESS_ORDERLINES_VO1)
    Public Property VIN_LPNITEMS_VO1 As DbSet(Of VIN_LPNITEMS_VO1)
    Public Property VIN_LPNS_VO3 As DbSet(Of VIN_LPNS_VO3)
    Public Property VOB_WAYBILLS_PACKINGSLIPS_VO1 As DbSet(Of VOB_WAYBILLS_PACKINGSLIPS_VO1)
    Public Property VOB_WAYBILLS_VO3 As DbSet(Of VOB_WAYBILLS_VO3)
    Public Property VOB_WAYBILLS_VO4 As DbSet(Of VOB_WAYBILLS_VO4)
    Public Property TOB_WAYBILLS As DbSet(Of TOB_WAYBILLS)
    Public Property TOB_WAYBILLS_LINES As DbSet(Of TOB_WAYBILLS_LINES)
    Public Property VOB_WAYBILLS_LINES_VO2 As DbSet(Of VOB_WAYBILLS_LINES_VO2)
    Public Property VOB_WAYBILLS_VO1 As DbSet(Of VOB_WAYBILLS_VO1)
    Public Property VOB_WAYBILLS_VO2 As DbSet(Of VOB_WAYBILLS_VO2)
    Public Property VRP_TMCONNECTED_USERS_VO1 As DbSet(Of VRP_TMCONNECTED_USERS_VO1)
    Public Property VRP_TMCONNECTED_USERS_VO2 As DbSet(Of VRP_TMCONNECTED_USERS_VO2)
    Public Property TLY_TRAFFIC_AREAS As DbSet(Of TLY_TRAFFIC_AREAS)
    Public Property VIN_LPNITEMS_VO4 As DbSet(Of VIN_LPNITEMS_VO4)
    Public Property VOB_PROCESS_REPLENISH_VO1 As DbSet(Of VOB_PROCESS_REPLENISH_VO1)
    Public Property TMT_CARRIER_TYPES As DbSet(Of TMT_CARRIER_TYPES)
    Public Property VMT_CARRIER_TYPES_VO1 As DbSet(Of VMT_CARRIER_TYPES_VO1)
    Public Property VOB_OUT_PRO_ORDERLINES_VO1 As DbSet(Of VOB_OUT_PRO_ORDERLINES_VO1)
    Public Property TOB_PROCESS_ORDER_TYPES As DbSet(Of TOB_PROCESS_ORDER_TYPES)
    Public Property VOB_PROCESS_ORDER_TYPES_VO1 As DbSet(Of VOB_PROCESS_ORDER_TYPES_VO1)
    Public Property VOB_STRATEGIES_VO1 As DbSet(Of VOB_STRATEGIES_VO1)
    Public Property TOB_PICKING_ZONE As DbSet(Of TOB_PICKING_ZONE)
    Public Property VOB_PICKING_TASKS_VO1 As DbSet(Of VOB_PICKING_TASKS_VO1)
    Public Property TOB_PROCESS_ORDERS As DbSet(Of TOB_PROCESS_ORDERS)
    Public Property VOB_WAYBILLS_LINES_VO1 As DbSet(Of VOB_WAYBILLS_LINES_VO1)
    ''' <summary>
    ''' The order in which the sets are declared has no effect on mapping or queries, so a newly
    ''' mapped entity type can have its set added anywhere in the list.
    ''' </summary>
    Public Property TIN_LPNITEMS As DbSet(Of TIN_LPNITEMS)


End Class
