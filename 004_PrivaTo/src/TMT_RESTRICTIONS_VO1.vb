' Flat form of a restriction for display: the same keys, the sequence as text and no created or
' modified fields. It adds alias, data type and flag columns taken from the related object,
' attribute, operator and conjunction records.
Imports System

Public Class TMT_RESTRICTIONS_VO1

    Public Property RES_ID As Long
    Public Property RES_RULE_ID As Long
    ''' <summary>
    ''' Unlike the entity, these IDs are plain Long, so an absent value reads as 0 rather than
    ''' Nothing.
    ''' </summary>
    Public Property RES_CONJUCTION_ID As Long
    Public Property RES_GROUP_L As String
    Public Property RES_OBJECT_ID As Long
    Public Property RES_ATTRIBUTE_ID As Long
    Public Property RES_OPERATOR_ID As Long
    Public Property RES_OPERANDTYPE_ID As Long
    Public Property RES_VALUE As String
    Public Property RES_OPERAND_ID As Long
    Public Property RES_GROUP_R As String
    Public Property RES_SEQUENCE As String
    Public Property RES_STATE As String
    Public Property RES_VERSION As Long
    Public Property RES_DELETED As String
    Public Property RSO_ALIAS As String
    Public Property RSA_ALIAS As String
    Public Property RAT_ALIAS As String
    Public Property ROP_ALIAS As String
    Public Property ROP_OPERATOR_ALIAS As String
    Public Property ROP_OPERATOR_HASOPERAND As String
    Public Property RSC_ALIAS As String
    Public Property RSA_DATA_TYPE_ID As Long
    Public Property RAT_IS_CONSTANT As String

End Class
