''' <summary>
''' Plain data holder with no logic; IFL_LIST_ID and IFL_DEFAULT_VALUE are Nullable, so a row
''' without them reads as Nothing, not zero.
''' </summary>
Public Class VMT_ITEM_FIELDS_VO1

    Public Property IFL_ID As Long
    Public Property IFL_OWNER_ID As Long
    Public Property IFL_ITEMTYPE_ID As Long
    Public Property IFL_LIST_ID As Nullable(Of Long)
    Public Property IFL_MANDATORY As String
    Public Property IFL_DEFAULT_VALUE As Nullable(Of Decimal)
    Public Property ITT_DESCRIPTION As String
    Public Property ILS_NAME As String

    Public Property ILV_DESCRIPTION As String
End Class
