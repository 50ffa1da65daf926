' Declares a Windows Forms window's controls and state for the partial class EditTinInventories,
' plus the Dispose override that tears them down. Every control field is Friend WithEvents, so
' handlers using Handles clauses can attach to it and code in the same assembly can reach it.
' Dispose first releases the components container, then always defers to the base Form. Three
' private fields keep a SecurityContext, a TMT_OWNERS and a VMT_ITEMS_VO1 alongside the controls.
Imports BriviVia.SWInventory.ApplicationService.Interfaces
Imports FensaLia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditTinInventories
    Inherits System.Windows.Forms.Form

    'Form invalida a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally ensures MyBase.Dispose still runs and frees the window handle, even when
        ' disposing the container throws.
        Try
            ' The container is released only on an explicit Dispose call (disposing True), not
            ' during finalization. It is skipped when the form never created one and the field is
            ' still Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because the field is WithEvents, assigning a different Button to it moves any Handles-bound
    ''' handlers to the new instance and detaches them from the old one.
    ''' </summary>
    Friend WithEvents BtnFiltrarResultados As Button
    Friend WithEvents TxtPisoRS As TextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents TxtMdRS As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents TxtFlRS As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents TxtRefRS As TextBox
    Friend WithEvents TxtPaletaRS As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents PanelUsuariosTareas As Panel
    Friend WithEvents ListViewGruposC1 As ListView
    Friend WithEvents Panel10 As Panel
    Friend WithEvents Label5 As Label
    Friend WithEvents SplitContainer2 As SplitContainer
    Friend WithEvents PanelTareas As Panel
    Friend WithEvents ListViewSubTareasC1 As ListView
    Friend WithEvents Panel11 As Panel
    Friend WithEvents BtnRefrestOts As Button
    Friend WithEvents Label9 As Label
    ''' <summary>
    ''' Despite its Txt prefix this is a NumericUpDown, so its count is read from the Decimal Value
    ''' property, not from Text.
    ''' </summary>
    Friend WithEvents TxtConteoS1 As NumericUpDown
    Friend WithEvents Label6 As Label
    Friend WithEvents SplitContainer3 As SplitContainer
    Friend WithEvents PanelUbcSeleccionadas As Panel
    Friend WithEvents ListViewUbicacionesSt As ListView
    Friend WithEvents Panel20 As Panel
    Friend WithEvents TxtPairOddDst As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents TxtPlatformsDst As TextBox
    Friend WithEvents TlyPlatformsDst As Label
    Friend WithEvents TxtHeightDst As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents TxtColumnDst As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents Panel16 As Panel
    Friend WithEvents LblStatusUbSel As Label
    Friend WithEvents Panel24 As Panel
    Friend WithEvents Label10 As Label
    Friend WithEvents PanelUbcPendientes As Panel
    Friend WithEvents LsVwLocation As ListView
    Friend WithEvents Panel19 As Panel
    Friend WithEvents TxtDepthSrc As TextBox
    Friend WithEvents LblDepthSrc As Label
    Friend WithEvents TxtPairOddSrc As TextBox
    Friend WithEvents LblPairOddSrc As Label
    Friend WithEvents TxtPlatformSrc As TextBox
    Friend WithEvents LblPlatformsSrc As Label
    Friend WithEvents TxtHeightSrc As TextBox
    Friend WithEvents LblHeightSrc As Label
    Friend WithEvents TxtColumnSrc As TextBox
    Friend WithEvents LblColumnSrc As Label
    Friend WithEvents Panel17 As Panel
    Friend WithEvents LblStatusUbAlm As Label
    Friend WithEvents Panel15 As Panel
    Friend WithEvents Panel18 As Panel
    Friend WithEvents Label11 As Label
    Friend WithEvents TabControlDetalle As TabControl
    Friend WithEvents Panel4 As Panel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblFilterResults As System.Windows.Forms.Label
    Friend WithEvents CmbFilterResults As System.Windows.Forms.ComboBox
    Friend WithEvents PnlNavigator As System.Windows.Forms.Panel
    Friend WithEvents LblRange As System.Windows.Forms.Label
    Friend WithEvents BtnPreviousRange As System.Windows.Forms.Button
    Friend WithEvents BtnNextRange As System.Windows.Forms.Button
    Friend WithEvents BtnRefresh As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents TxtDepthDst As TextBox
    Friend WithEvents Label4 As Label

    ''' <summary>
    ''' Dim at class level makes these Private. They hold Nothing until assigned, so any code
    ''' reading them before then must allow for Nothing.
    ''' </summary>
    Dim ctx As SecurityContext
    Dim oOwner As TMT_OWNERS
    Dim oItem As VMT_ITEMS_VO1

End Class
