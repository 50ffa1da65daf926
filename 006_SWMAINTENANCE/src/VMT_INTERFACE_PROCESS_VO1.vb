''' <summary>
''' Class with table definitions for Entity Framework integration
'''</summary>
Public Class VMT_INTERFACE_PROCESS_VO1
    Public Property INP_ID As Long
    Public Property INT_ID As Long
    Public Property INT_NAME As String
    Public Property INP_INPUT_FILE As String
    Public Property INP_DATE_START As DateTime
    ''' <summary>
    ''' Unlike INP_DATE_START, which is a plain DateTime and so always holds a value, this end date
    ''' is Nullable, so a record can carry no end time.
    ''' </summary>
    Public Property INP_DATE_END As Nullable(Of DateTime)
    Public Property INPS_ID As Long
    Public Property INPS_NAME As String
    Public Property INPR_ID As Long
    Public Property INPR_NAME As String

    Public Property INP_MOVEMENT_TYPE As String

End Class
