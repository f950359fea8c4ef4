namespace MelviNo
{
    /// <summary>The program's mode (trial, edition, start parameters) that certify judges against.</summary>
    public class LicenseDemoParamater
    {
        public bool モード_Is体験版;
        public bool モード_Is認証番号不整合による体験版;
        public bool モード_Is認証期限切れ_機能制限中;
        public bool モード_Is生活介護版;
        public bool モード_Is特養版;
        public bool モード_Is老健版;
        public bool モード_Is介護医療院版;
        public string[] 認証適用後のサービス種類別自社FK_事業所List;
        public bool Is生活介護版_起動時パラメータ_GH版;
        public bool Is生活介護版_起動時パラメータ_特定施設版;
        public bool Is生活介護版_起動時パラメータ_地域密着型特定施設版;
    }
}
