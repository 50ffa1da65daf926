' Holds one operator row as auto-properties and keeps the restrictions linked to it in a
' collection.
Imports System
Imports System.Collections.Generic

Public Class TMT_RESTRICTION_OPERATORS
    Public Property ROP_ID As Long
    Public Property ROP_NAME As String
    Public Property ROP_ALIAS As String
    Public Property ROP_HASOPERAND As String
    Public Property ROP_STATE As String
    Public Property ROP_CREATED_BY As String
    Public Property ROP_CREATED_ON As Date
    Public Property ROP_MODIFIED_BY As String
    Public Property ROP_MODIFIED_ON As Date
    Public Property ROP_VERSION As Long
    Public Property ROP_DELETED As String

    ''' <summary>
    ''' Starts as an empty HashSet, so items can be added without a null check. Since Equals is not
    ''' overridden, duplicates are judged by reference.
    ''' </summary>
    Public Overridable Property TMT_RESTRICTIONS As ICollection(Of TMT_RESTRICTIONS) = New HashSet(Of TMT_RESTRICTIONS)

End Class
