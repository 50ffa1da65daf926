''' <summary>
''' Row of TMT_RESTRICTION_OPERATORS of the maintenance model.
''' </summary>
Public Class TMT_RESTRICTION_OPERATORS
    Public Property ROP_ID As Long
    Public Property ROP_NAME As String
    Public Property ROP_ALIAS As String
    ''' <summary>
    ''' ROP_HASOPERAND is a String flag, not a Boolean. This class does not tie it to any operand
    ''' row.
    ''' </summary>
    Public Property ROP_HASOPERAND As String
    Public Property ROP_STATE As String
    Public Property ROP_CREATED_BY As String
    Public Property ROP_CREATED_ON As Date
    Public Property ROP_MODIFIED_BY As String
    Public Property ROP_MODIFIED_ON As Date
    Public Property ROP_VERSION As Long
    Public Property ROP_DELETED As String
End Class
