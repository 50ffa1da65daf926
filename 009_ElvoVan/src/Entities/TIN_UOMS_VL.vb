''' <summary>View TIN_UOMS_VL of ContextOutbound; columns as in 010_DalvaTro/src/TIN_UOMS_VL.vb.</summary>
Partial Public Class TIN_UOMS_VL
    Public Property UOM_ID As Long
    Public Property UOM_DESCRIPTION As String
End Class
