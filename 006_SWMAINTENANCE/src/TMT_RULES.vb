''' <summary>
''' A rule of a task type: the restrictions, sort criteria and quantity function that pick stock or locations.
''' </summary>
Public Class TMT_RULES
    Public Property RUL_ID As Long
    Public Property RUL_NAME As String
    Public Property RUL_DESCRIPTION As String
    ''' <summary>
    ''' RUL_TASK_TYPE_ID is a plain Long, so every rule carries a task type. The quantity function,
    ''' owner and depot below are nullable and may be left unset.
    ''' </summary>
    Public Property RUL_TASK_TYPE_ID As Long
    Public Property RUL_QTY_FUNCTION_ID As Nullable(Of Long)
    Public Property RUL_OWNER_ID As Nullable(Of Long)
    Public Property RUL_DEPOT_ID As Nullable(Of Long)
    Public Property RUL_STATE As String
    Public Property RUL_PICK_LABELTYPE As String
    Public Property RUL_PICK_BY_ORDER As String
    Public Property RUL_TASK_BY_ORDER As String
    ''' <summary>
    ''' Nullable Decimal with no range enforced here.
    ''' </summary>
    Public Property RUL_POPULATION As Nullable(Of Decimal)
    ''' <summary>
    ''' The rule's text is held as a String; this class neither builds nor parses it.
    ''' </summary>
    Public Property RUL_SYNTAX As String
    Public Property RUL_VALIDATE_LPN As String
    Public Property RUL_VALIDATE_SKU As String
    Public Property RUL_VALIDATE_LOCATION As String
    Public Property RUL_CREATED_BY As String
    Public Property RUL_CREATED_ON As Nullable(Of Date)
    Public Property RUL_MODIFIED_BY As String
    Public Property RUL_MODIFIED_ON As Nullable(Of Date)
    Public Property RUL_VERSION As Long
    Public Property RUL_DELETED As String
End Class
