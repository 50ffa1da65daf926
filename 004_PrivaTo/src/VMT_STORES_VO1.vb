''' <summary>
''' A flat record of auto-properties with no logic, combining STR_ fields with CST_, CIT_ and
''' STRATEGIES_ fields. Which of them are filled depends on the code that creates it.
''' </summary>
Public Class VMT_STORES_VO1

    Public Property STR_ID() As Long
    Public Property STR_NAME() As String
    Public Property STR_CUSTOMER_ID() As Long
    Public Property STR_CONTACT() As String
    Public Property STR_CITY_ID() As Long
    Public Property STR_ADDRESS() As String
    Public Property STR_PHONE1() As String
    Public Property STR_PHONE2() As String
    Public Property STR_EMAIL() As String
    Public Property STR_VERSION() As Long
    Public Property STR_EAN13() As String
    Public Property STR_CODE() As String
    Public Property STR_CODE2() As String
    ''' <summary>
    ''' STR_STRATEGY_ID is Decimal? while STRATEGIES_ID is Long?, so comparing them needs a
    ''' conversion; both stay Nothing when unset.
    ''' </summary>
    Public Property STR_STRATEGY_ID() As Decimal?
    Public Property STR_DELETED() As String
    Public Property CST_NAME() As String
    Public Property CST_OWNER_ID() As Long?
    Public Property CST_DELETED() As String
    Public Property CIT_NAME() As String
    Public Property CIT_DELETED() As String
    Public Property STRATEGIES_ID() As Long?
    Public Property STRATEGIES_NAME() As String


End Class
