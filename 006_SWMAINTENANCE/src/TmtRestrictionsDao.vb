' Reads and writes restriction rows through a MaintenanceContext that the caller supplies and that
' every method shares. Rows are never physically removed: Delete sets RES_DELETED to "Y", and both
' readers return only rows marked "N", ordered by RES_SEQUENCE. Create, Update and Delete only
' change entities tracked by the context and do not save, so the caller must persist the changes
' afterwards. Each write stamps the user name and the date read through the context, and bumps
' RES_VERSION.
Imports System.Data.Entity

Public Class TmtRestrictionsDao

	Private Context As MaintenanceContext

	Public Sub New(Context As MaintenanceContext)
		Me.Context = Context
	End Sub


	Public Function GetUID() As Long
		Try
			Return Util.GetSequence("TMT_RESTRICTIONS_SEQ", Context)
		Catch ex As Exception
			Throw
		End Try
	End Function

	''' <summary>
	''' Returns new view objects filled field by field, not the entities produced by the query.
	''' </summary>
	Public Function GetByRuleIdTmtVo1(RuleId As Long) As List(Of VMT_RESTRICTIONS_VO1)
		Try
			Dim Rows = From o In Context.VMT_RESTRICTIONS_VO1
					   Where o.RES_RULE_ID = RuleId _
					   And o.RES_DELETED = "N"
					   Select o
					   Order By o.RES_SEQUENCE
			Dim Result As New List(Of VMT_RESTRICTIONS_VO1)
			For Each Row In Rows
				Dim Item As New VMT_RESTRICTIONS_VO1
				Item.RAT_ALIAS = Row.RAT_ALIAS
				Item.RES_ATTRIBUTE_ID = Row.RES_ATTRIBUTE_ID
				' Nullable ids are copied only when set, and a zero operator id is skipped, so
				' those properties keep the new item's defaults.
				If Row.RES_CONJUCTION_ID.HasValue Then Item.RES_CONJUCTION_ID = Row.RES_CONJUCTION_ID
				Item.RES_DELETED = Row.RES_DELETED
				Item.RES_GROUP_L = Row.RES_GROUP_L
				Item.RES_GROUP_R = Row.RES_GROUP_R
				Item.RES_ID = Row.RES_ID
				Item.RES_OBJECT_ID = Row.RES_OBJECT_ID
				If Row.RES_OPERAND_ID.HasValue Then Item.RES_OPERAND_ID = Row.RES_OPERAND_ID
				If Row.RES_OPERANDTYPE_ID.HasValue Then Item.RES_OPERANDTYPE_ID = Row.RES_OPERANDTYPE_ID
				If Row.RES_OPERATOR_ID <> 0 Then Item.RES_OPERATOR_ID = Row.RES_OPERATOR_ID
				If Row.RSA_DATA_TYPE_ID.HasValue Then Item.RSA_DATA_TYPE_ID = Row.RSA_DATA_TYPE_ID
				Item.RAT_IS_CONSTANT = Row.RAT_IS_CONSTANT
				Item.RES_RULE_ID = Row.RES_RULE_ID
				Item.RES_SEQUENCE = Row.RES_SEQUENCE
				Item.RES_STATE = Row.RES_STATE
				Item.RES_VALUE = Row.RES_VALUE
				Item.RES_VERSION = Row.RES_VERSION
				Item.ROP_ALIAS = Row.ROP_ALIAS
				Item.ROP_OPERATOR_ALIAS = Row.ROP_OPERATOR_ALIAS
				Item.ROP_OPERATOR_HASOPERAND = Row.ROP_OPERATOR_HASOPERAND
				Item.RSA_ALIAS = Row.RSA_ALIAS
				Item.RSC_ALIAS = Row.RSC_ALIAS
				Item.RSO_ALIAS = Row.RSO_ALIAS
				Result.Add(Item)
			Next
			Return Result
		Catch ex As Exception
			Throw
		End Try
	End Function
	Public Function GetByRuleId(RuleId As Long) As List(Of TMT_RESTRICTIONS)
		Try
			Return (From o In Context.TMT_RESTRICTIONS
					Where o.RES_RULE_ID = RuleId _
					And o.RES_DELETED = "N"
					Order By o.RES_SEQUENCE
					Select o).ToList
		Catch ex As Exception
			Throw
		End Try
	End Function

	Public Function Create(ByRef o As TMT_RESTRICTIONS, UName As String) As TMT_RESTRICTIONS
		Try
			' A zero id means the caller left it unset, so one is drawn from the sequence; a
			' nonzero id is kept as given.
			If o.RES_ID = 0 Then o.RES_ID = GetUID()
			o.RES_CREATED_BY = UName
			o.RES_CREATED_ON = Util.GetCurrentDate(Context)
			o.RES_MODIFIED_BY = UName
			' Both stamps reuse one date read, so a new row's created and modified times are
			' equal.
			o.RES_MODIFIED_ON = o.RES_CREATED_ON
			o.RES_VERSION = 1
			o.RES_DELETED = "N"
			Context.TMT_RESTRICTIONS.Add(o)
			Return o
		Catch ex As Exception
			Throw
		End Try
	End Function
	Public Function Update(ByRef o As TMT_RESTRICTIONS, UName As String) As TMT_RESTRICTIONS
		Try
			' If no row has this id, Find returns Nothing and the next line throws.
			Dim oDb = Context.TMT_RESTRICTIONS.Find(o.RES_ID)
			oDb.RES_RULE_ID = o.RES_RULE_ID
			oDb.RES_CONJUCTION_ID = o.RES_CONJUCTION_ID
			oDb.RES_GROUP_L = o.RES_GROUP_L
			oDb.RES_OBJECT_ID = o.RES_OBJECT_ID
			oDb.RES_ATTRIBUTE_ID = o.RES_ATTRIBUTE_ID
			oDb.RES_OPERATOR_ID = o.RES_OPERATOR_ID
			oDb.RES_OPERANDTYPE_ID = o.RES_OPERANDTYPE_ID
			oDb.RES_VALUE = o.RES_VALUE
			oDb.RES_OPERAND_ID = o.RES_OPERAND_ID
			oDb.RES_GROUP_R = o.RES_GROUP_R
			oDb.RES_SEQUENCE = o.RES_SEQUENCE
			oDb.RES_STATE = o.RES_STATE
			oDb.RES_MODIFIED_BY = UName
			oDb.RES_MODIFIED_ON = Util.GetCurrentDate(Context)
			' The version is incremented from the stored row, ignoring whatever version the
			' caller's object carries.
			oDb.RES_VERSION += 1
			Return oDb
		Catch ex As Exception
			Throw
		End Try
	End Function
	Public Function Delete(ByRef Id As Long, UName As String)
		Try
			Dim oDb = Context.TMT_RESTRICTIONS.Find(Id)
			oDb.RES_DELETED = "Y"
			oDb.RES_MODIFIED_BY = UName
			oDb.RES_MODIFIED_ON = Util.GetCurrentDate(Context)
			oDb.RES_VERSION += 1
		Catch ex As Exception
			Throw
		End Try
	End Function

End Class
