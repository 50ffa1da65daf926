' Two plain property classes with no logic: one holds a strategy's fields, the other a strategy
' line's fields, including its sequence and a period that may be open.
Imports System.Data.SqlClient
Imports System.Data.Entity.Core.Objects

Public Class VOB_STRATEGIES_VO1

	Public Property [STR_ID] As Long
	Public Property [STR_NAME] As String
	Public Property [STR_DESCRIPTION] As String
	Public Property [STR_OWNER_ID] As Long
	Public Property [STR_DEPOT_ID] As Long
	Public Property [STR_STATE] As String
	Public Property [STR_DEFAULT] As String

End Class

Public Class VOB_STRATEGY_LINES_VO1

	Public Property [SST_ID] As Long
	Public Property [SST_STRATEGY_ID] As Long
	Public Property [STR_ROOT_NAME] As String
	Public Property [SST_LINE_ID] As Long
	Public Property [STR_LINE_NAME] As String
	Public Property [SST_SEQUENCE] As Long
	''' <summary>
	''' Nullable, so a missing date stays Nothing instead of becoming Date.MinValue.
	''' </summary>
	Public Property [SST_FROM] As Date?
	Public Property [SST_TO] As Date?

End Class
