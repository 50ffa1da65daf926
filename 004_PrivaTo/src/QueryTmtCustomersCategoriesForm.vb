Imports FensaLia

''' <summary>
''' Query of TmtCustomersCategories (VMT_CUSTOMERS_CATEGORIES_VO1): filters, the paged grid, and the create, edit and delete of its rows.
''' </summary>
Public Class QueryTmtCustomersCategoriesForm
    Inherits QueryMaintenanceForm(Of VMT_CUSTOMERS_CATEGORIES_VO1)

    ''' <summary>
    ''' Two text filters and no state combo: Query and Count pass Nothing in the state position
    ''' instead.
    ''' </summary>
    Private TxtCode As TextBox
    Private TxtName As TextBox

    Public Sub New(ByRef _ctx As SecurityContext)
        MyBase.New(_ctx, "TmtCustomersCategories", "CSTC_ID")
        TxtCode = AddText("TmtCustomersCategoriesCodeLbl")
        TxtName = AddText("TmtCustomersCategoriesNameLbl")
    End Sub

    Public Overrides Sub LoadColumnas()
        AddColumn("CSTC_ID", "TmtCustomersCategoriesIdLbl", GetType(Long), False)
        AddColumn("CSTC_CODE", "TmtCustomersCategoriesCodeLbl", GetType(String), True)
        AddColumn("CSTC_NAME", "TmtCustomersCategoriesNameLbl", GetType(String), True)
        AddColumn("CSTC_DESCRIPTION", "TmtCustomersCategoriesDescriptionLbl", GetType(String), True)
    End Sub

    Protected Overrides Function Query(Skip As Long, Take As Long, Sort As String) As List(Of VMT_CUSTOMERS_CATEGORIES_VO1)
        ' The code comes before the name here, matching the order in which the boxes were added. A
        ' leading 0 and a trailing Nothing are passed in both Query and Count.
        Return Service.TmtCustomersCategoriesGetByFilter(0, TxtCode.Text, TxtName.Text, Nothing, Skip, Take, Sort)
    End Function

    Protected Overrides Function Count() As Long
        ' The service name here is GetCountByFilter rather than GetByFilterCount. It takes the
        ' same filter values as Query.
        Return Service.TmtCustomersCategoriesGetCountByFilter(0, TxtCode.Text, TxtName.Text, Nothing)
    End Function

    Protected Overrides Function Remove(Id As Long) As Boolean
        ' There is no eligibility check, so this always returns True unless the call throws. CInt
        ' narrows the Long key, so an Id outside the Int32 range raises OverflowException before
        ' the service is called.
        Service.TmtCustomersCategoriesDeleted(CInt(Id), ctx.UserName)
        Return True
    End Function

    Protected Overrides Function EditForm(Action As Util.ActionForm, Row As DataRow) As Form
        ' The create/edit dialog receives the session, the action and the selected row unchanged.
        Return New CreateEditTmtCustomersCategoriesForm_Mod(ctx, Action, Row)
    End Function
End Class
