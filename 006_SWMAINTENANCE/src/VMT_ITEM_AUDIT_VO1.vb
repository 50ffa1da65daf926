''' <summary>
''' Class with table definitions for Entity Framework integration
'''</summary>
Public Class VMT_ITEM_AUDIT_VO1
    Public Property IAU_ID As Long
    Public Property IAU_ITEM_ID As Long
    Public Property IAU_COLUMN_NAME As String
    ''' <summary>
    ''' Old and new values are held as strings, whatever type the audited column has.
    ''' </summary>
    Public Property IAU_OLD_VALUE As String
    Public Property IAU_NEW_VALUE As String
    Public Property ITU_CREATED_ON As DateTime
    Public Property ITU_CREATED_BY As String
End Class
