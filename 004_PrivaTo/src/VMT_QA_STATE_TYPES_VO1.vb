''' <summary>
''' A plain pair of string properties, QST_CODE and QST_NAME, with no logic.
''' </summary>
Public Class VMT_QA_STATE_TYPES_VO1

    Public Property QST_CODE As String
    Public Property QST_NAME As String

End Class
