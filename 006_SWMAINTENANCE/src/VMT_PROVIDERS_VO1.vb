''' <summary>
''' Providers of an owner.
''' </summary>
Public Class VMT_PROVIDERS_VO1
    Public Property PRV_ID As Long
    Public Property PRV_OWNER_ID As Nullable(Of Long)
    Public Property PRV_NAME As String
End Class
