''' <summary>
''' view VMT_CASES_VO1 of the maintenance model.
''' </summary>
Public Class VMT_CASES_VO1
    Public Property CSE_CODE As String
    Public Property CSE_DESCRIPTION As String
    Public Property CSE_WIDTH As Decimal
    Public Property CSE_HEIGHT As Decimal
    Public Property CSE_DEPTH As Decimal
    ''' <summary>
    ''' Stored as its own Decimal beside width, height and depth, and nothing in this class
    ''' recomputes it when one of those changes.
    ''' </summary>
    Public Property CSE_VOLUME As Decimal
    Public Property UOM_DESCRIPTION As String
    ''' <summary>
    ''' Long, so a value from Util.GetSequence can be assigned to it as is.
    ''' </summary>
    Public Property CSE_SEQUENCE As Long
    Public Property CSE_STATE As String
    Public Property CSE_ID As Long
    Public Property CSE_TYPE As String
    Public Property CSE_UOM_ID As Long
    Public Property UOM_CODE As String
    Public Property UOM_STATE As String
    Public Property CSE_OWNER_ID As Long
    Public Property CSE_DEPOT_ID As Long
End Class
