' Holds one printer row: name, description, port, plant id, audit fields, a version number and a
' deletion flag. It also carries navigation to its user links and its plant, and the constructor
' starts the user-link collection as an empty set.
Imports System
Imports System.Collections.Generic

Public Class TMT_PRINTERS
    Public Sub New()
        Me.TMT_PRINTER_USERS = New HashSet(Of TMT_PRINTER_USERS)()
    End Sub

    Public Property PRT_ID As Long
    Public Property PRT_NAME As String
    Public Property PRT_DESCRIPTION As String
    Public Property PRT_PORT As String
    Public Property PRT_PLANT_ID As Long
    Public Property PRT_CREATED_BY As String
    Public Property PRT_CREATED_ON As Date
    Public Property PRT_MODIFIED_BY As String
    Public Property PRT_MODIFIED_ON As Date
    Public Property PRT_VERSION As Long
    Public Property PRT_DELETED As String

    Public Overridable Property TMT_PRINTER_USERS As ICollection(Of TMT_PRINTER_USERS)
    Public Overridable Property TMT_PLANTS As TMT_PLANTS

End Class
