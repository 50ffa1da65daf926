''' <summary>
''' Section of a depot.
''' </summary>
Public Class TLY_SECTIONS
    Public Property SEC_ID As Long
    Public Property SEC_CODE As String
    Public Property SEC_DESCRIPTION As String
    ''' <summary>
    ''' Nullable, so a section may have no depot.
    ''' </summary>
    Public Property SEC_DEPOT_ID As Nullable(Of Long)
    Public Property SEC_TYPE As String
    ''' <summary>
    ''' Short and nullable, so a section may carry no order value.
    ''' </summary>
    Public Property SEC_ORDER As Nullable(Of Short)
    Public Property SEC_STATE As String
    Public Property SEC_DELETED As String
End Class
