/*
 * Turns a hyphen-separated certification number into a LicenseParamater of boolean flags and a
 * service list. certify splits the number and may first fill flags from a LicenseDemoParamater,
 * returning early in some demo cases. It then reads single characters of the first segment to pick
 * option, contract-type and product-type flags, and fixed positions in segments two to five to
 * turn on slots of a local 100-entry array. That array is copied into param.serviceList at the
 * end. NinsyoErrStatus holds "!Err!" after any early return and is cleared only when parsing
 * reaches the end. certify契約タイプ and certify製品タイプ change the param passed by ref, and certify製品タイプ
 * also writes the shared ninsyoService array.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;


namespace MelviNo
{
    /// <summary>
    /// Holds no state between calls apart from NinsyoErrStatus, which reflects the most recent
    /// certify call.
    /// </summary>
    public class LicenseCertification
    {
        /// <summary>
        /// Is "" after construction, becomes "!Err!" as soon as certify starts, and returns to ""
        /// only on the full-parse path of certify.
        /// </summary>
        public string NinsyoErrStatus;
        public LicenseCertification()
        {
            NinsyoErrStatus = "";
        }

        /// <summary>
        /// Matches one character exactly and case-sensitively, since the comparison is binary;
        /// certify upper-cases the character first. It only ever sets flags to true, so an
        /// unmatched character leaves param unchanged. "X" sets a モード flag rather than a 契約タイプ
        /// flag.
        /// </summary>
        public void certify契約タイプ(string Number, ref LicenseParamater param)
        {
            if (Operators.CompareString("C", Number, false) == 0)
            {
                param.契約タイプ_Is一般ユーザ = true;
            }
            else if (Operators.CompareString("D", Number, false) == 0)
            {
                param.契約タイプ_Is月額契約ユーザ = true;
            }
            else if (Operators.CompareString("G", Number, false) == 0)
            {
                param.契約タイプ_Is特別顧客ユーザ = true;
            }
            else if (Operators.CompareString("X", Number, false) == 0)
            {
                param.モード_Is体験版 = true;
            }
            else if (Operators.CompareString("Z", Number, false) == 0)
            {
                param.契約タイプ_居宅_IsFree版 = true;
            }
            else
            {
            }
        }

        /// <summary>
        /// Maps one product character to product and mode flags plus a fixed set of ninsyoService
        /// slots. Apart from slot 46 under "X", it only sets values to true. An unmatched character
        /// changes nothing.
        /// </summary>
        public void certify製品タイプ(string Number, ref bool[] ninsyoService, ref LicenseParamater param)
        {
            if (Operators.CompareString("A", Number, false) == 0)
            {
                param.製品タイプ_居宅_Is居宅版 = true;
            }
            else if (Operators.CompareString(Number, "B", false) == 0)
            {
                param.モード_Is生活介護版 = true;
                param.モード_Is生活介護_ワイド版 = true;
                param.製品タイプ_施設_IsGH = true;
                ninsyoService[32] = true;
                ninsyoService[37] = true;
                ninsyoService[38] = true;
                ninsyoService[39] = true;
            }
            else if (Operators.CompareString(Number, "C", false) == 0)
            {
                param.モード_Is生活介護版 = true;
                param.モード_Is生活介護_ワイド版 = true;
                param.製品タイプ_施設_Is特定施設 = true;
                ninsyoService[33] = true;
                ninsyoService[35] = true;
                ninsyoService[27] = true;
            }
            else if (Operators.CompareString("D", Number, false) == 0)
            {
                param.製品タイプ_居宅_Is高齢者住宅版 = true;
            }
            else if (Operators.CompareString("E", Number, false) == 0)
            {
                param.製品タイプ_居宅_Is小規模多機能版 = true;
                // Reads モード_Isサービス提供モード as param holds it on entry, so モード_Is居宅支援 is set only when
                // that flag is false.
                if (param.モード_Isサービス提供モード)
                {
                }
                else
                {
                    param.モード_Is居宅支援 = true;
                }
                ninsyoService[73] = true;
                ninsyoService[75] = true;
                ninsyoService[43] = true;
                ninsyoService[46] = true;
                ninsyoService[68] = true;
                ninsyoService[69] = true;
            }
            else if (Operators.CompareString("H", Number, false) == 0)
            {
                param.製品タイプ_施設_Is小規模特養版 = true;
                ninsyoService[54] = true;
                ninsyoService[21] = true;
                ninsyoService[24] = true;
            }
            else if (Operators.CompareString("K", Number, false) == 0)
            {
                param.製品タイプ_施設_Is特養版 = true;
                ninsyoService[51] = true;
                ninsyoService[21] = true;
                ninsyoService[24] = true;
            }
            else if (Operators.CompareString("M", Number, false) == 0)
            {
                param.製品タイプ_施設_Is老健版 = true;
                ninsyoService[52] = true;
                ninsyoService[22] = true;
                ninsyoService[25] = true;
            }
            else if (Operators.CompareString("P", Number, false) == 0)
            {
                param.製品タイプ_居宅_Is包括支援版 = true;
                ninsyoService[46] = true;
            }
            else if (Operators.CompareString("Q", Number, false) == 0)
            {
                param.製品タイプ_施設_Is介護医療院版 = true;
                ninsyoService[55] = true;
            }
            else if (Operators.CompareString("S", Number, false) == 0)
            {
                param.製品タイプ_Is記録パッケージ版 = true;
            }
            else if (Operators.CompareString("X", Number, false) == 0)
            {
                param.製品タイプ_居宅_Is複合型サービス版 = true;
                param.製品タイプ_居宅_Is小規模多機能版 = true;
                ninsyoService[77] = true;
                ninsyoService[43] = true;
                // Slot 46 is cleared here, but certify runs this before it reads segment 2. A '3'
                // at position 3 of that segment sets 46 true again.
                ninsyoService[46] = false;
                ninsyoService[79] = true;
            }
            else if (Operators.CompareString(Number, "Y", false) == 0)
            {
                param.製品タイプ_施設_Is地域特定施設 = true;
                param.製品タイプ_施設_Is特定施設 = true;
                param.モード_Is生活介護版 = true;
                param.モード_Is生活介護_ワイド版 = true;
                ninsyoService[36] = true;
                ninsyoService[28] = true;
            }
            else if (Operators.CompareString("Z", Number, false) == 0)
            {
                param.製品タイプ_居宅_IsFree版 = true;
            }
            else if (Operators.CompareString("9", Number, false) == 0)
            {
                // An explicit return with nothing set, which has the same effect as an unmatched
                // character.
                return;
            }
        }

        /// <summary>
        /// The result can come from either a demo path or a full parse. Only the full parse clears
        /// NinsyoErrStatus and copies the parsed slots into serviceList.
        /// </summary>
        public LicenseParamater certify(string jigyosyoNo, string i認証番号, LicenseDemoParamater demoParam = null)
        {
            string Mid;
            LicenseParamater param = new LicenseParamater();
            // The error marker is set first, so every early return below leaves it in place.
            NinsyoErrStatus = "!Err!";
            // These flags are reset to false explicitly so that only the demo branch or the parsed
            // segments can turn them on.
            param.製品タイプ_居宅_IsFree版 = false;
            param.モード_Is生活介護_ワイド版 = false;
            param.オプション_Is医療訪問看護 = false;
            param.製品タイプ_Is記録パッケージ版 = false;
            param.オプション_Is自動引落し認証 = false;
            param.オプション_Is売掛金入金管理 = false;
            param.オプション_Isヘルパーアサイン認証 = false;
            param.契約タイプ_Is月額契約ユーザ = false;
            param.契約タイプ_Is一般ユーザ = false;
            param.契約タイプ_Is特別顧客ユーザ = false;
            // The array has indexes 0 to 99, and the copy loop below transfers indexes 1 to 99.
            bool[] ninsyoService = new bool[100];
            string license1;
            string license2;
            string license3;
            string license4;
            string license5;
            // For example, "TCKCA-111-222" gives Items[0]="TCKCA", Items[1]="111" and
            // Items[2]="222". After CopyArray pads the array to seven entries, Items[3] to
            // Items[6] are null, so reading indexes 1 to 5 never goes out of range.
            string[] Items = Strings.Split(i認証番号, "-", -1, CompareMethod.Binary);
            Items = (string[])Utils.CopyArray(Items, new string[7]);
            license1 = Items[1];
            license2 = Items[2];
            license3 = Items[3];
            license4 = Items[4];
            license5 = Items[5];
            if (demoParam != null)
            {
                if (demoParam.モード_Is体験版)
                {
                    // The three options are granted only for a demo in which neither of the other
                    // two demo flags is set.
                    if (demoParam.モード_Is体験版 && !demoParam.モード_Is認証番号不整合による体験版 && !demoParam.モード_Is認証期限切れ_機能制限中)
                    {
                        param.オプション_Is自動引落し認証 = true;
                        param.オプション_Is売掛金入金管理 = true;
                        param.オプション_Is医療訪問看護 = true;
                    }
                    if (demoParam.モード_Is生活介護版)
                    {
                        param.serviceList[99] = true;
                        if (demoParam.Is生活介護版_起動時パラメータ_GH版)
                        {
                            // Each slot is enabled only when the matching entry in demoParam's
                            // list is non-empty. CompareString treats null as "", so a null entry
                            // also leaves the slot off.
                            if (Operators.CompareString("", demoParam.認証適用後のサービス種類別自社FK_事業所List[32], false) != 0)
                            {
                                param.serviceList[32] = true;
                            }
                            if (Operators.CompareString("", demoParam.認証適用後のサービス種類別自社FK_事業所List[37], false) != 0)
                            {
                                param.serviceList[37] = true;
                            }
                            if (Operators.CompareString("", demoParam.認証適用後のサービス種類別自社FK_事業所List[38], false) != 0)
                            {
                                param.serviceList[38] = true;
                            }
                            if (Operators.CompareString("", demoParam.認証適用後のサービス種類別自社FK_事業所List[39], false) != 0)
                            {
                                param.serviceList[39] = true;
                            }
                        }
                        else if (demoParam.Is生活介護版_起動時パラメータ_特定施設版 | demoParam.Is生活介護版_起動時パラメータ_地域密着型特定施設版)
                        {
                            if (Operators.CompareString("", demoParam.認証適用後のサービス種類別自社FK_事業所List[33], false) != 0)
                            {
                                param.serviceList[33] = true;
                            }
                            if (Operators.CompareString("", demoParam.認証適用後のサービス種類別自社FK_事業所List[35], false) != 0)
                            {
                                param.serviceList[35] = true;
                            }
                            if (Operators.CompareString("", demoParam.認証適用後のサービス種類別自社FK_事業所List[36], false) != 0)
                            {
                                param.serviceList[36] = true;
                            }
                            if (Operators.CompareString("", demoParam.認証適用後のサービス種類別自社FK_事業所List[27], false) != 0)
                            {
                                param.serviceList[27] = true;
                            }
                            if (Operators.CompareString("", demoParam.認証適用後のサービス種類別自社FK_事業所List[28], false) != 0)
                            {
                                param.serviceList[28] = true;
                            }
                            if (demoParam.Is生活介護版_起動時パラメータ_特定施設版)
                            {
                            }
                            else if (demoParam.Is生活介護版_起動時パラメータ_地域密着型特定施設版)
                            {
                                param.製品タイプ_施設_Is地域特定施設 = true;
                            }
                        }
                        // The method returns the demo result if any of these five slots is on.
                        // Slots 38, 39, 27 and 28 are not checked, so a demo enabling only those
                        // falls through to normal parsing. Normal parsing then overwrites
                        // serviceList 1 to 99 with the parsed values.
                        if (param.serviceList[32] || param.serviceList[37] || param.serviceList[33] || param.serviceList[35] || param.serviceList[36])
                        {
                            return param;
                        }
                    }
                    else if (demoParam.モード_Is特養版)
                    {
                        param.serviceList[99] = true;
                        if (Operators.CompareString("", demoParam.認証適用後のサービス種類別自社FK_事業所List[21], false) != 0)
                        {
                            param.serviceList[21] = true;
                        }
                        if (Operators.CompareString("", demoParam.認証適用後のサービス種類別自社FK_事業所List[24], false) != 0)
                        {
                            param.serviceList[24] = true;
                        }
                        if (Operators.CompareString("", demoParam.認証適用後のサービス種類別自社FK_事業所List[51], false) != 0)
                        {
                            param.serviceList[51] = true;
                        }
                        if (Operators.CompareString("", demoParam.認証適用後のサービス種類別自社FK_事業所List[54], false) != 0)
                        {
                            param.serviceList[54] = true;
                        }
                        // The method returns early only when at least one listed slot is on.
                        // Otherwise it continues to the full parse with the demo-set option flags
                        // still in place.
                        if (param.serviceList[15] || param.serviceList[65] || param.serviceList[21] || param.serviceList[24] || param.serviceList[51] || param.serviceList[54])
                        {
                            return param;
                        }
                    }
                    else if (demoParam.モード_Is老健版)
                    {
                        param.serviceList[99] = true;
                        if (Operators.CompareString("", demoParam.認証適用後のサービス種類別自社FK_事業所List[22], false) != 0)
                        {
                            param.serviceList[22] = true;
                        }
                        if (Operators.CompareString("", demoParam.認証適用後のサービス種類別自社FK_事業所List[25], false) != 0)
                        {
                            param.serviceList[25] = true;
                        }
                        if (Operators.CompareString("", demoParam.認証適用後のサービス種類別自社FK_事業所List[52], false) != 0)
                        {
                            param.serviceList[52] = true;
                        }
                        if (param.serviceList[16] || param.serviceList[66] || param.serviceList[22] || param.serviceList[25] || param.serviceList[52])
                        {
                            return param;
                        }
                    }
                    else if (demoParam.モード_Is介護医療院版)
                    {
                        param.serviceList[99] = true;
                        if (Operators.CompareString("", demoParam.認証適用後のサービス種類別自社FK_事業所List[55], false) != 0)
                        {
                            param.serviceList[55] = true;
                        }
                        if (param.serviceList[55])
                        {
                            return param;
                        }
                    }
                    else
                    {
                        // This fallback demo path enables a fixed list of slots regardless of
                        // demoParam's lists.
                        param.serviceList[11] = true;
                        param.serviceList[12] = true;
                        param.serviceList[13] = true;
                        param.serviceList[14] = true;
                        param.serviceList[15] = true;
                        param.serviceList[16] = true;
                        param.serviceList[17] = true;
                        param.serviceList[72] = true;
                        param.serviceList[61] = true;
                        param.serviceList[62] = true;
                        param.serviceList[63] = true;
                        param.serviceList[64] = true;
                        param.serviceList[65] = true;
                        param.serviceList[66] = true;
                        param.serviceList[67] = true;
                        param.serviceList[74] = true;
                        param.serviceList[43] = true;
                        param.serviceList[46] = true;
                        param.serviceList[99] = true;
                        param.serviceList[31] = true;
                        param.serviceList[34] = true;
                        param.serviceList[76] = true;
                        param.serviceList[78] = true;
                        param.serviceList[71] = true;
                        // The method returns here only when segment 3 is missing or empty.
                        // CompareString treats null as "". If segment 3 is present, the full parse
                        // below replaces serviceList 1 to 99.
                        if (Operators.CompareString("", license3, false) == 0)
                        {
                            return param;
                        }
                    }
                }
            }
            // The first segment must be exactly five characters. Strings.Len gives 0 for null, so
            // a missing segment also returns with "!Err!" still set.
            if (5 != Strings.Len(Items[0]))
            {
                return param;
            }
            else
            {
                // Positions 1 to 3 are upper-cased before comparing, so "t", "c" and "k" match
                // just like "T", "C" and "K".
                param.契約オプション_Isトータルマネジメント = Operators.CompareString(Strings.UCase(Strings.Mid(Items[0], 1, 1)), "T", false) == 0;
                param.契約オプション_Isクラウドサービス = Operators.CompareString(Strings.UCase(Strings.Mid(Items[0], 2, 1)), "C", false) == 0;
                param.契約オプション_Is総合支援事業 = Operators.CompareString(Strings.UCase(Strings.Mid(Items[0], 3, 1)), "K", false) == 0;
                // Position 4 selects the contract type and position 5 the product type. Any flags
                // these calls set stay set.
                certify契約タイプ(Strings.UCase(Strings.Mid(Items[0], 4, 1)), ref param);
                // This flag is cleared before the product-type call, so it ends up true only when
                // position 5 is "D".
                param.製品タイプ_居宅_Is高齢者住宅版 = false;
                certify製品タイプ(Strings.UCase(Strings.Mid(Items[0], 5, 1)), ref ninsyoService, ref param);
                LicenseClientCounter licenseClient = new LicenseClientCounter();
                // Passes the first three characters of segment 1 together with jigyosyoNo.
                param.クライアント数 = licenseClient.countClientNumber(Strings.Left(license1, 3), jigyosyoNo);
                LicenseExpirationDate licenseExpDate = new LicenseExpirationDate();
                // The date is derived from segments 1 and 2 together.
                param.ヘルプデスク期限日 = licenseExpDate.s_Get認証番号2番目と3番目から認証日付取得(license1, license2);
                // Positions 3 to 6 of segment 2 are each compared with one specific character. A
                // match turns on a pair of slots, and a mismatch leaves them as they are.
                Mid = Strings.Mid(license2, 3, 1);
                if (Operators.CompareString("3", Mid, false) == 0)
                {
                    ninsyoService[43] = true;
                    ninsyoService[46] = true;
                }

                Mid = Strings.Mid(license2, 4, 1);
                if (Operators.CompareString("2", Mid, false) == 0)
                {
                    ninsyoService[11] = true;
                    ninsyoService[61] = true;
                }

                Mid = Strings.Mid(license2, 5, 1);
                if (Operators.CompareString("0", Mid, false) == 0)
                {
                    ninsyoService[12] = true;
                    ninsyoService[62] = true;
                }

                Mid = Strings.Mid(license2, 6, 1);
                // Position 6 accepts either '3' or '2' for slots 13 and 63. Only '2' also sets
                // オプション_Is医療訪問看護.
                if (Operators.CompareString("3", Mid, false) == 0 || Operators.CompareString("2", Mid, false) == 0)
                {
                    ninsyoService[13] = true;
                    ninsyoService[63] = true;
                    if (Operators.CompareString("2", Mid, false) == 0)
                    {
                        param.オプション_Is医療訪問看護 = true;
                    }
                }

                // Positions 1 to 6 of segment 3 follow the same pattern. If the segment is
                // shorter, the missing positions simply fail to match.
                Mid = Strings.Mid(license3, 1, 1);
                if (Operators.CompareString("1", Mid, false) == 0)
                {
                    ninsyoService[14] = true;
                    ninsyoService[64] = true;
                }

                Mid = Strings.Mid(license3, 2, 1);
                if (Operators.CompareString("9", Mid, false) == 0)
                {
                    ninsyoService[15] = true;
                    ninsyoService[65] = true;
                }

                Mid = Strings.Mid(license3, 3, 1);
                if (Operators.CompareString("3", Mid, false) == 0)
                {
                    ninsyoService[16] = true;
                    ninsyoService[66] = true;
                }

                Mid = Strings.Mid(license3, 4, 1);
                if (Operators.CompareString("4", Mid, false) == 0)
                {
                    ninsyoService[17] = true;
                    ninsyoService[67] = true;
                }

                Mid = Strings.Mid(license3, 5, 1);
                if (Operators.CompareString("0", Mid, false) == 0)
                {
                    ninsyoService[31] = true;
                    ninsyoService[34] = true;
                }

                Mid = Strings.Mid(license3, 6, 1);
                if (Operators.CompareString("8", Mid, false) == 0)
                {
                    ninsyoService[71] = true;
                }

                // Positions 1 to 3 of segment 4 are checked the same way.
                Mid = Strings.Mid(license4, 1, 1);
                if (Operators.CompareString("1", Mid, false) == 0)
                {
                    ninsyoService[72] = true;
                    ninsyoService[74] = true;
                }

                Mid = Strings.Mid(license4, 2, 1);
                if (Operators.CompareString("6", Mid, false) == 0)
                {
                    ninsyoService[76] = true;
                }

                Mid = Strings.Mid(license4, 3, 1);
                if (Operators.CompareString(Mid, "1", false) == 0)
                {
                    // Slot 65 can also be set by a '9' at position 2 of segment 3, so either match
                    // enables it.
                    ninsyoService[78] = true;
                    ninsyoService[65] = true;
                }

                // Segment 5 adds option flags only, and it never clears flags that the demo branch
                // already set.
                check第5入力域(license5, ref param);
                int first = 1;
                // UBound returns 99 here. The loop therefore copies slots 1 to 99 and never copies
                // slot 0.
                int last = Information.UBound(ninsyoService, 1);
                for (int i = first; i <= last; i = checked(i + 1))
                {
                    param.serviceList[i] = ninsyoService[i];
                }
                // Slot 99 is forced on after the copy, because the loop overwrites it with the
                // never-set value from ninsyoService.
                param.serviceList[99] = true;
                // This is the only point in certify where the error marker is cleared.
                NinsyoErrStatus = "";
                return param;
            }
        }

        /// <summary>
        /// Reads positions 1 to 4 of segment 5. The '9' branches on positions 1 to 3 and the '1'
        /// branch on position 4 change nothing.
        /// </summary>
        private void check第5入力域(string license5, ref LicenseParamater param)
        {
            string Mid = Strings.Mid(license5, 1, 1);
            if (Operators.CompareString("1", Mid, false) == 0)
            {
                param.オプション_Is売掛金入金管理 = true;
            }
            else if (Operators.CompareString("9", Mid, false) == 0)
            {
            }

            string Mid2 = Strings.Mid(license5, 2, 1);
            // A '1' at position 2 sets both flags, so it implies オプション_Is売掛金入金管理 even when
            // position 1 is not '1'.
            if (Operators.CompareString("1", Mid2, false) == 0)
            {
                param.オプション_Is売掛金入金管理 = true;
                param.オプション_Is自動引落し認証 = true;
            }
            else if (Operators.CompareString("9", Mid2, false) == 0)
            {
            }

            string Mid3 = Strings.Mid(license5, 3, 1);
            if (Operators.CompareString("1", Mid3, false) == 0)
            {
                param.オプション_Isヘルパーアサイン認証 = true;
            }
            else if (Operators.CompareString("9", Mid3, false) == 0)
            {
            }

            string Mid4 = Strings.Mid(license5, 4, 1);
            // Unlike the other positions, '9' is the value that turns this option on.
            if (Operators.CompareString("9", Mid4, false) == 0)
            {
                param.オプション_IsFax送信サービス = true;
            }
            else if (Operators.CompareString("1", Mid4, false) == 0)
            {
            }
        }
    }
}
