''' <summary>
''' Operand of a restriction (a constant or a value of the task).
''' </summary>
Public Class TMT_RESTRICTION_OPERANDS
    Public Property ROP_ID As Long
    Public Property ROP_NAME As String
    Public Property ROP_ALIAS As String
    Public Property ROP_DESCRIPTION As String
    Public Property ROP_OPERANDTYPE_ID As Nullable(Of Long)
    Public Property ROP_STATE As String
    Public Property ROP_CREATED_BY As String
    Public Property ROP_CREATED_ON As Nullable(Of Date)
    Public Property ROP_MODIFIED_BY As String
    Public Property ROP_MODIFIED_ON As Nullable(Of Date)
    Public Property ROP_VERSION As Long
    Public Property ROP_DELETED As String
End Class
