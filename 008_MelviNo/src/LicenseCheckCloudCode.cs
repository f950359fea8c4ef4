/*
 * Validates and builds cloud codes. Two four-digit parts join into eight digits: the first five
 * are the ID and the last three must equal its check digits, (ID×37+77) mod 1000 padded to three
 * places. For example, ID 12345 gives 456842 mod 1000 = "842", so "1234" and "5842" validate and
 * generateCloudCode("12345") returns "1234-5842".
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

using System.Diagnostics;
using System.Runtime.InteropServices;


namespace MelviNo
{
    public class LicenseCheckCloudCode
    {
        [DebuggerNonUserCode]
        public LicenseCheckCloudCode()
        {
        }

        public bool Checkクラウドコードの妥当性(string クラウドコード1, string クラウドコード2, [Optional][DefaultParameterValue("")] ref string outクラウドID)
        {
            outクラウドID = "";
            // If either part is not exactly four characters, the method returns false with
            // outクラウドID left as "".
            if (クラウドコード1.Length != 4 || クラウドコード2.Length != 4)
            {
            }
            else if (Versioned.IsNumeric(クラウドコード1))
            {
                if (Versioned.IsNumeric(クラウドコード2))
                {
                    string text = クラウドコード1 + クラウドコード2;
                    string text2 = text.Substring(0, 5);
                    string value = this.クラウドIDチェックディジット(text2);
                    // outクラウドID is filled only when the whole eight-character string matches.
                    if (Operators.CompareString(text, text2 + value, false) == 0)
                    {
                        outクラウドID = text2;
                        return true;
                    }
                    return false;
                }
            }
            return false;
        }

        public string クラウドIDチェックディジット(string クラウドID)
        {
            int num = Conversions.ToInteger(クラウドID);
            return (checked(num * 37 + 77) % 1000).ToString("000");
        }

        public string generateCloudCode(string cloudId)
        {
            if (string.IsNullOrEmpty(cloudId))
            {
                return "";
            }
            else
            {
                // cloudId must have at least five characters, because the code takes a
                // four-character part plus the fifth character followed by its check digits.
                return cloudId.Substring(0, 4) + "-" + cloudId.Substring(4, 1) + this.クラウドIDチェックディジット(cloudId);
            }
        }
    }

}
