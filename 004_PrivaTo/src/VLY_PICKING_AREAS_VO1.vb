''' <summary>
''' Holds one PKA_ record as plain settable properties. Only PKA_DEPOT_ID is nullable, and
''' PKA_SECOND_ROUND is a String.
''' </summary>
Public Class VLY_PICKING_AREAS_VO1
    Public Property PKA_ID As Int64
    Public Property PKA_CODE As String
    Public Property PKA_NAME As String
    Public Property PKA_SECTION_ID As Int64
    Public Property PKA_SECOND_ROUND As String
    Public Property PKA_STATE As String
    Public Property PKA_DEPOT_ID As Nullable(Of Long)
End Class
