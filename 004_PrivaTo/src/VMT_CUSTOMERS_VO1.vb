''' <summary>
''' view VMT_CUSTOMERS_VO1 of the maintenance model.
''' </summary>
Public Class VMT_CUSTOMERS_VO1
    Public Property CST_ID As Long
    Public Property CST_OWNER_ID As Long
    Public Property CST_UID As String
    Public Property CST_NAME As String
    Public Property CST_CONTACT As String
    Public Property CST_ADDRESS As String
    ''' <summary>
    ''' Nullable, so a customer can be read without a city id.
    ''' </summary>
    Public Property CST_CITY_ID As Nullable(Of Long)
    ''' <summary>
    ''' Util.ValidatePhone rejects letters and counts digits only, so "555-12" has 5 and fails while
    ''' "555-1234" has 7 and passes.
    ''' </summary>
    Public Property CST_PHONE1 As String
    Public Property CST_PHONE2 As String
    Public Property CST_EMAIL As String
    Public Property CST_CODE As String
    Public Property CST_EAN13 As String
    Public Property CST_EDIFACT As String
    Public Property CST_STATE As String
    Public Property CST_CREATED_BY As String
    Public Property CST_CREATED_ON As Date
    Public Property CST_MODIFIED_BY As String
    ''' <summary>
    ''' Holds Date.MinValue until set, as CST_CREATED_ON does, because the type cannot hold Nothing.
    ''' </summary>
    Public Property CST_MODIFIED_ON As Date
    Public Property CST_DELETED As String
End Class
