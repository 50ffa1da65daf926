Imports FensaLia

''' <summary>
''' Query of TmtTaskTypesUsers (VMT_TASKTYPES_USERS_VO3): filters, the paged grid, and the create, edit and delete of its rows.
''' </summary>
Public Class QueryTmtTaskTypesUsersForm_Mod
    Inherits QueryMaintenanceForm(Of VMT_TASKTYPES_USERS_VO3)


    Public Sub New(ByRef _ctx As SecurityContext)
        ' No filter controls are added, so the grid depends only on the session context and the
        ' paging. The key is TTU_USER_ID, so the Id given to Remove is a user id.
        MyBase.New(_ctx, "TmtTaskTypesUsers", "TTU_USER_ID")
    End Sub

    Public Overrides Sub LoadColumnas()
        ' The owner, depot and user ids are added with False, and the names and totals with True.
        ' TOTAL_TASKTYPE_ID is a Decimal added with False.
        AddColumn("TTU_OWNER_ID", "TmtTaskTypesUsersOwnerIdLbl", GetType(Long), False)
        AddColumn("TTU_DEPOT_ID", "TmtTaskTypesUsersDepotIdLbl", GetType(Long), False)
        AddColumn("TTU_USER_ID", "TmtTaskTypesUsersUserIdLbl", GetType(Long), False)
        AddColumn("OWN_NAME", "TmtOwnersNameLbl", GetType(String), True)
        AddColumn("DPT_NAME", "TmtDepotNameLbl", GetType(String), True)
        AddColumn("USR_NAME", "TscUserNameLbl", GetType(String), True)
        ' TOTAL_WEIGHT and TOTAL_WEIGHTING are typed Decimal; the type given here should agree
        ' with the view field each maps to.
        AddColumn("TOTAL_WEIGHT", "TmtTaskTypesUsersWeightLbl", GetType(Decimal), True)
        AddColumn("TOTAL_WEIGHTING", "TmtTaskTypesUsersWeightingLbl", GetType(Decimal), True)
        AddColumn("TOTAL_TASKTYPE_ID", "TmtTaskTypesUsersTasktypeIdLbl", GetType(Decimal), False)
    End Sub

    Protected Overrides Function Query(Skip As Long, Take As Long, Sort As String) As List(Of VMT_TASKTYPES_USERS_VO3)
        ' Scoped to the session's owner and depot, with two literal zeros before the paging
        ' values. Count repeats the same four leading values.
        Return Service.TmtTaskTypesUsersGetByFilter(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, 0, 0, Skip, Take, Sort)
    End Function

    Protected Overrides Function Count() As Long
        ' Count keeps the same owner, depot and zeros as Query, so the total matches the pages.
        Return Service.TmtTaskTypesUsersGetByFilterCount(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, 0, 0)
    End Function

    Protected Overrides Function Remove(Id As Long) As Boolean
        ' The user id is combined with the session's owner and depot, so the delete applies to
        ' that user within the current context only. There is no eligibility check, so the method
        ' returns True unless the call throws.
        Service.TmtTaskTypesUsersDeletedByUserId(Id, ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, ctx.UserName)
        Return True
    End Function

    Protected Overrides Function EditForm(Action As Util.ActionForm, Row As DataRow) As Form
        ' The dialog receives the session, action and row unchanged, and the row carries the
        ' owner, depot and user ids listed above.
        Return New CreateEditTmtTaskTypesUsersForm_Mod(ctx, Action, Row)
    End Function
End Class
