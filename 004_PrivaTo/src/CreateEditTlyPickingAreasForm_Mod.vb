''' <summary>
''' The picking area create/edit dialog as the query form opens it, with the grid row:
''' CreateEditTlyPickingAreasForm on the row's VLY_PICKING_AREAS_VO1 columns.
''' </summary>
Public Class CreateEditTlyPickingAreasForm_Mod
    Inherits CreateEditTlyPickingAreasForm

    Public Sub New(ByRef _ctx As FensaLia.SecurityContext, ByVal Action As Util.ActionForm, ByVal Row As DataRow)
        MyBase.New(_ctx, Action, RowToObject(Of VLY_PICKING_AREAS_VO1)(Row))
    End Sub
End Class
