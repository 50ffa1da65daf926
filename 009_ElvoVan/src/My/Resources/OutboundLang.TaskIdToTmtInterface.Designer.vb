Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    Partial Friend Class OutboundLang
        
        '''<summary>
        '''  Looks up a localized string similar to LPN:.
        '''</summary>
        Friend Shared ReadOnly Property TaskIdProcessLpnCodeLbl() As String
            Get
                Return ResourceManager.GetString("TaskIdProcessLpnCodeLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LPN.
        '''</summary>
        Friend Shared ReadOnly Property TaskIdProcessLpnGrp() As String
            Get
                Return ResourceManager.GetString("TaskIdProcessLpnGrp", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to ID tarea:.
        '''</summary>
        Friend Shared ReadOnly Property TaskIdProcessTaskIdLbl() As String
            Get
                Return ResourceManager.GetString("TaskIdProcessTaskIdLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Usuario:.
        '''</summary>
        Friend Shared ReadOnly Property TaskIdProcessUserLbl() As String
            Get
                Return ResourceManager.GetString("TaskIdProcessUserLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Escanee la LPN entrante nuevamente para proceder con el conteo..
        '''</summary>
        Friend Shared ReadOnly Property TaskInProcessCIInterfaceLpnAlerTaskInProcessCIInterfaceLpnAlert() As String
            Get
                Return ResourceManager.GetString("TaskInProcessCIInterfaceLpnAlerTaskInProcessCIInterfaceLpnAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Código:.
        '''</summary>
        Friend Shared ReadOnly Property TaskInProcessCodeLbl() As String
            Get
                Return ResourceManager.GetString("TaskInProcessCodeLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Algunas cantidades no coinciden con las solicitadas, ¿Desea confirmar y cerrar el LPN?.
        '''</summary>
        Friend Shared ReadOnly Property TaskInProcessConfirmCloseLpnAlert() As String
            Get
                Return ResourceManager.GetString("TaskInProcessConfirmCloseLpnAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Esta tarea será procesada por varios usuarios, ¿Desea añadir un nuevo LPN?.
        '''</summary>
        Friend Shared ReadOnly Property TaskInProcessConfirmOpenLpnAlert() As String
            Get
                Return ResourceManager.GetString("TaskInProcessConfirmOpenLpnAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Procesar todas las posiciones, pertenecientes al LPN:  {0}?.
        '''</summary>
        Friend Shared ReadOnly Property TaskInProcessConfirmTask() As String
            Get
                Return ResourceManager.GetString("TaskInProcessConfirmTask", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Descripción:.
        '''</summary>
        Friend Shared ReadOnly Property TaskInProcessDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TaskInProcessDescriptionLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Hacerlo.
        '''</summary>
        Friend Shared ReadOnly Property TaskInProcessDoIt() As String
            Get
                Return ResourceManager.GetString("TaskInProcessDoIt", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Debe identificar una LPN para continuar con la operación..
        '''</summary>
        Friend Shared ReadOnly Property TaskInProcessEmptyInterfaceLpnAlert() As String
            Get
                Return ResourceManager.GetString("TaskInProcessEmptyInterfaceLpnAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Debe identificar una LPN para continuar con la operación..
        '''</summary>
        Friend Shared ReadOnly Property TaskInProcessEmptyLpnAlert() As String
            Get
                Return ResourceManager.GetString("TaskInProcessEmptyLpnAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Debe seleccionar una tarea..
        '''</summary>
        Friend Shared ReadOnly Property TaskInProcessEmptyTaskAlert() As String
            Get
                Return ResourceManager.GetString("TaskInProcessEmptyTaskAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Ubicación:.
        '''</summary>
        Friend Shared ReadOnly Property TaskInProcessLocationLbl() As String
            Get
                Return ResourceManager.GetString("TaskInProcessLocationLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to a: Precaución. El código de barras que identifica a la LPN, no coincide..
        '''</summary>
        Friend Shared ReadOnly Property TaskInProcessNotValidInterfaceLpnAlert() As String
            Get
                Return ResourceManager.GetString("TaskInProcessNotValidInterfaceLpnAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to El código de barras que identifica a la LPN no es una LPN valida o no tiene permisos suficientes para encontrar esta LPN en el sistema.
        '''</summary>
        Friend Shared ReadOnly Property TaskInProcessNotValidLocationLpnAlert() As String
            Get
                Return ResourceManager.GetString("TaskInProcessNotValidLocationLpnAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Picking lineas de tarea.
        '''</summary>
        Friend Shared ReadOnly Property TaskInProcessPickingTaskLineGrp() As String
            Get
                Return ResourceManager.GetString("TaskInProcessPickingTaskLineGrp", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Cantidad:.
        '''</summary>
        Friend Shared ReadOnly Property TaskInProcessQtyLbl() As String
            Get
                Return ResourceManager.GetString("TaskInProcessQtyLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Cantidad seleccionada:.
        '''</summary>
        Friend Shared ReadOnly Property TaskInProcessQtySelectedLbl() As String
            Get
                Return ResourceManager.GetString("TaskInProcessQtySelectedLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Debe seleccionar un item..
        '''</summary>
        Friend Shared ReadOnly Property TaskInProcessSelectItemAlert() As String
            Get
                Return ResourceManager.GetString("TaskInProcessSelectItemAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Sequencia:.
        '''</summary>
        Friend Shared ReadOnly Property TaskInProcessSequenceLbl() As String
            Get
                Return ResourceManager.GetString("TaskInProcessSequenceLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to SKU 2:.
        '''</summary>
        Friend Shared ReadOnly Property TaskInProcessSku2Lbl() As String
            Get
                Return ResourceManager.GetString("TaskInProcessSku2Lbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to SKU:.
        '''</summary>
        Friend Shared ReadOnly Property TaskInProcessSkuLbl() As String
            Get
                Return ResourceManager.GetString("TaskInProcessSkuLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Picking Lineas con LPN: {0}.
        '''</summary>
        Friend Shared ReadOnly Property TaskInProcessTitlePKQueryLbl() As String
            Get
                Return ResourceManager.GetString("TaskInProcessTitlePKQueryLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to No realizo ninguna operación..
        '''</summary>
        Friend Shared ReadOnly Property TasksMsgBoxWarning1Alert() As String
            Get
                Return ResourceManager.GetString("TasksMsgBoxWarning1Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Existe un Packing List Asociado a esta orden de salida, no se puede realizar la devolución..
        '''</summary>
        Friend Shared ReadOnly Property TasksMsgBoxWarning2Alert() As String
            Get
                Return ResourceManager.GetString("TasksMsgBoxWarning2Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Existe un Packing List confirmado creado en la devolución, no se puede realizar más operaciones, revise el Packing List Creado..
        '''</summary>
        Friend Shared ReadOnly Property TasksMsgBoxWarning3Alert() As String
            Get
                Return ResourceManager.GetString("TasksMsgBoxWarning3Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to La tarea actual seleccionada esta a punto de ser confirmada ¿Desea continuar?.
        '''</summary>
        Friend Shared ReadOnly Property TaskTobProcessOrdersMsgBoxConfirmTaskAlert() As String
            Get
                Return ResourceManager.GetString("TaskTobProcessOrdersMsgBoxConfirmTaskAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Ha confirmado la tarea seleccionada..
        '''</summary>
        Friend Shared ReadOnly Property TaskTobProcessOrdersMsgBoxSuccessTaskAlert() As String
            Get
                Return ResourceManager.GetString("TaskTobProcessOrdersMsgBoxSuccessTaskAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Picking de partida.
        '''</summary>
        Friend Shared ReadOnly Property TaskTypePKLbl() As String
            Get
                Return ResourceManager.GetString("TaskTypePKLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Chequeo de salida.
        '''</summary>
        Friend Shared ReadOnly Property TaskTypePZLbl() As String
            Get
                Return ResourceManager.GetString("TaskTypePZLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Esta fecha no puede ser menor a la fecha actual..
        '''</summary>
        Friend Shared ReadOnly Property TibInboundTasksMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TibInboundTasksMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Existen tareas que no han sido confirmadas {0}, no puede crear el Packing List.
        '''</summary>
        Friend Shared ReadOnly Property TibPackingSlipTaskAlert() As String
            Get
                Return ResourceManager.GetString("TibPackingSlipTaskAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to No todos los LPN&apos;s para la generación de recepción han sido confirmados.
        '''</summary>
        Friend Shared ReadOnly Property TibPackingSlipUnconfirmedLpnsAlert() As String
            Get
                Return ResourceManager.GetString("TibPackingSlipUnconfirmedLpnsAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Algunos LPN&apos;s no han sido confirmadas, ¿Desea continuar para cerrar la recepción?.
        '''</summary>
        Friend Shared ReadOnly Property TibPackingSlipUnconfirmedLpnsConfirm() As String
            Get
                Return ResourceManager.GetString("TibPackingSlipUnconfirmedLpnsConfirm", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Fecha creación:.
        '''</summary>
        Friend Shared ReadOnly Property TinBookingOrderCreatedDateLbl() As String
            Get
                Return ResourceManager.GetString("TinBookingOrderCreatedDateLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Introduzca una cantidad válida para reservar..
        '''</summary>
        Friend Shared ReadOnly Property TinBookingOrderEmptySelectedAlert() As String
            Get
                Return ResourceManager.GetString("TinBookingOrderEmptySelectedAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to No existe un sku disponible para ser seleccionado..
        '''</summary>
        Friend Shared ReadOnly Property TinBookingOrderEmptyStockAlert() As String
            Get
                Return ResourceManager.GetString("TinBookingOrderEmptyStockAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Fecha vencimiento:.
        '''</summary>
        Friend Shared ReadOnly Property TinBookingOrderExpiryDateLbl() As String
            Get
                Return ResourceManager.GetString("TinBookingOrderExpiryDateLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to No es posible aplicar pre-asignación solo para listado de ordenes pendientes o  ordenes en proceso..
        '''</summary>
        Friend Shared ReadOnly Property TinBookingOrderInvalidStateAlert() As String
            Get
                Return ResourceManager.GetString("TinBookingOrderInvalidStateAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to No es posible reservar, intente nuevamente..
        '''</summary>
        Friend Shared ReadOnly Property TinBookingOrderInvlidatePositionAlert() As String
            Get
                Return ResourceManager.GetString("TinBookingOrderInvlidatePositionAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to La cantidad reservada no es valida..
        '''</summary>
        Friend Shared ReadOnly Property TinBookingOrderInvlidateQtyAlert() As String
            Get
                Return ResourceManager.GetString("TinBookingOrderInvlidateQtyAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to La cantidad seleccionada no es válida..
        '''</summary>
        Friend Shared ReadOnly Property TinBookingOrderInvlidateQtySelectedAlert() As String
            Get
                Return ResourceManager.GetString("TinBookingOrderInvlidateQtySelectedAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Esta orden de salida ha cambiado durante el proceso de pre-asignación..
        '''</summary>
        Friend Shared ReadOnly Property TinBookingOrderInvlidateStateOutboundOrderAlert() As String
            Get
                Return ResourceManager.GetString("TinBookingOrderInvlidateStateOutboundOrderAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to se reservo una cantidad inferior a la solicitar, por favor trate de reservar una cantidad mayor..
        '''</summary>
        Friend Shared ReadOnly Property TinBookingOrderLessAlert() As String
            Get
                Return ResourceManager.GetString("TinBookingOrderLessAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Ubicación:.
        '''</summary>
        Friend Shared ReadOnly Property TinBookingOrderLocationLbl() As String
            Get
                Return ResourceManager.GetString("TinBookingOrderLocationLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Lote:.
        '''</summary>
        Friend Shared ReadOnly Property TinBookingOrderLotLbl() As String
            Get
                Return ResourceManager.GetString("TinBookingOrderLotLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Cod LPN:.
        '''</summary>
        Friend Shared ReadOnly Property TinBookingOrderLpnCodeLbl() As String
            Get
                Return ResourceManager.GetString("TinBookingOrderLpnCodeLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to ¿Esta seguro que desea reservar este sku en esta posición?.
        '''</summary>
        Friend Shared ReadOnly Property TinBookingOrderMsbConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TinBookingOrderMsbConfirmAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Se produjo una inconsistencia con el numero de la cantidad para esta posición, vuelva a consultar el stock disponible para realizar la reservación.
        '''</summary>
        Friend Shared ReadOnly Property TinBookingOrderMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TinBookingOrderMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Cantidad disponible:.
        '''</summary>
        Friend Shared ReadOnly Property TinBookingOrderQtyAvailableLbl() As String
            Get
                Return ResourceManager.GetString("TinBookingOrderQtyAvailableLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Cantidad BK:.
        '''</summary>
        Friend Shared ReadOnly Property TinBookingOrderQtyBkLbl() As String
            Get
                Return ResourceManager.GetString("TinBookingOrderQtyBkLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Cantidad:.
        '''</summary>
        Friend Shared ReadOnly Property TinBookingOrderQtyLbl() As String
            Get
                Return ResourceManager.GetString("TinBookingOrderQtyLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Cantidad a reservar:.
        '''</summary>
        Friend Shared ReadOnly Property TinBookingOrderQtySelectedLbl() As String
            Get
                Return ResourceManager.GetString("TinBookingOrderQtySelectedLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Serie:.
        '''</summary>
        Friend Shared ReadOnly Property TinBookingOrderSerialLbl() As String
            Get
                Return ResourceManager.GetString("TinBookingOrderSerialLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Estado BK:.
        '''</summary>
        Friend Shared ReadOnly Property TinBookingOrderStateBkLbl() As String
            Get
                Return ResourceManager.GetString("TinBookingOrderStateBkLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Peso:.
        '''</summary>
        Friend Shared ReadOnly Property TinBookingOrderWeightLbl() As String
            Get
                Return ResourceManager.GetString("TinBookingOrderWeightLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to SKU:.
        '''</summary>
        Friend Shared ReadOnly Property TinBookingQstNameLbl() As String
            Get
                Return ResourceManager.GetString("TinBookingQstNameLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Recibido el:.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnItemCreatedOnLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemCreatedOnLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Código:.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnsCodeLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnsCodeLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Asignar entrada.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnsFindFrm() As String
            Get
                Return ResourceManager.GetString("TinLpnsFindFrm", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Ubicación:.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnsLocationLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnsLocationLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Estado:.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnsStateLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnsStateLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Descripción:.
        '''</summary>
        Friend Shared ReadOnly Property TinLpnTypesDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnTypesDescriptionLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to ¿Desea continuar con esta operación?.
        '''</summary>
        Friend Shared ReadOnly Property TinMergeTasksLbl() As String
            Get
                Return ResourceManager.GetString("TinMergeTasksLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Debe crear al menos una fila.
        '''</summary>
        Friend Shared ReadOnly Property TinPackingSlipAlert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Algunas órdenes poseen tareas de salida que no han sido confirmadas {0}. Revise las órdenes involucradas e intente nuevamente.
        '''</summary>
        Friend Shared ReadOnly Property TinPackingSlipCloseAlertLbl() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipCloseAlertLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Estas seguro de cerrar este Packing List, una vez cerrado no podrá editarlo o eliminarlo.
        '''</summary>
        Friend Shared ReadOnly Property TinPackingSlipCloseMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipCloseMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to El Packing List no puede ser cerrado, tiene al menos una órden que no pudo ser omitida.
        '''</summary>
        Friend Shared ReadOnly Property TinPackingSlipCloseOmitAlert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipCloseOmitAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to ¿Esta seguro de cerrar este Packing List, una vez cerrado no podrá editarlo o eliminarlo?.
        '''</summary>
        Friend Shared ReadOnly Property TinPackingSlipConfirm() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipConfirm", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Cerrado.
        '''</summary>
        Friend Shared ReadOnly Property TinPackingSlipConfirmedState() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipConfirmedState", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Packing List creado, procesando salida..
        '''</summary>
        Friend Shared ReadOnly Property TinPackingSlipCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipCreatedAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Crear tarea de salida.
        '''</summary>
        Friend Shared ReadOnly Property TinPackingSlipCreateOutboundTaskLbl() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipCreateOutboundTaskLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Fecha:.
        '''</summary>
        Friend Shared ReadOnly Property TinPackingSlipDateLbl() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipDateLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to no puede omitir las órdenes involucradas para este documento.
        '''</summary>
        Friend Shared ReadOnly Property TinPackingSlipDocumentAlert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipDocumentAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Una vez haya editado el Packing List, guarde cambios y genere una nueva orden de salida desde el menú acciones..
        '''</summary>
        Friend Shared ReadOnly Property TinPackingSlipEditedAlert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipEditedAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Para crear Packing List es necesario realizar el proceso de entrada..
        '''</summary>
        Friend Shared ReadOnly Property TinPackingSlipErrorAlert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipErrorAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Para crear Packing List es necesario seleccionar el origen..
        '''</summary>
        Friend Shared ReadOnly Property TinPackingSlipFrmLbl() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipFrmLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Algunas órdenes poseen salidas iniciadas, el Packing List no podrá ser cerrado hasta que sean confirmadas y/u omitidas.
        '''</summary>
        Friend Shared ReadOnly Property TinPackingSlipHasOpenPSLAlert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipHasOpenPSLAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Cabecera.
        '''</summary>
        Friend Shared ReadOnly Property TinPackingSlipHeaderGroupGrp() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipHeaderGroupGrp", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Número:.
        '''</summary>
        Friend Shared ReadOnly Property TinPackingSlipIdLbl() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipIdLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Todos los Packing List deben tener un emisor..
        '''</summary>
        Friend Shared ReadOnly Property TinPackingSlipIssuerAlert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipIssuerAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Emisor:.
        '''</summary>
        Friend Shared ReadOnly Property TinPackingSlipIssuerLbl() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipIssuerLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Las Tareas en estado &quot;Conteo de ingreso&quot;, &quot;Clasificación LPN&quot; y &quot;Clasificación de posición&quot; serán confirmadas de forma automática, actualice el estado de la tarea que no sea omitida y complete el ABC.
        '''
        '''Las Tareas que no sean confirmadas, una vez cerrado el Packing List deberán ser confirmadas individualmente (Picking de partida, construcción de pallet y chequeo de salida).
        '''</summary>
        Friend Shared ReadOnly Property TinPackingSlipMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Las tareas en &quot;ABC incompleto&quot; serán finalizadas completando la operación, vuelva a intentar cerrar el Packing List, los campos kilos y cantidad serán válidados y solo en el caso de que no hayan sido modificados se confirmaran de forma automática.
        '''
        '''Para las tareas que tengan cantidad movida, un valor diferente a la cantidad recibida y que no hayan sido &quot;Omitidas&quot;, deben ser completadas por usuario..
        '''</summary>
        Friend Shared ReadOnly Property TinPackingSlipMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Debe crear al menos una tarea de salida para cerrar el Packing List..
        '''</summary>
        Friend Shared ReadOnly Property TinPackingSlipMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Un Packing List que incluye órdenes de salida no puede ser clausurado..
        '''</summary>
        Friend Shared ReadOnly Property TinPackingSlipMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Packing List está incluido dentro de una o más órdenes de salida, esta acción no se podrá revertir..
        '''</summary>
        Friend Shared ReadOnly Property TinPackingSlipMsgBoxWarningAlert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipMsgBoxWarningAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Nota:.
        '''</summary>
        Friend Shared ReadOnly Property TinPackingSlipNoteLbl() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipNoteLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to No puede omitir más órdenes para este documento.
        '''</summary>
        Friend Shared ReadOnly Property TinPackingSlipOmitAlert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipOmitAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Cada Packing List debe incluir al menos una orden de salida asociada..
        '''</summary>
        Friend Shared ReadOnly Property TinPackingSlipOrderAlert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipOrderAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Algunas órdenes poseen tareas de salida que no han sido confirmadas. Complete el proceso de empaque para confirmar la orden y continuar.
        '''</summary>
        Friend Shared ReadOnly Property TinPackingSlipOrderConfirmedAlert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipOrderConfirmedAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Orden:.
        '''</summary>
        Friend Shared ReadOnly Property TinPackingSlipOrderLbl() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipOrderLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Existen órdenes duplicadas, por favor eliminarlas e intentar nuevamente.
        '''</summary>
        Friend Shared ReadOnly Property TinPackingSlipOrdersAlert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipOrdersAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Para poder cerrar un Packing List es necesario que algunas órdenes incluidas hayan culminado el proceso de empaquetamiento. Intente nuevamente.
        '''</summary>
        Friend Shared ReadOnly Property TinPackingSlipOrderWorkInProgressAlert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipOrderWorkInProgressAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to No se puede guardar si la fecha apodada no existe.
        '''</summary>
        Friend Shared ReadOnly Property TinPackingSlipPackingSlipDateAlert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipPackingSlipDateAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Proceso de empaque.
        '''</summary>
        Friend Shared ReadOnly Property TinPackingSlipPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipPathMenuLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Pendiente.
        '''</summary>
        Friend Shared ReadOnly Property TinPackingSlipPendingState() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipPendingState", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to No puede omitir más ordenes para esta matrícula.
        '''</summary>
        Friend Shared ReadOnly Property TinPackingSlipPlateAlert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipPlateAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Matrícula:.
        '''</summary>
        Friend Shared ReadOnly Property TinPackingSlipPlateLbl() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipPlateLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to No puede incluir más de una plataforma por Packing List.
        '''</summary>
        Friend Shared ReadOnly Property TinPackingSlipPlatformAlert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipPlatformAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Todos los Packing List deben tener asignada una plataforma para su creación..
        '''</summary>
        Friend Shared ReadOnly Property TinPackingSlipPlatformAreaAlert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipPlatformAreaAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Plataforma:.
        '''</summary>
        Friend Shared ReadOnly Property TinPackingSlipPlatformAreaLbl() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipPlatformAreaLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Plataforma:.
        '''</summary>
        Friend Shared ReadOnly Property TinPackingSlipPlatformLbl() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipPlatformLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up the localized alert shown for the packing list receiver.
        '''</summary>
        Friend Shared ReadOnly Property TinPackingSlipReceiverAlert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipReceiverAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Receptor:.
        '''</summary>
        Friend Shared ReadOnly Property TinPackingSlipReceiverLbl() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipReceiverLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Todos los Packing List deben tener asignado un estado..
        '''</summary>
        Friend Shared ReadOnly Property TinPackingSlipStateAlert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipStateAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Estado:.
        '''</summary>
        Friend Shared ReadOnly Property TinPackingSlipStateLbl() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipStateLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Agregar packing list.
        '''</summary>
        Friend Shared ReadOnly Property TinPackingSlipTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipTitleCreateLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Editar packing list.
        '''</summary>
        Friend Shared ReadOnly Property TinPackingSlipTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipTitleEditLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to ¿Desea dividir las tareas?.
        '''</summary>
        Friend Shared ReadOnly Property TinSplitTasksLbl() As String
            Get
                Return ResourceManager.GetString("TinSplitTasksLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &lt;File xmlns=&quot;&quot;&gt;&lt;td&gt;Confirmar PSL&lt;/td&gt;.
        '''</summary>
        Friend Shared ReadOnly Property TlsConfirmPsl() As String
            Get
                Return ResourceManager.GetString("TlsConfirmPsl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &lt;File xmlns=&quot;&quot;&gt;&lt;td&gt;Exportar en texto automáticamente&lt;/td&gt;.
        '''</summary>
        Friend Shared ReadOnly Property TlsExportTextFile() As String
            Get
                Return ResourceManager.GetString("TlsExportTextFile", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &lt;File xmlns=&quot;&quot;&gt;&lt;td&gt;Nuevo proceso de pick&lt;/td&gt;.
        '''</summary>
        Friend Shared ReadOnly Property TlsNewProcess() As String
            Get
                Return ResourceManager.GetString("TlsNewProcess", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &lt;File xmlns=&quot;&quot;&gt;&lt;td&gt;Pick por orden&lt;/td&gt;.
        '''</summary>
        Friend Shared ReadOnly Property TlsNewProcessByOrder() As String
            Get
                Return ResourceManager.GetString("TlsNewProcessByOrder", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &lt;File xmlns=&quot;&quot;&gt;&lt;td&gt;Forzar confirmación&lt;/td&gt;.
        '''</summary>
        Friend Shared ReadOnly Property TlsTaskConfirm() As String
            Get
                Return ResourceManager.GetString("TlsTaskConfirm", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &lt;File xmlns=&quot;&quot;&gt;&lt;td&gt;Configurar terminal&lt;/td&gt;.
        '''</summary>
        Friend Shared ReadOnly Property TlsTerminal() As String
            Get
                Return ResourceManager.GetString("TlsTerminal", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Descripción:.
        '''</summary>
        Friend Shared ReadOnly Property TlyLaneDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TlyLaneDescriptionLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Código:.
        '''</summary>
        Friend Shared ReadOnly Property TlyLanesCodeLbl() As String
            Get
                Return ResourceManager.GetString("TlyLanesCodeLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Asignar ubicación.
        '''</summary>
        Friend Shared ReadOnly Property TlyLanesFindFrm() As String
            Get
                Return ResourceManager.GetString("TlyLanesFindFrm", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Ubicación:.
        '''</summary>
        Friend Shared ReadOnly Property TlyLocationDstLbl() As String
            Get
                Return ResourceManager.GetString("TlyLocationDstLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Código:.
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsCodeLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsCodeLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Asignar posición.
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsFindFrm() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsFindFrm", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Asignar altura.
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsHeightFindFrm() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsHeightFindFrm", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Altura:.
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsHeightLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsHeightLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Estado:.
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsStateLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsStateLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Asignado por:.
        '''</summary>
        Friend Shared ReadOnly Property TmtAssingUserLbl() As String
            Get
                Return ResourceManager.GetString("TmtAssingUserLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Agencia:.
        '''</summary>
        Friend Shared ReadOnly Property TmtCarrierNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtCarrierNameLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Todos los campos son obligatorios.
        '''</summary>
        Friend Shared ReadOnly Property TmtCasesConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TmtCasesConfirmAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to No existen cajas creadas, debe crear al menos una para poder confirmar la operación.
        '''</summary>
        Friend Shared ReadOnly Property TmtCasesCreateAlert() As String
            Get
                Return ResourceManager.GetString("TmtCasesCreateAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to ¿Estas seguro de crear esta caja?.
        '''</summary>
        Friend Shared ReadOnly Property TmtCasesCreateConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TmtCasesCreateConfirmAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Descripción:.
        '''</summary>
        Friend Shared ReadOnly Property TmtCasesNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtCasesNameLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Seleccionar una caja.
        '''</summary>
        Friend Shared ReadOnly Property TmtCasesSelectLbl() As String
            Get
                Return ResourceManager.GetString("TmtCasesSelectLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Dimensiones.
        '''</summary>
        Friend Shared ReadOnly Property TmtCaseTypeNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtCaseTypeNameFrm", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Peso.
        '''</summary>
        Friend Shared ReadOnly Property TmtCaseWeightNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtCaseWeightNameFrm", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Última búsqueda.
        '''</summary>
        Friend Shared ReadOnly Property TmtCitiesFindLbl() As String
            Get
                Return ResourceManager.GetString("TmtCitiesFindLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Asignar ciudad.
        '''</summary>
        Friend Shared ReadOnly Property TmtCitiesFindPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtCitiesFindPathMenuLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Ciudades.
        '''</summary>
        Friend Shared ReadOnly Property TmtCitiesNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtCitiesNameFrm", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Ciudad:.
        '''</summary>
        Friend Shared ReadOnly Property TmtCitiesNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtCitiesNameLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to La ciudad seleccionada se encuentra inhabilitada.
        '''</summary>
        Friend Shared ReadOnly Property TmtCitiesStateDisabledAlert() As String
            Get
                Return ResourceManager.GetString("TmtCitiesStateDisabledAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Ciudades.
        '''</summary>
        Friend Shared ReadOnly Property TmtCityNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtCityNameLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to El pais seleccionado se encuentra inhabilitado.
        '''</summary>
        Friend Shared ReadOnly Property TmtCountriesStateDisabledAlert() As String
            Get
                Return ResourceManager.GetString("TmtCountriesStateDisabledAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Pais:.
        '''</summary>
        Friend Shared ReadOnly Property TmtCountryNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtCountryNameLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Estados:.
        '''</summary>
        Friend Shared ReadOnly Property TmtCreateEditLpnItemsQualityStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtCreateEditLpnItemsQualityStateLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Clientes.
        '''</summary>
        Friend Shared ReadOnly Property TmtCustmersFindLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustmersFindLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Contacto cliente:.
        '''</summary>
        Friend Shared ReadOnly Property TmtCustomerContactNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomerContactNameLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Número de negocios:.
        '''</summary>
        Friend Shared ReadOnly Property TmtCustomerCountStoresLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomerCountStoresLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Nombre de cliente:.
        '''</summary>
        Friend Shared ReadOnly Property TmtCustomerNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomerNameLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Dirección:.
        '''</summary>
        Friend Shared ReadOnly Property TmtCustomersAddressLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomersAddressLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Ciudad:.
        '''</summary>
        Friend Shared ReadOnly Property TmtCustomersCityLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomersCityLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Descripción de contacto:.
        '''</summary>
        Friend Shared ReadOnly Property TmtCustomersContactLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomersContactLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Email:.
        '''</summary>
        Friend Shared ReadOnly Property TmtCustomersEmailLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomersEmailLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Asignar cliente.
        '''</summary>
        Friend Shared ReadOnly Property TmtCustomersFindPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomersFindPathMenuLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Tipos de interface.
        '''</summary>
        Friend Shared ReadOnly Property TmtCustomersInterfaceNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtCustomersInterfaceNameFrm", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Tipo de interface no encontrada.
        '''</summary>
        Friend Shared ReadOnly Property TmtCustomersInterfaceNotExistsAlert() As String
            Get
                Return ResourceManager.GetString("TmtCustomersInterfaceNotExistsAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Debe asignar un nuevo tipo de interface para crear un cliente.
        '''</summary>
        Friend Shared ReadOnly Property TmtCustomersInterfaceUidEmptyAlert() As String
            Get
                Return ResourceManager.GetString("TmtCustomersInterfaceUidEmptyAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Clientes.
        '''</summary>
        Friend Shared ReadOnly Property TmtCustomersNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtCustomersNameFrm", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Teléfono 1:.
        '''</summary>
        Friend Shared ReadOnly Property TmtCustomersPhone1Lbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomersPhone1Lbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Estado:.
        '''</summary>
        Friend Shared ReadOnly Property TmtCustomersStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomersStateLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Tipo interface:.
        '''</summary>
        Friend Shared ReadOnly Property TmtCustomersUidLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomersUidLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Departamento:.
        '''</summary>
        Friend Shared ReadOnly Property TmtDepartmentNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtDepartmentNameLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to El departamento seleccionado se encuentra inhabilitado.
        '''</summary>
        Friend Shared ReadOnly Property TmtDepartmentsStateDisabledAlert() As String
            Get
                Return ResourceManager.GetString("TmtDepartmentsStateDisabledAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Deposito:.
        '''</summary>
        Friend Shared ReadOnly Property TmtDepotNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtDepotNameLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Mostrar caja no conforme.
        '''</summary>
        Friend Shared ReadOnly Property TmtInterface3ShowBadBtn() As String
            Get
                Return ResourceManager.GetString("TmtInterface3ShowBadBtn", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Caja no conforme.
        '''</summary>
        Friend Shared ReadOnly Property TmtInterface3Step3Grb() As String
            Get
                Return ResourceManager.GetString("TmtInterface3Step3Grb", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to El proceso ha detectado un errror, la cantidad de movimiento permitida fué superada, comuniquese con el administrador.
        '''</summary>
        Friend Shared ReadOnly Property TmtInterfaceAllowedAlert() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceAllowedAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Cantidad de movimiento permitida:.
        '''</summary>
        Friend Shared ReadOnly Property TmtInterfaceAllowedLbl() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceAllowedLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Se canceló la migración de datos, siempre podrá solicitar un reproceso sobre los archivos con error..
        '''</summary>
        Friend Shared ReadOnly Property TmtInterfaceCancelProcessAlert() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceCancelProcessAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Saltar filas vacias.
        '''</summary>
        Friend Shared ReadOnly Property TmtInterfaceChkSkipLbl() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceChkSkipLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Se produjo un error durante la migración de datos, revise los archivos involucrados..
        '''</summary>
        Friend Shared ReadOnly Property TmtInterfaceDocsErrorAlert() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceDocsErrorAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Se culminó la migración de datos de forma exitosa, omitió {0} filas de {1}..
        '''</summary>
        Friend Shared ReadOnly Property TmtInterfaceEndProcessAlert() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceEndProcessAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Ha ocurrido un error durante la migración de datos, vuelva a intentar..
        '''</summary>
        Friend Shared ReadOnly Property TmtInterfaceErrorAlert() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceErrorAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to El archivo no existe o no se especificó correctamente la ruta.
        '''</summary>
        Friend Shared ReadOnly Property TmtInterfaceFileNotFoundAlert() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceFileNotFoundAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Información default del proceso.
        '''</summary>
        Friend Shared ReadOnly Property TmtInterfaceInfoProcessGrp() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceInfoProcessGrp", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Archivo inválido.
        '''</summary>
        Friend Shared ReadOnly Property TmtInterfaceInvalidFileAlert() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceInvalidFileAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Archivo a procesar:.
        '''</summary>
        Friend Shared ReadOnly Property TmtInterfaceLblTSelectLbl() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceLblTSelectLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Ver log de errores.
        '''</summary>
        Friend Shared ReadOnly Property TmtInterfaceLogsLbl() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceLogsLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Archivo no válido.
        '''</summary>
        Friend Shared ReadOnly Property TmtInterfaceNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceNotValidAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Ha ocurrido un error o no existe el archivo procesado.
        '''</summary>
        Friend Shared ReadOnly Property TmtInterfaceProcessErrorAlert() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceProcessErrorAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Leyendo documento por favor espere....
        '''</summary>
        Friend Shared ReadOnly Property TmtInterfaceReadRecord1Msg() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceReadRecord1Msg", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Leyendo documento por favor espere {0}..
        '''</summary>
        Friend Shared ReadOnly Property TmtInterfaceReadRecordMsg() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceReadRecordMsg", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Errores:.
        '''</summary>
        Friend Shared ReadOnly Property TmtInterfaceTErrorsLbl() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceTErrorsLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Omisiones:.
        '''</summary>
        Friend Shared ReadOnly Property TmtInterfaceTOmitsLbl() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceTOmitsLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Proceso:.
        '''</summary>
        Friend Shared ReadOnly Property TmtInterfaceTProcessLbl() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceTProcessLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Éxitos:.
        '''</summary>
        Friend Shared ReadOnly Property TmtInterfaceTRightLbl() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceTRightLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Por favor espere....
        '''</summary>
        Friend Shared ReadOnly Property TmtInterfaceWaitAlert() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceWaitAlert", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
