''' <summary>
''' Items of the main menu (TMT_MENU_ITEMS: the assembly and form that 003's MenuFrm opens), saved
''' through the PK_MNTCE_MAIN procedures, and the cycle-count schedules of the items, saved through
''' PK_INVT_INVENTORIES. A procedure message other than EXIT_SUCCESS is thrown.
''' </summary>
Public Class TmtMenuItemsDaos
    ''' <summary>
    ''' Shared by every query and procedure call of the class. The class never creates, saves or
    ''' disposes it.
    ''' </summary>
    Private Context As MaintenanceContext
    Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Turns the procedure's out message into an Exception carrying that same text, so the caller's
    ''' next step is skipped whenever the procedure reports anything but EXIT_SUCCESS.
    ''' </summary>
    Private Shared Sub Check(ExecResult As ObjectParameter)
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub

    ''' <summary>
    ''' An empty text or a root id of 0 drops its condition. Name and object name match
    ''' case-insensitively anywhere in the value, but the assembly name must match exactly. For
    ''' example, MitName "inv" with the rest empty or 0 keeps every item whose name contains "inv"
    ''' in any case. GetList and GetListCount both build on this query, so a count always agrees
    ''' with the pages.
    ''' </summary>
    Private Function Filter(MitName As String, MitAssemblyName As String, MitObjectName As String, MitRootId As Long) As IQueryable(Of VMT_MENU_ITEMS_VO1)
        Return From o In Context.VMT_MENU_ITEMS_VO1
               Where (String.IsNullOrEmpty(MitName) OrElse o.MIT_NAME.ToLower.Contains(MitName.ToLower)) _
               AndAlso (String.IsNullOrEmpty(MitAssemblyName) OrElse o.MIT_ASSEMBLY_NAME = MitAssemblyName) _
               AndAlso (String.IsNullOrEmpty(MitObjectName) OrElse o.MIT_OBJECT_NAME.ToLower.Contains(MitObjectName.ToLower)) _
               AndAlso (MitRootId = 0 OrElse o.MIT_ROOT_ID = MitRootId)
               Select o
    End Function

    Public Function GetList(MitName As String, MitAssemblyName As String, MitObjectName As String, MitRootId As Long, Skip As Long, Take As Long, SortExpression As String) As List(Of VMT_MENU_ITEMS_VO1)
        Dim q = Filter(MitName, MitAssemblyName, MitObjectName, MitRootId)
        ' By default items come grouped by root and in sequence inside each group. A non-empty
        ' SortExpression goes to the OrderBy overload that takes text and replaces that order
        ' entirely.
        q = If(String.IsNullOrEmpty(SortExpression), q.OrderBy(Function(o) o.MIT_ROOT_ID).ThenBy(Function(o) o.MIT_SEQUENCE), q.OrderBy(SortExpression))
        ' Skip and Take both 0 mean the whole list. Skip 20 with Take 10 gives rows 21 to 30. Take
        ' 0 with Skip above 0 still goes to Take(0), which returns an empty list.
        If Take = 0 AndAlso Skip = 0 Then Return q.ToList
        Return q.Skip(Skip).Take(Take).ToList
    End Function

    Public Function GetListCount(MitName As String, MitAssemblyName As String, MitObjectName As String, MitRootId As Long) As Integer
        ' Same filter with no sort or paging, so a pager can be sized with the very arguments the
        ' grid uses.
        Return Filter(MitName, MitAssemblyName, MitObjectName, MitRootId).Count
    End Function

    ''' <summary>The items that may hold others (those that open no form), by name.</summary>
    Public Function RootGetCmbList() As List(Of VMT_MENU_ITEMS_VO1)
        Return (From o In Context.VMT_MENU_ITEMS_VO1 Where o.MIT_OBJECT_NAME Is Nothing OrElse o.MIT_OBJECT_NAME = "" Order By o.MIT_NAME Select o).ToList
    End Function

    Public Function TypeGetCmbList() As List(Of VMT_MENUITEM_TYPES_VO1)
        Return (From o In Context.VMT_MENUITEM_TYPES_VO1 Order By o.MIT_NAME Select o).ToList
    End Function

    Public Function AssembliesGetCmbList() As List(Of VMT_ASSEMBLIES_VO1)
        Return (From o In Context.VMT_ASSEMBLIES_VO1 Order By o.TAS_ALIAS Select o).ToList
    End Function

    Public Sub Create(o As VMT_MENU_ITEMS_VO1, UName As String)
        ' The out parameter starts as an empty string. The procedure writes its message into it,
        ' and Check reads it after the call returns.
        Dim ExecResult As New ObjectParameter("p_msg", "")
        ' Arguments follow the procedure's positional order. MIT_ID is neither sent nor read back
        ' into o, so o keeps whatever id it had.
        Context.PK_MNTCE_MAIN_SP_TMT_MENU_ITEMS_CREATE(o.MIT_NAME, o.MIT_ASSEMBLY_NAME, o.MIT_OBJECT_NAME, o.MIT_OBJECT_TYPE, o.MIT_ROOT_ID, o.MIT_TYPE_ID, o.MIT_SEQUENCE, o.MIT_INSTANCES, o.MIT_SHOWDIALOG, UName, ExecResult)
        Check(ExecResult)
    End Sub

    Public Sub Update(o As VMT_MENU_ITEMS_VO1, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        ' Same order as Create, with the item's id placed first.
        Context.PK_MNTCE_MAIN_SP_TMT_MENU_ITEMS_UPDATE(o.MIT_ID, o.MIT_NAME, o.MIT_ASSEMBLY_NAME, o.MIT_OBJECT_NAME, o.MIT_OBJECT_TYPE, o.MIT_ROOT_ID, o.MIT_TYPE_ID, o.MIT_SEQUENCE, o.MIT_INSTANCES, o.MIT_SHOWDIALOG, UName, ExecResult)
        Check(ExecResult)
    End Sub

    Public Sub Delete(MitId As Integer, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        Context.PK_MNTCE_MAIN_SP_TMT_MENU_ITEMS_DELETED(MitId, UName, ExecResult)
        Check(ExecResult)
    End Sub

    Public Function GetListFrequencies() As List(Of VMT_SCHDLR_FREQUENCIES_VO1)
        ' Frequencies for the cycle-count form, sorted by name with no filter.
        Return (From o In Context.VMT_SCHDLR_FREQUENCIES_VO1 Order By o.SCFQ_NAME Select o).ToList
    End Function

    Public Function GetListItemCycleCounting(ItemId As Long) As List(Of VMT_ITEM_CYCLE_COUNTING_VO1)
        ' Every schedule of the item, earliest start first.
        Return (From o In Context.VMT_ITEM_CYCLE_COUNTING_VO1 Where o.ICC_ITEM_ID = ItemId Order By o.ICC_START_DATE Select o).ToList
    End Function

    ''' <summary>Schedules cycle counts of an item and returns the schedule's id. The alert flag
    ''' goes as Y or N. The schedule belongs to the item, so the owner and depot are not sent.</summary>
    Public Function CreateCycleCounting(ICC_ITEM_ID As Decimal, ICC_FRECUENCY As String, ICC_INTERVAL As Decimal, ICC_START_DATE As Date, ICC_END_DATE As Date, ICC_USERTASK As String, ICC_ALERT As Boolean, OwnerId As Decimal, DepotId As Decimal, USERNAME As String) As Decimal
        Dim ExecResult As New ObjectParameter("p_msg", "")
        ' Built with a type and no value, so the procedure fills it as an out parameter. It is
        ' read only after Check has passed.
        Dim NewId As New ObjectParameter("P_ICC_ID", GetType(Decimal))
        Context.PK_INVT_INVENTORIES_SP_INVT_CYCLE_COUNTING_CREATE(ICC_ITEM_ID, ICC_FRECUENCY, ICC_INTERVAL, ICC_START_DATE, ICC_END_DATE, ICC_USERTASK, If(ICC_ALERT, "Y", "N"), USERNAME, NewId, ExecResult)
        Check(ExecResult)
        Return CDec(NewId.Value)
    End Function

    Public Sub UpdateCycleCounting(ICC_ID As Decimal, USERNAME As String, ICC_ITEM_ID As Decimal, ICC_FRECUENCY As String, ICC_INTERVAL As Decimal, ICC_START_DATE As Date, ICC_END_DATE As Date, ICC_USERTASK As String, ICC_ALERT As Boolean)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        ' This procedure takes the id, the user and the message first and the schedule fields
        ' after them. Argument order must follow the procedure, not this method's parameter list.
        Context.PK_INVT_INVENTORIES_SP_INVT_CYCLE_COUNTING_UPDATE(ICC_ID, USERNAME, ExecResult, ICC_ITEM_ID, ICC_FRECUENCY, ICC_INTERVAL, ICC_START_DATE, ICC_END_DATE, ICC_USERTASK, If(ICC_ALERT, "Y", "N"))
        Check(ExecResult)
    End Sub

    Public Sub DeleteCycleCounting(ICC_ID As Decimal, USERNAME As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        ' Only the schedule id and the user go to the procedure.
        Context.PK_INVT_INVENTORIES_SP_INVT_CYCLE_COUNTING_DELETE(ICC_ID, USERNAME, ExecResult)
        Check(ExecResult)
    End Sub
End Class
