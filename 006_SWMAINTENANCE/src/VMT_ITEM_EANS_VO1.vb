''' <summary>
''' Plain data holder with no logic: three Decimal ids plus two strings.
''' </summary>
Public Class VMT_ITEM_EANS_VO1

    Public Property IEN_ID As Decimal
    Public Property IEN_MAI_ID As Decimal
    Public Property IEN_EAN_ID As Decimal
    Public Property EAN_DESCRIPTION As String
    Public Property IEN_VALUE As String

End Class
