' Holds one planning record as auto-implemented properties with no methods, validation or shared
' state; callers set and read Long ids and counts, a Date, and Decimal quantities.
Imports System.ComponentModel.DataAnnotations
Public Class VOB_ORDERS_PLANNING_VO1
    Public Property OPN_ID As Long

    Public Property OPN_OWNER_ID As Long

    Public Property OPN_DEPOT_ID As Long

    Public Property OPN_NAME As String

    Public Property OPN_DESCRIPTION As String

    Public Property OPN_DATE As Date

    Public Property OPN_ORDERPLANNING_TYPE_ID As Long

    Public Property OPT_NAME As String

    Public Property OPN_QTY_WAVES As Long

    Public Property OPN_QTY_ORDERS As Long

    Public Property OPN_QTY_HANDLING As Decimal

    Public Property OPN_QTY_PACKING As Decimal

    ''' <summary>
    ''' Nullable like OPN_MODLE_CASE_COUNT, so it can be Nothing; the other Decimal fields read 0
    ''' when unset.
    ''' </summary>
    Public Property OPN_CASE_COUNT As Nullable(Of Decimal)

    Public Property OPN_MODLE_CASE_COUNT As Nullable(Of Decimal)

    Public Property OPN_PROGRESS As Decimal


End Class
