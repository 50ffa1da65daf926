''' <summary>
''' Flat holder with no logic that carries one restriction attribute's own fields alongside fields
''' for its object, target type and data type, so a single instance holds all four groups.
''' </summary>
Public Class VMT_REST_ATTRIBUTES_VO1
    ' Primary ID
    Public Property RSA_ID As Long
    ' Restriction Attribute Attributes
    Public Property RSA_NAME As String
    Public Property RSA_ALIAS As String
    Public Property RSA_DESCRIPTION As String

    Public Property RSA_OBJECT_ID As Long
    ''' <summary>
    ''' This flag, like the state and deleted fields, is a String rather than a Boolean, so whatever
    ''' value is assigned is carried as text.
    ''' </summary>
    Public Property RSA_QUERYABLE As String
    Public Property RSA_DATA_TYPE_ID As Long

    Public Property RSA_STATE As String
    Public Property RSA_CREATED_BY As String
    ''' <summary>
    ''' Date is a value type, so an unset date reads as the first day of year 1 rather than Nothing.
    ''' </summary>
    Public Property RSA_CREATED_ON As Date
    Public Property RSA_MODIFIED_BY As String
    Public Property RSA_MODIFIED_ON As Date
    Public Property RSA_VERSION As Long
    Public Property RSA_DELETED As String
    ' Restriction Object Attributes
    Public Property RSO_NAME As String
    Public Property RSO_ALIAS As String
    Public Property RSO_DESCRIPTION As String
    Public Property RSO_STATE As String
    Public Property RSO_VERSION As Long
    Public Property RSO_DELETED As String
    ' Target Type Attributes
    Public Property TTT_ID As Long
    Public Property TTT_NAME As String
    Public Property TTT_STATE As String
    Public Property TTT_DELETED As String
    ' Restriction Data Type Attributes
    Public Property RDT_NAME As String
    Public Property RDT_ALIAS As String
    Public Property RDT_QUOTE As String
    Public Property RDT_DELETED As String
End Class
