''' <summary>
''' ContextReports: a row of view RPT_OUTBOUNDLINES_PROCESS_VO1.
''' </summary>
Public Class RPT_OUTBOUNDLINES_PROCESS_VO1
    ''' <summary>
    ''' Property names are the view's column names as they stand. Renaming one breaks any query or
    ''' report field that refers to it by name.
    ''' </summary>
    Public Property OOL_ID As Long
    Public Property PRO_ID As Long
    Public Property PRO_DESCRIPTION As String
    Public Property PRO_CREATED_ON As Date
    Public Property OBO_OWNER_ID As Long
    Public Property OBO_DEPOT_ID As Long
    Public Property OBO_ID As Long
    Public Property OBO_ORDER As String
    Public Property CRR_NAME As String
    Public Property MAI_SKU As String
    Public Property MAI_DESCRIPTION As String
    ''' <summary>
    ''' Quantities are Decimal, so fractional amounts are kept.
    ''' </summary>
    Public Property OOL_QTY As Decimal
    Public Property OOL_QTY_PICKED As Decimal
End Class
