' Exposes the entity sets of MaintenanceContext, an Entity Framework DbContext, as public
' read-write DbSet properties, one per entity type, laid out in Group and Modificaciones regions
' that only arrange the source and change nothing at run time. When the context is constructed,
' DbContext finds its public settable DbSet properties and assigns each one a set. Callers
' therefore use these properties directly for LINQ queries, Add and Remove. Queries read the
' database when enumerated, while added, changed or removed entities are written only when
' SaveChanges runs on the same context instance.
#Region " Imports "

Imports System.Data.Entity
Imports System.ComponentModel.DataAnnotations.Schema

#End Region

Partial Public Class MaintenanceContext
    Inherits DbContext

#Region " DbSets "

#Region " Group 2 "

    ''' <summary>
    ''' Overloads only has an effect when an inherited member shares the name, and DbContext has
    ''' none of these names. So each line is just a new auto-implemented property whose backing
    ''' field the context fills when it is created.
    ''' </summary>
    Public Overloads Property TMT_PLANTS As DbSet(Of TMT_PLANTS)
    ''' <summary>
    ''' Nothing in this class assigns these properties; the public setter is what lets the context
    ''' fill them, so each one keeps it.
    ''' </summary>
    Public Overloads Property VMT_QA_STATE_TYPES_VO1 As DbSet(Of VMT_QA_STATE_TYPES_VO1)

    ' Modificaciones EXPN
    Public Overloads Property VMT_EXPN_MARGIN_CUSTOMER_VO1 As DbSet(Of VMT_EXPN_MARGIN_CUSTOMER_VO1)
    Public Overloads Property VMT_EXPN_MARGIN_CST_ITM_VO1 As DbSet(Of VMT_EXPN_MARGIN_CST_ITM_VO1)
    Public Overloads Property VMT_ITEM_FIELDS_VO1 As DbSet(Of VMT_ITEM_FIELDS_VO1)
    Public Overloads Property VMT_ITEM_LISTS_VO1 As DbSet(Of VMT_ITEM_LISTS_VO1)
    Public Overloads Property VMT_ITEM_TYPES_VO1 As DbSet(Of VMT_ITEM_TYPES_VO1)
    Public Overloads Property VMT_ITEMLIST_VALUES_VO1 As DbSet(Of VMT_ITEMLIST_VALUES_VO1)
    Public Overloads Property VIN_ITEM_KARDEX_VO1 As DbSet(Of VIN_ITEM_KARDEX_VO1)
    Public Overloads Property VIN_UOMS_VO1 As DbSet(Of VIN_UOMS_VO1)
    Public Overloads Property VMT_ITEM_AUDIT_VO1 As DbSet(Of VMT_ITEM_AUDIT_VO1)
    Public Overloads Property VMT_ITEM_EANS_VO1 As DbSet(Of VMT_ITEM_EANS_VO1)
    Public Overloads Property VMT_EANS_VO1 As DbSet(Of VMT_EANS_VO1)
    Public Overloads Property VMT_EAN_STRUCTURE_LINES_VO1 As DbSet(Of VMT_EAN_STRUCTURE_LINES_VO1)
    Public Overloads Property VMT_EAN_STRUCTURE_OBJECTS_VO1 As DbSet(Of VMT_EAN_STRUCTURE_OBJECTS_VO1)
    Public Overloads Property VMT_EAN_STRUCTURE_VO1 As DbSet(Of VMT_EAN_STRUCTURE_VO1)

    Public Overloads Property VMT_LOADER_LOG_VO1 As DbSet(Of VMT_LOADER_LOG_VO1)

#Region " View Objects "

    ''' <summary>
    ''' Each set is typed by its own entity class, so a query through VMT_TASK_TYPE_VO1 returns only
    ''' that class and never rows of TMT_TASK_TYPES declared further down.
    ''' </summary>
    Public Overloads Property VMT_TASK_TYPE_VO1 As DbSet(Of VMT_TASK_TYPE_VO1)
    Public Overloads Property VMT_RATING_TASKS_VO1 As DbSet(Of VMT_RATING_TASKS_VO1)
    Public Overloads Property VMT_RATING_TYPES_VO1 As DbSet(Of VMT_RATING_TYPES_VO1)
    Public Overloads Property VMT_RATING_DEPOTS_VO1 As DbSet(Of VMT_RATING_DEPOTS_VO1)

#End Region

#End Region

#Region " Group 3 "

    ''' <summary>
    ''' These eight sets are queried separately, but they share one change tracker. A single
    ''' SaveChanges call writes the pending changes from all of them, and from every other set of
    ''' the same context, together.
    ''' </summary>
    Public Overloads Property TMT_RESTRICTION_ATTRIBUTES As DbSet(Of TMT_RESTRICTION_ATTRIBUTES)
    Public Overloads Property TMT_RESTRICTION_CONJUCTIONS As DbSet(Of TMT_RESTRICTION_CONJUCTIONS)
    Public Overloads Property TMT_RESTRICTION_DATATYPES As DbSet(Of TMT_RESTRICTION_DATATYPES)
    Public Overloads Property TMT_RESTRICTION_OBJECTS As DbSet(Of TMT_RESTRICTION_OBJECTS)
    Public Overloads Property TMT_RESTRICTION_OPERANDS As DbSet(Of TMT_RESTRICTION_OPERANDS)
    Public Overloads Property TMT_RESTRICTION_OPERANDTYPES As DbSet(Of TMT_RESTRICTION_OPERANDTYPES)
    Public Overloads Property TMT_RESTRICTION_OPERATORS As DbSet(Of TMT_RESTRICTION_OPERATORS)
    Public Overloads Property TMT_RESTRICTION_SORTCRITERIA As DbSet(Of TMT_RESTRICTION_SORTCRITERIA)

#Region " View Objects "

    Public Overloads Property TMT_TASK_TYPES As DbSet(Of TMT_TASK_TYPES)
    Public Overloads Property VMT_RESTRICTION_OBJECTS_VO1 As DbSet(Of VMT_RESTRICTION_OBJECTS_VO1)
    Public Overloads Property VMT_REST_ATTRIBUTES_VO1 As DbSet(Of VMT_REST_ATTRIBUTES_VO1)
    Public Overloads Property VMT_REST_OPERANDS_VO1 As DbSet(Of VMT_REST_OPERANDS_VO1)
    Public Overloads Property VMT_REST_OPERANDTYPES_VO1 As DbSet(Of VMT_REST_OPERANDTYPES_VO1)

    ''' <summary>
    ''' VO1 and VO2 are different entity types here. A query written against
    ''' VMT_RESTRICTION_OBJECTS_VO1 cannot be pointed at this set without changing the result type
    ''' it works with.
    ''' </summary>
    Public Overloads Property VMT_RESTRICTION_OBJECTS_VO2 As DbSet(Of VMT_RESTRICTION_OBJECTS_VO2)

    Public Overloads Property TMT_STRATEGIES As DbSet(Of TMT_STRATEGIES)
    Public Overloads Property VMT_STRATEGIES_VO1 As DbSet(Of VMT_STRATEGIES_VO1)
    Public Overloads Property TMT_RULE_QUANTITY_FUNCTIONS As DbSet(Of TMT_RULE_QUANTITY_FUNCTIONS)
    Public Overloads Property VMT_CARRIER_TYPES_VO1 As DbSet(Of VMT_CARRIER_TYPES_VO1)
    Public Overloads Property VMT_ITEMFIELDS_DETAIL_VO1 As DbSet(Of VMT_ITEMFIELDS_DETAIL_VO1)

    Public Overloads Property TMT_TASKTYPES_CONFIG As DbSet(Of TMT_TASKTYPES_CONFIG)
    Public Overloads Property TLY_PLATFORMS As DbSet(Of TLY_PLATFORMS)
    Public Overloads Property TLY_TRAFFIC_AREAS As DbSet(Of TLY_TRAFFIC_AREAS)
    Public Overloads Property TLY_LOCATION_TYPES As DbSet(Of TLY_LOCATION_TYPES)
    Public Overloads Property TLY_PLATFORMS_AREAS As DbSet(Of TLY_PLATFORMS_AREAS)
    Public Overloads Property TLY_SECTIONS As DbSet(Of TLY_SECTIONS)
    Public Overloads Property VMT_ASSEMBLIES_VO1 As DbSet(Of VMT_ASSEMBLIES_VO1)
    Public Overloads Property VMT_MENUITEM_TYPES_VO1 As DbSet(Of VMT_MENUITEM_TYPES_VO1)
    Public Overloads Property VMT_ITEM_CYCLE_COUNTING_VO1 As DbSet(Of VMT_ITEM_CYCLE_COUNTING_VO1)
    Public Overloads Property VMT_SCHDLR_FREQUENCIES_VO1 As DbSet(Of VMT_SCHDLR_FREQUENCIES_VO1)
    Public Overloads Property VMT_REST_SORTCRITERIA_VO1 As DbSet(Of VMT_REST_SORTCRITERIA_VO1)
    Public Overloads Property VMT_TASKTYPES_CONFIG_VO1 As DbSet(Of VMT_TASKTYPES_CONFIG_VO1)


#Region " Modificaciones EXPN "
    Public Overloads Property VMT_EXPN_MARGIN_ITEMS_VO1 As DbSet(Of VMT_EXPN_MARGIN_ITEMS_VO1)
#End Region

#End Region

#End Region

#Region " Modificaciones WM "

    Public Overloads Property VOB_PROCESS_ORDER_TYPES_VO1 As DbSet(Of VOB_PROCESS_ORDER_TYPES_VO1)
    Public Overloads Property VOB_STRATEGY_LINES_VO1 As DbSet(Of VOB_STRATEGY_LINES_VO1)
    ''' <summary>
    ''' An entity added to this set is not returned by a query on VOB_STRATEGY_LINES_VO1 or on this
    ''' set until SaveChanges has written it, because set queries read from the database rather than
    ''' from pending additions.
    ''' </summary>
    Public Overloads Property TOB_STRATEGY_LINES As DbSet(Of TOB_STRATEGY_LINES)
    ' Modificaciones Labor Realtime
    Public Overloads Property VMT_INTERFACE_PROCESS_VO1 As DbSet(Of VMT_INTERFACE_PROCESS_VO1)
    Public Overloads Property VMT_INTERFACES_VO1 As DbSet(Of VMT_INTERFACES_VO1)
    Public Overloads Property VMT_INTERFACE_PRC_RESULTS_VO1 As DbSet(Of VMT_INTERFACE_PRC_RESULTS_VO1)
    Public Overloads Property VMT_INTERFACE_LOGS_VO1 As DbSet(Of VMT_INTERFACE_LOGS_VO1)
    Public Overloads Property TOB_STRATEGIES As DbSet(Of TOB_STRATEGIES)
    Public Overloads Property VOB_STRATEGIES_VO1 As DbSet(Of VOB_STRATEGIES_VO1)
    Public Overloads Property VMT_PICK_LABEL_TYPES_VO1 As DbSet(Of VMT_PICK_LABEL_TYPES_VO1)

    ''' <summary>
    ''' TMT_RULES and VMT_RULES_VO1 are tracked independently, so editing an entity loaded from one
    ''' does not change an instance already loaded from the other.
    ''' </summary>
    Public Overloads Property TMT_RULES As DbSet(Of TMT_RULES)
#Region " View Objcects "
    Public Overloads Property VMT_RULES_VO1 As DbSet(Of VMT_RULES_VO1)
#End Region

#End Region

#Region " Group 4 "

    Public Overloads Property VMT_STRATEGY_RULES_VO1 As DbSet(Of VMT_STRATEGY_RULES_VO1)
    ''' <summary>
    ''' Remove on this set only marks the entity as deleted; the row stays in the database until
    ''' SaveChanges runs.
    ''' </summary>
    Public Overloads Property TMT_RESTRICTIONS As DbSet(Of TMT_RESTRICTIONS)

#Region " View Objects "

    Public Overloads Property VMT_RESTRICTIONS_VO1 As DbSet(Of VMT_RESTRICTIONS_VO1)
    Public Overloads Property VMT_ITEM_COMPONENTS_VO1 As DbSet(Of VMT_ITEM_COMPONENTS_VO1)

#End Region

#End Region

#Region " Group 5 "

    ''' <summary>
    ''' Entities must be attached to, or loaded through, this context before their changes can be
    ''' saved by it; entities loaded by another MaintenanceContext instance are not tracked here.
    ''' </summary>
    Public Overloads Property TMT_STRATEGY_RULES As DbSet(Of TMT_STRATEGY_RULES)

#Region " View Objects "

    Public Overloads Property VIN_REPLENISH_LOCATIONS_VO2 As DbSet(Of VIN_REPLENISH_LOCATIONS_VO2)

#End Region

#End Region

#Region " Group 6 "

    ''' <summary>
    ''' Removing or renaming any of these properties breaks every caller that queries through that
    ''' name, even though the entity class itself is unaffected.
    ''' </summary>
    Public Overloads Property TMT_EXPN_MARGIN_ITEM_TYPES As DbSet(Of TMT_EXPN_MARGIN_ITEM_TYPES)

#Region " View Objects "

    Public Overloads Property VMT_EXPN_MARGIN_ITEM_TYPES_VO1 As DbSet(Of VMT_EXPN_MARGIN_ITEM_TYPES_VO1)

    Public Overloads Property VMT_ITEM_CATEGORIES_VO2 As DbSet(Of VMT_ITEM_CATEGORIES_VO2)

#End Region

#End Region

#Region " Group 7 "

    ''' <summary>
    ''' Each set carries no data of its own; enumerating it or calling a query operator runs a
    ''' database query each time.
    ''' </summary>
    Public Overloads Property TMT_INTERFACE_DS As DbSet(Of TMT_INTERFACE_DS)

#Region " View Objects "

    Public Overloads Property VLY_RACK_POSITIONS_VO1 As DbSet(Of VLY_RACK_POSITIONS_VO1)

#End Region

#End Region

#Region " Group 8 "

    ''' <summary>
    ''' Find on a set returns an entity already tracked by this context with the matching key before
    ''' querying the database.
    ''' </summary>
    Public Overloads Property TOB_OUTBOUNDTASK_TYPES As DbSet(Of TOB_OUTBOUNDTASK_TYPES)
    Public Overloads Property VMT_MENU_ITEMS_VO1 As DbSet(Of VMT_MENU_ITEMS_VO1)


#End Region

#Region " Group 9 "

    ''' <summary>
    ''' Both TMT_RULE_SORTCRITERIA and VMT_RULE_SORTCRITERIA_VO1 follow the same pattern: one set
    ''' for the TMT_ type and one for the VMT_ type.
    ''' </summary>
    Public Overloads Property TMT_RULE_SORTCRITERIA As DbSet(Of TMT_RULE_SORTCRITERIA)

#Region " View Objects "

    Public Overloads Property VMT_RULE_SORTCRITERIA_VO1 As DbSet(Of VMT_RULE_SORTCRITERIA_VO1)

#End Region

#End Region

#Region " Group 10 "

    ''' <summary>
    ''' Adding an entity here gives it the Added state; SaveChanges then issues the insert for it
    ''' along with any other pending changes.
    ''' </summary>
    Public Overloads Property TMT_INBOUND_WORKS As DbSet(Of TMT_INBOUND_WORKS)

#Region " View Objects "

    Public Overloads Property VMT_ITEMINBOUND_WORKS_VO2 As DbSet(Of VMT_ITEMINBOUND_WORKS_VO2)

#End Region

#End Region

    ''' <summary>
    ''' These two sets are declared outside the numbered groups but behave exactly like the others,
    ''' because the context gives every public DbSet property the same treatment.
    ''' </summary>
    Public Overloads Property TOB_PROCESS_ORDER_TYPES As DbSet(Of TOB_PROCESS_ORDER_TYPES)
    Public Overloads Property TMT_OWNER_DEPOTS As DbSet(Of TMT_OWNER_DEPOTS)


#End Region

End Class
