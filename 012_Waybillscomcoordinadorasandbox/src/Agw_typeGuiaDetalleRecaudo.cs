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
    public partial class Agw_typeGuiaDetalleRecaudo {
        
        private string referenciaField;
        
        private float valorField;
        
        private float valor_base_ivaField;
        
        private float valor_ivaField;
        
        private int forma_pagoField;
        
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
        public float valor {
            get {
                return this.valorField;
            }
            set {
                this.valorField = value;
            }
        }
        
        /// <remarks/>
        public float valor_base_iva {
            get {
                return this.valor_base_ivaField;
            }
            set {
                this.valor_base_ivaField = value;
            }
        }
        
        /// <remarks/>
        public float valor_iva {
            get {
                return this.valor_ivaField;
            }
            set {
                this.valor_ivaField = value;
            }
        }
        
        /// <remarks/>
        public int forma_pago {
            get {
                return this.forma_pagoField;
            }
            set {
                this.forma_pagoField = value;
            }
        }
    }
}
