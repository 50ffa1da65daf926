''' <summary>
''' Row of TMT_TRUCKERS of the maintenance model.
''' </summary>
Public Class TMT_TRUCKERS
    Public Property TRK_ADDRESS As String
    ''' <summary>
    ''' TRK_CITY_ID is a required Long, unlike the Nullable city ids of customers and providers. It
    ''' reads 0 when unset.
    ''' </summary>
    Public Property TRK_CITY_ID As Long
    Public Property TRK_EMAIL As String
    Public Property TRK_ID As Long
    Public Property TRK_NAME As String
    Public Property TRK_NOTE As String
    Public Property TRK_PHONE As String
    Public Property TRK_STATE As String
    ''' <summary>
    ''' TRK_UID is a String, like CST_UID and PRV_UID.
    ''' </summary>
    Public Property TRK_UID As String
    Public Property TRK_CREATED_BY As String
    Public Property TRK_CREATED_ON As Date
    Public Property TRK_MODIFIED_BY As String
    Public Property TRK_MODIFIED_ON As Date
    Public Property TRK_VERSION As Long
    Public Property TRK_DELETED As String
End Class
