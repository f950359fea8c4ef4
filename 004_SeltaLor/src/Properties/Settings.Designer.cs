using System;
using System.Linq;

namespace SeltaLor.Properties {
    
    
    [global::System.Runtime.CompilerServices.CompilerGeneratedAttribute()]
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "12.0.0.0")]
    internal sealed class Settings : global::System.Configuration.ApplicationSettingsBase {
        
        private static Settings defaultInstance = ((Settings)(global::System.Configuration.ApplicationSettingsBase.Synchronized(new Settings())));
        
        public static Settings Default {
            get {
                return defaultInstance;
            }
        }
        
        [global::System.Configuration.UserScopedSettingAttribute()]
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.Configuration.DefaultSettingValueAttribute("")]
        public string CorpId {
            get {
                return ((string)(this["CorpId"]));
            }
            set {
                this["CorpId"] = value;
            }
        }
        
        [global::System.Configuration.UserScopedSettingAttribute()]
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.Configuration.DefaultSettingValueAttribute("")]
        public string LoginId {
            get {
                return ((string)(this["LoginId"]));
            }
            set {
                this["LoginId"] = value;
            }
        }
        
        [global::System.Configuration.UserScopedSettingAttribute()]
        [global::System.Configuration.SettingsDescriptionAttribute("前のバージョンから設定ファイルのアップグレードを行ったかを保持する。")]
        [global::System.Configuration.DefaultSettingValueAttribute("false")]
        public bool IsUpgraded {
            get {
                return ((bool)(this["IsUpgraded"]));
            }
            set {
                this["IsUpgraded"] = value;
            }
        }

        public void UpgradeIfRequired()
        {
            if (!this.IsUpgraded)
            {
                this.Upgrade();

                this.IsUpgraded = true;
                this.Save();
            }
        }

        public void ApplyToSeltaLorProvider()
        {
            var exeConfig = GetExeConfiguration();
            if (!exeConfig.HasFile)
                return;

            var appSettings = exeConfig.AppSettings.Settings;
            
            var providerConfig = SeltaLorProvider.Config.Instance;

            SetProviderConfig(appSettings, "DensoukunBaseAddress", v => providerConfig.DensoukunBaseAddress = v);
            SetProviderConfig(appSettings, "AuthServerBaseAddress", v => providerConfig.AuthServerBaseAddress = v);
            SetProviderConfig(appSettings, "AuthServerApiToken", v => providerConfig.AuthServerApiToken = v);
            SetProviderConfig(appSettings, "ForceRefundEnabled", v => providerConfig.ForceRefundEnabled = v);
            SetProviderConfig(appSettings, "ProxyUrl", v => providerConfig.ProxyUrl = v);
            SetProviderConfig(appSettings, "ProxyUserName", v => providerConfig.ProxyUserName = v);
            SetProviderConfig(appSettings, "ProxyPassword", v => providerConfig.ProxyPassword = v);
            SetProviderConfig(appSettings, "HttpRetryCount", v => providerConfig.HttpRetryCount = v);
            SetProviderConfig(appSettings, "HttpRetryIntervalMilliseconds", v => providerConfig.HttpRetryIntervalMilliseconds = v);

            providerConfig.Validate();

            var tempString = GetAppSettingValue(appSettings, "TraceLog");
            bool isTraceLogDir;
            if (bool.TryParse(tempString, out isTraceLogDir) && isTraceLogDir)
            {
                // デバッグ用のトレースログ出力を設定
                var traceDir = System.IO.Path.Combine(App.ErrorFileLogger.LogDirectory, "Trace");
                if (!System.IO.Directory.Exists(traceDir))
                {
                    System.IO.Directory.CreateDirectory(traceDir);
                }
                
                providerConfig.TraceDirectory = traceDir;
            }            
        }

        private static System.Configuration.Configuration GetExeConfiguration()
        {
            var a = System.Reflection.Assembly.GetExecutingAssembly();
            var exePath = a.Location;
            return System.Configuration.ConfigurationManager.OpenExeConfiguration(exePath);
        }

        private static string GetAppSettingValue(System.Configuration.KeyValueConfigurationCollection appSettings, string key)
        {
            if (appSettings.AllKeys.Contains(key))
                return appSettings[key].Value;
            return null;
        }

        private static void SetProviderConfig(System.Configuration.KeyValueConfigurationCollection appSettings, string key, Action<string> setter)
        {
            var v = GetAppSettingValue(appSettings, key);
            if (!string.IsNullOrEmpty(v))
                setter(v);
        }

        private static void SetProviderConfig(System.Configuration.KeyValueConfigurationCollection appSettings, string key, Action<bool> setter)
        {
            var v = GetAppSettingValue(appSettings, key);
            bool parsed;
            if (bool.TryParse(v, out parsed))
                setter(parsed);
        }

        private static void SetProviderConfig(System.Configuration.KeyValueConfigurationCollection appSettings, string key, Action<int> setter)
        {
            var v = GetAppSettingValue(appSettings, key);
            int parsed;
            if (int.TryParse(v, out parsed))
                setter(parsed);
        }
    }
}
