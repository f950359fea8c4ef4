' Converts a Japanese postal code beginning with 763, 764, 765, 766, 767 or 768 into a
' tab-separated address in Kagawa prefecture, with one private function per three-digit prefix.
' Each function builds its own local table of alternating code and address strings. It passes that
' table, together with the caller's iCode, to yubinSub and returns that call's result unchanged.
' The functions share no fields and do not call one another, so they can be called in any order
' and each call is independent. The functions do no matching themselves; they supply the data for
' one prefix and leave the lookup to yubinSub.
Partial Public Class fc郵便番号辞書

    ''' <summary>
    ''' 郵便番号：763で始まるデータに変換します
    ''' </summary>
    Private Function yubinListProc763(ByVal iCode As String) As String
        ' The table is a flat array of pairs: every even index holds a code in "NNN-NNNN" form,
        ' and the next odd index holds its address as prefecture, city and town joined by vbTab.
        ' For example, index 2 is "763-0001" and index 3 is the address ending in 風袋町. The "-0000"
        ' entry ends in a trailing vbTab, which gives an empty town field. Because the array has
        ' an explicit upper bound and an initializer, VB requires the bound to equal the element
        ' count minus one. Here 80 pairs give 160 elements, so the last pair, 763-0231, sits at
        ' indices 158 and 159. Adding or removing a pair means changing the bound by two.
        Dim yubinRec = New String(159) {
            "763-0000", "香川県" & vbTab & "丸亀市" & vbTab,
            "763-0001", "香川県" & vbTab & "丸亀市" & vbTab & "風袋町",
            "763-0002", "香川県" & vbTab & "丸亀市" & vbTab & "瓦町",
            "763-0003", "香川県" & vbTab & "丸亀市" & vbTab & "葭町",
            "763-0004", "香川県" & vbTab & "丸亀市" & vbTab & "米屋町",
            "763-0005", "香川県" & vbTab & "丸亀市" & vbTab & "松屋町",
            "763-0006", "香川県" & vbTab & "丸亀市" & vbTab & "魚屋町",
            "763-0007", "香川県" & vbTab & "丸亀市" & vbTab & "宗古町",
            "763-0011", "香川県" & vbTab & "丸亀市" & vbTab & "富士見町",
            "763-0012", "香川県" & vbTab & "丸亀市" & vbTab & "土居町",
            "763-0013", "香川県" & vbTab & "丸亀市" & vbTab & "城東町",
            "763-0014", "香川県" & vbTab & "丸亀市" & vbTab & "御供所町",
            "763-0015", "香川県" & vbTab & "丸亀市" & vbTab & "北平山町",
            "763-0021", "香川県" & vbTab & "丸亀市" & vbTab & "富屋町",
            "763-0022", "香川県" & vbTab & "丸亀市" & vbTab & "浜町",
            "763-0023", "香川県" & vbTab & "丸亀市" & vbTab & "本町",
            "763-0024", "香川県" & vbTab & "丸亀市" & vbTab & "塩飽町",
            "763-0025", "香川県" & vbTab & "丸亀市" & vbTab & "一番丁",
            "763-0026", "香川県" & vbTab & "丸亀市" & vbTab & "六番丁",
            "763-0027", "香川県" & vbTab & "丸亀市" & vbTab & "七番丁",
            "763-0028", "香川県" & vbTab & "丸亀市" & vbTab & "八番丁",
            "763-0029", "香川県" & vbTab & "丸亀市" & vbTab & "九番丁",
            "763-0030", "香川県" & vbTab & "丸亀市" & vbTab & "十番丁",
            "763-0031", "香川県" & vbTab & "丸亀市" & vbTab & "城南町",
            "763-0032", "香川県" & vbTab & "丸亀市" & vbTab & "城西町",
            "763-0033", "香川県" & vbTab & "丸亀市" & vbTab & "中府町",
            "763-0034", "香川県" & vbTab & "丸亀市" & vbTab & "大手町",
            "763-0041", "香川県" & vbTab & "丸亀市" & vbTab & "西平山町",
            "763-0042", "香川県" & vbTab & "丸亀市" & vbTab & "港町",
            "763-0043", "香川県" & vbTab & "丸亀市" & vbTab & "通町",
            "763-0044", "香川県" & vbTab & "丸亀市" & vbTab & "福島町",
            "763-0045", "香川県" & vbTab & "丸亀市" & vbTab & "新町",
            "763-0046", "香川県" & vbTab & "丸亀市" & vbTab & "南条町",
            "763-0047", "香川県" & vbTab & "丸亀市" & vbTab & "西本町",
            "763-0048", "香川県" & vbTab & "丸亀市" & vbTab & "幸町",
            "763-0051", "香川県" & vbTab & "丸亀市" & vbTab & "今津町",
            "763-0052", "香川県" & vbTab & "丸亀市" & vbTab & "津森町",
            "763-0053", "香川県" & vbTab & "丸亀市" & vbTab & "金倉町",
            "763-0054", "香川県" & vbTab & "丸亀市" & vbTab & "中津町",
            "763-0055", "香川県" & vbTab & "丸亀市" & vbTab & "新田町",
            "763-0061", "香川県" & vbTab & "丸亀市" & vbTab & "昭和町",
            "763-0062", "香川県" & vbTab & "丸亀市" & vbTab & "蓬莱町",
            "763-0063", "香川県" & vbTab & "丸亀市" & vbTab & "新浜町",
            "763-0064", "香川県" & vbTab & "丸亀市" & vbTab & "前塩屋町",
            "763-0065", "香川県" & vbTab & "丸亀市" & vbTab & "塩屋町",
            "763-0066", "香川県" & vbTab & "丸亀市" & vbTab & "天満町",
            "763-0071", "香川県" & vbTab & "丸亀市" & vbTab & "田村町",
            "763-0072", "香川県" & vbTab & "丸亀市" & vbTab & "山北町",
            "763-0073", "香川県" & vbTab & "丸亀市" & vbTab & "柞原町",
            "763-0074", "香川県" & vbTab & "丸亀市" & vbTab & "原田町",
            "763-0075", "香川県" & vbTab & "丸亀市" & vbTab & "原田団地",
            "763-0081", "香川県" & vbTab & "丸亀市" & vbTab & "土器町西",
            "763-0082", "香川県" & vbTab & "丸亀市" & vbTab & "土器町東",
            "763-0083", "香川県" & vbTab & "丸亀市" & vbTab & "土器町北",
            "763-0084", "香川県" & vbTab & "丸亀市" & vbTab & "飯野町東二",
            "763-0085", "香川県" & vbTab & "丸亀市" & vbTab & "飯野町東分",
            "763-0086", "香川県" & vbTab & "丸亀市" & vbTab & "飯野町西分",
            "763-0091", "香川県" & vbTab & "丸亀市" & vbTab & "川西町北",
            "763-0092", "香川県" & vbTab & "丸亀市" & vbTab & "川西町南",
            "763-0093", "香川県" & vbTab & "丸亀市" & vbTab & "郡家町",
            "763-0094", "香川県" & vbTab & "丸亀市" & vbTab & "三条町",
            "763-0095", "香川県" & vbTab & "丸亀市" & vbTab & "垂水町",
            "763-0101", "香川県" & vbTab & "丸亀市" & vbTab & "広島町立石",
            "763-0102", "香川県" & vbTab & "丸亀市" & vbTab & "広島町江の浦",
            "763-0103", "香川県" & vbTab & "丸亀市" & vbTab & "広島町釜の越",
            "763-0104", "香川県" & vbTab & "丸亀市" & vbTab & "広島町甲路",
            "763-0105", "香川県" & vbTab & "丸亀市" & vbTab & "広島町青木",
            "763-0106", "香川県" & vbTab & "丸亀市" & vbTab & "広島町市井",
            "763-0107", "香川県" & vbTab & "丸亀市" & vbTab & "広島町茂浦",
            "763-0108", "香川県" & vbTab & "丸亀市" & vbTab & "広島町小手島",
            "763-0111", "香川県" & vbTab & "丸亀市" & vbTab & "手島町",
            "763-0221", "香川県" & vbTab & "丸亀市" & vbTab & "本島町笠島",
            "763-0222", "香川県" & vbTab & "丸亀市" & vbTab & "本島町甲生",
            "763-0223", "香川県" & vbTab & "丸亀市" & vbTab & "本島町泊",
            "763-0224", "香川県" & vbTab & "丸亀市" & vbTab & "本島町小阪",
            "763-0225", "香川県" & vbTab & "丸亀市" & vbTab & "本島町生の浜",
            "763-0226", "香川県" & vbTab & "丸亀市" & vbTab & "本島町尻浜",
            "763-0227", "香川県" & vbTab & "丸亀市" & vbTab & "本島町福田",
            "763-0228", "香川県" & vbTab & "丸亀市" & vbTab & "本島町大浦",
            "763-0231", "香川県" & vbTab & "丸亀市" & vbTab & "牛島"
        }
        ' The array is a local, so it is allocated and filled again on every call before being
        ' handed over, and nothing is cached between calls. The returned string is whatever
        ' yubinSub produces for iCode against this table. This function adds no handling of its
        ' own for a code that is absent, empty or null.
        Return yubinSub(iCode, yubinRec)
    End Function

    ''' <summary>
    ''' 郵便番号：764で始まるデータに変換します
    ''' </summary>
    Private Function yubinListProc764(ByVal iCode As String) As String
        ' Same pair layout as the 763 table, with every address in 仲多度郡多度津町. There are 33 pairs,
        ' so 66 elements and an upper bound of 65. The codes skip numbers: nothing lies between
        ' 764-0006 and 764-0011, and 764-0040 is followed by 764-0050. A code in such a gap simply
        ' has no pair here.
        Dim yubinRec = New String(65) {"764-0000", "香川県" & vbTab & "仲多度郡多度津町" & vbTab,
            "764-0001", "香川県" & vbTab & "仲多度郡多度津町" & vbTab & "東新町",
            "764-0002", "香川県" & vbTab & "仲多度郡多度津町" & vbTab & "家中",
            "764-0003", "香川県" & vbTab & "仲多度郡多度津町" & vbTab & "元町",
            "764-0004", "香川県" & vbTab & "仲多度郡多度津町" & vbTab & "仲ノ町",
            "764-0005", "香川県" & vbTab & "仲多度郡多度津町" & vbTab & "大通り",
            "764-0006", "香川県" & vbTab & "仲多度郡多度津町" & vbTab & "日の出町",
            "764-0011", "香川県" & vbTab & "仲多度郡多度津町" & vbTab & "栄町",
            "764-0012", "香川県" & vbTab & "仲多度郡多度津町" & vbTab & "桜川",
            "764-0013", "香川県" & vbTab & "仲多度郡多度津町" & vbTab & "京町",
            "764-0014", "香川県" & vbTab & "仲多度郡多度津町" & vbTab & "本通",
            "764-0015", "香川県" & vbTab & "仲多度郡多度津町" & vbTab & "西浜",
            "764-0016", "香川県" & vbTab & "仲多度郡多度津町" & vbTab & "東浜",
            "764-0017", "香川県" & vbTab & "仲多度郡多度津町" & vbTab & "西港町",
            "764-0018", "香川県" & vbTab & "仲多度郡多度津町" & vbTab & "東港町",
            "764-0021", "香川県" & vbTab & "仲多度郡多度津町" & vbTab & "堀江",
            "764-0022", "香川県" & vbTab & "仲多度郡多度津町" & vbTab & "北鴨",
            "764-0023", "香川県" & vbTab & "仲多度郡多度津町" & vbTab & "若葉町",
            "764-0024", "香川県" & vbTab & "仲多度郡多度津町" & vbTab & "幸町",
            "764-0025", "香川県" & vbTab & "仲多度郡多度津町" & vbTab & "寿町",
            "764-0026", "香川県" & vbTab & "仲多度郡多度津町" & vbTab & "南鴨",
            "764-0027", "香川県" & vbTab & "仲多度郡多度津町" & vbTab & "道福寺",
            "764-0028", "香川県" & vbTab & "仲多度郡多度津町" & vbTab & "葛原",
            "764-0031", "香川県" & vbTab & "仲多度郡多度津町" & vbTab & "庄",
            "764-0032", "香川県" & vbTab & "仲多度郡多度津町" & vbTab & "三井",
            "764-0033", "香川県" & vbTab & "仲多度郡多度津町" & vbTab & "青木",
            "764-0034", "香川県" & vbTab & "仲多度郡多度津町" & vbTab & "山階",
            "764-0035", "香川県" & vbTab & "仲多度郡多度津町" & vbTab & "奥白方",
            "764-0036", "香川県" & vbTab & "仲多度郡多度津町" & vbTab & "見立",
            "764-0037", "香川県" & vbTab & "仲多度郡多度津町" & vbTab & "西白方",
            "764-0038", "香川県" & vbTab & "仲多度郡多度津町" & vbTab & "東白方",
            "764-0040", "香川県" & vbTab & "仲多度郡多度津町" & vbTab & "佐柳",
            "764-0050", "香川県" & vbTab & "仲多度郡多度津町" & vbTab & "高見"
}
        ' Passes iCode and the 764 table to yubinSub and returns its result as is.
        Return yubinSub(iCode, yubinRec)
    End Function

    ''' <summary>
    ''' 郵便番号：765で始まるデータに変換します
    ''' </summary>
    Private Function yubinListProc765(ByVal iCode As String) As String
        ' 23 pairs give 46 elements, hence the bound of 45. Some distinct codes carry identical
        ' address strings: 765-0003 and 765-0004 both end in 善通寺町, 765-0011 and 765-0012 in 上吉田町,
        ' and 765-0072 and 765-0073 in 中村町. Each pair stands on its own, so these repeats are kept
        ' as separate entries rather than merged.
        Dim yubinRec = New String(45) {"765-0000", "香川県" & vbTab & "善通寺市" & vbTab,
            "765-0001", "香川県" & vbTab & "善通寺市" & vbTab & "仙遊町",
            "765-0002", "香川県" & vbTab & "善通寺市" & vbTab & "南町",
            "765-0003", "香川県" & vbTab & "善通寺市" & vbTab & "善通寺町",
            "765-0004", "香川県" & vbTab & "善通寺市" & vbTab & "善通寺町",
            "765-0011", "香川県" & vbTab & "善通寺市" & vbTab & "上吉田町",
            "765-0012", "香川県" & vbTab & "善通寺市" & vbTab & "上吉田町",
            "765-0013", "香川県" & vbTab & "善通寺市" & vbTab & "文京町",
            "765-0014", "香川県" & vbTab & "善通寺市" & vbTab & "生野本町",
            "765-0021", "香川県" & vbTab & "善通寺市" & vbTab & "下吉田町",
            "765-0022", "香川県" & vbTab & "善通寺市" & vbTab & "稲木町",
            "765-0031", "香川県" & vbTab & "善通寺市" & vbTab & "金蔵寺町",
            "765-0032", "香川県" & vbTab & "善通寺市" & vbTab & "原田町",
            "765-0033", "香川県" & vbTab & "善通寺市" & vbTab & "木徳町",
            "765-0040", "香川県" & vbTab & "善通寺市" & vbTab & "与北町",
            "765-0051", "香川県" & vbTab & "善通寺市" & vbTab & "櫛梨町",
            "765-0052", "香川県" & vbTab & "善通寺市" & vbTab & "大麻町",
            "765-0053", "香川県" & vbTab & "善通寺市" & vbTab & "生野町",
            "765-0061", "香川県" & vbTab & "善通寺市" & vbTab & "吉原町",
            "765-0062", "香川県" & vbTab & "善通寺市" & vbTab & "碑殿町",
            "765-0071", "香川県" & vbTab & "善通寺市" & vbTab & "弘田町",
            "765-0072", "香川県" & vbTab & "善通寺市" & vbTab & "中村町",
            "765-0073", "香川県" & vbTab & "善通寺市" & vbTab & "中村町"
}
        ' Same handoff as the other prefixes, with the table rebuilt on each call and yubinSub's
        ' result returned directly.
        Return yubinSub(iCode, yubinRec)
    End Function

    ''' <summary>
    ''' 郵便番号：766で始まるデータに変換します
    ''' </summary>
    Private Function yubinListProc766(ByVal iCode As String) As String
        ' Unlike the other tables, this one repeats codes. 766-0000, 766-0001 and 766-0002 each
        ' appear in two consecutive pairs with different addresses, and the two 766-0000 pairs
        ' split between 琴平町 and まんのう町. The array is passed as written, so both pairs and their
        ' order reach yubinSub, which decides what comes back for those codes. 29 pairs give 58
        ' elements, hence the bound of 57.
        Dim yubinRec = New String(57) {
            "766-0000", "香川県" & vbTab & "仲多度郡琴平町" & vbTab,
            "766-0000", "香川県" & vbTab & "仲多度郡まんのう町" & vbTab,
            "766-0001", "香川県" & vbTab & "仲多度郡琴平町" & vbTab & "琴平町",
            "766-0001", "香川県" & vbTab & "仲多度郡琴平町" & vbTab & "琴平町川西",
            "766-0002", "香川県" & vbTab & "仲多度郡琴平町" & vbTab & "琴平町",
            "766-0002", "香川県" & vbTab & "仲多度郡琴平町" & vbTab & "琴平町川東",
            "766-0003", "香川県" & vbTab & "仲多度郡琴平町" & vbTab & "五條",
            "766-0004", "香川県" & vbTab & "仲多度郡琴平町" & vbTab & "榎井",
            "766-0005", "香川県" & vbTab & "仲多度郡琴平町" & vbTab & "苗田",
            "766-0006", "香川県" & vbTab & "仲多度郡琴平町" & vbTab & "上櫛梨",
            "766-0007", "香川県" & vbTab & "仲多度郡琴平町" & vbTab & "下櫛梨",
            "766-0011", "香川県" & vbTab & "仲多度郡まんのう町" & vbTab & "公文",
            "766-0012", "香川県" & vbTab & "仲多度郡まんのう町" & vbTab & "西高篠",
            "766-0013", "香川県" & vbTab & "仲多度郡まんのう町" & vbTab & "東高篠",
            "766-0014", "香川県" & vbTab & "仲多度郡まんのう町" & vbTab & "羽間",
            "766-0015", "香川県" & vbTab & "仲多度郡まんのう町" & vbTab & "長尾",
            "766-0016", "香川県" & vbTab & "仲多度郡まんのう町" & vbTab & "炭所東",
            "766-0017", "香川県" & vbTab & "仲多度郡まんのう町" & vbTab & "炭所西",
            "766-0021", "香川県" & vbTab & "仲多度郡まんのう町" & vbTab & "四條",
            "766-0022", "香川県" & vbTab & "仲多度郡まんのう町" & vbTab & "吉野下",
            "766-0023", "香川県" & vbTab & "仲多度郡まんのう町" & vbTab & "吉野",
            "766-0024", "香川県" & vbTab & "仲多度郡まんのう町" & vbTab & "神野",
            "766-0025", "香川県" & vbTab & "仲多度郡まんのう町" & vbTab & "真野",
            "766-0026", "香川県" & vbTab & "仲多度郡まんのう町" & vbTab & "岸上",
            "766-0027", "香川県" & vbTab & "仲多度郡まんのう町" & vbTab & "五條",
            "766-0201", "香川県" & vbTab & "仲多度郡まんのう町" & vbTab & "造田",
            "766-0202", "香川県" & vbTab & "仲多度郡まんのう町" & vbTab & "中通",
            "766-0203", "香川県" & vbTab & "仲多度郡まんのう町" & vbTab & "川東",
            "766-0204", "香川県" & vbTab & "仲多度郡まんのう町" & vbTab & "勝浦"
}
        ' Returns yubinSub's result for iCode against the 766 table; the repeated codes are passed
        ' along without any filtering here.
        Return yubinSub(iCode, yubinRec)
    End Function

    ''' <summary>
    ''' 郵便番号：767で始まるデータに変換します
    ''' </summary>
    Private Function yubinListProc767(ByVal iCode As String) As String
        ' The smallest of the six tables: 14 pairs for 三豊市, all in the 高瀬町 or 三野町 areas, giving 28
        ' elements and the bound of 27. The codes jump in blocks, for example from 767-0004 to
        ' 767-0011, and nothing above 767-0033 is listed.
        Dim yubinRec = New String(27) {"767-0000", "香川県" & vbTab & "三豊市" & vbTab,
            "767-0001", "香川県" & vbTab & "三豊市" & vbTab & "高瀬町上高瀬",
            "767-0002", "香川県" & vbTab & "三豊市" & vbTab & "高瀬町新名",
            "767-0003", "香川県" & vbTab & "三豊市" & vbTab & "高瀬町比地中",
            "767-0004", "香川県" & vbTab & "三豊市" & vbTab & "高瀬町比地",
            "767-0011", "香川県" & vbTab & "三豊市" & vbTab & "高瀬町下勝間",
            "767-0012", "香川県" & vbTab & "三豊市" & vbTab & "高瀬町上勝間",
            "767-0013", "香川県" & vbTab & "三豊市" & vbTab & "高瀬町下麻",
            "767-0014", "香川県" & vbTab & "三豊市" & vbTab & "高瀬町上麻",
            "767-0021", "香川県" & vbTab & "三豊市" & vbTab & "高瀬町佐股",
            "767-0022", "香川県" & vbTab & "三豊市" & vbTab & "高瀬町羽方",
            "767-0031", "香川県" & vbTab & "三豊市" & vbTab & "三野町大見",
            "767-0032", "香川県" & vbTab & "三豊市" & vbTab & "三野町下高瀬",
            "767-0033", "香川県" & vbTab & "三豊市" & vbTab & "三野町吉津"
}
        ' Hands the 767 table and iCode to yubinSub and returns the result unchanged.
        Return yubinSub(iCode, yubinRec)
    End Function

    ''' <summary>
    ''' 郵便番号：768で始まるデータに変換します
    ''' </summary>
    Private Function yubinListProc768(ByVal iCode As String) As String
        ' This prefix spans two municipalities, so the city field cannot be inferred from the
        ' prefix. Pairs up to 768-0076 are in 観音寺市, and the last five, 768-0101 to 768-0105, are
        ' in 三豊市. The single "-0000" pair names 観音寺市 with an empty town field. 39 pairs give 78
        ' elements and the bound of 77.
        Dim yubinRec = New String(77) {"768-0000", "香川県" & vbTab & "観音寺市" & vbTab,
            "768-0001", "香川県" & vbTab & "観音寺市" & vbTab & "室本町",
            "768-0002", "香川県" & vbTab & "観音寺市" & vbTab & "高屋町",
            "768-0011", "香川県" & vbTab & "観音寺市" & vbTab & "出作町",
            "768-0012", "香川県" & vbTab & "観音寺市" & vbTab & "植田町",
            "768-0013", "香川県" & vbTab & "観音寺市" & vbTab & "村黒町",
            "768-0014", "香川県" & vbTab & "観音寺市" & vbTab & "流岡町",
            "768-0021", "香川県" & vbTab & "観音寺市" & vbTab & "吉岡町",
            "768-0022", "香川県" & vbTab & "観音寺市" & vbTab & "本大町",
            "768-0023", "香川県" & vbTab & "観音寺市" & vbTab & "古川町",
            "768-0024", "香川県" & vbTab & "観音寺市" & vbTab & "中田井町",
            "768-0031", "香川県" & vbTab & "観音寺市" & vbTab & "池之尻町",
            "768-0032", "香川県" & vbTab & "観音寺市" & vbTab & "原町",
            "768-0033", "香川県" & vbTab & "観音寺市" & vbTab & "新田町",
            "768-0040", "香川県" & vbTab & "観音寺市" & vbTab & "柞田町",
            "768-0051", "香川県" & vbTab & "観音寺市" & vbTab & "木之郷町",
            "768-0052", "香川県" & vbTab & "観音寺市" & vbTab & "粟井町",
            "768-0060", "香川県" & vbTab & "観音寺市" & vbTab & "観音寺町",
            "768-0061", "香川県" & vbTab & "観音寺市" & vbTab & "八幡町",
            "768-0062", "香川県" & vbTab & "観音寺市" & vbTab & "有明町",
            "768-0063", "香川県" & vbTab & "観音寺市" & vbTab & "三本松町",
            "768-0064", "香川県" & vbTab & "観音寺市" & vbTab & "琴浪町",
            "768-0065", "香川県" & vbTab & "観音寺市" & vbTab & "瀬戸町",
            "768-0066", "香川県" & vbTab & "観音寺市" & vbTab & "昭和町",
            "768-0067", "香川県" & vbTab & "観音寺市" & vbTab & "坂本町",
            "768-0068", "香川県" & vbTab & "観音寺市" & vbTab & "天神町",
            "768-0069", "香川県" & vbTab & "観音寺市" & vbTab & "茂木町",
            "768-0070", "香川県" & vbTab & "観音寺市" & vbTab & "南町",
            "768-0071", "香川県" & vbTab & "観音寺市" & vbTab & "伊吹町",
            "768-0072", "香川県" & vbTab & "観音寺市" & vbTab & "栄町",
            "768-0073", "香川県" & vbTab & "観音寺市" & vbTab & "茂西町",
            "768-0074", "香川県" & vbTab & "観音寺市" & vbTab & "幸町",
            "768-0075", "香川県" & vbTab & "観音寺市" & vbTab & "西本町",
            "768-0076", "香川県" & vbTab & "観音寺市" & vbTab & "港町",
            "768-0101", "香川県" & vbTab & "三豊市" & vbTab & "山本町辻",
            "768-0102", "香川県" & vbTab & "三豊市" & vbTab & "山本町大野",
            "768-0103", "香川県" & vbTab & "三豊市" & vbTab & "山本町財田西",
            "768-0104", "香川県" & vbTab & "三豊市" & vbTab & "山本町神田",
            "768-0105", "香川県" & vbTab & "三豊市" & vbTab & "山本町河内"
}
        ' Same final step as the other functions: the table is built fresh, iCode is resolved
        ' against it by yubinSub, and that result is returned directly.
        Return yubinSub(iCode, yubinRec)
    End Function
End Class
