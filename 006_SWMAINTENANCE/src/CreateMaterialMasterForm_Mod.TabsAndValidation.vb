' Lazily loads the tab data for one material master record and filters keystrokes in its stock,
' picking and packing boxes. Other parts of the form set the boolSeleccionar flags. Each tab
' switch then loads every flagged section for the id in _Row("MAI_ID") and clears that flag, so a
' section loads once until it is flagged again. The KeyPress handlers drop any key that
' Util.ValidateOnlyNumber rejects.
Partial Public Class CreateMaterialMasterForm_Mod
    Inherits System.Windows.Forms.Form
    Implements TorreVo.CCLIDatagridControl

#Region "Variables"
#End Region

#Region "Propiedades"
#End Region

#Region "Métodos"

#Region "Parcial"

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Sections load in a fixed order, and a flag is cleared only after its load returns. If
        ' one load throws, its flag and every later flag stay set, so those sections are tried
        ' again on the next tab change.
        Try
            If boolSeleccionarCodigos Then
                ' Codes and inventory convert the id with CDec, while the other sections use CLng.
                LoadCodes(CDec(_Row("MAI_ID")))
                boolSeleccionarCodigos = False
            End If

            If boolSeleccionarUnidadMedida Then
                LoadMeasureUnit(CLng(_Row("MAI_ID")))
                boolSeleccionarUnidadMedida = False
            End If

            If boolSeleccionarCaracteristicas Then
                LoadCaracteristics(CLng(_Row("MAI_ID")))
                boolSeleccionarCaracteristicas = False
            End If

            If boolSeleccionarMaximosMinimos Then
                LoadReplenishLocations(CLng(_Row("MAI_ID")))
                boolSeleccionarMaximosMinimos = False
            End If

            If boolSeleccionarItemInboundWorks Then
                LoadItemInboundWorks(CLng(_Row("MAI_ID")))
                boolSeleccionarItemInboundWorks = False
            End If

            If boolSeleccionarComponentes Then
                LoadComponents(CLng(_Row("MAI_ID")))
                boolSeleccionarComponentes = False
            End If

            If boolSeleccionarInventario Then
                LoadInventory(CDec(_Row("MAI_ID")))
                boolSeleccionarInventario = False
            End If

            If boolSeleccionarMovimiento Then
                LoadMovements(CLng(_Row("MAI_ID")))
                boolSeleccionarMovimiento = False
            End If

            If boolSeleccionarAuditoria Then
                LoadAuditory(CLng(_Row("MAI_ID")))
                boolSeleccionarAuditoria = False
            End If

            If boolSeleccionarConfiguracionInventario Then
                LoadConfiguracionInventario(CLng(_Row("MAI_ID")))
                boolSeleccionarConfiguracionInventario = False
            End If

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        Finally
            ' This runs after success or error and clears Cargando on these two grids.
            Me.CCLDatagridControlUnidadMedida.CCLDataGridView.Cargando = False
            Me.CCLDatagridControlConfiguracionInventario.CCLDataGridView.Cargando = False
        End Try

    End Sub
#End Region

#Region "Validaciones"

    Private Sub TxtStockMin_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtStockMin.KeyPress
        ' Setting Handled to True suppresses the typed key, so the box keeps only characters that
        ' ValidateOnlyNumber accepts. The four handlers below apply the same rule.
        e.Handled = Util.ValidateOnlyNumber(e.KeyChar)
    End Sub

    Private Sub TxtStockMax_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtStockMax.KeyPress
        e.Handled = Util.ValidateOnlyNumber(e.KeyChar)
    End Sub

    Private Sub TxtPickingMin_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPickingMin.KeyPress
        e.Handled = Util.ValidateOnlyNumber(e.KeyChar)
    End Sub

    Private Sub TxtPickingMax_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPickingMax.KeyPress
        e.Handled = Util.ValidateOnlyNumber(e.KeyChar)
    End Sub

    Private Sub TxtPacking_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPacking.KeyPress
        e.Handled = Util.ValidateOnlyNumber(e.KeyChar)
    End Sub
#End Region

#End Region

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs)
        ' Clears the form's changeTab flag.
        changeTab = False
    End Sub
End Class
