' Holds one sort criterion row with columns from its rule and the RSA_ and RSO_ records, as plain
' properties with no logic.
Option Explicit On
Public Class VMT_RULE_SORTCRITERIA_VO1
    Public Property RLS_ID() As Long
    Public Property RLS_RULE_ID() As Long
    Public Property RLS_ATTRIBUTE_ID() As Long
    ''' <summary>
    ''' A plain Long. Nothing here keeps it unique or ordered among criteria sharing RLS_RULE_ID.
    ''' </summary>
    Public Property RLS_ORDEN() As Long
    Public Property RLS_SORT_TYPE() As String
    Public Property RUL_NAME() As String
    Public Property RUL_DESCRIPTION() As String
    ''' <summary>
    ''' Nullable, so these can be Nothing where the other ids here are Long.
    ''' </summary>
    Public Property RUL_OWNER_ID() As Nullable(Of Long)
    Public Property RUL_DEPOT_ID() As Nullable(Of Long)
    Public Property RSA_ID() As Long
    Public Property RSA_NAME() As String
    Public Property RSA_ALIAS() As String
    Public Property RSA_DESCRIPTION() As String
    Public Property RSA_STATE() As String
    Public Property RSO_ID() As Long
    Public Property RSO_TASK_TYPE_ID() As Long
    Public Property RSO_NAME() As String
    Public Property RSO_ALIAS() As String
    Public Property RSO_DESCRIPTION() As String
    Public Property RSO_STATE() As String
End Class
