''' <summary>
''' Data type of a restriction operand, and whether its values are quoted.
''' </summary>
Public Class TMT_RESTRICTION_DATATYPES
    Public Property RDT_ID As Long
    Public Property RDT_NAME As String
    Public Property RDT_ALIAS As String
    Public Property RDT_QUOTE As String
    Public Property RDT_STATE As String
    Public Property RDT_CREATED_BY As String
    Public Property RDT_CREATED_ON As Nullable(Of Date)
    Public Property RDT_MODIFIED_BY As String
    Public Property RDT_MODIFIED_ON As Nullable(Of Date)
    Public Property RDT_VERSION As Long
    Public Property RDT_DELETED As String
End Class
