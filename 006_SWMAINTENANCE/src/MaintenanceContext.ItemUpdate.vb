' Calls one database stored procedure that updates an item record, through the Entity Framework
' model behind this DbContext. Each nullable or string argument is wrapped in a named
' ObjectParameter, so a missing value still travels as a typed null. The caller-supplied message
' parameter is passed through untouched, so the caller can read its value once the call returns.
' The integer result comes straight from ObjectContext.ExecuteFunction.
Imports MT = SW_MTCE_OBJECTS
Imports System.Data.Entity
Imports System.Data.Entity.Infrastructure
Imports System.Data.Objects

Partial Public Class MaintenanceContext
    Inherits DbContext


    ''' <summary>
    ''' The caller owns p_MSG: it must create that ObjectParameter with the name the function import
    ''' expects before calling, and read its Value afterwards. This method neither creates nor
    ''' inspects it. The other 27 arguments are only converted, never validated, so any business
    ''' checks are left to the procedure.
    ''' </summary>
    Public Overridable Function PK_MNTCE_ITEMS_SP_TMT_ITEMS_UPDATE(ByVal p_MAI_ID As Nullable(Of Decimal), ByVal p_USERNAME As String, ByVal p_MSG As ObjectParameter, ByVal p_MAI_ITEMTYPE_ID As Nullable(Of Decimal), ByVal p_MAI_DESCRIPTION As String, ByVal p_MAI_STATE As String, ByVal p_MAI_PRICE As Nullable(Of Decimal), ByVal p_MAI_UOM_HANDLING_ID As Nullable(Of Decimal), ByVal p_MAI_UOM_INBOUND_ID As Nullable(Of Decimal), ByVal p_MAI_UOM_OUTBOUND_ID As Nullable(Of Decimal), ByVal p_MAI_WEIGHING As String, ByVal p_MAI_SERIAL_NUMBER As String, ByVal p_MAI_LOT As String, ByVal p_MAI_EXPIRY_DATE As String, ByVal p_MAI_CREATED_DATE As String, ByVal p_MAI_SKU2 As String, ByVal p_MAI_SLOTTING_CLASSIFICATION As String, ByVal p_MAI_UOM_PACKING_ID As Nullable(Of Decimal), ByVal p_MAI_STOCK_MIN As Nullable(Of Decimal), ByVal p_MAI_STOCK_MAX As Nullable(Of Decimal), ByVal p_MAI_PICKING_MIN As Nullable(Of Decimal), ByVal p_MAI_PICKING_MAX As Nullable(Of Decimal), ByVal p_MAI_TOLERANCE As Nullable(Of Decimal), ByVal p_MAI_QA_STATE_DEFAULT As Nullable(Of Decimal), ByVal p_MAI_SHELF_LIFE As Nullable(Of Decimal), ByVal p_MAI_CATEGORY_ID As Nullable(Of Decimal), ByVal p_MAI_BRAND_ID As Nullable(Of Decimal), ByVal p_MAI_PROVIDER_ID As Nullable(Of Decimal)) As Integer
        ' A value produces a parameter carrying it; Nothing produces a parameter built from the
        ' type alone, whose Value stays null but whose Decimal type is still declared. For
        ' example, p_MAI_ID = 5 gives P_MAI_ID = 5, while p_MAI_ID = Nothing gives a null P_MAI_ID
        ' of type Decimal. Every Nullable(Of Decimal) argument below follows this pattern.
        Dim p_MAI_IDParameter As ObjectParameter = If(p_MAI_ID.HasValue, New ObjectParameter("P_MAI_ID", p_MAI_ID), New ObjectParameter("P_MAI_ID", GetType(Decimal)))
        ' String arguments are tested with IsNot Nothing, so only Nothing becomes a typed null
        ' String parameter. Any other string, including an empty one, is passed exactly as given.
        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))
        Dim p_MAI_ITEMTYPE_IDParameter As ObjectParameter = If(p_MAI_ITEMTYPE_ID.HasValue, New ObjectParameter("P_MAI_ITEMTYPE_ID", p_MAI_ITEMTYPE_ID), New ObjectParameter("P_MAI_ITEMTYPE_ID", GetType(Decimal)))
        Dim p_MAI_DESCRIPTIONParameter As ObjectParameter = If(p_MAI_DESCRIPTION IsNot Nothing, New ObjectParameter("P_MAI_DESCRIPTION", p_MAI_DESCRIPTION), New ObjectParameter("P_MAI_DESCRIPTION", GetType(String)))
        Dim p_MAI_STATEParameter As ObjectParameter = If(p_MAI_STATE IsNot Nothing, New ObjectParameter("P_MAI_STATE", p_MAI_STATE), New ObjectParameter("P_MAI_STATE", GetType(String)))
        Dim p_MAI_PRICEParameter As ObjectParameter = If(p_MAI_PRICE.HasValue, New ObjectParameter("P_MAI_PRICE", p_MAI_PRICE), New ObjectParameter("P_MAI_PRICE", GetType(Decimal)))
        Dim p_MAI_UOM_HANDLING_IDParameter As ObjectParameter = If(p_MAI_UOM_HANDLING_ID.HasValue, New ObjectParameter("P_MAI_UOM_HANDLING_ID", p_MAI_UOM_HANDLING_ID), New ObjectParameter("P_MAI_UOM_HANDLING_ID", GetType(Decimal)))
        Dim p_MAI_UOM_INBOUND_IDParameter As ObjectParameter = If(p_MAI_UOM_INBOUND_ID.HasValue, New ObjectParameter("P_MAI_UOM_INBOUND_ID", p_MAI_UOM_INBOUND_ID), New ObjectParameter("P_MAI_UOM_INBOUND_ID", GetType(Decimal)))
        Dim p_MAI_UOM_OUTBOUND_IDParameter As ObjectParameter = If(p_MAI_UOM_OUTBOUND_ID.HasValue, New ObjectParameter("P_MAI_UOM_OUTBOUND_ID", p_MAI_UOM_OUTBOUND_ID), New ObjectParameter("P_MAI_UOM_OUTBOUND_ID", GetType(Decimal)))
        Dim p_MAI_WEIGHINGParameter As ObjectParameter = If(p_MAI_WEIGHING IsNot Nothing, New ObjectParameter("P_MAI_WEIGHING", p_MAI_WEIGHING), New ObjectParameter("P_MAI_WEIGHING", GetType(String)))
        Dim p_MAI_SERIAL_NUMBERParameter As ObjectParameter = If(p_MAI_SERIAL_NUMBER IsNot Nothing, New ObjectParameter("P_MAI_SERIAL_NUMBER", p_MAI_SERIAL_NUMBER), New ObjectParameter("P_MAI_SERIAL_NUMBER", GetType(String)))
        Dim p_MAI_LOTParameter As ObjectParameter = If(p_MAI_LOT IsNot Nothing, New ObjectParameter("P_MAI_LOT", p_MAI_LOT), New ObjectParameter("P_MAI_LOT", GetType(String)))
        ' The expiry date, like the created date on the next line, is passed as text without
        ' parsing or reformatting. Its format has to be one the procedure accepts.
        Dim p_MAI_EXPIRY_DATEParameter As ObjectParameter = If(p_MAI_EXPIRY_DATE IsNot Nothing, New ObjectParameter("P_MAI_EXPIRY_DATE", p_MAI_EXPIRY_DATE), New ObjectParameter("P_MAI_EXPIRY_DATE", GetType(String)))
        Dim p_MAI_CREATED_DATEParameter As ObjectParameter = If(p_MAI_CREATED_DATE IsNot Nothing, New ObjectParameter("P_MAI_CREATED_DATE", p_MAI_CREATED_DATE), New ObjectParameter("P_MAI_CREATED_DATE", GetType(String)))
        Dim p_MAI_SKU2Parameter As ObjectParameter = If(p_MAI_SKU2 IsNot Nothing, New ObjectParameter("P_MAI_SKU2", p_MAI_SKU2), New ObjectParameter("P_MAI_SKU2", GetType(String)))
        Dim p_MAI_SLOTTING_CLASSIFICATIONParameter As ObjectParameter = If(p_MAI_SLOTTING_CLASSIFICATION IsNot Nothing, New ObjectParameter("P_MAI_SLOTTING_CLASSIFICATION", p_MAI_SLOTTING_CLASSIFICATION), New ObjectParameter("P_MAI_SLOTTING_CLASSIFICATION", GetType(String)))
        Dim p_MAI_UOM_PACKING_IDParameter As ObjectParameter = If(p_MAI_UOM_PACKING_ID.HasValue, New ObjectParameter("P_MAI_UOM_PACKING_ID", p_MAI_UOM_PACKING_ID), New ObjectParameter("P_MAI_UOM_PACKING_ID", GetType(Decimal)))
        ' The stock and picking minimum and maximum pairs are sent independently. Nothing here
        ' checks that a minimum is not greater than its maximum.
        Dim p_MAI_STOCK_MINParameter As ObjectParameter = If(p_MAI_STOCK_MIN.HasValue, New ObjectParameter("P_MAI_STOCK_MIN", p_MAI_STOCK_MIN), New ObjectParameter("P_MAI_STOCK_MIN", GetType(Decimal)))
        Dim p_MAI_STOCK_MAXParameter As ObjectParameter = If(p_MAI_STOCK_MAX.HasValue, New ObjectParameter("P_MAI_STOCK_MAX", p_MAI_STOCK_MAX), New ObjectParameter("P_MAI_STOCK_MAX", GetType(Decimal)))
        Dim p_MAI_PICKING_MINParameter As ObjectParameter = If(p_MAI_PICKING_MIN.HasValue, New ObjectParameter("P_MAI_PICKING_MIN", p_MAI_PICKING_MIN), New ObjectParameter("P_MAI_PICKING_MIN", GetType(Decimal)))
        Dim p_MAI_PICKING_MAXParameter As ObjectParameter = If(p_MAI_PICKING_MAX.HasValue, New ObjectParameter("P_MAI_PICKING_MAX", p_MAI_PICKING_MAX), New ObjectParameter("P_MAI_PICKING_MAX", GetType(Decimal)))
        Dim p_MAI_TOLERANCEParameter As ObjectParameter = If(p_MAI_TOLERANCE.HasValue, New ObjectParameter("P_MAI_TOLERANCE", p_MAI_TOLERANCE), New ObjectParameter("P_MAI_TOLERANCE", GetType(Decimal)))
        Dim p_MAI_QA_STATE_DEFAULTParameter As ObjectParameter = If(p_MAI_QA_STATE_DEFAULT.HasValue, New ObjectParameter("P_MAI_QA_STATE_DEFAULT", p_MAI_QA_STATE_DEFAULT), New ObjectParameter("P_MAI_QA_STATE_DEFAULT", GetType(Decimal)))
        Dim p_MAI_SHELF_LIFEParameter As ObjectParameter = If(p_MAI_SHELF_LIFE.HasValue, New ObjectParameter("P_MAI_SHELF_LIFE", p_MAI_SHELF_LIFE), New ObjectParameter("P_MAI_SHELF_LIFE", GetType(Decimal)))
        Dim p_MAI_CATEGORY_IDParameter As ObjectParameter = If(p_MAI_CATEGORY_ID.HasValue, New ObjectParameter("P_MAI_CATEGORY_ID", p_MAI_CATEGORY_ID), New ObjectParameter("P_MAI_CATEGORY_ID", GetType(Decimal)))
        Dim p_MAI_BRAND_IDParameter As ObjectParameter = If(p_MAI_BRAND_ID.HasValue, New ObjectParameter("P_MAI_BRAND_ID", p_MAI_BRAND_ID), New ObjectParameter("P_MAI_BRAND_ID", GetType(Decimal)))
        Dim p_MAI_PROVIDER_IDParameter As ObjectParameter = If(p_MAI_PROVIDER_ID.HasValue, New ObjectParameter("P_MAI_PROVIDER_ID", p_MAI_PROVIDER_ID), New ObjectParameter("P_MAI_PROVIDER_ID", GetType(Decimal)))

        ' DbContext does not expose ExecuteFunction itself, so the context is cast to
        ' IObjectContextAdapter to reach the underlying ObjectContext. The name string must match
        ' a function import in the model, and each parameter name must match that import's
        ' parameters. p_MSG is added to the list as the caller's own object, which lets any output
        ' value written by the procedure appear on it once ExecuteFunction returns.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_ITEMS_SP_TMT_ITEMS_UPDATE", p_MAI_IDParameter, p_USERNAMEParameter, p_MSG, p_MAI_ITEMTYPE_IDParameter, p_MAI_DESCRIPTIONParameter, p_MAI_STATEParameter, p_MAI_PRICEParameter, p_MAI_UOM_HANDLING_IDParameter, p_MAI_UOM_INBOUND_IDParameter, p_MAI_UOM_OUTBOUND_IDParameter, p_MAI_WEIGHINGParameter, p_MAI_SERIAL_NUMBERParameter, p_MAI_LOTParameter, p_MAI_EXPIRY_DATEParameter, p_MAI_CREATED_DATEParameter, p_MAI_SKU2Parameter, p_MAI_SLOTTING_CLASSIFICATIONParameter, p_MAI_UOM_PACKING_IDParameter, p_MAI_STOCK_MINParameter, p_MAI_STOCK_MAXParameter, p_MAI_PICKING_MINParameter, p_MAI_PICKING_MAXParameter, p_MAI_TOLERANCEParameter, p_MAI_QA_STATE_DEFAULTParameter, p_MAI_SHELF_LIFEParameter, p_MAI_CATEGORY_IDParameter, p_MAI_BRAND_IDParameter, p_MAI_PROVIDER_IDParameter)
    End Function

End Class
