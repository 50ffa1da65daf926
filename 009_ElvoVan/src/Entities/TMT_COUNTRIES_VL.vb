''' <summary>View TMT_COUNTRIES_VL of ContextOutbound; columns as in 010_DalvaTro/src/TMT_COUNTRIES_VL.vb.</summary>
Partial Public Class TMT_COUNTRIES_VL
    Public Property COU_ID As Long
    Public Property COU_NAME As String
End Class
