' Holds one city row: scalar columns plus navigation collections of owners and plants.
' QueryHashTables works from the plant side and groups plants on PLT_CITY_ID.
Imports System
Imports System.Collections
Imports System.Collections.Generic

Public Class TMT_CITIES
    ''' <summary>
    ''' Both collections start as empty HashSets, so code can add to them on a new instance without
    ''' a null check.
    ''' </summary>
    Public Sub New()
        Me.TMT_OWNERS = New HashSet(Of TMT_OWNERS)()
        Me.TMT_PLANTS = New HashSet(Of TMT_PLANTS)()
    End Sub

    Public Property CIT_ID As Long
    Public Property CIT_CODE As String
    Public Property CIT_NAME As String
    Public Property CIT_DEP_ID As Long
    Public Property CIT_STATE As String
    Public Property CIT_CREATED_BY As String
    Public Property CIT_CREATED_ON As Date
    Public Property CIT_MODIFIED_BY As String
    Public Property CIT_MODIFIED_ON As Date
    Public Property CIT_VERSION As Long
    Public Property CIT_DELETED As String
    Public Property CIT_ZIP_CODE As String

    Public Overridable Property TMT_OWNERS As ICollection(Of TMT_OWNERS)
    Public Overridable Property TMT_PLANTS As ICollection(Of TMT_PLANTS)
End Class
