''' <summary>Table TMT_DOCUMENT_FILES of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class TMT_DOCUMENT_FILES
    Public Property DOF_CODE As String
    Public Property DOF_DELETED As String
    Public Property DOF_OWNER_ID As Nullable(Of Long)
    Public Property DOF_DEPOT_ID As Nullable(Of Long)
    Public Property DOF_FILENAME As String
End Class
