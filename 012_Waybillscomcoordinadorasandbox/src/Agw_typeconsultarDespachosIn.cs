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
    public partial class Agw_typeconsultarDespachosIn {
        
        private int id_clienteField;
        
        private string fecha_inicialField;
        
        private string fecha_finalField;
        
        private string usuario_despachaField;
        
        private string codigo_despachoField;
        
        private string codigo_remisionField;
        
        private string referenciaField;
        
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
        public string fecha_inicial {
            get {
                return this.fecha_inicialField;
            }
            set {
                this.fecha_inicialField = value;
            }
        }
        
        /// <remarks/>
        public string fecha_final {
            get {
                return this.fecha_finalField;
            }
            set {
                this.fecha_finalField = value;
            }
        }
        
        /// <remarks/>
        public string usuario_despacha {
            get {
                return this.usuario_despachaField;
            }
            set {
                this.usuario_despachaField = value;
            }
        }
        
        /// <remarks/>
        public string codigo_despacho {
            get {
                return this.codigo_despachoField;
            }
            set {
                this.codigo_despachoField = value;
            }
        }
        
        /// <remarks/>
        public string codigo_remision {
            get {
                return this.codigo_remisionField;
            }
            set {
                this.codigo_remisionField = value;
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
