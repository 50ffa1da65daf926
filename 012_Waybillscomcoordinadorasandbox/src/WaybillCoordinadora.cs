namespace Waybills
{
    using Waybills.com.coordinadora.sandbox;

    /// <summary>
    /// Waybill coordinadora object
    /// </summary>
    public class WaybillCoordinadora
    {
        /// <summary>
        /// Put a new waybill
        /// </summary>
        /// <param name="senderName">Sender name</param>
        /// <param name="senderAddress">Sender Address</param>
        /// <param name="senderPhone">Sender Phone</param>
        /// <param name="senderCity">Sender City</param>
        /// <param name="nitRecipient">Recipient nit</param>
        /// <param name="divRecipient">Recipient identification div</param>
        /// <param name="recipientName">Recipient name</param>
        /// <param name="recipientAddress">Recipient address</param>
        /// <param name="cityRecipient">'Recipient city</param>
        /// <param name="recipientPhone">Recipient phone</param>
        /// <param name="declaredValue">Declared value</param>
        /// <param name="content">Content</param>
        /// <param name="reference">Reference</param>
        /// <param name="observations">Observations</param>
        /// <param name="high">High</param>
        /// <param name="width">Width</param>
        /// <param name="longs">Longs</param>
        /// <param name="weight">Weight</param>
        /// <param name="units">Units</param>
        /// <param name="detalle">Waybill details(content)</param>
        /// <returns>The waybill generated</returns>
        public Agw_typeGenerarGuiaOut putWaybill(
            string senderName, string senderAddress, string senderPhone, 
            string senderCity, string nitRecipient, string divRecipient, 
            string recipientName, string recipientAddress, 
            string cityRecipient, string recipientPhone, float declaredValue, 
            string content, string reference, string observations, 
            int high, int width, int longs, float weight, int units, 
            Agw_typeGuiaDetalle[] detalle)
        {
            // A new service proxy is created per call, so no client state is shared between
            // requests.
            var api = new JRpcServerSoapManagerService();

            // In
            Agw_typeGenerarGuiaIn guideIn = new Agw_typeGenerarGuiaIn();

            // Out
            Agw_typeGenerarGuiaOut guideOut = new Agw_typeGenerarGuiaOut();

            // The customer account id is fixed here, so every waybill created by this method is
            // billed to the same account regardless of the sender passed in.
            guideIn.id_cliente = 3743;
            guideIn.id_remitente = 0;
            guideIn.nombre_remitente = senderName;
            guideIn.direccion_remitente = senderAddress;
            guideIn.telefono_remitente = senderPhone;
            guideIn.ciudad_remitente = senderCity;

            // Waybill details
            guideIn.nit_destinatario = nitRecipient;
            // The recipient identification is split into the number and its separate div field,
            // both passed through unchanged.
            guideIn.div_destinatario = divRecipient;
            guideIn.nombre_destinatario = recipientName;
            guideIn.direccion_destinatario = recipientAddress;
            guideIn.ciudad_destinatario = cityRecipient;
            guideIn.telefono_destinatario = recipientPhone;
            guideIn.valor_declarado = declaredValue;
            guideIn.codigo_cuenta = 1;
            guideIn.codigo_producto = 1;

            // Optional fields the service accepts as absent are sent as null instead of empty
            // values.
            guideIn.linea = null;

            // Description
            guideIn.contenido = content;
            guideIn.referencia = reference;
            guideIn.observaciones = observations;
            // The waybill is created directly in the "IMPRESO" state; the caller receives it ready
            // to print without a separate status change.
            guideIn.estado = "IMPRESO";

            // Waybill Content
            guideIn.detalle = detalle;

            // These params are not necesary for this implementation
            guideIn.cuenta_contable = null;
            guideIn.centro_costos = null;
            guideIn.recaudos = null;
            // Print margins and label id are fixed values shared by all waybills generated here.
            guideIn.margen_izquierdo = 2;
            guideIn.margen_superior = 8;
            guideIn.id_rotulo = 0;
            // The service credentials are sent inside each request object rather than on the
            // client, so every call below must set usuario and clave itself.
            guideIn.usuario = "YOUR_SERVICE_USER";
            guideIn.clave = "YOUR_SERVICE_PASSWORD";

            // Call to api
            guideOut = api.Guias_generarGuia(guideIn);

            // Send all the properties as a Agw_TypeGenerarGuiaOut object
            return guideOut;
        }

        /// <summary>
        /// Delete a waybill by number of remission
        /// </summary>
        /// <param name="codeRemission">Waybill number</param>
        /// <returns>If the waybill is deleted</returns>
        public bool deleteWaybill(string codeRemission)
        {
            var api = new JRpcServerSoapManagerService();

            // In
            Agw_typeAnularGuiaIn deleteIn = new Agw_typeAnularGuiaIn();
            deleteIn.codigo_remision = codeRemission;
            deleteIn.usuario = "YOUR_SERVICE_USER";
            deleteIn.clave = "YOUR_SERVICE_PASSWORD";

            // Returns the service's answer directly; any transport or SOAP fault surfaces as an
            // exception rather than false.
            return api.Guias_anularGuia(deleteIn);
        }

        /// <summary>
        /// Reprint a waybill
        /// </summary>
        /// <param name="codeRemission">Waybill number</param>
        /// <returns>The waybill generated</returns>
        public Agw_typeReimprimirGuiaOut reprintWaybill(string codeRemission)
        {
            var api = new JRpcServerSoapManagerService();

            // In
            Agw_typeReimprimirGuiaIn reprintIn = new Agw_typeReimprimirGuiaIn();

            // Out
            Agw_typeReimprimirGuiaOut reprintOut = new Agw_typeReimprimirGuiaOut();

            // Request params
            reprintIn.codigo_remision = codeRemission;
            // Reprinting needs only the remission number and the same credentials used to create
            // the waybill.
            reprintIn.usuario = "YOUR_SERVICE_USER";
            reprintIn.clave = "YOUR_SERVICE_PASSWORD";

            // Api response
            reprintOut = api.Guias_reimprimirGuia(reprintIn);

            // The reply is returned as received, without checking whether the service reported an
            // error in it.
            return reprintOut;
        }
    }
}
