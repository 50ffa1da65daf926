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
    public partial class Agw_typeGuiaDetalle {
        
        private int ublField;
        
        private int altoField;
        
        private int anchoField;
        
        private int largoField;
        
        private float pesoField;
        
        private int unidadesField;
        
        /// <remarks/>
        public int ubl {
            get {
                return this.ublField;
            }
            set {
                this.ublField = value;
            }
        }
        
        /// <remarks/>
        public int alto {
            get {
                return this.altoField;
            }
            set {
                this.altoField = value;
            }
        }
        
        /// <remarks/>
        public int ancho {
            get {
                return this.anchoField;
            }
            set {
                this.anchoField = value;
            }
        }
        
        /// <remarks/>
        public int largo {
            get {
                return this.largoField;
            }
            set {
                this.largoField = value;
            }
        }
        
        /// <remarks/>
        public float peso {
            get {
                return this.pesoField;
            }
            set {
                this.pesoField = value;
            }
        }
        
        /// <remarks/>
        public int unidades {
            get {
                return this.unidadesField;
            }
            set {
                this.unidadesField = value;
            }
        }
    }
}
