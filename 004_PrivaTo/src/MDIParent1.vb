' Hosts the MDI main window: when it loads it logs a shared security context in, and its menu
' items then open query and maintenance forms that are each given that context. Most menu items
' create a new non-modal child form inside this window on every click. The third-party interface
' and security items instead open modal dialogs that are disposed once closed. The layout items
' arrange or close the open children, and a reflection helper copies same-named property values
' from one object to another. Load runs before the menus can be used, so forms opened from them
' get ctx after the Login attempt.
Imports System.Reflection
Imports FensaLia

Public Class MDIParent1
    Private m_ChildFormNumber As Integer
    ''' <summary>
    ''' Created together with the window; every query form and dialog below is constructed with this
    ''' field, so they all work with whatever state Login left in it.
    ''' </summary>
    Private ctx As New SecurityContext
    Private ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance

#Region "Opciones de layout"
    ''' <summary>
    ''' Opens a blank, untitled child; setting MdiParent before Show makes it appear inside this
    ''' window's client area rather than as a separate top-level window.
    ''' </summary>
    Private Sub ShowNewForm(ByVal sender As Object, ByVal e As EventArgs) Handles NewWindowToolStripMenuItem.Click
        ' Create a new instance of the form to be created.
        Dim ChildForm As New System.Windows.Forms.Form
        ' Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me

        ' Incremented before use, so the first window is "Ventana 1"; it is never decremented, so
        ' after opening three windows and closing two the next one is still "Ventana 4".
        m_ChildFormNumber += 1
        ChildForm.Text = "Ventana " & m_ChildFormNumber

        ChildForm.Show()
    End Sub

    Private Sub StatusBarToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles StatusBarToolStripMenuItem.Click
        ' Copies the item's Checked state rather than flipping the strip, so the check mark and
        ' the strip's visibility stay in step.
        StatusStrip.Visible = StatusBarToolStripMenuItem.Checked
    End Sub

    ''' <summary>
    ''' The LayoutMdi calls rearrange only the children open at that moment; forms opened afterwards
    ''' take their default placement.
    ''' </summary>
    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CascadeToolStripMenuItem.Click
        LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub TileVerticalToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TileVerticalToolStripMenuItem.Click
        LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TileHorizontalToolStripMenuItem.Click
        LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub ArrangeIconsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ArrangeIconsToolStripMenuItem.Click
        ' ArrangeIcons affects only minimized children, lining up their icons along the bottom of
        ' the client area.
        LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CloseAllToolStripMenuItem.Click
        ' Close all child forms of the parent.
        For Each ChildForm As Form In Me.MdiChildren
            ' MdiChildren returns an array copy, so closing forms inside the loop does not disturb
            ' the enumeration; a child that cancels its FormClosing stays open.
            ChildForm.Close()
        Next
    End Sub
#End Region

    ''' <summary>
    ''' Builds owner, depot and plant records with fixed identifiers and passes them with user
    ''' credentials to ctx.Login before any menu can be used.
    ''' </summary>
    Private Sub MDIParent1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' A failure while building the records or logging in is only shown to the user; the window
        ' still opens, and menu forms are then created with ctx as the failed call left it.
        Try
            Dim owner As New TMT_OWNERS
            owner.OWN_ID = 86
            owner.OWN_UID = "12345678"
            owner.OWN_NAME = "PROPIETARIO A"
            Dim Depot As New TMT_DEPOTS
            Depot.DPT_ID = 70
            Depot.DPT_NAME = "MULTIP=LE 4"
            Depot.DPT_PLANT_ID = 20
            Depot.DPT_STATE = "A"
            Dim plant As New TMT_PLANTS
            plant.PLT_ID = 20
            plant.PLT_NAME = "MONTEVIDEO"
            Depot = New TMT_DEPOTS
            Depot.DPT_ID = 3
            Depot.DPT_NAME = "ALMACEN PRINCIPAL"
            Depot.DPT_PLANT_ID = 2
            Depot.DPT_STATE = "A"
            owner = New TMT_OWNERS
            owner.OWN_ID = 1
            owner.OWN_UID = "800000001-1"
            owner.OWN_NAME = "PROPIETARIO B"
            plant = New TMT_PLANTS
            plant.PLT_ID = 3
            plant.PLT_NAME = "MONTEVIDEO"
            ' Login receives Nothing as its third argument and the plant, depot and owner objects
            ' assigned last above: plant 3, depot 3 with plant 2, and owner 1.
            ctx.Login("usuario.demo", "<PASSWORD>", Nothing, plant, Depot, owner, "<APP_KEY>")
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try

    End Sub

#Region "Menu Items"
    ''' <summary>
    ''' Query forms follow one pattern: construct with ctx, make the form an MDI child, and show it
    ''' non-modally; each click opens a further instance even if one is already open.
    ''' </summary>
    Private Sub SeccionesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SeccionesToolStripMenuItem.Click

        Dim Frm As New QueryTlySectionsForm_Mod(ctx)
        Frm.MdiParent = Me
        Frm.Show()

    End Sub

    Private Sub PasillosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PasillosToolStripMenuItem.Click

        Dim Frm As New QueryTlyLanesForm_Mod(ctx)
        Frm.MdiParent = Me
        Frm.Show()

    End Sub

    Private Sub UbicacionesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UbicacionesToolStripMenuItem.Click

        Dim Frm As New QueryTlyRackPositionsForm_Mod(ctx)
        Frm.MdiParent = Me
        Frm.Show()

    End Sub

    Private Sub ÁreasDeMuellesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ÁreasDeMuellesToolStripMenuItem.Click

        Dim Frm As New QueryTlyPlatformsAreasForm_Mod(ctx)
        Frm.MdiParent = Me
        Frm.Show()

    End Sub

    Private Sub MuellesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MuellesToolStripMenuItem.Click

        Dim Frm As New QueryTlyPlatformsForm_Mod(ctx)
        Frm.MdiParent = Me
        Frm.Show()

    End Sub
    ''' <summary>
    ''' Wired to the entry-areas menu item despite its method name, and opens the input-areas query
    ''' form.
    ''' </summary>
    Private Sub AreasDePickingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AreasDeEntradaToolStripMenuItem.Click

        Dim Frm As New QueryTlyInputAreasForm_Mod(ctx)
        Frm.MdiParent = Me
        Frm.Show()

    End Sub

    ''' <summary>
    ''' Wired to the picking-areas menu item despite its method name, and opens the picking-areas
    ''' query form.
    ''' </summary>
    Private Sub AreasDeEntradaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AreasDePickingToolStripMenuItem.Click

        Dim Frm As New QueryTlyPickingAreasForm_Mod(ctx)
        Frm.MdiParent = Me
        Frm.Show()

    End Sub
    Private Sub AreasDeReposiciónToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AreasDeReposiciónToolStripMenuItem.Click

        Dim Frm As New QueryTlySupplyAreasForm_Mod(ctx)
        Frm.MdiParent = Me
        Frm.Show()

    End Sub

    Private Sub ÁreasDeTransitoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ÁreasDeTransitoToolStripMenuItem.Click

        Dim Frm As New QueryTlyTrafficAreasForm_Mod(ctx)
        Frm.MdiParent = Me
        Frm.Show()

    End Sub

    Private Sub RacksToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RacksToolStripMenuItem.Click

        Dim Frm As New QueryTlyRackTypesForm_Mod(ctx)
        Frm.MdiParent = Me
        Frm.Show()

    End Sub
    Private Sub PedidosDeEntradasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PedidosDeEntradasToolStripMenuItem.Click

        Dim Frm As New QueryTmtInboundTypesForm_Mod(ctx)
        Frm.MdiParent = Me
        Frm.Show()

    End Sub

    ''' <summary>
    ''' The Handles clause names the designer field spelled PeidosDeSalidaToolStripMenuItem;
    ''' renaming that menu item means updating this clause to match.
    ''' </summary>
    Private Sub PedidosDeSalidaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PeidosDeSalidaToolStripMenuItem.Click

        Dim Frm As New QueryTmtOutboundTypesForm_Mod(ctx)
        Frm.MdiParent = Me
        Frm.Show()

    End Sub

    Private Sub IncidentesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles IncidentesToolStripMenuItem.Click

        Dim Frm As New QueryTmtIncidentTypesForm_Mod(ctx)
        Frm.MdiParent = Me
        Frm.Show()

    End Sub

    Private Sub TerminalesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TerminalesToolStripMenuItem.Click

        Dim Frm As New QueryTmtTerminalTypesForm_Mod(ctx)
        Frm.MdiParent = Me
        Frm.Show()

    End Sub
    Private Sub TipoDeItemToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TipoDeItemToolStripMenuItem.Click

        Dim Frm As New QueryTmtItemTypesForm_Mod(ctx)
        Frm.MdiParent = Me
        Frm.Show()

    End Sub

    Private Sub CajasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CajasToolStripMenuItem.Click

        Dim Frm As New QueryTmtCasesTypesForm_Mod(ctx)
        Frm.MdiParent = Me
        Frm.Show()

    End Sub
    Private Sub UnidadesDeMedidaToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles UnidadesDeMedidaToolStripMenuItem1.Click

        Dim Frm As New QueryTinUomsForm_Mod(ctx)
        Frm.MdiParent = Me
        Frm.Show()

    End Sub

    Private Sub ListasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ListasToolStripMenuItem.Click

        Dim Frm As New QueryTmtItemListForm_Mod(ctx)
        Frm.MdiParent = Me
        Frm.Show()

    End Sub

    Private Sub ValoresDeListaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ValoresDeListaToolStripMenuItem.Click

        Dim Frm As New QueryTmtItemListValuesForm_Mod(ctx)
        Frm.MdiParent = Me
        Frm.Show()

    End Sub
    Private Sub PaisesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PaisesToolStripMenuItem.Click

        Dim Frm As New QueryTmtCountriesForm_Mod(ctx)
        Frm.MdiParent = Me
        Frm.Show()

    End Sub

    Private Sub DepartamentosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DepartamentosToolStripMenuItem.Click

        Dim Frm As New QueryTmtDepartmentsForm_Mod(ctx)
        Frm.MdiParent = Me
        Frm.Show()

    End Sub


    Private Sub CiudadesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CiudadesToolStripMenuItem.Click

        Dim Frm As New QueryTmtCitiesForm_Mod(ctx)
        Frm.MdiParent = Me
        Frm.Show()

    End Sub
    Private Sub InstalacionesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InstalacionesToolStripMenuItem.Click

        Dim Frm As New QueryTmtPlantsForm_Mod(ctx)
        Frm.MdiParent = Me
        Frm.Show()


    End Sub

    Private Sub AlmacenesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AlmacenesToolStripMenuItem.Click

        Dim Frm As New QueryTmtDepotsForm_Mod(ctx)
        Frm.MdiParent = Me
        Frm.Show()

    End Sub

    Private Sub ImpresorasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImpresorasToolStripMenuItem.Click

        Dim Frm As New QueryTmtPrintersForm_Mod(ctx)
        Frm.MdiParent = Me
        Frm.Show()


    End Sub
    Private Sub ImpresorasUsuariosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImpresorasUsuariosToolStripMenuItem.Click

        Dim Frm As New QueryTmtPrinterUsersForm_Mod(ctx)
        Frm.MdiParent = Me
        Frm.Show()


    End Sub
    Private Sub TerminalesToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles TerminalesToolStripMenuItem1.Click

        Dim Frm As New QueryTmtTerminalsForm_Mod(ctx)
        Frm.MdiParent = Me
        Frm.Show()


    End Sub

#Region "Terceros"
    ''' <summary>
    ''' Interface windows open modally and block the main window until closed; Using disposes them
    ''' when ShowDialog returns, which a closed modal form does not do by itself.
    ''' </summary>
    Private Sub InterfazClientesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InterfazClientesToolStripMenuItem.Click
        Using customer As New InterfaceCustomersMDI(ctx)
            customer.ShowDialog()
        End Using
    End Sub


    Private Sub InterfazTiendasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InterfazTiendasToolStripMenuItem.Click
        Using stores As New InterfaceStoresMDI(ctx)
            stores.ShowDialog()
        End Using
    End Sub
    Private Sub TiendasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TiendasToolStripMenuItem.Click

        Dim Frm As New QueryTmtStoresForm_Mod(ctx)
        Frm.MdiParent = Me
        Frm.Show()


    End Sub
    Private Sub ClientesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClientesToolStripMenuItem.Click

        Dim Frm As New QueryTmtCustomersForm_Mod(ctx)
        Frm.MdiParent = Me
        Frm.Show()


    End Sub

    Private Sub ProveedoresToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ProveedoresToolStripMenuItem.Click

        Dim Frm As New QueryTmtProvidersForm_Mod(ctx)
        Frm.MdiParent = Me
        Frm.Show()


    End Sub

    Private Sub PropietariosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PropietariosToolStripMenuItem.Click

        Dim Frm As New QueryTmtOwnersForm_Mod(ctx)
        Frm.MdiParent = Me
        Frm.Show()


    End Sub
    Private Sub TransportadorasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TransportadorasToolStripMenuItem.Click

        Dim Frm As New QueryTmtCarriersForm_Mod(ctx)
        Frm.MdiParent = Me
        Frm.Show()


    End Sub
#End Region

    Private Sub RegistroVehiculosToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles RegistroVehiculosToolStripMenuItem.Click

        Dim Frm As New QueryTmtTrafficControlForm_Mod(ctx)
        Frm.MdiParent = Me
        Frm.Show()

    End Sub

    Private Sub ConductoresToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConductoresToolStripMenuItem.Click

        Dim Frm As New QueryTmtTruckersForm_Mod(ctx)
        Frm.MdiParent = Me
        Frm.Show()


    End Sub

    Private Sub UsuariosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UsuariosToolStripMenuItem.Click

        ' Both security windows are modal and disposed on return, like the interface dialogs, so
        ' only one of them can be open at a time.
        Using securityUsers As New SecurityFormBasic(ctx)
            securityUsers.ShowDialog()
        End Using
    End Sub

    Private Sub UsuariosRolesYRecursosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UsuariosRolesYRecursosToolStripMenuItem.Click
        Using security As New SecurityFormAdvanced(ctx)
            security.ShowDialog()
        End Using
    End Sub
    Private Sub UsuariosTiposTareasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UsuariosTiposTareasToolStripMenuItem.Click

        Dim Frm As New QueryTmtTaskTypesUsersForm_Mod(ctx)
        Frm.MdiParent = Me
        Frm.Show()


    End Sub

    Private Sub ConfiguraciónToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConfiguraciónToolStripMenuItem.Click
        ' Throw with no operand rethrows the same exception with its original stack trace, so the
        ' error still leaves the click handler as if there were no Try.
        Try
            Dim Frm As New QueryTmtTaskTypesConfigForm_Mod(ctx)
            Frm.MdiParent = Me
            Frm.Show()
        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

    Private Sub OptionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OptionsToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Copies public property values from src into dst by name and returns dst itself, not a new
    ''' object. For each readable source property whose type name lacks "Collection", it scans every
    ''' destination property and assigns the value to each writable one with the same name. The cost
    ''' grows with the number of source properties times destination properties.
    ''' </summary>
    Private Function CopyObject(ByVal src As Object, ByVal dst As Object) As Object

        Dim srcProps As PropertyInfo() = src.[GetType]().GetProperties()
        Dim destProps As PropertyInfo() = dst.[GetType]().GetProperties()
        For Each s As PropertyInfo In srcProps

            ' The filter checks only the type's name: an ObservableCollection`1 property is
            ' skipped, but a List`1 property is copied, so both objects then hold the same list
            ' reference. And evaluates both sides.
            If s.CanRead And Not s.PropertyType.Name.Contains("Collection") Then
                For Each d As PropertyInfo In destProps

                    ' Names are compared with =, which is case-sensitive under the default binary
                    ' Option Compare, so "Name" matches "Name" but not "NAME".
                    If (s.Name = d.Name) AndAlso (d.CanWrite) Then
                        Try
                            ' Failures are swallowed, such as SetValue rejecting an Integer value
                            ' for a String property, or GetValue on an indexed property that needs
                            ' index arguments; that property keeps its old value and copying
                            ' continues.
                            d.SetValue(dst, s.GetValue(src, Nothing), Nothing)
                        Catch
                        End Try
                    End If
                Next
            End If
        Next

        Return dst
    End Function

    ''' <summary>
    ''' Opens the customer-categories query, a type without the _Mod suffix, as a non-modal MDI
    ''' child given ctx, like the other query forms.
    ''' </summary>
    Private Sub CategoriaClientesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CategoriaClientesToolStripMenuItem.Click
        Dim Frm As New QueryTmtCustomersCategoriesForm(ctx)
        Frm.MdiParent = Me
        Frm.Show()
    End Sub
End Class
