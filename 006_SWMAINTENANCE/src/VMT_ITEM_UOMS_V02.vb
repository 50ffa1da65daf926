''' <summary>
''' Plain data holder with no logic that flattens MAI, UOM and ITU values into one row.
''' ITU_DENOMINATOR_VALUE, ITU_NUMERATOR_VALUE and ITU_EACH_VALUE are non-nullable Decimal and
''' default to 0 when unset. The length, width, height, volume, weight and ITU_UNITS_PALLET_VALUE
''' fields are Nullable and stay Nothing when absent. The dimension, volume and weight values each
''' come with their own UOM code and description strings.
''' </summary>
Public Class VMT_ITEM_UOMS_V02

    Public Property MAI_ID As Long
    Public Property MAI_OWNER_ID As Long
    Public Property MAI_SKU As String
    Public Property MAI_SKU2 As String
    Public Property MAI_DESCRIPTION As String
    Public Property UOM_CODE As String
    Public Property UOM_DESCRIPTION As String
    Public Property ITU_DENOMINATOR_VALUE As Decimal
    Public Property ITU_NUMERATOR_VALUE As Decimal
    Public Property ITU_EACH_VALUE As Decimal
    Public Property ITU_LENGTH_VALUE As Nullable(Of Decimal)
    Public Property ITU_WIDTH_VALUE As Nullable(Of Decimal)
    Public Property ITU_HEIGHT_VALUE As Nullable(Of Decimal)
    Public Property UOM_DIMENSION_CODE As String
    Public Property UOM_DIMENSION_DESCRIPTION As String

    Public Property ITU_VOLUME_VALUE As Nullable(Of Decimal)
    Public Property UOM_VOLUMEN_CODE As String
    Public Property UOM_VOLUMEN_DESCRIPTION As String
    Public Property ITU_WEIGHT_VALUE As Nullable(Of Decimal)
    Public Property UOM_WEIGHT_CODE As String
    Public Property UOM_WEIGHT_DESCRIPTION As String

    Public Property ITU_UNITS_PALLET_VALUE As Nullable(Of Decimal)
    Public Property ITU_EAN_CODE As String
End Class
