''' <summary>View VMT_CUSTOMERS_VO1 of ContextOutbound; columns as in 010_DalvaTro/src/VMT_CUSTOMERS_VO1.vb.</summary>
Partial Public Class VMT_CUSTOMERS_VO1
    Public Property CST_ID As Long
    Public Property CST_OWNER_ID As Long
    Public Property CST_UID As String
    Public Property CST_NAME As String
    Public Property CST_CONTACT As String
    Public Property CST_ADDRESS As String
    ''' <summary>
    ''' CST_CITY_ID is Long? while CST_ID and CST_OWNER_ID are plain Long, so a customer row may
    ''' carry no city.
    ''' </summary>
    Public Property CST_CITY_ID As Long?
    Public Property CST_STATE As String
End Class
