' Holds one restriction row: keys to its rule, object, attribute and operator, the value it
' compares against, group text on the left and right, an order and audit fields. It also has
' properties for the related records those keys point to.
Imports System

Public Class TMT_RESTRICTIONS
    Public Property RES_ID As Long
    Public Property RES_RULE_ID As Long
    ''' <summary>
    ''' Optional, like the operand type, operand and sequence below: Nothing means the row has no
    ''' value there.
    ''' </summary>
    Public Property RES_CONJUCTION_ID As Nullable(Of Long)
    Public Property RES_GROUP_L As String
    Public Property RES_OBJECT_ID As Long
    Public Property RES_ATTRIBUTE_ID As Long
    Public Property RES_OPERATOR_ID As Long
    Public Property RES_OPERANDTYPE_ID As Nullable(Of Long)
    Public Property RES_VALUE As String
    Public Property RES_OPERAND_ID As Nullable(Of Long)
    Public Property RES_GROUP_R As String
    Public Property RES_SEQUENCE As Nullable(Of Long)
    Public Property RES_STATE As String
    Public Property RES_CREATED_BY As String
    Public Property RES_CREATED_ON As Date
    Public Property RES_MODIFIED_BY As String
    Public Property RES_MODIFIED_ON As Date
    Public Property RES_VERSION As Long
    Public Property RES_DELETED As String

    ''' <summary>
    ''' These are Overridable, so a derived class can change how each related record is got.
    ''' </summary>
    Public Overridable Property TMT_RESTRICTION_ATTRIBUTES As TMT_RESTRICTION_ATTRIBUTES
    Public Overridable Property TMT_RESTRICTION_CONJUCTIONS As TMT_RESTRICTION_CONJUCTIONS
    Public Overridable Property TMT_RESTRICTION_OBJECTS As TMT_RESTRICTION_OBJECTS
    Public Overridable Property TMT_RESTRICTION_OPERANDS As TMT_RESTRICTION_OPERANDS
    Public Overridable Property TMT_RESTRICTION_OPERANDTYPES As TMT_RESTRICTION_OPERANDTYPES
    Public Overridable Property TMT_RESTRICTION_OPERATORS As TMT_RESTRICTION_OPERATORS
    Public Overridable Property TMT_RULES As TMT_RULES

End Class
