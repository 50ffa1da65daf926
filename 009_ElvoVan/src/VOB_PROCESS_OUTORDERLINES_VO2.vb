''' <summary>
''' Plain property holder pairing PRO_ and MAI_ keys with item text; the three quantities are
''' nullable, so an absent quantity stays Nothing rather than 0.
''' </summary>
Public Class VOB_PROCESS_OUTORDERLINES_VO2

    Property PRO_ID() As Long
    Property MAI_ID() As Long
    Property PRO_OWNER_ID() As Long
    Property PRO_DEPOT_ID() As Long
    Property MAI_SKU() As String
    Property MAI_DESCRIPTION() As String
    Property UOM_DESCRIPTION() As String
    Property OOL_QTY() As Decimal?
    Property INB_QTY() As Decimal?
    Property LBK_QTY() As Decimal?

End Class
