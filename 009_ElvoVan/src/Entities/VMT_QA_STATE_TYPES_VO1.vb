''' <summary>View VMT_QA_STATE_TYPES_VO1 of ContextOutbound; columns as in 004_PrivaTo/src/VMT_QA_STATE_TYPES_VO1.vb.</summary>
Partial Public Class VMT_QA_STATE_TYPES_VO1
    Public Property QST_CODE As String
    Public Property QST_NAME As String
End Class
