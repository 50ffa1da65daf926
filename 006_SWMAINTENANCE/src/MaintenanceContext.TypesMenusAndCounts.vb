' Exposes a set of database stored procedures as methods on the Entity Framework context, covering
' carrier types, menu items, cycle counting entries and process order types. Each method turns its
' arguments into ObjectParameter objects and runs the named function through the underlying
' ObjectContext, returning the integer that ExecuteFunction reports. A null argument becomes a
' parameter that carries only a CLR type and no value, so the store still receives a typed
' database null. Message output, and in one case an id, come back through ObjectParameter
' arguments the caller builds beforehand and reads after the call. The methods share no state
' beyond the context, and none depends on another having run first.
Imports System.Data.Entity
Imports System.Data.Objects

Partial Public Class MaintenanceContext
    Inherits DbContext

#Region "METHODS"

    ''' <summary>
    ''' Runs the create procedure for a carrier type with an owner id, code, name, description and
    ''' the acting username. P_MSG is passed through untouched, so the caller must construct it with
    ''' the name the function import declares and read its Value once the call returns.
    ''' </summary>
    Public Overridable Function PK_INVT_MAIN_SP_TMT_CARRIER_TYPES_CREATE(P_OWNER_ID As Global.System.Nullable(Of Decimal), P_CODE As String, P_NAME As String, P_DESCRIPTION As String, P_USERNAME As String, P_MSG As ObjectParameter) As Integer
        ' The two-argument ObjectParameter constructor taking a Type creates a parameter with no
        ' value, which lets a missing argument still be bound with the right type; for example, an
        ' owner id of 7 yields a Decimal parameter holding 7, while Nothing yields an empty
        ' Decimal parameter.
        Dim P_OWNER_IDParameter = If(P_OWNER_ID.HasValue, New ObjectParameter("P_OWNER_ID", P_OWNER_ID), New ObjectParameter("P_OWNER_ID", GetType(Decimal)))
        ' Strings follow the same rule using IsNot Nothing, so an empty string is sent as a real
        ' value and only Nothing is sent as a typed null.
        Dim P_CODEParameter = If(P_CODE IsNot Nothing, New ObjectParameter("P_CODE", P_CODE), New ObjectParameter("P_CODE", GetType(String)))
        Dim P_NAMEParameter = If(P_NAME IsNot Nothing, New ObjectParameter("P_NAME", P_NAME), New ObjectParameter("P_NAME", GetType(String)))
        Dim P_DESCRIPTIONParameter = If(P_DESCRIPTION IsNot Nothing, New ObjectParameter("P_DESCRIPTION", P_DESCRIPTION), New ObjectParameter("P_DESCRIPTION", GetType(String)))
        Dim P_USERNAMEParameter = If(P_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", P_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' DbContext does not expose ExecuteFunction itself, so the context is cast to
        ' IObjectContextAdapter to reach the ObjectContext that does. The parameters are listed in
        ' the same order as the method signature, with P_MSG last.
        Return DirectCast(Me, Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_INVT_MAIN_SP_TMT_CARRIER_TYPES_CREATE", P_OWNER_IDParameter, P_CODEParameter, P_NAMEParameter, P_DESCRIPTIONParameter, P_USERNAMEParameter, P_MSG)
    End Function

    ''' <summary>
    ''' Deletes a carrier type by id on behalf of a username. The lowercase p in p_USERNAME has no
    ''' effect because Visual Basic names are case-insensitive; the string "P_USERNAME" given to
    ''' ObjectParameter is the name that reaches the function.
    ''' </summary>
    Public Overridable Function PK_INVT_MAIN_SP_TMT_CARRIER_TYPES_DELETED(P_ID As Global.System.Nullable(Of Decimal), p_USERNAME As String, P_MSG As ObjectParameter) As Integer
        Dim P_IDParameter = If(P_ID.HasValue, New ObjectParameter("P_ID", P_ID), New ObjectParameter("P_ID", GetType(Decimal)))
        Dim P_USERNAMEParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' The returned integer is whatever ExecuteFunction reports for the call, and any message
        ' produced is read from P_MSG, not from this return value.
        Return DirectCast(Me, Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_INVT_MAIN_SP_TMT_CARRIER_TYPES_DELETED", P_IDParameter, P_USERNAMEParameter, P_MSG)
    End Function

    ''' <summary>
    ''' Updates a carrier type by taking the id plus the same fields that the create method accepts.
    ''' Every field is sent on each call, so passing Nothing for a field sends a typed null for it
    ''' instead of leaving the field out of the call.
    ''' </summary>
    Public Overridable Function PK_INVT_MAIN_SP_TMT_CARRIER_TYPES_UPDATE(P_ID As Global.System.Nullable(Of Decimal), P_OWNER_ID As Global.System.Nullable(Of Decimal), P_CODE As String, P_NAME As String, P_DESCRIPTION As String, P_USERNAME As String, P_MSG As ObjectParameter) As Integer
        Dim P_IDParameter = If(P_ID.HasValue, New ObjectParameter("P_ID", P_ID), New ObjectParameter("P_ID", GetType(Decimal)))
        Dim P_OWNER_IDParameter = If(P_OWNER_ID.HasValue, New ObjectParameter("P_OWNER_ID", P_OWNER_ID), New ObjectParameter("P_OWNER_ID", GetType(Decimal)))
        Dim P_CODEParameter = If(P_CODE IsNot Nothing, New ObjectParameter("P_CODE", P_CODE), New ObjectParameter("P_CODE", GetType(String)))
        Dim P_NAMEParameter = If(P_NAME IsNot Nothing, New ObjectParameter("P_NAME", P_NAME), New ObjectParameter("P_NAME", GetType(String)))
        Dim P_DESCRIPTIONParameter = If(P_DESCRIPTION IsNot Nothing, New ObjectParameter("P_DESCRIPTION", P_DESCRIPTION), New ObjectParameter("P_DESCRIPTION", GetType(String)))
        Dim P_USERNAMEParameter = If(P_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", P_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' The id comes first and P_MSG last, matching the signature; a caller adding a field must
        ' keep this list, the signature and the function import in agreement.
        Return DirectCast(Me, Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_INVT_MAIN_SP_TMT_CARRIER_TYPES_UPDATE", P_IDParameter, P_OWNER_IDParameter, P_CODEParameter, P_NAMEParameter, P_DESCRIPTIONParameter, P_USERNAMEParameter, P_MSG)
    End Function

    ''' <summary>
    ''' Updates a menu item identified by P_ID with its name, assembly, object name and type, root
    ''' id, type id, sequence, instance count, dialog flag and username. P_SHOWDIALOG is typed as
    ''' String instead of Boolean, so callers must pass the text form the procedure expects.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_TMT_MENU_ITEMS_UPDATE(P_ID As Global.System.Nullable(Of Decimal), P_NAME As String, P_ASSEMBLY As String, P_OBJECT_NAME As String, P_OBJECT_TYPE As String, P_ROOT_ID As Global.System.Nullable(Of Decimal), P_TYPE_ID As Global.System.Nullable(Of Decimal), P_SEQUENCE As Global.System.Nullable(Of Decimal), P_INSTANCES As Global.System.Nullable(Of Decimal), P_SHOWDIALOG As String, P_USERNAME As String, P_MSG As ObjectParameter) As Integer
        ' HasValue() with parentheses is the same Nullable property used elsewhere without them;
        ' Visual Basic accepts both forms.
        Dim P_IDParameter = If(P_ID.HasValue(), New ObjectParameter("P_ID", P_ID), New ObjectParameter("P_ID", GetType(Decimal)))
        Dim P_NAMEParameter = If(P_NAME IsNot Nothing, New ObjectParameter("P_NAME", P_NAME), New ObjectParameter("P_NAME", GetType(String)))
        Dim P_ASSEMBLYParameter = If(P_ASSEMBLY IsNot Nothing, New ObjectParameter("P_ASSEMBLY", P_ASSEMBLY), New ObjectParameter("P_ASSEMBLY", GetType(String)))
        Dim P_OBJECT_NAMEParameter = If(P_OBJECT_NAME IsNot Nothing, New ObjectParameter("P_OBJECT_NAME", P_OBJECT_NAME), New ObjectParameter("P_OBJECT_NAME", GetType(String)))
        Dim P_OBJECT_TYPEParameter = If(P_OBJECT_TYPE IsNot Nothing, New ObjectParameter("P_OBJECT_TYPE", P_OBJECT_TYPE), New ObjectParameter("P_OBJECT_TYPE", GetType(String)))
        ' Root, type, sequence and instance values are all Nullable Decimal, so each one can be
        ' sent as a typed null independently of the others.
        Dim P_ROOT_IDParameter = If(P_ROOT_ID.HasValue(), New ObjectParameter("P_ROOT_ID", P_ROOT_ID), New ObjectParameter("P_ROOT_ID", GetType(Decimal)))
        Dim P_TYPE_IDParameter = If(P_TYPE_ID.HasValue(), New ObjectParameter("P_TYPE_ID", P_TYPE_ID), New ObjectParameter("P_TYPE_ID", GetType(Decimal)))
        Dim P_SEQUENCEParameter = If(P_SEQUENCE.HasValue(), New ObjectParameter("P_SEQUENCE", P_SEQUENCE), New ObjectParameter("P_SEQUENCE", GetType(Decimal)))
        Dim P_INSTANCESParameter = If(P_INSTANCES.HasValue(), New ObjectParameter("P_INSTANCES", P_INSTANCES), New ObjectParameter("P_INSTANCES", GetType(Decimal)))
        Dim P_SHOWDIALOGParameter = If(P_SHOWDIALOG IsNot Nothing, New ObjectParameter("P_SHOWDIALOG", P_SHOWDIALOG), New ObjectParameter("P_SHOWDIALOG", GetType(String)))
        Dim P_USERNAMEParameter = If(P_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", P_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' Parameter order here is the signature order: the id, the nine menu fields, the username,
        ' and then P_MSG.
        Return DirectCast(Me, Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_TMT_MENU_ITEMS_UPDATE", P_IDParameter, P_NAMEParameter, P_ASSEMBLYParameter, P_OBJECT_NAMEParameter, P_OBJECT_TYPEParameter, P_ROOT_IDParameter, P_TYPE_IDParameter, P_SEQUENCEParameter, P_INSTANCESParameter, P_SHOWDIALOGParameter, P_USERNAMEParameter, P_MSG)
    End Function

    ''' <summary>
    ''' Deletes a menu item by id for a username, with the same three-argument shape as the other
    ''' delete wrappers in this class.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_TMT_MENU_ITEMS_DELETED(P_ID As Global.System.Nullable(Of Decimal), p_USERNAME As String, P_MSG As ObjectParameter) As Integer
        Dim P_IDParameter = If(P_ID.HasValue, New ObjectParameter("P_ID", P_ID), New ObjectParameter("P_ID", GetType(Decimal)))
        Dim P_USERNAMEParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Return DirectCast(Me, Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_TMT_MENU_ITEMS_DELETED", P_IDParameter, P_USERNAMEParameter, P_MSG)
    End Function

    ''' <summary>
    ''' Creates a menu item from the same fields the update method takes but without an id. Any id
    ''' the database assigns is not returned through this method, since the only ObjectParameter it
    ''' accepts is P_MSG.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_TMT_MENU_ITEMS_CREATE(P_NAME As String, P_ASSEMBLY As String, P_OBJECT_NAME As String, P_OBJECT_TYPE As String, P_ROOT_ID As Global.System.Nullable(Of Decimal), P_TYPE_ID As Global.System.Nullable(Of Decimal), P_SEQUENCE As Global.System.Nullable(Of Decimal), P_INSTANCES As Global.System.Nullable(Of Decimal), P_SHOWDIALOG As String, P_USERNAME As String, P_MSG As ObjectParameter) As Integer
        Dim P_NAMEParameter = If(P_NAME IsNot Nothing, New ObjectParameter("P_NAME", P_NAME), New ObjectParameter("P_NAME", GetType(String)))
        Dim P_ASSEMBLYParameter = If(P_ASSEMBLY IsNot Nothing, New ObjectParameter("P_ASSEMBLY", P_ASSEMBLY), New ObjectParameter("P_ASSEMBLY", GetType(String)))
        Dim P_OBJECT_NAMEParameter = If(P_OBJECT_NAME IsNot Nothing, New ObjectParameter("P_OBJECT_NAME", P_OBJECT_NAME), New ObjectParameter("P_OBJECT_NAME", GetType(String)))
        Dim P_OBJECT_TYPEParameter = If(P_OBJECT_TYPE IsNot Nothing, New ObjectParameter("P_OBJECT_TYPE", P_OBJECT_TYPE), New ObjectParameter("P_OBJECT_TYPE", GetType(String)))
        Dim P_ROOT_IDParameter = If(P_ROOT_ID.HasValue(), New ObjectParameter("P_ROOT_ID", P_ROOT_ID), New ObjectParameter("P_ROOT_ID", GetType(Decimal)))
        Dim P_TYPE_IDParameter = If(P_TYPE_ID.HasValue(), New ObjectParameter("P_TYPE_ID", P_TYPE_ID), New ObjectParameter("P_TYPE_ID", GetType(Decimal)))
        Dim P_SEQUENCEParameter = If(P_SEQUENCE.HasValue(), New ObjectParameter("P_SEQUENCE", P_SEQUENCE), New ObjectParameter("P_SEQUENCE", GetType(Decimal)))
        Dim P_INSTANCESParameter = If(P_INSTANCES.HasValue(), New ObjectParameter("P_INSTANCES", P_INSTANCES), New ObjectParameter("P_INSTANCES", GetType(Decimal)))
        Dim P_SHOWDIALOGParameter = If(P_SHOWDIALOG IsNot Nothing, New ObjectParameter("P_SHOWDIALOG", P_SHOWDIALOG), New ObjectParameter("P_SHOWDIALOG", GetType(String)))
        Dim P_USERNAMEParameter = If(P_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", P_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' As in the update, P_MSG is passed last, after the username, to keep the same order as
        ' the signature.
        Return DirectCast(Me, Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_TMT_MENU_ITEMS_CREATE", P_NAMEParameter, P_ASSEMBLYParameter, P_OBJECT_NAMEParameter, P_OBJECT_TYPEParameter, P_ROOT_IDParameter, P_TYPE_IDParameter, P_SEQUENCEParameter, P_INSTANCESParameter, P_SHOWDIALOGParameter, P_USERNAMEParameter, P_MSG)
    End Function

    ''' <summary>
    ''' Creates a cycle counting entry for an item with a frequency string, an interval, a start and
    ''' end date, a user task and an alert flag. Unlike the other create methods, it takes a second
    ''' caller-built ObjectParameter, P_ICC_ID, which is passed through like P_MSG so its Value can
    ''' be read after the call.
    ''' </summary>
    Public Overridable Function PK_INVT_INVENTORIES_SP_INVT_CYCLE_COUNTING_CREATE(P_ICC_ITEM_ID As Global.System.Nullable(Of Decimal), P_ICC_FRECUENCY As String, P_ICC_INTERVAL As Global.System.Nullable(Of Decimal), P_ICC_START_DATE As Global.System.Nullable(Of Date), P_ICC_END_DATE As Global.System.Nullable(Of Date), P_ICC_USERTASK As String, P_ICC_ALERT As String, P_USERNAME As String, P_ICC_ID As ObjectParameter, P_MSG As ObjectParameter) As Integer
        Dim P_ICC_ITEM_IDParameter = If(P_ICC_ITEM_ID.HasValue(), New ObjectParameter("P_ICC_ITEM_ID", P_ICC_ITEM_ID), New ObjectParameter("P_ICC_ITEM_ID", GetType(Decimal)))
        Dim P_ICC_FRECUENCYParameter = If(P_ICC_FRECUENCY IsNot Nothing, New ObjectParameter("P_ICC_FRECUENCY", P_ICC_FRECUENCY), New ObjectParameter("P_ICC_FRECUENCY", GetType(String)))
        Dim P_ICC_INTERVALParameter = If(P_ICC_INTERVAL.HasValue(), New ObjectParameter("P_ICC_INTERVAL", P_ICC_INTERVAL), New ObjectParameter("P_ICC_INTERVAL", GetType(Decimal)))
        ' Nullable(Of Date) arguments map to empty parameters typed as Date, so a missing start or
        ' end date still binds with a date type; a supplied date is passed unchanged.
        Dim P_ICC_START_DATEParameter = If(P_ICC_START_DATE.HasValue(), New ObjectParameter("P_ICC_START_DATE", P_ICC_START_DATE), New ObjectParameter("P_ICC_START_DATE", GetType(Date)))
        Dim P_ICC_END_DATEParameter = If(P_ICC_END_DATE.HasValue(), New ObjectParameter("P_ICC_END_DATE", P_ICC_END_DATE), New ObjectParameter("P_ICC_END_DATE", GetType(Date)))
        Dim P_ICC_USERTASKParameter = If(P_ICC_USERTASK IsNot Nothing, New ObjectParameter("P_ICC_USERTASK", P_ICC_USERTASK), New ObjectParameter("P_ICC_USERTASK", GetType(String)))
        Dim P_ICC_ALERTParameter = If(P_ICC_ALERT IsNot Nothing, New ObjectParameter("P_ICC_ALERT", P_ICC_ALERT), New ObjectParameter("P_ICC_ALERT", GetType(String)))
        Dim P_USERNAMEParameter = If(P_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", P_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' P_ICC_ID is placed before P_MSG in the argument list; both come after all of the input
        ' parameters.
        Return DirectCast(Me, Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_INVT_INVENTORIES_SP_INVT_CYCLE_COUNTING_CREATE", P_ICC_ITEM_IDParameter, P_ICC_FRECUENCYParameter, P_ICC_INTERVALParameter, P_ICC_START_DATEParameter, P_ICC_END_DATEParameter, P_ICC_USERTASKParameter, P_ICC_ALERTParameter, P_USERNAMEParameter, P_ICC_ID, P_MSG)
    End Function

    ''' <summary>
    ''' Deletes a cycle counting entry through the INVENTORIES procedure using a Decimal id.
    ''' </summary>
    Public Overridable Function PK_INVT_INVENTORIES_SP_INVT_CYCLE_COUNTING_DELETE(P_ICC_ID As Global.System.Nullable(Of Decimal), p_USERNAME As String, P_MSG As ObjectParameter) As Integer
        Dim P_ICC_IDParameter = If(P_ICC_ID.HasValue(), New ObjectParameter("P_ICC_ID", P_ICC_ID), New ObjectParameter("P_ICC_ID", GetType(Decimal)))
        Dim P_USERNAMEParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' The id is sent under the name P_ICC_ID, not P_ID as in the other delete wrappers, so
        ' that name has to match this function's declared parameter.
        Return DirectCast(Me, Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_INVT_INVENTORIES_SP_INVT_CYCLE_COUNTING_DELETE", P_ICC_IDParameter, P_USERNAMEParameter, P_MSG)
    End Function

    ''' <summary>
    ''' Updates a cycle counting entry, but the signature puts P_USERNAME and P_MSG directly after
    ''' the id and before the data fields, unlike every other method here. Positional callers must
    ''' follow this order, and named arguments avoid mixing up the two Nullable Decimal parameters.
    ''' </summary>
    Public Overridable Function PK_INVT_INVENTORIES_SP_INVT_CYCLE_COUNTING_UPDATE(P_ICC_ID As Global.System.Nullable(Of Decimal), P_USERNAME As String, P_MSG As ObjectParameter, P_ICC_ITEM_ID As Global.System.Nullable(Of Decimal), P_ICC_FRECUENCY As String, P_ICC_INTERVAL As Global.System.Nullable(Of Decimal), P_ICC_START_DATE As Global.System.Nullable(Of Date), P_ICC_END_DATE As Global.System.Nullable(Of Date), P_ICC_USERTASK As String, P_ICC_ALERT As String) As Integer
        Dim P_ICC_IDParameter = If(P_ICC_ID.HasValue(), New ObjectParameter("P_ICC_ID", P_ICC_ID), New ObjectParameter("P_ICC_ID", GetType(Decimal)))
        Dim P_USERNAMEParameter = If(P_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", P_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))
        ' The data parameters are built in the same way as in the create method, so a Nothing
        ' argument clears nothing by itself; it only sends a typed null for the procedure to
        ' handle.
        Dim P_ICC_ITEM_IDParameter = If(P_ICC_ITEM_ID.HasValue(), New ObjectParameter("P_ICC_ITEM_ID", P_ICC_ITEM_ID), New ObjectParameter("P_ICC_ITEM_ID", GetType(Decimal)))
        Dim P_ICC_FRECUENCYParameter = If(P_ICC_FRECUENCY IsNot Nothing, New ObjectParameter("P_ICC_FRECUENCY", P_ICC_FRECUENCY), New ObjectParameter("P_ICC_FRECUENCY", GetType(String)))
        Dim P_ICC_INTERVALParameter = If(P_ICC_INTERVAL.HasValue(), New ObjectParameter("P_ICC_INTERVAL", P_ICC_INTERVAL), New ObjectParameter("P_ICC_INTERVAL", GetType(Decimal)))
        Dim P_ICC_START_DATEParameter = If(P_ICC_START_DATE.HasValue(), New ObjectParameter("P_ICC_START_DATE", P_ICC_START_DATE), New ObjectParameter("P_ICC_START_DATE", GetType(Date)))
        Dim P_ICC_END_DATEParameter = If(P_ICC_END_DATE.HasValue(), New ObjectParameter("P_ICC_END_DATE", P_ICC_END_DATE), New ObjectParameter("P_ICC_END_DATE", GetType(Date)))
        Dim P_ICC_USERTASKParameter = If(P_ICC_USERTASK IsNot Nothing, New ObjectParameter("P_ICC_USERTASK", P_ICC_USERTASK), New ObjectParameter("P_ICC_USERTASK", GetType(String)))
        Dim P_ICC_ALERTParameter = If(P_ICC_ALERT IsNot Nothing, New ObjectParameter("P_ICC_ALERT", P_ICC_ALERT), New ObjectParameter("P_ICC_ALERT", GetType(String)))

        ' The argument list mirrors the unusual signature order: id, username, P_MSG, and then the
        ' item, schedule and flag fields.
        Return DirectCast(Me, Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_INVT_INVENTORIES_SP_INVT_CYCLE_COUNTING_UPDATE", P_ICC_IDParameter, P_USERNAMEParameter, P_MSG, P_ICC_ITEM_IDParameter, P_ICC_FRECUENCYParameter, P_ICC_INTERVALParameter, P_ICC_START_DATEParameter, P_ICC_END_DATEParameter, P_ICC_USERTASKParameter, P_ICC_ALERTParameter)
    End Function

    ''' <summary>
    ''' Deletes a cycle counting entry through a differently named procedure that takes an Integer
    ''' id instead of a Decimal one. The empty parameter is therefore typed as Integer, so choosing
    ''' between this method and the INVENTORIES delete also decides which id type reaches the store.
    ''' </summary>
    Public Overridable Function PK_INVT_CYCLE_COUNTING_SP_INVT_CYCLE_COUNTING_DELETE(P_ICC_ID As Global.System.Nullable(Of Integer), p_USERNAME As String, P_MSG As ObjectParameter) As Integer
        Dim P_ICC_IDParameter = If(P_ICC_ID.HasValue(), New ObjectParameter("P_ICC_ID", P_ICC_ID), New ObjectParameter("P_ICC_ID", GetType(Integer)))
        Dim P_USERNAMEParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Return DirectCast(Me, Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_INVT_CYCLE_COUNTING_SP_INVT_CYCLE_COUNTING_DELETE", P_ICC_IDParameter, P_USERNAMEParameter, P_MSG)
    End Function

    ''' <summary>
    ''' Creates a process order type for an owner and a depot, with a name, description and three
    ''' string settings for split, packing and stage allocation, plus the username.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_PROCESSORDER_TYPE_CREATE(P_OWNER_ID As Global.System.Nullable(Of Decimal), P_DEPOT_ID As Global.System.Nullable(Of Decimal), P_NAME As String, P_DESCRIPTION As String, P_SPLIT As String, P_PACKING As String, P_STAGE_ALLOCATION As String, P_USERNAME As String, P_MSG As ObjectParameter) As Integer
        ' Owner and depot ids are each sent as a typed Decimal null when absent, so a type can be
        ' created with either id missing if the procedure allows it.
        Dim P_OWNER_IDParameter = If(P_OWNER_ID.HasValue, New ObjectParameter("P_OWNER_ID", P_OWNER_ID), New ObjectParameter("P_OWNER_ID", GetType(Decimal)))
        Dim P_DEPOT_IDParameter = If(P_DEPOT_ID.HasValue, New ObjectParameter("P_DEPOT_ID", P_DEPOT_ID), New ObjectParameter("P_DEPOT_ID", GetType(Decimal)))
        Dim P_NAMEParameter = If(P_NAME IsNot Nothing, New ObjectParameter("P_NAME", P_NAME), New ObjectParameter("P_NAME", GetType(String)))
        Dim P_DESCRIPTIONParameter = If(P_DESCRIPTION IsNot Nothing, New ObjectParameter("P_DESCRIPTION", P_DESCRIPTION), New ObjectParameter("P_DESCRIPTION", GetType(String)))
        Dim P_SPLITParameter = If(P_SPLIT IsNot Nothing, New ObjectParameter("P_SPLIT", P_SPLIT), New ObjectParameter("P_SPLIT", GetType(String)))
        Dim P_PACKINGParameter = If(P_PACKING IsNot Nothing, New ObjectParameter("P_PACKING", P_PACKING), New ObjectParameter("P_PACKING", GetType(String)))
        Dim P_STAGE_ALLOCATIONParameter = If(P_STAGE_ALLOCATION IsNot Nothing, New ObjectParameter("P_STAGE_ALLOCATION", P_STAGE_ALLOCATION), New ObjectParameter("P_STAGE_ALLOCATION", GetType(String)))
        Dim P_USERNAMEParameter = If(P_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", P_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' The arguments go owner, depot, the text fields, the username, and then P_MSG.
        Return DirectCast(Me, Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_PROCESSORDER_TYPE_CREATE", P_OWNER_IDParameter, P_DEPOT_IDParameter, P_NAMEParameter, P_DESCRIPTIONParameter, P_SPLITParameter, P_PACKINGParameter, P_STAGE_ALLOCATIONParameter, P_USERNAMEParameter, P_MSG)
    End Function

    ''' <summary>
    ''' Deletes a process order type by id for a username, with the same shape as the carrier type
    ''' and menu item deletes.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_PROCESSORDER_TYPE_DELETED(P_ID As Global.System.Nullable(Of Decimal), p_USERNAME As String, P_MSG As ObjectParameter) As Integer
        Dim P_IDParameter = If(P_ID.HasValue, New ObjectParameter("P_ID", P_ID), New ObjectParameter("P_ID", GetType(Decimal)))
        Dim P_USERNAMEParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Return DirectCast(Me, Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_PROCESSORDER_TYPE_DELETED", P_IDParameter, P_USERNAMEParameter, P_MSG)
    End Function

    ''' <summary>
    ''' Updates a process order type by id, but it takes no owner or depot id, so those two values
    ''' set at creation cannot be changed through this wrapper.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_PROCESSORDER_TYPE_UPDATE(P_ID As Global.System.Nullable(Of Decimal), P_NAME As String, P_DESCRIPTION As String, P_SPLIT As String, P_PACKING As String, P_STAGE_ALLOCATION As String, P_USERNAME As String, P_MSG As ObjectParameter) As Integer
        Dim P_IDParameter = If(P_ID.HasValue, New ObjectParameter("P_ID", P_ID), New ObjectParameter("P_ID", GetType(Decimal)))
        Dim P_NAMEParameter = If(P_NAME IsNot Nothing, New ObjectParameter("P_NAME", P_NAME), New ObjectParameter("P_NAME", GetType(String)))
        Dim P_DESCRIPTIONParameter = If(P_DESCRIPTION IsNot Nothing, New ObjectParameter("P_DESCRIPTION", P_DESCRIPTION), New ObjectParameter("P_DESCRIPTION", GetType(String)))
        Dim P_SPLITParameter = If(P_SPLIT IsNot Nothing, New ObjectParameter("P_SPLIT", P_SPLIT), New ObjectParameter("P_SPLIT", GetType(String)))
        Dim P_PACKINGParameter = If(P_PACKING IsNot Nothing, New ObjectParameter("P_PACKING", P_PACKING), New ObjectParameter("P_PACKING", GetType(String)))
        Dim P_STAGE_ALLOCATIONParameter = If(P_STAGE_ALLOCATION IsNot Nothing, New ObjectParameter("P_STAGE_ALLOCATION", P_STAGE_ALLOCATION), New ObjectParameter("P_STAGE_ALLOCATION", GetType(String)))
        Dim P_USERNAMEParameter = If(P_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", P_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' Parameter order is the id, the five text fields, the username and then P_MSG, matching
        ' the signature exactly.
        Return DirectCast(Me, Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_PROCESSORDER_TYPE_UPDATE", P_IDParameter, P_NAMEParameter, P_DESCRIPTIONParameter, P_SPLITParameter, P_PACKINGParameter, P_STAGE_ALLOCATIONParameter, P_USERNAMEParameter, P_MSG)
    End Function

#End Region

End Class
