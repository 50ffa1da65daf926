Imports System.Data.Entity
Imports System.Data.Entity.Infrastructure
Imports System.Data.Objects

Partial Public Class MaintenanceContext
    Inherits DbContext

    ''' <summary>
    ''' Unlike the create call, this update sends no owner or depot, so neither can be changed
    ''' through it. Only the type code, code, name and enabled flag travel with the id. The caller
    ''' creates p_MSG and this method passes it through unchanged; read its Value after the call
    ''' returns to get the procedure's message.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_TMT_QUALITY_STATES_UPDATE(ByVal p_QST_ID As Nullable(Of Decimal), ByVal p_QST_QA_TYPE_CODE As String, ByVal p_QST_CODE As String, ByVal p_QST_NAME As String, ByVal p_QST_ENABLED As String, ByVal p_USERNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        ' Create a parameter to receive input parameters
        Dim P_QST_IDParameter As ObjectParameter = If(p_QST_ID.HasValue, New ObjectParameter("P_QST_ID", p_QST_ID), New ObjectParameter("P_QST_ID", GetType(Decimal)))

        ' Create a parameter to receive input parameters
        Dim P_QST_QA_TYPE_CODEParameter As ObjectParameter = If(p_QST_QA_TYPE_CODE IsNot Nothing, New ObjectParameter("P_QST_QA_TYPE_CODE", p_QST_QA_TYPE_CODE), New ObjectParameter("P_QST_QA_TYPE_CODE", GetType(String)))

        ' Create a parameter to receive input parameters
        Dim P_QST_CODEParameter As ObjectParameter = If(p_QST_CODE IsNot Nothing, New ObjectParameter("P_QST_CODE", p_QST_CODE), New ObjectParameter("P_QST_CODE", GetType(String)))

        ' Create a parameter to receive input parameters
        Dim P_QST_NAMEParameter As ObjectParameter = If(p_QST_NAME IsNot Nothing, New ObjectParameter("P_QST_NAME", p_QST_NAME), New ObjectParameter("P_QST_NAME", GetType(String)))

        ' Create a parameter to receive input parameters
        Dim P_QST_ENABLEDParameter As ObjectParameter = If(p_QST_ENABLED IsNot Nothing, New ObjectParameter("P_QST_ENABLED", p_QST_ENABLED), New ObjectParameter("P_QST_ENABLED", GetType(String)))

        ' Create a parameter to receive input parameters
        Dim P_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' Each Nothing input above is wrapped as a parameter that carries only its type, because
        ' the value constructor cannot infer a type from Nothing. The procedure then receives a
        ' typed null. The function name string must match the function import in the model, and
        ' each parameter name string must match that import's parameter names.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_TMT_QUALITY_STATES_UPDATE", P_QST_IDParameter, P_QST_QA_TYPE_CODEParameter, P_QST_CODEParameter, P_QST_NAMEParameter, P_QST_ENABLEDParameter, P_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' A Nothing id is not rejected here. It reaches the procedure as a null Decimal, and the
    ''' procedure decides what happens.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_TMT_QUALITY_STATES_DELETE(ByVal p_QST_ID As Nullable(Of Decimal), ByVal p_USERNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        ' Create a parameter to receive input parameters
        Dim P_QST_IDParameter As ObjectParameter = If(p_QST_ID.HasValue, New ObjectParameter("P_QST_ID", p_QST_ID), New ObjectParameter("P_QST_ID", GetType(Decimal)))

        ' Create a parameter to receive input parameters
        Dim P_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' Only the id, the acting user and the message parameter are sent, so the procedure
        ' locates the row by id alone.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_TMT_QUALITY_STATES_DELETE", P_QST_IDParameter, P_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Owner and depot are set only here, since the quality state update takes neither. The enabled
    ''' flag is a String, so it must be passed as the text the procedure expects.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_TMT_QUALITY_STATES_CREATE(ByVal p_QST_QA_TYPE_CODE As String, ByVal p_QST_CODE As String, ByVal p_QST_NAME As String, ByVal p_QST_OWNER_ID As Nullable(Of Decimal), ByVal p_QST_DEPOT_ID As Nullable(Of Decimal), ByVal p_QST_ENABLED As String, ByVal p_USERNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        ' Create a parameter to receive input parameters
        Dim P_QST_QA_TYPE_CODEParameter As ObjectParameter = If(p_QST_QA_TYPE_CODE IsNot Nothing, New ObjectParameter("P_QST_QA_TYPE_CODE", p_QST_QA_TYPE_CODE), New ObjectParameter("P_QST_QA_TYPE_CODE", GetType(String)))

        ' Create a parameter to receive input parameters
        Dim P_QST_CODEParameter As ObjectParameter = If(p_QST_CODE IsNot Nothing, New ObjectParameter("P_QST_CODE", p_QST_CODE), New ObjectParameter("P_QST_CODE", GetType(String)))

        ' Create a parameter to receive input parameters
        Dim P_QST_NAMEParameter As ObjectParameter = If(p_QST_NAME IsNot Nothing, New ObjectParameter("P_QST_NAME", p_QST_NAME), New ObjectParameter("P_QST_NAME", GetType(String)))

        ' Create a parameter to receive input parameters
        Dim P_QST_OWNER_IDParameter As ObjectParameter = If(p_QST_OWNER_ID.HasValue, New ObjectParameter("P_QST_OWNER_ID", p_QST_OWNER_ID), New ObjectParameter("P_QST_OWNER_ID", GetType(Decimal)))

        ' Create a parameter to receive input parameters
        Dim P_QST_DEPOT_IDParameter As ObjectParameter = If(p_QST_DEPOT_ID.HasValue, New ObjectParameter("P_QST_DEPOT_ID", p_QST_DEPOT_ID), New ObjectParameter("P_QST_DEPOT_ID", GetType(Decimal)))

        ' Create a parameter to receive input parameters
        Dim P_QST_ENABLEDParameter As ObjectParameter = If(p_QST_ENABLED IsNot Nothing, New ObjectParameter("P_QST_ENABLED", p_QST_ENABLED), New ObjectParameter("P_QST_ENABLED", GetType(String)))

        ' Create a parameter to receive input parameters
        Dim P_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' The returned Integer is what ExecuteFunction reports for the call. The procedure's
        ' message arrives separately, through p_MSG.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_TMT_QUALITY_STATES_CREATE", P_QST_QA_TYPE_CODEParameter, P_QST_CODEParameter, P_QST_NAMEParameter, P_QST_OWNER_IDParameter, P_QST_DEPOT_IDParameter, P_QST_ENABLEDParameter, P_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' In both margin updates p_MSG comes third, between p_USERNAME and the owner, depot, item and
    ''' margin fields, while every create and delete takes it last. Callers passing arguments by
    ''' position must follow each signature as written.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_TMT_EXPN_MARGIN_ITEM_UPDATE(ByVal p_EMIT_ID As Nullable(Of Decimal), ByVal p_USERNAME As String, ByVal p_MSG As ObjectParameter, ByVal p_EMIT_OWNER_ID As Nullable(Of Decimal), ByVal p_EMIT_DEPOT_ID As Nullable(Of Decimal), ByVal p_EMIT_ITEM_ID As Nullable(Of Decimal), ByVal p_EMIT_MARGIN_VALUE As Nullable(Of Decimal)) As Integer
        ' Create a parameter to receive input parameters
        Dim P_EMIT_IDParameter As ObjectParameter = If(p_EMIT_ID.HasValue, New ObjectParameter("P_EMIT_ID", p_EMIT_ID), New ObjectParameter("P_EMIT_ID", GetType(Decimal)))

        ' Create a parameter to receive input parameters
        Dim P_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' Create a parameter to receive input parameters
        Dim P_EMIT_OWNER_IDParameter As ObjectParameter = If(p_EMIT_OWNER_ID.HasValue, New ObjectParameter("P_EMIT_OWNER_ID", p_EMIT_OWNER_ID), New ObjectParameter("P_EMIT_OWNER_ID", GetType(Decimal)))

        ' Create a parameter to receive input parameters
        Dim P_EMIT_DEPOT_IDParameter As ObjectParameter = If(p_EMIT_DEPOT_ID.HasValue, New ObjectParameter("P_EMIT_DEPOT_ID", p_EMIT_DEPOT_ID), New ObjectParameter("P_EMIT_DEPOT_ID", GetType(Decimal)))

        ' Create a parameter to receive input parameters
        Dim P_EMIT_ITEM_IDParameter As ObjectParameter = If(p_EMIT_ITEM_ID.HasValue, New ObjectParameter("P_EMIT_ITEM_ID", p_EMIT_ITEM_ID), New ObjectParameter("P_EMIT_ITEM_ID", GetType(Decimal)))

        ' Create a parameter to receive input parameters
        Dim P_EMIT_MARGIN_VALUEParameter As ObjectParameter = If(p_EMIT_MARGIN_VALUE.HasValue, New ObjectParameter("P_EMIT_MARGIN_VALUE", p_EMIT_MARGIN_VALUE), New ObjectParameter("P_EMIT_MARGIN_VALUE", GetType(Decimal)))

        ' A null margin value is sent as a typed Decimal null, not as zero. Whether that clears or
        ' keeps the stored margin depends on the procedure.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_TMT_EXPN_MARGIN_ITEM_UPDATE", P_EMIT_IDParameter, P_USERNAMEParameter, p_MSG, P_EMIT_OWNER_IDParameter, P_EMIT_DEPOT_IDParameter, P_EMIT_ITEM_IDParameter, P_EMIT_MARGIN_VALUEParameter)
    End Function

    ''' <summary>
    ''' As with the other deletes, a Nothing id is passed through as a null Decimal rather than
    ''' being caught here.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_TMT_EXPN_MARGIN_ITEM_DELETE(ByVal p_EMIT_ID As Nullable(Of Decimal), ByVal p_USERNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        ' Create a parameter to receive input parameters
        Dim P_EMIT_IDParameter As ObjectParameter = If(p_EMIT_ID.HasValue, New ObjectParameter("P_EMIT_ID", p_EMIT_ID), New ObjectParameter("P_EMIT_ID", GetType(Decimal)))

        ' Create a parameter to receive input parameters
        Dim P_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' The Integer returned is the ExecuteFunction result, not the message. Read p_MSG for the
        ' procedure's answer.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_TMT_EXPN_MARGIN_ITEM_DELETE", P_EMIT_IDParameter, P_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Owner, depot, item and margin value are each optional at this layer. Any of them left as
    ''' Nothing reaches the procedure as a null Decimal.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_TMT_EXPN_MARGIN_ITEM_CREATE(ByVal p_EMIT_OWNER_ID As Nullable(Of Decimal), ByVal p_EMIT_DEPOT_ID As Nullable(Of Decimal), ByVal p_EMIT_ITEM_ID As Nullable(Of Decimal), ByVal p_EMIT_MARGIN_VALUE As Nullable(Of Decimal), ByVal p_USERNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        ' Create a parameter to receive input parameters
        Dim P_EMIT_OWNER_IDParameter As ObjectParameter = If(p_EMIT_OWNER_ID.HasValue, New ObjectParameter("P_EMIT_OWNER_ID", p_EMIT_OWNER_ID), New ObjectParameter("P_EMIT_OWNER_ID", GetType(Decimal)))

        ' Create a parameter to receive input parameters
        Dim P_EMIT_DEPOT_IDParameter As ObjectParameter = If(p_EMIT_DEPOT_ID.HasValue, New ObjectParameter("P_EMIT_DEPOT_ID", p_EMIT_DEPOT_ID), New ObjectParameter("P_EMIT_DEPOT_ID", GetType(Decimal)))

        ' Create a parameter to receive input parameters
        Dim P_EMIT_ITEM_IDParameter As ObjectParameter = If(p_EMIT_ITEM_ID.HasValue, New ObjectParameter("P_EMIT_ITEM_ID", p_EMIT_ITEM_ID), New ObjectParameter("P_EMIT_ITEM_ID", GetType(Decimal)))

        ' Create a parameter to receive input parameters
        Dim P_EMIT_MARGIN_VALUEParameter As ObjectParameter = If(p_EMIT_MARGIN_VALUE.HasValue, New ObjectParameter("P_EMIT_MARGIN_VALUE", p_EMIT_MARGIN_VALUE), New ObjectParameter("P_EMIT_MARGIN_VALUE", GetType(Decimal)))

        ' Create a parameter to receive input parameters
        Dim P_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' The argument order here follows the create signature, with the username and p_MSG last.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_TMT_EXPN_MARGIN_ITEM_CREATE", P_EMIT_OWNER_IDParameter, P_EMIT_DEPOT_IDParameter, P_EMIT_ITEM_IDParameter, P_EMIT_MARGIN_VALUEParameter, P_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' The argument order matches the item margin update, with p_MSG third and before the owner,
    ''' depot, customer and margin value.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_TMT_EXPN_MARGIN_CST_UPDATE(ByVal p_EMCS_ID As Nullable(Of Decimal), ByVal p_USERNAME As String, ByVal p_MSG As ObjectParameter, ByVal p_EMCS_OWNER_ID As Nullable(Of Decimal), ByVal p_EMCS_DEPOT_ID As Nullable(Of Decimal), ByVal p_EMCS_CUSTOMER_ID As Nullable(Of Decimal), ByVal p_EMCS_MARGIN_VALUE As Nullable(Of Decimal)) As Integer
        ' Create a parameter to receive input parameters
        Dim P_EMCS_IDParameter As ObjectParameter = If(p_EMCS_ID.HasValue, New ObjectParameter("P_EMCS_ID", p_EMCS_ID), New ObjectParameter("P_EMCS_ID", GetType(Decimal)))

        ' Create a parameter to receive input parameters
        Dim P_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' Create a parameter to receive input parameters
        Dim P_EMCS_OWNER_IDParameter As ObjectParameter = If(p_EMCS_OWNER_ID.HasValue, New ObjectParameter("P_EMCS_OWNER_ID", p_EMCS_OWNER_ID), New ObjectParameter("P_EMCS_OWNER_ID", GetType(Decimal)))

        ' Create a parameter to receive input parameters
        Dim P_EMCS_DEPOT_IDParameter As ObjectParameter = If(p_EMCS_DEPOT_ID.HasValue, New ObjectParameter("P_EMCS_DEPOT_ID", p_EMCS_DEPOT_ID), New ObjectParameter("P_EMCS_DEPOT_ID", GetType(Decimal)))

        ' Create a parameter to receive input parameters
        Dim P_EMCS_CUSTOMER_IDParameter As ObjectParameter = If(p_EMCS_CUSTOMER_ID.HasValue, New ObjectParameter("P_EMCS_CUSTOMER_ID", p_EMCS_CUSTOMER_ID), New ObjectParameter("P_EMCS_CUSTOMER_ID", GetType(Decimal)))

        ' Create a parameter to receive input parameters
        Dim P_EMCS_MARGIN_VALUEParameter As ObjectParameter = If(p_EMCS_MARGIN_VALUE.HasValue, New ObjectParameter("P_EMCS_MARGIN_VALUE", p_EMCS_MARGIN_VALUE), New ObjectParameter("P_EMCS_MARGIN_VALUE", GetType(Decimal)))

        ' p_MSG is passed in the position it holds in the signature. The values a caller set on it
        ' before the call are whatever the caller put there; this method adds nothing to it.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_TMT_EXPN_MARGIN_CST_UPDATE", P_EMCS_IDParameter, P_USERNAMEParameter, p_MSG, P_EMCS_OWNER_IDParameter, P_EMCS_DEPOT_IDParameter, P_EMCS_CUSTOMER_IDParameter, P_EMCS_MARGIN_VALUEParameter)
    End Function

    ''' <summary>
    ''' A customer margin is deleted by its id alone. A Nothing id is sent as a null Decimal.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_TMT_EXPN_MARGIN_CST_DELETE(ByVal p_EMCS_ID As Nullable(Of Decimal), ByVal p_USERNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        ' Create a parameter to receive input parameters
        Dim P_EMCS_IDParameter As ObjectParameter = If(p_EMCS_ID.HasValue, New ObjectParameter("P_EMCS_ID", p_EMCS_ID), New ObjectParameter("P_EMCS_ID", GetType(Decimal)))

        ' Create a parameter to receive input parameters
        Dim P_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' The acting user goes with every delete so the procedure can record who made the change.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_TMT_EXPN_MARGIN_CST_DELETE", P_EMCS_IDParameter, P_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' This mirrors the item margin create, with a customer id in place of the item id.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_TMT_EXPN_MARGIN_CST_CREATE(ByVal p_EMCS_OWNER_ID As Nullable(Of Decimal), ByVal p_EMCS_DEPOT_ID As Nullable(Of Decimal), ByVal p_EMCS_CUSTOMER_ID As Nullable(Of Decimal), ByVal p_EMCS_MARGIN_VALUE As Nullable(Of Decimal), ByVal p_USERNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        ' Create a parameter to receive input parameters
        Dim P_EMCS_OWNER_IDParameter As ObjectParameter = If(p_EMCS_OWNER_ID.HasValue, New ObjectParameter("P_EMCS_OWNER_ID", p_EMCS_OWNER_ID), New ObjectParameter("P_EMCS_OWNER_ID", GetType(Decimal)))

        ' Create a parameter to receive input parameters
        Dim P_EMCS_DEPOT_IDParameter As ObjectParameter = If(p_EMCS_DEPOT_ID.HasValue, New ObjectParameter("P_EMCS_DEPOT_ID", p_EMCS_DEPOT_ID), New ObjectParameter("P_EMCS_DEPOT_ID", GetType(Decimal)))

        ' Create a parameter to receive input parameters
        Dim P_EMCS_CUSTOMER_IDParameter As ObjectParameter = If(p_EMCS_CUSTOMER_ID.HasValue, New ObjectParameter("P_EMCS_CUSTOMER_ID", p_EMCS_CUSTOMER_ID), New ObjectParameter("P_EMCS_CUSTOMER_ID", GetType(Decimal)))

        ' Create a parameter to receive input parameters
        Dim P_EMCS_MARGIN_VALUEParameter As ObjectParameter = If(p_EMCS_MARGIN_VALUE.HasValue, New ObjectParameter("P_EMCS_MARGIN_VALUE", p_EMCS_MARGIN_VALUE), New ObjectParameter("P_EMCS_MARGIN_VALUE", GetType(Decimal)))

        ' Create a parameter to receive input parameters
        Dim P_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' Nothing-valued ids and margin values are sent as typed Decimal nulls. They are not
        ' converted to zero.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_TMT_EXPN_MARGIN_CST_CREATE", P_EMCS_OWNER_IDParameter, P_EMCS_DEPOT_IDParameter, P_EMCS_CUSTOMER_IDParameter, P_EMCS_MARGIN_VALUEParameter, P_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' A customer-item margin takes both a customer id and an item id, alongside owner, depot and
    ''' margin value. Any of them left as Nothing goes to the procedure as a null Decimal.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_TMT_EXP_MRG_CST_ITM_CREATE(ByVal p_EMCI_OWNER_ID As Nullable(Of Decimal), ByVal p_EMCI_DEPOT_ID As Nullable(Of Decimal), ByVal p_EMCI_CUSTOMER_ID As Nullable(Of Decimal), ByVal p_EMCI_ITEM_ID As Nullable(Of Decimal), ByVal p_EMCI_MARGIN_VALUE As Nullable(Of Decimal), ByVal p_USERNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        ' Create a parameter to receive input parameters
        Dim P_EMCI_OWNER_IDParameter As ObjectParameter = If(p_EMCI_OWNER_ID.HasValue, New ObjectParameter("P_EMCI_OWNER_ID", p_EMCI_OWNER_ID), New ObjectParameter("P_EMCI_OWNER_ID", GetType(Decimal)))

        ' Create a parameter to receive input parameters
        Dim P_EMCI_DEPOT_IDParameter As ObjectParameter = If(p_EMCI_DEPOT_ID.HasValue, New ObjectParameter("P_EMCI_DEPOT_ID", p_EMCI_DEPOT_ID), New ObjectParameter("P_EMCI_DEPOT_ID", GetType(Decimal)))

        ' Create a parameter to receive input parameters
        Dim P_EMCI_CUSTOMER_IDParameter As ObjectParameter = If(p_EMCI_CUSTOMER_ID.HasValue, New ObjectParameter("P_EMCI_CUSTOMER_ID", p_EMCI_CUSTOMER_ID), New ObjectParameter("P_EMCI_CUSTOMER_ID", GetType(Decimal)))

        ' Create a parameter to receive input parameters
        Dim P_EMCI_ITEM_IDParameter As ObjectParameter = If(p_EMCI_ITEM_ID.HasValue, New ObjectParameter("P_EMCI_ITEM_ID", p_EMCI_ITEM_ID), New ObjectParameter("P_EMCI_ITEM_ID", GetType(Decimal)))

        ' Create a parameter to receive input parameters
        Dim P_EMCI_MARGIN_VALUEParameter As ObjectParameter = If(p_EMCI_MARGIN_VALUE.HasValue, New ObjectParameter("P_EMCI_MARGIN_VALUE", p_EMCI_MARGIN_VALUE), New ObjectParameter("P_EMCI_MARGIN_VALUE", GetType(Decimal)))

        ' Create a parameter to receive input parameters
        Dim P_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' The argument order follows the signature, with the username and p_MSG last, the same as
        ' the other creates.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_TMT_EXP_MRG_CST_ITM_CREATE", P_EMCI_OWNER_IDParameter, P_EMCI_DEPOT_IDParameter, P_EMCI_CUSTOMER_IDParameter, P_EMCI_ITEM_IDParameter, P_EMCI_MARGIN_VALUEParameter, P_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' A customer-item margin is deleted by its id alone. Nothing is sent as a null Decimal.
    ''' </summary>
    Public Overridable Function PK_MNTCE_MAIN_SP_TMT_EXP_MRG_CST_ITM_DELETE(ByVal p_EMCI_ID As Nullable(Of Decimal), ByVal p_USERNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        ' Create a parameter to receive input parameters
        Dim P_EMCI_IDParameter As ObjectParameter = If(p_EMCI_ID.HasValue, New ObjectParameter("P_EMCI_ID", p_EMCI_ID), New ObjectParameter("P_EMCI_ID", GetType(Decimal)))

        ' Create a parameter to receive input parameters
        Dim P_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' The returned Integer comes from ExecuteFunction. The procedure's message is read from
        ' p_MSG.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_TMT_EXP_MRG_CST_ITM_DELETE", P_EMCI_IDParameter, P_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' This is the owner-depot view. Nothing in this class writes to it, and it is read through
    ''' LINQ queries on this set.
    ''' </summary>

End Class
