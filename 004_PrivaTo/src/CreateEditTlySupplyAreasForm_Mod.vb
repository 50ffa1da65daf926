''' <summary>
''' The supply area create/edit dialog as the query form opens it, with the grid row:
''' CreateEditTlySupplyAreasForm on the row's VLY_SUPPLY_AREAS_VO1 columns.
''' </summary>
Public Class CreateEditTlySupplyAreasForm_Mod
    Inherits CreateEditTlySupplyAreasForm

    Public Sub New(ByRef _ctx As FensaLia.SecurityContext, ByVal Action As Util.ActionForm, ByVal Row As DataRow)
        MyBase.New(_ctx, Action, RowToObject(Of VLY_SUPPLY_AREAS_VO1)(Row))
    End Sub
End Class
