Public Class TMT_MENUITEM_TYPES
    Public Property MIT_ID As Long
    ''' <summary>The ToolStrip class the entry becomes: ToolStripMenuItem or ToolStripSeparator.</summary>
    Public Property MIT_NAME As String
End Class
