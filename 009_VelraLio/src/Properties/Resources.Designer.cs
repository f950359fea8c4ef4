namespace VelraLio.Properties {
    /// <summary>
    ///   ローカライズされた文字列などを検索するための、厳密に型指定されたリソース クラスです。
    /// </summary>
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0")]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
    internal class Resources {
        
        private static global::System.Resources.ResourceManager resourceMan;
        
        internal static global::System.Resources.ResourceManager ResourceManager {
            get {
                if (object.ReferenceEquals(resourceMan, null)) {
                    resourceMan = new global::System.Resources.ResourceManager("VelraLio.Properties.Resources", typeof(Resources).Assembly);
                }
                return resourceMan;
            }
        }
        
        internal static string ParameterErrMsg {
            get {
                return ResourceManager.GetString("ParameterErrMsg");
            }
        }
        
        internal static string FcUserNotFoundErr {
            get {
                return ResourceManager.GetString("FcUserNotFoundErr");
            }
        }
        
        internal static string URLErrMsg {
            get {
                return ResourceManager.GetString("URLErrMsg");
            }
        }
    }
}
