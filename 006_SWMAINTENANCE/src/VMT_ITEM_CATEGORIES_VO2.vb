''' <summary>
''' Class with table definitions for Entity Framework integration
'''</summary>
Public Class VMT_ITEM_CATEGORIES_VO2
    ''' <summary>
    ''' A reduced form of the category record, with ids and name only.
    ''' </summary>
    Public Property ITC_ID As Long
    Public Property ITC_OWNER_ID As Long
    Public Property ITC_DEPOT_ID As Long
    Public Property ITC_NAME As String
End Class
