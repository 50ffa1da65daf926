''' <summary>
''' view VLY_SUPPLY_AREAS_VO1 of the maintenance model.
''' </summary>
Public Class VLY_SUPPLY_AREAS_VO1
    Public Property RPA_NAME As String
    Public Property SEC_DESCRIPTION As String
    Public Property RPA_STATE As String
    Public Property STR_NAME As String
    ''' <summary>
    ''' A flag held as String, not Boolean.
    ''' </summary>
    Public Property RPA_PARTIAL_ALLOCATED As String
    ''' <summary>
    ''' Nullable, while RPA_SECTION_ID is a plain Long, so a row always carries a section id but its
    ''' depot id can be Nothing.
    ''' </summary>
    Public Property DPT_ID As Nullable(Of Long)
    Public Property DPT_NAME As String
    Public Property DPT_STATE As String
    Public Property RPA_ID As Long
    Public Property RPA_SECTION_ID As Long
    Public Property SEC_CODE As String
    Public Property SEC_STATE As String
    Public Property RPA_STRATEGY_ID As Nullable(Of Long)
End Class
