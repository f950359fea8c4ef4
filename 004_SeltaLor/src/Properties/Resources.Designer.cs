namespace SeltaLor.Properties {
    /// <summary>
    ///   ローカライズされた文字列などを検索するための、厳密に型指定されたリソース クラスです。
    /// </summary>
    // このクラスは StronglyTypedResourceBuilder クラスが ResGen
    // または Visual Studio のようなツールを使用して自動生成されました。
    // メンバーを追加または削除するには、.ResX ファイルを編集して、/str オプションと共に
    // ResGen を実行し直すか、または VS プロジェクトをビルドし直します。
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0")]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
    [global::System.Runtime.CompilerServices.CompilerGeneratedAttribute()]
    public class Resources {
        
        private static global::System.Resources.ResourceManager resourceMan;
        
        private static global::System.Globalization.CultureInfo resourceCulture;
        
        [global::System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")]
        internal Resources() {
        }
        
        /// <summary>
        ///   このクラスで使用されているキャッシュされた ResourceManager インスタンスを返します。
        /// </summary>
        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
        public static global::System.Resources.ResourceManager ResourceManager {
            get {
                if (object.ReferenceEquals(resourceMan, null)) {
                    global::System.Resources.ResourceManager temp = new global::System.Resources.ResourceManager("SeltaLor.Properties.Resources", typeof(Resources).Assembly);
                    resourceMan = temp;
                }
                return resourceMan;
            }
        }
        
        /// <summary>
        ///   厳密に型指定されたこのリソース クラスを使用して、すべての
        ///   リソース検索に対する現在のスレッドの CurrentUICulture プロパティを
        ///   オーバーライドします。
        /// </summary>
        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
        public static global::System.Globalization.CultureInfo Culture {
            get {
                return resourceCulture;
            }
            set {
                resourceCulture = value;
            }
        }

        /// <summary>
        ///   System.Drawing.Bitmap に型指定された AttachmentBitmap のローカライズされたリソースを検索します。
        /// </summary>
        public static System.Drawing.Bitmap AttachmentBitmap {
            get {
                object obj = ResourceManager.GetObject("AttachmentBitmap", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        /// <summary>
        ///   System.Drawing.Bitmap に型指定された CheckBitmap のローカライズされたリソースを検索します。
        /// </summary>
        public static System.Drawing.Bitmap CheckBitmap {
            get {
                object obj = ResourceManager.GetObject("CheckBitmap", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        /// <summary>
        ///   System.Drawing.Bitmap に型指定された CsvBitmap のローカライズされたリソースを検索します。
        /// </summary>
        public static System.Drawing.Bitmap CsvBitmap {
            get {
                object obj = ResourceManager.GetObject("CsvBitmap", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        /// <summary>
        ///   System.Drawing.Bitmap に型指定された DeleteBitmap のローカライズされたリソースを検索します。
        /// </summary>
        public static System.Drawing.Bitmap DeleteBitmap {
            get {
                object obj = ResourceManager.GetObject("DeleteBitmap", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        /// <summary>
        ///   System.Drawing.Icon に型指定された valderia のローカライズされたリソースを検索します。
        /// </summary>
        public static System.Drawing.Icon valderia {
            get {
                object obj = ResourceManager.GetObject("valderia", resourceCulture);
                return ((System.Drawing.Icon)(obj));
            }
        }
        
        /// <summary>
        ///   System.Drawing.Bitmap に型指定された ErrorBitmap のローカライズされたリソースを検索します。
        /// </summary>
        public static System.Drawing.Bitmap ErrorBitmap {
            get {
                object obj = ResourceManager.GetObject("ErrorBitmap", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        /// <summary>
        ///   System.Drawing.Bitmap に型指定された NaviBackBitmap のローカライズされたリソースを検索します。
        /// </summary>
        public static System.Drawing.Bitmap NaviBackBitmap {
            get {
                object obj = ResourceManager.GetObject("NaviBackBitmap", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        /// <summary>
        ///   System.Drawing.Bitmap に型指定された NaviBackDisabledBitmap のローカライズされたリソースを検索します。
        /// </summary>
        public static System.Drawing.Bitmap NaviBackDisabledBitmap {
            get {
                object obj = ResourceManager.GetObject("NaviBackDisabledBitmap", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        /// <summary>
        ///   System.Drawing.Bitmap に型指定された NaviForwardBitmap のローカライズされたリソースを検索します。
        /// </summary>
        public static System.Drawing.Bitmap NaviForwardBitmap {
            get {
                object obj = ResourceManager.GetObject("NaviForwardBitmap", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        /// <summary>
        ///   System.Drawing.Bitmap に型指定された NaviForwardDisabledBitmap のローカライズされたリソースを検索します。
        /// </summary>
        public static System.Drawing.Bitmap NaviForwardDisabledBitmap {
            get {
                object obj = ResourceManager.GetObject("NaviForwardDisabledBitmap", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        /// <summary>
        ///   System.Drawing.Bitmap に型指定された PdfBitmap のローカライズされたリソースを検索します。
        /// </summary>
        public static System.Drawing.Bitmap PdfBitmap {
            get {
                object obj = ResourceManager.GetObject("PdfBitmap", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        /// <summary>
        ///   System.Drawing.Bitmap に型指定された SelectedBitmap のローカライズされたリソースを検索します。
        /// </summary>
        public static System.Drawing.Bitmap SelectedBitmap {
            get {
                object obj = ResourceManager.GetObject("SelectedBitmap", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
    }
}
