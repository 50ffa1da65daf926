''' <summary>
''' Row of TMT_PROVIDERS of the maintenance model.
''' </summary>
Public Class TMT_PROVIDERS
    Public Property PRV_ID As Long
    ''' <summary>
    ''' Unlike TMT_CUSTOMERS.CST_OWNER_ID, the owner here is Nullable, so a provider may have no
    ''' owner. Test HasValue first.
    ''' </summary>
    Public Property PRV_OWNER_ID As Nullable(Of Long)
    Public Property PRV_UID As String
    Public Property PRV_NAME As String
    Public Property PRV_CONTACT As String
    ''' <summary>
    ''' The city id is Nullable, as on customers. TMT_STORES and TMT_TRUCKERS use non-nullable Long
    ''' city ids instead.
    ''' </summary>
    Public Property PRV_CITY_ID As Nullable(Of Long)
    Public Property PRV_ADDRESS As String
    Public Property PRV_PHONE1 As String
    Public Property PRV_EMAIL As String
    Public Property PRV_STATE As String
    Public Property PRV_CREATED_BY As String
    Public Property PRV_CREATED_ON As Date
    Public Property PRV_MODIFIED_BY As String
    Public Property PRV_MODIFIED_ON As Date
    Public Property PRV_VERSION As Long
    Public Property PRV_DELETED As String
End Class
