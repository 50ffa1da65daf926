' Exposes a set of database stored procedures as methods on the Entity Framework context, one
' method per procedure, for strategies and their lines, item units of measure, an invoice process,
' replenishment locations and an item-type margin. Each method turns its input arguments into
' named ObjectParameter objects. It passes those, together with output parameters the caller
' supplies, to the underlying ObjectContext.ExecuteFunction and returns the integer that call
' reports. No state is kept between calls; the only shared piece is the ObjectContext behind this
' DbContext. Messages and new identifiers come back only through the output ObjectParameter
' instances, so the caller creates them before the call and reads their Value afterwards.
Imports System.Data.Entity
Imports System.Data.Entity.Infrastructure
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses

Partial Public Class MaintenanceContext
    Inherits DbContext

    ''' <summary>
    ''' Calls the strategy-creation procedure. The inputs are wrapped one by one, while p_MSG and
    ''' p_STR_ID are passed through untouched. The caller therefore owns them and reads the message
    ''' and the new strategy identifier from their Value once this returns. Overridable lets a
    ''' derived context replace the call.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_TOB_STRATEGIES_CREATE(p_NAME As String, p_DESCRIPTION As String, p_OWNER_ID As Global.System.Nullable(Of Decimal), p_DEPOT_ID As Global.System.Nullable(Of Decimal), p_STATE As String, p_DEFAULT As String, p_USERNAME As String, p_MSG As ObjectParameter, p_STR_ID As ObjectParameter) As Integer
        ' A missing string cannot give ObjectParameter its type, and the constructor needs either
        ' a value or a type. So Nothing takes the branch that declares the parameter as String
        ' with no value, which reaches the procedure as a null. An empty string is not Nothing and
        ' is sent as a value.
        Dim p_NAMEParameter As ObjectParameter = If(p_NAME IsNot Nothing, New ObjectParameter("P_NAME", p_NAME), New ObjectParameter("P_NAME", GetType(String)))

        Dim p_DESCRIPTIONParameter As ObjectParameter = If(p_DESCRIPTION IsNot Nothing, New ObjectParameter("P_DESCRIPTION", p_DESCRIPTION), New ObjectParameter("P_DESCRIPTION", GetType(String)))

        ' Nullable decimals follow the same pattern through HasValue. p_OWNER_ID = 12 yields
        ' P_OWNER_ID with Value 12, while Nothing yields P_OWNER_ID typed as Decimal with no
        ' value.
        Dim p_OWNER_IDParameter As ObjectParameter = If(p_OWNER_ID.HasValue, New ObjectParameter("P_OWNER_ID", p_OWNER_ID), New ObjectParameter("P_OWNER_ID", GetType(Decimal)))

        Dim p_DEPOT_IDParameter As ObjectParameter = If(p_DEPOT_ID.HasValue, New ObjectParameter("P_DEPOT_ID", p_DEPOT_ID), New ObjectParameter("P_DEPOT_ID", GetType(Decimal)))

        Dim p_STATEParameter As ObjectParameter = If(p_STATE IsNot Nothing, New ObjectParameter("P_STATE", p_STATE), New ObjectParameter("P_STATE", GetType(String)))

        Dim p_DEFAULTParameter As ObjectParameter = If(p_DEFAULT IsNot Nothing, New ObjectParameter("P_DEFAULT", p_DEFAULT), New ObjectParameter("P_DEFAULT", GetType(String)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' DbContext does not expose ExecuteFunction, so the context is cast to
        ' IObjectContextAdapter to reach its ObjectContext. The string names the function import
        ' in the model, and each ObjectParameter name must match one of that import's parameters;
        ' a mismatch makes the call throw before the procedure runs. The Integer is the count
        ' ExecuteFunction reports for this non-query call.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_TOB_STRATEGIES_CREATE", p_NAMEParameter, p_DESCRIPTIONParameter, p_OWNER_IDParameter, p_DEPOT_IDParameter, p_STATEParameter, p_DEFAULTParameter, p_USERNAMEParameter, p_MSG, p_STR_ID)
    End Function

    ''' <summary>
    ''' Calls the strategy deletion procedure with only an identifier and the user name. If p_ID is
    ''' Nothing, P_ID is still sent, typed Decimal with no value, so the procedure receives a null
    ''' identifier instead of the call stopping here.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_TOB_STRATEGIES_DELETED(p_ID As Global.System.Nullable(Of Decimal), p_USERNAME As String, p_MSG As ObjectParameter) As Integer
        Dim p_IDParameter As ObjectParameter = If(p_ID.HasValue, New ObjectParameter("P_ID", p_ID), New ObjectParameter("P_ID", GetType(Decimal)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_TOB_STRATEGIES_DELETED", p_IDParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Updates an existing strategy. Unlike the create call, it takes no owner or depot and returns
    ''' no new identifier; only p_MSG comes back. Every input, p_ID included, may be Nothing and is
    ''' then sent as a typed null, so no check that an identifier was given happens in this method.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_TOB_STRATEGIES_UPDATE(p_ID As Global.System.Nullable(Of Decimal), p_NAME As String, p_DESCRIPTION As String, p_STATE As String, p_DEFAULT As String, p_USERNAME As String, p_MSG As ObjectParameter) As Integer
        Dim p_IDParameter As ObjectParameter = If(p_ID.HasValue, New ObjectParameter("P_ID", p_ID), New ObjectParameter("P_ID", GetType(Decimal)))

        Dim p_NAMEParameter As ObjectParameter = If(p_NAME IsNot Nothing, New ObjectParameter("P_NAME", p_NAME), New ObjectParameter("P_NAME", GetType(String)))

        Dim p_DESCRIPTIONParameter As ObjectParameter = If(p_DESCRIPTION IsNot Nothing, New ObjectParameter("P_DESCRIPTION", p_DESCRIPTION), New ObjectParameter("P_DESCRIPTION", GetType(String)))

        Dim p_STATEParameter As ObjectParameter = If(p_STATE IsNot Nothing, New ObjectParameter("P_STATE", p_STATE), New ObjectParameter("P_STATE", GetType(String)))

        Dim p_DEFAULTParameter As ObjectParameter = If(p_DEFAULT IsNot Nothing, New ObjectParameter("P_DEFAULT", p_DEFAULT), New ObjectParameter("P_DEFAULT", GetType(String)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' The output p_MSG is passed as the caller built it and must carry the name the function
        ' import expects.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_TOB_STRATEGIES_UPDATE", p_IDParameter, p_NAMEParameter, p_DESCRIPTIONParameter, p_STATEParameter, p_DEFAULTParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Deletes a strategy line. Its shape matches the strategy deletion call and differs only in
    ''' the procedure name, so the two are easy to swap by mistake when editing callers.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_TOB_STRATEGY_LINES_DELETED(p_ID As Global.System.Nullable(Of Decimal), p_USERNAME As String, p_MSG As ObjectParameter) As Integer
        Dim p_IDParameter As ObjectParameter = If(p_ID.HasValue, New ObjectParameter("P_ID", p_ID), New ObjectParameter("P_ID", GetType(Decimal)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_TOB_STRATEGY_LINES_DELETED", p_IDParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Updates a strategy line, linking p_STRATEGY and p_LINES over a date range. Dates use the
    ''' same HasValue rule as decimals. For example, a p_DATE_FROM value with p_DATE_TO = Nothing
    ''' sends one dated parameter and one typed null. Nothing here checks that the from date
    ''' precedes the to date.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_TOB_STRATEGY_LINES_UPDATE(p_ID As Global.System.Nullable(Of Decimal), p_STRATEGY As Global.System.Nullable(Of Decimal), p_LINES As Global.System.Nullable(Of Decimal), p_DATE_FROM As Global.System.Nullable(Of Date), p_DATE_TO As Global.System.Nullable(Of Date), p_USERNAME As String, p_MSG As ObjectParameter) As Integer
        Dim p_IDParameter As ObjectParameter = If(p_ID.HasValue, New ObjectParameter("P_ID", p_ID), New ObjectParameter("P_ID", GetType(Decimal)))

        Dim p_STRATEGYParameter As ObjectParameter = If(p_STRATEGY.HasValue, New ObjectParameter("P_STRATEGY", p_STRATEGY), New ObjectParameter("P_STRATEGY", GetType(Decimal)))

        Dim p_LINESParameter As ObjectParameter = If(p_LINES.HasValue, New ObjectParameter("P_LINES", p_LINES), New ObjectParameter("P_LINES", GetType(Decimal)))

        ' GetType(Date) is System.DateTime, so the null branch declares a DateTime parameter.
        Dim p_DATE_FROMParameter As ObjectParameter = If(p_DATE_FROM.HasValue, New ObjectParameter("P_DATE_FROM", p_DATE_FROM), New ObjectParameter("P_DATE_FROM", GetType(Date)))

        Dim p_DATE_TOParameter As ObjectParameter = If(p_DATE_TO.HasValue, New ObjectParameter("P_DATE_TO", p_DATE_TO), New ObjectParameter("P_DATE_TO", GetType(Date)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_TOB_STRATEGY_LINES_UPDATE", p_IDParameter, p_STRATEGYParameter, p_LINESParameter, p_DATE_FROMParameter, p_DATE_TOParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Creates an item unit-of-measure record. Unlike the strategy calls, the outputs p_MSG and
    ''' p_ITU_ID sit in the middle of the argument list, before the measurement values, and callers
    ''' passing arguments by position must follow that order. Each optional measurement is sent as a
    ''' typed null when Nothing, and the new record's identifier comes back through p_ITU_ID.
    ''' </summary>
    Public Overridable Function PK_MNTCE_ITEMS_SP_TMT_ITEM_UOMS_CREATE(p_ITU_ITEM_ID As Global.System.Nullable(Of Decimal), p_ITU_UOM_ID As Global.System.Nullable(Of Decimal), p_ITU_EACH_VALUE As Global.System.Nullable(Of Decimal), p_USERNAME As String, p_MSG As ObjectParameter, p_ITU_ID As ObjectParameter, p_ITU_LENGTH_VALUE As Global.System.Nullable(Of Decimal), p_ITU_WIDTH_VALUE As Global.System.Nullable(Of Decimal), p_ITU_HEIGHT_VALUE As Global.System.Nullable(Of Decimal), p_ITU_VOLUME_VALUE As Global.System.Nullable(Of Decimal), p_ITU_WEIGHT_VALUE As Global.System.Nullable(Of Decimal), p_ITU_UNITS_PALLET_VALUE As Global.System.Nullable(Of Decimal), p_ITU_DENOMINATOR_VALUE As Global.System.Nullable(Of Decimal), p_ITU_NUMERATOR_VALUE As Global.System.Nullable(Of Decimal), p_ITU_EAN_CODE As String) As Integer
        Dim p_ITU_ITEM_IDParameter As ObjectParameter = If(p_ITU_ITEM_ID.HasValue, New ObjectParameter("P_ITU_ITEM_ID", p_ITU_ITEM_ID), New ObjectParameter("P_ITU_ITEM_ID", GetType(Decimal)))

        Dim p_ITU_UOM_IDParameter As ObjectParameter = If(p_ITU_UOM_ID.HasValue, New ObjectParameter("P_ITU_UOM_ID", p_ITU_UOM_ID), New ObjectParameter("P_ITU_UOM_ID", GetType(Decimal)))

        Dim p_ITU_EACH_VALUEParameter As ObjectParameter = If(p_ITU_EACH_VALUE.HasValue, New ObjectParameter("P_ITU_EACH_VALUE", p_ITU_EACH_VALUE), New ObjectParameter("P_ITU_EACH_VALUE", GetType(Decimal)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Dim p_ITU_LENGTH_VALUEParameter As ObjectParameter = If(p_ITU_LENGTH_VALUE.HasValue, New ObjectParameter("P_ITU_LENGTH_VALUE", p_ITU_LENGTH_VALUE), New ObjectParameter("P_ITU_LENGTH_VALUE", GetType(Decimal)))

        Dim p_ITU_WIDTH_VALUEParameter As ObjectParameter = If(p_ITU_WIDTH_VALUE.HasValue, New ObjectParameter("P_ITU_WIDTH_VALUE", p_ITU_WIDTH_VALUE), New ObjectParameter("P_ITU_WIDTH_VALUE", GetType(Decimal)))

        Dim p_ITU_HEIGHT_VALUEParameter As ObjectParameter = If(p_ITU_HEIGHT_VALUE.HasValue, New ObjectParameter("P_ITU_HEIGHT_VALUE", p_ITU_HEIGHT_VALUE), New ObjectParameter("P_ITU_HEIGHT_VALUE", GetType(Decimal)))

        Dim p_ITU_VOLUME_VALUEParameter As ObjectParameter = If(p_ITU_VOLUME_VALUE.HasValue, New ObjectParameter("P_ITU_VOLUME_VALUE", p_ITU_VOLUME_VALUE), New ObjectParameter("P_ITU_VOLUME_VALUE", GetType(Decimal)))

        Dim p_ITU_WEIGHT_VALUEParameter As ObjectParameter = If(p_ITU_WEIGHT_VALUE.HasValue, New ObjectParameter("P_ITU_WEIGHT_VALUE", p_ITU_WEIGHT_VALUE), New ObjectParameter("P_ITU_WEIGHT_VALUE", GetType(Decimal)))

        Dim p_ITU_UNITS_PALLET_VALUEParameter As ObjectParameter = If(p_ITU_UNITS_PALLET_VALUE.HasValue, New ObjectParameter("P_ITU_UNITS_PALLET_VALUE", p_ITU_UNITS_PALLET_VALUE), New ObjectParameter("P_ITU_UNITS_PALLET_VALUE", GetType(Decimal)))

        ' Denominator and numerator are forwarded independently. Nothing here rejects a zero
        ' denominator or requires both to be present, so such inputs reach the procedure
        ' unchanged.
        Dim p_ITU_DENOMINATOR_VALUEParameter As ObjectParameter = If(p_ITU_DENOMINATOR_VALUE.HasValue, New ObjectParameter("P_ITU_DENOMINATOR_VALUE", p_ITU_DENOMINATOR_VALUE), New ObjectParameter("P_ITU_DENOMINATOR_VALUE", GetType(Decimal)))

        Dim p_ITU_NUMERATOR_VALUEParameter As ObjectParameter = If(p_ITU_NUMERATOR_VALUE.HasValue, New ObjectParameter("P_ITU_NUMERATOR_VALUE", p_ITU_NUMERATOR_VALUE), New ObjectParameter("P_ITU_NUMERATOR_VALUE", GetType(Decimal)))

        Dim p_ITU_EAN_CODEParameter As ObjectParameter = If(p_ITU_EAN_CODE IsNot Nothing, New ObjectParameter("P_ITU_EAN_CODE", p_ITU_EAN_CODE), New ObjectParameter("P_ITU_EAN_CODE", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_ITEMS_SP_TMT_ITEM_UOMS_CREATE", p_ITU_ITEM_IDParameter, p_ITU_UOM_IDParameter, p_ITU_EACH_VALUEParameter, p_USERNAMEParameter, p_MSG, p_ITU_ID, p_ITU_LENGTH_VALUEParameter, p_ITU_WIDTH_VALUEParameter, p_ITU_HEIGHT_VALUEParameter, p_ITU_VOLUME_VALUEParameter, p_ITU_WEIGHT_VALUEParameter, p_ITU_UNITS_PALLET_VALUEParameter, p_ITU_DENOMINATOR_VALUEParameter, p_ITU_NUMERATOR_VALUEParameter, p_ITU_EAN_CODEParameter)
    End Function

    ''' <summary>
    ''' Updates an item unit of measure keyed by p_ITU_ID. There is no item identifier argument, so
    ''' the record's item cannot be changed through this call. There is no identifier output either;
    ''' p_MSG is the only value returned besides the integer.
    ''' </summary>
    Public Overridable Function PK_MNTCE_ITEMS_SP_TMT_ITEM_UOMS_UPDATE(p_ITU_ID As Global.System.Nullable(Of Decimal), p_USERNAME As String, p_MSG As ObjectParameter, p_ITU_UOM_ID As Global.System.Nullable(Of Decimal), p_ITU_EACH_VALUE As Global.System.Nullable(Of Decimal), p_ITU_LENGTH_VALUE As Global.System.Nullable(Of Decimal), p_ITU_WIDTH_VALUE As Global.System.Nullable(Of Decimal), p_ITU_HEIGHT_VALUE As Global.System.Nullable(Of Decimal), p_ITU_VOLUME_VALUE As Global.System.Nullable(Of Decimal), p_ITU_WEIGHT_VALUE As Global.System.Nullable(Of Decimal), p_ITU_UNITS_PALLET_VALUE As Global.System.Nullable(Of Decimal), p_ITU_DENOMINATOR_VALUE As Global.System.Nullable(Of Decimal), p_ITU_NUMERATOR_VALUE As Global.System.Nullable(Of Decimal), p_ITU_EAN_CODE As String) As Integer
        Dim p_ITU_IDParameter As ObjectParameter = If(p_ITU_ID.HasValue, New ObjectParameter("P_ITU_ID", p_ITU_ID), New ObjectParameter("P_ITU_ID", GetType(Decimal)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Dim p_ITU_UOM_IDParameter As ObjectParameter = If(p_ITU_UOM_ID.HasValue, New ObjectParameter("P_ITU_UOM_ID", p_ITU_UOM_ID), New ObjectParameter("P_ITU_UOM_ID", GetType(Decimal)))

        Dim p_ITU_EACH_VALUEParameter As ObjectParameter = If(p_ITU_EACH_VALUE.HasValue, New ObjectParameter("P_ITU_EACH_VALUE", p_ITU_EACH_VALUE), New ObjectParameter("P_ITU_EACH_VALUE", GetType(Decimal)))

        Dim p_ITU_LENGTH_VALUEParameter As ObjectParameter = If(p_ITU_LENGTH_VALUE.HasValue, New ObjectParameter("P_ITU_LENGTH_VALUE", p_ITU_LENGTH_VALUE), New ObjectParameter("P_ITU_LENGTH_VALUE", GetType(Decimal)))

        Dim p_ITU_WIDTH_VALUEParameter As ObjectParameter = If(p_ITU_WIDTH_VALUE.HasValue, New ObjectParameter("P_ITU_WIDTH_VALUE", p_ITU_WIDTH_VALUE), New ObjectParameter("P_ITU_WIDTH_VALUE", GetType(Decimal)))

        Dim p_ITU_HEIGHT_VALUEParameter As ObjectParameter = If(p_ITU_HEIGHT_VALUE.HasValue, New ObjectParameter("P_ITU_HEIGHT_VALUE", p_ITU_HEIGHT_VALUE), New ObjectParameter("P_ITU_HEIGHT_VALUE", GetType(Decimal)))

        Dim p_ITU_VOLUME_VALUEParameter As ObjectParameter = If(p_ITU_VOLUME_VALUE.HasValue, New ObjectParameter("P_ITU_VOLUME_VALUE", p_ITU_VOLUME_VALUE), New ObjectParameter("P_ITU_VOLUME_VALUE", GetType(Decimal)))

        Dim p_ITU_WEIGHT_VALUEParameter As ObjectParameter = If(p_ITU_WEIGHT_VALUE.HasValue, New ObjectParameter("P_ITU_WEIGHT_VALUE", p_ITU_WEIGHT_VALUE), New ObjectParameter("P_ITU_WEIGHT_VALUE", GetType(Decimal)))

        Dim p_ITU_UNITS_PALLET_VALUEParameter As ObjectParameter = If(p_ITU_UNITS_PALLET_VALUE.HasValue, New ObjectParameter("P_ITU_UNITS_PALLET_VALUE", p_ITU_UNITS_PALLET_VALUE), New ObjectParameter("P_ITU_UNITS_PALLET_VALUE", GetType(Decimal)))

        Dim p_ITU_DENOMINATOR_VALUEParameter As ObjectParameter = If(p_ITU_DENOMINATOR_VALUE.HasValue, New ObjectParameter("P_ITU_DENOMINATOR_VALUE", p_ITU_DENOMINATOR_VALUE), New ObjectParameter("P_ITU_DENOMINATOR_VALUE", GetType(Decimal)))

        Dim p_ITU_NUMERATOR_VALUEParameter As ObjectParameter = If(p_ITU_NUMERATOR_VALUE.HasValue, New ObjectParameter("P_ITU_NUMERATOR_VALUE", p_ITU_NUMERATOR_VALUE), New ObjectParameter("P_ITU_NUMERATOR_VALUE", GetType(Decimal)))

        Dim p_ITU_EAN_CODEParameter As ObjectParameter = If(p_ITU_EAN_CODE IsNot Nothing, New ObjectParameter("P_ITU_EAN_CODE", p_ITU_EAN_CODE), New ObjectParameter("P_ITU_EAN_CODE", GetType(String)))

        ' The argument order here mirrors this method's signature (identifier, user, message, then
        ' values), which differs from the create call's order. When adding a column, change the
        ' signature, the wrapping and this list together.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_ITEMS_SP_TMT_ITEM_UOMS_UPDATE", p_ITU_IDParameter, p_USERNAMEParameter, p_MSG, p_ITU_UOM_IDParameter, p_ITU_EACH_VALUEParameter, p_ITU_LENGTH_VALUEParameter, p_ITU_WIDTH_VALUEParameter, p_ITU_HEIGHT_VALUEParameter, p_ITU_VOLUME_VALUEParameter, p_ITU_WEIGHT_VALUEParameter, p_ITU_UNITS_PALLET_VALUEParameter, p_ITU_DENOMINATOR_VALUEParameter, p_ITU_NUMERATOR_VALUEParameter, p_ITU_EAN_CODEParameter)
    End Function

    ''' <summary>
    ''' Runs the invoice update for one process identifier. Three outputs come back through
    ''' caller-owned parameters: a message, the number of rows updated and the number of rows read.
    ''' Those counts are set by the procedure and are separate from the Integer that ExecuteFunction
    ''' returns.
    ''' </summary>
    Public Overridable Function PK_OUTB_MAIN_SP_TOB_INVOICES_UPDATE(p_PROCESS_ID As Global.System.Nullable(Of Decimal), p_USERNAME As String, p_MSG As ObjectParameter, p_UPDATED_ROWS As ObjectParameter, p_ROWS_READ As ObjectParameter) As Integer
        Dim p_PROCESS_IDParameter As ObjectParameter = If(p_PROCESS_ID.HasValue, New ObjectParameter("P_PROCESS_ID", p_PROCESS_ID), New ObjectParameter("P_PROCESS_ID", GetType(Decimal)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_OUTB_MAIN_SP_TOB_INVOICES_UPDATE", p_PROCESS_IDParameter, p_USERNAMEParameter, p_MSG, p_UPDATED_ROWS, p_ROWS_READ)
    End Function

    ''' <summary>
    ''' Creates a replenishment location entry for an owner, a depot, a location code and p_MAI_ID,
    ''' with minimum and maximum stock. The two limits are forwarded as given: p_STOCK_MIN = 10 with
    ''' p_STOCK_MAX = 5 reaches the procedure unchanged, since no comparison happens here. The new
    ''' identifier comes back through p_RPL_ID.
    ''' </summary>
    Public Overridable Function PK_REPLENISH_SP_TIN_REPLENISH_LOC_CREATE(p_RPL_OWNER_ID As Global.System.Nullable(Of Decimal), p_RPL_DEPOT_ID As Global.System.Nullable(Of Decimal), p_LOCATION As String, p_MAI_ID As Global.System.Nullable(Of Decimal), p_STOCK_MIN As Global.System.Nullable(Of Decimal), p_STOCK_MAX As Global.System.Nullable(Of Decimal), p_USERNAME As String, p_MSG As ObjectParameter, p_RPL_ID As ObjectParameter) As Integer
        Dim p_RPL_OWNER_IDParameter As ObjectParameter = If(p_RPL_OWNER_ID.HasValue, New ObjectParameter("P_RPL_OWNER_ID", p_RPL_OWNER_ID), New ObjectParameter("P_RPL_OWNER_ID", GetType(Decimal)))

        Dim p_RPL_DEPOT_IDParameter As ObjectParameter = If(p_RPL_DEPOT_ID.HasValue, New ObjectParameter("P_RPL_DEPOT_ID", p_RPL_DEPOT_ID), New ObjectParameter("P_RPL_DEPOT_ID", GetType(Decimal)))

        Dim p_LOCATIONParameter As ObjectParameter = If(p_LOCATION IsNot Nothing, New ObjectParameter("P_LOCATION", p_LOCATION), New ObjectParameter("P_LOCATION", GetType(String)))

        Dim p_MAI_IDParameter As ObjectParameter = If(p_MAI_ID.HasValue, New ObjectParameter("P_MAI_ID", p_MAI_ID), New ObjectParameter("P_MAI_ID", GetType(Decimal)))

        Dim p_STOCK_MINParameter As ObjectParameter = If(p_STOCK_MIN.HasValue, New ObjectParameter("P_STOCK_MIN", p_STOCK_MIN), New ObjectParameter("P_STOCK_MIN", GetType(Decimal)))

        Dim p_STOCK_MAXParameter As ObjectParameter = If(p_STOCK_MAX.HasValue, New ObjectParameter("P_STOCK_MAX", p_STOCK_MAX), New ObjectParameter("P_STOCK_MAX", GetType(Decimal)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_REPLENISH_SP_TIN_REPLENISH_LOC_CREATE", p_RPL_OWNER_IDParameter, p_RPL_DEPOT_IDParameter, p_LOCATIONParameter, p_MAI_IDParameter, p_STOCK_MINParameter, p_STOCK_MAXParameter, p_USERNAMEParameter, p_MSG, p_RPL_ID)
    End Function

    ''' <summary>
    ''' Deletes a replenishment location by p_RPL_ID. An identifier of Nothing is sent as a typed
    ''' Decimal null instead of stopping the call.
    ''' </summary>
    Public Overridable Function PK_REPLENISH_SP_TIN_REPLENISH_LOC_DELETE(p_RPL_ID As Global.System.Nullable(Of Decimal), p_USERNAME As String, p_MSG As ObjectParameter) As Integer
        Dim p_RPL_IDParameter As ObjectParameter = If(p_RPL_ID.HasValue, New ObjectParameter("P_RPL_ID", p_RPL_ID), New ObjectParameter("P_RPL_ID", GetType(Decimal)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_REPLENISH_SP_TIN_REPLENISH_LOC_DELETE", p_RPL_IDParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Updates a replenishment location. The parameter names differ from the create call: the
    ''' limits are P_RPL_STOCK_MIN and P_RPL_STOCK_MAX here but P_STOCK_MIN and P_STOCK_MAX there.
    ''' Each set must match its own function import, so the names cannot be shared between the two
    ''' methods.
    ''' </summary>
    Public Overridable Function PK_REPLENISH_SP_TIN_REPLENISH_LOC_UPDATE(p_RPL_ID As Global.System.Nullable(Of Decimal), p_USERNAME As String, p_MSG As ObjectParameter, p_LOCATION As String, p_RPL_STOCK_MIN As Global.System.Nullable(Of Decimal), p_RPL_STOCK_MAX As Global.System.Nullable(Of Decimal)) As Integer
        Dim p_RPL_IDParameter As ObjectParameter = If(p_RPL_ID.HasValue, New ObjectParameter("P_RPL_ID", p_RPL_ID), New ObjectParameter("P_RPL_ID", GetType(Decimal)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Dim p_LOCATIONParameter As ObjectParameter = If(p_LOCATION IsNot Nothing, New ObjectParameter("P_LOCATION", p_LOCATION), New ObjectParameter("P_LOCATION", GetType(String)))

        Dim p_RPL_STOCK_MINParameter As ObjectParameter = If(p_RPL_STOCK_MIN.HasValue, New ObjectParameter("P_RPL_STOCK_MIN", p_RPL_STOCK_MIN), New ObjectParameter("P_RPL_STOCK_MIN", GetType(Decimal)))

        Dim p_RPL_STOCK_MAXParameter As ObjectParameter = If(p_RPL_STOCK_MAX.HasValue, New ObjectParameter("P_RPL_STOCK_MAX", p_RPL_STOCK_MAX), New ObjectParameter("P_RPL_STOCK_MAX", GetType(Decimal)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_REPLENISH_SP_TIN_REPLENISH_LOC_UPDATE", p_RPL_IDParameter, p_USERNAMEParameter, p_MSG, p_LOCATIONParameter, p_RPL_STOCK_MINParameter, p_RPL_STOCK_MAXParameter)
    End Function

    ''' <summary>
    ''' Creates a margin value for an owner, a depot and an item type. The names here have no
    ''' underscore inside the identifiers (P_OWNERID, P_DEPOTID), unlike P_OWNER_ID and P_DEPOT_ID
    ''' in the strategy create call. They must stay as written to match this import. No identifier
    ''' output is returned; only p_MSG carries a result.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_EXPN_MARGIN_ITEM_TYP_CREATE(p_OWNERID As Global.System.Nullable(Of Decimal), p_DEPOTID As Global.System.Nullable(Of Decimal), p_ITEMTYPE As Global.System.Nullable(Of Decimal), p_MARGINVALUE As Global.System.Nullable(Of Decimal), p_USERNAME As String, p_MSG As ObjectParameter) As Integer
        Dim p_OWNERIDParameter As ObjectParameter = If(p_OWNERID.HasValue, New ObjectParameter("P_OWNERID", p_OWNERID), New ObjectParameter("P_OWNERID", GetType(Decimal)))

        Dim p_DEPOTIDParameter As ObjectParameter = If(p_DEPOTID.HasValue, New ObjectParameter("P_DEPOTID", p_DEPOTID), New ObjectParameter("P_DEPOTID", GetType(Decimal)))

        Dim p_ITEMTYPEParameter As ObjectParameter = If(p_ITEMTYPE.HasValue, New ObjectParameter("P_ITEMTYPE", p_ITEMTYPE), New ObjectParameter("P_ITEMTYPE", GetType(Decimal)))

        ' A margin of 0 has a value and is sent as 0, while only Nothing becomes a typed null. So
        ' 0 and Nothing reach the procedure as different inputs.
        Dim p_MARGINVALUEParameter As ObjectParameter = If(p_MARGINVALUE.HasValue, New ObjectParameter("P_MARGINVALUE", p_MARGINVALUE), New ObjectParameter("P_MARGINVALUE", GetType(Decimal)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' As in the other methods, nothing here catches exceptions, so any failure raised by
        ' ExecuteFunction or the database goes straight to the caller.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_EXPN_MARGIN_ITEM_TYP_CREATE", p_OWNERIDParameter, p_DEPOTIDParameter, p_ITEMTYPEParameter, p_MARGINVALUEParameter, p_USERNAMEParameter, p_MSG)
    End Function
End Class
