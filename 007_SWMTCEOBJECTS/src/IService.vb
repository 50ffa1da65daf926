' Declares the data operations callers use: object copying, a hashtable query, the state-type
' list, and a paged customer search with a matching count query.
Imports SW_MTCE_OBJECTS.TLY_STATE_TYPES_VL
Imports SW_MTCE_OBJECTS.VMT_CUSTOMERS_VO1


Public Interface IService


    Function CopyObject(ByVal src As Object, ByVal dst As Object) As Object
    Function QueryHashTables() As Hashtable
#Region "TLY_STATE_TYPES"
    Function TmtStateTypes() As List(Of TLY_STATE_TYPES_VL)
#End Region

#Region "TMT_CUSTOMERS"

    ''' <summary>
    ''' Skip and Take pick one page of results ordered by SortExpression, and the optional filters
    ''' default to Nothing.
    ''' </summary>
    Function TmtCustomersGetByFilter(ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, ByVal OwnerId As Long, Optional ByVal Name As String = Nothing, Optional ByVal Contact As String = Nothing, Optional ByVal Uid As String = Nothing, Optional ByVal State As String = Nothing) As List(Of VMT_CUSTOMERS_VO1)
    ''' <summary>
    ''' Takes the same owner and filters without paging, so its total can be paired with the paged
    ''' search.
    ''' </summary>
    Function TmtCustomersGetCountByFilter(ByVal OwnerId As Long, Optional ByVal Name As String = Nothing, Optional ByVal Contact As String = Nothing, Optional ByVal Uid As String = Nothing, Optional ByVal State As String = Nothing) As Long


#End Region

End Interface
