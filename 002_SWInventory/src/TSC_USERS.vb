' Holds one user row with name, password, description, audit columns, version and deletion flag.
' The constructor starts the printer-link collection as an empty HashSet, so a new user can take
' links immediately.
Imports System
Imports System.Collections.Generic

Public Class TSC_USERS

    Public Sub New()
        Me.TMT_PRINTER_USERS = New HashSet(Of TMT_PRINTER_USERS)()
    End Sub

    Public Property USR_ID As Long
    Public Property USR_NAME As String
    Public Property USR_PASSWORD As String
    Public Property USR_DESCRIPTION As String
    Public Property USR_CREATED_BY As String
    Public Property USR_CREATED_ON As Date
    Public Property USR_MODIFIED_BY As String
    Public Property USR_MODIFIED_ON As Date
    Public Property USR_VERSION As Long
    Public Property USR_DELETED As String

    Public Overridable Property TMT_PRINTER_USERS As ICollection(Of TMT_PRINTER_USERS)

End Class
