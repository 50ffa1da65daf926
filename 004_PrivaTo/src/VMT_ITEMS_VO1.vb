''' <summary>
''' view VMT_ITEMS_VO1 of the maintenance model.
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
    Public Property MAI_PRICE As Decimal
    Public Property MAI_UOM_HANDLING_ID As Long
    Public Property UOM_NAME_HANDLING As String
    Public Property MAI_UOM_PACKING_ID As Nullable(Of Long)
    Public Property UOM_NAME_PACKING As String
    Public Property MAI_PACKAGING As Nullable(Of Decimal)
    Public Property MAI_QTY_AVAILABLE As Nullable(Of Decimal)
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
    ''' <summary>
    ''' MAI_EXPIRY_DATE and MAI_CREATED_DATE are String, not Date, so they compare and sort as text.
    ''' </summary>
    Public Property MAI_EXPIRY_DATE As String
    Public Property MAI_CREATED_DATE As String
    Public Property MAI_STOCK_MIN As Nullable(Of Long)
    Public Property MAI_STOCK_MAX As Nullable(Of Long)
    Public Property MAI_PICKING_MIN As Nullable(Of Long)
    Public Property MAI_PICKING_MAX As Nullable(Of Long)
    Public Property MAI_TOLERANCE As Nullable(Of Decimal)
    Public Property MAI_QA_STATE_DEFAULT As Long
    Public Property QST_NAME As String
    Public Property GTIN_13 As String
    Public Property GTIN_14 As String
    Public Property GTIN_8 As String
    Public Property GS1_128 As String
    Public Property CODE_39 As String
    Public Property MAI_SHELF_LIFE As Nullable(Of Long)
    Public Property MAI_CATEGORY_ID As Nullable(Of Long)
    Public Property ITC_NAME As String

    ''' <summary>
    ''' The item 002's item search (PriveRel.FindTmtItemsForm) returns, as this part's row: the
    ''' properties of the same name are copied.
    ''' </summary>
    Public Shared Widening Operator CType(o As SWInventory.VMT_ITEMS_VO1) As VMT_ITEMS_VO1
        ' A Nothing source converts to Nothing rather than to an empty row.
        If o Is Nothing Then Return Nothing
        Dim r As New VMT_ITEMS_VO1
        ' Walks this class's public instance properties and looks each one up by exactly the same
        ' name on the source class. A property the source lacks (ITC_NAME, say, if it had none)
        ' keeps its default, which is Nothing, or 0 for a Long.
        For Each p In GetType(VMT_ITEMS_VO1).GetProperties()
            Dim src = GetType(SWInventory.VMT_ITEMS_VO1).GetProperty(p.Name)
            ' SetValue needs a value the target property's type accepts, so a same-named source
            ' property of another type, such as String against Long, makes it throw.
            If src IsNot Nothing Then p.SetValue(r, src.GetValue(o))
        Next
        ' The result is a new object, so setting its properties afterwards leaves the source row
        ' as it was.
        Return r
    End Operator
End Class
