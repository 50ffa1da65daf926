''' <summary>View VOB_OUTBOUND_TASKS_VO5 of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class VOB_OUTBOUND_TASKS_VO5
    Public Property TPS_OWNER_ID As Long
    Public Property TPS_DEPOT_ID As Nullable(Of Long)
    ''' <summary>
    ''' TOB_TASK_ID, TOB_ID and TPS_DEPOT_ID are nullable here, while TPS_OWNER_ID is a plain Long.
    ''' </summary>
    Public Property TOB_TASK_ID As Nullable(Of Long)
    Public Property DPT_NAME As String
    Public Property OBO_ORDER As String
    Public Property CST_NAME As String
    Public Property STR_NAME As String
    ''' <summary>
    ''' DOCUMENTOS and every column from NEVERAS to TOTAL_UNIDADES is a Nullable(Of Decimal)
    ''' supplied by the view. This class adds nothing up, so any total shown is TOTAL_UNIDADES as it
    ''' was read.
    ''' </summary>
    Public Property DOCUMENTOS As Nullable(Of Decimal)
    ''' <summary>
    ''' TPS_DATE and TPS_TIME are Strings, so they sort as text. For example, an ordinal sort puts
    ''' "10:05" before "9:30".
    ''' </summary>
    Public Property TPS_DATE As String
    Public Property TPS_TIME As String
    Public Property CRR_NAME As String
    Public Property TTC_PLATE As String
    Public Property TRK_NAME As String
    Public Property NEVERAS As Nullable(Of Decimal)
    Public Property LAVADORAS As Nullable(Of Decimal)
    Public Property ESTUFAS As Nullable(Of Decimal)
    Public Property LEDS As Nullable(Of Decimal)
    Public Property CABINAS As Nullable(Of Decimal)
    Public Property CELULARES As Nullable(Of Decimal)
    Public Property TECNOLOGIA As Nullable(Of Decimal)
    Public Property MUEBLES_CLOSET As Nullable(Of Decimal)
    Public Property COLCHONES_COMBOS As Nullable(Of Decimal)
    Public Property ROPA_CALZADO As Nullable(Of Decimal)
    Public Property INSUMOS As Nullable(Of Decimal)
    Public Property PUBLICIDAD As Nullable(Of Decimal)
    Public Property MENORES As Nullable(Of Decimal)
    Public Property TOTAL_UNIDADES As Nullable(Of Decimal)
    Public Property TOB_ID As Nullable(Of Long)
End Class
