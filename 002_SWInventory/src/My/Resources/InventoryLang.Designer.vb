Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Class InventoryLang
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("SWInventory.InventoryLang", GetType(InventoryLang).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Aceptar.
        '''</summary>
        Friend Shared ReadOnly Property AppAcceptBtn() As String
            Get
                Return ResourceManager.GetString("AppAcceptBtn", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Cancelar.
        '''</summary>
        Friend Shared ReadOnly Property AppCancelBtn() As String
            Get
                Return ResourceManager.GetString("AppCancelBtn", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Cerrar.
        '''</summary>
        Friend Shared ReadOnly Property AppCloseBtn() As String
            Get
                Return ResourceManager.GetString("AppCloseBtn", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Contraer.
        '''</summary>
        Friend Shared ReadOnly Property AppCollapseBtn() As String
            Get
                Return ResourceManager.GetString("AppCollapseBtn", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Borrar.
        '''</summary>
        Friend Shared ReadOnly Property AppDeleteTls() As String
            Get
                Return ResourceManager.GetString("AppDeleteTls", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Alerta.
        '''</summary>
        Friend Shared ReadOnly Property AppMsgBoxAlertTitle() As String
            Get
                Return ResourceManager.GetString("AppMsgBoxAlertTitle", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a ¿Está seguro(a) de ejecutar esta acción?.
        '''</summary>
        Friend Shared ReadOnly Property AppMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("AppMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Editar.
        '''</summary>
        Friend Shared ReadOnly Property AppNewTls() As String
            Get
                Return ResourceManager.GetString("AppNewTls", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Abrir.
        '''</summary>
        Friend Shared ReadOnly Property AppOpenTls() As String
            Get
                Return ResourceManager.GetString("AppOpenTls", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Imprimir.
        '''</summary>
        Friend Shared ReadOnly Property AppPrintBtn() As String
            Get
                Return ResourceManager.GetString("AppPrintBtn", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Refrescar.
        '''</summary>
        Friend Shared ReadOnly Property AppRefreshBtn() As String
            Get
                Return ResourceManager.GetString("AppRefreshBtn", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Registros:.
        '''</summary>
        Friend Shared ReadOnly Property AppRowCountLbl() As String
            Get
                Return ResourceManager.GetString("AppRowCountLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Guardar.
        '''</summary>
        Friend Shared ReadOnly Property AppSaveBtn() As String
            Get
                Return ResourceManager.GetString("AppSaveBtn", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Buscar.
        '''</summary>
        Friend Shared ReadOnly Property AppSearchBtn() As String
            Get
                Return ResourceManager.GetString("AppSearchBtn", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Seleccionar.
        '''</summary>
        Friend Shared ReadOnly Property AppSelectBtn() As String
            Get
                Return ResourceManager.GetString("AppSelectBtn", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Visualizar.
        '''</summary>
        Friend Shared ReadOnly Property AppViewTls() As String
            Get
                Return ResourceManager.GetString("AppViewTls", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Número de Registros.
        '''</summary>
        Friend Shared ReadOnly Property Ddl100ValuesName() As String
            Get
                Return ResourceManager.GetString("Ddl100ValuesName", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Número de Registros.
        '''</summary>
        Friend Shared ReadOnly Property Ddl200ValuesName() As String
            Get
                Return ResourceManager.GetString("Ddl200ValuesName", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Número de Registros.
        '''</summary>
        Friend Shared ReadOnly Property Ddl50ValuesName() As String
            Get
                Return ResourceManager.GetString("Ddl50ValuesName", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Todos.
        '''</summary>
        Friend Shared ReadOnly Property DdlAllValuesName() As String
            Get
                Return ResourceManager.GetString("DdlAllValuesName", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a *.
        '''</summary>
        Friend Shared ReadOnly Property DdlFirstValueId() As String
            Get
                Return ResourceManager.GetString("DdlFirstValueId", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Sel.
        '''</summary>
        Friend Shared ReadOnly Property DdlFirstValueName() As String
            Get
                Return ResourceManager.GetString("DdlFirstValueName", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Especificaciones.
        '''</summary>
        Friend Shared ReadOnly Property Especifiaciones() As String
            Get
                Return ResourceManager.GetString("Especifiaciones", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Aplicar Filtros.
        '''</summary>
        Friend Shared ReadOnly Property LblFilterResults() As String
            Get
                Return ResourceManager.GetString("LblFilterResults", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Conteo.
        '''</summary>
        Friend Shared ReadOnly Property TinInventoriesCountsLbl() As String
            Get
                Return ResourceManager.GetString("TinInventoriesCountsLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Fecha final.
        '''</summary>
        Friend Shared ReadOnly Property TinInventoriesDateEndLbl() As String
            Get
                Return ResourceManager.GetString("TinInventoriesDateEndLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Fecha Inicial.
        '''</summary>
        Friend Shared ReadOnly Property TinInventoriesDateStartLbl() As String
            Get
                Return ResourceManager.GetString("TinInventoriesDateStartLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Descripción.
        '''</summary>
        Friend Shared ReadOnly Property TinInventoriesDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TinInventoriesDescriptionLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Nombre.
        '''</summary>
        Friend Shared ReadOnly Property TinInventoriesNameLbl() As String
            Get
                Return ResourceManager.GetString("TinInventoriesNameLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Notas.
        '''</summary>
        Friend Shared ReadOnly Property TinInventoriesNotesLbl() As String
            Get
                Return ResourceManager.GetString("TinInventoriesNotesLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Estado.
        '''</summary>
        Friend Shared ReadOnly Property TinInventoriesStateLbl() As String
            Get
                Return ResourceManager.GetString("TinInventoriesStateLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Estado:.
        '''</summary>
        Friend Shared ReadOnly Property TinInventoriesStatesLbl() As String
            Get
                Return ResourceManager.GetString("TinInventoriesStatesLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Fechas de Verificación.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsChkDatesLb() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsChkDatesLb", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Creada a partir del.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsCreatedBeginLb() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsCreatedBeginLb", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Creación.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsCreatedDateLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsCreatedDateLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Creada hasta el.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsCreatedEndLb() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsCreatedEndLb", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Creada en:.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsCreatedOnLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsCreatedOnLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Descripción.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsDescriptionLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a EAN13.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsEan13Lbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsEan13Lbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a No se pudo guardar cambios del Ítem.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsEditedAlert() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsEditedAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Edición de Ítems.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsEditPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsEditPathMenuLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Fecha de Expiración.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsExpiryDateLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsExpiryDateLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Espec.Descripción 1:.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsField1Lbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsField1Lbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Valor Espec. 1.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsField1ValueLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsField1ValueLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Espec.Descripción 2.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsField2Lbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsField2Lbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Valor Espec. 2.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsField2ValueLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsField2ValueLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Valor Espec. 3.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsField3ValueLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsField3ValueLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Valor Espec. 4.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsField4ValueLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsField4ValueLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Valor Espec. 5.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsField5ValueLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsField5ValueLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Fechas.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsGrpDatesLb() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsGrpDatesLb", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Lote.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsLotLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsLotLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Foto.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsLpnCodeLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsLpnCodeLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Ubicación:.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsLpnLocationLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsLpnLocationLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Código LPN.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsLpnLotLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsLpnLotLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Estado del LPN.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsLpnStateLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsLpnStateLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a ¿Desea activar el registro?.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a ¿Desea desactivar el registro?.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a No está bien definido el elemento.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a TinLpnItems.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsNameFrm() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsNameFrm", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Ítems de Pallets.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsPathMenuLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Cantidad Disponible.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsQtyAvailableLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsQtyAvailableLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Cantidad en Reserva.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsQtyBookingLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsQtyBookingLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Cantidad Unidades:.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsQtyLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsQtyLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Parámetros seleccionados.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsSelectGrp() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsSelectGrp", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Selección.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsSelectLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsSelectLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Serial.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsSerialLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsSerialLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Número de Parte:.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsSku2Lbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsSku2Lbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Sku:.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsSkuLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsSkuLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Especificaciones.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsSpecsGrp() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsSpecsGrp", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a General.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsTabGeneralLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsTabGeneralLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Conteo de Inventario.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsTabInventoryLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsTabInventoryLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Selección Ítems.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsTabSelectLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsTabSelectLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Especificaciones.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsTabSpecsLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsTabSpecsLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Editar Ítem.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsTitleEditLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a No esta definido el Pallet.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsUpdateErr001Alert() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsUpdateErr001Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a No esta definido el Pallet.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsUpdateErr002Alert() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsUpdateErr002Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Peso Bruto.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsWeightLb() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsWeightLb", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Peso:.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemsWeightLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsWeightLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Ubicación Código:.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnLocationCodeLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnLocationCodeLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Generar Empaques.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnsGenerateFrmLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnsGenerateFrmLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Cabecera.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnsGenerateHeaderGroupGrp() As String
            Get
                Return ResourceManager.GetString("TinLpnsGenerateHeaderGroupGrp", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Initial LPN State.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnsGenerateLpnStateLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnsGenerateLpnStateLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El LPN type debe de estar definido.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnsGenerateLpnTypeAlert() As String
            Get
                Return ResourceManager.GetString("TinLpnsGenerateLpnTypeAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a LPN Type:.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnsGenerateLpnTypeLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnsGenerateLpnTypeLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar to ¿Desea crear:.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnsGenerateMsgBoxConfirmCreateAlert() As String
            Get
                Return ResourceManager.GetString("TinLpnsGenerateMsgBoxConfirmCreateAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Pallets creados exitosamente..
        '''</summary>
        Friend Shared ReadOnly Property TinLpnsGenerateMsgBoxCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TinLpnsGenerateMsgBoxCreatedAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La cantidad no esta bien definido.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnsGenerateMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TinLpnsGenerateMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Generar Inventario de Pallets.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnsGeneratePathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnsGeneratePathMenuLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Este numero de pallets sera generado.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnsGenerateQtyAlert() As String
            Get
                Return ResourceManager.GetString("TinLpnsGenerateQtyAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Cantidad:.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnsGenerateQtyLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnsGenerateQtyLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Generar Pallets.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnsGenerateTitleGenerateLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnsGenerateTitleGenerateLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Cantidad Interfaz:.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnsInterfaceCILbl() As String
            Get
                Return ResourceManager.GetString("TinLpnsInterfaceCILbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Cantidad Original:.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnsInterfaceOILbl() As String
            Get
                Return ResourceManager.GetString("TinLpnsInterfaceOILbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a ¿Está seguro(a) de crear el nuevo LPN?.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnsMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TinLpnsMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a No está bien definido el elemento.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnsMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TinLpnsMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El estado no esta definido.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnsRackPositionStateAlert() As String
            Get
                Return ResourceManager.GetString("TinLpnsRackPositionStateAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Inicial.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnsStateAlert() As String
            Get
                Return ResourceManager.GetString("TinLpnsStateAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El Tipo de Pallet debe de estar definido.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnsTypeAlert() As String
            Get
                Return ResourceManager.GetString("TinLpnsTypeAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La posición no esta bien definida.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnsUpdatePositionAlert() As String
            Get
                Return ResourceManager.GetString("TinLpnsUpdatePositionAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a ¿Desea guardar la posición del Pallet, #?.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnUpdatePositionConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TinLpnUpdatePositionConfirmAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a TinReplenish.
        '''</summary>
        Friend Shared ReadOnly Property TinReplenishFrm() As String
            Get
                Return ResourceManager.GetString("TinReplenishFrm", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Pallets seleccionados:.
        '''</summary>
        Friend Shared ReadOnly Property TinReplenishLpnSelectedLbl() As String
            Get
                Return ResourceManager.GetString("TinReplenishLpnSelectedLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Cantidad pallets:.
        '''</summary>
        Friend Shared ReadOnly Property TinReplenishQtySelectedLbl() As String
            Get
                Return ResourceManager.GetString("TinReplenishQtySelectedLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Rango Porcetaje:.
        '''</summary>
        Friend Shared ReadOnly Property TinReplenishRangePercentLbl() As String
            Get
                Return ResourceManager.GetString("TinReplenishRangePercentLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Pallets de Reabastecimiento.
        '''</summary>
        Friend Shared ReadOnly Property TinReplenishTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TinReplenishTitleQueryLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Nombre.
        '''</summary>
        Friend Shared ReadOnly Property TinUomsNameLbl() As String
            Get
                Return ResourceManager.GetString("TinUomsNameLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Nombre.
        '''</summary>
        Friend Shared ReadOnly Property TlyLanesNameLbl() As String
            Get
                Return ResourceManager.GetString("TlyLanesNameLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Código de Ubicación:.
        '''</summary>
        Friend Shared ReadOnly Property TlyLocationCodeLbl() As String
            Get
                Return ResourceManager.GetString("TlyLocationCodeLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Descripción.
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionDescriptionLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Características.
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsCharacteristicsLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsCharacteristicsLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Rack Index.
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsCodeLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsCodeLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Index.
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsColIValue() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsColIValue", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Pair.
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsColPValue() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsColPValue", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Columna:.
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsColumnLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsColumnLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Profundidad:.
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsDepthLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsDepthLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Descripción.
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsDescriptionLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Altura:.
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsHeightLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsHeightLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Rack.
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Par/Impar:.
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsPairOddLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsPairOddLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Cantidad de Pallets:.
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsQuantityLpnsLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsQuantityLpnsLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Estado:.
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsStateLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsStateLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Estantería.
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsTypeRackPositionsAValue() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsTypeRackPositionsAValue", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Tipos Estanterias:.
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsTypeRackPositionsLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsTypeRackPositionsLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Perchero.
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsTypeRackPositionsPValue() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsTypeRackPositionsPValue", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Nombre.
        '''</summary>
        Friend Shared ReadOnly Property TlySectionsNameLbl() As String
            Get
                Return ResourceManager.GetString("TlySectionsNameLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Predeterminado.
        '''</summary>
        Friend Shared ReadOnly Property TmtItemsDefaultLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsDefaultLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Descripción.
        '''</summary>
        Friend Shared ReadOnly Property TmtItemsDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsDescriptionLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Buscar.
        '''</summary>
        Friend Shared ReadOnly Property TmtItemsFindLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsFindLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Buscar Ítems.
        '''</summary>
        Friend Shared ReadOnly Property TmtItemsFindPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsFindPathMenuLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a type.
        '''</summary>
        Friend Shared ReadOnly Property TmtItemsItemTypeLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsItemTypeLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a TmtItems.
        '''</summary>
        Friend Shared ReadOnly Property TmtItemsNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtItemsNameFrm", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Nombre.
        '''</summary>
        Friend Shared ReadOnly Property TmtItemsNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsNameLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Seleccionar.
        '''</summary>
        Friend Shared ReadOnly Property TmtItemSpecsListValue() As String
            Get
                Return ResourceManager.GetString("TmtItemSpecsListValue", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Escribir.
        '''</summary>
        Friend Shared ReadOnly Property TmtItemSpecsTextValue() As String
            Get
                Return ResourceManager.GetString("TmtItemSpecsTextValue", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Cantidad Max:.
        '''</summary>
        Friend Shared ReadOnly Property TmtItemsPickingMaxLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsPickingMaxLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Cantidad Min.
        '''</summary>
        Friend Shared ReadOnly Property TmtItemsPickingMinLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsPickingMinLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Plu:.
        '''</summary>
        Friend Shared ReadOnly Property TmtItemsPLULbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsPLULbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Número de Parte:.
        '''</summary>
        Friend Shared ReadOnly Property TmtItemsSku2Lbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsSku2Lbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a SKU:.
        '''</summary>
        Friend Shared ReadOnly Property TmtItemsSkuLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsSkuLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El tipo de especificación 1 tipo lista debe de estar definido.
        '''</summary>
        Friend Shared ReadOnly Property TmtItemsSpec1DdlAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsSpec1DdlAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Debes de digitar la descripción de la especificación 1.
        '''</summary>
        Friend Shared ReadOnly Property TmtItemsSpec1TxtAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsSpec1TxtAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El tipo de especificación 2 tipo lista debe de estar definido.
        '''</summary>
        Friend Shared ReadOnly Property TmtItemsSpec2DdlAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsSpec2DdlAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Debes de digitar la descripción de la especificación 2.
        '''</summary>
        Friend Shared ReadOnly Property TmtItemsSpec2TxtAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsSpec2TxtAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El tipo de especificación 3 tipo lista debe de estar definido.
        '''</summary>
        Friend Shared ReadOnly Property TmtItemsSpec3DdlAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsSpec3DdlAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Debes de digitar la descripción de la especificación 3.
        '''</summary>
        Friend Shared ReadOnly Property TmtItemsSpec3TxtAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsSpec3TxtAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El tipo de especificación 4 tipo lista debe de estar definido.
        '''</summary>
        Friend Shared ReadOnly Property TmtItemsSpec4DdlAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsSpec4DdlAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Debes de digitar la descripción de la especificación 4.
        '''</summary>
        Friend Shared ReadOnly Property TmtItemsSpec4TxtAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsSpec4TxtAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El tipo de especificación 5 tipo lista debe de estar definido.
        '''</summary>
        Friend Shared ReadOnly Property TmtItemsSpec5DdlAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsSpec5DdlAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Debes de digitar la descripción de la especificación 5.
        '''</summary>
        Friend Shared ReadOnly Property TmtItemsSpec5TxtAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsSpec5TxtAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Estado.
        '''</summary>
        Friend Shared ReadOnly Property TmtItemsStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsStateLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Tipo:.
        '''</summary>
        Friend Shared ReadOnly Property TmtItemsTypeItemLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsTypeItemLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Entradas:.
        '''</summary>
        Friend Shared ReadOnly Property TmtItemsUomInputsLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsUomInputsLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Salidas:.
        '''</summary>
        Friend Shared ReadOnly Property TmtItemsUomOutputsLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsUomOutputsLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Unidad Principal:.
        '''</summary>
        Friend Shared ReadOnly Property TmtItemsUomPrNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsUomPrNameLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Unidad Secundaria:.
        '''</summary>
        Friend Shared ReadOnly Property TmtItemsUomScNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsUomScNameLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Rastreo:.
        '''</summary>
        Friend Shared ReadOnly Property TmtItemsUomTrackingLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsUomTrackingLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar to Rango:.
        '''</summary>
        Friend Shared ReadOnly Property TmtItemsVo1RangeLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsVo1RangeLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Buscar.
        '''</summary>
        Friend Shared ReadOnly Property TmtOwnersFindLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnersFindLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Nombre de Propietario.
        '''</summary>
        Friend Shared ReadOnly Property TmtOwnersNameFieldLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnersNameFieldLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a TmtOwners.
        '''</summary>
        Friend Shared ReadOnly Property TmtOwnersNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtOwnersNameFrm", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Nombre:.
        '''</summary>
        Friend Shared ReadOnly Property TmtOwnersNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnersNameLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Estado:.
        '''</summary>
        Friend Shared ReadOnly Property TmtOwnersStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnersStateLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a ID:.
        '''</summary>
        Friend Shared ReadOnly Property TmtOwnersUidLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnersUidLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a No.
        '''</summary>
        Friend Shared ReadOnly Property TmtReplenishChkNLbl() As String
            Get
                Return ResourceManager.GetString("TmtReplenishChkNLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Si.
        '''</summary>
        Friend Shared ReadOnly Property TmtReplenishChkYLbl() As String
            Get
                Return ResourceManager.GetString("TmtReplenishChkYLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Incluir Tareas:.
        '''</summary>
        Friend Shared ReadOnly Property TmtReplenishIncludeTaskLbl() As String
            Get
                Return ResourceManager.GetString("TmtReplenishIncludeTaskLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Code.
        '''</summary>
        Friend Shared ReadOnly Property TmtTaskIdLbl() As String
            Get
                Return ResourceManager.GetString("TmtTaskIdLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Estado:.
        '''</summary>
        Friend Shared ReadOnly Property TmtTaskStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtTaskStateLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El código de la ubicación destino selecciona debe de estar definido.
        '''</summary>
        Friend Shared ReadOnly Property TmtTransfersLpnsCodeDestination2Alert() As String
            Get
                Return ResourceManager.GetString("TmtTransfersLpnsCodeDestination2Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El código de la ubicación destino debe de estar definido.
        '''</summary>
        Friend Shared ReadOnly Property TmtTransfersLpnsCodeDestinationAlert() As String
            Get
                Return ResourceManager.GetString("TmtTransfersLpnsCodeDestinationAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El código de la ubicación origen selecciona debe de estar definido.
        '''</summary>
        Friend Shared ReadOnly Property TmtTransfersLpnsCodeSource2Alert() As String
            Get
                Return ResourceManager.GetString("TmtTransfersLpnsCodeSource2Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El código de la ubicación origen debe de estar definido.
        '''</summary>
        Friend Shared ReadOnly Property TmtTransfersLpnsCodeSourceAlert() As String
            Get
                Return ResourceManager.GetString("TmtTransfersLpnsCodeSourceAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El elemento no está bien definido para la transferencia..
        '''</summary>
        Friend Shared ReadOnly Property TmtTransfersMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtTransfersMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Detalle de Ítems.
        '''</summary>
        Friend Shared ReadOnly Property VinDetailItemsTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("VinDetailItemsTitleQueryLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Detalle de Pallets.
        '''</summary>
        Friend Shared ReadOnly Property VinDetailLpnsTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("VinDetailLpnsTitleQueryLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Desuscribir Pallets Seleccionados.
        '''</summary>
        Friend Shared ReadOnly Property VinListLpnVo1UnsuscribeAllLpn() As String
            Get
                Return ResourceManager.GetString("VinListLpnVo1UnsuscribeAllLpn", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a ¿Está seguro(a) que desea desuscribir los LPN seleccionados.
        '''</summary>
        Friend Shared ReadOnly Property VinListLpnVo1UnsuscribeAllLpnDoIt() As String
            Get
                Return ResourceManager.GetString("VinListLpnVo1UnsuscribeAllLpnDoIt", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a ¿Está seguro(a) que desea desuscribir el LPN?.
        '''</summary>
        Friend Shared ReadOnly Property VinListLpnVo1UnsuscribeLpnDoIt() As String
            Get
                Return ResourceManager.GetString("VinListLpnVo1UnsuscribeLpnDoIt", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a No hay pallets con los parámetros definidos.
        '''</summary>
        Friend Shared ReadOnly Property VinListViewLpnsNothingLbl() As String
            Get
                Return ResourceManager.GetString("VinListViewLpnsNothingLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a ¿Esta seguro(a) de imprimir la información del LPN?.
        '''</summary>
        Friend Shared ReadOnly Property VinListVo1ConfirmAlert() As String
            Get
                Return ResourceManager.GetString("VinListVo1ConfirmAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El elemento no es un LPN.
        '''</summary>
        Friend Shared ReadOnly Property VinListVo1NotLpnAlert() As String
            Get
                Return ResourceManager.GetString("VinListVo1NotLpnAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El pallet seleccionado no esta bien definido o no tiene permiso para ser impreso.
        '''</summary>
        Friend Shared ReadOnly Property VinListVo1NotPrintAlert() As String
            Get
                Return ResourceManager.GetString("VinListVo1NotPrintAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El elemento no está bien definido como LPN.
        '''</summary>
        Friend Shared ReadOnly Property VinListVo1NotValidAlert() As String
            Get
                Return ResourceManager.GetString("VinListVo1NotValidAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Pallet impreso con exito.
        '''</summary>
        Friend Shared ReadOnly Property VinListVo1PrintAlert() As String
            Get
                Return ResourceManager.GetString("VinListVo1PrintAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Cerrar Interfaz.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsCloseInterfazTls() As String
            Get
                Return ResourceManager.GetString("VinLpnsCloseInterfazTls", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Abrir Interfaz.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsOpenInterfazTls() As String
            Get
                Return ResourceManager.GetString("VinLpnsOpenInterfazTls", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Desuscribir.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsUnsuscribreLpnTls() As String
            Get
                Return ResourceManager.GetString("VinLpnsUnsuscribreLpnTls", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Clasificación:.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1ClassificationLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1ClassificationLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Foto:.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1CodeLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1CodeLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Contraer.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1CollapseBtn() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1CollapseBtn", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Propiedad.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1ColumnPropertyLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1ColumnPropertyLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Valor.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1ColumnValueLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1ColumnValueLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Factor Conversión:.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1ConvFactorLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1ConvFactorLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Creado por:.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1CreatedByLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1CreatedByLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Creación:.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1CreatedDateLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1CreatedDateLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Creado:.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1CreatedOnLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1CreatedOnLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Descripción:.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1DescriptionLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1DescriptionLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Detalle Ítems.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1DetailItemPathLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1DetailItemPathLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Detalle Pallets.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1DetailLpnPathLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1DetailLpnPathLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a EAN13:.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1Ean13Lbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1Ean13Lbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a EAN14:.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1Ean14Lbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1Ean14Lbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Extender.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1ExpandBtn() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1ExpandBtn", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Fecha Expiración:.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1ExpiryDateLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1ExpiryDateLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Padre:.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1FatherLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1FatherLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Espec.Descripción 1:.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1FieldLabel1Lbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1FieldLabel1Lbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Espec.Descripción 2.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1FieldLabel2Lbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1FieldLabel2Lbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Espec. Descripción 3.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1FieldLabel3Lbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1FieldLabel3Lbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Espec. Descripción 4.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1FieldLabel4Lbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1FieldLabel4Lbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Espec. Descripción 5.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1FieldLabel5Lbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1FieldLabel5Lbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a LPNs.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1Frm() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1Frm", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a General.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1GrpGeneralLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1GrpGeneralLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Inventario.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1GrpInventoryLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1GrpInventoryLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Item.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1GrpItemLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1GrpItemLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Especificar.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1GrpSpecifyLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1GrpSpecifyLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Interfaz:.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1InterfaceLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1InterfaceLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Interfaz Inventario.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1InterfazTls() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1InterfazTls", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Ítem:.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1ItemLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1ItemLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Tipo Ítem:.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1IttDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1IttDescriptionLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Ubicación del Pallet.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1LocationIdLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1LocationIdLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Estado de Ubicación.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1LocationStateLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1LocationStateLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Ubicaciones.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1LocationTls() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1LocationTls", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Tipo de Ubicación.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1LocationTypeLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1LocationTypeLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar à Lote:.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1LotLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1LotLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Pallet:.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1LPNLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1LPNLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Ubicación del Pallet.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1LpnLocationLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1LpnLocationLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Tipo Pallet:.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1LpnTypeLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1LpnTypeLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Modificado por:.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1ModifiedByLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1ModifiedByLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Modificado el:.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1ModifiedOnLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1ModifiedOnLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Ver.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1NotEmptyLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1NotEmptyLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Empaque:.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1PackagingLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1PackagingLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Precio:.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1PriceLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1PriceLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Cantidad en Reserva:.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1QtBookingLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1QtBookingLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Cantidad Disponible:.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1QtyAvailableLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1QtyAvailableLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Cantidad:.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1QtyLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1QtyLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Rango:.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1RangeLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1RangeLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Serial:.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1SerialLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1SerialLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Número de Parte:.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1Sku2Lbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1Sku2Lbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a SKU:.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1SkuLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1SkuLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Clasificación de Slotting.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1SlottinClasificationLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1SlottinClasificationLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar à Estado:.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1StateLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1StateLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Pallets.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1TabLpnLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1TabLpnLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Detalle LPN.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1TitleDetailLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1TitleDetailLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Información LPNs.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1TitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1TitleQueryLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Tipo:.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1TypeLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1TypeLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Desuscribir todos.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1UnsuscribeAllLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1UnsuscribeAllLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Unidad Medida:.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1UomDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1UomDescriptionLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Unidad Medida Sec:.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1UomSecDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1UomSecDescriptionLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Peso:.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo1WeightLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1WeightLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Fecha Activación:.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo3ActivationDateLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo3ActivationDateLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Pallets Hijos.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo3ChildsLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo3ChildsLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Fecha Cierre:.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo3ClosingDateLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo3ClosingDateLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Ubicación.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo3GrpLocationLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo3GrpLocationLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Ubicación Pallet:.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo3LPNLocationLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo3LPNLocationLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Fecha Apertura:.
        '''</summary>
        Friend Shared ReadOnly Property VinLpnsVo3OpeningDateLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo3OpeningDateLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Cantidad Disponible.
        '''</summary>
        Friend Shared ReadOnly Property VinRelocateCurrentQtyLbl() As String
            Get
                Return ResourceManager.GetString("VinRelocateCurrentQtyLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Destino.
        '''</summary>
        Friend Shared ReadOnly Property VinRelocateDestinationGrp() As String
            Get
                Return ResourceManager.GetString("VinRelocateDestinationGrp", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Código:.
        '''</summary>
        Friend Shared ReadOnly Property VinRelocateLocationDstLbl() As String
            Get
                Return ResourceManager.GetString("VinRelocateLocationDstLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Selecciona una ubicación:.
        '''</summary>
        Friend Shared ReadOnly Property VinRelocateLocationSelectLbl() As String
            Get
                Return ResourceManager.GetString("VinRelocateLocationSelectLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Tipo de Ubicación.
        '''</summary>
        Friend Shared ReadOnly Property VinRelocateLocationTypeLbl() As String
            Get
                Return ResourceManager.GetString("VinRelocateLocationTypeLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Código Pallet:.
        '''</summary>
        Friend Shared ReadOnly Property VinRelocateLocLpnSourceLbl() As String
            Get
                Return ResourceManager.GetString("VinRelocateLocLpnSourceLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Pallet Destino.
        '''</summary>
        Friend Shared ReadOnly Property VinRelocateLpnDestinationGrp() As String
            Get
                Return ResourceManager.GetString("VinRelocateLpnDestinationGrp", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El código del pallet origen selecciona debe de estar definido.
        '''</summary>
        Friend Shared ReadOnly Property VinRelocateLpnsCodeSource2Alert() As String
            Get
                Return ResourceManager.GetString("VinRelocateLpnsCodeSource2Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Código Pallet:.
        '''</summary>
        Friend Shared ReadOnly Property VinRelocateLpnSelectLbl() As String
            Get
                Return ResourceManager.GetString("VinRelocateLpnSelectLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El código de la ubicación debe de estar definida.
        '''</summary>
        Friend Shared ReadOnly Property VinRelocateLpnsLocationCodeAlert() As String
            Get
                Return ResourceManager.GetString("VinRelocateLpnsLocationCodeAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El tipo de ubicación debe de estar definido.
        '''</summary>
        Friend Shared ReadOnly Property VinRelocateLpnsLocationTypeAlert() As String
            Get
                Return ResourceManager.GetString("VinRelocateLpnsLocationTypeAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Origen.
        '''</summary>
        Friend Shared ReadOnly Property VinRelocateLpnSourceGrp() As String
            Get
                Return ResourceManager.GetString("VinRelocateLpnSourceGrp", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Pallet de origen.
        '''</summary>
        Friend Shared ReadOnly Property VinRelocateLpnSrcLbl() As String
            Get
                Return ResourceManager.GetString("VinRelocateLpnSrcLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Acciones.
        '''</summary>
        Friend Shared ReadOnly Property VinRelocatesActionsGrp() As String
            Get
                Return ResourceManager.GetString("VinRelocatesActionsGrp", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El código de la ubicación selecciona debe de estar definido.
        '''</summary>
        Friend Shared ReadOnly Property VinRelocatesCodeLocationAlert() As String
            Get
                Return ResourceManager.GetString("VinRelocatesCodeLocationAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El código del pallet selecciona debe de estar definido.
        '''</summary>
        Friend Shared ReadOnly Property VinRelocatesCodeSourceAlert() As String
            Get
                Return ResourceManager.GetString("VinRelocatesCodeSourceAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a ¿Está seguro(a) de reubicar el LPN?.
        '''</summary>
        Friend Shared ReadOnly Property VinRelocatesConfirmAlert() As String
            Get
                Return ResourceManager.GetString("VinRelocatesConfirmAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Hacerlo.
        '''</summary>
        Friend Shared ReadOnly Property VinRelocatesDoItAlert() As String
            Get
                Return ResourceManager.GetString("VinRelocatesDoItAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Selección Ubicación.
        '''</summary>
        Friend Shared ReadOnly Property VinRelocatesLocationSelectAlert() As String
            Get
                Return ResourceManager.GetString("VinRelocatesLocationSelectAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a & número. Estado actual del elemento no es válido para la solicitud.
        '''</summary>
        Friend Shared ReadOnly Property VinRelocatesLpnErr101Alert() As String
            Get
                Return ResourceManager.GetString("VinRelocatesLpnErr101Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a & número. El estado actual de la ubicación no es válido para la solicitud.
        '''</summary>
        Friend Shared ReadOnly Property VinRelocatesLpnErr102Alert() As String
            Get
                Return ResourceManager.GetString("VinRelocatesLpnErr102Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a & ubicación de origen y destino son la misma.
        '''</summary>
        Friend Shared ReadOnly Property VinRelocatesLpnErr103Alert() As String
            Get
                Return ResourceManager.GetString("VinRelocatesLpnErr103Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Ubicación debe de estar vacía.
        '''</summary>
        Friend Shared ReadOnly Property VinRelocatesLpnErr104Alert() As String
            Get
                Return ResourceManager.GetString("VinRelocatesLpnErr104Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Ubicación No valida.
        '''</summary>
        Friend Shared ReadOnly Property VinRelocatesLpnErr105Alert() As String
            Get
                Return ResourceManager.GetString("VinRelocatesLpnErr105Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El Pallet &,  ya existe en una interfaz abierta.
        '''</summary>
        Friend Shared ReadOnly Property VinRelocatesLpnErr201Alert() As String
            Get
                Return ResourceManager.GetString("VinRelocatesLpnErr201Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El Pallet &,  esta siendo usado por otra transacción.
        '''</summary>
        Friend Shared ReadOnly Property VinRelocatesLpnErr202Alert() As String
            Get
                Return ResourceManager.GetString("VinRelocatesLpnErr202Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El Pallet & esta siendo usado por un usuario.
        '''</summary>
        Friend Shared ReadOnly Property VinRelocatesLpnErr203Alert() As String
            Get
                Return ResourceManager.GetString("VinRelocatesLpnErr203Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El Pallet & esta asignado.
        '''</summary>
        Friend Shared ReadOnly Property VinRelocatesLpnErr204Alert() As String
            Get
                Return ResourceManager.GetString("VinRelocatesLpnErr204Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Reubicar Pallet.
        '''</summary>
        Friend Shared ReadOnly Property VinRelocatesPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("VinRelocatesPathMenuLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El tipo de ubicación selecciona debe de estar definido.
        '''</summary>
        Friend Shared ReadOnly Property VinRelocatesTypeLocationAlert() As String
            Get
                Return ResourceManager.GetString("VinRelocatesTypeLocationAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Reubicación Pallets.
        '''</summary>
        Friend Shared ReadOnly Property VinRelocateTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("VinRelocateTitleQueryLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La ubicación no es válida.
        '''</summary>
        Friend Shared ReadOnly Property VinRelocationLocationNotValidAlert() As String
            Get
                Return ResourceManager.GetString("VinRelocationLocationNotValidAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El Pallet no es válido.
        '''</summary>
        Friend Shared ReadOnly Property VinRelocationLpnNotValidAlert() As String
            Get
                Return ResourceManager.GetString("VinRelocationLpnNotValidAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El código del pallet debe de estar definido.
        '''</summary>
        Friend Shared ReadOnly Property VinRelocationLpnsCodeSourceAlert() As String
            Get
                Return ResourceManager.GetString("VinRelocationLpnsCodeSourceAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El elemento no está bien definido para la reubicación..
        '''</summary>
        Friend Shared ReadOnly Property VinRelocationMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("VinRelocationMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Acciones.
        '''</summary>
        Friend Shared ReadOnly Property VinTransfersActionsGrp() As String
            Get
                Return ResourceManager.GetString("VinTransfersActionsGrp", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a ¿Está seguro(a) de hacer la transferencia?.
        '''</summary>
        Friend Shared ReadOnly Property VinTransfersConfirmAlert() As String
            Get
                Return ResourceManager.GetString("VinTransfersConfirmAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Cantidad Disponible.
        '''</summary>
        Friend Shared ReadOnly Property VinTransfersCurrentQtyLbl() As String
            Get
                Return ResourceManager.GetString("VinTransfersCurrentQtyLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a No seleccionaste el código de la ubicación destino.
        '''</summary>
        Friend Shared ReadOnly Property VinTransfersDestinationAlert() As String
            Get
                Return ResourceManager.GetString("VinTransfersDestinationAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a ¿Está seguro(a) de hacer la transferencia?.
        '''</summary>
        Friend Shared ReadOnly Property VinTransfersDoItAlert() As String
            Get
                Return ResourceManager.GetString("VinTransfersDoItAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Ubicación:.
        '''</summary>
        Friend Shared ReadOnly Property VinTransfersLocLpnDestinationLbl() As String
            Get
                Return ResourceManager.GetString("VinTransfersLocLpnDestinationLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Ubicación:.
        '''</summary>
        Friend Shared ReadOnly Property VinTransfersLocLpnSourceLbl() As String
            Get
                Return ResourceManager.GetString("VinTransfersLocLpnSourceLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Destino.
        '''</summary>
        Friend Shared ReadOnly Property VinTransfersLpnDestinationGrp() As String
            Get
                Return ResourceManager.GetString("VinTransfersLpnDestinationGrp", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Seleccione una ubicación para el Pallet, #.
        '''</summary>
        Friend Shared ReadOnly Property VinTransfersLpnDestinationLocationItemAlert() As String
            Get
                Return ResourceManager.GetString("VinTransfersLpnDestinationLocationItemAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Pallet, #. Estado actual del elemento no es válido para la transferencia.
        '''</summary>
        Friend Shared ReadOnly Property VinTransfersLpnErr_01Alert() As String
            Get
                Return ResourceManager.GetString("VinTransfersLpnErr_01Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Pallet, #. El Pallet no tiene items para hacer transferencia.
        '''</summary>
        Friend Shared ReadOnly Property VinTransfersLpnErr_02Alert() As String
            Get
                Return ResourceManager.GetString("VinTransfersLpnErr_02Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Pallet, #. El Estado actual del elemento no es válido para la transferencia.
        '''</summary>
        Friend Shared ReadOnly Property VinTransfersLpnErr101Alert() As String
            Get
                Return ResourceManager.GetString("VinTransfersLpnErr101Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Pallet, #. El Estado actual de la ubicación no es válido para la transferencia.
        '''</summary>
        Friend Shared ReadOnly Property VinTransfersLpnErr102Alert() As String
            Get
                Return ResourceManager.GetString("VinTransfersLpnErr102Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Pallet, #. La ubicación de origen y destino son la misma.
        '''</summary>
        Friend Shared ReadOnly Property VinTransfersLpnErr103Alert() As String
            Get
                Return ResourceManager.GetString("VinTransfersLpnErr103Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La ubicación debe de estar vacía.
        '''</summary>
        Friend Shared ReadOnly Property VinTransfersLpnErr104Alert() As String
            Get
                Return ResourceManager.GetString("VinTransfersLpnErr104Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La ubicación no es válida.
        '''</summary>
        Friend Shared ReadOnly Property VinTransfersLpnErr105Alert() As String
            Get
                Return ResourceManager.GetString("VinTransfersLpnErr105Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El LPN & esta asignado a la ubicación destino.
        '''</summary>
        Friend Shared ReadOnly Property VinTransfersLpnErr106Alert() As String
            Get
                Return ResourceManager.GetString("VinTransfersLpnErr106Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El Pallet, #.  en el Pallet de origen no se consiguen items.
        '''</summary>
        Friend Shared ReadOnly Property VinTransfersLpnErr107Alert() As String
            Get
                Return ResourceManager.GetString("VinTransfersLpnErr107Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Pallet, #. El Pallet ya existe en una interface abierta.
        '''</summary>
        Friend Shared ReadOnly Property VinTransfersLpnErr201Alert() As String
            Get
                Return ResourceManager.GetString("VinTransfersLpnErr201Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Pallet, #. El pallet esta siendo usado por otra transacción.
        '''</summary>
        Friend Shared ReadOnly Property VinTransfersLpnErr202Alert() As String
            Get
                Return ResourceManager.GetString("VinTransfersLpnErr202Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Pallet, #. El pallet esta siendo usado por un usuario.
        '''</summary>
        Friend Shared ReadOnly Property VinTransfersLpnErr203Alert() As String
            Get
                Return ResourceManager.GetString("VinTransfersLpnErr203Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Pallet, #. El pallet asociado es diferente al pallet que se carga inicialmente.
        '''</summary>
        Friend Shared ReadOnly Property VinTransfersLpnErr204Alert() As String
            Get
                Return ResourceManager.GetString("VinTransfersLpnErr204Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Pallet, #. El pallet no puede ser transferido.
        '''</summary>
        Friend Shared ReadOnly Property VinTransfersLpnErr301Alert() As String
            Get
                Return ResourceManager.GetString("VinTransfersLpnErr301Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a No hay cantidad disponible, items del pallet se encuentran reservados.
        '''</summary>
        Friend Shared ReadOnly Property VinTransfersLpnErr302Alert() As String
            Get
                Return ResourceManager.GetString("VinTransfersLpnErr302Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Pallet, #. No existen unidades de ítem para hacer la transferencia.
        '''</summary>
        Friend Shared ReadOnly Property VinTransfersLpnErr303Alert() As String
            Get
                Return ResourceManager.GetString("VinTransfersLpnErr303Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Pallet, #. Las unidades a transferir son diferentes a las unidades disponibles.
        '''</summary>
        Friend Shared ReadOnly Property VinTransfersLpnErr305Alert() As String
            Get
                Return ResourceManager.GetString("VinTransfersLpnErr305Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Pallet, #. Las unidades a transferir son menores o iguales o mayores a las unidades disponibles.
        '''</summary>
        Friend Shared ReadOnly Property VinTransfersLpnErr307Alert() As String
            Get
                Return ResourceManager.GetString("VinTransfersLpnErr307Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El elemento de la ubicación destino debe de estar definido y en la misma ubicación destino.
        '''</summary>
        Friend Shared ReadOnly Property VinTransfersLpnItemSourceAlert() As String
            Get
                Return ResourceManager.GetString("VinTransfersLpnItemSourceAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Cantidad:.
        '''</summary>
        Friend Shared ReadOnly Property VinTransfersLpnQuantityLbl() As String
            Get
                Return ResourceManager.GetString("VinTransfersLpnQuantityLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Selecciona el LPN:.
        '''</summary>
        Friend Shared ReadOnly Property VinTransfersLpnSelectLbl() As String
            Get
                Return ResourceManager.GetString("VinTransfersLpnSelectLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Origen.
        '''</summary>
        Friend Shared ReadOnly Property VinTransfersLpnSourceGrp() As String
            Get
                Return ResourceManager.GetString("VinTransfersLpnSourceGrp", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Transferencia de Contenido.
        '''</summary>
        Friend Shared ReadOnly Property VinTransfersLpnsTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("VinTransfersLpnsTitleQueryLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El elemento no está bien definido para la transferencia..
        '''</summary>
        Friend Shared ReadOnly Property VinTransfersMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("VinTransfersMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Transferir Pallets.
        '''</summary>
        Friend Shared ReadOnly Property VinTransfersPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("VinTransfersPathMenuLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La cantidad debe de estar definida.
        '''</summary>
        Friend Shared ReadOnly Property VinTransfersQuantityAlert() As String
            Get
                Return ResourceManager.GetString("VinTransfersQuantityAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El elemento origen debe de estar definido.
        '''</summary>
        Friend Shared ReadOnly Property VinTransfersSourceAlert() As String
            Get
                Return ResourceManager.GetString("VinTransfersSourceAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a VlyPosition.
        '''</summary>
        Friend Shared ReadOnly Property VlyPositionFindFrm() As String
            Get
                Return ResourceManager.GetString("VlyPositionFindFrm", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Tipo:.
        '''</summary>
        Friend Shared ReadOnly Property VlyPositionFindTypeLbl() As String
            Get
                Return ResourceManager.GetString("VlyPositionFindTypeLbl", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
