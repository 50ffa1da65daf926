''' <summary>
''' Defines the string keys for item data (SKU, units of measure, barcodes, price, stock and picking
''' limits, tracking attributes, five custom fields with labels, and weight, volume and size values)
''' plus one module-wide Hashtable. Because module members are shared and need no qualification,
''' every caller uses these same spellings.
''' </summary>
Module InterfaceItemsModule
    ''' <summary>
    ''' "Permitido" here and "PERMITIDO" in IRAllowed are different strings, so an ordinal or
    ''' default Hashtable comparison treats them as separate keys.
    ''' </summary>
    Public Const IRPermitido As String = "Permitido"
    Public Const IRLinea As String = "Linea"
    Public Const IRFactor As String = "UOM_FACTOR"
    Public Const IRField1 As String = "FIELD1"
    Public Const IRField2 As String = "FIELD2"
    Public Const IRField3 As String = "FIELD3"
    Public Const IRField4 As String = "FIELD4"
    Public Const IRField5 As String = "FIELD5"
    Public Const IRSku As String = "SKU"
    Public Const IRClassification As String = "SLOTTING_CLASSIFICATION"
    Public Const IRDescription As String = "DESCRIPTION"
    Public Const IRItemType As String = "ITEMTYPE_ID"
    Public Const IRUomPr As String = "UOM_PR_ID"
    Public Const IRPackaging As String = "PACKAGING"
    Public Const IRState As String = "STATE"
    Public Const IRAllowed As String = "PERMITIDO"
    Public Const IRSku2 As String = "SKU2"
    Public Const IRUomSc As String = "UOM_SC_ID"
    Public Const IRUomTracking As String = "UOM_TRACKING"
    Public Const IRUomInputs As String = "UOM_INPUTS"
    Public Const IRUomOutPuts As String = "UOM_OUTPUTS"
    Public Const IREan13 As String = "EAN13"
    Public Const IREan14 As String = "EAN14"
    Public Const IRPrice As String = "PRICE"
    Public Const IRStockMin As String = "STOCK_MIN"
    Public Const IRStockMax As String = "STOCK_MAX"
    Public Const IRPickingMin As String = "PICKING_MIN"
    Public Const IRPickingMax As String = "PICKING_MAX"
    Public Const IRSerialNumber As String = "SERIAL_NUMBER"
    Public Const IRLot As String = "LOT"
    Public Const IRExpiryDate As String = "EXPIRY_DATE"
    Public Const IRCreatedDate As String = "CREATED_DATE"
    ''' <summary>
    ''' Any lookup must use this exact spelling to match.
    ''' </summary>
    Public Const IRWeihing As String = "WEIHING"
    Public Const IRFieldLabel1 As String = "FIELD1_LABEL"
    Public Const IRFieldLabel2 As String = "FIELD2_LABEL"
    Public Const IRFieldLabel3 As String = "FIELD3_LABEL"
    Public Const IRFieldLabel4 As String = "FIELD4_LABEL"
    Public Const IRFieldLabel5 As String = "FIELD5_LABEL"
    Public Const IRWeightUom As String = "WEIGHT_UOM_ID"
    Public Const IRWeight As String = "WEIGHT_VALUE"
    Public Const IRVolumeUom As String = "VOLUME_UOM_ID"
    Public Const IRVolume As String = "VOLUME_VALUE"
    Public Const IRSizeUom As String = "SIZE_UOM_ID"
    Public Const IRHeight As String = "HEIGHT_VALUE"
    Public Const IRDepth As String = "DEPTH_VALUE"
    Public Const IRWidth As String = "WIDTH_VALUE"

    ''' <summary>
    ''' This field is declared without New, so it stays Nothing until some code assigns a table.
    ''' After that, one instance is shared by all callers, and its string keys compare
    ''' case-sensitively by default.
    ''' </summary>
    Public ht_DgError As Hashtable

End Module
