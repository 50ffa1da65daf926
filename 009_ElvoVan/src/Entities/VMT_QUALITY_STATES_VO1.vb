''' <summary>View VMT_QUALITY_STATES_VO1 of ContextOutbound; columns as in 004_PrivaTo/src/VMT_QUALITY_STATES_VO1.vb.</summary>
Partial Public Class VMT_QUALITY_STATES_VO1
    ''' <summary>
    ''' QST_ID and QST_OWNER_ID are Decimal, not Long, so matching them to Long ids such as
    ''' OOL_QA_STATE_ID needs a conversion.
    ''' </summary>
    Public Property QST_ID As Decimal
    Public Property QST_OWNER_ID As Decimal
    Public Property QST_CODE As String
    Public Property QST_NAME As String
    Public Property QST_QA_TYPE_CODE As String
    Public Property QST_ENABLED As String
    Public Property QA_STATE_TYPE_NAME As String
End Class
