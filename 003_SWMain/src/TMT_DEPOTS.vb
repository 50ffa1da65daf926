' Holds one depot row with a single parent plant reference and collections of connection logs and
' owner-depot links. QueryHashTables groups depots by DPT_PLANT_ID.
Imports System
Imports System.Collections
Imports System.Collections.Generic

Public Class TMT_DEPOTS
    ''' <summary>
    ''' Only the two collections are created here. TMT_PLANTS stays Nothing until it is assigned.
    ''' </summary>
    Public Sub New()
        Me.TRP_CONNECTION_LOGS = New HashSet(Of TRP_CONNECTION_LOGS)()
        Me.TMT_OWNER_DEPOTS = New HashSet(Of TMT_OWNER_DEPOTS)()
    End Sub

    Public Property DPT_ID As Long
    Public Property DPT_CODE As String
    Public Property DPT_NAME As String
    Public Property DPT_PLANT_ID As Long
    Public Property DPT_STATE As String
    Public Property DPT_CREATED_BY As String
    Public Property DPT_CREATED_ON As Date
    Public Property DPT_MODIFIED_BY As String
    Public Property DPT_MODIFIED_ON As Date
    Public Property DPT_VERSION As Long
    Public Property DPT_DELETED As String

    ''' <summary>
    ''' CopyObject copies this reference but not the collections below it, because its type name
    ''' lacks "Collection".
    ''' </summary>
    Public Overridable Property TMT_PLANTS As TMT_PLANTS
    Public Overridable Property TRP_CONNECTION_LOGS As ICollection(Of TRP_CONNECTION_LOGS)
    Public Overridable Property TMT_OWNER_DEPOTS As ICollection(Of TMT_OWNER_DEPOTS)
End Class
