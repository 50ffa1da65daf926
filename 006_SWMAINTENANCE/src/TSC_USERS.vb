''' <summary>
''' A class which represents the TSC_USERS table.
''' </summary>
Public Class TSC_USERS
    Public Property USR_ID As Long
    Public Property USR_NAME As String
    Public Property USR_PASSWORD As String
    Public Property USR_DESCRIPTION As String
    Public Property USR_CREATED_BY As String
    Public Property USR_CREATED_ON As Date
    Public Property USR_MODIFIED_BY As String
    Public Property USR_MODIFIED_ON As Date
    Public Property USR_VERSION As Long
    Public Property USR_DELETED As String
    ''' <summary>
    ''' Nullable, so it can hold Nothing, while USR_CREATED_ON and USR_MODIFIED_ON read as
    ''' Date.MinValue when never set.
    ''' </summary>
    Public Property USR_PWCHANGE_ON As Nullable(Of Date)
    Public Property USR_LOCKED As String
    ''' <summary>
    ''' Starts as an empty HashSet, so a new user can be added to without a null check, and the same
    ''' object added twice is kept once.
    ''' </summary>
    Public Overridable Property TMT_PRINTER_USERS As ICollection(Of TMT_PRINTER_USERS) = New HashSet(Of TMT_PRINTER_USERS)

End Class
