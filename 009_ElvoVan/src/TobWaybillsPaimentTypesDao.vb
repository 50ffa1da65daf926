''' <summary>Lists the payment types of TOB_WAYBILLS_PAYMENTTYPES for the waybill editor.</summary>
Public Class TobWaybillsPaimentTypesDao

    Private Context As ContextOutbound

    Sub New(Context As ContextOutbound)
        Me.Context = Context
    End Sub

    ''' <summary>The payment types that are not deleted; a Code narrows them to that code.</summary>
    Function GetCList(Code As String) As List(Of TOB_WAYBILLS_PAYMENTTYPES_VL)
        Return (From t In Context.TOB_WAYBILLS_PAYMENTTYPES
                Where t.PAY_DELETED = "N" AndAlso (Code Is Nothing OrElse t.PAY_CODE = Code)
                Order By t.PAY_NAME
                Select t).AsEnumerable().Select(Function(t) New TOB_WAYBILLS_PAYMENTTYPES_VL With {.PAY_ID = t.PAY_ID, .PAY_NAME = t.PAY_NAME}).ToList()
    End Function

End Class
