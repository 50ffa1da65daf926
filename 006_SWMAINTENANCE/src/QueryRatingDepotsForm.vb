' Shows a paged grid of rating-depot records for the owner and depot taken from the security
' context, filtered by a scale (rating type) and a validity date range. The constructor sets
' localized texts and fills the scale combo, and Load registers the grid columns and a custom
' button. Search is the only method that queries the service: it fetches one page plus a total
' count with the same filters and hands both to the grid control. The search button, Enter in the
' scale combo, closing a child create/edit form, a confirmed delete and the grid's own data
' request all lead to Search.
Imports System.ComponentModel
Imports TorreVo
Imports SW_MTCE_OBJECTS

Public Class QueryRatingDepotsForm
    Implements TorreVo.CCLIDatagridControl

    ''' <summary>
    ''' Supplies Owner.OWN_ID and Depot.DPT_ID to every query and UserName to the delete call.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext
    ''' <summary>
    ''' Created in the constructor before SetResources runs, because SetResources already calls it
    ''' to fill the scale combo.
    ''' </summary>
    Private service As IService

    ''' <summary>
    ''' Overwritten by every Search with the picker values, time part dropped, so both list and
    ''' count calls get the same dates.
    ''' </summary>
    Private AuxDateFrom As Date?
    Private AuxDateTo As Date?

    Private o As VMT_RATING_DEPOTS_VO1

    Sub New(ByRef ctx As FensaLia.SecurityContext)

		' Llamada necesaria para el diseñador.
		InitializeComponent()

		'Formato Maximizado
		Me.WindowState = FormWindowState.Maximized
		Me.ctx = ctx
        ' Must come before SetResources; swapping the two lines would call the service through a
        ' Nothing reference.
        service = New Service()

        SetResources()

    End Sub

    Private Sub QueryRatingDepotsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            LoadColumnas()

            LoadDetalleColumnasTipoComboBox()

            LoadBotonesPersonalizados()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Sets the form and control captions from resources and builds the scale list with a "-" entry
    ''' in front of the rating types returned by the service.
    ''' </summary>
    Private Sub SetResources()

        Me.Text = Util.GetResxMessage("TmtRatingDepotsTitleFrm")
        LblTitle.Text = Util.GetResxMessage("TmtRatingDepotsTitleFrm")

        BtnSearch.Text = Util.GetResxMessage("AppSearchBtn")

        LblScale.Text = Util.GetResxMessage("AppScaleLbl")
        LblDateFrom.Text = Util.GetResxMessage("AppValidityLbl")

        GrpSearch.Text = Util.GetResxMessage("AppSearchGrp")

        Dim rtyp As VMT_RATING_TYPES_VO1

        Dim RatingTypes = New List(Of VMT_RATING_TYPES_VO1)()
        ' The "-" placeholder has RTYP_ID 0, which Search turns into "no scale filter".
        rtyp = New VMT_RATING_TYPES_VO1()
        rtyp.RTYP_NAME = "-"
        rtyp.RTYP_ID = 0
        RatingTypes.Add(rtyp)

        RatingTypes.AddRange(service.TmtRatingTaskGetListRatingTypes())

        ' DisplayMember and ValueMember are property names of the rating type object, so renaming
        ' those properties breaks the combo binding.
        CmbScale.DataSource = RatingTypes
        CmbScale.DisplayMember = "RTYP_NAME"
        CmbScale.ValueMember = "RTYP_ID"
        ' Index 0 is the "-" placeholder, so the form opens with no scale filter.
        CmbScale.SelectedIndex = 0

    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click

        Try
            Search(True)

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Initialize is passed to CCLPaginacionRegistroInicial. The button and the Enter key pass
    ''' True; refreshes after closing a child form, a delete or a grid request pass False.
    ''' </summary>
    Private Sub Search(ByVal Initialize As Boolean)

        Try

            AuxDateFrom = DtpDateFrom.Value.Date
            AuxDateTo = DtpDateTo.Value.Date

            ' The button stays disabled while the query runs; the Finally block re-enables it and
            ' restores the cursor even when the query throws.
            BtnSearch.Enabled = False
            Cursor.Current = Cursors.WaitCursor

            ' With the placeholder selected, SelectedValue is 0, and 0 <> Nothing is False in VB,
            ' so Nothing is sent and the scale is not filtered; a selected type with id 3 sends 3.
            ' The list call also gets paging values and a default order of RDPT_DATE_FROM
            ' descending, while the count call gets only the filters.
            CCLDatagridControl1.DataSource(Of VMT_RATING_DEPOTS_VO1)(service.TmtRatingDepotsGetList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, Nothing, IIf(CmbScale.SelectedValue <> Nothing, CmbScale.SelectedValue, Nothing), AuxDateFrom, AuxDateTo,
                                                                                                    CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize), CCLDatagridControl1.CCLPaginacionCantidadRegistros,
                                                                                                    CCLDatagridControl1.CCLOrdenamiento("RDPT_DATE_FROM Desc")),
                                                                    service.TmtRatingDepotsGetListCount(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, Nothing, IIf(CmbScale.SelectedValue <> Nothing, CmbScale.SelectedValue, Nothing), AuxDateFrom, AuxDateTo))

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        Finally
            Cursor.Current = Cursors.Default
            BtnSearch.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' Opens the rating task form in create mode inside the same MDI parent and refreshes this grid
    ''' when that form closes.
    ''' </summary>
    Private Sub TlsNew_Click(sender As Object, e As EventArgs)

        Dim objForm = New CreateEditRatingTaskForm(ctx, Util.ActionForm.CREATE, Nothing)
        objForm.MdiParent = Me.MdiParent

        AddHandler objForm.FormClosing, AddressOf Me.Form2_FormClosing


        objForm.Show()

    End Sub

    ''' <summary>
    ''' Shared FormClosing handler for every child form opened here; it re-runs the query with
    ''' Initialize False.
    ''' </summary>
    Private Sub Form2_FormClosing(sender As Object, e As FormClosingEventArgs)
        Search(False)
    End Sub

    ''' <summary>
    ''' Enter in the scale combo starts a new search, the same way the button does.
    ''' </summary>
    Private Sub Search_KeyUp(sender As Object, e As KeyEventArgs) Handles CmbScale.KeyUp

        If e.KeyCode.Equals(Keys.Enter) Then
            Search(True)
        End If

    End Sub

    ''' <summary>
    ''' Registers the "btnAbrir" button with the first image of ImageList1; the name must match the
    ''' Case in the button click handler.
    ''' </summary>
    Public Sub LoadBotonesPersonalizados() Implements TorreVo.CCLIDatagridControl.LoadBotonesPersonalizados

        Try

            CCLDatagridControl1.AgregarBoton("btnAbrir", "Abrir Documento", ImageList1.Images(0), True)

        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try

    End Sub

    Public Sub LoadColumnas() Implements TorreVo.CCLIDatagridControl.LoadColumnas

        Try
            ' The id comes first: the delete reads it from column 0 of the current row.
            CCLDatagridControl1.AgregarColumnas("RDPT_ID", "RDPT_ID", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, False, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
            CCLDatagridControl1.AgregarColumnas("RTYP_NAME", Util.GetResxMessage("AppScaleLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
            CCLDatagridControl1.AgregarColumnas("RDPT_DATE_FROM", Util.GetResxMessage("AppValidityLbl"), True, GetType(Date), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
            ' Date-from and date-to both use the AppValidityLbl caption.
            CCLDatagridControl1.AgregarColumnas("RDPT_DATE_TO", Util.GetResxMessage("AppValidityLbl"), True, GetType(Date), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
            CCLDatagridControl1.AgregarColumnas("RDPT_MIN_VALUE_SCORE", Util.GetResxMessage("AppMinValueScoreLbl"), True, GetType(Decimal), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
            CCLDatagridControl1.AgregarColumnas("RDPT_MAX_VALUE_SCORE", Util.GetResxMessage("AppMaxValueScoreLbl"), True, GetType(Decimal), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
            ' The owner, depot and rating-type id columns are registered here and hidden once the
            ' grid's background load completes.
            CCLDatagridControl1.AgregarColumnas("RDPT_OWNER_ID", "RDPT_OWNER_ID", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, False, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
            CCLDatagridControl1.AgregarColumnas("RDPT_DEPOT_ID", "RDPT_DEPOT_ID", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, False, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
            CCLDatagridControl1.AgregarColumnas("RDPT_RATING_TYPE_ID", "RDPT_RATING_TYPE_ID", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, False, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Interface member; the form's queries go through Search instead.
    ''' </summary>
    Public Sub LoadDatos(ByVal Initialize As Boolean) Implements TorreVo.CCLIDatagridControl.LoadDatos
        Try
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Public Sub LoadDetalleColumnasTipoComboBox() Implements TorreVo.CCLIDatagridControl.LoadDetalleColumnasTipoComboBox

        Try
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Runs after the grid's background worker finishes. It reapplies the column captions and hides
    ''' the id columns.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLBackgroundWorkerRunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles CCLDatagridControl1.CCLBackgroundWorkerRunWorkerCompleted
        Try
            ' Cambio el título de la columnas
            CCLDatagridControl1.ModificarColumna("RTYP_NAME", Util.GetResxMessage("AppScaleLbl"))
            CCLDatagridControl1.ModificarColumna("RDPT_DATE_FROM", Util.GetResxMessage("AppValidityLbl"))
            CCLDatagridControl1.ModificarColumna("RDPT_DATE_TO", Util.GetResxMessage("AppValidityLbl"))
            CCLDatagridControl1.ModificarColumna("RDPT_MIN_VALUE_SCORE", Util.GetResxMessage("AppMinValueScoreLbl"))
            CCLDatagridControl1.ModificarColumna("RDPT_MAX_VALUE_SCORE", Util.GetResxMessage("AppMaxValueScoreLbl"))

            ' Hidden, not removed, so the delete handler can still read RDPT_ID from column 0.
            CCLDatagridControl1.ModificarColumna("RDPT_ID", False, Nothing)
            CCLDatagridControl1.ModificarColumna("RDPT_OWNER_ID", False, Nothing)
            CCLDatagridControl1.ModificarColumna("RDPT_DEPOT_ID", False, Nothing)
            CCLDatagridControl1.ModificarColumna("RDPT_RATING_TYPE_ID", False, Nothing)

        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' NombreBoton is the name given to AgregarBoton, so each Case must match a registered button
    ''' name.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLClickBotones(NombreBoton As String, Row As DataRow, CurrentCell As DataGridViewCell, DatosSeleccionados As DataTable) Handles CCLDatagridControl1.CCLClickBotones

        Try
            Select Case NombreBoton
                Case "btnAbrir"

                Case "dfgfg"

            End Select

        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try

    End Sub

    Private Sub CCLDatagridControl1_CCLEliminarFila(Row As DataRow, CurrentCell As DataGridViewCell) Handles CCLDatagridControl1.CCLEliminarFila

        Try
            ' 6 is the numeric value of DialogResult.Yes, so the delete only runs when the user
            ' answers Yes.
            If MessageBox.Show(Util.GetResxMessage("TmtRatingDepotsDeleteConfirm"), Util.GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) = 6 Then

                ' The id is read from cell 0 of the grid's current row, not from the Row argument,
                ' so this depends on RDPT_ID being registered first in LoadColumnas.
                service.TmtRatingDepotsDelete(CCLDatagridControl1.CCLDataGridView(0, CCLDatagridControl1.CCLDataGridView.CurrentRow.Index).Value, ctx.UserName)

                ' Actualiza la grilla.
                Search(False)

                ' The success message is shown after the refresh, so the grid already no longer
                ' lists the deleted record.
                MessageBox.Show(Util.GetResxMessage("TmtRatingDepotsDeleteMessage"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

            End If

        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the edit form with the clicked row when a cell is selected; otherwise it shows an
    ''' alert. Errors from opening the form are shown in a message box titled AppError by the inner
    ''' Try.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeEdicion(ByVal Row As System.Data.DataRow, ByVal CurrentCell As System.Windows.Forms.DataGridViewCell) Handles CCLDatagridControl1.CCLAbrirFormularioDeEdicion

        Try
            Try
                If CurrentCell Is Nothing = False Then
                    ' The DataRow is passed as is to the edit form together with the EDIT action.
                    Dim EditRatingForm = New CreateEditRatingDepotsForm(ctx, Util.ActionForm.EDIT, Row)
                    EditRatingForm.MdiParent = Me.MdiParent

                    AddHandler EditRatingForm.FormClosing, AddressOf Me.Form2_FormClosing
                    EditRatingForm.Show()

                Else
                    TorreVo.CCLUtilidades.ShowAlert("Es necesario seleccionar un registro")
                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
            End Try
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Abrir formulario de adición
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeAdicion() Handles CCLDatagridControl1.CCLAbrirFormularioDeAdicion

        Try
            ' Create mode has no source row, so Nothing is passed; closing the form refreshes this
            ' grid.
            Dim NewRatingForm = New CreateEditRatingDepotsForm(ctx, Util.ActionForm.CREATE, Nothing)
            NewRatingForm.MdiParent = Me.MdiParent

            AddHandler NewRatingForm.FormClosing, AddressOf Me.Form2_FormClosing

            NewRatingForm.Show()

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The grid's data request re-runs Search with False, unlike the True used by the button and
    ''' the Enter key.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLConsultarDatos(dtgControl As CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Search(False)
    End Sub

End Class
