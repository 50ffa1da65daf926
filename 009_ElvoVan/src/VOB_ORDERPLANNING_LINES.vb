''' <summary>
''' Holds one line as auto-implemented properties with no methods or checks: Long ids, strings, a
''' DateTime and Decimal quantities. PRO_LINES defaults to 0, while the three PCC_PKO_ quantities
''' are Nullable and may hold Nothing.
''' </summary>
Public Class VOB_ORDERPLANNING_LINES

    Public Property OPL_ID As Long

    Public Property OPL_ORDERPLANNING_ID As Long

    Public Property OPL_PROCESSORDER_ID As Long

    Public Property PRO_DESCRIPTION As String

    Public Property PRO_STATE As String


    Public Property POS_DESCRIPTION As String

    Public Property PCC_OBO_SOLDTO As String

    Public Property PCC_OBO_TRACKING_NUMBER As String

    Public Property PRO_LINES As Decimal

    Public Property PCC_PKO_EACH_QTY As Nullable(Of Decimal)

    Public Property PCC_PKO_CASE_COUNT As Nullable(Of Decimal)

    Public Property PCC_PKO_MODULE_CASE_COUNT As Nullable(Of Decimal)

    Public Property PRO_CREATED_BY As String

    Public Property PRO_CREATED_ON As DateTime

    Public Property POT_NAME As String

End Class
