''' <summary>
''' Row of TMT_CASES of the maintenance model.
''' </summary>
Public Class TMT_CASES
    Public Property CSE_ID As Long
    Public Property CSE_CODE As String
    Public Property CSE_DESCRIPTION As String
    Public Property CSE_TYPE As String
    ''' <summary>
    ''' The dimensions and the volume are separate non-nullable Decimals, and the class does not
    ''' compute CSE_VOLUME from width, height and depth, so each must be set on its own.
    ''' </summary>
    Public Property CSE_WIDTH As Decimal
    Public Property CSE_HEIGHT As Decimal
    Public Property CSE_DEPTH As Decimal
    Public Property CSE_VOLUME As Decimal
    Public Property CSE_UOM_ID As Long
    ''' <summary>
    ''' CSE_SEQUENCE is a Long and reads 0 when unset.
    ''' </summary>
    Public Property CSE_SEQUENCE As Long
    Public Property CSE_OWNER_ID As Long
    Public Property CSE_DEPOT_ID As Long
    Public Property CSE_STATE As String
    Public Property CSE_CREATED_BY As String
    Public Property CSE_CREATED_ON As Date
    Public Property CSE_MODIFIED_BY As String
    Public Property CSE_MODIFIED_ON As Date
    Public Property CSE_VERSION As Long
    Public Property CSE_DELETED As String
End Class
