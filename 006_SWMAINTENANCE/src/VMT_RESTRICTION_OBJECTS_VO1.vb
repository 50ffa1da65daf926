''' <summary>
''' Flat property bag pairing RSO_-prefixed fields with RSA_-prefixed fields in one object. It has
''' properties only and no logic, and its state and deleted flags are Strings, so they read as
''' Nothing until assigned.
''' </summary>
Public Class VMT_RESTRICTION_OBJECTS_VO1
    Public Property RSO_TASK_TYPE_ID As Int64
    Public Property RSO_NAME As String
    Public Property RSO_ALIAS As String
    Public Property RSO_DESCRIPTION As String
    Public Property RSO_STATE As String
    Public Property RSO_DELETED As String
    Public Property RSA_ID As Int64
    Public Property RSA_OBJECT_ID As Int64
    Public Property RSA_NAME As String
    Public Property RSA_ALIAS As String
    Public Property RSA_DESCRIPTION As String
    Public Property RSA_STATE As String
    Public Property RSA_DELETED As String


End Class
