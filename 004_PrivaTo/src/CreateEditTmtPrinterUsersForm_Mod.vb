' Links users to one printer, lets each link's default flag be edited, and saves the result. The
' constructor builds one ContextMaintenance that both DAOs share and, when editing, copies the
' chosen grid row into o. On Load the titles are set and a BackgroundWorker starts; its DoWork
' creates lUsers, and its completion handler binds an empty grid and, when editing, calls LoadData
' to fill the grid, lUsers and hUsers. Printer, link and unlink buttons change the shared Context
' and both collections, then rebind the grid from lUsers. Save writes every row's default flag and
' commits Context with one SaveChanges.
Option Explicit On
Imports System.ComponentModel
Imports System.Linq
Imports TorreVo.BRIVIVIAUtilidades
Imports FensaLia

Public Class CreateEditTmtPrinterUsersForm_Mod
    Dim ctx As SecurityContext ' Context Application
    ''' <summary>
    ''' A single context instance, passed to both DAOs below, so work done through either DAO and
    ''' through Context directly is committed by the same SaveChanges call in Save.
    ''' </summary>
    Dim Context As ContextMaintenance
    Private TmtPrinterUsersDao As TmtPrinterUsersDao
    Private TmtPlantsDao As TmtPlantsDao
    Private Action As Util.ActionForm ' Action for form ( Create, detail, Edit, Report )
    ''' <summary>
    ''' Initial printer values; filled from the passed row only when editing and read later by
    ''' LoadData and StateInactive (PRT_ID, PRT_PLANT_ID, PLT_STATE, PLT_NAME).
    ''' </summary>
    Public o As VMT_PRINTERS_VO2
    ''' <summary>
    ''' Currently selected printer; replaced by LoadData or the printer search and set to Nothing by
    ''' CleanForm, which ValidateForm reports as missing.
    ''' </summary>
    Public oPrinter As VMT_PRINTERS_VO1
    Private oPlant As TMT_PLANTS
    Public oPrinterUsers As TMT_PRINTER_USERS
    ''' <summary>
    ''' Rows shown in the grid; the grid is always rebound from a fresh ToArray of this list, so it
    ''' must be kept in step with hUsers.
    ''' </summary>
    Private lUsers As List(Of VMT_PRINTER_USERS_VO1)
    Private _Row As DataRow = Nothing
    Private WithEvents BackgroundWorker1 As New BackgroundWorker
    ''' <summary>
    ''' Keyed by user id (PRM_USER_ID / USR_ID) so BtnLink_Click can skip users already linked;
    ''' Hashtable.Add throws on a repeated key.
    ''' </summary>
    Private hUsers As New Hashtable
    ''' <summary>
    ''' Inicializa componentes
    ''' Carga Idioma en Controles del Formulario
    ''' Crea los objetos DAO 
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByRef _ctx As SecurityContext, Action As Util.ActionForm, Optional Row As DataRow = Nothing)
        InitializeComponent()
        ctx = _ctx
        Me.Action = Action
        _Row = Row
        SetResources()
        ' Crea los objetos DAO 
        Context = New ContextMaintenance
        TmtPrinterUsersDao = New TmtPrinterUsersDao(Context)
        TmtPlantsDao = New TmtPlantsDao(Context)
        oPrinter = New VMT_PRINTERS_VO1
        oPrinterUsers = New TMT_PRINTER_USERS
        '
        ' Objeto con valores iniciales
        Select Case Action
            Case Util.ActionForm.CREAR
                ' Creating starts from an empty printer value object; the printer is chosen later
                ' with BtnPrinters.
                o = New VMT_PRINTERS_VO2
            Case Util.ActionForm.EDITAR
                ' Editing requires Row; each column is read by name, so the row must carry all
                ' seven columns below.
                o = New VMT_PRINTERS_VO2
                o.PRT_ID = _Row.Item("PRT_ID")
                o.PRT_NAME = _Row.Item("PRT_NAME")
                o.PRT_DESCRIPTION = _Row.Item("PRT_DESCRIPTION")
                o.PRT_PORT = _Row.Item("PRT_PORT")
                o.PRT_PLANT_ID = _Row.Item("PRT_PLANT_ID")
                o.PLT_NAME = _Row.Item("PLT_NAME")
                o.PLT_STATE = _Row.Item("PLT_STATE")
        End Select
    End Sub

    ''' <summary>
    ''' Aplica estilo a las columnas del DataGridView
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ApplyCustomStyleDG1()
        ' Every column is hidden first, and only USR_NAME and PRM_DEFAULT are then styled with
        ' localized headers; this is rerun after each rebind because a new DataSource regenerates
        ' the columns.
        For Each col As DataGridViewColumn In DataGridView1.Columns
            col.Visible = False
        Next
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Using Lang As New Resources.ResXResourceSet(My.Resources.langFile)
            Util.ApplyCustomStyleDColumn(DataGridView1, "USR_NAME", Lang.GetString("TscUserNameLbl"), 150, 1, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "PRM_DEFAULT", Lang.GetString("TscPrinterUsersDefaultLbl"), 90, 2, False, Color.Goldenrod)
        End Using
    End Sub

    ''' <summary>
    ''' Llamado Backgroundworker1
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub StartWorker1()
        ' RunWorkerAsync throws if the worker is still running, so a second call while busy is
        ' simply ignored.
        If BackgroundWorker1.IsBusy = True Then Exit Sub
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Inicializa la lista de usuarios en el hilo secundario.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' Runs on the worker thread before RunWorkerCompleted, so lUsers exists before
            ' LoadData or the link buttons add to it.
            lUsers = New List(Of VMT_PRINTER_USERS_VO1)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Carga los datos consultados a un objeto DataGridView 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' This handler runs after DoWork and sets its own wait cursor, because the one set in
            ' the Load handler has already been reset by then.
            Cursor = Cursors.WaitCursor
            DataGridView1.DataSource = New List(Of VMT_PRINTER_USERS_VO1)()
            ApplyCustomStyleDG1()
            '
            ' Carga los datos en el formulario segun la accion
            If Action = Util.ActionForm.EDITAR Then
                ' Only editing loads existing links; in create mode the grid stays empty until a
                ' printer is picked and users are linked.
                LoadData()
            End If
        Catch ex As Exception
            Throw
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Carga los datos en el formulario segun la accion
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadData()
        ' Reloads the printer from the shared Context by the id taken from the row, so labels show
        ' stored values rather than the row's copy.
        oPrinter = Context.VMT_PRINTERS_VO1.Find(o.PRT_ID)
        LblPrinterValue.Text = oPrinter.PRT_NAME
        LblPortValue.Text = oPrinter.PRT_PORT
        ' The plant is looked up and its label filled only when the plant state is not the
        ' inactive code; for an inactive plant the label stays empty and StateInactive warns
        ' instead.
        If o.PLT_STATE <> Util.StateMaintenance.I.ToString Then
            oPlant = TmtPlantsDao.GetById(o.PRT_PLANT_ID)
            LblPlantValue.Text = oPrinter.PLT_NAME
        End If
        '
        Dim UsersTmp As List(Of VMT_PRINTER_USERS_VO1) = TmtPrinterUsersDao.GetByPrinterId(oPrinter.PRT_ID)
        ' The same objects fill the grid, lUsers and hUsers, so a later unlink can remove the
        ' bound item from lUsers by reference.
        DataGridView1.DataSource = UsersTmp.ToArray()
        ApplyCustomStyleDG1()
        For Each user As VMT_PRINTER_USERS_VO1 In UsersTmp
            ' Throws if the DAO returns two links for the same user, since the Hashtable key must
            ' be unique.
            hUsers.Add(user.PRM_USER_ID, user)
            lUsers.Add(user)
        Next
        '
        ShowCharBtns(0)
        ' Valida Estado
        StateInactive()
        ' Called last so the buttons reflect the printer label and grid rows just loaded.
        UsersBtns()
    End Sub

    ''' <summary>
    ''' Valida Estado
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub StateInactive()
        Try
            Dim bVal As Boolean = True
            Dim strAlert As String = ""
            Using Lang As New Resources.ResXResourceSet(My.Resources.langFile)
                ' Compares against the string form of the inactive enum member; any other state
                ' produces no alert.
                If o.PLT_STATE = Util.StateMaintenance.I.ToString Then
                    strAlert = strAlert & Lang.GetString("TmtPlantsStateInactiveAlert") & " [" & o.PLT_NAME & "]." & vbLf
                    bVal = False
                End If
                '
                If Not bVal Then
                    MessageBox.Show(strAlert, Lang.GetString("TmtPrintersMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                End If
            End Using
            Return
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub UsersBtns()
        ' Linking needs a printer: when LblPrinterValue is blank, BtnLink stays off, which also
        ' keeps BtnLink_Click from reading PRT_ID of a missing printer.
        If LblPrinterValue.Text.Trim <> "" Then
            BtnLink.Enabled = True
        Else
            BtnLink.Enabled = False
        End If
        '
        If DataGridView1.Rows.Count > 0 Then
            BtnUnlink.Enabled = True
        Else
            BtnUnlink.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Carga Idioma en los Controles del Formulario
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetResources()
        Using Lang As New Resources.ResXResourceSet(My.Resources.langFile)
            ' The form's Name property, not only its caption, is set from the resource file.
            Me.Name = Lang.GetString("TmtPrinterUsersPathMenuLbl")
            BtnSave.Text = Lang.GetString("AppSaveBtn")
            BtnClose.Text = Lang.GetString("AppCloseBtn")
            '
            GrpPrinter.Text = Lang.GetString("TmtPrintersNameGrp")
            LblPrinter.Text = Lang.GetString("TmtPrintersNameLbl")
            LblPlant.Text = Lang.GetString("TmtPlantNameLbl")
            GrpUsers.Text = Lang.GetString("TmtUserNameGrp")
            BtnLink.Text = Lang.GetString("AppLinkBtn")
            BtnUnlink.Text = Lang.GetString("AppUnlinkBtn")
            LblPathMenu.Text = Lang.GetString("TmtPrinterUsersPathMenuLbl")
        End Using
    End Sub

    ''' <summary>
    ''' Carga Valores en el formulario
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadValuesForms()
        Try
            ' Runs before any printer is loaded, so in create mode both link and unlink start
            ' disabled.
            UsersBtns()
            '
            Using Lang As New Resources.ResXResourceSet(My.Resources.langFile)
                Select Case Action
                    Case Util.ActionForm.CREAR
                        Me.Text = Lang.GetString("TmtPrinterUsersTitleCreateLbl")
                        LblTitle.Text = Lang.GetString("TmtPrinterUsersTitleCreateLbl")
                    Case Util.ActionForm.EDITAR
                        Me.Text = Lang.GetString("TmtPrinterUsersTitleEditLbl")
                        LblTitle.Text = Lang.GetString("TmtPrinterUsersTitleEditLbl")
                    Case Else
                End Select
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Cierra el formulario
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtnClose_Click(sender As System.Object, e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Valida datos permitidos
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ValidateForm() As Boolean
        Dim bVal As Boolean = True
        Dim strAlert As String = ""
        Using Lang As New Resources.ResXResourceSet(My.Resources.langFile)
            ' Alerts are accumulated and shown together in one message box, so every problem is
            ' listed at once rather than stopping at the first.
            If oPrinter Is Nothing Then
                strAlert = strAlert & Lang.GetString("TmtPrinterUsersPrinterAlert") & vbLf
                bVal = False
            End If
            '
            For Each row As DataGridViewRow In DataGridView1.Rows
                ' Each linked user must have a non-blank default flag; each offending row adds one
                ' line to the alert.
                If row.Cells("PRM_DEFAULT").Value.ToString.Trim = "" Then
                    strAlert = strAlert & Lang.GetString("TmtPrinterUsersDefaultAlert") & row.Cells("PRM_NAME").Value & vbLf
                    bVal = False
                End If
            Next
            '
            If Not bVal Then
                MessageBox.Show(strAlert, Lang.GetString("TmtPrintersMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If
        End Using
        Return bVal
    End Function

    ''' <summary>
    ''' Save changes to database
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Save()
        Try
            ' Update returns the record for the row's PRM_ID and the grid's flag is copied onto
            ' it; nothing is written until SaveChanges runs once after the loop.
            For Each row As DataGridViewRow In DataGridView1.Rows
                With row
                    oPrinterUsers = TmtPrinterUsersDao.Update(.Cells("PRM_ID").Value, ctx.UserName)
                    '
                    oPrinterUsers.PRM_DEFAULT = .Cells("PRM_DEFAULT").Value
                End With
            Next
            ' Also commits anything else pending in the shared Context, such as the removals made
            ' by CleanForm.
            Context.SaveChanges()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Evento clic en boton guardar, validate Data and save changes in DB
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtnSave_Click(sender As System.Object, e As System.EventArgs) Handles BtnSave.Click
        If ValidateForm() Then
            Using Lang As New Resources.ResXResourceSet(My.Resources.langFile)
                ' IIf evaluates both resource lookups; only the message for the current action is
                ' shown.
                Dim StrMsg As String = IIf(Action = Util.ActionForm.CREAR, Lang.GetString("TmtPrinterUsersMsgBoxConfirm1Alert"), Lang.GetString("TmtPrinterUsersMsgBoxConfirm2Alert"))
                If MessageBox.Show(StrMsg, Lang.GetString("TmtPrinterUsersMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                    ' If Save throws, the exception propagates before the success message and the
                    ' form stays open.
                    Save()
                    Select Case Action
                        Case Util.ActionForm.CREAR
                            MessageBox.Show(Lang.GetString("TmtPrinterUsersCreatedAlert"), Lang.GetString("TmtPrinterUsersMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Case Util.ActionForm.EDITAR
                            MessageBox.Show(Lang.GetString("TmtPrinterUsersEditedAlert"), Lang.GetString("TmtPrinterUsersMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Case Else
                    End Select
                    ' Setting OK tells the caller that changes were saved.
                    Me.DialogResult = System.Windows.Forms.DialogResult.OK
                    Me.Close()
                End If
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Carga los datos y aplicar los permisos del usuario al cargar el formulario.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub CreateEditTmtPrinterUsersForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Cursor = Cursors.WaitCursor
            ' Titles are set synchronously; the grid is filled later by the worker's completion
            ' handler.
            LoadValuesForms()
            '
            ' Do the job for the user
            StartWorker1()
        Catch ex As Exception
            Throw
        Finally
            Cursor = Cursors.Default

        End Try
    End Sub

    ''' <summary>
    ''' Cuenta los registros del dataGridView
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CountRows()
        Using Lang As New Resources.ResXResourceSet(My.Resources.langFile)
            ' Resource label followed by the row count, for example prefix plus 3 when three users
            ' are linked.
            TlsDgvCount.Text = Lang.GetString("AppRowCountLbl") & DataGridView1.RowCount
        End Using
    End Sub

    ''' <summary>
    ''' show buttons and select search by Control 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ShowCharBtns(ActionShow As Long)
        Try
            ' Both buttons are hidden first; 1 shows the printer search button, 2 shows the
            ' clear-printer button and any other value, like 0, leaves both hidden.
            BtnPrinters.Visible = False : BtnPrintersSupr.Visible = False
            Select Case ActionShow
                Case 1 : BtnPrinters.Visible = True
                Case 2 : BtnPrintersSupr.Visible = True
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub BtnPrinters_Click(sender As System.Object, e As System.EventArgs) Handles BtnPrinters.Click
        Try
            Dim oForm As FindTmtPrintersExceptForm = New FindTmtPrintersExceptForm(ctx, Util.ActionForm.CREAR)
            ' The dialog's return value becomes the selected printer and is accepted only when it
            ' is not Nothing and the dialog ended with OK.
            oPrinter = oForm.ShowDialog()
            If oPrinter IsNot Nothing AndAlso oForm.DialogResult = Windows.Forms.DialogResult.OK Then
                LblPrinterValue.Text = oPrinter.PRT_NAME
                LblPortValue.Text = oPrinter.PRT_PORT
                LblPlantValue.Text = oPrinter.PLT_NAME
                ' With a printer chosen only the clear button is shown; otherwise the search
                ' button returns so another printer can be picked.
                ShowCharBtns(2)
            Else
                ShowCharBtns(1)
            End If
            ' Refreshes BtnLink from the printer label just set or left unchanged.
            UsersBtns()
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Sub CleanForm()
        oPrinter = Nothing
        LblPrinterValue.Text = ""
        LblPortValue.Text = ""
        LblPlantValue.Text = ""
        ' Puts the search button back so a new printer can be chosen.
        ShowCharBtns(1)

        Dim oPrinterUsers As TMT_PRINTER_USERS
        For Each row As DataGridViewRow In DataGridView1.Rows
            ' Each linked record shown in the grid is found by PRM_ID and removed from the shared
            ' Context, so the removals reach the database only with the next SaveChanges.
            oPrinterUsers = Context.TMT_PRINTER_USERS.Find(row.Cells("PRM_ID").Value)
            Context.TMT_PRINTER_USERS.Remove(oPrinterUsers)
        Next

        ' Both collections are emptied together with the grid so the duplicate check and the bound
        ' list stay consistent.
        hUsers.Clear()
        lUsers.Clear()
        DataGridView1.DataSource = New List(Of VMT_PRINTER_USERS_VO1)()
        UsersBtns()
    End Sub

    Private Sub BtnPrintersSupr_Click(sender As System.Object, e As System.EventArgs) Handles BtnPrintersSupr.Click
        ' Confirmation is asked only when users are linked; with an empty grid the printer is
        ' cleared at once.
        If DataGridView1.RowCount > 0 Then
            Using Lang As New Resources.ResXResourceSet(My.Resources.langFile)
                If MessageBox.Show(Lang.GetString("TmtPrinterUsersMsgBoxChangePrinterAlert"), Lang.GetString("TmtTaskTypesUsersMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                    CleanForm()
                End If
            End Using
        Else
            CleanForm()
        End If
    End Sub

    Private Sub BtnLink_Click(sender As System.Object, e As System.EventArgs) Handles BtnLink.Click
        ' Reads oPrinter.PRT_ID, which relies on BtnLink being enabled only while a printer is
        ' shown.
        Dim oForm As FindMultiTmtUsersPrintersForm = New FindMultiTmtUsersPrintersForm(ctx, oPrinter.PRT_ID)
        Try
            For Each oUser As TSC_USERS In oForm.ShowDialog
                ' Users already in the grid are skipped, so picking them again creates no second
                ' link.
                If hUsers.Contains(oUser.USR_ID) Then Continue For
                '
                Dim bNew As Boolean = False
                Dim uid As Long = 0
                '
                Dim oExistingUser As TMT_PRINTER_USERS = TmtPrinterUsersDao.GetByPrinterAndUser(oPrinter.PRT_ID, oUser.USR_ID)
                If oExistingUser Is Nothing Then
                    bNew = True
                    uid = TmtPrinterUsersDao.GetUID()
                Else
                    uid = oExistingUser.PRM_ID
                End If
                '
                Dim oPrinterUser As TMT_PRINTER_USERS = New TMT_PRINTER_USERS()
                oPrinterUser.PRM_ID = uid
                oPrinterUser.PRM_PRINTER_ID = oPrinter.PRT_ID
                oPrinterUser.PRM_USER_ID = oUser.USR_ID
                ' New and reused links both start with default flag N and not deleted.
                oPrinterUser.PRM_DEFAULT = "N"
                oPrinterUser.PRM_DELETED = "N"
                '
                Dim oPrinterUserVO1 As VMT_PRINTER_USERS_VO1 = New VMT_PRINTER_USERS_VO1
                oPrinterUserVO1.PRM_ID = oPrinterUser.PRM_ID
                oPrinterUserVO1.PRM_PRINTER_ID = oPrinterUser.PRM_PRINTER_ID
                oPrinterUserVO1.PRM_USER_ID = oPrinterUser.PRM_USER_ID
                oPrinterUserVO1.PRM_DEFAULT = oPrinterUser.PRM_DEFAULT
                oPrinterUserVO1.USR_NAME = oUser.USR_NAME
                ' Added to both collections before the database call, so the grid and the
                ' duplicate check include the user even if the create or update below throws.
                lUsers.Add(oPrinterUserVO1)
                hUsers.Add(oPrinterUserVO1.PRM_USER_ID, oPrinterUserVO1)
                '
                If bNew Then
                    TmtPrinterUsersDao.Create(oPrinterUser, ctx.UserName)
                Else
                    ' For an existing link the returned record's PRM_DELETED is set back to N,
                    ' restoring it as an active link.
                    oPrinterUsers = TmtPrinterUsersDao.Update(oPrinterUser.PRM_ID, ctx.UserName)
                    oPrinterUsers.PRM_DELETED = "N"
                End If
            Next
            '
            If oForm.DialogResult = Windows.Forms.DialogResult.OK Then
                DataGridView1.DataSource = lUsers.ToArray()
                ApplyCustomStyleDG1()
                UsersBtns()
                CountRows()
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub BtnUnlink_Click(sender As System.Object, e As System.EventArgs) Handles BtnUnlink.Click
        If DataGridView1.SelectedRows.Count > 0 Then
            ' Only the first selected row is unlinked; its bound item is the same object held in
            ' lUsers.
            Dim oPrinterUserVO1 As VMT_PRINTER_USERS_VO1 = DataGridView1.SelectedRows(0).DataBoundItem
            hUsers.Remove(oPrinterUserVO1.PRM_USER_ID)
            ' The unlink goes through the DAO with the current user name, and the row is then
            ' dropped from both collections before rebinding.
            TmtPrinterUsersDao.Unlink(oPrinterUserVO1.PRM_ID, ctx.UserName)
            lUsers.Remove(oPrinterUserVO1)
            DataGridView1.DataSource = lUsers.ToArray()
            ApplyCustomStyleDG1()
            UsersBtns()
        End If
    End Sub
End Class
