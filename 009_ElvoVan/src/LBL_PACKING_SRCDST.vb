''' <summary>
''' Logic-free data holder of auto-properties. Long identifiers ROWNUM, PCO_ID and LPN_ID sit beside
''' text fields. The STR2_ and CIT2_ fields repeat the STR_ and CIT_ fields as a second set. LPI_QTY
''' and PCL_WEIGHT are Decimal, and any number left unset stays zero.
''' </summary>
Public Class LBL_PACKING_SRCDST

    Public Property ROWNUM As Long
    Public Property PCO_ID As Long
    Public Property LPN_ID As Long
    Public Property LPN_CODE As String

    Public Property CST_NAME As String
    Public Property CST_UID As String
    Public Property STR_NAME As String
    Public Property STR_ADDRESS As String
    Public Property OWN_NAME As String
    Public Property OWN_UID As String
    Public Property OBO_ORDER As String
    Public Property LPI_QTY As Decimal
    Public Property STR_EAN13 As String
    Public Property OWN_CODE As String
    Public Property CIT_NAME As String
    Public Property OBO_PURCHASE_ORDER As String

    Public Property STR2_NAME As String
    Public Property STR2_EAN13 As String
    Public Property STR2_ADDRESS As String
    Public Property CIT2_NAME As String

    Public Property PCL_WEIGHT As Decimal

End Class
