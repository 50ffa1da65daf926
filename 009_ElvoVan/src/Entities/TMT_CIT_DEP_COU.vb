''' <summary>Table TMT_CIT_DEP_COU of ContextOutbound; columns as in 010_DalvaTro/src/TMT_CIT_DEP_COU.vb.</summary>
Partial Public Class TMT_CIT_DEP_COU
    Public Property CIT_ID As Long
    Public Property CIT_NAME As String
    Public Property DEP_ID As Long
    Public Property DEP_NAME As String
    Public Property COU_ID As Long
    Public Property COU_NAME As String
End Class
