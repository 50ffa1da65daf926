''' <summary>
''' Holds one flattened row of plant data together with its CIT, DEP and COU columns, as plain
''' properties with no logic of its own. PLT_CITY_ID is a plain Long, but DEP_ID and COU_ID are
''' Nullable, so a row can carry no DEP or COU link. Every STATE and DELETED flag is kept as a
''' string.
''' </summary>
Public Class VMT_PLANTS_VO1
    Public Property PLT_ID As Long
    Public Property PLT_CODE As String
    Public Property PLT_NAME As String
    Public Property PLT_CONTACT As String
    Public Property PLT_CITY_ID As Long
    Public Property PLT_ADDRESS As String
    Public Property PLT_PHONE1 As String
    Public Property PLT_PHONE2 As String
    Public Property PLT_EMAIL As String
    Public Property PLT_STATE As String
    Public Property PLT_DELETED As String
    Public Property CIT_CODE As String
    Public Property CIT_NAME As String
    Public Property CIT_STATE As String
    Public Property CIT_DELETED As String
    Public Property DEP_ID As Nullable(Of Long)
    Public Property DEP_CODE As String
    Public Property DEP_NAME As String
    Public Property DEP_STATE As String
    Public Property DEP_DELETED As String
    Public Property COU_ID As Nullable(Of Long)
    Public Property COU_CODE As String
    Public Property COU_NAME As String
    Public Property COU_STATE As String
    Public Property COU_DELETED As String

End Class
