''' <summary>
''' Type of a restriction operand, with its data type.
''' </summary>
Public Class TMT_RESTRICTION_OPERANDTYPES
    Public Property RAT_ID As Long
    Public Property RAT_ALIAS As String
    ''' <summary>
    ''' Nullable link to the data type: an operand type with Nothing here has no data type set.
    ''' </summary>
    Public Property RAT_DATA_TYPE_ID As Nullable(Of Long)
    ''' <summary>
    ''' Kept as a String rather than a Boolean, and the class does not check its value.
    ''' </summary>
    Public Property RAT_IS_CONSTANT As String
    Public Property RAT_STATE As String
    Public Property RAT_CREATED_BY As String
    Public Property RAT_CREATED_ON As Nullable(Of Date)
    Public Property RAT_MODIFIED_BY As String
    Public Property RAT_MODIFIED_ON As Nullable(Of Date)
    Public Property RAT_VERSION As Long
    Public Property RAT_DELETED As String
End Class
