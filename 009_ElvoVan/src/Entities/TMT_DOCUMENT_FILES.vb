''' <summary>Table TMT_DOCUMENT_FILES of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class TMT_DOCUMENT_FILES
End Class
