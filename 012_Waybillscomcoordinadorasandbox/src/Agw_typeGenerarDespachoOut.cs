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
    public partial class Agw_typeGenerarDespachoOut {
        
        private int codigo_despachoField;
        
        private int id_clienteField;
        
        private string nit_clienteField;
        
        private string div_clienteField;
        
        private string urlField;
        
        private string impresionField;
        
        /// <remarks/>
        public int codigo_despacho {
            get {
                return this.codigo_despachoField;
            }
            set {
                this.codigo_despachoField = value;
            }
        }
        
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
        public string nit_cliente {
            get {
                return this.nit_clienteField;
            }
            set {
                this.nit_clienteField = value;
            }
        }
        
        /// <remarks/>
        public string div_cliente {
            get {
                return this.div_clienteField;
            }
            set {
                this.div_clienteField = value;
            }
        }
        
        /// <remarks/>
        public string url {
            get {
                return this.urlField;
            }
            set {
                this.urlField = value;
            }
        }
        
        /// <remarks/>
        public string impresion {
            get {
                return this.impresionField;
            }
            set {
                this.impresionField = value;
            }
        }
    }
}
