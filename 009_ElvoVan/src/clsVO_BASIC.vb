''' <summary>
''' Plain data holders with auto-implemented properties and no logic of their own, filled and read
''' by other code. Properties are grouped by name prefix, and the two classes share some names such
''' as WAL_ID, WAL_QTY and LPN_CODE, sometimes with different types.
''' </summary>
Public Class VOB_WAYBILLS_LINES_VO1

    Public Property WAL_ID() As Long
    Public Property WAL_WAYPACKINGSLIP_ID() As Long
    Public Property WAL_CASE_ID() As Long
    Public Property WAL_WIDTH() As Decimal
    Public Property WAL_HEIGHT() As Decimal
    Public Property WAL_DEPTH() As Decimal
    Public Property WAL_VOLUME() As Decimal
    Public Property WAL_WEIGHT() As Decimal
    Public Property WAL_QTY() As Long
    ''' <summary>
    ''' Nullable, so it may be Nothing; check HasValue before reading Value.
    ''' </summary>
    Public Property WAL_LPN_ID() As Nullable(Of Long)
    Public Property WAL_DELETED() As String
    Public Property WPS_ID() As Long
    Public Property WPS_PACKINGSLIP_ID() As Long
    Public Property WPS_WAYBILL_ID() As Long
    Public Property WPS_VERSION() As Long
    Public Property WPS_CREATED_BY() As String
    Public Property WPS_CREATED_ON() As Date
    Public Property CSE_CODE() As String
    Public Property CSE_DESCRIPTION() As String
    Public Property LPN_CODE() As String
    Public Property LPN_TYPE() As String
    Public Property LPN_DEPOT_ID() As Nullable(Of Long)
    Public Property LPN_INTERFACE() As String
    Public Property LPN_STATE() As String

End Class

Public Class VOB_WAYBILLS_LINES_VO2

    Public Property WAL_ID() As Long
    Public Property WAY_ID() As Long
    Public Property TPS_ID() As Long
    Public Property TPS_OWNER_ID() As Long
    Public Property TPS_DEPOT_ID() As Long
    Public Property OBO_PURCHASE_ORDER() As String
    Public Property LPN_ID() As Nullable(Of Long)
    Public Property LPN_CODE() As String
    Public Property CST_NAME() As String
    Public Property CST_UID() As String
    Public Property STR_NAME() As String
    Public Property STR_ADDRESS() As String
    Public Property STR_CODE() As String
    Public Property OWN_CODE() As String
    Public Property OWN_NAME() As String
    Public Property OWN_UID() As String
    Public Property WAY_NOTES() As String
    ''' <summary>
    ''' A nullable Decimal here, unlike the Long WAL_QTY in VOB_WAYBILLS_LINES_VO1, so copying
    ''' between the classes needs a conversion and a Nothing check.
    ''' </summary>
    Public Property WAL_QTY() As Nullable(Of Decimal)
    ''' <summary>
    ''' A second STR_ group kept separate from STR_NAME, STR_ADDRESS and STR_CODE, so one object
    ''' carries two such sets.
    ''' </summary>
    Public Property STR2_NAME() As String
    Public Property STR2_ADDRESS() As String
    Public Property STR2_CODE() As String

End Class
