' A plain code and description pair with no behaviour of its own.
Imports System

Public Class TMT_SPECS_VL
    Public Property CODE As String
    Public Property DESCRIPTION As String
End Class
