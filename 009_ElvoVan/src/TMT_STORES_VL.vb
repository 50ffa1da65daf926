''' <summary>
''' Pairs a store id with its name, without other store fields.
''' </summary>
Public Class TMT_STORES_VL
    Public Property STR_ID As Long
    Public Property STR_NAME As String
End Class
