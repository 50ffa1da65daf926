' Exposes stored-procedure function imports on the Entity Framework context, so callers can
' create, update, delete and bulk-import maintenance records and cycle-count schedules through
' typed methods. Each method turns its CLR arguments into ObjectParameter objects. When an
' argument is Nothing, it substitutes a typed parameter that carries no value. It then hands the
' parameters and the import name to ObjectContext.ExecuteFunction, reached by casting the
' DbContext to IObjectContextAdapter. Output values such as messages, generated ids and row counts
' come back through ObjectParameter instances the caller creates and reads after the call. The
' methods share no state beyond the context itself.
Imports System.Data.Entity
Imports System.Data.Entity.Infrastructure
Imports System.Data.Objects

Partial Public Class MaintenanceContext
    Inherits DbContext


    ''' <summary>
    ''' Wraps the delete import for an item-type margin entry. p_MSG is not wrapped here: the caller
    ''' builds it as an output parameter (name plus type, no value) and reads its Value once this
    ''' method returns.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_EXPN_MARGIN_ITEM_TYP_DELETE(ByVal p_ID As Nullable(Of Decimal), ByVal p_USERNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        ' A Nullable with no value cannot be passed as a value, so the typed constructor is used
        ' instead and the provider sends a database null. For example, p_ID = Nothing yields a
        ' "P_ID" parameter of type Decimal with no value, while p_ID = 5 yields "P_ID" holding 5.
        Dim p_IDParameter As ObjectParameter = If(p_ID.HasValue, New ObjectParameter("P_ID", p_ID), New ObjectParameter("P_ID", GetType(Decimal)))

        ' Strings are reference types, so the test is IsNot Nothing rather than HasValue; only a
        ' Nothing reference becomes a typed null, and any other string is passed through
        ' unchanged.
        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' The string must match the function import name in the model exactly, and each
        ' ObjectParameter name must match one of its parameters. The Integer returned is what
        ' ExecuteFunction reports for a non-query import, not a value computed in this code.
        Return CType(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_EXPN_MARGIN_ITEM_TYP_DELETE", p_IDParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Same wrapping pattern as the delete, with the item type and margin value added. All three
    ''' numeric inputs are Decimal here, so a missing one becomes a Decimal-typed null rather than
    ''' an Integer one.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_EXPN_MARGIN_ITEM_TYP_UPDATE(ByVal p_ID As Nullable(Of Decimal), ByVal p_ITEMTYPE As Nullable(Of Decimal), ByVal p_MARGINVALUE As Nullable(Of Decimal), ByVal p_USERNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_IDParameter As ObjectParameter = If(p_ID.HasValue, New ObjectParameter("P_ID", p_ID), New ObjectParameter("P_ID", GetType(Decimal)))

        Dim p_ITEMTYPEParameter As ObjectParameter = If(p_ITEMTYPE.HasValue, New ObjectParameter("P_ITEMTYPE", p_ITEMTYPE), New ObjectParameter("P_ITEMTYPE", GetType(Decimal)))

        Dim p_MARGINVALUEParameter As ObjectParameter = If(p_MARGINVALUE.HasValue, New ObjectParameter("P_MARGINVALUE", p_MARGINVALUE), New ObjectParameter("P_MARGINVALUE", GetType(Decimal)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' Arguments are passed in the same order as the method signature, with the caller's p_MSG
        ' output parameter last.
        Return CType(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_EXPN_MARGIN_ITEM_TYP_UPDATE", p_IDParameter, p_ITEMTYPEParameter, p_MARGINVALUEParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Deletes an item category by its Decimal id. The audit username and the message output
    ''' parameter are handled the same way as in the other deletes.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_ITEM_CATEGORIES_DELETED(ByVal p_ID As Nullable(Of Decimal), ByVal p_USERNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_IDParameter As ObjectParameter = If(p_ID.HasValue, New ObjectParameter("P_ID", p_ID), New ObjectParameter("P_ID", GetType(Decimal)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' The import name ends in DELETED, not DELETE, so renaming it to match the other deletes
        ' would break the link to the model.
        Return CType(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_ITEM_CATEGORIES_DELETED", p_IDParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Creates an inbound-works record under an owner and depot. Owner and depot ids are Decimal
    ''' and may be Nothing, in which case a typed database null is sent and any requirement for a
    ''' value is left to the procedure.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_TMT_INBOUND_WORKS_CREATE(ByVal p_OWNER_ID As Nullable(Of Decimal), ByVal p_DEPOT_ID As Nullable(Of Decimal), ByVal p_NAME As String, ByVal p_DESCRIPTION As String, ByVal p_CODE As String, ByVal p_ENABLE As String, ByVal p_USERNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_OWNER_IDParameter As ObjectParameter = If(p_OWNER_ID.HasValue, New ObjectParameter("P_OWNER_ID", p_OWNER_ID), New ObjectParameter("P_OWNER_ID", GetType(Decimal)))

        Dim p_DEPOT_IDParameter As ObjectParameter = If(p_DEPOT_ID.HasValue, New ObjectParameter("P_DEPOT_ID", p_DEPOT_ID), New ObjectParameter("P_DEPOT_ID", GetType(Decimal)))

        Dim p_NAMEParameter As ObjectParameter = If(p_NAME IsNot Nothing, New ObjectParameter("P_NAME", p_NAME), New ObjectParameter("P_NAME", GetType(String)))

        Dim p_DESCRIPTIONParameter As ObjectParameter = If(p_DESCRIPTION IsNot Nothing, New ObjectParameter("P_DESCRIPTION", p_DESCRIPTION), New ObjectParameter("P_DESCRIPTION", GetType(String)))

        Dim p_CODEParameter As ObjectParameter = If(p_CODE IsNot Nothing, New ObjectParameter("P_CODE", p_CODE), New ObjectParameter("P_CODE", GetType(String)))

        ' p_ENABLE is a String, not a Boolean, so whatever text the caller supplies is passed
        ' as-is; no mapping from True/False happens in this method.
        Dim p_ENABLEParameter As ObjectParameter = If(p_ENABLE IsNot Nothing, New ObjectParameter("P_ENABLE", p_ENABLE), New ObjectParameter("P_ENABLE", GetType(String)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' Eight parameters go to the import: seven built here from arguments and the caller-owned
        ' message output, which is appended last.
        Return CType(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_TMT_INBOUND_WORKS_CREATE", p_OWNER_IDParameter, p_DEPOT_IDParameter, p_NAMEParameter, p_DESCRIPTIONParameter, p_CODEParameter, p_ENABLEParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Deletes an inbound-works record by its Decimal id, recording the username passed in.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_TMT_INBOUND_WORKS_DELETE(ByVal p_ID As Nullable(Of Decimal), ByVal p_USERNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_IDParameter As ObjectParameter = If(p_ID.HasValue, New ObjectParameter("P_ID", p_ID), New ObjectParameter("P_ID", GetType(Decimal)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Return CType(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_TMT_INBOUND_WORKS_DELETE", p_IDParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' The update takes the record id but no owner or depot, so those two values cannot be changed
    ''' through this method; only name, description, code and enable text are sent.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_TMT_INBOUND_WORKS_UPDATE(ByVal p_ID As Nullable(Of Decimal), ByVal p_NAME As String, ByVal p_DESCRIPTION As String, ByVal p_CODE As String, ByVal p_ENABLE As String, ByVal p_USERNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_IDParameter As ObjectParameter = If(p_ID.HasValue, New ObjectParameter("P_ID", p_ID), New ObjectParameter("P_ID", GetType(Decimal)))

        Dim p_NAMEParameter As ObjectParameter = If(p_NAME IsNot Nothing, New ObjectParameter("P_NAME", p_NAME), New ObjectParameter("P_NAME", GetType(String)))

        Dim p_DESCRIPTIONParameter As ObjectParameter = If(p_DESCRIPTION IsNot Nothing, New ObjectParameter("P_DESCRIPTION", p_DESCRIPTION), New ObjectParameter("P_DESCRIPTION", GetType(String)))

        Dim p_CODEParameter As ObjectParameter = If(p_CODE IsNot Nothing, New ObjectParameter("P_CODE", p_CODE), New ObjectParameter("P_CODE", GetType(String)))

        Dim p_ENABLEParameter As ObjectParameter = If(p_ENABLE IsNot Nothing, New ObjectParameter("P_ENABLE", p_ENABLE), New ObjectParameter("P_ENABLE", GetType(String)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' Same parameter set as the create, with P_ID in place of owner and depot.
        Return CType(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_TMT_INBOUND_WORKS_UPDATE", p_IDParameter, p_NAMEParameter, p_DESCRIPTIONParameter, p_CODEParameter, p_ENABLEParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Runs a margin-items import for a process id. Three parameters are supplied by the caller as
    ''' output parameters: the message, the inserted-row count and the read-row count. All three
    ''' must be constructed before the call and read afterwards. The process id is an Integer,
    ''' unlike the Decimal ids above.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_MARGIN_ITEMS_IMPORT_WIZARD(ByVal p_PROCESS_ID As Nullable(Of Integer), ByVal p_USERNAME As String, ByVal p_MSG As ObjectParameter, ByVal p_INSERTED_ROWS As ObjectParameter, ByVal p_READ_ROWS As ObjectParameter) As Integer
        Dim p_PROCESS_IDParameter As ObjectParameter = If(p_PROCESS_ID.HasValue, New ObjectParameter("P_PROCESS_ID", p_PROCESS_ID), New ObjectParameter("P_PROCESS_ID", GetType(Integer)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' The two count parameters pass through untouched, so their names and types come entirely
        ' from the caller's construction.
        Return CType(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_MARGIN_ITEMS_IMPORT_WIZARD", p_PROCESS_IDParameter, p_USERNAMEParameter, p_MSG, p_INSERTED_ROWS, p_READ_ROWS)
    End Function

    ''' <summary>
    ''' Identical in shape to the margin-items import, differing only in the import name it
    ''' executes. A change to one wizard's parameter handling likely needs mirroring in the other.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_INBOUNDWORKS_IMPORT_WIZARD(ByVal p_PROCESS_ID As Nullable(Of Integer), ByVal p_USERNAME As String, ByVal p_MSG As ObjectParameter, ByVal p_INSERTED_ROWS As ObjectParameter, ByVal p_READ_ROWS As ObjectParameter) As Integer
        Dim p_PROCESS_IDParameter As ObjectParameter = If(p_PROCESS_ID.HasValue, New ObjectParameter("P_PROCESS_ID", p_PROCESS_ID), New ObjectParameter("P_PROCESS_ID", GetType(Integer)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Return CType(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_INBOUNDWORKS_IMPORT_WIZARD", p_PROCESS_IDParameter, p_USERNAMEParameter, p_MSG, p_INSERTED_ROWS, p_READ_ROWS)
    End Function

    ''' <summary>
    ''' Creates a cycle-count schedule. Besides the message, it takes a second caller-supplied
    ''' output parameter, p_ICC_ID, which is passed to the import and read by the caller after the
    ''' call. Owner and depot ids are Integer here, not Decimal as in the inbound-works create.
    ''' </summary>
    Public Overridable Function PK_INVT_CYCLE_COUNTING_SP_INVT_CYCLE_COUNTING_CREATE(ByVal p_ICC_ITEM_ID As Nullable(Of Integer), ByVal p_ICC_FRECUENCY As String, ByVal p_ICC_INTERVAL As Nullable(Of Integer), ByVal p_ICC_START_DATE As String, ByVal p_ICC_USERTASK As String, ByVal p_ICC_ALERT As String, ByVal p_OWNER_ID As Nullable(Of Integer), ByVal p_DEPOT_ID As Nullable(Of Integer), ByVal p_USERNAME As String, ByVal p_ICC_ID As ObjectParameter, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_ICC_ITEM_IDParameter As ObjectParameter = If(p_ICC_ITEM_ID.HasValue, New ObjectParameter("P_ICC_ITEM_ID", p_ICC_ITEM_ID), New ObjectParameter("P_ICC_ITEM_ID", GetType(Integer)))

        Dim p_ICC_FRECUENCYParameter As ObjectParameter = If(p_ICC_FRECUENCY IsNot Nothing, New ObjectParameter("P_ICC_FRECUENCY", p_ICC_FRECUENCY), New ObjectParameter("P_ICC_FRECUENCY", GetType(String)))

        Dim p_ICC_INTERVALParameter As ObjectParameter = If(p_ICC_INTERVAL.HasValue, New ObjectParameter("P_ICC_INTERVAL", p_ICC_INTERVAL), New ObjectParameter("P_ICC_INTERVAL", GetType(Integer)))

        ' The start date is a String, so no parsing or culture conversion happens here. Its format
        ' is whatever the caller passes, and the import receives the text unchanged.
        Dim p_ICC_START_DATEParameter As ObjectParameter = If(p_ICC_START_DATE IsNot Nothing, New ObjectParameter("P_ICC_START_DATE", p_ICC_START_DATE), New ObjectParameter("P_ICC_START_DATE", GetType(String)))

        Dim p_ICC_USERTASKParameter As ObjectParameter = If(p_ICC_USERTASK IsNot Nothing, New ObjectParameter("P_ICC_USERTASK", p_ICC_USERTASK), New ObjectParameter("P_ICC_USERTASK", GetType(String)))

        Dim p_ICC_ALERTParameter As ObjectParameter = If(p_ICC_ALERT IsNot Nothing, New ObjectParameter("P_ICC_ALERT", p_ICC_ALERT), New ObjectParameter("P_ICC_ALERT", GetType(String)))

        Dim p_OWNER_IDParameter As ObjectParameter = If(p_OWNER_ID.HasValue, New ObjectParameter("P_OWNER_ID", p_OWNER_ID), New ObjectParameter("P_OWNER_ID", GetType(Integer)))

        Dim p_DEPOT_IDParameter As ObjectParameter = If(p_DEPOT_ID.HasValue, New ObjectParameter("P_DEPOT_ID", p_DEPOT_ID), New ObjectParameter("P_DEPOT_ID", GetType(Integer)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' p_ICC_ID comes before p_MSG in this argument list. Both are output parameters owned by
        ' the caller.
        Return CType(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_INVT_CYCLE_COUNTING_SP_INVT_CYCLE_COUNTING_CREATE", p_ICC_ITEM_IDParameter, p_ICC_FRECUENCYParameter, p_ICC_INTERVALParameter, p_ICC_START_DATEParameter, p_ICC_USERTASKParameter, p_ICC_ALERTParameter, p_OWNER_IDParameter, p_DEPOT_IDParameter, p_USERNAMEParameter, p_ICC_ID, p_MSG)
    End Function

    ''' <summary>
    ''' Updates a cycle-count schedule identified by p_ICC_ID. Unlike in the create, that id is an
    ''' input value here, and item, owner and depot are not sent, so they cannot be changed through
    ''' this method.
    ''' </summary>
    Public Overridable Function PK_INVT_CYCLE_COUNTING_SP_INVT_CYCLE_COUNTING_UPDATE(ByVal p_ICC_ID As Nullable(Of Integer), ByVal p_ICC_FRECUENCY As String, ByVal p_ICC_INTERVAL As Nullable(Of Integer), ByVal p_ICC_START_DATE As String, ByVal p_ICC_USERTASK As String, ByVal p_ICC_ALERT As String, ByVal p_USERNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_ICC_IDParameter As ObjectParameter = If(p_ICC_ID.HasValue, New ObjectParameter("P_ICC_ID", p_ICC_ID), New ObjectParameter("P_ICC_ID", GetType(Integer)))

        Dim p_ICC_FRECUENCYParameter As ObjectParameter = If(p_ICC_FRECUENCY IsNot Nothing, New ObjectParameter("P_ICC_FRECUENCY", p_ICC_FRECUENCY), New ObjectParameter("P_ICC_FRECUENCY", GetType(String)))

        Dim p_ICC_INTERVALParameter As ObjectParameter = If(p_ICC_INTERVAL.HasValue, New ObjectParameter("P_ICC_INTERVAL", p_ICC_INTERVAL), New ObjectParameter("P_ICC_INTERVAL", GetType(Integer)))

        Dim p_ICC_START_DATEParameter As ObjectParameter = If(p_ICC_START_DATE IsNot Nothing, New ObjectParameter("P_ICC_START_DATE", p_ICC_START_DATE), New ObjectParameter("P_ICC_START_DATE", GetType(String)))

        Dim p_ICC_USERTASKParameter As ObjectParameter = If(p_ICC_USERTASK IsNot Nothing, New ObjectParameter("P_ICC_USERTASK", p_ICC_USERTASK), New ObjectParameter("P_ICC_USERTASK", GetType(String)))

        Dim p_ICC_ALERTParameter As ObjectParameter = If(p_ICC_ALERT IsNot Nothing, New ObjectParameter("P_ICC_ALERT", p_ICC_ALERT), New ObjectParameter("P_ICC_ALERT", GetType(String)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' Seven input parameters plus the caller's message output are passed.
        Return CType(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_INVT_CYCLE_COUNTING_SP_INVT_CYCLE_COUNTING_UPDATE", p_ICC_IDParameter, p_ICC_FRECUENCYParameter, p_ICC_INTERVALParameter, p_ICC_START_DATEParameter, p_ICC_USERTASKParameter, p_ICC_ALERTParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Runs an item-locations import for a process id. Its last output parameter is named
    ''' p_ROWS_READ, unlike p_READ_ROWS in the other wizards. Callers should build that
    ''' ObjectParameter with the name the import declares rather than copying from the other
    ''' wizards.
    ''' </summary>
    Public Overridable Function PK_MNTCE_ITEMS_SP_ITEMLOCATIONS_IMPORT_WIZARD(ByVal p_PROCESS_ID As Nullable(Of Integer), ByVal p_USERNAME As String, ByVal p_MSG As ObjectParameter, ByVal p_INSERTED_ROWS As ObjectParameter, ByVal p_ROWS_READ As ObjectParameter) As Integer
        Dim p_PROCESS_IDParameter As ObjectParameter = If(p_PROCESS_ID.HasValue, New ObjectParameter("P_PROCESS_ID", p_PROCESS_ID), New ObjectParameter("P_PROCESS_ID", GetType(Integer)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' Output parameters are appended after the two inputs, in the order message, inserted
        ' rows, rows read.
        Return CType(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_ITEMS_SP_ITEMLOCATIONS_IMPORT_WIZARD", p_PROCESS_IDParameter, p_USERNAMEParameter, p_MSG, p_INSERTED_ROWS, p_ROWS_READ)
    End Function

    ''' <summary>
    ''' Creates a brand under an owner. The owner id is an Integer, and a missing one becomes an
    ''' Integer-typed null. Code, name and description are passed as strings, with typed nulls for
    ''' Nothing.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_TMT_BRANDS_CREATE(ByVal p_BRD_OWNER_ID As Nullable(Of Integer), ByVal p_BRD_CODE As String, ByVal p_BRD_NAME As String, ByVal p_BRD_DESCRIPTION As String, ByVal p_USERNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_BRD_OWNER_IDParameter As ObjectParameter = If(p_BRD_OWNER_ID.HasValue, New ObjectParameter("P_BRD_OWNER_ID", p_BRD_OWNER_ID), New ObjectParameter("P_BRD_OWNER_ID", GetType(Integer)))

        Dim p_BRD_CODEParameter As ObjectParameter = If(p_BRD_CODE IsNot Nothing, New ObjectParameter("P_BRD_CODE", p_BRD_CODE), New ObjectParameter("P_BRD_CODE", GetType(String)))

        Dim p_BRD_NAMEParameter As ObjectParameter = If(p_BRD_NAME IsNot Nothing, New ObjectParameter("P_BRD_NAME", p_BRD_NAME), New ObjectParameter("P_BRD_NAME", GetType(String)))

        Dim p_BRD_DESCRIPTIONParameter As ObjectParameter = If(p_BRD_DESCRIPTION IsNot Nothing, New ObjectParameter("P_BRD_DESCRIPTION", p_BRD_DESCRIPTION), New ObjectParameter("P_BRD_DESCRIPTION", GetType(String)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' The six parameters are five inputs and the caller's message output.
        Return CType(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_TMT_BRANDS_CREATE", p_BRD_OWNER_IDParameter, p_BRD_CODEParameter, p_BRD_NAMEParameter, p_BRD_DESCRIPTIONParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Deletes a brand by its Integer id. The pattern matches the other deletes apart from the
    ''' parameter name P_BRD_ID and its Integer type.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_TMT_BRANDS_DELETE(ByVal p_BRD_ID As Nullable(Of Integer), ByVal p_USERNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_BRD_IDParameter As ObjectParameter = If(p_BRD_ID.HasValue, New ObjectParameter("P_BRD_ID", p_BRD_ID), New ObjectParameter("P_BRD_ID", GetType(Integer)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Return CType(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_TMT_BRANDS_DELETE", p_BRD_IDParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Updates a brand's code, name and description by id. The owner is not sent, so it cannot be
    ''' changed here.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_TMT_BRANDS_UPDATE(ByVal p_BRD_ID As Nullable(Of Integer), ByVal p_BRD_CODE As String, ByVal p_BRD_NAME As String, ByVal p_BRD_DESCRIPTION As String, ByVal p_USERNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_BRD_IDParameter As ObjectParameter = If(p_BRD_ID.HasValue, New ObjectParameter("P_BRD_ID", p_BRD_ID), New ObjectParameter("P_BRD_ID", GetType(Integer)))

        Dim p_BRD_CODEParameter As ObjectParameter = If(p_BRD_CODE IsNot Nothing, New ObjectParameter("P_BRD_CODE", p_BRD_CODE), New ObjectParameter("P_BRD_CODE", GetType(String)))

        Dim p_BRD_NAMEParameter As ObjectParameter = If(p_BRD_NAME IsNot Nothing, New ObjectParameter("P_BRD_NAME", p_BRD_NAME), New ObjectParameter("P_BRD_NAME", GetType(String)))

        Dim p_BRD_DESCRIPTIONParameter As ObjectParameter = If(p_BRD_DESCRIPTION IsNot Nothing, New ObjectParameter("P_BRD_DESCRIPTION", p_BRD_DESCRIPTION), New ObjectParameter("P_BRD_DESCRIPTION", GetType(String)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' Same argument order as the brand create, with P_BRD_ID replacing the owner id.
        Return CType(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_TMT_BRANDS_UPDATE", p_BRD_IDParameter, p_BRD_CODEParameter, p_BRD_NAMEParameter, p_BRD_DESCRIPTIONParameter, p_USERNAMEParameter, p_MSG)
    End Function

End Class
