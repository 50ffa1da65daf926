''' <summary>
''' Flat property bag of RAT_-prefixed fields, with audit and version values, next to RDT_-prefixed
''' fields. It has properties only and no logic, and flags such as RAT_IS_CONSTANT and the deleted
''' markers are Strings.
''' </summary>
Public Class VMT_REST_OPERANDTYPES_VO1
    Public Property RAT_ID As Int64
    Public Property RAT_DATA_TYPE_ID As Int64
    Public Property RAT_ALIAS As String
    Public Property RAT_IS_CONSTANT As String
    Public Property RAT_STATE As String
    Public Property RAT_CREATED_BY As String
    Public Property RAT_CREATED_ON As DateTime
    Public Property RAT_MODIFIED_BY As String
    Public Property RAT_MODIFIED_ON As DateTime
    Public Property RAT_VERSION As Int64
    Public Property RAT_DELETED As String
    Public Property RDT_NAME As String
    Public Property RDT_ALIAS As String
    Public Property RDT_QUOTE As String
    Public Property RDT_DELETED As String
End Class
