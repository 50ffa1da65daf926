''' <summary>
''' Flat property bag combining RSC_-prefixed fields with RSA_- and RSO_-prefixed fields in one
''' object, with properties only and no logic. Until they are set, the Int64 fields such as
''' RSC_ORDEN read 0, and the String fields, including RSC_SORT_TYPE and every state and deleted
''' flag, read Nothing.
''' </summary>
Public Class VMT_REST_SORTCRITERIA_VO1
    Public Property RSC_ID As Int64
    Public Property RSC_RULE_ID As Int64
    Public Property RSC_ATTRIBUTE_ID As Int64
    Public Property RSC_ORDEN As Int64
    Public Property RSC_SORT_TYPE As String
    Public Property RSC_DELETED As String
    Public Property RSA_NAME As String
    Public Property RSA_ALIAS As String
    Public Property RSA_DESCRIPTION As String
    Public Property RSA_STATE As String
    Public Property RSA_DELETED As String
    Public Property RSO_ID As Int64
    Public Property RSO_TASK_TYPE_ID As Int64
    Public Property RSO_NAME As String
    Public Property RSO_ALIAS As String
    Public Property RSO_DESCRIPTION As String
    Public Property RSO_STATE As String
    Public Property RSO_DELETED As String
End Class
