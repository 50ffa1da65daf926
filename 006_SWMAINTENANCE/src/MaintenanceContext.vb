' Provides the Entity Framework unit of work for the maintenance program: a DbContext that loads
' its model from the metadata named by the MaintenanceContext connection string rather than
' building it from the classes. Callers create an instance, query or change rows through the typed
' DbSet properties, and persist changes with the inherited SaveChanges. All sets on one instance
' share one connection and one change tracker, so entities loaded through different sets can be
' related and saved together. Because the class is partial, other declarations of
' MaintenanceContext can add members to the same type.
Imports System.Data.Common
Imports System.Data.Entity
Imports System.Data.Entity.Core
Imports System.Data.Entity.Core.Common
Imports System.Data.Entity.Core.EntityClient
Imports System.Data.Entity.Core.Metadata.Edm
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Infrastructure
Imports System.Data.SqlClient
Imports System.Linq.Expressions
Imports SW_MAINTENANCE.SWEXCEPTIONS

Partial Public Class MaintenanceContext
    Inherits DbContext

#Region "Automatic Code"
#Region "Constructor"
    ''' <summary>
    ''' Constructor de la clase, se debe indicar el nombre del ConnectionString usado
    ''' </summary>
    Public Sub New()
        ' The "name=" prefix makes DbContext look the value up only among the application's
        ' configured connection strings under that key, instead of treating it as a database name
        ' or raw connection string. If no entry called MaintenanceContext exists, constructing the
        ' context throws rather than falling back to a default database. The entry must therefore
        ' be present in the configuration of every executable that uses this class.
        MyBase.New("name=MaintenanceContext")
    End Sub
#End Region

#Region "Methods"
    ''' <summary>
    ''' Metodo predeterminado de EF
    ''' </summary>
    Protected Overrides Sub OnModelCreating(modelBuilder As DbModelBuilder)
        ' Entity Framework calls this only when it must build the model from the classes by
        ' convention, which happens when the connection string is a plain provider string with no
        ' model metadata. Throwing here turns that misconfiguration into an explicit error on
        ' first use, instead of letting a convention-built model silently disagree with the
        ' existing tables and mappings.
        Throw New UnintentionalCodeFirstException()
    End Sub
#End Region

#Region "Properties"

    ''' <summary>
    ''' Every set has a public setter, so DbContext assigns each one a live DbSet when the instance
    ''' is constructed and no explicit initialization is needed. The element type must belong to the
    ''' loaded model; otherwise the first query or Add against that set throws because the type is
    ''' not part of the context's model.
    ''' </summary>
    Public Property TMT_CITIES As DbSet(Of TMT_CITIES)
    Public Property TMT_PLANTS As DbSet(Of TMT_PLANTS)
    Public Property VMT_QA_STATE_TYPES_VO1 As DbSet(Of VMT_QA_STATE_TYPES_VO1)
    Public Property VMT_EXPN_MARGIN_CUSTOMER_VO1 As DbSet(Of VMT_EXPN_MARGIN_CUSTOMER_VO1)
    Public Property VMT_EXPN_MARGIN_CST_ITM_VO1 As DbSet(Of VMT_EXPN_MARGIN_CST_ITM_VO1)
    Public Property VMT_ITEM_FIELDS_VO1 As DbSet(Of VMT_ITEM_FIELDS_VO1)
    Public Property VMT_ITEM_LISTS_VO1 As DbSet(Of VMT_ITEM_LISTS_VO1)
    Public Property VMT_ITEM_TYPES_VO1 As DbSet(Of VMT_ITEM_TYPES_VO1)
    Public Property VMT_ITEMLIST_VALUES_VO1 As DbSet(Of VMT_ITEMLIST_VALUES_VO1)
    Public Property VIN_ITEM_KARDEX_VO1 As DbSet(Of VIN_ITEM_KARDEX_VO1)
    Public Property VIN_UOMS_VO1 As DbSet(Of VIN_UOMS_VO1)
    Public Property VMT_ITEM_AUDIT_VO1 As DbSet(Of VMT_ITEM_AUDIT_VO1)
    Public Property VMT_ITEM_EANS_VO1 As DbSet(Of VMT_ITEM_EANS_VO1)
    Public Property VMT_EANS_VO1 As DbSet(Of VMT_EANS_VO1)
    Public Property VMT_EAN_STRUCTURE_LINES_VO1 As DbSet(Of VMT_EAN_STRUCTURE_LINES_VO1)
    Public Property VMT_EAN_STRUCTURE_OBJECTS_VO1 As DbSet(Of VMT_EAN_STRUCTURE_OBJECTS_VO1)
    Public Property VMT_EAN_STRUCTURE_VO1 As DbSet(Of VMT_EAN_STRUCTURE_VO1)
    Public Property VMT_LOADER_LOG_VO1 As DbSet(Of VMT_LOADER_LOG_VO1)
    Public Property VMT_TASK_TYPE_VO1 As DbSet(Of VMT_TASK_TYPE_VO1)
    Public Property VMT_RATING_TASKS_VO1 As DbSet(Of VMT_RATING_TASKS_VO1)
    Public Property VMT_RATING_TYPES_VO1 As DbSet(Of VMT_RATING_TYPES_VO1)
    Public Property VMT_RATING_DEPOTS_VO1 As DbSet(Of VMT_RATING_DEPOTS_VO1)
    Public Property TMT_RESTRICTION_ATTRIBUTES As DbSet(Of TMT_RESTRICTION_ATTRIBUTES)
    Public Property TMT_RESTRICTION_CONJUCTIONS As DbSet(Of TMT_RESTRICTION_CONJUCTIONS)
    Public Property TMT_RESTRICTION_DATATYPES As DbSet(Of TMT_RESTRICTION_DATATYPES)
    Public Property TMT_RESTRICTION_OBJECTS As DbSet(Of TMT_RESTRICTION_OBJECTS)
    Public Property TMT_RESTRICTION_OPERANDS As DbSet(Of TMT_RESTRICTION_OPERANDS)
    Public Property TMT_RESTRICTION_OPERANDTYPES As DbSet(Of TMT_RESTRICTION_OPERANDTYPES)
    Public Property TMT_RESTRICTION_OPERATORS As DbSet(Of TMT_RESTRICTION_OPERATORS)
    Public Property TMT_RESTRICTION_SORTCRITERIA As DbSet(Of TMT_RESTRICTION_SORTCRITERIA)
    Public Property TMT_TASK_TYPES As DbSet(Of TMT_TASK_TYPES)
    Public Property VMT_RESTRICTION_OBJECTS_VO1 As DbSet(Of VMT_RESTRICTION_OBJECTS_VO1)
    Public Property VMT_REST_ATTRIBUTES_VO1 As DbSet(Of VMT_REST_ATTRIBUTES_VO1)
    Public Property VMT_REST_OPERANDS_VO1 As DbSet(Of VMT_REST_OPERANDS_VO1)
    Public Property VMT_REST_OPERANDTYPES_VO1 As DbSet(Of VMT_REST_OPERANDTYPES_VO1)
    ''' <summary>
    ''' Sets that share a stem but end in VO1 or VO2, like the two restriction-object sets, are
    ''' distinct entity types. An object loaded through one is tracked independently of rows read
    ''' through the other, and neither sees the other's unsaved changes.
    ''' </summary>
    Public Property VMT_RESTRICTION_OBJECTS_VO2 As DbSet(Of VMT_RESTRICTION_OBJECTS_VO2)
    Public Property TMT_STRATEGIES As DbSet(Of TMT_STRATEGIES)
    Public Property VMT_STRATEGIES_VO1 As DbSet(Of VMT_STRATEGIES_VO1)
    Public Property TMT_RULE_QUANTITY_FUNCTIONS As DbSet(Of TMT_RULE_QUANTITY_FUNCTIONS)
    Public Property VMT_CARRIER_TYPES_VO1 As DbSet(Of VMT_CARRIER_TYPES_VO1)
    Public Property VMT_ITEMFIELDS_DETAIL_VO1 As DbSet(Of VMT_ITEMFIELDS_DETAIL_VO1)
    Public Property TMT_TASKTYPES_CONFIG As DbSet(Of TMT_TASKTYPES_CONFIG)
    Public Property TLY_PLATFORMS As DbSet(Of TLY_PLATFORMS)
    Public Property TLY_TRAFFIC_AREAS As DbSet(Of TLY_TRAFFIC_AREAS)
    Public Property TLY_LOCATION_TYPES As DbSet(Of TLY_LOCATION_TYPES)
    Public Property TLY_PLATFORMS_AREAS As DbSet(Of TLY_PLATFORMS_AREAS)
    Public Property TLY_SECTIONS As DbSet(Of TLY_SECTIONS)
    Public Property VMT_ASSEMBLIES_VO1 As DbSet(Of VMT_ASSEMBLIES_VO1)
    Public Property VMT_MENUITEM_TYPES_VO1 As DbSet(Of VMT_MENUITEM_TYPES_VO1)
    Public Property VMT_ITEM_CYCLE_COUNTING_VO1 As DbSet(Of VMT_ITEM_CYCLE_COUNTING_VO1)
    Public Property VMT_SCHDLR_FREQUENCIES_VO1 As DbSet(Of VMT_SCHDLR_FREQUENCIES_VO1)
    Public Property VMT_REST_SORTCRITERIA_VO1 As DbSet(Of VMT_REST_SORTCRITERIA_VO1)
    Public Property VMT_TASKTYPES_CONFIG_VO1 As DbSet(Of VMT_TASKTYPES_CONFIG_VO1)
    Public Property VMT_EXPN_MARGIN_ITEMS_VO1 As DbSet(Of VMT_EXPN_MARGIN_ITEMS_VO1)
    Public Property VOB_PROCESS_ORDER_TYPES_VO1 As DbSet(Of VOB_PROCESS_ORDER_TYPES_VO1)
    Public Property VOB_STRATEGY_LINES_VO1 As DbSet(Of VOB_STRATEGY_LINES_VO1)
    Public Property TOB_STRATEGY_LINES As DbSet(Of TOB_STRATEGY_LINES)
    Public Property VMT_INTERFACE_PROCESS_VO1 As DbSet(Of VMT_INTERFACE_PROCESS_VO1)
    Public Property VMT_INTERFACES_VO1 As DbSet(Of VMT_INTERFACES_VO1)
    Public Property VMT_INTERFACE_PRC_RESULTS_VO1 As DbSet(Of VMT_INTERFACE_PRC_RESULTS_VO1)
    Public Property VMT_INTERFACE_LOGS_VO1 As DbSet(Of VMT_INTERFACE_LOGS_VO1)
    ''' <summary>
    ''' The order of these declarations has no effect on the model or on queries. A set can be added
    ''' or removed anywhere in this region, as long as its type exists in the model the connection
    ''' string points to.
    ''' </summary>
    Public Property TOB_STRATEGIES As DbSet(Of TOB_STRATEGIES)
    Public Property VOB_STRATEGIES_VO1 As DbSet(Of VOB_STRATEGIES_VO1)
    Public Property VMT_PICK_LABEL_TYPES_VO1 As DbSet(Of VMT_PICK_LABEL_TYPES_VO1)
    Public Property TMT_RULES As DbSet(Of TMT_RULES)
    Public Property VMT_RULES_VO1 As DbSet(Of VMT_RULES_VO1)
    Public Property VMT_STRATEGY_RULES_VO1 As DbSet(Of VMT_STRATEGY_RULES_VO1)
    Public Property TMT_RESTRICTIONS As DbSet(Of TMT_RESTRICTIONS)
    Public Property VMT_RESTRICTIONS_VO1 As DbSet(Of VMT_RESTRICTIONS_VO1)
    Public Property VMT_ITEM_COMPONENTS_VO1 As DbSet(Of VMT_ITEM_COMPONENTS_VO1)
    Public Property TMT_STRATEGY_RULES As DbSet(Of TMT_STRATEGY_RULES)
    Public Property VIN_REPLENISH_LOCATIONS_VO2 As DbSet(Of VIN_REPLENISH_LOCATIONS_VO2)
    Public Property TMT_EXPN_MARGIN_ITEM_TYPES As DbSet(Of TMT_EXPN_MARGIN_ITEM_TYPES)
    Public Property VMT_EXPN_MARGIN_ITEM_TYPES_VO1 As DbSet(Of VMT_EXPN_MARGIN_ITEM_TYPES_VO1)
    Public Property VMT_ITEM_CATEGORIES_VO2 As DbSet(Of VMT_ITEM_CATEGORIES_VO2)
    Public Property TMT_INTERFACE_DS As DbSet(Of TMT_INTERFACE_DS)
    Public Property VLY_RACK_POSITIONS_VO1 As DbSet(Of VLY_RACK_POSITIONS_VO1)
    Public Property TOB_OUTBOUNDTASK_TYPES As DbSet(Of TOB_OUTBOUNDTASK_TYPES)
    Public Property VMT_MENU_ITEMS_VO1 As DbSet(Of VMT_MENU_ITEMS_VO1)
    Public Property TMT_RULE_SORTCRITERIA As DbSet(Of TMT_RULE_SORTCRITERIA)
    Public Property VMT_RULE_SORTCRITERIA_VO1 As DbSet(Of VMT_RULE_SORTCRITERIA_VO1)
    Public Property TMT_INBOUND_WORKS As DbSet(Of TMT_INBOUND_WORKS)
    Public Property VMT_ITEMINBOUND_WORKS_VO2 As DbSet(Of VMT_ITEMINBOUND_WORKS_VO2)
    Public Property TOB_PROCESS_ORDER_TYPES As DbSet(Of TOB_PROCESS_ORDER_TYPES)
    Public Property TMT_OWNER_DEPOTS As DbSet(Of TMT_OWNER_DEPOTS)
    Public Property VMT_OWNER_DEPOTS_VO1 As DbSet(Of VMT_OWNER_DEPOTS_VO1)
    Public Property TMT_VEHICLE_TYPES As DbSet(Of TMT_VEHICLE_TYPES)
    Public Property TMT_DEPOTS As DbSet(Of TMT_DEPOTS)
    Public Property TMT_OWNERS As DbSet(Of TMT_OWNERS)
    Public Property TMT_BRANDS As DbSet(Of TMT_BRANDS)
    Public Property VMT_BRANDS_VO1 As DbSet(Of VMT_BRANDS_VO1)
    Public Property VMT_ITEM_UOMS_V02 As DbSet(Of VMT_ITEM_UOMS_V02)
    Public Property VMT_ITEM_UOMS_VO1 As DbSet(Of VMT_ITEM_UOMS_VO1)
    Public Property TMT_PRINTER_USERS As DbSet(Of TMT_PRINTER_USERS)
    Public Property TMT_PRINTERS As DbSet(Of TMT_PRINTERS)
    Public Property TSC_USERS As DbSet(Of TSC_USERS)
    Public Property VMT_QUALITY_STATES_VO1 As DbSet(Of VMT_QUALITY_STATES_VO1)
    Public Property TMT_ITEM_CATEGORIES As DbSet(Of TMT_ITEM_CATEGORIES)
    Public Property VMT_ITEM_CATEGORIES_VO1 As DbSet(Of VMT_ITEM_CATEGORIES_VO1)
    ''' <summary>
    ''' Queries through these sets return tracked entities by default. Loading many rows, for
    ''' example from the item set, keeps every returned object in the change tracker for the life of
    ''' the context unless the query uses AsNoTracking. Short-lived instances avoid this growth.
    ''' </summary>
    Public Property VMT_ITEMS_VO1 As DbSet(Of VMT_ITEMS_VO1)
    Public Property VMT_PROVIDERS_VO1 As DbSet(Of VMT_PROVIDERS_VO1)
#End Region

#End Region

End Class
