''' <summary>
''' ContextReports: a row of view VMT_CUSTOMERS_VO1.
''' </summary>
Public Class VMT_CUSTOMERS_VO1
    Public Property CST_ID As Long
    Public Property CST_OWNER_ID As Long
    Public Property CST_UID As String
    Public Property CST_NAME As String
    Public Property CST_CONTACT As String
    Public Property CST_ADDRESS As String
    ''' <summary>
    ''' Nullable: a customer may have no city.
    ''' </summary>
    Public Property CST_CITY_ID As Long?
    Public Property CST_STATE As String

    ''' <summary>
    ''' The customer that the customer search (SW_MTCE_OBJECTS.TmtCustomersFindForm) returns.
    ''' </summary>
    Public Shared Widening Operator CType(o As SW_MTCE_OBJECTS.VMT_CUSTOMERS_VO1) As VMT_CUSTOMERS_VO1
        ' A Nothing from the search stays Nothing instead of failing on member access.
        If o Is Nothing Then Return Nothing
        ' Copies all eight properties one by one; a property added to either class must be added
        ' here too.
        Return New VMT_CUSTOMERS_VO1 With {.CST_ID = o.CST_ID, .CST_OWNER_ID = o.CST_OWNER_ID, .CST_UID = o.CST_UID, .CST_NAME = o.CST_NAME,
                                           .CST_CONTACT = o.CST_CONTACT, .CST_ADDRESS = o.CST_ADDRESS, .CST_CITY_ID = o.CST_CITY_ID, .CST_STATE = o.CST_STATE}
    End Operator
End Class
