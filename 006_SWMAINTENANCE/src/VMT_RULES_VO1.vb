' Holds one rule row plus related task type, owner, depot and label type columns as
' auto-implemented properties, with no methods or checks. Values stay as whatever the caller
' assigns.
Option Explicit On
Public Class VMT_RULES_VO1
    Public Property RUL_ID() As Long
    Public Property RUL_TASK_TYPE_ID() As Long
    Public Property RUL_NAME() As String
    Public Property RUL_DESCRIPTION() As String
    ''' <summary>
    ''' Nullable(Of Long) lets these three references be Nothing rather than 0, so an unset link
    ''' differs from an id of zero.
    ''' </summary>
    Public Property RUL_QTY_FUNCTION_ID() As Nullable(Of Long)
    Public Property RUL_OWNER_ID() As Nullable(Of Long)
    Public Property RUL_DEPOT_ID() As Nullable(Of Long)
    Public Property RUL_STATE() As String
    Public Property RUL_DELETED() As String
    Public Property RUL_VERSION() As Long
    ''' <summary>
    ''' Also nullable, unlike the non-nullable Long ids above, which read as 0 when unassigned.
    ''' </summary>
    Public Property RUL_PICK_LABELTYPE() As Nullable(Of Long)
    Public Property PLT_NAME() As String
    Public Property RUL_PICK_BY_ORDER() As String
    Public Property RUL_TASK_BY_ORDER() As String
    Public Property TTT_CODE() As String
    Public Property TTT_NAME() As String
    Public Property TTT_STATE() As String
    Public Property TTT_DELETED() As String
    Public Property OWN_UID() As String
    Public Property OWN_NAME() As String
    Public Property OWN_STATE() As String
    Public Property OWN_DELETED() As String
    Public Property DPT_CODE() As String
    Public Property DPT_NAME() As String
    Public Property DPT_STATE() As String
    Public Property DPT_DELETED() As String
    ''' <summary>
    ''' A nullable Decimal, so it can hold fractional values or be Nothing.
    ''' </summary>
    Public Property RUL_POPULATION() As Nullable(Of Decimal)
    Public Property RUL_SYNTAX() As String
    Public Property RUL_VALIDATE_LPN() As String
    Public Property RUL_VALIDATE_SKU() As String
    Public Property RUL_VALIDATE_LOCATION() As String
End Class
