namespace Waybills.com.coordinadora.sandbox {
    using System.Diagnostics;
    using System.Web.Services;
    using System.ComponentModel;
    using System.Web.Services.Protocols;
    using System;
    using System.Xml.Serialization;
    
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Web.Services.WebServiceBindingAttribute(Name="JRpcServerSoapManagerBinding", Namespace="http://sandbox.coordinadora.com/agw/ws/guias/1.1/server.php")]
    [System.Xml.Serialization.SoapIncludeAttribute(typeof(Agw_typeGuiaDetalle))]
    [System.Xml.Serialization.SoapIncludeAttribute(typeof(Agw_typeRastreoSimpleOut))]
    [System.Xml.Serialization.SoapIncludeAttribute(typeof(Agw_typeDespacho))]
    [System.Xml.Serialization.SoapIncludeAttribute(typeof(Agw_typeGenerarDespachoOut))]
    [System.Xml.Serialization.SoapIncludeAttribute(typeof(Agw_typeGuiaDetalleRecaudo))]
    [System.Xml.Serialization.SoapIncludeAttribute(typeof(Agw_detalleDespachoGuias))]
    public class JRpcServerSoapManagerService : System.Web.Services.Protocols.SoapHttpClientProtocol {
        
        private System.Threading.SendOrPostCallback Guias_generarGuiaOperationCompleted;
        
        private System.Threading.SendOrPostCallback Guias_anularGuiaOperationCompleted;
        
        private System.Threading.SendOrPostCallback Guias_generarDespachoOperationCompleted;
        
        private System.Threading.SendOrPostCallback Guias_reimprimirGuiaOperationCompleted;
        
        private System.Threading.SendOrPostCallback Guias_reimprimirDespachoOperationCompleted;
        
        private System.Threading.SendOrPostCallback Guias_reimprimirDespachoPlanoOperationCompleted;
        
        private System.Threading.SendOrPostCallback Guias_consultarDespachosOperationCompleted;
        
        private System.Threading.SendOrPostCallback Guias_rastreoSimpleOperationCompleted;
        
        private System.Threading.SendOrPostCallback Guias_detalleDespachoOperationCompleted;
        
        private System.Threading.SendOrPostCallback Guias_estadoRecaudoOperationCompleted;
        
        private bool useDefaultCredentialsSetExplicitly;
        
        public JRpcServerSoapManagerService() {
            this.Url = global::Waybills.Properties.Settings.Default.Waybills_com_coordinadora_sandbox_JRpcServerSoapManagerService;
            if ((this.IsLocalFileSystemWebService(this.Url) == true)) {
                this.UseDefaultCredentials = true;
                this.useDefaultCredentialsSetExplicitly = false;
            }
            else {
                this.useDefaultCredentialsSetExplicitly = true;
            }
        }

        new public string Url {
            get {
                return base.Url;
            }
            set {
                if ((((this.IsLocalFileSystemWebService(base.Url) == true) 
                            && (this.useDefaultCredentialsSetExplicitly == false)) 
                            && (this.IsLocalFileSystemWebService(value) == false))) {
                    base.UseDefaultCredentials = false;
                }
                base.Url = value;
            }
        }
        
        new public bool UseDefaultCredentials {
            get {
                return base.UseDefaultCredentials;
            }
            set {
                base.UseDefaultCredentials = value;
                this.useDefaultCredentialsSetExplicitly = true;
            }
        }
        
        public event Guias_generarGuiaCompletedEventHandler Guias_generarGuiaCompleted;
        
        public event Guias_anularGuiaCompletedEventHandler Guias_anularGuiaCompleted;
        
        public event Guias_generarDespachoCompletedEventHandler Guias_generarDespachoCompleted;
        
        public event Guias_reimprimirGuiaCompletedEventHandler Guias_reimprimirGuiaCompleted;
        
        public event Guias_reimprimirDespachoCompletedEventHandler Guias_reimprimirDespachoCompleted;
        
        public event Guias_reimprimirDespachoPlanoCompletedEventHandler Guias_reimprimirDespachoPlanoCompleted;
        
        public event Guias_consultarDespachosCompletedEventHandler Guias_consultarDespachosCompleted;
        
        public event Guias_rastreoSimpleCompletedEventHandler Guias_rastreoSimpleCompleted;
        
        public event Guias_detalleDespachoCompletedEventHandler Guias_detalleDespachoCompleted;
        
        public event Guias_estadoRecaudoCompletedEventHandler Guias_estadoRecaudoCompleted;
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("http://sandbox.coordinadora.com/agw/ws/guias/1.1/server.php#Guias_generarGuia", RequestNamespace="http://sandbox.coordinadora.com/agw/ws/guias/1.1/server.php", ResponseNamespace="http://sandbox.coordinadora.com/agw/ws/guias/1.1/server.php")]
        [return: System.Xml.Serialization.SoapElementAttribute("return")]
        public Agw_typeGenerarGuiaOut Guias_generarGuia(Agw_typeGenerarGuiaIn p) {
            object[] results = this.Invoke("Guias_generarGuia", new object[] {
                        p});
            return ((Agw_typeGenerarGuiaOut)(results[0]));
        }
        
        public void Guias_generarGuiaAsync(Agw_typeGenerarGuiaIn p) {
            this.Guias_generarGuiaAsync(p, null);
        }
        
        public void Guias_generarGuiaAsync(Agw_typeGenerarGuiaIn p, object userState) {
            if ((this.Guias_generarGuiaOperationCompleted == null)) {
                this.Guias_generarGuiaOperationCompleted = new System.Threading.SendOrPostCallback(this.OnGuias_generarGuiaOperationCompleted);
            }
            this.InvokeAsync("Guias_generarGuia", new object[] {
                        p}, this.Guias_generarGuiaOperationCompleted, userState);
        }
        
        private void OnGuias_generarGuiaOperationCompleted(object arg) {
            if ((this.Guias_generarGuiaCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.Guias_generarGuiaCompleted(this, new Guias_generarGuiaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("http://sandbox.coordinadora.com/agw/ws/guias/1.1/server.php#Guias_anularGuia", RequestNamespace="http://sandbox.coordinadora.com/agw/ws/guias/1.1/server.php", ResponseNamespace="http://sandbox.coordinadora.com/agw/ws/guias/1.1/server.php")]
        [return: System.Xml.Serialization.SoapElementAttribute("return")]
        public bool Guias_anularGuia(Agw_typeAnularGuiaIn p) {
            object[] results = this.Invoke("Guias_anularGuia", new object[] {
                        p});
            return ((bool)(results[0]));
        }
        
        public void Guias_anularGuiaAsync(Agw_typeAnularGuiaIn p) {
            this.Guias_anularGuiaAsync(p, null);
        }
        
        public void Guias_anularGuiaAsync(Agw_typeAnularGuiaIn p, object userState) {
            if ((this.Guias_anularGuiaOperationCompleted == null)) {
                this.Guias_anularGuiaOperationCompleted = new System.Threading.SendOrPostCallback(this.OnGuias_anularGuiaOperationCompleted);
            }
            this.InvokeAsync("Guias_anularGuia", new object[] {
                        p}, this.Guias_anularGuiaOperationCompleted, userState);
        }
        
        private void OnGuias_anularGuiaOperationCompleted(object arg) {
            if ((this.Guias_anularGuiaCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.Guias_anularGuiaCompleted(this, new Guias_anularGuiaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("http://sandbox.coordinadora.com/agw/ws/guias/1.1/server.php#Guias_generarDespacho", RequestNamespace="http://sandbox.coordinadora.com/agw/ws/guias/1.1/server.php", ResponseNamespace="http://sandbox.coordinadora.com/agw/ws/guias/1.1/server.php")]
        [return: System.Xml.Serialization.SoapElementAttribute("return")]
        public Agw_typeGenerarDespachoOut[] Guias_generarDespacho(Agw_typeGenerarDespachoIn p) {
            object[] results = this.Invoke("Guias_generarDespacho", new object[] {
                        p});
            return ((Agw_typeGenerarDespachoOut[])(results[0]));
        }
        
        public void Guias_generarDespachoAsync(Agw_typeGenerarDespachoIn p) {
            this.Guias_generarDespachoAsync(p, null);
        }
        
        public void Guias_generarDespachoAsync(Agw_typeGenerarDespachoIn p, object userState) {
            if ((this.Guias_generarDespachoOperationCompleted == null)) {
                this.Guias_generarDespachoOperationCompleted = new System.Threading.SendOrPostCallback(this.OnGuias_generarDespachoOperationCompleted);
            }
            this.InvokeAsync("Guias_generarDespacho", new object[] {
                        p}, this.Guias_generarDespachoOperationCompleted, userState);
        }
        
        private void OnGuias_generarDespachoOperationCompleted(object arg) {
            if ((this.Guias_generarDespachoCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.Guias_generarDespachoCompleted(this, new Guias_generarDespachoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("http://sandbox.coordinadora.com/agw/ws/guias/1.1/server.php#Guias_reimprimirGuia", RequestNamespace="http://sandbox.coordinadora.com/agw/ws/guias/1.1/server.php", ResponseNamespace="http://sandbox.coordinadora.com/agw/ws/guias/1.1/server.php")]
        [return: System.Xml.Serialization.SoapElementAttribute("return")]
        public Agw_typeReimprimirGuiaOut Guias_reimprimirGuia(Agw_typeReimprimirGuiaIn p) {
            object[] results = this.Invoke("Guias_reimprimirGuia", new object[] {
                        p});
            return ((Agw_typeReimprimirGuiaOut)(results[0]));
        }
        
        public void Guias_reimprimirGuiaAsync(Agw_typeReimprimirGuiaIn p) {
            this.Guias_reimprimirGuiaAsync(p, null);
        }
        
        public void Guias_reimprimirGuiaAsync(Agw_typeReimprimirGuiaIn p, object userState) {
            if ((this.Guias_reimprimirGuiaOperationCompleted == null)) {
                this.Guias_reimprimirGuiaOperationCompleted = new System.Threading.SendOrPostCallback(this.OnGuias_reimprimirGuiaOperationCompleted);
            }
            this.InvokeAsync("Guias_reimprimirGuia", new object[] {
                        p}, this.Guias_reimprimirGuiaOperationCompleted, userState);
        }
        
        private void OnGuias_reimprimirGuiaOperationCompleted(object arg) {
            if ((this.Guias_reimprimirGuiaCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.Guias_reimprimirGuiaCompleted(this, new Guias_reimprimirGuiaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("http://sandbox.coordinadora.com/agw/ws/guias/1.1/server.php#Guias_reimprimirDespacho", RequestNamespace="http://sandbox.coordinadora.com/agw/ws/guias/1.1/server.php", ResponseNamespace="http://sandbox.coordinadora.com/agw/ws/guias/1.1/server.php")]
        [return: System.Xml.Serialization.SoapElementAttribute("return")]
        public Agw_typeReimprimirDespachoOut Guias_reimprimirDespacho(Agw_typeReimprimirDespachoIn p) {
            object[] results = this.Invoke("Guias_reimprimirDespacho", new object[] {
                        p});
            return ((Agw_typeReimprimirDespachoOut)(results[0]));
        }
        
        public void Guias_reimprimirDespachoAsync(Agw_typeReimprimirDespachoIn p) {
            this.Guias_reimprimirDespachoAsync(p, null);
        }
        
        public void Guias_reimprimirDespachoAsync(Agw_typeReimprimirDespachoIn p, object userState) {
            if ((this.Guias_reimprimirDespachoOperationCompleted == null)) {
                this.Guias_reimprimirDespachoOperationCompleted = new System.Threading.SendOrPostCallback(this.OnGuias_reimprimirDespachoOperationCompleted);
            }
            this.InvokeAsync("Guias_reimprimirDespacho", new object[] {
                        p}, this.Guias_reimprimirDespachoOperationCompleted, userState);
        }
        
        private void OnGuias_reimprimirDespachoOperationCompleted(object arg) {
            if ((this.Guias_reimprimirDespachoCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.Guias_reimprimirDespachoCompleted(this, new Guias_reimprimirDespachoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("http://sandbox.coordinadora.com/agw/ws/guias/1.1/server.php#Guias_reimprimirDespachoPlano" +
            "", RequestNamespace="http://sandbox.coordinadora.com/agw/ws/guias/1.1/server.php", ResponseNamespace="http://sandbox.coordinadora.com/agw/ws/guias/1.1/server.php")]
        [return: System.Xml.Serialization.SoapElementAttribute("return")]
        public Agw_typeReimprimirDespachoPlanoOut Guias_reimprimirDespachoPlano(Agw_typeReimprimirDespachoPlanoIn p) {
            object[] results = this.Invoke("Guias_reimprimirDespachoPlano", new object[] {
                        p});
            return ((Agw_typeReimprimirDespachoPlanoOut)(results[0]));
        }
        
        public void Guias_reimprimirDespachoPlanoAsync(Agw_typeReimprimirDespachoPlanoIn p) {
            this.Guias_reimprimirDespachoPlanoAsync(p, null);
        }
        
        public void Guias_reimprimirDespachoPlanoAsync(Agw_typeReimprimirDespachoPlanoIn p, object userState) {
            if ((this.Guias_reimprimirDespachoPlanoOperationCompleted == null)) {
                this.Guias_reimprimirDespachoPlanoOperationCompleted = new System.Threading.SendOrPostCallback(this.OnGuias_reimprimirDespachoPlanoOperationCompleted);
            }
            this.InvokeAsync("Guias_reimprimirDespachoPlano", new object[] {
                        p}, this.Guias_reimprimirDespachoPlanoOperationCompleted, userState);
        }
        
        private void OnGuias_reimprimirDespachoPlanoOperationCompleted(object arg) {
            if ((this.Guias_reimprimirDespachoPlanoCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.Guias_reimprimirDespachoPlanoCompleted(this, new Guias_reimprimirDespachoPlanoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("http://sandbox.coordinadora.com/agw/ws/guias/1.1/server.php#Guias_consultarDespachos", RequestNamespace="http://sandbox.coordinadora.com/agw/ws/guias/1.1/server.php", ResponseNamespace="http://sandbox.coordinadora.com/agw/ws/guias/1.1/server.php")]
        [return: System.Xml.Serialization.SoapElementAttribute("return")]
        public Agw_typeconsultarDespachosOut Guias_consultarDespachos(Agw_typeconsultarDespachosIn p) {
            object[] results = this.Invoke("Guias_consultarDespachos", new object[] {
                        p});
            return ((Agw_typeconsultarDespachosOut)(results[0]));
        }
        
        public void Guias_consultarDespachosAsync(Agw_typeconsultarDespachosIn p) {
            this.Guias_consultarDespachosAsync(p, null);
        }
        
        public void Guias_consultarDespachosAsync(Agw_typeconsultarDespachosIn p, object userState) {
            if ((this.Guias_consultarDespachosOperationCompleted == null)) {
                this.Guias_consultarDespachosOperationCompleted = new System.Threading.SendOrPostCallback(this.OnGuias_consultarDespachosOperationCompleted);
            }
            this.InvokeAsync("Guias_consultarDespachos", new object[] {
                        p}, this.Guias_consultarDespachosOperationCompleted, userState);
        }
        
        private void OnGuias_consultarDespachosOperationCompleted(object arg) {
            if ((this.Guias_consultarDespachosCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.Guias_consultarDespachosCompleted(this, new Guias_consultarDespachosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("http://sandbox.coordinadora.com/agw/ws/guias/1.1/server.php#Guias_rastreoSimple", RequestNamespace="http://sandbox.coordinadora.com/agw/ws/guias/1.1/server.php", ResponseNamespace="http://sandbox.coordinadora.com/agw/ws/guias/1.1/server.php")]
        [return: System.Xml.Serialization.SoapElementAttribute("return")]
        public Agw_typeRastreoSimpleOut[] Guias_rastreoSimple(Agw_typeRastreoSimpleIn p) {
            object[] results = this.Invoke("Guias_rastreoSimple", new object[] {
                        p});
            return ((Agw_typeRastreoSimpleOut[])(results[0]));
        }
        
        public void Guias_rastreoSimpleAsync(Agw_typeRastreoSimpleIn p) {
            this.Guias_rastreoSimpleAsync(p, null);
        }
        
        public void Guias_rastreoSimpleAsync(Agw_typeRastreoSimpleIn p, object userState) {
            if ((this.Guias_rastreoSimpleOperationCompleted == null)) {
                this.Guias_rastreoSimpleOperationCompleted = new System.Threading.SendOrPostCallback(this.OnGuias_rastreoSimpleOperationCompleted);
            }
            this.InvokeAsync("Guias_rastreoSimple", new object[] {
                        p}, this.Guias_rastreoSimpleOperationCompleted, userState);
        }
        
        private void OnGuias_rastreoSimpleOperationCompleted(object arg) {
            if ((this.Guias_rastreoSimpleCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.Guias_rastreoSimpleCompleted(this, new Guias_rastreoSimpleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("http://sandbox.coordinadora.com/agw/ws/guias/1.1/server.php#Guias_detalleDespacho", RequestNamespace="http://sandbox.coordinadora.com/agw/ws/guias/1.1/server.php", ResponseNamespace="http://sandbox.coordinadora.com/agw/ws/guias/1.1/server.php")]
        [return: System.Xml.Serialization.SoapElementAttribute("return")]
        public Agw_detalleDespachoOut Guias_detalleDespacho(Agw_detalleDespachoIn p) {
            object[] results = this.Invoke("Guias_detalleDespacho", new object[] {
                        p});
            return ((Agw_detalleDespachoOut)(results[0]));
        }
        
        public void Guias_detalleDespachoAsync(Agw_detalleDespachoIn p) {
            this.Guias_detalleDespachoAsync(p, null);
        }
        
        public void Guias_detalleDespachoAsync(Agw_detalleDespachoIn p, object userState) {
            if ((this.Guias_detalleDespachoOperationCompleted == null)) {
                this.Guias_detalleDespachoOperationCompleted = new System.Threading.SendOrPostCallback(this.OnGuias_detalleDespachoOperationCompleted);
            }
            this.InvokeAsync("Guias_detalleDespacho", new object[] {
                        p}, this.Guias_detalleDespachoOperationCompleted, userState);
        }
        
        private void OnGuias_detalleDespachoOperationCompleted(object arg) {
            if ((this.Guias_detalleDespachoCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.Guias_detalleDespachoCompleted(this, new Guias_detalleDespachoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("http://sandbox.coordinadora.com/agw/ws/guias/1.1/server.php#Guias_estadoRecaudo", RequestNamespace="http://sandbox.coordinadora.com/agw/ws/guias/1.1/server.php", ResponseNamespace="http://sandbox.coordinadora.com/agw/ws/guias/1.1/server.php")]
        [return: System.Xml.Serialization.SoapElementAttribute("return")]
        public Agw_estadoRecaudoOut Guias_estadoRecaudo(Agw_estadoRecaudoIn p) {
            object[] results = this.Invoke("Guias_estadoRecaudo", new object[] {
                        p});
            return ((Agw_estadoRecaudoOut)(results[0]));
        }
        
        public void Guias_estadoRecaudoAsync(Agw_estadoRecaudoIn p) {
            this.Guias_estadoRecaudoAsync(p, null);
        }
        
        public void Guias_estadoRecaudoAsync(Agw_estadoRecaudoIn p, object userState) {
            if ((this.Guias_estadoRecaudoOperationCompleted == null)) {
                this.Guias_estadoRecaudoOperationCompleted = new System.Threading.SendOrPostCallback(this.OnGuias_estadoRecaudoOperationCompleted);
            }
            this.InvokeAsync("Guias_estadoRecaudo", new object[] {
                        p}, this.Guias_estadoRecaudoOperationCompleted, userState);
        }
        
        private void OnGuias_estadoRecaudoOperationCompleted(object arg) {
            if ((this.Guias_estadoRecaudoCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.Guias_estadoRecaudoCompleted(this, new Guias_estadoRecaudoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        new public void CancelAsync(object userState) {
            base.CancelAsync(userState);
        }
        
        private bool IsLocalFileSystemWebService(string url) {
            if (((url == null) 
                        || (url == string.Empty))) {
                return false;
            }
            System.Uri wsUri = new System.Uri(url);
            if (((wsUri.Port >= 1024) 
                        && (string.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) == 0))) {
                return true;
            }
            return false;
        }
    }
}
