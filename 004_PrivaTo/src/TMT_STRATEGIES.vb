''' <summary>
''' Row of TMT_STRATEGIES of the maintenance model.
''' </summary>
Public Class TMT_STRATEGIES
    ''' <summary>
    ''' TmtCountriesDao.StrategiesGetCmbList filters on owner, depot and STR_DELETED "N", and orders
    ''' by STR_NAME. Its first entry takes its STR_ID from the language file value.
    ''' </summary>
    Public Property STR_ID As Long
    Public Property STR_NAME As String
    Public Property STR_DESCRIPTION As String
    Public Property STR_OWNER_ID As Long
    Public Property STR_DEPOT_ID As Long
    Public Property STR_TASK_TYPE_ID As Long
    Public Property STR_STATE As String
    Public Property STR_CREATED_BY As String
    Public Property STR_CREATED_ON As DateTime
    Public Property SRT_MODIFIED_BY As String
    Public Property STR_MODIFIED_ON As DateTime
    Public Property STR_VERSION As Long
    Public Property STR_DELETED As String
    Public Property STR_MODIFIED_BY As String
End Class
