' Looks up postal codes that begin with 968 by passing the requested code and a built-in table to
' yubinSub, and returns whatever string it produces. The table is a flat string array of
' alternating pairs: a code written as 968-NNNN, then the prefecture, the district and
' municipality, and the area, joined by tabs.
Partial Public Class fc郵便番号辞書
    ''' <summary>
    ''' iCode goes to yubinSub exactly as received; this method does not trim, validate or reformat
    ''' it.
    ''' </summary>
    Private Function yubinListProc968(iCode As String) As String
        Dim sRtn As String
        ' Each code sits at an even index and its tab-separated value at the next odd index, so an
        ' entry must always be added or removed as both strings together, or every later pair
        ' shifts out of step. For example, 968-0421 maps to 福島県, 南会津郡只見町 and 只見 as three fields.
        ' Codes ending in 00, such as 968-0000 and 968-0400, keep an empty third field after the
        ' last tab, so the value still splits into three fields. Codes are listed in ascending
        ' order.
        sRtn = yubinSub(iCode,
                        {
    "968-0000", "福島県" & vbTab & "大沼郡金山町" & vbTab & "",
    "968-0001", "福島県" & vbTab & "大沼郡金山町" & vbTab & "水沼",
    "968-0002", "福島県" & vbTab & "大沼郡金山町" & vbTab & "大栗山",
    "968-0003", "福島県" & vbTab & "大沼郡金山町" & vbTab & "沼沢",
    "968-0004", "福島県" & vbTab & "大沼郡金山町" & vbTab & "太郎布",
    "968-0005", "福島県" & vbTab & "大沼郡金山町" & vbTab & "大志",
    "968-0006", "福島県" & vbTab & "大沼郡金山町" & vbTab & "中川",
    "968-0011", "福島県" & vbTab & "大沼郡金山町" & vbTab & "川口",
    "968-0012", "福島県" & vbTab & "大沼郡金山町" & vbTab & "小栗山",
    "968-0013", "福島県" & vbTab & "大沼郡金山町" & vbTab & "八町",
    "968-0014", "福島県" & vbTab & "大沼郡金山町" & vbTab & "玉梨",
    "968-0015", "福島県" & vbTab & "大沼郡金山町" & vbTab & "西谷",
    "968-0016", "福島県" & vbTab & "大沼郡金山町" & vbTab & "本名",
    "968-0100", "福島県" & vbTab & "大沼郡昭和村" & vbTab & "",
    "968-0101", "福島県" & vbTab & "大沼郡昭和村" & vbTab & "松山",
    "968-0102", "福島県" & vbTab & "大沼郡昭和村" & vbTab & "野尻",
    "968-0103", "福島県" & vbTab & "大沼郡昭和村" & vbTab & "下中津川",
    "968-0104", "福島県" & vbTab & "大沼郡昭和村" & vbTab & "小中津川",
    "968-0211", "福島県" & vbTab & "大沼郡昭和村" & vbTab & "小野川",
    "968-0212", "福島県" & vbTab & "大沼郡昭和村" & vbTab & "喰丸",
    "968-0213", "福島県" & vbTab & "大沼郡昭和村" & vbTab & "両原",
    "968-0214", "福島県" & vbTab & "大沼郡昭和村" & vbTab & "大芦",
    "968-0215", "福島県" & vbTab & "大沼郡昭和村" & vbTab & "佐倉",
    "968-0321", "福島県" & vbTab & "大沼郡金山町" & vbTab & "越川",
    "968-0322", "福島県" & vbTab & "大沼郡金山町" & vbTab & "横田",
    "968-0323", "福島県" & vbTab & "大沼郡金山町" & vbTab & "山入",
    "968-0324", "福島県" & vbTab & "大沼郡金山町" & vbTab & "田沢",
    "968-0325", "福島県" & vbTab & "大沼郡金山町" & vbTab & "滝沢",
    "968-0326", "福島県" & vbTab & "大沼郡金山町" & vbTab & "大塩",
    "968-0400", "福島県" & vbTab & "南会津郡只見町" & vbTab & "",
    "968-0411", "福島県" & vbTab & "南会津郡只見町" & vbTab & "塩沢",
    "968-0412", "福島県" & vbTab & "南会津郡只見町" & vbTab & "十島",
    "968-0413", "福島県" & vbTab & "南会津郡只見町" & vbTab & "寄岩",
    "968-0414", "福島県" & vbTab & "南会津郡只見町" & vbTab & "蒲生",
    "968-0415", "福島県" & vbTab & "南会津郡只見町" & vbTab & "叶津",
    "968-0421", "福島県" & vbTab & "南会津郡只見町" & vbTab & "只見",
    "968-0422", "福島県" & vbTab & "南会津郡只見町" & vbTab & "石伏",
    "968-0423", "福島県" & vbTab & "南会津郡只見町" & vbTab & "田子倉",
    "968-0431", "福島県" & vbTab & "南会津郡只見町" & vbTab & "楢戸",
    "968-0432", "福島県" & vbTab & "南会津郡只見町" & vbTab & "黒沢",
    "968-0433", "福島県" & vbTab & "南会津郡只見町" & vbTab & "福井",
    "968-0434", "福島県" & vbTab & "南会津郡只見町" & vbTab & "小川",
    "968-0441", "福島県" & vbTab & "南会津郡只見町" & vbTab & "黒谷",
    "968-0442", "福島県" & vbTab & "南会津郡只見町" & vbTab & "長浜",
    "968-0443", "福島県" & vbTab & "南会津郡只見町" & vbTab & "荒島",
    "968-0444", "福島県" & vbTab & "南会津郡只見町" & vbTab & "熊倉",
    "968-0445", "福島県" & vbTab & "南会津郡只見町" & vbTab & "亀岡",
    "968-0601", "福島県" & vbTab & "南会津郡只見町" & vbTab & "小林",
    "968-0602", "福島県" & vbTab & "南会津郡只見町" & vbTab & "大倉",
    "968-0603", "福島県" & vbTab & "南会津郡只見町" & vbTab & "梁取",
    "968-0604", "福島県" & vbTab & "南会津郡只見町" & vbTab & "塩ノ岐",
    "968-0605", "福島県" & vbTab & "南会津郡只見町" & vbTab & "二軒在家",
    "968-0606", "福島県" & vbTab & "南会津郡只見町" & vbTab & "坂田",
    "968-0607", "福島県" & vbTab & "南会津郡只見町" & vbTab & "布沢"
            })

        ' The string from yubinSub is returned unchanged, with no check here for an empty result.
        Return sRtn
    End Function
End Class
