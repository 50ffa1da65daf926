''' <summary>
''' Expiry margins (days) of the item types of an owner and depot, saved through the PK_MNTCE_MAIN
''' procedures. A procedure message other than EXIT_SUCCESS is thrown.
''' </summary>
Public Class TmtExpnMarginItemTypesDao
    ''' <summary>
    ''' The context behind every query and procedure call of this class. It is set only by the
    ''' constructor and is not replaced afterwards.
    ''' </summary>
    Private Context As MaintenanceContext
    Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Builds the query without running it, and GetList and GetListCount share it, so a page and
    ''' its total come from the same conditions. Owner and depot must match exactly, while an item
    ''' type or margin of 0 drops that condition; for example, ItemType 0 with MarginValue 30 keeps
    ''' every item type whose margin is 30.
    ''' </summary>
    Private Function Filter(OwnerId As Long, DepotId As Long, ItemType As Long, MarginValue As Long) As IQueryable(Of VMT_EXPN_MARGIN_ITEM_TYPES_VO1)
        Return From o In Context.VMT_EXPN_MARGIN_ITEM_TYPES_VO1
               Where o.MITT_OWNER_ID = OwnerId AndAlso o.MITT_DEPOT_ID = DepotId _
               AndAlso (ItemType = 0 OrElse o.MITT_ITEMTYPE_ID = ItemType) _
               AndAlso (MarginValue = 0 OrElse o.MITT_MARGIN_VALUE = MarginValue)
               Select o
    End Function

    ''' <summary>
    ''' Sorts by MITT_ID unless a sort expression string is given. Skip and Take both 0 return every
    ''' matching row; Skip 20 with Take 10 returns the 21st to 30th rows of the sorted result; Take
    ''' 0 with a non-zero Skip returns an empty list.
    ''' </summary>
    Public Function GetList(OwnerId As Long, DepotId As Long, ItemType As Long, MarginValue As Long, Skip As Long, Take As Long, SortExpression As String) As List(Of VMT_EXPN_MARGIN_ITEM_TYPES_VO1)
        Dim q = Filter(OwnerId, DepotId, ItemType, MarginValue)
        q = If(String.IsNullOrEmpty(SortExpression), q.OrderBy(Function(o) o.MITT_ID), q.OrderBy(SortExpression))
        If Take = 0 AndAlso Skip = 0 Then Return q.ToList
        Return q.Skip(Skip).Take(Take).ToList
    End Function

    Public Function GetListCount(OwnerId As Long, DepotId As Long, ItemType As Long, MarginValue As Long) As Integer
        ' Counts with the same Filter, so the number is the total across all pages for these
        ' conditions.
        Return Filter(OwnerId, DepotId, ItemType, MarginValue).Count
    End Function

    ''' <summary>The owner's active item types, by description.</summary>
    Public Function GetCmbList(OwnerId As Long, DepotId As Long) As List(Of VMT_ITEM_TYPES_VO1)
        Return (From o In Context.VMT_ITEM_TYPES_VO1 Where o.ITT_OWNER_ID = OwnerId AndAlso o.ITT_STATE = "A" Order By o.ITT_DESCRIPTION Select o).ToList
    End Function

    Public Sub Create(o As VMT_EXPN_MARGIN_ITEM_TYPES_VO1, UName As String)
        ' p_msg is an output parameter that the procedure writes its message into, starting from
        ' an empty value.
        Dim ExecResult As New ObjectParameter("p_msg", "")
        Context.PK_MNTCE_MAIN_SP_EXPN_MARGIN_ITEM_TYP_CREATE(o.MITT_OWNER_ID, o.MITT_DEPOT_ID, o.MITT_ITEMTYPE_ID, o.MITT_MARGIN_VALUE, UName, ExecResult)
        ' Any message other than EXIT_SUCCESS becomes the exception's text, so a failed create
        ' reaches the caller as an exception, not as a return value.
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub

    Public Sub Update(o As VMT_EXPN_MARGIN_ITEM_TYPES_VO1, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        ' Only the id, item type and margin are passed, so owner and depot never reach the update
        ' procedure.
        Context.PK_MNTCE_MAIN_SP_EXPN_MARGIN_ITEM_TYP_UPDATE(o.MITT_ID, o.MITT_ITEMTYPE_ID, o.MITT_MARGIN_VALUE, UName, ExecResult)
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub

    Public Sub Delete(Id As Integer, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        Context.PK_MNTCE_MAIN_SP_EXPN_MARGIN_ITEM_TYP_DELETE(Id, UName, ExecResult)
        ' The row is named by its id alone; a failing message is thrown as with the other saves.
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub
End Class
