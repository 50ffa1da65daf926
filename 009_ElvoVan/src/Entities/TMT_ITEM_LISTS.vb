''' <summary>Table TMT_ITEM_LISTS of ContextOutbound; columns as in 010_DalvaTro/src/TMT_ITEM_LISTS.vb.</summary>
Partial Public Class TMT_ITEM_LISTS
    Public Property ILS_ID As Long
    Public Property ILS_OWNER_ID As Long
    Public Property ILS_DEPOT_ID As Long
    Public Property ILS_NAME As String
    Public Property ILS_STATE As String
    Public Property ILS_CREATED_BY As String
    ''' <summary>
    ''' ILS_CREATED_ON and ILS_MODIFIED_ON use DateTime, which in Visual Basic is the same type as
    ''' the Date used by the other tables.
    ''' </summary>
    Public Property ILS_CREATED_ON As DateTime
    Public Property ILS_MODIFIED_BY As String
    Public Property ILS_MODIFIED_ON As DateTime
    Public Property ILS_VERSION As Long
    Public Property ILS_DELETED As String
    Public Property ILS_CODE As String
    ''' <summary>
    ''' The ITL_ columns that follow the ILS_ ones are all nullable or text, so a row without them
    ''' reads Nothing there.
    ''' </summary>
    Public Property ITL_OWNER_ID As Nullable(Of Long)
    Public Property ITL_DELETED As String
    Public Property ITL_NAME As String
    Public Property ITL_ID As Nullable(Of Long)
End Class
