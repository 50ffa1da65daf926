' Gives the application one Entity Framework context over a maintenance database whose model comes
' from mapping metadata, not from code. Callers read and change rows through the typed DbSet
' properties. They call database procedures through the Overridable functions at the end. Each of
' those turns its arguments into ObjectParameter objects and runs a function import by name on the
' underlying ObjectContext. Output values come back only through the ObjectParameter arguments the
' caller hands in, so the caller must keep those objects and read their Value after the call. The
' sets and the procedure calls use the same connection of one context instance.
Imports System.Data.Entity
Imports System.Data.Objects
Imports System.Data.Entity.Infrastructure

''' <summary>
''' Derives from DbContext, so the EF runtime loads the model, tracks changes to loaded entities and
''' writes them on SaveChanges. The class adds no state of its own beyond what DbContext already
''' holds, so one instance should be used like any other DbContext: short-lived and disposed after
''' use.
''' </summary>
Public Class ContextMaintenance
    Inherits DbContext

    ''' <summary>
    ''' Constructing the context does not open a connection or load the model. Both happen lazily on
    ''' the first query, SaveChanges or procedure call, so a bad configuration shows up only then.
    ''' </summary>
    Public Sub New()
        ' The "name=" form makes DbContext look up a connection string called ContextMaintenance
        ' in the application configuration and fail if it is absent, instead of treating the text
        ' as a database name. That entry has to be an entity connection string pointing at the
        ' model metadata, because no model is built from the classes.
        MyBase.New("name=ContextMaintenance")
    End Sub

    ''' <summary>
    ''' DbContext calls this only when it has to build a model from the entity classes. That does
    ''' not happen while the configured connection string supplies the metadata.
    ''' </summary>
    Protected Overrides Sub OnModelCreating(ByVal modelBuilder As DbModelBuilder)
        ' Throwing here turns a wrong connection string into an immediate, explicit error. Without
        ' it, EF would infer a model from the classes, and that model could disagree with the real
        ' schema.
        Throw New UnintentionalCodeFirstException()
    End Sub

    ''' <summary>
    ''' The DbContext constructor assigns every public DbSet property, so none of them is Nothing
    ''' after New. Each element type must exist in the mapping metadata, or the first use of its set
    ''' fails. Queries over a set reach the database only when they are enumerated.
    ''' </summary>
    Public Property TMT_COUNTRIES As DbSet(Of TMT_COUNTRIES)
    Public Property TMT_DEPARTMENTS As DbSet(Of TMT_DEPARTMENTS)
    Public Property TMT_PLANTS As DbSet(Of TMT_PLANTS)
    Public Property TLY_LANES As DbSet(Of TLY_LANES)
    Public Property TLY_PICKING_AREAS As DbSet(Of TLY_PICKING_AREAS)
    Public Property TIN_UOM_FC As DbSet(Of TIN_UOM_FC)
    Public Property TLY_LOCATION_TYPES As DbSet(Of TLY_LOCATION_TYPES)
    Public Property TLY_LOCATION_STATES As DbSet(Of TLY_LOCATION_STATES)
    Public Property TMT_CITIES As DbSet(Of TMT_CITIES)
    Public Property TMT_OUTBOUND_TYPES As DbSet(Of TMT_OUTBOUND_TYPES)
    Public Property TMT_TASK_TYPES As DbSet(Of TMT_TASK_TYPES)
    Public Property TMT_INCIDENT_TYPES As DbSet(Of TMT_INCIDENT_TYPES)
    Public Property TMT_INCIDENTS As DbSet(Of TMT_INCIDENTS)
    Public Property TMT_TERMINAL_TYPES As DbSet(Of TMT_TERMINAL_TYPES)
    Public Property TLY_INPUT_AREAS As DbSet(Of TLY_INPUT_AREAS)
    Public Property TLY_SECTIONS As DbSet(Of TLY_SECTIONS)
    Public Property TLY_RACK_TYPES As DbSet(Of TLY_RACK_TYPES)
    Public Property TLY_PLATFORMS_AREAS As DbSet(Of TLY_PLATFORMS_AREAS)
    Public Property TLY_PLATFORMS As DbSet(Of TLY_PLATFORMS)
    Public Property TMT_OWNER_PLATFORMS As DbSet(Of TMT_OWNER_PLATFORMS)
    Public Property TOB_PICKING_TASKS As DbSet(Of TOB_PICKING_TASKS)
    Public Property TMT_TRUCKERS As DbSet(Of TMT_TRUCKERS)
    Public Property TSC_GROUP_MEMBERS As DbSet(Of TSC_GROUP_MEMBERS)
    Public Property TSC_RESOURCES As DbSet(Of TSC_RESOURCES)
    Public Property TSC_DEPOT_MEMBERS As DbSet(Of TSC_DEPOT_MEMBERS)
    Public Property TSC_GROUP_RESOURCES As DbSet(Of TSC_GROUP_RESOURCES)
    Public Property TSC_OWNER_MEMBERS As DbSet(Of TSC_OWNER_MEMBERS)
    Public Property TMT_TASKTYPES_USERS As DbSet(Of TMT_TASKTYPES_USERS)
    ''' <summary>
    ''' Declaration order among the sets has no effect. DbContext finds each one by its property
    ''' type, so new sets can be added anywhere in this list as long as their entity type is in the
    ''' metadata.
    ''' </summary>
    Public Property VMT_DEPARTMENTS_VO1 As DbSet(Of VMT_DEPARTMENTS_VO1)
    Public Property VMT_PLANTS_VO1 As DbSet(Of VMT_PLANTS_VO1)
    Public Property VMT_DEPOTS_VO1 As DbSet(Of VMT_DEPOTS_VO1)
    Public Property VMT_INCIDENT_TYPES_VO1 As DbSet(Of VMT_INCIDENT_TYPES_VO1)
    Public Property VLY_LANES_VO1 As DbSet(Of VLY_LANES_VO1)
    Public Property VLY_PLATFORMS_AREAS_VO1 As DbSet(Of VLY_PLATFORMS_AREAS_VO1)
    Public Property VLY_INPUT_AREAS_VO1 As DbSet(Of VLY_INPUT_AREAS_VO1)
    Public Property VMT_OWNERS_VO1 As DbSet(Of VMT_OWNERS_VO1)
    Public Property VMT_TRUCKERS_VO1 As DbSet(Of VMT_TRUCKERS_VO1)
    Public Property VLY_SECTIONS_VO1 As DbSet(Of VLY_SECTIONS_VO1)
    Public Property TIB_INBOUND_ORDERS As DbSet(Of TIB_INBOUND_ORDERS)
    Public Property TIN_LPNS As DbSet(Of TIN_LPNS)
    Public Property TMT_LABEL_LINKS_DETAILS As DbSet(Of TMT_LABEL_LINKS_DETAILS)
    Public Property VMT_TASKTYPES_USERS_VO1 As DbSet(Of VMT_TASKTYPES_USERS_VO1)
    Public Property VMT_TASKTYPES_USERS_VO3 As DbSet(Of VMT_TASKTYPES_USERS_VO3)
    Public Property TMT_TERMINALS As DbSet(Of TMT_TERMINALS)
    Public Property VMT_PRINTERS_VO1 As DbSet(Of VMT_PRINTERS_VO1)
    Public Property TMT_PRINTER_USERS As DbSet(Of TMT_PRINTER_USERS)
    Public Property VMT_PRINTERS_VO2 As DbSet(Of VMT_PRINTERS_VO2)
    Public Property VMT_PRINTER_USERS_VO1 As DbSet(Of VMT_PRINTER_USERS_VO1)
    Public Property TMT_RESTRICTION_OPERANDS As DbSet(Of TMT_RESTRICTION_OPERANDS)
    Public Property TMT_RESTRICTION_OPERATORS As DbSet(Of TMT_RESTRICTION_OPERATORS)
    Public Property TMT_RESTRICTION_CONJUCTIONS As DbSet(Of TMT_RESTRICTION_CONJUCTIONS)
    Public Property TMT_RESTRICTION_ATTRIBUTES As DbSet(Of TMT_RESTRICTION_ATTRIBUTES)
    Public Property TMT_RESTRICTION_DATATYPES As DbSet(Of TMT_RESTRICTION_DATATYPES)
    Public Property TMT_RESTRICTION_OPERANDTYPES As DbSet(Of TMT_RESTRICTION_OPERANDTYPES)
    Public Property TMT_RULES As DbSet(Of TMT_RULES)
    Public Property VMT_TERMINALS_VO1 As DbSet(Of VMT_TERMINALS_VO1)
    Public Property VLY_PLATFORMS_VO1 As DbSet(Of VLY_PLATFORMS_VO1)
    Public Property TMT_PRINTERS As DbSet(Of TMT_PRINTERS)
    Public Property TMT_RESTRICTION_SORTCRITERIA As DbSet(Of TMT_RESTRICTION_SORTCRITERIA)
    Public Property TMT_UOM_TYPES As DbSet(Of TMT_UOM_TYPES)
    Public Property TLY_TRAFFIC_AREAS As DbSet(Of TLY_TRAFFIC_AREAS)
    Public Property TOB_PACKING_ORDERLINES As DbSet(Of TOB_PACKING_ORDERLINES)
    Public Property VLY_TRAFFIC_AREAS_VO1 As DbSet(Of VLY_TRAFFIC_AREAS_VO1)
    Public Property TMT_CASES As DbSet(Of TMT_CASES)
    Public Property TMT_RESTRICTION_OBJECTS As DbSet(Of TMT_RESTRICTION_OBJECTS)
    Public Property VMT_CASES_VO1 As DbSet(Of VMT_CASES_VO1)
    Public Property VMT_TASKTYPES_CONFIG_VO1 As DbSet(Of VMT_TASKTYPES_CONFIG_VO1)
    Public Property TMT_TASKTYPES_CONFIG As DbSet(Of TMT_TASKTYPES_CONFIG)
    Public Property TOB_OUTBOUND_ORDERS As DbSet(Of TOB_OUTBOUND_ORDERS)
    Public Property TMT_PROVIDERS As DbSet(Of TMT_PROVIDERS)
    Public Property VMT_PROVIDERS_VO1 As DbSet(Of VMT_PROVIDERS_VO1)
    Public Property TMT_CARRIERS As DbSet(Of TMT_CARRIERS)
    Public Property TMT_TRAFFIC_CONTROL As DbSet(Of TMT_TRAFFIC_CONTROL)
    Public Property VMT_CARRIERS_VO1 As DbSet(Of VMT_CARRIERS_VO1)
    Public Property TIN_UOMS As DbSet(Of TIN_UOMS)
    Public Property TLY_RACK_POSITIONS As DbSet(Of TLY_RACK_POSITIONS)
    Public Property TMT_OWNER_DEPOTS As DbSet(Of TMT_OWNER_DEPOTS)
    Public Property TSC_GROUPS As DbSet(Of TSC_GROUPS)
    Public Property VMT_CITIES_VO1 As DbSet(Of VMT_CITIES_VO1)
    Public Property VIN_UOMS_VO1 As DbSet(Of VIN_UOMS_VO1)
    Public Property VMT_ITEM_LISTS_VO1 As DbSet(Of VMT_ITEM_LISTS_VO1)
    Public Property VMT_ITEMLIST_VALUES_VO1 As DbSet(Of VMT_ITEMLIST_VALUES_VO1)
    Public Property TMT_ITEMLIST_VALUES As DbSet(Of TMT_ITEMLIST_VALUES)
    Public Property TMT_RESTRICTIONS As DbSet(Of TMT_RESTRICTIONS)
    Public Property VLY_PICKING_AREAS_VO1 As DbSet(Of VLY_PICKING_AREAS_VO1)
    Public Property TIN_LPNITEMS As DbSet(Of TIN_LPNITEMS)
    Public Property TMT_ITEMS As DbSet(Of TMT_ITEMS)
    Public Property VSC_DEPOT_MEMBERS_V01 As DbSet(Of VSC_DEPOT_MEMBERS_V01)
    Public Property VSC_GROUP_MEMBERS_V01 As DbSet(Of VSC_GROUP_MEMBERS_V01)
    Public Property VSC_GROUP_RESOURCES_V01 As DbSet(Of VSC_GROUP_RESOURCES_V01)
    Public Property VSC_OWNER_MEMBERS_V01 As DbSet(Of VSC_OWNER_MEMBERS_V01)
    Public Property TSC_USERS As DbSet(Of TSC_USERS)
    Public Property VOB_STRATEGIES_VO1 As DbSet(Of VOB_STRATEGIES_VO1)
    Public Property VMT_CUSTOMERS_VO1 As DbSet(Of VMT_CUSTOMERS_VO1)
    Public Property VMT_STORES_VO1 As DbSet(Of VMT_STORES_VO1)
    Public Property TLY_SUPPLY_AREAS As DbSet(Of TLY_SUPPLY_AREAS)
    Public Property TMT_STRATEGIES As DbSet(Of TMT_STRATEGIES)
    Public Property VMT_STRATEGIES_VO1 As DbSet(Of VMT_STRATEGIES_VO1)
    Public Property VLY_SUPPLY_AREAS_VO1 As DbSet(Of VLY_SUPPLY_AREAS_VO1)
    Public Property TMT_CUSTOMERS_CATEGORIES As DbSet(Of TMT_CUSTOMERS_CATEGORIES)
    Public Property VMT_CUSTOMERS_CATEGORIES_VO1 As DbSet(Of VMT_CUSTOMERS_CATEGORIES_VO1)
    Public Property TMT_ITEM_LISTS As DbSet(Of TMT_ITEM_LISTS)
    Public Property TSC_RESOURCE_TYPES As DbSet(Of TSC_RESOURCE_TYPES)
    Public Property VMT_ITEMS_VO3 As DbSet(Of VMT_ITEMS_VO3)
    Public Property VMT_OWNER_DEPOTS_VO1 As DbSet(Of VMT_OWNER_DEPOTS_VO1)
    Public Property VLY_RACK_POSITIONS_VO1 As DbSet(Of VLY_RACK_POSITIONS_VO1)
    Public Property TMT_CUSTOMERS As DbSet(Of TMT_CUSTOMERS)
    Public Property TMT_STORES As DbSet(Of TMT_STORES)
    Public Property TIN_PACKING_SLIP As DbSet(Of TIN_PACKING_SLIP)
    Public Property TMT_VEHICLE_TYPES As DbSet(Of TMT_VEHICLE_TYPES)
    Public Property VMT_ITEMS_VO1 As DbSet(Of VMT_ITEMS_VO1)
    Public Property TMT_DEPOTS As DbSet(Of TMT_DEPOTS)
    Public Property TMT_OWNERS As DbSet(Of TMT_OWNERS)
    Public Property VMT_TRAFFIC_CONTROL_VO1 As DbSet(Of VMT_TRAFFIC_CONTROL_VO1)
    Public Property TMT_INBOUND_TYPES As DbSet(Of TMT_INBOUND_TYPES)
    Public Property VMT_INBOUND_TYPES_VO1 As DbSet(Of VMT_INBOUND_TYPES_VO1)
    Public Property VMT_QA_STATE_TYPES_VO1 As DbSet(Of VMT_QA_STATE_TYPES_VO1)
    Public Property VMT_QUALITY_STATES_VO1 As DbSet(Of VMT_QUALITY_STATES_VO1)
    Public Property TMT_ITEM_TYPES As DbSet(Of TMT_ITEM_TYPES)
    Public Property VMT_INVENTORY_TYPES_VO1 As DbSet(Of VMT_INVENTORY_TYPES_VO1)
    Public Property VMT_ITEM_TYPES_VO1 As DbSet(Of VMT_ITEM_TYPES_VO1)

    ''' <summary>
    ''' Runs the function import of the same name, passing p_INC as P_INC. The caller's p_SEQ is
    ''' forwarded untouched so the import can write its output into it; read p_SEQ.Value after the
    ''' call. The Integer returned is the rows-affected figure that ExecuteFunction reports, not the
    ''' value placed in p_SEQ.
    ''' </summary>
    Public Overridable Function PK_MAINTENANCE_SP_TMT_ITEMS_SEQ(ByVal p_INC As Nullable(Of Decimal), ByVal p_SEQ As ObjectParameter) As Integer
        Dim p_INCParameter As ObjectParameter
        ' ObjectParameter's value constructor rejects Nothing, so a Nullable with no value cannot
        ' be passed directly. The type-only constructor in the Else branch still declares the
        ' parameter as Decimal, so the database receives a typed NULL. Example: p_INC = 5 sends 5,
        ' while p_INC = Nothing sends NULL typed as Decimal.
        If p_INC.HasValue Then
            p_INCParameter = New ObjectParameter("P_INC", p_INC)
        Else
            p_INCParameter = New ObjectParameter("P_INC", GetType(Decimal))
        End If

        ' DbContext implements IObjectContextAdapter explicitly, so this cast is the way to reach
        ' the ObjectContext that owns ExecuteFunction. The name string must equal the function
        ' import name in the model, or ExecuteFunction throws. The ObjectParameter names are how
        ' the values are bound to that import's parameters.
        Return DirectCast(Me, System.Data.Entity.Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MAINTENANCE_SP_TMT_ITEMS_SEQ", p_INCParameter, p_SEQ)
    End Function

    ''' <summary>
    ''' Same shape as the items sequence wrapper, aimed at the customers import. Only the import
    ''' name differs, so any change to the null handling or the cast has to be repeated in each
    ''' copy.
    ''' </summary>
    Public Overridable Function PK_MAINTENANCE_SP_TMT_CUSTOMERS_SEQ(ByVal p_INC As Nullable(Of Decimal), ByVal p_SEQ As ObjectParameter) As Integer
        Dim p_INCParameter As ObjectParameter
        If p_INC.HasValue Then
            p_INCParameter = New ObjectParameter("P_INC", p_INC)
        Else
            p_INCParameter = New ObjectParameter("P_INC", GetType(Decimal))
        End If

        Return DirectCast(Me, System.Data.Entity.Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MAINTENANCE_SP_TMT_CUSTOMERS_SEQ", p_INCParameter, p_SEQ)
    End Function

    ''' <summary>
    ''' Third copy of the sequence pattern, for stores. p_SEQ is forwarded without checks, so its
    ''' name has to match the import's output parameter for the value to land in it.
    ''' </summary>
    Public Overridable Function PK_MAINTENANCE_SP_TMT_STORES_SEQ(ByVal p_INC As Nullable(Of Decimal), ByVal p_SEQ As ObjectParameter) As Integer
        Dim p_INCParameter As ObjectParameter
        If p_INC.HasValue Then
            p_INCParameter = New ObjectParameter("P_INC", p_INC)
        Else
            p_INCParameter = New ObjectParameter("P_INC", GetType(Decimal))
        End If

        Return DirectCast(Me, System.Data.Entity.Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MAINTENANCE_SP_TMT_STORES_SEQ", p_INCParameter, p_SEQ)
    End Function

    ''' <summary>
    ''' Forwards 26 input values plus the p_MSG output to one function import. The wrapper does no
    ''' validation: begin/end pairs such as p_COLUMN_BEGIN and p_COLUMN_END, the range, and the
    ''' area, owner and item ids reach the database exactly as given. Any output has to be read from
    ''' p_MSG.Value after the call.
    ''' </summary>
    Public Overridable Function PK_MAINTENANCE_PK_CREATE_TLY_RACKPOSITIONS(ByVal p_COLUMN_BEGIN As Nullable(Of Decimal), ByVal p_COLUMN_END As Nullable(Of Decimal), ByVal p_HEIGHT_BEGIN As Nullable(Of Decimal), ByVal p_HEIGHT_END As Nullable(Of Decimal), ByVal p_DEPTH_BEGIN As Nullable(Of Decimal), ByVal p_DEPTH_END As Nullable(Of Decimal), ByVal p_RANGE As Nullable(Of Decimal), ByVal p_PAIR_ODD As String, ByVal p_DEPOT_ID As Nullable(Of Decimal), ByVal p_LANE_ID As Nullable(Of Decimal), ByVal p_MULTIREFERENCE As String, ByVal p_STATE As String, ByVal p_TYPE As String, ByVal p_RACK_TYPE_ID As Nullable(Of Decimal), ByVal p_INPUT_AREA_ID As Nullable(Of Decimal), ByVal p_SUPPLY_AREA_ID As Nullable(Of Decimal), ByVal p_PICKING_AREA_ID As Nullable(Of Decimal), ByVal p_OWNER_ID As Nullable(Of Decimal), ByVal p_ITEM_ID As Nullable(Of Decimal), ByVal p_QTY_LPNS As Nullable(Of Decimal), ByVal p_UOM_ID As Nullable(Of Decimal), ByVal p_HEIGHT_SIZE As Nullable(Of Decimal), ByVal p_WIDTH_SIZE As Nullable(Of Decimal), ByVal p_DEPTH_SIZE As Nullable(Of Decimal), ByVal p_PIA As String, ByVal p_UNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_COLUMN_BEGINParameter As ObjectParameter
        If p_COLUMN_BEGIN.HasValue Then
            p_COLUMN_BEGINParameter = New ObjectParameter("P_COLUMN_BEGIN", p_COLUMN_BEGIN)
        Else
            ' Every argument goes through the same two-way branch. A present value becomes a
            ' valued parameter, and a missing one becomes a NULL typed as Decimal, so the import
            ' always receives all 26 parameters whether or not the caller filled them.
            p_COLUMN_BEGINParameter = New ObjectParameter("P_COLUMN_BEGIN", GetType(Decimal))
        End If

        Dim p_COLUMN_ENDParameter As ObjectParameter
        If p_COLUMN_END.HasValue Then
            p_COLUMN_ENDParameter = New ObjectParameter("P_COLUMN_END", p_COLUMN_END)
        Else
            p_COLUMN_ENDParameter = New ObjectParameter("P_COLUMN_END", GetType(Decimal))
        End If

        Dim p_HEIGHT_BEGINParameter As ObjectParameter
        If p_HEIGHT_BEGIN.HasValue Then
            p_HEIGHT_BEGINParameter = New ObjectParameter("P_HEIGHT_BEGIN", p_HEIGHT_BEGIN)
        Else
            p_HEIGHT_BEGINParameter = New ObjectParameter("P_HEIGHT_BEGIN", GetType(Decimal))
        End If

        Dim p_HEIGHT_ENDParameter As ObjectParameter
        If p_HEIGHT_END.HasValue Then
            p_HEIGHT_ENDParameter = New ObjectParameter("P_HEIGHT_END", p_HEIGHT_END)
        Else
            p_HEIGHT_ENDParameter = New ObjectParameter("P_HEIGHT_END", GetType(Decimal))
        End If

        Dim p_DEPTH_BEGINParameter As ObjectParameter
        If p_DEPTH_BEGIN.HasValue Then
            p_DEPTH_BEGINParameter = New ObjectParameter("P_DEPTH_BEGIN", p_DEPTH_BEGIN)
        Else
            p_DEPTH_BEGINParameter = New ObjectParameter("P_DEPTH_BEGIN", GetType(Decimal))
        End If

        Dim p_DEPTH_ENDParameter As ObjectParameter
        If p_DEPTH_END.HasValue Then
            p_DEPTH_ENDParameter = New ObjectParameter("P_DEPTH_END", p_DEPTH_END)
        Else
            p_DEPTH_ENDParameter = New ObjectParameter("P_DEPTH_END", GetType(Decimal))
        End If

        Dim p_RANGEParameter As ObjectParameter
        If p_RANGE.HasValue Then
            p_RANGEParameter = New ObjectParameter("P_RANGE", p_RANGE)
        Else
            p_RANGEParameter = New ObjectParameter("P_RANGE", GetType(Decimal))
        End If

        Dim p_PAIR_ODDParameter As ObjectParameter
        ' String arguments are tested against Nothing only, so String.Empty is sent as a value
        ' while Nothing becomes a NULL declared as String. The Decimal branches test HasValue
        ' instead, because their arguments are Nullable structures rather than references.
        If p_PAIR_ODD IsNot Nothing Then
            p_PAIR_ODDParameter = New ObjectParameter("P_PAIR_ODD", p_PAIR_ODD)
        Else
            p_PAIR_ODDParameter = New ObjectParameter("P_PAIR_ODD", GetType(String))
        End If

        Dim p_DEPOT_IDParameter As ObjectParameter
        If p_DEPOT_ID.HasValue Then
            p_DEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", p_DEPOT_ID)
        Else
            p_DEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", GetType(Decimal))
        End If

        Dim p_LANE_IDParameter As ObjectParameter
        If p_LANE_ID.HasValue Then
            p_LANE_IDParameter = New ObjectParameter("P_LANE_ID", p_LANE_ID)
        Else
            p_LANE_IDParameter = New ObjectParameter("P_LANE_ID", GetType(Decimal))
        End If

        Dim p_MULTIREFERENCEParameter As ObjectParameter
        If p_MULTIREFERENCE IsNot Nothing Then
            p_MULTIREFERENCEParameter = New ObjectParameter("P_MULTIREFERENCE", p_MULTIREFERENCE)
        Else
            p_MULTIREFERENCEParameter = New ObjectParameter("P_MULTIREFERENCE", GetType(String))
        End If

        Dim p_STATEParameter As ObjectParameter
        If p_STATE IsNot Nothing Then
            p_STATEParameter = New ObjectParameter("P_STATE", p_STATE)
        Else
            p_STATEParameter = New ObjectParameter("P_STATE", GetType(String))
        End If

        Dim p_TYPEParameter As ObjectParameter
        If p_TYPE IsNot Nothing Then
            p_TYPEParameter = New ObjectParameter("P_TYPE", p_TYPE)
        Else
            p_TYPEParameter = New ObjectParameter("P_TYPE", GetType(String))
        End If

        Dim p_RACK_TYPE_IDParameter As ObjectParameter
        If p_RACK_TYPE_ID.HasValue Then
            p_RACK_TYPE_IDParameter = New ObjectParameter("P_RACK_TYPE_ID", p_RACK_TYPE_ID)
        Else
            p_RACK_TYPE_IDParameter = New ObjectParameter("P_RACK_TYPE_ID", GetType(Decimal))
        End If

        Dim p_INPUT_AREA_IDParameter As ObjectParameter
        If p_INPUT_AREA_ID.HasValue Then
            p_INPUT_AREA_IDParameter = New ObjectParameter("P_INPUT_AREA_ID", p_INPUT_AREA_ID)
        Else
            p_INPUT_AREA_IDParameter = New ObjectParameter("P_INPUT_AREA_ID", GetType(Decimal))
        End If

        Dim p_SUPPLY_AREA_IDParameter As ObjectParameter
        If p_SUPPLY_AREA_ID.HasValue Then
            p_SUPPLY_AREA_IDParameter = New ObjectParameter("P_SUPPLY_AREA_ID", p_SUPPLY_AREA_ID)
        Else
            p_SUPPLY_AREA_IDParameter = New ObjectParameter("P_SUPPLY_AREA_ID", GetType(Decimal))
        End If

        Dim p_PICKING_AREA_IDParameter As ObjectParameter
        If p_PICKING_AREA_ID.HasValue Then
            p_PICKING_AREA_IDParameter = New ObjectParameter("P_PICKING_AREA_ID", p_PICKING_AREA_ID)
        Else
            p_PICKING_AREA_IDParameter = New ObjectParameter("P_PICKING_AREA_ID", GetType(Decimal))
        End If

        Dim p_OWNER_IDParameter As ObjectParameter
        If p_OWNER_ID.HasValue Then
            p_OWNER_IDParameter = New ObjectParameter("P_OWNER_ID", p_OWNER_ID)
        Else
            p_OWNER_IDParameter = New ObjectParameter("P_OWNER_ID", GetType(Decimal))
        End If

        Dim p_ITEM_IDParameter As ObjectParameter
        If p_ITEM_ID.HasValue Then
            p_ITEM_IDParameter = New ObjectParameter("P_ITEM_ID", p_ITEM_ID)
        Else
            p_ITEM_IDParameter = New ObjectParameter("P_ITEM_ID", GetType(Decimal))
        End If

        ' p_QTY_LPNS is a Decimal here, while the edit wrapper below takes its quantity as a
        ' String. Callers must convert to the type each wrapper declares.
        Dim p_QTY_LPNSParameter As ObjectParameter
        If p_QTY_LPNS.HasValue Then
            p_QTY_LPNSParameter = New ObjectParameter("P_QTY_LPNS", p_QTY_LPNS)
        Else
            p_QTY_LPNSParameter = New ObjectParameter("P_QTY_LPNS", GetType(Decimal))
        End If

        Dim p_UOM_IDParameter As ObjectParameter
        If p_UOM_ID.HasValue Then
            p_UOM_IDParameter = New ObjectParameter("P_UOM_ID", p_UOM_ID)
        Else
            p_UOM_IDParameter = New ObjectParameter("P_UOM_ID", GetType(Decimal))
        End If

        Dim p_HEIGHT_SIZEParameter As ObjectParameter
        If p_HEIGHT_SIZE.HasValue Then
            p_HEIGHT_SIZEParameter = New ObjectParameter("P_HEIGHT_SIZE", p_HEIGHT_SIZE)
        Else
            p_HEIGHT_SIZEParameter = New ObjectParameter("P_HEIGHT_SIZE", GetType(Decimal))
        End If

        Dim p_WIDTH_SIZEParameter As ObjectParameter
        If p_WIDTH_SIZE.HasValue Then
            p_WIDTH_SIZEParameter = New ObjectParameter("P_WIDTH_SIZE", p_WIDTH_SIZE)
        Else
            p_WIDTH_SIZEParameter = New ObjectParameter("P_WIDTH_SIZE", GetType(Decimal))
        End If

        Dim p_DEPTH_SIZEParameter As ObjectParameter
        If p_DEPTH_SIZE.HasValue Then
            p_DEPTH_SIZEParameter = New ObjectParameter("P_DEPTH_SIZE", p_DEPTH_SIZE)
        Else
            p_DEPTH_SIZEParameter = New ObjectParameter("P_DEPTH_SIZE", GetType(Decimal))
        End If

        Dim p_PIAParameter As ObjectParameter
        If p_PIA IsNot Nothing Then
            p_PIAParameter = New ObjectParameter("P_PIA", p_PIA)
        Else
            p_PIAParameter = New ObjectParameter("P_PIA", GetType(String))
        End If

        ' p_UNAME is passed like any other string. The wrapper does not fill it from the current
        ' user or the connection, so callers must supply it themselves.
        Dim p_UNAMEParameter As ObjectParameter
        If p_UNAME IsNot Nothing Then
            p_UNAMEParameter = New ObjectParameter("P_UNAME", p_UNAME)
        Else
            p_UNAMEParameter = New ObjectParameter("P_UNAME", GetType(String))
        End If

        ' Every local ObjectParameter built above has to appear in this list. One that is built
        ' but left out never reaches the database, and the compiler gives no warning about it.
        Return DirectCast(Me, System.Data.Entity.Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MAINTENANCE_PK_CREATE_TLY_RACKPOSITIONS", p_COLUMN_BEGINParameter, p_COLUMN_ENDParameter, p_HEIGHT_BEGINParameter, p_HEIGHT_ENDParameter, p_DEPTH_BEGINParameter, p_DEPTH_ENDParameter, p_RANGEParameter, p_PAIR_ODDParameter, p_DEPOT_IDParameter, p_LANE_IDParameter, p_MULTIREFERENCEParameter, p_STATEParameter, p_TYPEParameter, p_RACK_TYPE_IDParameter, p_INPUT_AREA_IDParameter, p_SUPPLY_AREA_IDParameter, p_PICKING_AREA_IDParameter, p_OWNER_IDParameter, p_ITEM_IDParameter, p_QTY_LPNSParameter, p_UOM_IDParameter, p_HEIGHT_SIZEParameter, p_WIDTH_SIZEParameter, p_DEPTH_SIZEParameter, p_PIAParameter, p_UNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Mirrors the create wrapper for existing rack positions. It takes 22 inputs plus p_MSG, under
    ''' the same null rules. p_LIST and p_CHAR are forwarded as plain strings, and this wrapper
    ''' neither splits nor checks them. The owner, item, quantity and PIA values each come with a
    ''' separate _CHG string that is forwarded beside them without interpretation.
    ''' </summary>
    Public Overridable Function PK_MAINTENANCE_PK_EDIT_TLY_RACKPOSITIONS(ByVal p_LIST As String, ByVal p_CHAR As String, ByVal p_MULTIREFERENCE As String, ByVal p_STATE As String, ByVal p_TYPE As String, ByVal p_RACK_TYPE_ID As Nullable(Of Decimal), ByVal p_INPUT_AREA_ID As Nullable(Of Decimal), ByVal p_SUPPLY_AREA_ID As Nullable(Of Decimal), ByVal p_PICKING_AREA_ID As Nullable(Of Decimal), ByVal p_OWNER_CHG As String, ByVal p_OWNER_ID As Nullable(Of Decimal), ByVal p_ITEM_CHG As String, ByVal p_ITEM_ID As Nullable(Of Decimal), ByVal p_QTYLPNS_CHG As String, ByVal p_QTYLPNS As String, ByVal p_UOM_ID As Nullable(Of Decimal), ByVal p_HEIGHT_SIZE As Nullable(Of Decimal), ByVal p_WIDTH_SIZE As Nullable(Of Decimal), ByVal p_DEPTH_SIZE As Nullable(Of Decimal), ByVal p_PIA_CHG As String, ByVal p_PIA As String, ByVal p_UNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_LISTParameter As ObjectParameter
        If p_LIST IsNot Nothing Then
            p_LISTParameter = New ObjectParameter("P_LIST", p_LIST)
        Else
            p_LISTParameter = New ObjectParameter("P_LIST", GetType(String))
        End If

        Dim p_CHARParameter As ObjectParameter
        If p_CHAR IsNot Nothing Then
            p_CHARParameter = New ObjectParameter("P_CHAR", p_CHAR)
        Else
            p_CHARParameter = New ObjectParameter("P_CHAR", GetType(String))
        End If

        Dim p_MULTIREFERENCEParameter As ObjectParameter
        If p_MULTIREFERENCE IsNot Nothing Then
            p_MULTIREFERENCEParameter = New ObjectParameter("P_MULTIREFERENCE", p_MULTIREFERENCE)
        Else
            p_MULTIREFERENCEParameter = New ObjectParameter("P_MULTIREFERENCE", GetType(String))
        End If

        Dim p_STATEParameter As ObjectParameter
        If p_STATE IsNot Nothing Then
            p_STATEParameter = New ObjectParameter("P_STATE", p_STATE)
        Else
            p_STATEParameter = New ObjectParameter("P_STATE", GetType(String))
        End If

        Dim p_TYPEParameter As ObjectParameter
        If p_TYPE IsNot Nothing Then
            p_TYPEParameter = New ObjectParameter("P_TYPE", p_TYPE)
        Else
            p_TYPEParameter = New ObjectParameter("P_TYPE", GetType(String))
        End If

        Dim p_RACK_TYPE_IDParameter As ObjectParameter
        If p_RACK_TYPE_ID.HasValue Then
            p_RACK_TYPE_IDParameter = New ObjectParameter("P_RACK_TYPE_ID", p_RACK_TYPE_ID)
        Else
            p_RACK_TYPE_IDParameter = New ObjectParameter("P_RACK_TYPE_ID", GetType(Decimal))
        End If

        Dim p_INPUT_AREA_IDParameter As ObjectParameter
        If p_INPUT_AREA_ID.HasValue Then
            p_INPUT_AREA_IDParameter = New ObjectParameter("P_INPUT_AREA_ID", p_INPUT_AREA_ID)
        Else
            p_INPUT_AREA_IDParameter = New ObjectParameter("P_INPUT_AREA_ID", GetType(Decimal))
        End If

        Dim p_SUPPLY_AREA_IDParameter As ObjectParameter
        If p_SUPPLY_AREA_ID.HasValue Then
            p_SUPPLY_AREA_IDParameter = New ObjectParameter("P_SUPPLY_AREA_ID", p_SUPPLY_AREA_ID)
        Else
            p_SUPPLY_AREA_IDParameter = New ObjectParameter("P_SUPPLY_AREA_ID", GetType(Decimal))
        End If

        Dim p_PICKING_AREA_IDParameter As ObjectParameter
        If p_PICKING_AREA_ID.HasValue Then
            p_PICKING_AREA_IDParameter = New ObjectParameter("P_PICKING_AREA_ID", p_PICKING_AREA_ID)
        Else
            p_PICKING_AREA_IDParameter = New ObjectParameter("P_PICKING_AREA_ID", GetType(Decimal))
        End If

        ' Each _CHG string is its own parameter, independent of the value after it. A flag of
        ' Nothing is sent as a typed NULL, just as a value of Nothing is, so the two can be NULL
        ' separately.
        Dim p_OWNER_CHGParameter As ObjectParameter
        If p_OWNER_CHG IsNot Nothing Then
            p_OWNER_CHGParameter = New ObjectParameter("P_OWNER_CHG", p_OWNER_CHG)
        Else
            p_OWNER_CHGParameter = New ObjectParameter("P_OWNER_CHG", GetType(String))
        End If

        Dim p_OWNER_IDParameter As ObjectParameter
        If p_OWNER_ID.HasValue Then
            p_OWNER_IDParameter = New ObjectParameter("P_OWNER_ID", p_OWNER_ID)
        Else
            p_OWNER_IDParameter = New ObjectParameter("P_OWNER_ID", GetType(Decimal))
        End If

        Dim p_ITEM_CHGParameter As ObjectParameter
        If p_ITEM_CHG IsNot Nothing Then
            p_ITEM_CHGParameter = New ObjectParameter("P_ITEM_CHG", p_ITEM_CHG)
        Else
            p_ITEM_CHGParameter = New ObjectParameter("P_ITEM_CHG", GetType(String))
        End If

        Dim p_ITEM_IDParameter As ObjectParameter
        If p_ITEM_ID.HasValue Then
            p_ITEM_IDParameter = New ObjectParameter("P_ITEM_ID", p_ITEM_ID)
        Else
            p_ITEM_IDParameter = New ObjectParameter("P_ITEM_ID", GetType(Decimal))
        End If

        Dim p_QTYLPNS_CHGParameter As ObjectParameter
        If p_QTYLPNS_CHG IsNot Nothing Then
            p_QTYLPNS_CHGParameter = New ObjectParameter("P_QTYLPNS_CHG", p_QTYLPNS_CHG)
        Else
            p_QTYLPNS_CHGParameter = New ObjectParameter("P_QTYLPNS_CHG", GetType(String))
        End If

        ' P_QTYLPNS is built as a String parameter, unlike P_UOM_ID and the sizes around it. A
        ' numeric quantity must be formatted by the caller before the call.
        Dim p_QTYLPNSParameter As ObjectParameter
        If p_QTYLPNS IsNot Nothing Then
            p_QTYLPNSParameter = New ObjectParameter("P_QTYLPNS", p_QTYLPNS)
        Else
            p_QTYLPNSParameter = New ObjectParameter("P_QTYLPNS", GetType(String))
        End If

        Dim p_UOM_IDParameter As ObjectParameter
        If p_UOM_ID.HasValue Then
            p_UOM_IDParameter = New ObjectParameter("P_UOM_ID", p_UOM_ID)
        Else
            p_UOM_IDParameter = New ObjectParameter("P_UOM_ID", GetType(Decimal))
        End If

        Dim p_HEIGHT_SIZEParameter As ObjectParameter
        If p_HEIGHT_SIZE.HasValue Then
            p_HEIGHT_SIZEParameter = New ObjectParameter("P_HEIGHT_SIZE", p_HEIGHT_SIZE)
        Else
            p_HEIGHT_SIZEParameter = New ObjectParameter("P_HEIGHT_SIZE", GetType(Decimal))
        End If

        Dim p_WIDTH_SIZEParameter As ObjectParameter
        If p_WIDTH_SIZE.HasValue Then
            p_WIDTH_SIZEParameter = New ObjectParameter("P_WIDTH_SIZE", p_WIDTH_SIZE)
        Else
            p_WIDTH_SIZEParameter = New ObjectParameter("P_WIDTH_SIZE", GetType(Decimal))
        End If

        Dim p_DEPTH_SIZEParameter As ObjectParameter
        If p_DEPTH_SIZE.HasValue Then
            p_DEPTH_SIZEParameter = New ObjectParameter("P_DEPTH_SIZE", p_DEPTH_SIZE)
        Else
            p_DEPTH_SIZEParameter = New ObjectParameter("P_DEPTH_SIZE", GetType(Decimal))
        End If

        Dim p_PIA_CHGParameter As ObjectParameter
        If p_PIA_CHG IsNot Nothing Then
            p_PIA_CHGParameter = New ObjectParameter("P_PIA_CHG", p_PIA_CHG)
        Else
            p_PIA_CHGParameter = New ObjectParameter("P_PIA_CHG", GetType(String))
        End If

        Dim p_PIAParameter As ObjectParameter
        If p_PIA IsNot Nothing Then
            p_PIAParameter = New ObjectParameter("P_PIA", p_PIA)
        Else
            p_PIAParameter = New ObjectParameter("P_PIA", GetType(String))
        End If

        Dim p_UNAMEParameter As ObjectParameter
        If p_UNAME IsNot Nothing Then
            p_UNAMEParameter = New ObjectParameter("P_UNAME", p_UNAME)
        Else
            p_UNAMEParameter = New ObjectParameter("P_UNAME", GetType(String))
        End If

        ' The parameter objects are listed in the same order as the arguments, with p_MSG last,
        ' which is the layout every wrapper in this class uses.
        Return DirectCast(Me, System.Data.Entity.Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MAINTENANCE_PK_EDIT_TLY_RACKPOSITIONS", p_LISTParameter, p_CHARParameter, p_MULTIREFERENCEParameter, p_STATEParameter, p_TYPEParameter, p_RACK_TYPE_IDParameter, p_INPUT_AREA_IDParameter, p_SUPPLY_AREA_IDParameter, p_PICKING_AREA_IDParameter, p_OWNER_CHGParameter, p_OWNER_IDParameter, p_ITEM_CHGParameter, p_ITEM_IDParameter, p_QTYLPNS_CHGParameter, p_QTYLPNSParameter, p_UOM_IDParameter, p_HEIGHT_SIZEParameter, p_WIDTH_SIZEParameter, p_DEPTH_SIZEParameter, p_PIA_CHGParameter, p_PIAParameter, p_UNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Runs the clone-rule import with a rule id, owner id, depot id and user name. Each id may be
    ''' Nothing and is then sent as a Decimal NULL. Any output comes back through p_MSG.Value.
    ''' </summary>
    Public Overridable Function PK_MAINTENANCE_SP_CLONE_RULE(ByVal p_RULE_ID As Nullable(Of Decimal), ByVal p_OWNER_ID As Nullable(Of Decimal), ByVal p_DEPOT_ID As Nullable(Of Decimal), ByVal p_UNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_RULE_IDParameter As ObjectParameter
        If p_RULE_ID.HasValue Then
            p_RULE_IDParameter = New ObjectParameter("P_RULE_ID", p_RULE_ID)
        Else
            p_RULE_IDParameter = New ObjectParameter("P_RULE_ID", GetType(Decimal))
        End If

        Dim p_OWNER_IDParameter As ObjectParameter
        If p_OWNER_ID.HasValue Then
            p_OWNER_IDParameter = New ObjectParameter("P_OWNER_ID", p_OWNER_ID)
        Else
            p_OWNER_IDParameter = New ObjectParameter("P_OWNER_ID", GetType(Decimal))
        End If

        ' p_OWNER_ID and p_DEPOT_ID are independent Nullables. Passing one and not the other sends
        ' a value next to a typed NULL, and the wrapper enforces no pairing between them.
        Dim p_DEPOT_IDParameter As ObjectParameter
        If p_DEPOT_ID.HasValue Then
            p_DEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", p_DEPOT_ID)
        Else
            p_DEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", GetType(Decimal))
        End If

        Dim p_UNAMEParameter As ObjectParameter
        If p_UNAME IsNot Nothing Then
            p_UNAMEParameter = New ObjectParameter("P_UNAME", p_UNAME)
        Else
            p_UNAMEParameter = New ObjectParameter("P_UNAME", GetType(String))
        End If

        Return DirectCast(Me, System.Data.Entity.Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MAINTENANCE_SP_CLONE_RULE", p_RULE_IDParameter, p_OWNER_IDParameter, p_DEPOT_IDParameter, p_UNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Calls the CAT_CREATE import with code, name, description and user name. The work happens
    ''' inside the database, so nothing is added to this context's change tracker. Entities already
    ''' loaded through TMT_CUSTOMERS_CATEGORIES do not show the result until they are queried again.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_TMT_CUSTOMERS_CAT_CREATE(ByVal p_CODE As String, ByVal p_NAME As String, ByVal p_DESCRIPTION As String, ByVal p_USERNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_CODEParameter As ObjectParameter
        If p_CODE IsNot Nothing Then
            p_CODEParameter = New ObjectParameter("P_CODE", p_CODE)
        Else
            p_CODEParameter = New ObjectParameter("P_CODE", GetType(String))
        End If

        Dim p_NAMEParameter As ObjectParameter
        If p_NAME IsNot Nothing Then
            p_NAMEParameter = New ObjectParameter("P_NAME", p_NAME)
        Else
            p_NAMEParameter = New ObjectParameter("P_NAME", GetType(String))
        End If

        Dim p_DESCRIPTIONParameter As ObjectParameter
        If p_DESCRIPTION IsNot Nothing Then
            p_DESCRIPTIONParameter = New ObjectParameter("P_DESCRIPTION", p_DESCRIPTION)
        Else
            p_DESCRIPTIONParameter = New ObjectParameter("P_DESCRIPTION", GetType(String))
        End If

        ' The category wrappers name the user parameter P_USERNAME, where the rack and rule
        ' wrappers use P_UNAME. Each name has to match its own import, so they cannot be swapped
        ' between wrappers.
        Dim p_USERNAMEParameter As ObjectParameter
        If p_USERNAME IsNot Nothing Then
            p_USERNAMEParameter = New ObjectParameter("P_USERNAME", p_USERNAME)
        Else
            p_USERNAMEParameter = New ObjectParameter("P_USERNAME", GetType(String))
        End If

        Return DirectCast(Me, System.Data.Entity.Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_TMT_CUSTOMERS_CAT_CREATE", p_CODEParameter, p_NAMEParameter, p_DESCRIPTIONParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Takes only the id and user name. A p_ID of Nothing still reaches the import as a Decimal
    ''' NULL, so this method performs no check that an id was supplied.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_TMT_CUSTOMERS_CAT_DELETED(ByVal p_ID As Nullable(Of Decimal), ByVal p_USERNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_IDParameter As ObjectParameter
        If p_ID.HasValue Then
            p_IDParameter = New ObjectParameter("P_ID", p_ID)
        Else
            p_IDParameter = New ObjectParameter("P_ID", GetType(Decimal))
        End If

        Dim p_USERNAMEParameter As ObjectParameter
        If p_USERNAME IsNot Nothing Then
            p_USERNAMEParameter = New ObjectParameter("P_USERNAME", p_USERNAME)
        Else
            p_USERNAMEParameter = New ObjectParameter("P_USERNAME", GetType(String))
        End If

        ' As with creation, a row removed by this import stays in memory as an entity already
        ' tracked by this context until that entity is detached or the context is discarded.
        Return DirectCast(Me, System.Data.Entity.Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_TMT_CUSTOMERS_CAT_DELETED", p_IDParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Combines the id argument of the delete wrapper with the four strings of the create wrapper.
    ''' Strings that are Nothing are sent as NULL, and how the import treats a NULL column value is
    ''' decided in the database, not by this code.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_TMT_CUSTOMERS_CAT_UPDATE(ByVal p_ID As Nullable(Of Decimal), ByVal p_CODE As String, ByVal p_NAME As String, ByVal p_DESCRIPTION As String, ByVal p_USERNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_IDParameter As ObjectParameter
        If p_ID.HasValue Then
            p_IDParameter = New ObjectParameter("P_ID", p_ID)
        Else
            p_IDParameter = New ObjectParameter("P_ID", GetType(Decimal))
        End If

        Dim p_CODEParameter As ObjectParameter
        If p_CODE IsNot Nothing Then
            p_CODEParameter = New ObjectParameter("P_CODE", p_CODE)
        Else
            p_CODEParameter = New ObjectParameter("P_CODE", GetType(String))
        End If

        Dim p_NAMEParameter As ObjectParameter
        If p_NAME IsNot Nothing Then
            p_NAMEParameter = New ObjectParameter("P_NAME", p_NAME)
        Else
            p_NAMEParameter = New ObjectParameter("P_NAME", GetType(String))
        End If

        Dim p_DESCRIPTIONParameter As ObjectParameter
        If p_DESCRIPTION IsNot Nothing Then
            p_DESCRIPTIONParameter = New ObjectParameter("P_DESCRIPTION", p_DESCRIPTION)
        Else
            p_DESCRIPTIONParameter = New ObjectParameter("P_DESCRIPTION", GetType(String))
        End If

        Dim p_USERNAMEParameter As ObjectParameter
        If p_USERNAME IsNot Nothing Then
            p_USERNAMEParameter = New ObjectParameter("P_USERNAME", p_USERNAME)
        Else
            p_USERNAMEParameter = New ObjectParameter("P_USERNAME", GetType(String))
        End If

        ' As in the other wrappers, the returned Integer is the count ExecuteFunction reports.
        ' Read p_MSG.Value to see what the import wrote back, and read it only after this call has
        ' returned.
        Return DirectCast(Me, System.Data.Entity.Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_TMT_CUSTOMERS_CAT_UPDATE", p_IDParameter, p_CODEParameter, p_NAMEParameter, p_DESCRIPTIONParameter, p_USERNAMEParameter, p_MSG)
    End Function

End Class
