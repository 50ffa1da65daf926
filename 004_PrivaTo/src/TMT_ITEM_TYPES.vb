''' <summary>
''' Row of TMT_ITEM_TYPES of the maintenance model.
''' </summary>
Public Class TMT_ITEM_TYPES
    Public Property ITT_ID As Long
    Public Property ITT_CODE As String
    Public Property ITT_DESCRIPTION As String
    Public Property ITT_OWNER_ID As Long
    Public Property ITT_CREATED_BY As String
    Public Property ITT_CREATED_ON As Date
    Public Property ITT_MODIFIED_BY As String
    Public Property ITT_MODIFIED_ON As Date
    Public Property ITT_VERSION As Long
    Public Property ITT_DELETED As String
    Public Property ITT_STATE As String
    ''' <summary>
    ''' ITT_CREATED_DATE, ITT_LOT, ITT_EXPIRY_DATE, ITT_SERIAL and ITT_WEIGHING are Strings,
    ''' matching the MAI_ columns on TMT_ITEMS. The DATE columns hold no Date value.
    ''' </summary>
    Public Property ITT_CREATED_DATE As String
    Public Property ITT_LOT As String
    Public Property ITT_EXPIRY_DATE As String
    Public Property ITT_SERIAL As String
    Public Property ITT_WEIGHING As String
    ''' <summary>
    ''' ITT_ITEM_OUTBOUND_SERIAL has no MAI_ counterpart on TMT_ITEMS.
    ''' </summary>
    Public Property ITT_ITEM_OUTBOUND_SERIAL As String
End Class
