' Describes one restriction attribute: its name, alias, expression and data type, the restriction
' object it belongs to, and the restrictions and sort criteria that refer to it. It holds data
' only.
Imports System.Data.Entity

Public Class TMT_RESTRICTION_ATTRIBUTES
    Public Property RSA_ID As Long
    Public Property RSA_NAME As String
    Public Property RSA_ALIAS As String
    Public Property RSA_DESCRIPTION As String
    Public Property RSA_OBJECT_ID As Long
    Public Property RSA_QUERYABLE As String
    Public Property RSA_DATA_TYPE_ID As Long
    Public Property RSA_STATE As String
    Public Property RSA_CREATED_BY As String
    Public Property RSA_CREATED_ON As Date
    Public Property RSA_MODIFIED_BY As String
    Public Property RSA_MODIFIED_ON As Date
    Public Property RSA_VERSION As Long
    Public Property RSA_DELETED As String
    Public Property RSA_EXPRESSION As String

    ''' <summary>
    ''' Overridable lets Entity Framework proxies override these references and collections for lazy
    ''' loading.
    ''' </summary>
    Public Overridable Property TMT_RESTRICTION_OBJECTS As TMT_RESTRICTION_OBJECTS
    Public Overridable Property TMT_RESTRICTION_DATATYPES As TMT_RESTRICTION_DATATYPES
    ''' <summary>
    ''' Each collection begins as an empty HashSet, so adding to an unsaved attribute needs no null
    ''' check.
    ''' </summary>
    Public Overridable Property TMT_RESTRICTION_SORTCRITERIA As ICollection(Of TMT_RESTRICTION_SORTCRITERIA) = New HashSet(Of TMT_RESTRICTION_SORTCRITERIA)
    Public Overridable Property TMT_RESTRICTIONS As ICollection(Of TMT_RESTRICTIONS) = New HashSet(Of TMT_RESTRICTIONS)
    Public Overridable Property TMT_RULE_SORTCRITERIA As ICollection(Of TMT_RULE_SORTCRITERIA) = New HashSet(Of TMT_RULE_SORTCRITERIA)

End Class
