' Holds one sort-criterion row as auto-properties, each row tying a rule to an attribute.
Imports System

Public Class TMT_RESTRICTION_SORTCRITERIA
    Public Property RSC_ID As Long
    Public Property RSC_RULE_ID As Long
    Public Property RSC_ATTRIBUTE_ID As Long
    ''' <summary>
    ''' A non-nullable Long, so an unset value reads as 0.
    ''' </summary>
    Public Property RSC_ORDEN As Long
    Public Property RSC_CREATED_BY As String
    Public Property RSC_CREATED_ON As Date
    Public Property RSC_MODIFIED_BY As String
    Public Property RSC_MODIFIED_ON As Date
    Public Property RSC_VERSION As Long
    Public Property RSC_DELETED As String
    Public Property RSC_SORT_TYPE As String

    ''' <summary>
    ''' Starts as Nothing and is not kept in step with RSC_ATTRIBUTE_ID.
    ''' </summary>
    Public Overridable Property TMT_RESTRICTION_ATTRIBUTES As TMT_RESTRICTION_ATTRIBUTES
    Public Overridable Property TMT_RULES As TMT_RULES

End Class
