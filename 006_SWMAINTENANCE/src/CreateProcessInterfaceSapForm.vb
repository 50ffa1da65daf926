' Runs a SAP reconciliation process for either inbound or outbound orders over a user-chosen date
' range. On Save, once the user confirms, it calls one of two service procedures with the owner,
' depot and user name from the security context plus the normalized date range. It then reports
' success, or shows the exception message. The constructor stores the context and sets captions,
' and Load may prepare an item-fields object tied to the owner.
Imports FensaLia
Imports TorreVo
Imports SW_MTCE_OBJECTS.Services.VMExternalPick
Imports SW_MTCE_OBJECTS.Services.InboundModule

Public Class CreateProcessInterfaceSapForm
    Private ctx As SecurityContext
    Private service As IService
    Private action As Util.ActionForm
    Private o As VMT_ITEM_FIELDS_VO1
    Private cmbItemTypes As Boolean
    Private cmbItemLists As Boolean
    Private cmbItemListValues As Boolean

    ''' <summary>
    ''' The context is kept because every process call takes its owner ID, depot ID and user name;
    ''' SetResources runs after InitializeComponent because it writes control captions.
    ''' </summary>
    Public Sub New(ByRef ctx As SecurityContext)
        InitializeComponent()
        service = New Service()
        Me.ctx = ctx
        action = action
        o = o
        SetResources()
    End Sub


    Private WithEvents LblType As Label

    ''' <summary>
    ''' The new object is stamped with the context owner's ID so it belongs to the current owner.
    ''' </summary>
    Private Sub CreateObject()
        'create object 
        o = New VMT_ITEM_FIELDS_VO1()
        o.IFL_OWNER_ID = ctx.Owner.OWN_ID

    End Sub

    Private Sub CreateEditItemFieldsForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            'first thing is create object depends action
            If action = Util.ActionForm.CREATE Then
                CreateObject()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub SetResources()

        ' The title changes only in create mode; otherwise the designer caption stays.
        If action = Util.ActionForm.CREATE Then
            Text = "Conciliaciones SAP"
            LblTitle.Text = "Conciliaciones SAP"
        End If

        BtnSave.Text = Util.GetResxMessage("AppSaveBtn")
        BtnClose.Text = Util.GetResxMessage("AppCloseBtn")
        LblList.Text = Util.GetResxMessage("TmtItemListsNameLbl")
        LblMandatory.Text = Util.GetResxMessage("TmtItemFieldsMandatoryLbl")
        cmbItemTypes = False
        BtnSave.Visible = True

    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try                      
                ' Nothing runs unless the user confirms the prompt.
                If CCLUtilidades.Confirmacion("Esta seguro que desea ejecutar el proceso", MessageBoxDefaultButton.Button2) Then
                    Cursor = Cursors.WaitCursor
                    ' Inbound runs only when its radio button is checked; any other state runs the
                    ' outbound process.
                    If rbInbound.Checked Then
                        ' Both dates drop their time of day and the end gets one day added, so an
                        ' end date on the 7th passes midnight of the 8th and the whole 7th is
                        ' included.
                        service.sp_fact_inbound_orders(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, ctx.UserName, New DateTime(dtpDateStart.Value.Year, dtpDateStart.Value.Month, dtpDateStart.Value.Day), New DateTime(dtpDateEnd.Value.Year, dtpDateEnd.Value.Month, dtpDateEnd.Value.Day).AddDays(1))
                    Else
                        service.sp_fact_outbound_orders(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, ctx.UserName, New DateTime(dtpDateStart.Value.Year, dtpDateStart.Value.Month, dtpDateStart.Value.Day), New DateTime(dtpDateEnd.Value.Year, dtpDateEnd.Value.Month, dtpDateEnd.Value.Day).AddDays(1))
                    End If
                MessageBox.Show("Proceso ejecutado con exito", Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally            
            ' The cursor is restored whether the process succeeds, throws, or the user declines.
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Close()
    End Sub

End Class
