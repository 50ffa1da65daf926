''' <summary>
''' An item type of an owner.
''' </summary>
Public Class TMT_ITEM_TYPES
    Public Property ITT_ID As Long
    Public Property ITT_CODE As String
    Public Property ITT_DESCRIPTION As String
    Public Property ITT_OWNER_ID As Long
    Public Property ITT_STATE As String
    ''' <summary>
    ''' ITT_LOT through ITT_CREATED_DATE are all strings, not dates or numbers, even ITT_EXPIRY_DATE
    ''' and ITT_CREATED_DATE, so any check on them compares text.
    ''' </summary>
    Public Property ITT_LOT As String
    Public Property ITT_EXPIRY_DATE As String
    Public Property ITT_SERIAL As String
    Public Property ITT_WEIGHING As String
    Public Property ITT_CREATED_DATE As String
    Public Property ITT_DELETED As String
End Class
