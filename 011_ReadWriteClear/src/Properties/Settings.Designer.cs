namespace ReadWriteClear.Properties {
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "8.0.0.0")]
    internal sealed class Settings : global::System.Configuration.ApplicationSettingsBase {
        
        private static Settings defaultInstance = ((Settings)(global::System.Configuration.SettingsBase.Synchronized(new Settings())));
        
        public static Settings Default {
            get {
                return defaultInstance;
            }
        }
        
        /// <summary>
        /// Web Reference 'MSXE170x'에 대한 사전 고정 URL 값을 찾습니다.
        /// </summary>
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.Configuration.ApplicationScopedSettingAttribute()]
        [global::System.Configuration.DefaultSettingValueAttribute("http://localhost:80")]
        [global::System.Configuration.SpecialSettingAttribute(global::System.Configuration.SpecialSetting.WebServiceUrl)]
        public string ReadWriteClear_MSXE170x_WebReference_MSXE170x {
            get {
                return ((string)(this["ReadWriteClear_MSXE170x_WebReference_MSXE170x"]));
            }
        }
        
        /// <summary>
        /// Web Reference 'MXCommon'에 대한 사전 고정 URL 값을 찾습니다.
        /// </summary>
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.Configuration.ApplicationScopedSettingAttribute()]
        [global::System.Configuration.DefaultSettingValueAttribute("http://localhost:80")]
        [global::System.Configuration.SpecialSettingAttribute(global::System.Configuration.SpecialSetting.WebServiceUrl)]
        public string ReadWriteClear_MXCommon_WebReference_MXCommon {
            get {
                return ((string)(this["ReadWriteClear_MXCommon_WebReference_MXCommon"]));
            }
        }
    }
}
