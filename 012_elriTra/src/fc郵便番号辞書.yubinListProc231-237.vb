' Holds postal-code tables for codes beginning 231 through 237, one private function per
' three-digit prefix. Each function builds a flat string array that alternates a code in
' "NNN-NNNN" form with a tab-joined value of three fields: prefecture, city or ward, and town. It
' then hands that array, with the caller's code, to yubinSub and returns whatever string yubinSub
' produces. The functions share no state: each builds its array on every call and discards it
' afterwards. Within each array, the codes are in ascending order and none repeats.
Partial Public Class fc郵便番号辞書
  ''' <summary>
  ''' Covers codes with the 231 prefix, all in one ward, split into two runs: 0000–0066 and
  ''' 0801–0868. iCode goes to yubinSub untouched; this function neither checks its prefix nor trims
  ''' it.
  ''' </summary>
  Private Function yubinListProc231(iCode As String) As String
    ' The array has 107 pairs and so 214 elements. Entry k sits at index 2k and its value at 2k+1.
    ' For example, "231-0005" is the sixth pair (k = 5), so it sits at index 10 and its value
    ' "神奈川県<TAB>横浜市中区<TAB>本町" at index 11. The "231-0000" value ends in a tab with an empty town
    ' field, so splitting it on vbTab still gives three parts, the last one empty.
    Dim lstr As String() = {
      "231-0000", "神奈川県" + vbTab + "横浜市中区" + vbTab + "",
      "231-0001", "神奈川県" + vbTab + "横浜市中区" + vbTab + "新港",
      "231-0002", "神奈川県" + vbTab + "横浜市中区" + vbTab + "海岸通",
      "231-0003", "神奈川県" + vbTab + "横浜市中区" + vbTab + "北仲通",
      "231-0004", "神奈川県" + vbTab + "横浜市中区" + vbTab + "元浜町",
      "231-0005", "神奈川県" + vbTab + "横浜市中区" + vbTab + "本町",
      "231-0006", "神奈川県" + vbTab + "横浜市中区" + vbTab + "南仲通",
      "231-0007", "神奈川県" + vbTab + "横浜市中区" + vbTab + "弁天通",
      "231-0011", "神奈川県" + vbTab + "横浜市中区" + vbTab + "太田町",
      "231-0012", "神奈川県" + vbTab + "横浜市中区" + vbTab + "相生町",
      "231-0013", "神奈川県" + vbTab + "横浜市中区" + vbTab + "住吉町",
      "231-0014", "神奈川県" + vbTab + "横浜市中区" + vbTab + "常盤町",
      "231-0015", "神奈川県" + vbTab + "横浜市中区" + vbTab + "尾上町",
      "231-0016", "神奈川県" + vbTab + "横浜市中区" + vbTab + "真砂町",
      "231-0017", "神奈川県" + vbTab + "横浜市中区" + vbTab + "港町",
      "231-0021", "神奈川県" + vbTab + "横浜市中区" + vbTab + "日本大通",
      "231-0022", "神奈川県" + vbTab + "横浜市中区" + vbTab + "横浜公園",
      "231-0023", "神奈川県" + vbTab + "横浜市中区" + vbTab + "山下町",
      "231-0024", "神奈川県" + vbTab + "横浜市中区" + vbTab + "吉浜町",
      "231-0025", "神奈川県" + vbTab + "横浜市中区" + vbTab + "松影町",
      "231-0026", "神奈川県" + vbTab + "横浜市中区" + vbTab + "寿町",
      "231-0027", "神奈川県" + vbTab + "横浜市中区" + vbTab + "扇町",
      "231-0028", "神奈川県" + vbTab + "横浜市中区" + vbTab + "翁町",
      "231-0031", "神奈川県" + vbTab + "横浜市中区" + vbTab + "万代町",
      "231-0032", "神奈川県" + vbTab + "横浜市中区" + vbTab + "不老町",
      "231-0033", "神奈川県" + vbTab + "横浜市中区" + vbTab + "長者町",
      "231-0034", "神奈川県" + vbTab + "横浜市中区" + vbTab + "三吉町",
      "231-0035", "神奈川県" + vbTab + "横浜市中区" + vbTab + "千歳町",
      "231-0036", "神奈川県" + vbTab + "横浜市中区" + vbTab + "山田町",
      "231-0037", "神奈川県" + vbTab + "横浜市中区" + vbTab + "富士見町",
      "231-0038", "神奈川県" + vbTab + "横浜市中区" + vbTab + "山吹町",
      "231-0041", "神奈川県" + vbTab + "横浜市中区" + vbTab + "吉田町",
      "231-0042", "神奈川県" + vbTab + "横浜市中区" + vbTab + "福富町西通",
      "231-0043", "神奈川県" + vbTab + "横浜市中区" + vbTab + "福富町仲通",
      "231-0044", "神奈川県" + vbTab + "横浜市中区" + vbTab + "福富町東通",
      "231-0045", "神奈川県" + vbTab + "横浜市中区" + vbTab + "伊勢佐木町",
      "231-0046", "神奈川県" + vbTab + "横浜市中区" + vbTab + "末広町",
      "231-0047", "神奈川県" + vbTab + "横浜市中区" + vbTab + "羽衣町",
      "231-0048", "神奈川県" + vbTab + "横浜市中区" + vbTab + "蓬莱町",
      "231-0051", "神奈川県" + vbTab + "横浜市中区" + vbTab + "赤門町",
      "231-0052", "神奈川県" + vbTab + "横浜市中区" + vbTab + "英町",
      "231-0053", "神奈川県" + vbTab + "横浜市中区" + vbTab + "初音町",
      "231-0054", "神奈川県" + vbTab + "横浜市中区" + vbTab + "黄金町",
      "231-0055", "神奈川県" + vbTab + "横浜市中区" + vbTab + "末吉町",
      "231-0056", "神奈川県" + vbTab + "横浜市中区" + vbTab + "若葉町",
      "231-0057", "神奈川県" + vbTab + "横浜市中区" + vbTab + "曙町",
      "231-0058", "神奈川県" + vbTab + "横浜市中区" + vbTab + "弥生町",
      "231-0061", "神奈川県" + vbTab + "横浜市中区" + vbTab + "内田町",
      "231-0062", "神奈川県" + vbTab + "横浜市中区" + vbTab + "桜木町",
      "231-0063", "神奈川県" + vbTab + "横浜市中区" + vbTab + "花咲町",
      "231-0064", "神奈川県" + vbTab + "横浜市中区" + vbTab + "野毛町",
      "231-0065", "神奈川県" + vbTab + "横浜市中区" + vbTab + "宮川町",
      "231-0066", "神奈川県" + vbTab + "横浜市中区" + vbTab + "日ノ出町",
      "231-0801", "神奈川県" + vbTab + "横浜市中区" + vbTab + "新山下",
      "231-0802", "神奈川県" + vbTab + "横浜市中区" + vbTab + "小港町",
      "231-0803", "神奈川県" + vbTab + "横浜市中区" + vbTab + "本牧十二天",
      "231-0804", "神奈川県" + vbTab + "横浜市中区" + vbTab + "本牧宮原",
      "231-0805", "神奈川県" + vbTab + "横浜市中区" + vbTab + "和田山",
      "231-0806", "神奈川県" + vbTab + "横浜市中区" + vbTab + "本牧町",
      "231-0811", "神奈川県" + vbTab + "横浜市中区" + vbTab + "本牧ふ頭",
      "231-0812", "神奈川県" + vbTab + "横浜市中区" + vbTab + "錦町",
      "231-0813", "神奈川県" + vbTab + "横浜市中区" + vbTab + "かもめ町",
      "231-0814", "神奈川県" + vbTab + "横浜市中区" + vbTab + "豊浦町",
      "231-0815", "神奈川県" + vbTab + "横浜市中区" + vbTab + "千鳥町",
      "231-0816", "神奈川県" + vbTab + "横浜市中区" + vbTab + "南本牧",
      "231-0821", "神奈川県" + vbTab + "横浜市中区" + vbTab + "本牧原",
      "231-0822", "神奈川県" + vbTab + "横浜市中区" + vbTab + "本牧元町",
      "231-0823", "神奈川県" + vbTab + "横浜市中区" + vbTab + "本牧大里町",
      "231-0824", "神奈川県" + vbTab + "横浜市中区" + vbTab + "本牧三之谷",
      "231-0825", "神奈川県" + vbTab + "横浜市中区" + vbTab + "本牧間門",
      "231-0826", "神奈川県" + vbTab + "横浜市中区" + vbTab + "本牧荒井",
      "231-0827", "神奈川県" + vbTab + "横浜市中区" + vbTab + "本牧和田",
      "231-0831", "神奈川県" + vbTab + "横浜市中区" + vbTab + "矢口台",
      "231-0832", "神奈川県" + vbTab + "横浜市中区" + vbTab + "本牧緑ケ丘",
      "231-0833", "神奈川県" + vbTab + "横浜市中区" + vbTab + "本牧満坂",
      "231-0834", "神奈川県" + vbTab + "横浜市中区" + vbTab + "池袋",
      "231-0835", "神奈川県" + vbTab + "横浜市中区" + vbTab + "根岸加曽台",
      "231-0836", "神奈川県" + vbTab + "横浜市中区" + vbTab + "根岸町",
      "231-0837", "神奈川県" + vbTab + "横浜市中区" + vbTab + "滝之上",
      "231-0838", "神奈川県" + vbTab + "横浜市中区" + vbTab + "豆口台",
      "231-0839", "神奈川県" + vbTab + "横浜市中区" + vbTab + "仲尾台",
      "231-0841", "神奈川県" + vbTab + "横浜市中区" + vbTab + "妙香寺台",
      "231-0842", "神奈川県" + vbTab + "横浜市中区" + vbTab + "上野町",
      "231-0843", "神奈川県" + vbTab + "横浜市中区" + vbTab + "本郷町",
      "231-0844", "神奈川県" + vbTab + "横浜市中区" + vbTab + "西之谷町",
      "231-0845", "神奈川県" + vbTab + "横浜市中区" + vbTab + "立野",
      "231-0846", "神奈川県" + vbTab + "横浜市中区" + vbTab + "大和町",
      "231-0847", "神奈川県" + vbTab + "横浜市中区" + vbTab + "竹之丸",
      "231-0848", "神奈川県" + vbTab + "横浜市中区" + vbTab + "鷺山",
      "231-0849", "神奈川県" + vbTab + "横浜市中区" + vbTab + "麦田町",
      "231-0851", "神奈川県" + vbTab + "横浜市中区" + vbTab + "山元町",
      "231-0852", "神奈川県" + vbTab + "横浜市中区" + vbTab + "西竹之丸",
      "231-0853", "神奈川県" + vbTab + "横浜市中区" + vbTab + "根岸台",
      "231-0854", "神奈川県" + vbTab + "横浜市中区" + vbTab + "根岸旭台",
      "231-0855", "神奈川県" + vbTab + "横浜市中区" + vbTab + "寺久保",
      "231-0856", "神奈川県" + vbTab + "横浜市中区" + vbTab + "簑沢",
      "231-0857", "神奈川県" + vbTab + "横浜市中区" + vbTab + "塚越",
      "231-0858", "神奈川県" + vbTab + "横浜市中区" + vbTab + "大芝台",
      "231-0859", "神奈川県" + vbTab + "横浜市中区" + vbTab + "大平町",
      "231-0861", "神奈川県" + vbTab + "横浜市中区" + vbTab + "元町",
      "231-0862", "神奈川県" + vbTab + "横浜市中区" + vbTab + "山手町",
      "231-0863", "神奈川県" + vbTab + "横浜市中区" + vbTab + "諏訪町",
      "231-0864", "神奈川県" + vbTab + "横浜市中区" + vbTab + "千代崎町",
      "231-0865", "神奈川県" + vbTab + "横浜市中区" + vbTab + "北方町",
      "231-0866", "神奈川県" + vbTab + "横浜市中区" + vbTab + "柏葉",
      "231-0867", "神奈川県" + vbTab + "横浜市中区" + vbTab + "打越",
      "231-0868", "神奈川県" + vbTab + "横浜市中区" + vbTab + "石川町"
    }

    ' The array is only a parameter here: yubinSub receives the pairs and iCode, and its result is
    ' returned unchanged. Editing an entry changes the next call's result, because the array is
    ' rebuilt each time.
    Return yubinSub(iCode, lstr)
  End Function
  ''' <summary>
  ''' Covers codes with the 232 prefix, all in a single ward. The list starts with a "-0000" entry
  ''' whose town field is empty.
  ''' </summary>
  Private Function yubinListProc232(iCode As String) As String
    ' There are 56 pairs, 112 elements. The codes skip numbers ending in 9 and 0: after 232-0008
    ' comes 232-0011. So a code's digits do not give its index, and the code string at each even
    ' index is the only link to its value. Any insertion must keep the code-then-value
    ' alternation, or every later pair shifts by one.
    Dim lstr As String() = {
      "232-0000", "神奈川県" + vbTab + "横浜市南区" + vbTab + "",
      "232-0001", "神奈川県" + vbTab + "横浜市南区" + vbTab + "伏見町",
      "232-0002", "神奈川県" + vbTab + "横浜市南区" + vbTab + "三春台",
      "232-0003", "神奈川県" + vbTab + "横浜市南区" + vbTab + "西中町",
      "232-0004", "神奈川県" + vbTab + "横浜市南区" + vbTab + "前里町",
      "232-0005", "神奈川県" + vbTab + "横浜市南区" + vbTab + "白金町",
      "232-0006", "神奈川県" + vbTab + "横浜市南区" + vbTab + "南太田",
      "232-0007", "神奈川県" + vbTab + "横浜市南区" + vbTab + "清水ケ丘",
      "232-0008", "神奈川県" + vbTab + "横浜市南区" + vbTab + "庚台",
      "232-0011", "神奈川県" + vbTab + "横浜市南区" + vbTab + "日枝町",
      "232-0012", "神奈川県" + vbTab + "横浜市南区" + vbTab + "南吉田町",
      "232-0013", "神奈川県" + vbTab + "横浜市南区" + vbTab + "山王町",
      "232-0014", "神奈川県" + vbTab + "横浜市南区" + vbTab + "吉野町",
      "232-0015", "神奈川県" + vbTab + "横浜市南区" + vbTab + "共進町",
      "232-0016", "神奈川県" + vbTab + "横浜市南区" + vbTab + "宮元町",
      "232-0017", "神奈川県" + vbTab + "横浜市南区" + vbTab + "宿町",
      "232-0018", "神奈川県" + vbTab + "横浜市南区" + vbTab + "花之木町",
      "232-0021", "神奈川県" + vbTab + "横浜市南区" + vbTab + "真金町",
      "232-0022", "神奈川県" + vbTab + "横浜市南区" + vbTab + "高根町",
      "232-0023", "神奈川県" + vbTab + "横浜市南区" + vbTab + "白妙町",
      "232-0024", "神奈川県" + vbTab + "横浜市南区" + vbTab + "浦舟町",
      "232-0025", "神奈川県" + vbTab + "横浜市南区" + vbTab + "高砂町",
      "232-0026", "神奈川県" + vbTab + "横浜市南区" + vbTab + "二葉町",
      "232-0027", "神奈川県" + vbTab + "横浜市南区" + vbTab + "新川町",
      "232-0031", "神奈川県" + vbTab + "横浜市南区" + vbTab + "永楽町",
      "232-0032", "神奈川県" + vbTab + "横浜市南区" + vbTab + "万世町",
      "232-0033", "神奈川県" + vbTab + "横浜市南区" + vbTab + "中村町",
      "232-0034", "神奈川県" + vbTab + "横浜市南区" + vbTab + "唐沢",
      "232-0035", "神奈川県" + vbTab + "横浜市南区" + vbTab + "平楽",
      "232-0036", "神奈川県" + vbTab + "横浜市南区" + vbTab + "山谷",
      "232-0037", "神奈川県" + vbTab + "横浜市南区" + vbTab + "八幡町",
      "232-0041", "神奈川県" + vbTab + "横浜市南区" + vbTab + "睦町",
      "232-0042", "神奈川県" + vbTab + "横浜市南区" + vbTab + "堀ノ内町",
      "232-0043", "神奈川県" + vbTab + "横浜市南区" + vbTab + "蒔田町",
      "232-0044", "神奈川県" + vbTab + "横浜市南区" + vbTab + "榎町",
      "232-0045", "神奈川県" + vbTab + "横浜市南区" + vbTab + "東蒔田町",
      "232-0051", "神奈川県" + vbTab + "横浜市南区" + vbTab + "井土ケ谷上町",
      "232-0052", "神奈川県" + vbTab + "横浜市南区" + vbTab + "井土ケ谷中町",
      "232-0053", "神奈川県" + vbTab + "横浜市南区" + vbTab + "井土ケ谷下町",
      "232-0054", "神奈川県" + vbTab + "横浜市南区" + vbTab + "大橋町",
      "232-0055", "神奈川県" + vbTab + "横浜市南区" + vbTab + "中島町",
      "232-0056", "神奈川県" + vbTab + "横浜市南区" + vbTab + "通町",
      "232-0057", "神奈川県" + vbTab + "横浜市南区" + vbTab + "若宮町",
      "232-0061", "神奈川県" + vbTab + "横浜市南区" + vbTab + "大岡",
      "232-0062", "神奈川県" + vbTab + "横浜市南区" + vbTab + "中里町",
      "232-0063", "神奈川県" + vbTab + "横浜市南区" + vbTab + "中里",
      "232-0064", "神奈川県" + vbTab + "横浜市南区" + vbTab + "別所",
      "232-0065", "神奈川県" + vbTab + "横浜市南区" + vbTab + "別所中里台",
      "232-0066", "神奈川県" + vbTab + "横浜市南区" + vbTab + "六ツ川",
      "232-0067", "神奈川県" + vbTab + "横浜市南区" + vbTab + "弘明寺町",
      "232-0071", "神奈川県" + vbTab + "横浜市南区" + vbTab + "永田北",
      "232-0072", "神奈川県" + vbTab + "横浜市南区" + vbTab + "永田東",
      "232-0073", "神奈川県" + vbTab + "横浜市南区" + vbTab + "永田南",
      "232-0074", "神奈川県" + vbTab + "横浜市南区" + vbTab + "永田山王台",
      "232-0075", "神奈川県" + vbTab + "横浜市南区" + vbTab + "永田みなみ台",
      "232-0076", "神奈川県" + vbTab + "横浜市南区" + vbTab + "永田台"
    }
    ' As in every list here, the result is whatever yubinSub returns for this array and iCode.
    Return yubinSub(iCode, lstr)
  End Function
  ''' <summary>
  ''' Covers codes with the 233 prefix. The ward field matches the one in the 234 list, so one ward
  ''' spans two prefix functions.
  ''' </summary>
  Private Function yubinListProc233(iCode As String) As String
    ' There are 15 pairs, 30 elements, in runs 0000–0008 and 0011–0016. The last code, "233-0016",
    ' is pair k = 14, at index 28 with its value at 29, the final element. A value joins its three
    ' fields with exactly two vbTab separators and no tab at either end, except where the town
    ' field is empty.
    Dim lstr As String() = {
      "233-0000", "神奈川県" + vbTab + "横浜市港南区" + vbTab + "",
      "233-0001", "神奈川県" + vbTab + "横浜市港南区" + vbTab + "上大岡東",
      "233-0002", "神奈川県" + vbTab + "横浜市港南区" + vbTab + "上大岡西",
      "233-0003", "神奈川県" + vbTab + "横浜市港南区" + vbTab + "港南",
      "233-0004", "神奈川県" + vbTab + "横浜市港南区" + vbTab + "港南中央通",
      "233-0005", "神奈川県" + vbTab + "横浜市港南区" + vbTab + "東芹が谷",
      "233-0006", "神奈川県" + vbTab + "横浜市港南区" + vbTab + "芹が谷",
      "233-0007", "神奈川県" + vbTab + "横浜市港南区" + vbTab + "大久保",
      "233-0008", "神奈川県" + vbTab + "横浜市港南区" + vbTab + "最戸",
      "233-0011", "神奈川県" + vbTab + "横浜市港南区" + vbTab + "東永谷",
      "233-0012", "神奈川県" + vbTab + "横浜市港南区" + vbTab + "上永谷",
      "233-0013", "神奈川県" + vbTab + "横浜市港南区" + vbTab + "丸山台",
      "233-0014", "神奈川県" + vbTab + "横浜市港南区" + vbTab + "上永谷町",
      "233-0015", "神奈川県" + vbTab + "横浜市港南区" + vbTab + "日限山",
      "233-0016", "神奈川県" + vbTab + "横浜市港南区" + vbTab + "下永谷"
    }
    ' The array and iCode go to yubinSub, and its string is returned directly.
    Return yubinSub(iCode, lstr)
  End Function
  ''' <summary>
  ''' Covers codes with the 234 prefix. Unlike the 231, 232, 233, 235 and 236 lists, it has no
  ''' "-0000" entry with an empty town field; its first code is 234-0051.
  ''' </summary>
  Private Function yubinListProc234(iCode As String) As String
    ' There are six pairs, twelve elements, 234-0051 through 234-0056 with no gaps. The ward field
    ' repeats the one used in the 233 list, so a split value gives the same second field for both
    ' prefixes.
    Dim lstr As String() = {
      "234-0051", "神奈川県" + vbTab + "横浜市港南区" + vbTab + "日野",
      "234-0052", "神奈川県" + vbTab + "横浜市港南区" + vbTab + "笹下",
      "234-0053", "神奈川県" + vbTab + "横浜市港南区" + vbTab + "日野中央",
      "234-0054", "神奈川県" + vbTab + "横浜市港南区" + vbTab + "港南台",
      "234-0055", "神奈川県" + vbTab + "横浜市港南区" + vbTab + "日野南",
      "234-0056", "神奈川県" + vbTab + "横浜市港南区" + vbTab + "野庭町"
    }
    ' This list has no entry with an empty town field, so for this prefix a general "-0000" code
    ' has no entry in the array passed to yubinSub.
    Return yubinSub(iCode, lstr)
  End Function
  ''' <summary>
  ''' Covers codes with the 235 prefix, all in one ward, starting with a "-0000" entry whose town
  ''' field is empty.
  ''' </summary>
  Private Function yubinListProc235(iCode As String) As String
    ' There are 33 pairs, 66 elements, in runs 0000–0008, 0011–0019, 0021–0024, 0031–0036 and
    ' 0041–0045. This is the only list here with a code ending in 9 within the 00xx range
    ' (235-0019), so no rule about skipped endings holds across every prefix. Similar-looking
    ' towns such as 杉田 and 杉田坪呑 are separate entries with separate codes.
    Dim lstr As String() = {
      "235-0000", "神奈川県" + vbTab + "横浜市磯子区" + vbTab + "",
      "235-0001", "神奈川県" + vbTab + "横浜市磯子区" + vbTab + "上町",
      "235-0002", "神奈川県" + vbTab + "横浜市磯子区" + vbTab + "馬場町",
      "235-0003", "神奈川県" + vbTab + "横浜市磯子区" + vbTab + "坂下町",
      "235-0004", "神奈川県" + vbTab + "横浜市磯子区" + vbTab + "下町",
      "235-0005", "神奈川県" + vbTab + "横浜市磯子区" + vbTab + "東町",
      "235-0006", "神奈川県" + vbTab + "横浜市磯子区" + vbTab + "鳳町",
      "235-0007", "神奈川県" + vbTab + "横浜市磯子区" + vbTab + "西町",
      "235-0008", "神奈川県" + vbTab + "横浜市磯子区" + vbTab + "原町",
      "235-0011", "神奈川県" + vbTab + "横浜市磯子区" + vbTab + "丸山",
      "235-0012", "神奈川県" + vbTab + "横浜市磯子区" + vbTab + "滝頭",
      "235-0013", "神奈川県" + vbTab + "横浜市磯子区" + vbTab + "広地町",
      "235-0014", "神奈川県" + vbTab + "横浜市磯子区" + vbTab + "中浜町",
      "235-0015", "神奈川県" + vbTab + "横浜市磯子区" + vbTab + "久木町",
      "235-0016", "神奈川県" + vbTab + "横浜市磯子区" + vbTab + "磯子",
      "235-0017", "神奈川県" + vbTab + "横浜市磯子区" + vbTab + "新磯子町",
      "235-0018", "神奈川県" + vbTab + "横浜市磯子区" + vbTab + "新森町",
      "235-0019", "神奈川県" + vbTab + "横浜市磯子区" + vbTab + "磯子台",
      "235-0021", "神奈川県" + vbTab + "横浜市磯子区" + vbTab + "岡村",
      "235-0022", "神奈川県" + vbTab + "横浜市磯子区" + vbTab + "汐見台",
      "235-0023", "神奈川県" + vbTab + "横浜市磯子区" + vbTab + "森",
      "235-0024", "神奈川県" + vbTab + "横浜市磯子区" + vbTab + "森が丘",
      "235-0031", "神奈川県" + vbTab + "横浜市磯子区" + vbTab + "新中原町",
      "235-0032", "神奈川県" + vbTab + "横浜市磯子区" + vbTab + "新杉田町",
      "235-0033", "神奈川県" + vbTab + "横浜市磯子区" + vbTab + "杉田",
      "235-0034", "神奈川県" + vbTab + "横浜市磯子区" + vbTab + "杉田坪呑",
      "235-0035", "神奈川県" + vbTab + "横浜市磯子区" + vbTab + "田中",
      "235-0036", "神奈川県" + vbTab + "横浜市磯子区" + vbTab + "中原",
      "235-0041", "神奈川県" + vbTab + "横浜市磯子区" + vbTab + "栗木",
      "235-0042", "神奈川県" + vbTab + "横浜市磯子区" + vbTab + "上中里町",
      "235-0043", "神奈川県" + vbTab + "横浜市磯子区" + vbTab + "氷取沢町",
      "235-0044", "神奈川県" + vbTab + "横浜市磯子区" + vbTab + "峰町",
      "235-0045", "神奈川県" + vbTab + "横浜市磯子区" + vbTab + "洋光台"
    }
    ' The 235 pairs are passed to yubinSub together with the caller's iCode.
    Return yubinSub(iCode, lstr)
  End Function
  ''' <summary>
  ''' Covers codes with the 236 prefix, all in one ward, starting with an entry whose town field is
  ''' empty.
  ''' </summary>
  Private Function yubinListProc236(iCode As String) As String
    ' There are 45 pairs, 90 elements, in runs ending at 0007, 0017, 0028, 0038, 0046 and 0058.
    ' Some town names differ only by a suffix, such as 六浦 at 0031 and 六浦町 at 0032, or 能見台 at 0057
    ' next to 能見台森 and 能見台東. Each is a separate pair, so a value is matched to its code by
    ' position, not by name.
    Dim lstr As String() = {
      "236-0000", "神奈川県" + vbTab + "横浜市金沢区" + vbTab + "",
      "236-0001", "神奈川県" + vbTab + "横浜市金沢区" + vbTab + "昭和町",
      "236-0002", "神奈川県" + vbTab + "横浜市金沢区" + vbTab + "鳥浜町",
      "236-0003", "神奈川県" + vbTab + "横浜市金沢区" + vbTab + "幸浦",
      "236-0004", "神奈川県" + vbTab + "横浜市金沢区" + vbTab + "福浦",
      "236-0005", "神奈川県" + vbTab + "横浜市金沢区" + vbTab + "並木",
      "236-0006", "神奈川県" + vbTab + "横浜市金沢区" + vbTab + "八景島",
      "236-0007", "神奈川県" + vbTab + "横浜市金沢区" + vbTab + "白帆",
      "236-0011", "神奈川県" + vbTab + "横浜市金沢区" + vbTab + "長浜",
      "236-0012", "神奈川県" + vbTab + "横浜市金沢区" + vbTab + "柴町",
      "236-0013", "神奈川県" + vbTab + "横浜市金沢区" + vbTab + "海の公園",
      "236-0014", "神奈川県" + vbTab + "横浜市金沢区" + vbTab + "寺前",
      "236-0015", "神奈川県" + vbTab + "横浜市金沢区" + vbTab + "金沢町",
      "236-0016", "神奈川県" + vbTab + "横浜市金沢区" + vbTab + "谷津町",
      "236-0017", "神奈川県" + vbTab + "横浜市金沢区" + vbTab + "西柴",
      "236-0021", "神奈川県" + vbTab + "横浜市金沢区" + vbTab + "泥亀",
      "236-0022", "神奈川県" + vbTab + "横浜市金沢区" + vbTab + "町屋町",
      "236-0023", "神奈川県" + vbTab + "横浜市金沢区" + vbTab + "平潟町",
      "236-0024", "神奈川県" + vbTab + "横浜市金沢区" + vbTab + "乙舳町",
      "236-0025", "神奈川県" + vbTab + "横浜市金沢区" + vbTab + "野島町",
      "236-0026", "神奈川県" + vbTab + "横浜市金沢区" + vbTab + "柳町",
      "236-0027", "神奈川県" + vbTab + "横浜市金沢区" + vbTab + "瀬戸",
      "236-0028", "神奈川県" + vbTab + "横浜市金沢区" + vbTab + "洲崎町",
      "236-0031", "神奈川県" + vbTab + "横浜市金沢区" + vbTab + "六浦",
      "236-0032", "神奈川県" + vbTab + "横浜市金沢区" + vbTab + "六浦町",
      "236-0033", "神奈川県" + vbTab + "横浜市金沢区" + vbTab + "東朝比奈",
      "236-0034", "神奈川県" + vbTab + "横浜市金沢区" + vbTab + "朝比奈町",
      "236-0035", "神奈川県" + vbTab + "横浜市金沢区" + vbTab + "大道",
      "236-0036", "神奈川県" + vbTab + "横浜市金沢区" + vbTab + "みず木町",
      "236-0037", "神奈川県" + vbTab + "横浜市金沢区" + vbTab + "六浦東",
      "236-0038", "神奈川県" + vbTab + "横浜市金沢区" + vbTab + "六浦南",
      "236-0041", "神奈川県" + vbTab + "横浜市金沢区" + vbTab + "釜利谷町",
      "236-0042", "神奈川県" + vbTab + "横浜市金沢区" + vbTab + "釜利谷東",
      "236-0043", "神奈川県" + vbTab + "横浜市金沢区" + vbTab + "大川",
      "236-0044", "神奈川県" + vbTab + "横浜市金沢区" + vbTab + "高舟台",
      "236-0045", "神奈川県" + vbTab + "横浜市金沢区" + vbTab + "釜利谷南",
      "236-0046", "神奈川県" + vbTab + "横浜市金沢区" + vbTab + "釜利谷西",
      "236-0051", "神奈川県" + vbTab + "横浜市金沢区" + vbTab + "富岡東",
      "236-0052", "神奈川県" + vbTab + "横浜市金沢区" + vbTab + "富岡西",
      "236-0053", "神奈川県" + vbTab + "横浜市金沢区" + vbTab + "能見台通",
      "236-0054", "神奈川県" + vbTab + "横浜市金沢区" + vbTab + "堀口",
      "236-0055", "神奈川県" + vbTab + "横浜市金沢区" + vbTab + "片吹",
      "236-0056", "神奈川県" + vbTab + "横浜市金沢区" + vbTab + "能見台森",
      "236-0057", "神奈川県" + vbTab + "横浜市金沢区" + vbTab + "能見台",
      "236-0058", "神奈川県" + vbTab + "横浜市金沢区" + vbTab + "能見台東"
    }
    ' As in the other prefix functions, the 236 array goes to yubinSub with iCode, and its result
    ' is returned unchanged.
    Return yubinSub(iCode, lstr)
  End Function
  ''' <summary>
  ''' Covers codes with the 237 prefix. It is the only list here whose second field is a city (横須賀市)
  ''' rather than a ward of 横浜市, and, like the 234 list, it has no "-0000" entry.
  ''' </summary>
  Private Function yubinListProc237(iCode As String) As String
    ' There are 17 pairs, 34 elements, 237-0061 through 237-0068 and 237-0071 through 237-0079.
    ' The first pair sits at indices 0 and 1, not at an empty-town pair, so nothing in this array
    ' keeps the index positions used in the lists that begin with "-0000".
    Dim lstr As String() = {
      "237-0061", "神奈川県" + vbTab + "横須賀市" + vbTab + "夏島町",
      "237-0062", "神奈川県" + vbTab + "横須賀市" + vbTab + "浦郷町",
      "237-0063", "神奈川県" + vbTab + "横須賀市" + vbTab + "追浜東町",
      "237-0064", "神奈川県" + vbTab + "横須賀市" + vbTab + "追浜町",
      "237-0065", "神奈川県" + vbTab + "横須賀市" + vbTab + "追浜南町",
      "237-0066", "神奈川県" + vbTab + "横須賀市" + vbTab + "湘南鷹取",
      "237-0067", "神奈川県" + vbTab + "横須賀市" + vbTab + "鷹取",
      "237-0068", "神奈川県" + vbTab + "横須賀市" + vbTab + "追浜本町",
      "237-0071", "神奈川県" + vbTab + "横須賀市" + vbTab + "田浦港町",
      "237-0072", "神奈川県" + vbTab + "横須賀市" + vbTab + "長浦町",
      "237-0073", "神奈川県" + vbTab + "横須賀市" + vbTab + "田浦泉町",
      "237-0074", "神奈川県" + vbTab + "横須賀市" + vbTab + "田浦大作町",
      "237-0075", "神奈川県" + vbTab + "横須賀市" + vbTab + "田浦町",
      "237-0076", "神奈川県" + vbTab + "横須賀市" + vbTab + "船越町",
      "237-0077", "神奈川県" + vbTab + "横須賀市" + vbTab + "浜見台",
      "237-0078", "神奈川県" + vbTab + "横須賀市" + vbTab + "箱崎町",
      "237-0079", "神奈川県" + vbTab + "横須賀市" + vbTab + "港が丘"
    }
    ' The last prefix function in this file: it returns yubinSub's result for the 237 pairs and
    ' the caller's iCode.
    Return yubinSub(iCode, lstr)
  End Function
End Class
