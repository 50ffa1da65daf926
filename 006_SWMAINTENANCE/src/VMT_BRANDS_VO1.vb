''' <summary>
''' Brands not deleted.
''' </summary>
Public Class VMT_BRANDS_VO1
    Public Property BRD_ID As Long
    ''' <summary>
    ''' The owner is Nullable, so a brand may have no owner.
    ''' </summary>
    Public Property BRD_OWNER_ID As Nullable(Of Long)
    Public Property BRD_CODE As String
    Public Property BRD_NAME As String
    Public Property BRD_DESCRIPTION As String
End Class
