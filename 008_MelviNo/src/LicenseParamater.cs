/*
 * Holds what is read from a licence number: which services are on, the client count, the help-desk
 * deadline, contract options and type, product type, mode and extra options. It is a plain data
 * holder with public fields and no logic. Until something fills it, every flag is false, the count
 * is 0 and the date is DateTime.MinValue.
 */
using System;

namespace MelviNo
{
    /// <summary>What certify reads from a licence number.</summary>
    public class LicenseParamater
    {
        // 015 copies indexes 1 to its own upper bound (100 at most).
        public bool[] serviceList = new bool[101];
        /// <summary>
        /// Stays 0 unless set, whereas LicenseClientCounter gives 1 for an unread licence.
        /// </summary>
        public int クライアント数;
        public DateTime ヘルプデスク期限日;

        public bool 契約オプション_Isトータルマネジメント;
        public bool 契約オプション_Isクラウドサービス;
        public bool 契約オプション_Is総合支援事業;

        public bool 契約タイプ_Is一般ユーザ;
        public bool 契約タイプ_Is月額契約ユーザ;
        public bool 契約タイプ_Is特別顧客ユーザ;
        public bool 契約タイプ_居宅_IsFree版;

        public bool 製品タイプ_Is記録パッケージ版;
        public bool 製品タイプ_居宅_Is居宅版;
        public bool 製品タイプ_居宅_Is高齢者住宅版;
        public bool 製品タイプ_居宅_Is小規模多機能版;
        public bool 製品タイプ_居宅_Is複合型サービス版;
        public bool 製品タイプ_居宅_Is包括支援版;
        public bool 製品タイプ_居宅_IsFree版;
        public bool 製品タイプ_施設_IsGH;
        public bool 製品タイプ_施設_Is特定施設;
        public bool 製品タイプ_施設_Is地域特定施設;
        public bool 製品タイプ_施設_Is特養版;
        public bool 製品タイプ_施設_Is小規模特養版;
        public bool 製品タイプ_施設_Is老健版;
        public bool 製品タイプ_施設_Is介護医療院版;

        public bool モード_Is体験版;
        public bool モード_Is生活介護版;
        public bool モード_Is生活介護_ワイド版;
        public bool モード_Isサービス提供モード;
        public bool モード_Is居宅支援;

        public bool オプション_Is医療訪問看護;
        public bool オプション_Is売掛金入金管理;
        public bool オプション_Is自動引落し認証;
        public bool オプション_Isヘルパーアサイン認証;
        public bool オプション_IsFax送信サービス;
    }
}
