''' <summary>
''' Holds a flat record of Long identifiers, String fields and two nullable Decimal quantities as
''' public read-write auto-properties, with no logic, validation or shared state.
''' </summary>
Public Class CCLVSC_USERS_TASKS_VO1


    Public Property TTU_ID As Long

    Public Property USR_ID As Long

    Public Property USR_NAME As String

    Public Property USR_DELETED As String

    Public Property TTT_ID As Long

    Public Property TTU_OWNER_ID As Long

    Public Property TTU_DEPOT_ID As Long

    Public Property TTT_NAME As String

    Public Property TTT_CODE As String

    Public Property QTY_TASKS As Nullable(Of Decimal)

    Public Property TOTAL_QTY_TASKS As Nullable(Of Decimal)

End Class
