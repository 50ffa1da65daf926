' Exposes a set of database stored procedures as typed methods on the Entity Framework context.
' Each method wraps every argument in an ObjectParameter whose name matches the function import.
' It then passes the function import's name and those parameters to the underlying
' ObjectContext.ExecuteFunction, which runs the call and returns the provider's affected-row count
' as an Integer. A missing value becomes a parameter that carries only a CLR type, so the database
' receives null. ObjectParameter arguments the caller builds, such as p_MSG, are forwarded as the
' same instances, so the caller reads back whatever the call writes into them.
Imports System.Data.Entity
Imports System.Data.Entity.Infrastructure
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses

Partial Public Class MaintenanceContext
    Inherits DbContext

#Region "PK_MNTCE_MAIN"


    ''' <summary>
    ''' Creates a record scoped by owner and depot from a name, description and two colour strings,
    ''' recording p_USERNAME. Being Overridable, a derived context can replace the database call,
    ''' for example to stub it out. The caller must create p_MSG with the name and type the function
    ''' import expects, because it is forwarded unwrapped as the last argument.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_TMT_RATING_TYPE_CREATE(p_OWNER_ID As Nullable(Of Decimal), p_DEPOT_ID As Nullable(Of Decimal), p_NAME As String, p_DESCRIPTION As String, p_COLOR_ARGB As String, p_COLOR_NAME As String, p_USERNAME As String, p_MSG As ObjectParameter) As Integer
        ' A Nullable(Of Decimal) with a value, say 12D, becomes ObjectParameter("P_OWNER_ID",
        ' 12D). With no value, the parameter gets only GetType(Decimal), so EF still knows its
        ' type and sends a database null.
        Dim p_OWNER_IDParameter As ObjectParameter = If(p_OWNER_ID.HasValue, New ObjectParameter("P_OWNER_ID", p_OWNER_ID), New ObjectParameter("P_OWNER_ID", GetType(Decimal)))

        Dim p_DEPOT_IDParameter As ObjectParameter = If(p_DEPOT_ID.HasValue, New ObjectParameter("P_DEPOT_ID", p_DEPOT_ID), New ObjectParameter("P_DEPOT_ID", GetType(Decimal)))

        ' Strings follow the same rule using IsNot Nothing: Nothing becomes a typed String
        ' parameter with no value, while any other string, including an empty one, is sent as
        ' given.
        Dim p_NAMEParameter As ObjectParameter = If(p_NAME IsNot Nothing, New ObjectParameter("P_NAME", p_NAME), New ObjectParameter("P_NAME", GetType(String)))

        Dim p_DESCRIPTIONParameter As ObjectParameter = If(p_DESCRIPTION IsNot Nothing, New ObjectParameter("P_DESCRIPTION", p_DESCRIPTION), New ObjectParameter("P_DESCRIPTION", GetType(String)))

        Dim p_COLOR_ARGBParameter As ObjectParameter = If(p_COLOR_ARGB IsNot Nothing, New ObjectParameter("P_COLOR_ARGB", p_COLOR_ARGB), New ObjectParameter("P_COLOR_ARGB", GetType(String)))

        Dim p_COLOR_NAMEParameter As ObjectParameter = If(p_COLOR_NAME IsNot Nothing, New ObjectParameter("P_COLOR_NAME", p_COLOR_NAME), New ObjectParameter("P_COLOR_NAME", GetType(String)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' DbContext implements IObjectContextAdapter explicitly, so the cast is needed to reach
        ' ObjectContext. The name string and each parameter name must match the model's function
        ' import, or ExecuteFunction fails at run time rather than at compile time. The parameters
        ' are listed in the procedure's declared order.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_TMT_RATING_TYPE_CREATE", p_OWNER_IDParameter, p_DEPOT_IDParameter, p_NAMEParameter, p_DESCRIPTIONParameter, p_COLOR_ARGBParameter, p_COLOR_NAMEParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Removes one record identified by p_RTYP_ID, passing the acting user along. p_MSG is
    ''' forwarded so the caller can read it after the call.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_TMT_RATING_TYPE_DELETE(p_RTYP_ID As Nullable(Of Decimal), p_USERNAME As String, p_MSG As ObjectParameter) As Integer
        ' If p_RTYP_ID is Nothing, the procedure is called with a null id instead of being skipped
        ' here; this method does no checking of its own.
        Dim p_RTYP_IDParameter As ObjectParameter = If(p_RTYP_ID.HasValue, New ObjectParameter("P_RTYP_ID", p_RTYP_ID), New ObjectParameter("P_RTYP_ID", GetType(Decimal)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' The return value is only the count the provider reports, so callers that need the
        ' procedure's own outcome should look at p_MSG rather than this Integer.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_TMT_RATING_TYPE_DELETE", p_RTYP_IDParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Changes a record identified by p_RTYP_ID using the same name, description and colour fields
    ''' as the create call. It takes no owner or depot argument, so this call cannot pass a new
    ''' scope.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_TMT_RATING_TYPE_UPDATE(p_RTYP_ID As Nullable(Of Decimal), p_NAME As String, p_DESCRIPTION As String, p_COLOR_ARGB As String, p_COLOR_NAME As String, p_USERNAME As String, p_MSG As ObjectParameter) As Integer
        ' Null handling matches the create method: an update argument left as Nothing reaches the
        ' procedure as null. What the procedure does with a null field is decided in the database,
        ' not here.
        Dim p_RTYP_IDParameter As ObjectParameter = If(p_RTYP_ID.HasValue, New ObjectParameter("P_RTYP_ID", p_RTYP_ID), New ObjectParameter("P_RTYP_ID", GetType(Decimal)))

        Dim p_NAMEParameter As ObjectParameter = If(p_NAME IsNot Nothing, New ObjectParameter("P_NAME", p_NAME), New ObjectParameter("P_NAME", GetType(String)))

        Dim p_DESCRIPTIONParameter As ObjectParameter = If(p_DESCRIPTION IsNot Nothing, New ObjectParameter("P_DESCRIPTION", p_DESCRIPTION), New ObjectParameter("P_DESCRIPTION", GetType(String)))

        Dim p_COLOR_ARGBParameter As ObjectParameter = If(p_COLOR_ARGB IsNot Nothing, New ObjectParameter("P_COLOR_ARGB", p_COLOR_ARGB), New ObjectParameter("P_COLOR_ARGB", GetType(String)))

        Dim p_COLOR_NAMEParameter As ObjectParameter = If(p_COLOR_NAME IsNot Nothing, New ObjectParameter("P_COLOR_NAME", p_COLOR_NAME), New ObjectParameter("P_COLOR_NAME", GetType(String)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' Argument order here differs from the create call because the id replaces owner and depot
        ' at the front. Keep this list aligned with the function import's parameter order when
        ' editing.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_TMT_RATING_TYPE_UPDATE", p_RTYP_IDParameter, p_NAMEParameter, p_DESCRIPTIONParameter, p_COLOR_ARGBParameter, p_COLOR_NAMEParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Creates a record that ties a task type to a rating type for an owner and depot. It carries a
    ''' date range, a quantity, and two value/score pairs that bound the rating. Every numeric
    ''' argument is Nullable(Of Decimal), so callers convert integer ids and amounts to Decimal
    ''' before calling.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_TMT_RATING_TASK_CREATE(p_OWNER_ID As Nullable(Of Decimal), p_DEPOT_ID As Nullable(Of Decimal), p_TASK_TYPE_ID As Nullable(Of Decimal), p_RATING_TYPE_ID As Nullable(Of Decimal), p_DATE_FROM As Nullable(Of Date), p_DATE_TO As Nullable(Of Date), p_EACH_QTY As Nullable(Of Decimal), p_MIN_VALUE As Nullable(Of Decimal), p_MIN_VALUE_SCORE As Nullable(Of Decimal), p_MAX_VALUE As Nullable(Of Decimal), p_MAX_VALUE_SCORE As Nullable(Of Decimal), p_USERNAME As String, p_MSG As ObjectParameter) As Integer
        Dim p_OWNER_IDParameter As ObjectParameter = If(p_OWNER_ID.HasValue, New ObjectParameter("P_OWNER_ID", p_OWNER_ID), New ObjectParameter("P_OWNER_ID", GetType(Decimal)))

        Dim p_DEPOT_IDParameter As ObjectParameter = If(p_DEPOT_ID.HasValue, New ObjectParameter("P_DEPOT_ID", p_DEPOT_ID), New ObjectParameter("P_DEPOT_ID", GetType(Decimal)))

        Dim p_TASK_TYPE_IDParameter As ObjectParameter = If(p_TASK_TYPE_ID.HasValue, New ObjectParameter("P_TASK_TYPE_ID", p_TASK_TYPE_ID), New ObjectParameter("P_TASK_TYPE_ID", GetType(Decimal)))

        Dim p_RATING_TYPE_IDParameter As ObjectParameter = If(p_RATING_TYPE_ID.HasValue, New ObjectParameter("P_RATING_TYPE_ID", p_RATING_TYPE_ID), New ObjectParameter("P_RATING_TYPE_ID", GetType(Decimal)))

        ' Dates use GetType(Date) for the empty case. An unset P_DATE_FROM or P_DATE_TO therefore
        ' travels as a typed null rather than as Date.MinValue.
        Dim p_DATE_FROMParameter As ObjectParameter = If(p_DATE_FROM.HasValue, New ObjectParameter("P_DATE_FROM", p_DATE_FROM), New ObjectParameter("P_DATE_FROM", GetType(Date)))

        Dim p_DATE_TOParameter As ObjectParameter = If(p_DATE_TO.HasValue, New ObjectParameter("P_DATE_TO", p_DATE_TO), New ObjectParameter("P_DATE_TO", GetType(Date)))

        Dim p_EACH_QTYParameter As ObjectParameter = If(p_EACH_QTY.HasValue, New ObjectParameter("P_EACH_QTY", p_EACH_QTY), New ObjectParameter("P_EACH_QTY", GetType(Decimal)))

        ' The four min/max fields are wrapped independently. For example, passing MIN_VALUE 0 with
        ' MIN_VALUE_SCORE Nothing sends 0 and null, and this method does not check that pairs are
        ' filled together or that min is below max.
        Dim p_MIN_VALUEParameter As ObjectParameter = If(p_MIN_VALUE.HasValue, New ObjectParameter("P_MIN_VALUE", p_MIN_VALUE), New ObjectParameter("P_MIN_VALUE", GetType(Decimal)))

        Dim p_MIN_VALUE_SCOREParameter As ObjectParameter = If(p_MIN_VALUE_SCORE.HasValue, New ObjectParameter("P_MIN_VALUE_SCORE", p_MIN_VALUE_SCORE), New ObjectParameter("P_MIN_VALUE_SCORE", GetType(Decimal)))

        Dim p_MAX_VALUEParameter As ObjectParameter = If(p_MAX_VALUE.HasValue, New ObjectParameter("P_MAX_VALUE", p_MAX_VALUE), New ObjectParameter("P_MAX_VALUE", GetType(Decimal)))

        Dim p_MAX_VALUE_SCOREParameter As ObjectParameter = If(p_MAX_VALUE_SCORE.HasValue, New ObjectParameter("P_MAX_VALUE_SCORE", p_MAX_VALUE_SCORE), New ObjectParameter("P_MAX_VALUE_SCORE", GetType(Decimal)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' Twelve built parameters plus p_MSG are passed in the declared order. Inserting a new
        ' argument means adding it both to the signature and to this list at the matching
        ' position.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_TMT_RATING_TASK_CREATE", p_OWNER_IDParameter, p_DEPOT_IDParameter, p_TASK_TYPE_IDParameter, p_RATING_TYPE_IDParameter, p_DATE_FROMParameter, p_DATE_TOParameter, p_EACH_QTYParameter, p_MIN_VALUEParameter, p_MIN_VALUE_SCOREParameter, p_MAX_VALUEParameter, p_MAX_VALUE_SCOREParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Removes one record identified by p_RTSK_ID, recording the user. It has the same shape as the
    ''' other delete methods, differing only in the id parameter's name.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_TMT_RATING_TASK_DELETE(p_RTSK_ID As Nullable(Of Decimal), p_USERNAME As String, p_MSG As ObjectParameter) As Integer
        Dim p_RTSK_IDParameter As ObjectParameter = If(p_RTSK_ID.HasValue, New ObjectParameter("P_RTSK_ID", p_RTSK_ID), New ObjectParameter("P_RTSK_ID", GetType(Decimal)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_TMT_RATING_TASK_DELETE", p_RTSK_IDParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Updates the record identified by p_RTSK_ID with every field of the create call except owner
    ''' and depot. All fields are sent on each call, so a field left as Nothing is passed as null
    ''' rather than omitted.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_TMT_RATING_TASK_UPDATE(p_RTSK_ID As Nullable(Of Decimal), p_TASK_TYPE_ID As Nullable(Of Decimal), p_RATING_TYPE_ID As Nullable(Of Decimal), p_DATE_FROM As Nullable(Of Date), p_DATE_TO As Nullable(Of Date), p_EACH_QTY As Nullable(Of Decimal), p_MIN_VALUE As Nullable(Of Decimal), p_MIN_VALUE_SCORE As Nullable(Of Decimal), p_MAX_VALUE As Nullable(Of Decimal), p_MAX_VALUE_SCORE As Nullable(Of Decimal), p_USERNAME As String, p_MSG As ObjectParameter) As Integer
        Dim p_RTSK_IDParameter As ObjectParameter = If(p_RTSK_ID.HasValue, New ObjectParameter("P_RTSK_ID", p_RTSK_ID), New ObjectParameter("P_RTSK_ID", GetType(Decimal)))

        Dim p_TASK_TYPE_IDParameter As ObjectParameter = If(p_TASK_TYPE_ID.HasValue, New ObjectParameter("P_TASK_TYPE_ID", p_TASK_TYPE_ID), New ObjectParameter("P_TASK_TYPE_ID", GetType(Decimal)))

        Dim p_RATING_TYPE_IDParameter As ObjectParameter = If(p_RATING_TYPE_ID.HasValue, New ObjectParameter("P_RATING_TYPE_ID", p_RATING_TYPE_ID), New ObjectParameter("P_RATING_TYPE_ID", GetType(Decimal)))

        Dim p_DATE_FROMParameter As ObjectParameter = If(p_DATE_FROM.HasValue, New ObjectParameter("P_DATE_FROM", p_DATE_FROM), New ObjectParameter("P_DATE_FROM", GetType(Date)))

        Dim p_DATE_TOParameter As ObjectParameter = If(p_DATE_TO.HasValue, New ObjectParameter("P_DATE_TO", p_DATE_TO), New ObjectParameter("P_DATE_TO", GetType(Date)))

        Dim p_EACH_QTYParameter As ObjectParameter = If(p_EACH_QTY.HasValue, New ObjectParameter("P_EACH_QTY", p_EACH_QTY), New ObjectParameter("P_EACH_QTY", GetType(Decimal)))

        Dim p_MIN_VALUEParameter As ObjectParameter = If(p_MIN_VALUE.HasValue, New ObjectParameter("P_MIN_VALUE", p_MIN_VALUE), New ObjectParameter("P_MIN_VALUE", GetType(Decimal)))

        Dim p_MIN_VALUE_SCOREParameter As ObjectParameter = If(p_MIN_VALUE_SCORE.HasValue, New ObjectParameter("P_MIN_VALUE_SCORE", p_MIN_VALUE_SCORE), New ObjectParameter("P_MIN_VALUE_SCORE", GetType(Decimal)))

        Dim p_MAX_VALUEParameter As ObjectParameter = If(p_MAX_VALUE.HasValue, New ObjectParameter("P_MAX_VALUE", p_MAX_VALUE), New ObjectParameter("P_MAX_VALUE", GetType(Decimal)))

        Dim p_MAX_VALUE_SCOREParameter As ObjectParameter = If(p_MAX_VALUE_SCORE.HasValue, New ObjectParameter("P_MAX_VALUE_SCORE", p_MAX_VALUE_SCORE), New ObjectParameter("P_MAX_VALUE_SCORE", GetType(Decimal)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' The list mirrors the create call with P_RTSK_ID in place of the owner and depot pair.
        ' Both methods must change together if the procedure's signature changes.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_TMT_RATING_TASK_UPDATE", p_RTSK_IDParameter, p_TASK_TYPE_IDParameter, p_RATING_TYPE_IDParameter, p_DATE_FROMParameter, p_DATE_TOParameter, p_EACH_QTYParameter, p_MIN_VALUEParameter, p_MIN_VALUE_SCOREParameter, p_MAX_VALUEParameter, p_MAX_VALUE_SCOREParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Runs a report procedure filtered by owner, depot and optional text and id criteria, with a
    ''' sort expression and skip/take values. Unlike the other methods, it takes two caller-built
    ''' ObjectParameter values, p_QUERY_RESULT and p_COUNT_QUERY, and has no p_MSG.
    ''' </summary>
    Public Overridable Function PK_INVT_MAIN_SP_RPT_LPNITEMS(p_LPN_OWNER_ID As Nullable(Of Decimal), p_LPN_DEPOT_ID As Nullable(Of Decimal), p_QUERY_RESULT As ObjectParameter, p_COUNT_QUERY As ObjectParameter, p_SORT_EXPRESSION As String, p_SKIP As Nullable(Of Decimal), p_TAKE As Nullable(Of Decimal), p_LPN_CODE As String, p_MAI_SKU As String, p_MAI_SKU2 As String, p_MAI_DESCRIPTION As String, p_LPI_QA_STATE_ID As Nullable(Of Decimal), p_LPI_LOT As String, p_LPI_SERIAL As String, p_MAI_ID As Nullable(Of Decimal), p_LOCATION As String) As Integer
        Dim p_LPN_OWNER_IDParameter As ObjectParameter = If(p_LPN_OWNER_ID.HasValue, New ObjectParameter("P_LPN_OWNER_ID", p_LPN_OWNER_ID), New ObjectParameter("P_LPN_OWNER_ID", GetType(Decimal)))

        Dim p_LPN_DEPOT_IDParameter As ObjectParameter = If(p_LPN_DEPOT_ID.HasValue, New ObjectParameter("P_LPN_DEPOT_ID", p_LPN_DEPOT_ID), New ObjectParameter("P_LPN_DEPOT_ID", GetType(Decimal)))

        ' The sort expression is forwarded as a plain string parameter. This method does not check
        ' or rewrite it.
        Dim p_SORT_EXPRESSIONParameter As ObjectParameter = If(p_SORT_EXPRESSION IsNot Nothing, New ObjectParameter("P_SORT_EXPRESSION", p_SORT_EXPRESSION), New ObjectParameter("P_SORT_EXPRESSION", GetType(String)))

        ' Skip and take are Decimal. A page of 20 rows starting at row 40 would be passed as
        ' p_SKIP 40D and p_TAKE 20D, and leaving either as Nothing sends null.
        Dim p_SKIPParameter As ObjectParameter = If(p_SKIP.HasValue, New ObjectParameter("P_SKIP", p_SKIP), New ObjectParameter("P_SKIP", GetType(Decimal)))

        Dim p_TAKEParameter As ObjectParameter = If(p_TAKE.HasValue, New ObjectParameter("P_TAKE", p_TAKE), New ObjectParameter("P_TAKE", GetType(Decimal)))

        Dim p_LPN_CODEParameter As ObjectParameter = If(p_LPN_CODE IsNot Nothing, New ObjectParameter("P_LPN_CODE", p_LPN_CODE), New ObjectParameter("P_LPN_CODE", GetType(String)))

        Dim p_MAI_SKUParameter As ObjectParameter = If(p_MAI_SKU IsNot Nothing, New ObjectParameter("P_MAI_SKU", p_MAI_SKU), New ObjectParameter("P_MAI_SKU", GetType(String)))

        Dim p_MAI_SKU2Parameter As ObjectParameter = If(p_MAI_SKU2 IsNot Nothing, New ObjectParameter("P_MAI_SKU2", p_MAI_SKU2), New ObjectParameter("P_MAI_SKU2", GetType(String)))

        Dim p_MAI_DESCRIPTIONParameter As ObjectParameter = If(p_MAI_DESCRIPTION IsNot Nothing, New ObjectParameter("P_MAI_DESCRIPTION", p_MAI_DESCRIPTION), New ObjectParameter("P_MAI_DESCRIPTION", GetType(String)))

        Dim p_LPI_QA_STATE_IDParameter As ObjectParameter = If(p_LPI_QA_STATE_ID.HasValue, New ObjectParameter("P_LPI_QA_STATE_ID", p_LPI_QA_STATE_ID), New ObjectParameter("P_LPI_QA_STATE_ID", GetType(Decimal)))

        Dim p_LPI_LOTParameter As ObjectParameter = If(p_LPI_LOT IsNot Nothing, New ObjectParameter("P_LPI_LOT", p_LPI_LOT), New ObjectParameter("P_LPI_LOT", GetType(String)))

        Dim p_LPI_SERIALParameter As ObjectParameter = If(p_LPI_SERIAL IsNot Nothing, New ObjectParameter("P_LPI_SERIAL", p_LPI_SERIAL), New ObjectParameter("P_LPI_SERIAL", GetType(String)))

        Dim p_MAI_IDParameter As ObjectParameter = If(p_MAI_ID.HasValue, New ObjectParameter("P_MAI_ID", p_MAI_ID), New ObjectParameter("P_MAI_ID", GetType(Decimal)))

        Dim p_LOCATIONParameter As ObjectParameter = If(p_LOCATION IsNot Nothing, New ObjectParameter("P_LOCATION", p_LOCATION), New ObjectParameter("P_LOCATION", GetType(String)))

        ' p_QUERY_RESULT and p_COUNT_QUERY sit third and fourth, between the depot id and the sort
        ' expression, exactly as the caller built them. Their names and types must match the
        ' function import, since this method does not wrap them.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_INVT_MAIN_SP_RPT_LPNITEMS", p_LPN_OWNER_IDParameter, p_LPN_DEPOT_IDParameter, p_QUERY_RESULT, p_COUNT_QUERY, p_SORT_EXPRESSIONParameter, p_SKIPParameter, p_TAKEParameter, p_LPN_CODEParameter, p_MAI_SKUParameter, p_MAI_SKU2Parameter, p_MAI_DESCRIPTIONParameter, p_LPI_QA_STATE_IDParameter, p_LPI_LOTParameter, p_LPI_SERIALParameter, p_MAI_IDParameter, p_LOCATIONParameter)
    End Function

    ''' <summary>
    ''' Creates a record linking a rating type to an owner and depot for a date range, with min and
    ''' max scores only. Unlike the task create call, it has no task type, quantity or raw min/max
    ''' values.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_TMT_RATING_DEPOTS_CREATE(p_OWNER_ID As Nullable(Of Decimal), p_DEPOT_ID As Nullable(Of Decimal), p_RATING_TYPE_ID As Nullable(Of Decimal), p_DATE_FROM As Nullable(Of Date), p_DATE_TO As Nullable(Of Date), p_MIN_VALUE_SCORE As Nullable(Of Decimal), p_MAX_VALUE_SCORE As Nullable(Of Decimal), p_USERNAME As String, p_MSG As ObjectParameter) As Integer
        Dim p_OWNER_IDParameter As ObjectParameter = If(p_OWNER_ID.HasValue, New ObjectParameter("P_OWNER_ID", p_OWNER_ID), New ObjectParameter("P_OWNER_ID", GetType(Decimal)))

        Dim p_DEPOT_IDParameter As ObjectParameter = If(p_DEPOT_ID.HasValue, New ObjectParameter("P_DEPOT_ID", p_DEPOT_ID), New ObjectParameter("P_DEPOT_ID", GetType(Decimal)))

        Dim p_RATING_TYPE_IDParameter As ObjectParameter = If(p_RATING_TYPE_ID.HasValue, New ObjectParameter("P_RATING_TYPE_ID", p_RATING_TYPE_ID), New ObjectParameter("P_RATING_TYPE_ID", GetType(Decimal)))

        ' The date pair follows the same rule as elsewhere: no value gives a typed Date parameter
        ' that the database sees as null.
        Dim p_DATE_FROMParameter As ObjectParameter = If(p_DATE_FROM.HasValue, New ObjectParameter("P_DATE_FROM", p_DATE_FROM), New ObjectParameter("P_DATE_FROM", GetType(Date)))

        Dim p_DATE_TOParameter As ObjectParameter = If(p_DATE_TO.HasValue, New ObjectParameter("P_DATE_TO", p_DATE_TO), New ObjectParameter("P_DATE_TO", GetType(Date)))

        Dim p_MIN_VALUE_SCOREParameter As ObjectParameter = If(p_MIN_VALUE_SCORE.HasValue, New ObjectParameter("P_MIN_VALUE_SCORE", p_MIN_VALUE_SCORE), New ObjectParameter("P_MIN_VALUE_SCORE", GetType(Decimal)))

        Dim p_MAX_VALUE_SCOREParameter As ObjectParameter = If(p_MAX_VALUE_SCORE.HasValue, New ObjectParameter("P_MAX_VALUE_SCORE", p_MAX_VALUE_SCORE), New ObjectParameter("P_MAX_VALUE_SCORE", GetType(Decimal)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' Nine arguments are passed in declared order, ending with the acting user and the
        ' caller's p_MSG.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_TMT_RATING_DEPOTS_CREATE", p_OWNER_IDParameter, p_DEPOT_IDParameter, p_RATING_TYPE_IDParameter, p_DATE_FROMParameter, p_DATE_TOParameter, p_MIN_VALUE_SCOREParameter, p_MAX_VALUE_SCOREParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Removes one record identified by p_RDPT_ID. The user name and p_MSG are forwarded as in the
    ''' other delete calls.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_TMT_RATING_DEPOTS_DELETE(p_RDPT_ID As Nullable(Of Decimal), p_USERNAME As String, p_MSG As ObjectParameter) As Integer
        Dim p_RDPT_IDParameter As ObjectParameter = If(p_RDPT_ID.HasValue, New ObjectParameter("P_RDPT_ID", p_RDPT_ID), New ObjectParameter("P_RDPT_ID", GetType(Decimal)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_TMT_RATING_DEPOTS_DELETE", p_RDPT_IDParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Updates the record identified by p_RDPT_ID, allowing the rating type, dates and scores to
    ''' change. As with the other updates, there is no owner or depot argument.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_TMT_RATING_DEPOTS_UPDATE(p_RDPT_ID As Nullable(Of Decimal), p_RATING_TYPE_ID As Nullable(Of Decimal), p_DATE_FROM As Nullable(Of Date), p_DATE_TO As Nullable(Of Date), p_MIN_VALUE_SCORE As Nullable(Of Decimal), p_MAX_VALUE_SCORE As Nullable(Of Decimal), p_USERNAME As String, p_MSG As ObjectParameter) As Integer
        Dim p_RDPT_IDParameter As ObjectParameter = If(p_RDPT_ID.HasValue, New ObjectParameter("P_RDPT_ID", p_RDPT_ID), New ObjectParameter("P_RDPT_ID", GetType(Decimal)))

        Dim p_RATING_TYPE_IDParameter As ObjectParameter = If(p_RATING_TYPE_ID.HasValue, New ObjectParameter("P_RATING_TYPE_ID", p_RATING_TYPE_ID), New ObjectParameter("P_RATING_TYPE_ID", GetType(Decimal)))

        Dim p_DATE_FROMParameter As ObjectParameter = If(p_DATE_FROM.HasValue, New ObjectParameter("P_DATE_FROM", p_DATE_FROM), New ObjectParameter("P_DATE_FROM", GetType(Date)))

        Dim p_DATE_TOParameter As ObjectParameter = If(p_DATE_TO.HasValue, New ObjectParameter("P_DATE_TO", p_DATE_TO), New ObjectParameter("P_DATE_TO", GetType(Date)))

        Dim p_MIN_VALUE_SCOREParameter As ObjectParameter = If(p_MIN_VALUE_SCORE.HasValue, New ObjectParameter("P_MIN_VALUE_SCORE", p_MIN_VALUE_SCORE), New ObjectParameter("P_MIN_VALUE_SCORE", GetType(Decimal)))

        Dim p_MAX_VALUE_SCOREParameter As ObjectParameter = If(p_MAX_VALUE_SCORE.HasValue, New ObjectParameter("P_MAX_VALUE_SCORE", p_MAX_VALUE_SCORE), New ObjectParameter("P_MAX_VALUE_SCORE", GetType(Decimal)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' The list order is id, rating type, dates, scores, user, message. It must stay in step
        ' with the function import if parameters are added or reordered.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_TMT_RATING_DEPOTS_UPDATE", p_RDPT_IDParameter, p_RATING_TYPE_IDParameter, p_DATE_FROMParameter, p_DATE_TOParameter, p_MIN_VALUE_SCOREParameter, p_MAX_VALUE_SCOREParameter, p_USERNAMEParameter, p_MSG)
    End Function

#End Region

#Region "PK_MAINTENANCE"

    ''' <summary>
    ''' Calls a clone procedure for the rule identified by p_RULE_ID, passing a target owner and
    ''' depot and the acting user. The integer result is the provider's reported count, so any
    ''' message comes back through p_MSG.
    ''' </summary>
    Public Overridable Function PK_MAINTENANCE_SP_CLONE_RULE(p_RULE_ID As Nullable(Of Decimal), p_OWNER_ID As Nullable(Of Decimal), p_DEPOT_ID As Nullable(Of Decimal), p_UNAME As String, p_MSG As ObjectParameter) As Integer
        Dim p_RULE_IDParameter As ObjectParameter = If(p_RULE_ID.HasValue, New ObjectParameter("P_RULE_ID", p_RULE_ID), New ObjectParameter("P_RULE_ID", GetType(Decimal)))

        Dim p_OWNER_IDParameter As ObjectParameter = If(p_OWNER_ID.HasValue, New ObjectParameter("P_OWNER_ID", p_OWNER_ID), New ObjectParameter("P_OWNER_ID", GetType(Decimal)))

        Dim p_DEPOT_IDParameter As ObjectParameter = If(p_DEPOT_ID.HasValue, New ObjectParameter("P_DEPOT_ID", p_DEPOT_ID), New ObjectParameter("P_DEPOT_ID", GetType(Decimal)))

        ' This procedure's user parameter is named P_UNAME, not P_USERNAME as in the other
        ' methods. The name must match its own function import exactly.
        Dim p_UNAMEParameter As ObjectParameter = If(p_UNAME IsNot Nothing, New ObjectParameter("P_UNAME", p_UNAME), New ObjectParameter("P_UNAME", GetType(String)))

        ' The context reaches ObjectContext through the same cast as the other methods, so this
        ' call shares the connection of the DbContext instance it runs on.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MAINTENANCE_SP_CLONE_RULE", p_RULE_IDParameter, p_OWNER_IDParameter, p_DEPOT_IDParameter, p_UNAMEParameter, p_MSG)
    End Function

#End Region

End Class
