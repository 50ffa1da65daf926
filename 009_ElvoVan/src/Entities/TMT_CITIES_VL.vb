''' <summary>View TMT_CITIES_VL of ContextOutbound; columns as in 010_DalvaTro/src/TMT_CITIES_VL.vb.</summary>
Partial Public Class TMT_CITIES_VL
    Public Property CIT_ID As Long
    Public Property CIT_NAME As String
End Class
