''' <summary>
''' Item of view VMT_ITEMS_VO1 as MaintenanceContext maps it (the same columns as 002's class of this name, which this context must not load beside its own).
''' </summary>
Public Class VMT_ITEMS_VO1
    Public Property MAI_ID As Long
    Public Property MAI_OWNER_ID As Long
    Public Property MAI_SKU As String
    Public Property MAI_SKU2 As String
    Public Property MAI_DESCRIPTION As String
    Public Property MAI_ITEMTYPE_ID As Long
    Public Property ITT_DESCRIPTION As String
    Public Property MAI_STATE As String
    Public Property MAI_STATE_DESCRIPTION As String
    Public Property MAI_SLOTTING_CLASSIFICATION As String
    ''' <summary>
    ''' Declared Decimal, not Decimal?, so Entity Framework cannot load a row whose price is null;
    ''' the view must give every item a price.
    ''' </summary>
    Public Property MAI_PRICE As Decimal
    Public Property MAI_UOM_HANDLING_ID As Long
    Public Property UOM_NAME_HANDLING As String
    ''' <summary>
    ''' Nullable, unlike the handling unit above: an item without a packing unit loads with Nothing
    ''' here instead of failing.
    ''' </summary>
    Public Property MAI_UOM_PACKING_ID As Long?
    Public Property UOM_NAME_PACKING As String
    Public Property MAI_PACKAGING As Decimal?
    Public Property MAI_QTY_AVAILABLE As Decimal?
    Public Property UOM_PR_DESCRIPTION As String
    Public Property UOM_SC_DESCRIPTION As String
    Public Property MAI_UOM_TRACKING As String
    Public Property MAI_UOM_INPUTS As String
    Public Property MAI_UOM_OUTPUTS As String
    Public Property MAI_UOM_INBOUND_ID As Long
    Public Property MAI_UOM_OUTBOUND_ID As Long
    Public Property MAI_WEIGHING As String
    Public Property MAI_SERIAL_NUMBER As String
    Public Property MAI_LOT As String
    Public Property MAI_EXPIRY_DATE As String
    Public Property MAI_CREATED_DATE As String
    ''' <summary>
    ''' These four limits are Long?, so an unset limit stays Nothing and is not read as 0.
    ''' </summary>
    Public Property MAI_STOCK_MIN As Long?
    Public Property MAI_STOCK_MAX As Long?
    Public Property MAI_PICKING_MIN As Long?
    Public Property MAI_PICKING_MAX As Long?
    Public Property MAI_TOLERANCE As Decimal?
    ''' <summary>
    ''' Non-nullable like MAI_PRICE, so a null default quality state in the view stops the row from
    ''' loading.
    ''' </summary>
    Public Property MAI_QA_STATE_DEFAULT As Long
    Public Property QST_NAME As String
    Public Property GTIN_13 As String
    Public Property GTIN_14 As String
    Public Property GTIN_8 As String
    Public Property GS1_128 As String
    Public Property CODE_39 As String
    ''' <summary>
    ''' Shelf life and the category, brand and provider ids are Long?, so each is Nothing when the
    ''' view has no value.
    ''' </summary>
    Public Property MAI_SHELF_LIFE As Long?
    Public Property MAI_CATEGORY_ID As Long?
    Public Property MAI_BRAND_ID As Long?
    Public Property MAI_PROVIDER_ID As Long?
    Public Property ITC_NAME As String

End Class
