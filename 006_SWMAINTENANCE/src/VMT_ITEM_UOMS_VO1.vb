''' <summary>
''' Plain data holder with no logic, keyed by the Long fields ITU_ID, ITU_ITEM_ID and ITU_UOM_ID.
''' Unlike VMT_ITEM_UOMS_V02, ITU_EACH_VALUE here is Nullable and can be Nothing, while
''' ITU_NUMERATOR_VALUE and ITU_DENOMINATOR_VALUE default to 0. Only UOM_DESCRIPTION accompanies the
''' measurements.
''' </summary>
Public Class VMT_ITEM_UOMS_VO1

    Public Property ITU_ID As Long
    Public Property ITU_ITEM_ID As Long
    Public Property ITU_UOM_ID As Long
    Public Property UOM_DESCRIPTION As String
    Public Property ITU_NUMERATOR_VALUE As Decimal
    Public Property ITU_DENOMINATOR_VALUE As Decimal
    Public Property ITU_EACH_VALUE As Nullable(Of Decimal)
    Public Property ITU_LENGTH_VALUE As Nullable(Of Decimal)
    Public Property ITU_WIDTH_VALUE As Nullable(Of Decimal)
    Public Property ITU_HEIGHT_VALUE As Nullable(Of Decimal)
    Public Property ITU_VOLUME_VALUE As Nullable(Of Decimal)
    Public Property ITU_WEIGHT_VALUE As Nullable(Of Decimal)
    Public Property ITU_UNITS_PALLET_VALUE As Nullable(Of Decimal)
    Public Property ITU_EAN_CODE As String

End Class
