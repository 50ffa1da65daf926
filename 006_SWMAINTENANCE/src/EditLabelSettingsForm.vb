' A dialog for editing one label association: the user picks a label, sets a query whose result
' columns become attributes, and pairs attributes with the label's text and code controls. Load
' opens a dedicated Oracle connection and transaction, and every DAO write in the form goes
' through that connection, so OK commits the whole session and Cancel rolls it back. Worker 1
' loads the owner's labels and fills the lists from assoc. Worker 2 fetches the chosen label and
' refills the control list, and BackgroundWorker1Busy keeps combo events from acting while the
' combo is being bound.
Imports FensaLia
Imports System.ComponentModel
Imports SW_MTCE_OBJECTS.Services
Imports Oracle.DataAccess.Client

Public Class EditLabelSettingsForm

    ''' <summary>
    ''' Shared by both DAOs and used for the connection string of the form's own connection.
    ''' </summary>
    Private Context As New MaintenanceContext
    Dim ctx As SecurityContext
    ''' <summary>
    ''' The association being edited; worker 2, the query button and the DAO calls change it in
    ''' place.
    ''' </summary>
    Dim assoc As AsociacionEtiquetaBE
    Private serviceMantenimiento As New Service

    ''' <summary>
    ''' Opened in Load and disposed in FormClosed; every DAO call in this form passes it so all
    ''' writes share one transaction.
    ''' </summary>
    Private connection As OracleConnection
    ''' <summary>
    ''' Committed only by OK and rolled back only by Cancel.
    ''' </summary>
    Private transaction As OracleTransaction
    Private asociacionEtiquetaDAO As New AsociacionEtiquetaDAO(Context)
    Private dAsociacionEtiquetaDAO As New DAsociacionEtiquetaDAO(Context)

    Public Sub New(ByRef _ctx As SecurityContext, _assoc As AsociacionEtiquetaBE)
        InitializeComponent()
        ctx = _ctx
        assoc = _assoc
    End Sub

    Private Sub ConfiguracionEtiquetasForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The completion handler is posted to the UI thread, so it runs after Load returns and
            ' the connection below is open.
            StartWorker1()

            ' Both buttons stay off until a selection makes CheckAddAction or
            ' ListDetalle_SelectedIndexChanged turn them on.
            BtnAdicionar.Enabled = False
            BtnRemover.Enabled = False

            connection = New OracleConnection(Context.Database.Connection.ConnectionString)
            connection.Open()
            transaction = connection.BeginTransaction()
        Catch ex As Exception
            MessageBox.Show("Error; " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private WithEvents BackgroundWorker1 As New BackgroundWorker

    Sub StartWorker1()
        ' A second call while loading is ignored rather than queued, unlike StartWorker2.
        If BackgroundWorker1.IsBusy Then Exit Sub
        ' Set before the run so the combo events raised while binding are ignored until the
        ' completion handler's Finally clears it.
        BackgroundWorker1Busy = True
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Written on the worker thread and read only in the completion handler.
    ''' </summary>
    Private Etiquetas As List(Of EtiquetaBE)

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            Etiquetas = serviceMantenimiento.ConsultarEtiquetas(ctx.Owner.OWN_ID)
        Catch ex As Exception
            ' The rethrown exception reaches the completion handler as e.Error.
            Throw
        End Try
    End Sub

    Private BackgroundWorker1Busy As Boolean
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            Try
                ' After an error the message is shown and the form is still filled from assoc.
                If e.Error IsNot Nothing Then
                    MessageBox.Show("Error, " + e.Error.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                CmbEtiquetas.DisplayMember = "Descriptor"
                CmbEtiquetas.ValueMember = "IdEtiqueta"
                ' Binding raises SelectedIndexChanged, which exits early because
                ' BackgroundWorker1Busy is still True.
                CmbEtiquetas.DataSource = Etiquetas

                ' A value exists only when the bound list has items; then the association's own
                ' label is selected, otherwise the combo is cleared.
                If CmbEtiquetas.SelectedValue <> Nothing Then
                    CmbEtiquetas.SelectedValue = assoc.IdEtiqueta
                Else
                    CmbEtiquetas.SelectedIndex = -1
                End If

                ' Attribute names are the result columns of the saved query; with no query the
                ' list stays empty.
                If assoc.Query <> Nothing Then
                    ListAtributos.Items.Clear()
                    For Each nombreAtributo As String In serviceMantenimiento.ConsultarAtributosSql(assoc.Query)
                        ListAtributos.Items.Add(nombreAtributo)
                    Next
                End If

                ListControls.Items.Clear()
                ' Only names are listed here; BtnAdicionar_Click exits on a plain string, so Add
                ' works only after worker 2 replaces these with typed objects.
                For Each textEtiqueta As TextoEtiquetaBE In assoc.Etiqueta.Textos
                    ListControls.Items.Add(textEtiqueta.Nombre)
                Next
                For Each cEtiqueta As CodigoEtiquetaBE In assoc.Etiqueta.Codigos
                    ListControls.Items.Add(cEtiqueta.Nombre)
                Next

                ListDetalle.Items.Clear()
                Dim itemDetalle As DAsociacionEtiquetaBE
                Dim myItem As MyListViewItem
                For Each itemDetalle In assoc.Detalle
                    myItem = New MyListViewItem
                    myItem.ValueItem = itemDetalle
                    myItem.Text = itemDetalle.Columna
                    myItem.SubItems.Add(itemDetalle.NombreObjeto)
                    Me.ListDetalle.Items.Add(myItem)
                Next

                ' Loads the full selected label so ListControls holds objects that the add logic
                ' can use.
                StartWorker2(CmbEtiquetas.SelectedValue)
            Catch ex As Exception
                ' Failures here are only written to debug output, so the form may stay partly
                ' filled.
                Debug.WriteLine(ex.Message)
            End Try
        Finally
            ' Runs even on failure, so combo selection events are never left blocked.
            BackgroundWorker1Busy = False
        End Try
    End Sub


    Private WithEvents BackgroundWorker2 As New BackgroundWorker
    ''' <summary>
    ''' Keeps only the latest request made while busy; an earlier pending id is overwritten.
    ''' </summary>
    Private PendingEtiqueta As Integer? = Nothing
    Sub StartWorker2(ByVal idEtiqueta As Integer)
        ' A request made while the worker is busy is kept and run once the worker completes.
        If BackgroundWorker2.IsBusy Then
            PendingEtiqueta = idEtiqueta
            Exit Sub
        End If

        BackgroundWorker2.RunWorkerAsync(idEtiqueta)
    End Sub

    ''' <summary>
    ''' This runs off the UI thread and only fetches the label; assoc is updated when it completes.
    ''' </summary>
    Private Sub BackgroundWorker2_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        Try
            ' The id passed to RunWorkerAsync by StartWorker2.
            Dim idEt As Integer = e.Argument
            Dim objEtiqueta As EtiquetaBE = serviceMantenimiento.ConsultarEtiqueta(idEt)

            e.Result = objEtiqueta
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
            Throw
        End Try
    End Sub

    Private Sub BackgroundWorker2_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles BackgroundWorker2.RunWorkerCompleted
        Try
            ' Cleared first, so after an error the control list stays empty.
            ListControls.Items.Clear()
            If e.Error IsNot Nothing Then
                MessageBox.Show("Error, " + e.Error.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Exit Try skips the rest of the block but not the pending check below.
                Exit Try
            End If
            Dim objEtiqueta As EtiquetaBE = e.Result
            ' assoc is changed here on the UI thread, never in DoWork.
            assoc.IdEtiqueta = objEtiqueta.IdEtiqueta
            assoc.Etiqueta = objEtiqueta
            For Each textEtiqueta As TextoEtiquetaBE In assoc.Etiqueta.Textos
                ListControls.Items.Add(textEtiqueta)
            Next
            For Each cEtiqueta As CodigoEtiquetaBE In assoc.Etiqueta.Codigos
                ListControls.Items.Add(cEtiqueta)
            Next
            ' Saves the new label choice through the open transaction.
            asociacionEtiquetaDAO.Update(assoc, connection)
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
        ' Replays the last selection made while the fetch ran, so the list ends up matching the
        ' combo.
        If PendingEtiqueta.HasValue Then
            Dim idPendiente As Integer = PendingEtiqueta.Value
            PendingEtiqueta = Nothing
            StartWorker2(idPendiente)
        End If
    End Sub

    ''' <summary>
    ''' Reloads the pairings from the database and rebuilds ListDetalle; used after every insert or
    ''' delete.
    ''' </summary>
    Private Sub ActualizarAsociaciones()
        Try
            ' Read on the form's connection, so rows written earlier in the same uncommitted
            ' transaction are included.
            assoc.Detalle = dAsociacionEtiquetaDAO.GetList(assoc.IdAsociacion, connection)
            ListDetalle.Items.Clear()

            Dim itemDetalle As DAsociacionEtiquetaBE
            Dim myItem As MyListViewItem
            For Each itemDetalle In assoc.Detalle
                myItem = New MyListViewItem
                myItem.ValueItem = itemDetalle
                myItem.Text = itemDetalle.Columna
                myItem.SubItems.Add(itemDetalle.NombreObjeto)

                Me.ListDetalle.Items.Add(myItem)
            Next
        Catch ex As Exception
            Debug.WriteLine("Error, " + ex.Message)
            ' Rethrown so the calling handler shows the message.
            Throw
        End Try
    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        Try
            ' If the commit fails the message is shown and the dialog stays open.
            transaction.Commit()
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            MessageBox.Show("Error, " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cancel_Button.Click
        Try
            ' The dialog closes even when the rollback fails.
            transaction.Rollback()
        Catch ex As Exception
            Debug.WriteLine("BtnCerrar_Click, " + ex.Message)
        Finally
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Closing by another route disposes both without an explicit commit or rollback here.
    ''' </summary>
    Private Sub EditLabelSettingsForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        If transaction IsNot Nothing Then transaction.Dispose()
        If connection IsNot Nothing Then connection.Dispose()
    End Sub

    Private Sub BtnQuery_Click(sender As Object, e As EventArgs) Handles BtnQuery.Click
        Try
            Dim dialog = New QueryBuilderDialog(assoc.Query)
            Dim result = dialog.ShowDialog
            dialog.Dispose()
            ' Nothing changes unless the dialog returns a value.
            If result <> Nothing Then
                assoc.Query = result
                ' The new query is saved before its columns are read.
                asociacionEtiquetaDAO.Update(assoc, connection)

                ListAtributos.Items.Clear()
                For Each nombreAtributo As String In serviceMantenimiento.ConsultarAtributosSql(result)
                    ListAtributos.Items.Add(nombreAtributo)
                Next

                ' Each pairing is keyed by itself, since one column may feed several controls.
                Dim config As New Hashtable()
                ' Starts with every current pairing as a deletion candidate.
                For Each myItem As MyListViewItem In ListDetalle.Items
                    Dim itemDetalle As DAsociacionEtiquetaBE = myItem.ValueItem
                    config.Add(itemDetalle, itemDetalle)
                Next
                ' Pairings whose column is still among the new attributes are dropped from the
                ' candidates. Example: pairings A to txt1 and B to cod1 with new attributes A and
                ' C leave only B to cod1 to delete.
                For Each attr As String In ListAtributos.Items
                    For Each myItem As MyListViewItem In ListDetalle.Items
                        Dim itemDetalle As DAsociacionEtiquetaBE = myItem.ValueItem
                        If itemDetalle.Columna = attr Then
                            config.Remove(itemDetalle)
                        End If
                    Next
                Next

                ' Deletes pairings whose column the new query no longer returns.
                For Each itemDetalle As DAsociacionEtiquetaBE In config.Values
                    dAsociacionEtiquetaDAO.Delete(itemDetalle, connection)
                Next

                ActualizarAsociaciones()
            End If
        Catch ex As Exception
            MessageBox.Show("Error, " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub CmbEtiquetas_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbEtiquetas.SelectedIndexChanged
        Try
            ' Ignores the events raised while worker 1 binds and positions the combo.
            If BackgroundWorker1Busy Then Exit Sub

            ' Choosing a different label deletes all pairings, because they refer to the old
            ' label's controls.
            If CmbEtiquetas.SelectedValue <> assoc.IdEtiqueta And CmbEtiquetas.SelectedValue <> Nothing Then
                dAsociacionEtiquetaDAO.DeleteAll(assoc.IdAsociacion, connection)
                ActualizarAsociaciones()
            End If

            ' Runs even when the label is unchanged, so the control list is refetched.
            StartWorker2(CmbEtiquetas.SelectedValue)
        Catch ex As Exception
            MessageBox.Show("Error, " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BtnAdicionar_Click(sender As Object, e As EventArgs) Handles BtnAdicionar.Click
        Try
            ' Needs both an attribute and a control selected.
            If ListAtributos.SelectedItem Is Nothing Or ListControls.SelectedItem Is Nothing Then Exit Sub

            Dim nombreAtributo As String = ListAtributos.SelectedItem
            Dim nombreControl As String = ""
            Dim tipoControl As String = ""

            ' Text controls are stored as type "T" and code controls as "C".
            If TypeOf (ListControls.SelectedItem) Is TextoEtiquetaBE Then
                Dim texto As TextoEtiquetaBE = ListControls.SelectedItem
                nombreControl = texto.Nombre
                tipoControl = "T"
            End If
            If TypeOf (ListControls.SelectedItem) Is CodigoEtiquetaBE Then
                Dim codigo As CodigoEtiquetaBE = ListControls.SelectedItem
                nombreControl = codigo.Nombre
                tipoControl = "C"
            End If
            ' Exits for plain name strings, which are neither type.
            If tipoControl = "" Then Exit Sub

            ' Built with Nothing as the first argument; the association id, column, control type
            ' and control name are passed in that order.
            Dim itemDetalle As New DAsociacionEtiquetaBE(Nothing, assoc.IdAsociacion, nombreAtributo, tipoControl,
                                                   nombreControl)
            dAsociacionEtiquetaDAO.Create(itemDetalle, connection, ctx.UserName)
            ActualizarAsociaciones()

            ' Re-evaluates the buttons; the control just paired now blocks Add.
            CheckAddAction()
        Catch ex As Exception
            MessageBox.Show("Error, " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BtnRemover_Click(sender As Object, e As EventArgs) Handles BtnRemover.Click
        Try
            If ListDetalle.SelectedItems.Count = 0 Then Exit Sub

            ' Only the first selected pairing is removed, even when several are selected.
            Dim myItem As MyListViewItem = ListDetalle.SelectedItems(0)

            dAsociacionEtiquetaDAO.Delete(CType(myItem.ValueItem, DAsociacionEtiquetaBE), connection)
            ActualizarAsociaciones()

            CheckAddAction()
        Catch ex As Exception
            MessageBox.Show("Error, " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ListAtributos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListAtributos.SelectedIndexChanged
        CheckAddAction()
    End Sub

    Private Sub ListControls_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListControls.SelectedIndexChanged
        CheckAddAction()
    End Sub


    ''' <summary>
    ''' Enables Remove when a pairing is selected, and Add only when an attribute and a control are
    ''' selected and that control is unpaired.
    ''' </summary>
    Private Sub CheckAddAction()
        BtnRemover.Enabled = ListDetalle.SelectedItems.Count > 0

        ' Or evaluates both sides; either empty selection disables Add.
        If ListAtributos.SelectedItem Is Nothing Or ListControls.SelectedItem Is Nothing Then
            BtnAdicionar.Enabled = False
        Else

            Dim nombreControl As String = ""
            If TypeOf (ListControls.SelectedItem) Is TextoEtiquetaBE Then
                Dim texto As TextoEtiquetaBE = ListControls.SelectedItem
                nombreControl = texto.Nombre
            End If
            If TypeOf (ListControls.SelectedItem) Is CodigoEtiquetaBE Then
                Dim codigo As CodigoEtiquetaBE = ListControls.SelectedItem
                nombreControl = codigo.Nombre
            End If

            ' Each control may be paired once, compared by name only, while an attribute may feed
            ' several controls. Example: if txt1 is already paired with column A, selecting txt1
            ' with any attribute disables Add.
            For Each item As MyListViewItem In ListDetalle.Items
                Dim itemDetalle As DAsociacionEtiquetaBE = item.ValueItem
                If itemDetalle.NombreObjeto = nombreControl Then
                    BtnAdicionar.Enabled = False
                    Exit Sub
                End If
            Next

            BtnAdicionar.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Only Remove depends on this list's selection.
    ''' </summary>
    Private Sub ListDetalle_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListDetalle.SelectedIndexChanged
        BtnRemover.Enabled = ListDetalle.SelectedItems.Count > 0
    End Sub
End Class
