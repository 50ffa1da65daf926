''' <summary>
''' The owner's item types for the item filters of the reports.
''' </summary>
Public Class TmtItemTypesDao
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The placeholder first (id 0), then the owner's undeleted item types by description; a State
    ''' of Nothing takes every state.
    ''' </summary>
    Public Function GetCList(OwnerId As Long, Optional State As String = Nothing) As List(Of TMT_ITEM_TYPES_VL)
        Dim list As New List(Of TMT_ITEM_TYPES_VL)
        list.Add(New TMT_ITEM_TYPES_VL With {.ITT_DESCRIPTION = DropDownListFirstValue()(0), .ITT_ID = CLng(DropDownListFirstValue()(1))})
        Dim AnyState As Boolean = State Is Nothing
        list.AddRange(From o In Context.TMT_ITEM_TYPES
                      Where o.ITT_OWNER_ID = OwnerId AndAlso o.ITT_DELETED = "N" AndAlso (AnyState OrElse o.ITT_STATE = State)
                      Order By o.ITT_DESCRIPTION
                      Select New TMT_ITEM_TYPES_VL With {.ITT_ID = o.ITT_ID, .ITT_DESCRIPTION = o.ITT_DESCRIPTION})
        Return list
    End Function
End Class
