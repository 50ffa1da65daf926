namespace Waybills.Properties {
    
    
    // The service URL the proxy reads. Its default is the local stand-in (stubs/WaybillService);
    // <applicationSettings><Waybills.Properties.Settings> in the program's config overrides it.
    [global::System.Runtime.CompilerServices.CompilerGeneratedAttribute()]
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "11.0.0.0")]
    internal sealed partial class Settings : global::System.Configuration.ApplicationSettingsBase {
        
        private static Settings defaultInstance = ((Settings)(global::System.Configuration.ApplicationSettingsBase.Synchronized(new Settings())));
        
        public static Settings Default {
            get {
                return defaultInstance;
            }
        }
        
        [global::System.Configuration.ApplicationScopedSettingAttribute()]
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.Configuration.SpecialSettingAttribute(global::System.Configuration.SpecialSetting.WebServiceUrl)]
        [global::System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8089/agw/ws/guias/1.1/server.php")]
        public string Waybills_com_coordinadora_sandbox_JRpcServerSoapManagerService {
            get {
                return ((string)(this["Waybills_com_coordinadora_sandbox_JRpcServerSoapManagerService"]));
            }
        }
    }
}
