''' <summary>
''' The owner create/edit dialog as the owner search (FindTmtOwnerCEForm) opens it, with the owner's
''' VMT_OWNERS_VO1 row: CreateEditTmtOwnersForm_Mod on that row's columns.
''' </summary>
Public Class CreateEditTmtOwnersForm
    Inherits CreateEditTmtOwnersForm_Mod

    Public Sub New(ByRef _ctx As FensaLia.SecurityContext, ByVal Action As Util.ActionForm, ByVal o As VMT_OWNERS_VO1)
        MyBase.New(_ctx, Action, ObjectToRow(o))
    End Sub
End Class
