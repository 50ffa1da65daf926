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
    public partial class Agw_typeReimprimirDespachoPlanoIn {
        
        private int codigo_despachoField;
        
        private string usuarioField;
        
        private string claveField;
        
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
