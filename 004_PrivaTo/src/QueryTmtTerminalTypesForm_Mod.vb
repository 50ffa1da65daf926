Imports FensaLia

''' <summary>
''' Query of TmtTerminalTypes (TMT_TERMINAL_TYPES): filters, the paged grid, and the create, edit and delete of its rows.
''' </summary>
Public Class QueryTmtTerminalTypesForm_Mod
    Inherits QueryMaintenanceForm(Of TMT_TERMINAL_TYPES)

    Private TxtName As TextBox
    Private CmbState As ComboBox

    ''' <summary>
    ''' TTT_ID, passed here as the key column, is also the first grid column and is typed Long, like
    ''' the Id that Remove receives.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext)
        MyBase.New(_ctx, "TmtTerminalTypes", "TTT_ID")
        ' The returned controls are kept in fields because Query and Count read their current
        ' values each time they run.
        TxtName = AddText("TmtTerminalTypesNameLbl")
        CmbState = AddState("TmtTerminalTypesStateLbl")
    End Sub

    Public Overrides Sub LoadColumnas()
        ' Of the four columns only this Long id column is passed False as the last argument.
        AddColumn("TTT_ID", "TmtTerminalTypesIdLbl", GetType(Long), False)
        AddColumn("TTT_CODE", "TmtTerminalTypesCodeLbl", GetType(String), True)
        AddColumn("TTT_NAME", "TmtTerminalTypesNameLbl", GetType(String), True)
        AddColumn("TTT_STATE", "TmtTerminalTypesStateLbl", GetType(String), True)
    End Sub

    Protected Overrides Function Query(Skip As Long, Take As Long, Sort As String) As List(Of TMT_TERMINAL_TYPES)
        Return Service.TmtTerminalTypesGetByFilter(TxtName.Text, CStr(CmbState.SelectedValue), Skip, Take, Sort)
    End Function

    Protected Overrides Function Count() As Long
        Return Service.TmtTerminalTypesGetByFilterCount(TxtName.Text, CStr(CmbState.SelectedValue))
    End Function

    ''' <summary>
    ''' The delete runs only when TmtTerminalTypesEnabledToDeleted returns True, and it is given the
    ''' user name. Otherwise False is returned and nothing is deleted.
    ''' </summary>
    Protected Overrides Function Remove(Id As Long) As Boolean
        If Not Service.TmtTerminalTypesEnabledToDeleted(Id) Then Return False
        Service.TmtTerminalTypesDelete(Id, ctx.UserName)
        Return True
    End Function

    Protected Overrides Function EditForm(Action As Util.ActionForm, Row As DataRow) As Form
        Return New CreateEditTmtTerminalTypesForm_Mod(ctx, Action, Row)
    End Function
End Class
