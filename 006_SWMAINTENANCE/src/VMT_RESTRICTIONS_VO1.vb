''' <summary>
''' Holds one flattened record as plain auto-properties with no logic, a RES_ block followed by
''' blocks prefixed RSC_, RUL_, RSO_, RSA_, RAT_, ROP_ and ROP_OPERATOR_. Nothing here checks or
''' links the blocks, so any agreement between their values depends on the code that fills the
''' object.
''' </summary>
Public Class VMT_RESTRICTIONS_VO1
    Public Property RES_ID As Long
    Public Property RES_RULE_ID As Long
    ''' <summary>
    ''' Nullable(Of Long) lets this id be Nothing, unlike RES_RULE_ID and RES_OBJECT_ID, which read
    ''' as 0 when never set.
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
    ''' <summary>
    ''' DateTime is a value type, so an unset date reads as DateTime.MinValue rather than Nothing,
    ''' and callers cannot tell an unset date from a real one by a Nothing check.
    ''' </summary>
    Public Property RES_CREATED_ON As DateTime
    Public Property RES_MODIFIED_BY As String
    Public Property RES_MODIFIED_ON As DateTime
    Public Property RES_VERSION As Long
    Public Property RES_DELETED As String


    ''' <summary>
    ''' The RSC_ids are nullable, unlike most RES_ ids, so this block can stay empty while the RES_
    ''' values are filled.
    ''' </summary>
    Public Property RSC_ID As Nullable(Of Long)
    Public Property RSC_NAME As String
    Public Property RSC_ALIAS As String
    Public Property RSC_STATE As String
    Public Property RSC_DELETED As String

    ''' <summary>
    ''' RUL_ID and RUL_TASK_TYPE_ID are plain Long, unlike the ids in the later blocks, so an
    ''' unfilled rule block gives 0 here and not Nothing.
    ''' </summary>
    Public Property RUL_ID As Long
    Public Property RUL_TASK_TYPE_ID As Long
    Public Property RUL_NAME As String
    Public Property RUL_DESCRIPTION As String
    Public Property RUL_QTY_FUNCTION_ID As Nullable(Of Long)
    Public Property RUL_OWNER_ID As Nullable(Of Long)
    Public Property RUL_DEPOT_ID As Nullable(Of Long)
    Public Property RUL_STATE As String
    Public Property RUL_DELETED As String

    Public Property RSO_ID As Nullable(Of Long)
    Public Property RSO_NAME As String
    Public Property RSO_ALIAS As String
    Public Property RSO_DESCRIPTION As String
    Public Property RSO_TASK_TYPE_ID As Nullable(Of Long)
    Public Property RSO_STATE As String
    Public Property RSO_DELETED As String

    Public Property RSA_ID As Nullable(Of Long)
    Public Property RSA_NAME As String
    Public Property RSA_ALIAS As String
    Public Property RSA_DESCRIPTION As String
    Public Property RSA_OBJECT_ID As Nullable(Of Long)
    Public Property RSA_QUERYABLE As String
    Public Property RSA_DATA_TYPE_ID As Nullable(Of Long)
    Public Property RSA_STATE As String
    Public Property RSA_DELETED As String

    Public Property RAT_ID As Nullable(Of Long)
    Public Property RAT_DATA_TYPE_ID As Nullable(Of Long)
    Public Property RAT_ALIAS As String
    Public Property RAT_IS_CONSTANT As String
    Public Property RAT_STATE As String
    Public Property RAT_DELETED As String

    Public Property ROP_ID As Nullable(Of Long)
    Public Property ROP_NAME As String
    Public Property ROP_ALIAS As String
    Public Property ROP_DESCRIPTION As String
    Public Property ROP_OPERANDTYPE_ID As Nullable(Of Long)
    Public Property ROP_STATE As String
    Public Property ROP_DELETED As String

    ''' <summary>
    ''' These names also start with ROP_ but are separate properties from the ROP_ block above, so
    ''' ROP_OPERATOR_ID and ROP_ID can hold different values.
    ''' </summary>
    Public Property ROP_OPERATOR_ID As Nullable(Of Long)
    Public Property ROP_OPERATOR_ALIAS As String
    Public Property ROP_OPERATOR_HASOPERAND As String
    Public Property ROP_OPERATOR_STATE As String
    Public Property ROP_OPERATOR_DELETED As String
End Class
