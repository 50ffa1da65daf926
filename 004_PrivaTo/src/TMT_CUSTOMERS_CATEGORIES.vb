''' <summary>
''' Row of TMT_CUSTOMERS_CATEGORIES of the maintenance model.
''' </summary>
Public Class TMT_CUSTOMERS_CATEGORIES
    Public Property CSTC_ID As Long
    Public Property CSTC_CODE As String
    Public Property CSTC_NAME As String
    Public Property CSTC_DESCRIPTION As String
    Public Property CSTC_CREATED_BY As String
    ''' <summary>
    ''' Date is a value type, so an audit date that was never assigned reads as Date.MinValue rather
    ''' than as missing.
    ''' </summary>
    Public Property CSTC_CREATED_ON As Date
    Public Property CSTC_MODIFIED_BY As String
    Public Property CSTC_MODIFIED_ON As Date
    Public Property CSTC_VERSION As Long
    Public Property CSTC_DELETED As String
End Class
