''' <summary>
''' Flat holder with no logic that carries one restriction operand's fields alongside fields for its
''' attribute and data type.
''' </summary>
Public Class VMT_REST_OPERANDS_VO1
    ' Primary ID
    Public Property ROP_ID As Long
    ' Restriction Operand Attributes
    Public Property ROP_NAME As String
    Public Property ROP_ALIAS As String
    Public Property ROP_DESCRIPTION As String
    ''' <summary>
    ''' Unset Long IDs here and below default to 0 rather than Nothing.
    ''' </summary>
    Public Property ROP_OPERANDTYPE_ID As Long
    Public Property ROP_STATE As String
    Public Property ROP_DELETED As String
    Public Property ROP_CREATED_BY As String
    Public Property ROP_CREATED_ON As Date
    Public Property ROP_MODIFIED_BY As String
    ' Restriction Attribute Attributes
    Public Property RAT_ID As Long
    Public Property RAT_ALIAS As String
    Public Property RAT_DATA_TYPE_ID As Long
    ''' <summary>
    ''' This is kept as a String, like the state and deleted flags, so its value is carried as text
    ''' rather than as a Boolean.
    ''' </summary>
    Public Property RAT_IS_CONSTANT As String
    Public Property RAT_STATE As String
    Public Property RAT_DELETED As String
    '  Restriction Data Type Attributes
    Public Property RDT_ID As Long
    Public Property RDT_NAME As String
    Public Property RDT_ALIAS As String
    Public Property RDT_QUOTE As String
End Class
