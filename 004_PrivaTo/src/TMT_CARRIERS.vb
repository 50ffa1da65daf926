''' <summary>
''' Row of TMT_CARRIERS of the maintenance model.
''' </summary>
Public Class TMT_CARRIERS
    Public Property CRR_ID As Long
    Public Property CRR_UID As String
    Public Property CRR_NAME As String
    Public Property CRR_CONTACT As String
    Public Property CRR_CITY_ID As Long
    Public Property CRR_ADDRESS As String
    Public Property CRR_PHONE As String
    Public Property CRR_EMAIL As String
    Public Property CRR_DELETED As String
    Public Property CRR_STATE As String
    ''' <summary>
    ''' CRR_OWNER_ID is the only Nullable member, and CRR_CITY_ID is a plain Long that reads 0 when
    ''' no city is assigned.
    ''' </summary>
    Public Property CRR_OWNER_ID As Nullable(Of Long)
End Class
