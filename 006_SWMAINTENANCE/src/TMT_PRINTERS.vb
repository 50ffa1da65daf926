' Stores one printer record with its plant reference and its printer-user links. It holds data
' only and runs no logic.
Imports System.Data.Entity

Public Class TMT_PRINTERS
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
    Public Property PRT_PROCESS_CODE As String

    Public Overridable Property TMT_PLANTS As TMT_PLANTS
    ''' <summary>
    ''' Starts as an empty set, so links can be added to a new printer without a null check.
    ''' </summary>
    Public Overridable Property TMT_PRINTER_USERS As ICollection(Of TMT_PRINTER_USERS) = New HashSet(Of TMT_PRINTER_USERS)

End Class
