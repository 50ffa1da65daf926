''' <summary>Indicators of a depot and owner: current and target value, rating colour, image and the query behind its detail.</summary>
Public Class VMT_KPI_DEPOTS_VO1
    Public Property KPID_ID As Long
    Public Property KPID_OWNER_ID As Long
    Public Property KPID_DEPOT_ID As Long
    Public Property KPI_NAME As String
    Public Property KPI_IMAGE As Byte()
    Public Property KPI_SQL_BASE As String
    Public Property KPID_CURRENT_VALUE As Nullable(Of Decimal)
    Public Property KPID_TARGET_VALUE As Nullable(Of Decimal)
    Public Property RTYP_NAME As String
    Public Property RTYP_COLOR_ARGB As String
End Class
