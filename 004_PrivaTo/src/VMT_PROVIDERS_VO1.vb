''' <summary>
''' Holds one flat record made only of auto-implemented properties, with no logic, and groups PRV_
''' fields with CIT_, DEP_, COU_ and OWN_ fields. Keeping those groups consistent with each other is
''' left to whatever code fills an instance.
''' </summary>
Public Class VMT_PROVIDERS_VO1

    Public Property PRV_ID() As Long
    Public Property PRV_UID() As String
    Public Property PRV_NAME() As String
    Public Property PRV_CONTACT() As String
    ''' <summary>
    ''' This is nullable, so an unset value stays Nothing, whereas DEP_ID and COU_ID default to 0.
    ''' </summary>
    Public Property PRV_CITY_ID() As Nullable(Of Long)
    Public Property PRV_ADDRESS() As String
    Public Property PRV_PHONE1() As String
    Public Property PRV_PHONE2() As String
    Public Property PRV_EMAIL() As String
    Public Property PRV_DELETED() As String
    Public Property PRV_STATE() As String
    Public Property CIT_CODE() As String
    Public Property CIT_NAME() As String
    Public Property CIT_STATE() As String
    Public Property CIT_DELETED() As String
    Public Property DEP_ID() As Long
    Public Property DEP_CODE() As String
    Public Property DEP_NAME() As String
    Public Property DEP_STATE() As String
    Public Property DEP_DELETED() As String
    Public Property COU_ID() As Long
    Public Property COU_CODE() As String
    Public Property COU_NAME() As String
    Public Property COU_STATE() As String
    Public Property COU_DELETED() As String
    ''' <summary>
    ''' Long? lets an instance carry no owner as Nothing rather than 0.
    ''' </summary>
    Public Property PRV_OWNER_ID() As Long?
    Public Property OWN_NAME() As String
    Public Property OWN_DELETED() As String
    Public Property OWN_UID() As String
    Public Property OWN_PCL() As String
    Public Property OWN_ADDRESS() As String


End Class
