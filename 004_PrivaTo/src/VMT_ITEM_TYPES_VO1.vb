''' <summary>
''' view VMT_ITEM_TYPES_VO1 of the maintenance model.
''' </summary>
Public Class VMT_ITEM_TYPES_VO1
    Public Property ITT_ID As Long
    Public Property ITT_CODE As String
    Public Property ITT_DESCRIPTION As String
    Public Property ITT_OWNER_ID As Long
    Public Property ITT_STATE As String
End Class
