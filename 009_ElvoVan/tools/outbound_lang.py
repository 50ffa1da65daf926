#!/usr/bin/env python3
"""Writes 009_ElvoVan/src/Resources/OutboundLang.resx, the language file (My.Resources.langFile) the
outbound forms read their texts from: every key the part's code asks for (GetString/GetResxMessage),
in plain Spanish. A key other parts' language files already hold takes their text; the ones below
are written out; the rest are composed from the words of the key. Run again when code adds keys."""
import re, json, html, glob, os
import xml.etree.ElementTree as ET
HERE = os.path.dirname(os.path.abspath(__file__))
SRC = os.path.join(HERE, '..', 'src'); ROOT = os.path.join(SRC, '..', '..')
keys = set()
for f in glob.glob(os.path.join(SRC, '**', '*.vb'), recursive=True):
    keys |= set(re.findall(r'(?:GetString|GetResxMessage)\("([A-Za-z0-9_]+)"\)', open(f, encoding='utf-8-sig', errors='replace').read()))
keys |= {'TmtItemSpecsTextValue', 'TmtItemSpecsListValue'}
# Column texts CreateEditBookingOrderLineForm.ShowColumns names through a table.
# Texts the process query and search name through tables.
keys |= {'QueryTobProcessOrdersBookingTls', 'QueryTobProcessOrdersCartonizeTls', 'QueryTobProcessOrdersLinesTls', 'QueryTobProcessOrdersManageTasksTls',
         'QueryTobProcessOrdersProgressLbl', 'QueryTobProcessOrdersStageLbl', 'QueryTobProcessOrdersTasksTls', 'QueryTobProcessOrdersRefreshTls', 'TobOutboundOrdersOrderLbl', 'TobProcessOrdersTypeLbl'}
keys |= {'QueryTobPackingSlipIdLbl', 'QueryTobPackingSlipPurchaseOrderLbl', 'QueryTobPackingSlipDateLbl', 'QueryTobPackingSlipReceiverLbl', 'AudCreatedByLbl', 'AudCreatedOnLbl', 'OrderPickingDescriptionLbl', 'TobProcessOrdersStateLbl', 'TobProcessOrdersIdLbl', 'TobProcessOrdersQuantityLbl', 'TobProcessOrdersManageTaskOrdersLbl'}
keys |= {'QueryOrdersPlanningNameLbl', 'QueryOrdersPlanningTypeLbl', 'QueryOrdersPlanningIdLbl', 'QueryOrdersPlanningWavesLbl', 'QueryOrdersPlanningOrdersLbl',
         'QueryOrdersPlanningHandlingLbl', 'QueryOrdersPlanningPackingLbl'}
keys |= {'CreateEditBookingOrderLineLocationLbl', 'CreateEditBookingOrderLineExpiryLbl', 'CreateEditBookingOrderLineAvailableLbl', 'CreateEditBookingOrderLineCreatedByLbl'}
# Column texts of the outbound task query, named through a table.
keys |= {'QueryTobOutboundTaskElapsedTimeLbl', 'QueryTobOutboundTaskTrackingNumberLbl'}
keys = sorted(keys)
have = {}
for f in glob.glob(os.path.join(ROOT, '0*', 'src', 'Resources', '*.resx')):
    if '009_ElvoVan' in f: continue
    for d in ET.parse(f).getroot().findall('data'):
        v = d.find('value')
        if v is not None and v.text: have.setdefault(d.get('name'), v.text)
H={
'QueryOrdersPlanningFrmLbl':'Órdenes de planificación','QueryOrdersPlanningNameLbl':'Nombre','QueryOrdersPlanningTypeLbl':'Tipo de planeación',
'QueryOrdersPlanningIdLbl':'Planeación','QueryTobOutboundTaskFrmLbl':'Tareas de despacho','QueryTobOutboundTaskElapsedTimeLbl':'Tiempo transcurrido','QueryTobOutboundTaskTrackingNumberLbl':'Número de guía','QueryOrdersPlanningWavesLbl':'Olas','QueryOrdersPlanningOrdersLbl':'Pedidos','QueryOrdersPlanningHandlingLbl':'Unidades',
'QueryOrdersPlanningPackingLbl':'Empaques','QueryOrdersPlanningMsgBoxConfirmDeleteAlert':'¿Desea eliminar la planeación seleccionada?',
'QueryTobPackingSlipFrmLbl':'Albaranes de salida','QueryTobPackingSlipIdLbl':'Albarán','QueryTobPackingSlipPurchaseOrderLbl':'Orden de compra',
'QueryTobPackingSlipDateLbl':'Fecha','QueryTobPackingSlipReceiverLbl':'Recibe','QueryTobPackingSlipPrintManyTls':'Imprimir seleccionados',
'QueryTobProcessOrdersFrmLbl':'Preparación de pedidos','QueryTobProcessOrdersBookingTls':'Reservas','QueryTobProcessOrdersTasksTls':'Tareas de picking',
'QueryTobProcessOrdersManageTasksTls':'Asignar tareas','QueryTobProcessOrdersLinesTls':'Líneas','QueryTobProcessOrdersCartonizeTls':'Cartonización',
'QueryTobProcessOrdersProgressLbl':'Avance','QueryTobProcessOrdersRefreshTls':'Actualizar','QueryTobProcessOrdersStageLbl':'Ubicación de alistamiento',
'TobOutboundOrdersOrderLbl':'Pedido','TobProcessOrdersTypeLbl':'Tipo de proceso','QueryTobProcessOrdersMsgBoxConfirmDeleteAlert':'¿Desea eliminar el proceso seleccionado?',
'CreateEditBookingOrderLineFrmLbl':'Reserva de la línea','CreateEditBookingOrderLineTitleLbl':'Reservar existencias para la línea',
'CreateEditBookingOrderLineCriteriaLbl':'Buscar por','CreateEditBookingOrderLineBookBtn':'Reservar','CreateEditBookingOrderLineReleaseBtn':'Liberar',
'CreateEditBookingOrderLineQtyAlert':'La cantidad debe ser mayor que cero y no superar {0}.','CreateEditBookingOrderLineExpiryLbl':'Vencimiento',
'CreateEditBookingOrderLineAvailableLbl':'Disponible','CreateEditBookingOrderLineCreatedByLbl':'Reservado por','CreateEditBookingOrderLineLocationLbl':'Ubicación',
'AppSearchBtn':'Buscar','AppNewTls':'Nuevo','AppOpenTls':'Abrir','AppViewTls':'Ver','AppDeleteTls':'Eliminar','AppPrintTls':'Imprimir','AppAddTls':'Agregar',
'AppSaveBtn':'Guardar','AppCloseBtn':'Cerrar','AppSelectBtn':'Seleccionar','AppRowCountLbl':'Registros: ','AppMsgBoxMessageTitle':'Mensaje',
'AppMsgBoxAlertTitle':'Alerta','AppMsgBoxConfirmTitle':'Confirmar','AppError':'Error','AppMessage':'Mensaje','AppMessageConfirm':'Confirmar','AppSaveAndCloseBtn':'Guardar y cerrar','AppCancelBtn':'Cancelar',
'TobWayBillsFrmLbl':'Guías','TobWayBillsTitleQueryLbl':'Consulta de guías','TobWayBillsTitleCreateLbl':'Nueva guía','TobWayBillsTitleEditLbl':'Editar guía',
'TobWayBillsPathMenuLbl':'Despachos > Guías','TobWayBillsIdLbl':'Guía','TobWayBillsPackingSlipLbl':'Remisión','TobWayBillsCustomerLbl':'Cliente',
'TobWayBillsSerialLbl':'Número de guía','TobWayBillsReferenceLbl':'Referencia','TobWayBillsCostLbl':'Valor declarado','TobWayBillsNotesLbl':'Observaciones',
'TobWayBillsPslCounterLbl':'Remisiones','TobWayBillsMsgBoxConfirmDeletedAlert':'¿Desea eliminar la guía seleccionada?','TobWayBillsMsgBoxConfirmAlert':'Guías',
'TobWayBillsDeletedAlert':'La guía fue eliminada.','TobWayBillsExportMessage':'El archivo fue generado.','TobWayBillsMsgBoxSendAlert':'¿Desea enviar las guías seleccionadas a la transportadora?',
'TobWayBillsCreateWsAlert':'Las guías fueron enviadas a la transportadora.','TobWayBillsCreatedAlert':'La guía fue creada.','TobWayBillsEditedAlert':'La guía fue modificada.',
'TobWayBillsMsgBoxConfirm1Alert':'¿Desea crear la guía?','ToWayBillsMsgBoxConfirm2Alert':'¿Desea guardar los cambios de la guía?',
'TobWayBillsCityLbl':'Ciudad','TobWayBillsContentLbl':'Contenido','TobWayBillsContentTypeLbl':'Tipo de contenido','TobWayBillsCustomerDivLbl':'DV',
'TobWayBillsCustomerUidLbl':'NIT','TobWayBillsDeliveryGrp':'Entrega','TobWayBillsFromGrp':'Remitente','TobWayBillsToGrp':'Destinatario',
'TobWayBillsOwnerAddressLbl':'Dirección','TobWayBillsOwnerDivLbl':'DV','TobWayBillsOwnerLbl':'Propietario','TobWayBillsOwnerPhoneLbl':'Teléfono','TobWayBillsOwnerUidLbl':'NIT',
'TobWayBillsPackingSlipGrp':'Remisión','TobWayBillsPayTypeLbl':'Forma de pago','TobWayBillsPlantGrp':'Planta','TobWayBillsPlantLbl':'Planta',
'TobWayBillsStoreAddresLbl':'Dirección','TobWayBillsStoreGrp':'Almacén destino','TobWayBillsStoreLbl':'Almacén','TobWayBillsStorePhoneLbl':'Teléfono',
'TobWaybillsCityAlert':'Seleccione la ciudad.','TobWaybillsContentAlert':'Escriba el contenido.','TobWaybillsContentTypeAlert':'Seleccione el tipo de contenido.',
'TobWaybillsCustomerAlert':'Seleccione el cliente.','TobWaybillsCustomerUidAlert':'Escriba el NIT del cliente.','TobWaybillsMsgBoxNotValidAlert':'Revise los datos de la guía:',
'TobWaybillsOwnerAddressAlert':'Escriba la dirección del remitente.','TobWaybillsOwnerUidAlert':'Escriba el NIT del remitente.','TobWaybillsPackingSlipAlert':'Seleccione la remisión.',
'TobWaybillsPackingSlipStateAlert':'La remisión no está en un estado válido.','TobWaybillsPayTypeAlert':'Seleccione la forma de pago.','TobWaybillsSerialAlert':'Escriba el número de guía.',
'TobWaybillsStoreAddressAlert':'Escriba la dirección de entrega.','TobWaybillsStoreAlert':'Seleccione el almacén.','TobWaybillsStoreCostAlert':'Escriba el valor declarado.',
'TobWaybillsLinesDepthLbl':'Largo','TobWaybillsLinesHeightLbl':'Alto','TobWaybillsLinesLpnLbl':'LPN','TobWaybillsLinesQtyLbl':'Unidades','TobWaybillsLinesVolumeLbl':'Volumen',
'TobWaybillsLinesWeightLbl':'Peso','TobWaybillsLinesWidthLbl':'Ancho','TobOutboundDgvNumberError':'El valor debe ser numérico.',
'TmtCaseTypeNameFrm':'Cajas','TmtCasesNameLbl':'Caja','TobCaseSelectPathMenuLbl':'Despachos > Guías > Cajas','TobOrdersCaseTypeSelectLbl':'Seleccione la caja',
'FindTobPackingSlipFrmLbl':'Buscar remisiones','FindTobPackingSlipPathMenuLbl':'Despachos > Remisiones','FindTobPackingSlipTitleLbl':'Buscar remisiones',
'TinPackingSlipOrderLbl':'Pedido','TinPackingSlipDateLbl':'Fecha','TinPackingSlipIssuerLbl':'Despachado por',
'TaskTobProcessOrdersPackingListLabelTls':'Etiquetas de lista de empaque','TaskTobProcessOrdersConfirmTls':'Confirmar tareas','TaskTobProcessOrdersPickingListTls':'Lista de picking',
'TaskTobProcessOrdersPickingListSkuTls':'Lista de picking por SKU','TmtTasksNameLbl':'Tarea','TmtTasksStateLbl':'Estado',
'TobOutboundOrdersPrintOrderTls':'Imprimir pedido','TobOutboundOrdersPrintPosTls':'Imprimir pedido POS','TobOutboundOrdersProcessTls':'Procesar pedidos',
'TobOutboundOrdersCancelTls':'Cancelar pedido','ReleaseOrderBookinngLbl':'Liberar reserva','TobOutboundOrdersMaquilaTls':'maquila','TobOutboundOrdersCreatedOnLbl':'Creado el',
'PrintOutboundOrderTitleLbl':'Pedido {0}','TobOutboundOrdersSetupTls':'Fijar prioridad',
'TmtTrafficControlFindFrmLbl':'Buscar vehículo','TmtTrafficControlPlateLbl':'Placa','TmtTrafficControlTruckerLbl':'Conductor','TmtTrafficControlCarrierLbl':'Transportadora',
'TmtTrafficControlCheckInLbl':'Ingreso','FindTobProcessOrdersFrmLbl':'Buscar procesos','TobProcessOrdersTypeLbl':'Tipo de proceso','TobProcessOrdersStateLbl':'Estado',
'TobOutboundOrderLinesPackagingLbl':'Empaque','TobOutboundOrderLinesQtyCsLbl':'Cajas','TobOutboundOrderLinesPickedQtyLbl':'Cantidad alistada',
'TobOutboundOrderLinesDeliveryQtyLbl':'Cantidad despachada',
'DdlFirstValueName':'-- Seleccione --','TmtItemSpecsTextValue':'Valor digitado','TmtItemSpecsListValue':'Valor de una lista','DdlFirstValueId':'0','DdlAllValuesName':'Todos','Ddl50ValuesName':'50','Ddl100ValuesName':'100','Ddl200ValuesName':'200',
}
W={'Tob':'','Tmt':'','Tin':'','Vin':'','Tsc':'','Tly':'','App':'','Aud':'','Vo1':'','Lbl':'','Btn':'','Tls':'','Grp':'','Frm':'','Form':'',
'Outbound':'salida','Orders':'pedidos','Order':'pedido','Lines':'líneas','Line':'línea','Customer':'cliente','Store':'almacén','Store2':'almacén 2','City':'ciudad','Address':'dirección','Addres':'dirección',
'Phone':'teléfono','Date':'fecha','Service':'servicio','Min':'mínima','Max':'máxima','Priority':'prioridad','State':'estado','Status':'estado','Document':'documento','Document2':'documento 2',
'Purchase':'compra','Note':'nota','Notes':'notas','Qty':'cantidad','Quantity':'cantidad','Uom':'unidad','Price':'precio','Tax':'impuesto','Taxes':'impuestos','Process':'proceso','Processes':'procesos',
'Picking':'picking','Task':'tarea','Tasks':'tareas','User':'usuario','Users':'usuarios','Packing':'empaque','Slip':'remisión','Id':'id','Ids':'ids','Code':'código','Name':'nombre','Description':'descripción',
'Type':'tipo','Types':'tipos','Item':'artículo','Items':'artículos','Sku':'SKU','Sku2':'SKU 2','Lpn':'LPN','LPN':'LPN','Lot':'lote','Serial':'serial','Weight':'peso','Volume':'volumen','Location':'ubicación',
'Created':'creado','By':'por','On':'el','Modified':'modificado','Version':'versión','Confirm':'confirmar','Cancel':'cancelar','Delete':'eliminar','Deleted':'eliminado','Create':'crear','Edit':'editar',
'Title':'','Query':'consulta','Path':'','Menu':'','Find':'buscar','Select':'seleccionar','Selected':'seleccionado','Alert':'','Msg':'','Box':'','Valid':'válido','Not':'no','Enabled':'habilitado','Enable':'habilitar',
'Complete':'completar','Success':'realizado','Print':'imprimir','Label':'etiqueta','Labels':'etiquetas','Increment':'aumentar','Decrement':'disminuir','Split':'dividir','Merge':'unir','Assing':'asignar','Interface':'interfaz',
'File':'archivo','Sheet':'hoja','Booking':'reserva','Copy':'copia','Copied':'copiado','Unfilled':'anulado','Invoice':'factura','Plate':'placa','Platform':'muelle','Area':'área','Trucker':'conductor','Case':'caja','Cases':'cajas',
'Total':'total','Group':'grupo','Header':'encabezado','Owner':'propietario','Depot':'bodega','Plant':'planta','Terminal':'terminal','Progress':'avance','Sequence':'secuencia','Container':'contenedor','Planning':'planeación',
'Dispatch':'despacho','Dispatched':'despachado','Received':'recibido','Receiver':'recibe','Issuer':'despacha','Units':'unidades','Each':'unidad','Carrier':'transportadora','Tracking':'guía','Number':'número','Reference':'referencia',
'Value':'valor','Seal':'sello','Truck':'vehículo','Substitute':'sustituto','Volumetry':'volumetría','Balances':'saldos','Boxes':'cajas','Rdcl':'','Validating':'validación','Reader':'lector','Manage':'gestión','Only':'solo','Connected':'conectados','All':'todos',
}
def gen(k):
    if k in H: return H[k]
    if k in have: return have[k]
    parts=re.findall(r'[A-Z0-9][a-z0-9]*|[a-z]+',k)
    out=[W.get(p, p.lower()) for p in parts]
    txt=' '.join(x for x in out if x).strip()
    if k.endswith('Alert'): txt='Verifique: '+txt+'.' if txt else 'Verifique los datos.'
    return (txt[:1].upper()+txt[1:]) if txt else k
head=open(os.path.join(ROOT, '008_SWInbound', 'src', 'Resources', 'InboundLang.resx'), encoding='utf-8-sig').read()
head=head[:head.find('<data ')]
body=''.join('  <data name="%s" xml:space="preserve">\n    <value>%s</value>\n  </data>\n'%(k,html.escape(gen(k),quote=False)) for k in keys)
os.makedirs(os.path.join(SRC, 'Resources'), exist_ok=True)
open(os.path.join(SRC, 'Resources', 'OutboundLang.resx'), 'w', encoding='utf-8').write(head+body+'</root>\n')
