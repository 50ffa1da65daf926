''' <summary>
''' A named resource; GetListByUser returns the RSC_NAME of resources not deleted.
''' </summary>
Public Class TSC_RESOURCES
    Public Property RSC_ID As Long
    Public Property RSC_NAME As String
    Public Property RSC_DELETED As String
End Class
