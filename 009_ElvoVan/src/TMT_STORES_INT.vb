''' <summary>
''' Pairs a store id with its code, without other store fields.
''' </summary>
Public Class TMT_STORES_INT
    Public Property STR_ID As Long
    Public Property STR_CODE As String
End Class
