''' <summary>
''' ContextReports: a row of view VLY_RACK_POSITIONS_VO3.
''' </summary>
Public Class VLY_RACK_POSITIONS_VO3
    Public Property SEC_DEPOT_ID As Long
    Public Property SEC_ID As Long
    Public Property RCP_OWNER_ID As Long?
    Public Property RCP_ITEM_ID As Long?
    Public Property RCP_STATE As String
    Public Property RLS_NAME As String
    Public Property TOTAL As Decimal
End Class
