' Wraps three database stored procedures so callers can run them as ordinary methods on the Entity
' Framework context: one creates an item category, one updates an item category, and one creates
' an item. Each method turns every incoming argument into a named ObjectParameter. A missing value
' becomes a parameter that carries only a type, so the procedure receives a database null. The
' methods then hand the whole list to the underlying ObjectContext. The methods share no state and
' need no call order; each one is a single self-contained round trip to the database.
Imports System.Data.Entity
Imports System.Data.Entity.Infrastructure
Imports System.Data.Objects

Partial Public Class MaintenanceContext
	Inherits DbContext

	''' <summary>
	''' Builds one parameter per argument and executes the category-creation function import. The
	''' caller must create p_MSG before the call and may read its Value after the call returns. The
	''' method returns the Integer that ExecuteFunction reports, which the ObjectContext API defines
	''' as the number of rows affected. The procedure's message is not part of that return value.
	''' </summary>
	Public Overloads Overridable Function PK_MNTCE_MAIN_SP_ITEM_CATEGORIES_CREATE(p_OWNERID As Decimal?, p_DEPOTID As Decimal?, p_CODE As String, p_NAME As String, p_DESCRIPTION As String, p_ROOT_ID As Decimal?, p_RSNI As String, p_ITEM_LOT As String, p_ITEM_SERIAL As String, p_ITEM_CREATED_DATE As String, p_ITEM_EXPIRY_DATE As String, p_ITEM_WEIGHING As String, p_ITEM_OUTBOUND_SERIAL As String, p_USERNAME As String, p_MSG As ObjectParameter) As Integer
		' For nullable numbers, HasValue decides the branch. For example, p_OWNERID = 3 produces a
		' parameter holding 3. p_OWNERID = Nothing produces a parameter typed Decimal with no
		' value, so the database still sees a typed null instead of a missing argument.
		Dim pOWNERID = If(p_OWNERID.HasValue, New ObjectParameter("P_OWNERID", p_OWNERID), New ObjectParameter("P_OWNERID", GetType(Decimal)))

		Dim pDEPOTID = If(p_DEPOTID.HasValue, New ObjectParameter("P_DEPOTID", p_DEPOTID), New ObjectParameter("P_DEPOTID", GetType(Decimal)))

		' For strings, only Nothing takes the typed-null branch. Any other string is sent exactly
		' as given, and nothing here trims or validates it.
		Dim pCODE = If(p_CODE IsNot Nothing, New ObjectParameter("P_CODE", p_CODE), New ObjectParameter("P_CODE", GetType(String)))

		Dim pNAME = If(p_NAME IsNot Nothing, New ObjectParameter("P_NAME", p_NAME), New ObjectParameter("P_NAME", GetType(String)))

		Dim pDESCRIPTION = If(p_DESCRIPTION IsNot Nothing, New ObjectParameter("P_DESCRIPTION", p_DESCRIPTION), New ObjectParameter("P_DESCRIPTION", GetType(String)))

		Dim pROOT_ID = If(p_ROOT_ID.HasValue, New ObjectParameter("P_ROOT_ID", p_ROOT_ID), New ObjectParameter("P_ROOT_ID", GetType(Decimal)))

		Dim pRSNI = If(p_RSNI IsNot Nothing, New ObjectParameter("P_RSNI", p_RSNI), New ObjectParameter("P_RSNI", GetType(String)))

		Dim pITEM_LOT = If(p_ITEM_LOT IsNot Nothing, New ObjectParameter("P_ITEM_LOT", p_ITEM_LOT), New ObjectParameter("P_ITEM_LOT", GetType(String)))

		Dim pITEM_SERIAL = If(p_ITEM_SERIAL IsNot Nothing, New ObjectParameter("P_ITEM_SERIAL", p_ITEM_SERIAL), New ObjectParameter("P_ITEM_SERIAL", GetType(String)))

		' Dates travel as plain strings, and no parsing or formatting happens in this method. The
		' text reaches the procedure exactly as the caller built it, so the caller and the
		' procedure must agree on the format.
		Dim pITEM_CREATED_DATE = If(p_ITEM_CREATED_DATE IsNot Nothing, New ObjectParameter("P_ITEM_CREATED_DATE", p_ITEM_CREATED_DATE), New ObjectParameter("P_ITEM_CREATED_DATE", GetType(String)))

		Dim pITEM_EXPIRY_DATE = If(p_ITEM_EXPIRY_DATE IsNot Nothing, New ObjectParameter("P_ITEM_EXPIRY_DATE", p_ITEM_EXPIRY_DATE), New ObjectParameter("P_ITEM_EXPIRY_DATE", GetType(String)))

		Dim pITEM_WEIGHING = If(p_ITEM_WEIGHING IsNot Nothing, New ObjectParameter("P_ITEM_WEIGHING", p_ITEM_WEIGHING), New ObjectParameter("P_ITEM_WEIGHING", GetType(String)))

		Dim pITEM_OUTBOUND_SERIAL = If(p_ITEM_OUTBOUND_SERIAL IsNot Nothing, New ObjectParameter("P_ITEM_OUTBOUND_SERIAL", p_ITEM_OUTBOUND_SERIAL), New ObjectParameter("P_ITEM_OUTBOUND_SERIAL", GetType(String)))

		' The user name is wrapped like every other string argument.
		Dim pUSERNAME = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

		' The cast to IObjectContextAdapter exposes the ObjectContext that DbContext wraps,
		' because DbContext has no ExecuteFunction of its own. p_MSG is passed through as the
		' caller's own object, not a copy, so any value written into it during execution is
		' visible to the caller afterwards. Each string name must match the function import's
		' parameter names.
		Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_ITEM_CATEGORIES_CREATE", pOWNERID, pDEPOTID, pCODE, pNAME, pDESCRIPTION, pROOT_ID, pRSNI, pITEM_LOT, pITEM_SERIAL, pITEM_CREATED_DATE, pITEM_EXPIRY_DATE, pITEM_WEIGHING, pITEM_OUTBOUND_SERIAL, pUSERNAME, p_MSG)
	End Function

	''' <summary>
	''' Mirrors the create method but targets an existing category through p_ID instead of owner and
	''' depot identifiers. The remaining arguments go through the same null-to-typed-parameter
	''' conversion. p_MSG is again a caller-owned parameter passed straight through.
	''' </summary>
	Public Overloads Overridable Function PK_MNTCE_MAIN_SP_ITEM_CATEGORIES_UPDATE(p_ID As Decimal?, p_CODE As String, p_NAME As String, p_DESCRIPTION As String, p_ROOT_ID As Decimal?, p_RSNI As String, p_ITEM_LOT As String, p_ITEM_SERIAL As String, p_ITEM_CREATED_DATE As String, p_ITEM_EXPIRY_DATE As String, p_ITEM_WEIGHING As String, p_ITEM_OUTBOUND_SERIAL As String, p_USERNAME As String, p_MSG As ObjectParameter) As Integer
		' A Nothing identifier is still sent as a typed Decimal null. Any rejection of a missing
		' identifier is left to the procedure, because no check happens here.
		Dim pID = If(p_ID.HasValue, New ObjectParameter("P_ID", p_ID), New ObjectParameter("P_ID", GetType(Decimal)))

		Dim pCODE = If(p_CODE IsNot Nothing, New ObjectParameter("P_CODE", p_CODE), New ObjectParameter("P_CODE", GetType(String)))

		Dim pNAME = If(p_NAME IsNot Nothing, New ObjectParameter("P_NAME", p_NAME), New ObjectParameter("P_NAME", GetType(String)))

		Dim pDESCRIPTION = If(p_DESCRIPTION IsNot Nothing, New ObjectParameter("P_DESCRIPTION", p_DESCRIPTION), New ObjectParameter("P_DESCRIPTION", GetType(String)))

		' P_ROOT_ID can be null in both create and update, so this method alone never requires a
		' parent identifier.
		Dim pROOT_ID = If(p_ROOT_ID.HasValue, New ObjectParameter("P_ROOT_ID", p_ROOT_ID), New ObjectParameter("P_ROOT_ID", GetType(Decimal)))

		Dim pRSNI = If(p_RSNI IsNot Nothing, New ObjectParameter("P_RSNI", p_RSNI), New ObjectParameter("P_RSNI", GetType(String)))

		Dim pITEM_LOT = If(p_ITEM_LOT IsNot Nothing, New ObjectParameter("P_ITEM_LOT", p_ITEM_LOT), New ObjectParameter("P_ITEM_LOT", GetType(String)))

		Dim pITEM_SERIAL = If(p_ITEM_SERIAL IsNot Nothing, New ObjectParameter("P_ITEM_SERIAL", p_ITEM_SERIAL), New ObjectParameter("P_ITEM_SERIAL", GetType(String)))

		Dim pITEM_CREATED_DATE = If(p_ITEM_CREATED_DATE IsNot Nothing, New ObjectParameter("P_ITEM_CREATED_DATE", p_ITEM_CREATED_DATE), New ObjectParameter("P_ITEM_CREATED_DATE", GetType(String)))

		Dim pITEM_EXPIRY_DATE = If(p_ITEM_EXPIRY_DATE IsNot Nothing, New ObjectParameter("P_ITEM_EXPIRY_DATE", p_ITEM_EXPIRY_DATE), New ObjectParameter("P_ITEM_EXPIRY_DATE", GetType(String)))

		Dim pITEM_WEIGHING = If(p_ITEM_WEIGHING IsNot Nothing, New ObjectParameter("P_ITEM_WEIGHING", p_ITEM_WEIGHING), New ObjectParameter("P_ITEM_WEIGHING", GetType(String)))

		Dim pITEM_OUTBOUND_SERIAL = If(p_ITEM_OUTBOUND_SERIAL IsNot Nothing, New ObjectParameter("P_ITEM_OUTBOUND_SERIAL", p_ITEM_OUTBOUND_SERIAL), New ObjectParameter("P_ITEM_OUTBOUND_SERIAL", GetType(String)))

		Dim pUSERNAME = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

		' Uses the same execution path as the create call. The parameter list omits owner and
		' depot and begins with the category identifier.
		Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_MAIN_SP_ITEM_CATEGORIES_UPDATE", pID, pCODE, pNAME, pDESCRIPTION, pROOT_ID, pRSNI, pITEM_LOT, pITEM_SERIAL, pITEM_CREATED_DATE, pITEM_EXPIRY_DATE, pITEM_WEIGHING, pITEM_OUTBOUND_SERIAL, pUSERNAME, p_MSG)
	End Function

	''' <summary>
	''' Creates an item through a procedure with 31 arguments. Two of them, p_MSG and p_MAI_ID,
	''' arrive already built as ObjectParameter objects and are forwarded untouched, so the caller
	''' can read both after the call. All other arguments are wrapped here using the same HasValue
	''' or IsNot Nothing rule.
	''' </summary>
	Public Overloads Overridable Function PK_MNTCE_ITEMS_SP_TMT_ITEMS_CREATE(p_MAI_OWNER_ID As Decimal?, p_MAI_SKU As String, p_MAI_DESCRIPTION As String, p_MAI_ITEMTYPE_ID As Decimal?, p_MAI_STATE As String, p_MAI_PRICE As Decimal?, p_MAI_UOM_HANDLING_ID As Decimal?, p_MAI_UOM_INBOUND_ID As Decimal?, p_MAI_UOM_OUTBOUND_ID As Decimal?, p_MAI_WEIGHING As String, p_MAI_SERIAL_NUMBER As String, p_MAI_LOT As String, p_MAI_EXPIRY_DATE As String, p_MAI_CREATED_DATE As String, p_USERNAME As String, p_MSG As ObjectParameter, p_MAI_ID As ObjectParameter, p_MAI_SKU2 As String, p_MAI_SLOTTING_CLASSIFICATION As String, p_MAI_UOM_PACKING_ID As Decimal?, p_MAI_STOCK_MIN As Decimal?, p_MAI_STOCK_MAX As Decimal?, p_MAI_PICKING_MIN As Decimal?, p_MAI_PICKING_MAX As Decimal?, p_MAI_TOLERANCE As Decimal?, p_MAI_QA_STATE_DEFAULT As Decimal?, p_MAI_PACKAGING As Decimal?, p_MAI_SHELF_LIFE As Decimal?, p_MAI_CATEGORY_ID As Decimal?, p_MAI_BRAND_ID As Integer?, p_MAI_PROVIDER_ID As Decimal?) As Integer
		' Local names drop the underscores (pMAIOWNERID), but the database parameter name keeps
		' them ("P_MAI_OWNER_ID"). The database only ever sees the string.
		Dim pMAIOWNERID = If(p_MAI_OWNER_ID.HasValue, New ObjectParameter("P_MAI_OWNER_ID", p_MAI_OWNER_ID), New ObjectParameter("P_MAI_OWNER_ID", GetType(Decimal)))

		Dim pMAISKU = If(p_MAI_SKU IsNot Nothing, New ObjectParameter("P_MAI_SKU", p_MAI_SKU), New ObjectParameter("P_MAI_SKU", GetType(String)))

		Dim pMAIDESCRIPTION = If(p_MAI_DESCRIPTION IsNot Nothing, New ObjectParameter("P_MAI_DESCRIPTION", p_MAI_DESCRIPTION), New ObjectParameter("P_MAI_DESCRIPTION", GetType(String)))

		Dim pMAIITEMTYPEID = If(p_MAI_ITEMTYPE_ID.HasValue, New ObjectParameter("P_MAI_ITEMTYPE_ID", p_MAI_ITEMTYPE_ID), New ObjectParameter("P_MAI_ITEMTYPE_ID", GetType(Decimal)))

		Dim pMAISTATE = If(p_MAI_STATE IsNot Nothing, New ObjectParameter("P_MAI_STATE", p_MAI_STATE), New ObjectParameter("P_MAI_STATE", GetType(String)))

		Dim pMAIPRICE = If(p_MAI_PRICE.HasValue, New ObjectParameter("P_MAI_PRICE", p_MAI_PRICE), New ObjectParameter("P_MAI_PRICE", GetType(Decimal)))

		Dim pMAIUOMHANDLINGID = If(p_MAI_UOM_HANDLING_ID.HasValue, New ObjectParameter("P_MAI_UOM_HANDLING_ID", p_MAI_UOM_HANDLING_ID), New ObjectParameter("P_MAI_UOM_HANDLING_ID", GetType(Decimal)))

		Dim pMAIUOMINBOUNDID = If(p_MAI_UOM_INBOUND_ID.HasValue, New ObjectParameter("P_MAI_UOM_INBOUND_ID", p_MAI_UOM_INBOUND_ID), New ObjectParameter("P_MAI_UOM_INBOUND_ID", GetType(Decimal)))

		Dim pMAIUOMOUTBOUNDID = If(p_MAI_UOM_OUTBOUND_ID.HasValue, New ObjectParameter("P_MAI_UOM_OUTBOUND_ID", p_MAI_UOM_OUTBOUND_ID), New ObjectParameter("P_MAI_UOM_OUTBOUND_ID", GetType(Decimal)))

		Dim pMAIWEIGHING = If(p_MAI_WEIGHING IsNot Nothing, New ObjectParameter("P_MAI_WEIGHING", p_MAI_WEIGHING), New ObjectParameter("P_MAI_WEIGHING", GetType(String)))

		Dim pMAISERIALNUMBER = If(p_MAI_SERIAL_NUMBER IsNot Nothing, New ObjectParameter("P_MAI_SERIAL_NUMBER", p_MAI_SERIAL_NUMBER), New ObjectParameter("P_MAI_SERIAL_NUMBER", GetType(String)))

		Dim pMAILOT = If(p_MAI_LOT IsNot Nothing, New ObjectParameter("P_MAI_LOT", p_MAI_LOT), New ObjectParameter("P_MAI_LOT", GetType(String)))

		' Expiry and creation dates are strings here as well and are forwarded without conversion.
		Dim pMAIEXPIRYDATE = If(p_MAI_EXPIRY_DATE IsNot Nothing, New ObjectParameter("P_MAI_EXPIRY_DATE", p_MAI_EXPIRY_DATE), New ObjectParameter("P_MAI_EXPIRY_DATE", GetType(String)))

		Dim pMAICREATEDDATE = If(p_MAI_CREATED_DATE IsNot Nothing, New ObjectParameter("P_MAI_CREATED_DATE", p_MAI_CREATED_DATE), New ObjectParameter("P_MAI_CREATED_DATE", GetType(String)))

		' The user name sits between the original item fields and the two pass-through
		' ObjectParameters in both the signature and the execution list. Moving it changes the
		' positional order of the call.
		Dim pUSERNAME = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

		' The second SKU is independent of P_MAI_SKU. Either one can be sent as null without
		' affecting the other.
		Dim pMAISKU2 = If(p_MAI_SKU2 IsNot Nothing, New ObjectParameter("P_MAI_SKU2", p_MAI_SKU2), New ObjectParameter("P_MAI_SKU2", GetType(String)))

		Dim pMAISLOTTINGCLASSIFICATION = If(p_MAI_SLOTTING_CLASSIFICATION IsNot Nothing, New ObjectParameter("P_MAI_SLOTTING_CLASSIFICATION", p_MAI_SLOTTING_CLASSIFICATION), New ObjectParameter("P_MAI_SLOTTING_CLASSIFICATION", GetType(String)))

		Dim pMAIUOMPACKINGID = If(p_MAI_UOM_PACKING_ID.HasValue, New ObjectParameter("P_MAI_UOM_PACKING_ID", p_MAI_UOM_PACKING_ID), New ObjectParameter("P_MAI_UOM_PACKING_ID", GetType(Decimal)))

		' The stock and picking minimum and maximum arguments are each sent on their own. No check
		' here compares a minimum with its maximum, so any such rule belongs to the procedure.
		Dim pMAISTOCKMIN = If(p_MAI_STOCK_MIN.HasValue, New ObjectParameter("P_MAI_STOCK_MIN", p_MAI_STOCK_MIN), New ObjectParameter("P_MAI_STOCK_MIN", GetType(Decimal)))

		Dim pMAISTOCKMAX = If(p_MAI_STOCK_MAX.HasValue, New ObjectParameter("P_MAI_STOCK_MAX", p_MAI_STOCK_MAX), New ObjectParameter("P_MAI_STOCK_MAX", GetType(Decimal)))

		Dim pMAIPICKINGMIN = If(p_MAI_PICKING_MIN.HasValue, New ObjectParameter("P_MAI_PICKING_MIN", p_MAI_PICKING_MIN), New ObjectParameter("P_MAI_PICKING_MIN", GetType(Decimal)))

		Dim pMAIPICKINGMAX = If(p_MAI_PICKING_MAX.HasValue, New ObjectParameter("P_MAI_PICKING_MAX", p_MAI_PICKING_MAX), New ObjectParameter("P_MAI_PICKING_MAX", GetType(Decimal)))

		Dim pMAITOLERANCE = If(p_MAI_TOLERANCE.HasValue, New ObjectParameter("P_MAI_TOLERANCE", p_MAI_TOLERANCE), New ObjectParameter("P_MAI_TOLERANCE", GetType(Decimal)))

		Dim pMAIQASTATEDEFAULT = If(p_MAI_QA_STATE_DEFAULT.HasValue, New ObjectParameter("P_MAI_QA_STATE_DEFAULT", p_MAI_QA_STATE_DEFAULT), New ObjectParameter("P_MAI_QA_STATE_DEFAULT", GetType(Decimal)))

		Dim pMAIPACKAGING = If(p_MAI_PACKAGING.HasValue, New ObjectParameter("P_MAI_PACKAGING", p_MAI_PACKAGING), New ObjectParameter("P_MAI_PACKAGING", GetType(Decimal)))

		Dim pMAISHELFLIFE = If(p_MAI_SHELF_LIFE.HasValue, New ObjectParameter("P_MAI_SHELF_LIFE", p_MAI_SHELF_LIFE), New ObjectParameter("P_MAI_SHELF_LIFE", GetType(Decimal)))

		Dim pMAICATEGORYID = If(p_MAI_CATEGORY_ID.HasValue, New ObjectParameter("P_MAI_CATEGORY_ID", p_MAI_CATEGORY_ID), New ObjectParameter("P_MAI_CATEGORY_ID", GetType(Decimal)))

		' This is the only parameter typed Integer. A missing brand therefore becomes a null typed
		' GetType(Integer), while every other missing numeric argument becomes a null typed
		' Decimal.
		Dim pMAIBRANDID = If(p_MAI_BRAND_ID.HasValue, New ObjectParameter("P_MAI_BRAND_ID", p_MAI_BRAND_ID), New ObjectParameter("P_MAI_BRAND_ID", GetType(Integer)))

		Dim pMAIPROVIDERID = If(p_MAI_PROVIDER_ID.HasValue, New ObjectParameter("P_MAI_PROVIDER_ID", p_MAI_PROVIDER_ID), New ObjectParameter("P_MAI_PROVIDER_ID", GetType(Decimal)))

		' The execution list follows the signature's order, with p_MSG and p_MAI_ID forwarded by
		' reference between the user name and the second SKU. Adding an argument requires a
		' matching parameter here and in the function import.
		Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MNTCE_ITEMS_SP_TMT_ITEMS_CREATE", pMAIOWNERID, pMAISKU, pMAIDESCRIPTION, pMAIITEMTYPEID, pMAISTATE, pMAIPRICE, pMAIUOMHANDLINGID, pMAIUOMINBOUNDID, pMAIUOMOUTBOUNDID, pMAIWEIGHING, pMAISERIALNUMBER, pMAILOT, pMAIEXPIRYDATE, pMAICREATEDDATE, pUSERNAME, p_MSG, p_MAI_ID, pMAISKU2, pMAISLOTTINGCLASSIFICATION, pMAIUOMPACKINGID, pMAISTOCKMIN, pMAISTOCKMAX, pMAIPICKINGMIN, pMAIPICKINGMAX, pMAITOLERANCE, pMAIQASTATEDEFAULT, pMAIPACKAGING, pMAISHELFLIFE, pMAICATEGORYID, pMAIBRANDID, pMAIPROVIDERID)
	End Function

End Class
