''' <summary>
''' Rating of a task type over a date range.
''' </summary>
Public Class VMT_RATING_TASKS_VO1
    Public Property RTSK_ID As Long
    Public Property RTSK_OWNER_ID As Nullable(Of Long)
    Public Property RTSK_DEPOT_ID As Nullable(Of Long)
    Public Property RTSK_TASK_TYPE_ID As Nullable(Of Long)
    Public Property RTSK_RATING_TYPE_ID As Nullable(Of Long)
    Public Property RTSK_DATE_FROM As Nullable(Of Date)
    Public Property RTSK_DATE_TO As Nullable(Of Date)
    ''' <summary>
    ''' The quantity, the value bounds and their scores are all Nullable Decimal, so any of them can
    ''' be Nothing independently of the others.
    ''' </summary>
    Public Property RTSK_EACH_QTY As Nullable(Of Decimal)
    Public Property RTSK_MIN_VALUE As Nullable(Of Decimal)
    Public Property RTSK_MAX_VALUE As Nullable(Of Decimal)
    Public Property RTSK_MIN_VALUE_SCORE As Nullable(Of Decimal)
    Public Property RTSK_MAX_VALUE_SCORE As Nullable(Of Decimal)
    ''' <summary>
    ''' TTT_NAME and RTYP_NAME carry display names next to the task type and rating type ids, as
    ''' RTYP_NAME does in VMT_RATING_DEPOTS_VO1.
    ''' </summary>
    Public Property TTT_NAME As String
    Public Property RTYP_NAME As String
End Class
