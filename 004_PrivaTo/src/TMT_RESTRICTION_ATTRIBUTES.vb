''' <summary>
''' Row of TMT_RESTRICTION_ATTRIBUTES of the maintenance model.
''' </summary>
Public Class TMT_RESTRICTION_ATTRIBUTES
    Public Property RSA_ID As Long
    Public Property RSA_NAME As String
    Public Property RSA_ALIAS As String
    Public Property RSA_DESCRIPTION As String
    ''' <summary>
    ''' RSA_OBJECT_ID and RSA_DATA_TYPE_ID are required Longs. They have the same type as the ids of
    ''' TMT_RESTRICTION_OBJECTS and TMT_RESTRICTION_DATATYPES.
    ''' </summary>
    Public Property RSA_OBJECT_ID As Long
    ''' <summary>
    ''' RSA_QUERYABLE is a String flag, not a Boolean.
    ''' </summary>
    Public Property RSA_QUERYABLE As String
    Public Property RSA_DATA_TYPE_ID As Long
    Public Property RSA_STATE As String
    Public Property RSA_CREATED_BY As String
    Public Property RSA_CREATED_ON As Date
    Public Property RSA_MODIFIED_BY As String
    Public Property RSA_MODIFIED_ON As Date
    Public Property RSA_VERSION As Long
    Public Property RSA_DELETED As String
    Public Property RSA_EXPRESSION As String
End Class
