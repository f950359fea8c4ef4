namespace FcDalriroMedicineNoteProvider.Properties {
    /// <summary>
    ///   ローカライズされた文字列などを検索するための、厳密に型指定されたリソース クラスです。
    /// </summary>
    // このクラスは StronglyTypedResourceBuilder クラスが ResGen
    // または Visual Studio のようなツールを使用して自動生成されました。
    // メンバーを追加または削除するには、.ResX ファイルを編集して、/str オプションと共に
    // ResGen を実行し直すか、または VS プロジェクトをビルドし直します。
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0")]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
    internal class Resources {
        
        private static global::System.Resources.ResourceManager resourceMan;
        
        private static global::System.Globalization.CultureInfo resourceCulture;
        
        [global::System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")]
        internal Resources() {
        }
        
        /// <summary>
        ///   このクラスで使用されているキャッシュされた ResourceManager インスタンスを返します。
        /// </summary>
        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
        internal static global::System.Resources.ResourceManager ResourceManager {
            get {
                if (object.ReferenceEquals(resourceMan, null)) {
                    global::System.Resources.ResourceManager temp = new global::System.Resources.ResourceManager("FcDalriroMedicineNoteProvider.Properties.Resources", typeof(Resources).Assembly);
                    resourceMan = temp;
                }
                return resourceMan;
            }
        }
        
        /// <summary>
        ///   厳密に型指定されたこのリソース クラスを使用して、すべての検索リソースの
        ///   現在のスレッドの CurrentUICulture プロパティをオーバーライドします。
        /// </summary>
        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
        internal static global::System.Globalization.CultureInfo Culture {
            get {
                return resourceCulture;
            }
            set {
                resourceCulture = value;
            }
        }

        /// <summary>
        ///   新規作成 に類似しているローカライズされた文字列を検索します。
        /// </summary>
        internal static string AlreadyExistErrMsg {
            get {
                return ResourceManager.GetString("AlreadyExistErrMsg", resourceCulture);
            }
        }
        
        /// <summary>
        ///   ID・パスワードに一致する情報がありません に類似しているローカライズされた文字列を検索します。
        /// </summary>
        internal static string CertificationErrMsg {
            get {
                return ResourceManager.GetString("CertificationErrMsg", resourceCulture);
            }
        }
        
        /// <summary>
        ///   施設コードが存在しない に類似しているローカライズされた文字列を検索します。
        /// </summary>
        internal static string ClientCodeErrMsg {
            get {
                return ResourceManager.GetString("ClientCodeErrMsg", resourceCulture);
            }
        }
        
        /// <summary>
        ///   　又は　 に類似しているローカライズされた文字列を検索します。
        /// </summary>
        internal static string CombinationErrMsg {
            get {
                return ResourceManager.GetString("CombinationErrMsg", resourceCulture);
            }
        }
        
        /// <summary>
        ///   該当データがありません。 に類似しているローカライズされた文字列を検索します。
        /// </summary>
        internal static string DataNotFound {
            get {
                return ResourceManager.GetString("DataNotFound", resourceCulture);
            }
        }
        
        /// <summary>
        ///   エラー に類似しているローカライズされた文字列を検索します。
        /// </summary>
        internal static string ErrMsg {
            get {
                return ResourceManager.GetString("ErrMsg", resourceCulture);
            }
        }
        
        /// <summary>
        ///   システムエラー に類似しているローカライズされた文字列を検索します。
        /// </summary>
        internal static string InternalErrMsg {
            get {
                return ResourceManager.GetString("InternalErrMsg", resourceCulture);
            }
        }
        
        /// <summary>
        ///   EPARKお薬チェックサービスにお申込みが必要です に類似しているローカライズされた文字列を検索します。
        /// </summary>
        internal static string InvalidPharmacyID {
            get {
                return ResourceManager.GetString("InvalidPharmacyID", resourceCulture);
            }
        }
        
        /// <summary>
        ///   MedicineSampleImage に類似した型 System.Drawing.Bitmap のローカライズされたリソースを検索します。
        /// </summary>
        internal static System.Drawing.Bitmap MedicineSampleImage {
            get {
                object obj = ResourceManager.GetObject("MedicineSampleImage", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        /// <summary>
        ///   EPARKに会員登録されていません に類似しているローカライズされた文字列を検索します。
        /// </summary>
        internal static string NoDalriroMemberErrMsg {
            get {
                return ResourceManager.GetString("NoDalriroMemberErrMsg", resourceCulture);
            }
        }
        
        /// <summary>
        ///   削除 に類似しているローカライズされた文字列を検索します。
        /// </summary>
        internal static string NotDeleteErrMsg {
            get {
                return ResourceManager.GetString("NotDeleteErrMsg", resourceCulture);
            }
        }
        
        /// <summary>
        ///   登録 に類似しているローカライズされた文字列を検索します。
        /// </summary>
        internal static string NotRegistErrMsg {
            get {
                return ResourceManager.GetString("NotRegistErrMsg", resourceCulture);
            }
        }
        
        /// <summary>
        ///   バリデーション に類似しているローカライズされた文字列を検索します。
        /// </summary>
        internal static string ValidationErrMsg {
            get {
                return ResourceManager.GetString("ValidationErrMsg", resourceCulture);
            }
        }
        
        /// <summary>
        ///   アイコン_1_利用者情報_未定 に類似した型 System.Drawing.Bitmap のローカライズされたリソースを検索します。
        /// </summary>
        internal static System.Drawing.Bitmap アイコン_1_利用者情報_未定 {
            get {
                object obj = ResourceManager.GetObject("アイコン_1_利用者情報_未定", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        /// <summary>
        ///   アイコン_1_利用者情報_要介護1 に類似した型 System.Drawing.Bitmap のローカライズされたリソースを検索します。
        /// </summary>
        internal static System.Drawing.Bitmap アイコン_1_利用者情報_要介護1 {
            get {
                object obj = ResourceManager.GetObject("アイコン_1_利用者情報_要介護1", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        /// <summary>
        ///   アイコン_1_利用者情報_要介護2 に類似した型 System.Drawing.Bitmap のローカライズされたリソースを検索します。
        /// </summary>
        internal static System.Drawing.Bitmap アイコン_1_利用者情報_要介護2 {
            get {
                object obj = ResourceManager.GetObject("アイコン_1_利用者情報_要介護2", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        /// <summary>
        ///   アイコン_1_利用者情報_要介護3 に類似した型 System.Drawing.Bitmap のローカライズされたリソースを検索します。
        /// </summary>
        internal static System.Drawing.Bitmap アイコン_1_利用者情報_要介護3 {
            get {
                object obj = ResourceManager.GetObject("アイコン_1_利用者情報_要介護3", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        /// <summary>
        ///   アイコン_1_利用者情報_要介護4 に類似した型 System.Drawing.Bitmap のローカライズされたリソースを検索します。
        /// </summary>
        internal static System.Drawing.Bitmap アイコン_1_利用者情報_要介護4 {
            get {
                object obj = ResourceManager.GetObject("アイコン_1_利用者情報_要介護4", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        /// <summary>
        ///   アイコン_1_利用者情報_要介護5 に類似した型 System.Drawing.Bitmap のローカライズされたリソースを検索します。
        /// </summary>
        internal static System.Drawing.Bitmap アイコン_1_利用者情報_要介護5 {
            get {
                object obj = ResourceManager.GetObject("アイコン_1_利用者情報_要介護5", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        /// <summary>
        ///   アイコン_1_利用者情報_要支援1 に類似した型 System.Drawing.Bitmap のローカライズされたリソースを検索します。
        /// </summary>
        internal static System.Drawing.Bitmap アイコン_1_利用者情報_要支援1 {
            get {
                object obj = ResourceManager.GetObject("アイコン_1_利用者情報_要支援1", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        /// <summary>
        ///   アイコン_1_利用者情報_要支援2 に類似した型 System.Drawing.Bitmap のローカライズされたリソースを検索します。
        /// </summary>
        internal static System.Drawing.Bitmap アイコン_1_利用者情報_要支援2 {
            get {
                object obj = ResourceManager.GetObject("アイコン_1_利用者情報_要支援2", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        /// <summary>
        ///   ネームプレート_1_利用者 に類似した型 System.Drawing.Bitmap のローカライズされたリソースを検索します。
        /// </summary>
        internal static System.Drawing.Bitmap ネームプレート_1_利用者 {
            get {
                object obj = ResourceManager.GetObject("ネームプレート_1_利用者", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        /// <summary>
        ///   処方箋_凡例 に類似した型 System.Drawing.Bitmap のローカライズされたリソースを検索します。
        /// </summary>
        internal static System.Drawing.Bitmap 処方箋_凡例 {
            get {
                object obj = ResourceManager.GetObject("処方箋_凡例", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        /// <summary>
        ///   名前欄_1利用者情報 に類似した型 System.Drawing.Bitmap のローカライズされたリソースを検索します。
        /// </summary>
        internal static System.Drawing.Bitmap 名前欄_1利用者情報 {
            get {
                object obj = ResourceManager.GetObject("名前欄_1利用者情報", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
    }
}
