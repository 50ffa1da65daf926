' Holds one restriction row as plain auto-properties with no logic. Scalar ID fields refer to
' related rows, and the Overridable reference properties below hold the matching related objects.
' Nothing in the class keeps each ID and its object in step.
Imports System

Public Class TMT_RESTRICTIONS
    Public Property RES_ID As Long
    Public Property RES_RULE_ID As Long
    ''' <summary>
    ''' Unlike the plain Long IDs, which default to 0, this field and the operand-type, operand and
    ''' sequence fields are Nullable and can be Nothing.
    ''' </summary>
    Public Property RES_CONJUCTION_ID As System.Nullable(Of Long)
    Public Property RES_GROUP_L As String
    Public Property RES_OBJECT_ID As Long
    Public Property RES_ATTRIBUTE_ID As Long
    Public Property RES_OPERATOR_ID As Long
    Public Property RES_OPERANDTYPE_ID As System.Nullable(Of Long)
    Public Property RES_VALUE As String
    Public Property RES_OPERAND_ID As System.Nullable(Of Long)
    Public Property RES_GROUP_R As String
    Public Property RES_SEQUENCE As System.Nullable(Of Long)
    Public Property RES_STATE As String
    Public Property RES_CREATED_BY As String
    ''' <summary>
    ''' Unset Date properties hold Date.MinValue rather than Nothing.
    ''' </summary>
    Public Property RES_CREATED_ON As Date
    Public Property RES_MODIFIED_BY As String
    Public Property RES_MODIFIED_ON As Date
    Public Property RES_VERSION As Long
    Public Property RES_DELETED As String

    ''' <summary>
    ''' These references start as Nothing, and setting one does not change the matching ID field
    ''' above.
    ''' </summary>
    Public Overridable Property TMT_RESTRICTION_ATTRIBUTES As TMT_RESTRICTION_ATTRIBUTES
    Public Overridable Property TMT_RESTRICTION_CONJUCTIONS As TMT_RESTRICTION_CONJUCTIONS
    Public Overridable Property TMT_RESTRICTION_OBJECTS As TMT_RESTRICTION_OBJECTS
    Public Overridable Property TMT_RESTRICTION_OPERANDS As TMT_RESTRICTION_OPERANDS
    Public Overridable Property TMT_RESTRICTION_OPERANDTYPES As TMT_RESTRICTION_OPERANDTYPES
    Public Overridable Property TMT_RESTRICTION_OPERATORS As TMT_RESTRICTION_OPERATORS
    Public Overridable Property TMT_RULES As TMT_RULES

End Class
