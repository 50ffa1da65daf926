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
    public partial class Agw_typeGenerarDespachoIn {
        
        private object[] guiasField;
        
        private float margen_izquierdoField;
        
        private float margen_superiorField;
        
        private string tipo_impresionField;
        
        private string usuarioField;
        
        private string claveField;
        
        /// <remarks/>
        public object[] guias {
            get {
                return this.guiasField;
            }
            set {
                this.guiasField = value;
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
        public string tipo_impresion {
            get {
                return this.tipo_impresionField;
            }
            set {
                this.tipo_impresionField = value;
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
