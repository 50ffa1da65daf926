''' <summary>
''' Logic-free data holder: text codes plus two Decimal quantities, QTY_PR and QTY_SC, each with its
''' own unit code.
''' </summary>
Public Class LBL_PACKING_EAN13

    Public Property LPN_CODE As String
    Public Property MAI_DESCRIPTION As String
    Public Property MAI_EAN13 As String
    Public Property QTY_PR As Decimal
    Public Property UOMPR_CODE As String
    Public Property QTY_SC As Decimal
    Public Property UOMSC_CODE As String

End Class
