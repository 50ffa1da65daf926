''' <summary>
''' An LPN type (pallet, box ...).
''' </summary>
Public Class TIN_LPN_TYPES
    ''' <summary>
    ''' TinLpnTypesDao.GetList hands out LPT_CODE as the list value, paired with LPT_DESCRIPTION,
    ''' which sets the order.
    ''' </summary>
    Public Property LPT_CODE As String
    Public Property LPT_DESCRIPTION As String
    ''' <summary>
    ''' GetList keeps only types with LPT_STATE "A" and LPT_DELETED "N".
    ''' </summary>
    Public Property LPT_STATE As String
    Public Property LPT_CREATED_BY As String
    Public Property LPT_CREATED_ON As Date
    Public Property LPT_MODIFIED_BY As String
    Public Property LPT_MODIFIED_ON As Date
    Public Property LPT_VERSION As Long
    Public Property LPT_DELETED As String
End Class
