''' <summary>Lists the content types of TOB_WAYBILLS_CONTENTTYPES for the waybill editor.</summary>
Public Class TobWaybillsContentTypesDao

    Private Context As ContextOutbound

    Sub New(Context As ContextOutbound)
        Me.Context = Context
    End Sub

    ''' <summary>The content types that are not deleted; a Code narrows them to that code.</summary>
    Function GetCList(Code As String) As List(Of TOB_WAYBILLS_CONTENTTYPES_VL)
        Return (From t In Context.TOB_WAYBILLS_CONTENTTYPES
                Where t.WCT_DELETED = "N" AndAlso (Code Is Nothing OrElse t.WCT_CODE = Code)
                Order By t.WCT_NAME
                Select t).AsEnumerable().Select(Function(t) New TOB_WAYBILLS_CONTENTTYPES_VL With {.WCT_ID = t.WCT_ID, .WCT_NAME = t.WCT_NAME}).ToList()
    End Function

End Class
