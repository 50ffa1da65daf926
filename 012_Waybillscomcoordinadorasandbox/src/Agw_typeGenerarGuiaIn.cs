// ------------------------------------------------------------------------------
//  <автоматически созданный>
//     Этот код создан программой.
//     Исполняемая версия:4.0.30319.17929
//
//     Изменения в этом файле могут привести к неправильной работе и будут потеряны в случае
//     повторной генерации кода.
//  </автоматически созданный>
// ------------------------------------------------------------------------------

namespace Waybills.com.coordinadora.sandbox {
    
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.SoapTypeAttribute(Namespace="http://sandbox.coordinadora.com/agw/ws/guias/1.1/server.php")]
    public partial class Agw_typeGenerarGuiaIn {
        
        private int id_clienteField;
        
        private int id_remitenteField;
        
        private string nombre_remitenteField;
        
        private string direccion_remitenteField;
        
        private string telefono_remitenteField;
        
        private string ciudad_remitenteField;
        
        private string nit_destinatarioField;
        
        private string div_destinatarioField;
        
        private string nombre_destinatarioField;
        
        private string direccion_destinatarioField;
        
        private string ciudad_destinatarioField;
        
        private string telefono_destinatarioField;
        
        private float valor_declaradoField;
        
        private int codigo_cuentaField;
        
        private int codigo_productoField;
        
        private string lineaField;
        
        private string contenidoField;
        
        private string referenciaField;
        
        private string observacionesField;
        
        private string estadoField;
        
        private Agw_typeGuiaDetalle[] detalleField;
        
        private string cuenta_contableField;
        
        private string centro_costosField;
        
        private Agw_typeGuiaDetalleRecaudo[] recaudosField;
        
        private float margen_izquierdoField;
        
        private float margen_superiorField;
        
        private int id_rotuloField;
        
        private string usuarioField;
        
        private string claveField;
        
        /// <remarks/>
        public int id_cliente {
            get {
                return this.id_clienteField;
            }
            set {
                this.id_clienteField = value;
            }
        }
        
        /// <remarks/>
        public int id_remitente {
            get {
                return this.id_remitenteField;
            }
            set {
                this.id_remitenteField = value;
            }
        }
        
        /// <remarks/>
        public string nombre_remitente {
            get {
                return this.nombre_remitenteField;
            }
            set {
                this.nombre_remitenteField = value;
            }
        }
        
        /// <remarks/>
        public string direccion_remitente {
            get {
                return this.direccion_remitenteField;
            }
            set {
                this.direccion_remitenteField = value;
            }
        }
        
        /// <remarks/>
        public string telefono_remitente {
            get {
                return this.telefono_remitenteField;
            }
            set {
                this.telefono_remitenteField = value;
            }
        }
        
        /// <remarks/>
        public string ciudad_remitente {
            get {
                return this.ciudad_remitenteField;
            }
            set {
                this.ciudad_remitenteField = value;
            }
        }
        
        /// <remarks/>
        public string nit_destinatario {
            get {
                return this.nit_destinatarioField;
            }
            set {
                this.nit_destinatarioField = value;
            }
        }
        
        /// <remarks/>
        public string div_destinatario {
            get {
                return this.div_destinatarioField;
            }
            set {
                this.div_destinatarioField = value;
            }
        }
        
        /// <remarks/>
        public string nombre_destinatario {
            get {
                return this.nombre_destinatarioField;
            }
            set {
                this.nombre_destinatarioField = value;
            }
        }
        
        /// <remarks/>
        public string direccion_destinatario {
            get {
                return this.direccion_destinatarioField;
            }
            set {
                this.direccion_destinatarioField = value;
            }
        }
        
        /// <remarks/>
        public string ciudad_destinatario {
            get {
                return this.ciudad_destinatarioField;
            }
            set {
                this.ciudad_destinatarioField = value;
            }
        }
        
        /// <remarks/>
        public string telefono_destinatario {
            get {
                return this.telefono_destinatarioField;
            }
            set {
                this.telefono_destinatarioField = value;
            }
        }
        
        /// <remarks/>
        public float valor_declarado {
            get {
                return this.valor_declaradoField;
            }
            set {
                this.valor_declaradoField = value;
            }
        }
        
        /// <remarks/>
        public int codigo_cuenta {
            get {
                return this.codigo_cuentaField;
            }
            set {
                this.codigo_cuentaField = value;
            }
        }
        
        /// <remarks/>
        public int codigo_producto {
            get {
                return this.codigo_productoField;
            }
            set {
                this.codigo_productoField = value;
            }
        }
        
        /// <remarks/>
        public string linea {
            get {
                return this.lineaField;
            }
            set {
                this.lineaField = value;
            }
        }
        
        /// <remarks/>
        public string contenido {
            get {
                return this.contenidoField;
            }
            set {
                this.contenidoField = value;
            }
        }
        
        /// <remarks/>
        public string referencia {
            get {
                return this.referenciaField;
            }
            set {
                this.referenciaField = value;
            }
        }
        
        /// <remarks/>
        public string observaciones {
            get {
                return this.observacionesField;
            }
            set {
                this.observacionesField = value;
            }
        }
        
        /// <remarks/>
        public string estado {
            get {
                return this.estadoField;
            }
            set {
                this.estadoField = value;
            }
        }
        
        /// <remarks/>
        public Agw_typeGuiaDetalle[] detalle {
            get {
                return this.detalleField;
            }
            set {
                this.detalleField = value;
            }
        }
        
        /// <remarks/>
        public string cuenta_contable {
            get {
                return this.cuenta_contableField;
            }
            set {
                this.cuenta_contableField = value;
            }
        }
        
        /// <remarks/>
        public string centro_costos {
            get {
                return this.centro_costosField;
            }
            set {
                this.centro_costosField = value;
            }
        }
        
        /// <remarks/>
        public Agw_typeGuiaDetalleRecaudo[] recaudos {
            get {
                return this.recaudosField;
            }
            set {
                this.recaudosField = value;
            }
        }
        
        /// <remarks/>
        public float margen_izquierdo {
            get {
                return this.margen_izquierdoField;
            }
            set {
                this.margen_izquierdoField = value;
            }
        }
        
        /// <remarks/>
        public float margen_superior {
            get {
                return this.margen_superiorField;
            }
            set {
                this.margen_superiorField = value;
            }
        }
        
        /// <remarks/>
        public int id_rotulo {
            get {
                return this.id_rotuloField;
            }
            set {
                this.id_rotuloField = value;
            }
        }
        
        /// <remarks/>
        public string usuario {
            get {
                return this.usuarioField;
            }
            set {
                this.usuarioField = value;
            }
        }
        
        /// <remarks/>
        public string clave {
            get {
                return this.claveField;
            }
            set {
                this.claveField = value;
            }
        }
    }
}
