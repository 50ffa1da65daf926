''' <summary>
''' Rating of a depot over a date range.
''' </summary>
Public Class VMT_RATING_DEPOTS_VO1
    Public Property RDPT_ID As Long
    Public Property RDPT_OWNER_ID As Nullable(Of Long)
    Public Property RDPT_DEPOT_ID As Nullable(Of Long)
    Public Property RDPT_RATING_TYPE_ID As Nullable(Of Long)
    ''' <summary>
    ''' Either end of the date range can be Nothing, so code that compares dates must check HasValue
    ''' first; the score bounds are Nullable in the same way.
    ''' </summary>
    Public Property RDPT_DATE_FROM As Nullable(Of Date)
    Public Property RDPT_DATE_TO As Nullable(Of Date)
    Public Property RDPT_MIN_VALUE_SCORE As Nullable(Of Decimal)
    Public Property RDPT_MAX_VALUE_SCORE As Nullable(Of Decimal)
    Public Property RTYP_NAME As String
End Class
