' Exposes database function imports on the Entity Framework context MaintenanceContext as ordinary
' methods, each running one named procedure at once through the underlying ObjectContext instead
' of through change tracking and SaveChanges. Every method takes the same path: it wraps each
' plain input in a named ObjectParameter, sending a typed null when the input is Nothing, then
' passes those wrappers and the caller's own output ObjectParameters to ExecuteFunction in
' signature order. The methods share no state beyond the context itself and impose no call order
' on one another. Output values come back by mutation of the ObjectParameter objects the caller
' supplied, so callers read them only after the method returns.
Imports System.Data.Entity
Imports System.Data.Entity.Infrastructure
Imports System.Data.Objects
Partial Public Class MaintenanceContext
    Inherits DbContext

    ''' <summary>
    ''' Overridable, so a derived context can replace the database call. Inputs arrive as
    ''' Nullable(Of Decimal) or String so that a missing value can be sent as a database null. p_MSG
    ''' is not wrapped here: the caller builds it, and its name and type must match the function
    ''' import's declaration.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_TMT_EXP_MRG_CST_ITM_UPDATE(p_EMIT_ID As Nullable(Of Decimal), p_USERNAME As String, p_MSG As ObjectParameter, p_EMCI_OWNER_ID As Nullable(Of Decimal), p_EMCI_DEPOT_ID As Nullable(Of Decimal), p_EMCI_CUSTOMER_ID As Nullable(Of Decimal), p_EMCI_ITEM_ID As Nullable(Of Decimal), p_EMCI_MARGIN_VALUE As Nullable(Of Decimal)) As Integer
        ' A null Decimal still yields a parameter, carrying only its type, so the procedure gets a
        ' typed null instead of a missing argument. For example, p_EMIT_ID = 5 gives P_EMIT_ID
        ' holding 5D, and p_EMIT_ID = Nothing gives P_EMIT_ID of type Decimal with no value.
        Dim p_EMIT_IDParameter As ObjectParameter = If(p_EMIT_ID.HasValue, New ObjectParameter("P_EMIT_ID", p_EMIT_ID), New ObjectParameter("P_EMIT_ID", GetType(Decimal)))

        ' Only Nothing takes the typed-null branch; an empty string is not Nothing, so it is sent
        ' as a real, empty value.
        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Dim p_EMCI_OWNER_IDParameter As ObjectParameter = If(p_EMCI_OWNER_ID.HasValue, New ObjectParameter("P_EMCI_OWNER_ID", p_EMCI_OWNER_ID), New ObjectParameter("P_EMCI_OWNER_ID", GetType(Decimal)))

        Dim p_EMCI_DEPOT_IDParameter As ObjectParameter = If(p_EMCI_DEPOT_ID.HasValue, New ObjectParameter("P_EMCI_DEPOT_ID", p_EMCI_DEPOT_ID), New ObjectParameter("P_EMCI_DEPOT_ID", GetType(Decimal)))

        Dim p_EMCI_CUSTOMER_IDParameter As ObjectParameter = If(p_EMCI_CUSTOMER_ID.HasValue, New ObjectParameter("P_EMCI_CUSTOMER_ID", p_EMCI_CUSTOMER_ID), New ObjectParameter("P_EMCI_CUSTOMER_ID", GetType(Decimal)))

        Dim p_EMCI_ITEM_IDParameter As ObjectParameter = If(p_EMCI_ITEM_ID.HasValue, New ObjectParameter("P_EMCI_ITEM_ID", p_EMCI_ITEM_ID), New ObjectParameter("P_EMCI_ITEM_ID", GetType(Decimal)))

        Dim p_EMCI_MARGIN_VALUEParameter As ObjectParameter = If(p_EMCI_MARGIN_VALUE.HasValue, New ObjectParameter("P_EMCI_MARGIN_VALUE", p_EMCI_MARGIN_VALUE), New ObjectParameter("P_EMCI_MARGIN_VALUE", GetType(Decimal)))

        ' DbContext implements IObjectContextAdapter explicitly, so the cast is required to reach
        ' ObjectContext. The string must equal the function import name in the model. The argument
        ' order mirrors the signature, with the caller's p_MSG third. The Integer returned is
        ' whatever ExecuteFunction reports for the call; after it returns, the caller reads
        ' p_MSG.Value.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_TMT_EXP_MRG_CST_ITM_UPDATE", p_EMIT_IDParameter, p_USERNAMEParameter, p_MSG, p_EMCI_OWNER_IDParameter, p_EMCI_DEPOT_IDParameter, p_EMCI_CUSTOMER_IDParameter, p_EMCI_ITEM_IDParameter, p_EMCI_MARGIN_VALUEParameter)
    End Function

    ''' <summary>
    ''' Same wrapping pattern with seven inputs. p_IFL_MANDATORY is a String, so it follows the
    ''' Nothing check rather than HasValue, and p_MSG is the only output.
    ''' </summary>
    Public Overridable Function PK_MNTCE_ITEMS_SP_TMT_ITEM_FIELDS_CREATE(p_IFL_OWNER_ID As Nullable(Of Decimal), p_IFL_ITEMTYPE_ID As Nullable(Of Decimal), p_IFL_MANDATORY As String, p_USERNAME As String, p_MSG As ObjectParameter, p_IFL_LIST_ID As Nullable(Of Decimal), p_IFL_DEFAULT_VALUE As Nullable(Of Decimal)) As Integer
        Dim p_IFL_OWNER_IDParameter As ObjectParameter = If(p_IFL_OWNER_ID.HasValue, New ObjectParameter("P_IFL_OWNER_ID", p_IFL_OWNER_ID), New ObjectParameter("P_IFL_OWNER_ID", GetType(Decimal)))

        Dim p_IFL_ITEMTYPE_IDParameter As ObjectParameter = If(p_IFL_ITEMTYPE_ID.HasValue, New ObjectParameter("P_IFL_ITEMTYPE_ID", p_IFL_ITEMTYPE_ID), New ObjectParameter("P_IFL_ITEMTYPE_ID", GetType(Decimal)))

        ' Nothing here becomes a String-typed null; any non-Nothing text, including an empty one,
        ' is passed as given.
        Dim p_IFL_MANDATORYParameter As ObjectParameter = If(p_IFL_MANDATORY IsNot Nothing, New ObjectParameter("P_IFL_MANDATORY", p_IFL_MANDATORY), New ObjectParameter("P_IFL_MANDATORY", GetType(String)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Dim p_IFL_LIST_IDParameter As ObjectParameter = If(p_IFL_LIST_ID.HasValue, New ObjectParameter("P_IFL_LIST_ID", p_IFL_LIST_ID), New ObjectParameter("P_IFL_LIST_ID", GetType(Decimal)))

        Dim p_IFL_DEFAULT_VALUEParameter As ObjectParameter = If(p_IFL_DEFAULT_VALUE.HasValue, New ObjectParameter("P_IFL_DEFAULT_VALUE", p_IFL_DEFAULT_VALUE), New ObjectParameter("P_IFL_DEFAULT_VALUE", GetType(Decimal)))

        ' p_MSG sits fifth in the argument list, between P_USERNAME and P_IFL_LIST_ID, matching
        ' its position in this method's signature rather than a fixed slot shared by all methods.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_ITEMS_SP_TMT_ITEM_FIELDS_CREATE", p_IFL_OWNER_IDParameter, p_IFL_ITEMTYPE_IDParameter, p_IFL_MANDATORYParameter, p_USERNAMEParameter, p_MSG, p_IFL_LIST_IDParameter, p_IFL_DEFAULT_VALUEParameter)
    End Function

    ''' <summary>
    ''' Takes a single id, the user name and p_MSG, a shape shared by every delete method in this
    ''' class. Passing Nothing for the id still runs the procedure with a null P_PIFL_ID; the code
    ''' does not refuse that case.
    ''' </summary>
    Public Overridable Function PK_MNTCE_ITEMS_SP_TMT_ITEM_FIELDS_DELETE(p_PIFL_ID As Nullable(Of Decimal), p_USERNAME As String, p_MSG As ObjectParameter) As Integer
        Dim p_PIFL_IDParameter As ObjectParameter = If(p_PIFL_ID.HasValue, New ObjectParameter("P_PIFL_ID", p_PIFL_ID), New ObjectParameter("P_PIFL_ID", GetType(Decimal)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' Runs at once against the database; a failure inside the procedure surfaces either as an
        ' exception from ExecuteFunction or as text the procedure writes into p_MSG, depending on
        ' how the procedure reports it.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_ITEMS_SP_TMT_ITEM_FIELDS_DELETE", p_PIFL_IDParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Delete wrapper keyed on p_MAI_ID, built exactly like the other single-id deletes, with only
    ''' the parameter and function names changed.
    ''' </summary>
    Public Overridable Function PK_MNTCE_ITEMS_SP_TMT_ITEMS_DELETE(p_MAI_ID As Nullable(Of Decimal), p_USERNAME As String, p_MSG As ObjectParameter) As Integer
        Dim p_MAI_IDParameter As ObjectParameter = If(p_MAI_ID.HasValue, New ObjectParameter("P_MAI_ID", p_MAI_ID), New ObjectParameter("P_MAI_ID", GetType(Decimal)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_ITEMS_SP_TMT_ITEMS_DELETE", p_MAI_IDParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' One of two methods here with a second output besides p_MSG. The caller must create p_IEN_ID
    ''' as an ObjectParameter named to match the import and read its Value after the call.
    ''' </summary>
    Public Overridable Function PK_MNTCE_ITEMS_SP_TMT_ITEM_EANS_CREATE(p_IEN_MAI_ID As Nullable(Of Decimal), p_IEN_EAN_ID As Nullable(Of Decimal), p_IEN_VALUE As String, p_USERNAME As String, p_MSG As ObjectParameter, p_IEN_ID As ObjectParameter) As Integer
        Dim p_IEN_MAI_IDParameter As ObjectParameter = If(p_IEN_MAI_ID.HasValue, New ObjectParameter("P_IEN_MAI_ID", p_IEN_MAI_ID), New ObjectParameter("P_IEN_MAI_ID", GetType(Decimal)))

        Dim p_IEN_EAN_IDParameter As ObjectParameter = If(p_IEN_EAN_ID.HasValue, New ObjectParameter("P_IEN_EAN_ID", p_IEN_EAN_ID), New ObjectParameter("P_IEN_EAN_ID", GetType(Decimal)))

        Dim p_IEN_VALUEParameter As ObjectParameter = If(p_IEN_VALUE IsNot Nothing, New ObjectParameter("P_IEN_VALUE", p_IEN_VALUE), New ObjectParameter("P_IEN_VALUE", GetType(String)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' p_MSG and p_IEN_ID are forwarded unchanged, so whatever the procedure writes to them
        ' shows up on the caller's own objects.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_ITEMS_SP_TMT_ITEM_EANS_CREATE", p_IEN_MAI_IDParameter, p_IEN_EAN_IDParameter, p_IEN_VALUEParameter, p_USERNAMEParameter, p_MSG, p_IEN_ID)
    End Function

    ''' <summary>
    ''' Delete counterpart keyed on P_IEN_ID. The id a caller passes here can come from the p_IEN_ID
    ''' output of the create method above.
    ''' </summary>
    Public Overridable Function PK_MNTCE_ITEMS_SP_TMT_ITEM_EANS_DELETE(p_IEN_ID As Nullable(Of Decimal), p_USERNAME As String, p_MSG As ObjectParameter) As Integer
        Dim p_IEN_IDParameter As ObjectParameter = If(p_IEN_ID.HasValue, New ObjectParameter("P_IEN_ID", p_IEN_ID), New ObjectParameter("P_IEN_ID", GetType(Decimal)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_ITEMS_SP_TMT_ITEM_EANS_DELETE", p_IEN_IDParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Delete wrapper keyed on P_ITU_ID, following the single-id delete pattern.
    ''' </summary>
    Public Overridable Function PK_MNTCE_ITEMS_SP_TMT_ITEM_UOMS_DELETE(p_ITU_ID As Nullable(Of Decimal), p_USERNAME As String, p_MSG As ObjectParameter) As Integer
        Dim p_ITU_IDParameter As ObjectParameter = If(p_ITU_ID.HasValue, New ObjectParameter("P_ITU_ID", p_ITU_ID), New ObjectParameter("P_ITU_ID", GetType(Decimal)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_ITEMS_SP_TMT_ITEM_UOMS_DELETE", p_ITU_IDParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Import-wizard shape: one process id and the user name go in; p_MSG, p_INSERTED_ROWS and
    ''' p_ROWS_READ are all caller-built outputs, so the caller must allocate three ObjectParameters
    ''' before the call.
    ''' </summary>
    Public Overridable Function PK_MNTCE_ITEMS_SP_ITEMS_IMPORT_WIZARD(p_PROCESS_ID As Nullable(Of Decimal), p_USERNAME As String, p_MSG As ObjectParameter, p_INSERTED_ROWS As ObjectParameter, p_ROWS_READ As ObjectParameter) As Integer
        Dim p_PROCESS_IDParameter As ObjectParameter = If(p_PROCESS_ID.HasValue, New ObjectParameter("P_PROCESS_ID", p_PROCESS_ID), New ObjectParameter("P_PROCESS_ID", GetType(Decimal)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' The three outputs are passed in signature order after P_USERNAME. Their Values are
        ' filled only once this call completes, so read them afterwards.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_ITEMS_SP_ITEMS_IMPORT_WIZARD", p_PROCESS_IDParameter, p_USERNAMEParameter, p_MSG, p_INSERTED_ROWS, p_ROWS_READ)
    End Function

    ''' <summary>
    ''' Same signature and body as the items wizard above; only the function import name differs.
    ''' When copying this method, the string passed to ExecuteFunction is the only part that must
    ''' change.
    ''' </summary>
    Public Overridable Function PK_MNTCE_ITEMS_SP_ITEM_EANS_IMPORT_WIZARD(p_PROCESS_ID As Nullable(Of Decimal), p_USERNAME As String, p_MSG As ObjectParameter, p_INSERTED_ROWS As ObjectParameter, p_ROWS_READ As ObjectParameter) As Integer
        Dim p_PROCESS_IDParameter As ObjectParameter = If(p_PROCESS_ID.HasValue, New ObjectParameter("P_PROCESS_ID", p_PROCESS_ID), New ObjectParameter("P_PROCESS_ID", GetType(Decimal)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_ITEMS_SP_ITEM_EANS_IMPORT_WIZARD", p_PROCESS_IDParameter, p_USERNAMEParameter, p_MSG, p_INSERTED_ROWS, p_ROWS_READ)
    End Function

    ''' <summary>
    ''' Third wizard with the identical shape, aimed at the UOMS import function.
    ''' </summary>
    Public Overridable Function PK_MNTCE_ITEMS_SP_ITEM_UOMS_IMPORT_WIZARD(p_PROCESS_ID As Nullable(Of Decimal), p_USERNAME As String, p_MSG As ObjectParameter, p_INSERTED_ROWS As ObjectParameter, p_ROWS_READ As ObjectParameter) As Integer
        Dim p_PROCESS_IDParameter As ObjectParameter = If(p_PROCESS_ID.HasValue, New ObjectParameter("P_PROCESS_ID", p_PROCESS_ID), New ObjectParameter("P_PROCESS_ID", GetType(Decimal)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_ITEMS_SP_ITEM_UOMS_IMPORT_WIZARD", p_PROCESS_IDParameter, p_USERNAMEParameter, p_MSG, p_INSERTED_ROWS, p_ROWS_READ)
    End Function

    ''' <summary>
    ''' Create wrapper with six wrapped inputs and two outputs, p_MSG and p_ESTR_ID.
    ''' p_ESTR_EAN_LENGTH is passed as a Decimal like the ids, and p_ESTR_DESCRIPTION as a String,
    ''' so Nothing for either becomes a typed null.
    ''' </summary>
    Public Overridable Function PK_MNTCE_ITEMS_SP_TMT_EAN_STRUCTURE_CREATE(p_ESTR_OWNER_ID As Nullable(Of Decimal), p_ESTR_DEPOT_ID As Nullable(Of Decimal), p_ESTR_EAN_ID As Nullable(Of Decimal), p_ESTR_EAN_LENGTH As Nullable(Of Decimal), p_ESTR_DESCRIPTION As String, p_USERNAME As String, p_MSG As ObjectParameter, p_ESTR_ID As ObjectParameter) As Integer
        Dim p_ESTR_OWNER_IDParameter As ObjectParameter = If(p_ESTR_OWNER_ID.HasValue, New ObjectParameter("P_ESTR_OWNER_ID", p_ESTR_OWNER_ID), New ObjectParameter("P_ESTR_OWNER_ID", GetType(Decimal)))

        Dim p_ESTR_DEPOT_IDParameter As ObjectParameter = If(p_ESTR_DEPOT_ID.HasValue, New ObjectParameter("P_ESTR_DEPOT_ID", p_ESTR_DEPOT_ID), New ObjectParameter("P_ESTR_DEPOT_ID", GetType(Decimal)))

        Dim p_ESTR_EAN_IDParameter As ObjectParameter = If(p_ESTR_EAN_ID.HasValue, New ObjectParameter("P_ESTR_EAN_ID", p_ESTR_EAN_ID), New ObjectParameter("P_ESTR_EAN_ID", GetType(Decimal)))

        Dim p_ESTR_EAN_LENGTHParameter As ObjectParameter = If(p_ESTR_EAN_LENGTH.HasValue, New ObjectParameter("P_ESTR_EAN_LENGTH", p_ESTR_EAN_LENGTH), New ObjectParameter("P_ESTR_EAN_LENGTH", GetType(Decimal)))

        Dim p_ESTR_DESCRIPTIONParameter As ObjectParameter = If(p_ESTR_DESCRIPTION IsNot Nothing, New ObjectParameter("P_ESTR_DESCRIPTION", p_ESTR_DESCRIPTION), New ObjectParameter("P_ESTR_DESCRIPTION", GetType(String)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' p_ESTR_ID is the last argument. After the call, its Value holds what the procedure
        ' returned for it; that value is the same kind of key that the delete and update methods
        ' below take as P_ESTR_ID.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_ITEMS_SP_TMT_EAN_STRUCTURE_CREATE", p_ESTR_OWNER_IDParameter, p_ESTR_DEPOT_IDParameter, p_ESTR_EAN_IDParameter, p_ESTR_EAN_LENGTHParameter, p_ESTR_DESCRIPTIONParameter, p_USERNAMEParameter, p_MSG, p_ESTR_ID)
    End Function

    ''' <summary>
    ''' Delete wrapper for the structure, keyed on P_ESTR_ID.
    ''' </summary>
    Public Overridable Function PK_MNTCE_ITEMS_SP_TMT_EAN_STRUCTURE_DELETE(p_ESTR_ID As Nullable(Of Decimal), p_USERNAME As String, p_MSG As ObjectParameter) As Integer
        Dim p_ESTR_IDParameter As ObjectParameter = If(p_ESTR_ID.HasValue, New ObjectParameter("P_ESTR_ID", p_ESTR_ID), New ObjectParameter("P_ESTR_ID", GetType(Decimal)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_ITEMS_SP_TMT_EAN_STRUCTURE_DELETE", p_ESTR_IDParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Update takes the key plus the new values. A Nothing argument is sent as a null rather than
    ''' skipped, so whether null means "clear" or "keep" is decided by the procedure, not by this
    ''' method.
    ''' </summary>
    Public Overridable Function PK_MNTCE_ITEMS_SP_TMT_EAN_STRUCTURE_UPDATE(p_ESTR_ID As Nullable(Of Decimal), p_ESTR_EAN_ID As Nullable(Of Decimal), p_ESTR_EAN_LENGTH As Nullable(Of Decimal), p_ESTR_DESCRIPTION As String, p_USERNAME As String, p_MSG As ObjectParameter) As Integer
        Dim p_ESTR_IDParameter As ObjectParameter = If(p_ESTR_ID.HasValue, New ObjectParameter("P_ESTR_ID", p_ESTR_ID), New ObjectParameter("P_ESTR_ID", GetType(Decimal)))

        Dim p_ESTR_EAN_IDParameter As ObjectParameter = If(p_ESTR_EAN_ID.HasValue, New ObjectParameter("P_ESTR_EAN_ID", p_ESTR_EAN_ID), New ObjectParameter("P_ESTR_EAN_ID", GetType(Decimal)))

        Dim p_ESTR_EAN_LENGTHParameter As ObjectParameter = If(p_ESTR_EAN_LENGTH.HasValue, New ObjectParameter("P_ESTR_EAN_LENGTH", p_ESTR_EAN_LENGTH), New ObjectParameter("P_ESTR_EAN_LENGTH", GetType(Decimal)))

        Dim p_ESTR_DESCRIPTIONParameter As ObjectParameter = If(p_ESTR_DESCRIPTION IsNot Nothing, New ObjectParameter("P_ESTR_DESCRIPTION", p_ESTR_DESCRIPTION), New ObjectParameter("P_ESTR_DESCRIPTION", GetType(String)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_ITEMS_SP_TMT_EAN_STRUCTURE_UPDATE", p_ESTR_IDParameter, p_ESTR_EAN_IDParameter, p_ESTR_EAN_LENGTHParameter, p_ESTR_DESCRIPTIONParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Creates a line under the structure given in p_STRL_STRUCTURE_ID. Unlike the structure
    ''' create, this method has no id output, only p_MSG.
    ''' </summary>
    Public Overridable Function PK_MNTCE_ITEMS_SP_TMT_EAN_STRLINES_CREATE(p_STRL_STRUCTURE_ID As Nullable(Of Decimal), p_STRL_OBJECT_ID As Nullable(Of Decimal), p_STRL_EXPRESSION As String, p_USERNAME As String, p_MSG As ObjectParameter) As Integer
        Dim p_STRL_STRUCTURE_IDParameter As ObjectParameter = If(p_STRL_STRUCTURE_ID.HasValue, New ObjectParameter("P_STRL_STRUCTURE_ID", p_STRL_STRUCTURE_ID), New ObjectParameter("P_STRL_STRUCTURE_ID", GetType(Decimal)))

        Dim p_STRL_OBJECT_IDParameter As ObjectParameter = If(p_STRL_OBJECT_ID.HasValue, New ObjectParameter("P_STRL_OBJECT_ID", p_STRL_OBJECT_ID), New ObjectParameter("P_STRL_OBJECT_ID", GetType(Decimal)))

        Dim p_STRL_EXPRESSIONParameter As ObjectParameter = If(p_STRL_EXPRESSION IsNot Nothing, New ObjectParameter("P_STRL_EXPRESSION", p_STRL_EXPRESSION), New ObjectParameter("P_STRL_EXPRESSION", GetType(String)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' Argument order follows the signature: structure id, object id, expression, user name,
        ' then p_MSG.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_ITEMS_SP_TMT_EAN_STRLINES_CREATE", p_STRL_STRUCTURE_IDParameter, p_STRL_OBJECT_IDParameter, p_STRL_EXPRESSIONParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Delete wrapper for a single line, keyed on P_STRL_ID.
    ''' </summary>
    Public Overridable Function PK_MNTCE_ITEMS_SP_TMT_EAN_STRLINES_DELETE(p_STRL_ID As Nullable(Of Decimal), p_USERNAME As String, p_MSG As ObjectParameter) As Integer
        Dim p_STRL_IDParameter As ObjectParameter = If(p_STRL_ID.HasValue, New ObjectParameter("P_STRL_ID", p_STRL_ID), New ObjectParameter("P_STRL_ID", GetType(Decimal)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_ITEMS_SP_TMT_EAN_STRLINES_DELETE", p_STRL_IDParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Update of a line by P_STRL_ID. As with the structure update, Nothing values are forwarded as
    ''' typed nulls.
    ''' </summary>
    Public Overridable Function PK_MNTCE_ITEMS_SP_TMT_EAN_STRLINES_UPDATE(p_STRL_ID As Nullable(Of Decimal), p_STRL_OBJECT_ID As Nullable(Of Decimal), p_STRL_EXPRESSION As String, p_USERNAME As String, p_MSG As ObjectParameter) As Integer
        Dim p_STRL_IDParameter As ObjectParameter = If(p_STRL_ID.HasValue, New ObjectParameter("P_STRL_ID", p_STRL_ID), New ObjectParameter("P_STRL_ID", GetType(Decimal)))

        Dim p_STRL_OBJECT_IDParameter As ObjectParameter = If(p_STRL_OBJECT_ID.HasValue, New ObjectParameter("P_STRL_OBJECT_ID", p_STRL_OBJECT_ID), New ObjectParameter("P_STRL_OBJECT_ID", GetType(Decimal)))

        Dim p_STRL_EXPRESSIONParameter As ObjectParameter = If(p_STRL_EXPRESSION IsNot Nothing, New ObjectParameter("P_STRL_EXPRESSION", p_STRL_EXPRESSION), New ObjectParameter("P_STRL_EXPRESSION", GetType(String)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_ITEMS_SP_TMT_EAN_STRLINES_UPDATE", p_STRL_IDParameter, p_STRL_OBJECT_IDParameter, p_STRL_EXPRESSIONParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Same import-wizard shape as the three item wizards, but bound to a function import under the
    ''' PK_INVT_MAIN prefix instead of PK_MNTCE_ITEMS.
    ''' </summary>
    Public Overridable Function PK_INVT_MAIN_SP_INVENTORY_IMPORT_WIZARD(p_PROCESS_ID As Nullable(Of Decimal), p_USERNAME As String, p_MSG As ObjectParameter, p_INSERTED_ROWS As ObjectParameter, p_ROWS_READ As ObjectParameter) As Integer
        Dim p_PROCESS_IDParameter As ObjectParameter = If(p_PROCESS_ID.HasValue, New ObjectParameter("P_PROCESS_ID", p_PROCESS_ID), New ObjectParameter("P_PROCESS_ID", GetType(Decimal)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' The name string is the only difference from the other wizard bodies, so a wrong prefix
        ' here would call a different or nonexistent import.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_INVT_MAIN_SP_INVENTORY_IMPORT_WIZARD", p_PROCESS_IDParameter, p_USERNAMEParameter, p_MSG, p_INSERTED_ROWS, p_ROWS_READ)
    End Function

End Class
