' Carries only a numeric ID and a description string, with no relationships or behaviour.
Imports System.ComponentModel.DataAnnotations
Imports System.ComponentModel.DataAnnotations.Schema

Public Class TMT_ITEMLIST_VALUES_VL
    Public Property ILV_ID As Long
    Public Property ILV_DESCRIPTION As String
End Class
