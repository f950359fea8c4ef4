' Maps postal codes written as NNN-NNNN to tab-separated address strings for the 471, 472, 473 and
' 474 ranges, with one private function per three-digit prefix. Each function builds a flat string
' array in which each even index holds a code and the next odd index holds that code's prefecture,
' city and town joined by vbTab. It then passes the caller's code and that array to yubinSub and
' returns the result unchanged. The functions share no state, because each array is a local
' rebuilt on every call, so they can be called in any order and any number of times.
Partial Public Class fc郵便番号辞書
    ''' <summary>
    ''' Holds the 471 prefix, where every entry names 豊田市 in 愛知県. Codes run in ascending order from
    ''' 471-0000 through 471-0079 and then jump to the 471-0801 to 471-0879 block. Codes ending in
    ''' zero inside those runs, such as 471-0010 or 471-0020, have no pair here, and neither does
    ''' anything between 0079 and 0801. iCode is passed on exactly as received, and nothing in this
    ''' function checks that it really starts with 471.
    ''' </summary>
    Private Function yubinListProc471(ByVal iCode As String) As String

        ' The array keeps a strict pair layout: index 2k is a code and index 2k+1 is its address,
        ' so adding or removing a single element shifts every later code onto an address slot. For
        ' example, "471-0001" at index 2 pairs with index 3, which splits on vbTab into three
        ' fields: 愛知県, 豊田市 and 池田町. The leading "471-0000" entry ends with a tab and has nothing
        ' after it, so it still yields three fields but carries no town.
        Dim yubinList() As String = {
            "471-0000", "愛知県" & vbTab & "豊田市" & vbTab,
            "471-0001", "愛知県" & vbTab & "豊田市" & vbTab & "池田町",
            "471-0002", "愛知県" & vbTab & "豊田市" & vbTab & "矢並町",
            "471-0003", "愛知県" & vbTab & "豊田市" & vbTab & "岩滝町",
            "471-0004", "愛知県" & vbTab & "豊田市" & vbTab & "双美町",
            "471-0005", "愛知県" & vbTab & "豊田市" & vbTab & "京ケ峰",
            "471-0006", "愛知県" & vbTab & "豊田市" & vbTab & "市木町",
            "471-0007", "愛知県" & vbTab & "豊田市" & vbTab & "美和町",
            "471-0008", "愛知県" & vbTab & "豊田市" & vbTab & "百々町",
            "471-0009", "愛知県" & vbTab & "豊田市" & vbTab & "扶桑町",
            "471-0011", "愛知県" & vbTab & "豊田市" & vbTab & "平井町",
            "471-0012", "愛知県" & vbTab & "豊田市" & vbTab & "水間町",
            "471-0013", "愛知県" & vbTab & "豊田市" & vbTab & "高上",
            "471-0014", "愛知県" & vbTab & "豊田市" & vbTab & "東山町",
            "471-0015", "愛知県" & vbTab & "豊田市" & vbTab & "上野町",
            "471-0016", "愛知県" & vbTab & "豊田市" & vbTab & "千石町",
            "471-0017", "愛知県" & vbTab & "豊田市" & vbTab & "寺部町",
            "471-0018", "愛知県" & vbTab & "豊田市" & vbTab & "社町",
            "471-0019", "愛知県" & vbTab & "豊田市" & vbTab & "高橋町",
            "471-0021", "愛知県" & vbTab & "豊田市" & vbTab & "中島町",
            "471-0022", "愛知県" & vbTab & "豊田市" & vbTab & "白浜町",
            "471-0023", "愛知県" & vbTab & "豊田市" & vbTab & "挙母町",
            "471-0024", "愛知県" & vbTab & "豊田市" & vbTab & "元城町",
            "471-0025", "愛知県" & vbTab & "豊田市" & vbTab & "西町",
            "471-0026", "愛知県" & vbTab & "豊田市" & vbTab & "若宮町",
            "471-0027", "愛知県" & vbTab & "豊田市" & vbTab & "喜多町",
            "471-0028", "愛知県" & vbTab & "豊田市" & vbTab & "神明町",
            "471-0029", "愛知県" & vbTab & "豊田市" & vbTab & "桜町",
            "471-0031", "愛知県" & vbTab & "豊田市" & vbTab & "朝日町",
            "471-0032", "愛知県" & vbTab & "豊田市" & vbTab & "日南町",
            "471-0033", "愛知県" & vbTab & "豊田市" & vbTab & "月見町",
            "471-0034", "愛知県" & vbTab & "豊田市" & vbTab & "小坂本町",
            "471-0035", "愛知県" & vbTab & "豊田市" & vbTab & "小坂町",
            "471-0036", "愛知県" & vbTab & "豊田市" & vbTab & "広久手町",
            "471-0037", "愛知県" & vbTab & "豊田市" & vbTab & "三軒町",
            "471-0038", "愛知県" & vbTab & "豊田市" & vbTab & "宮上町",
            "471-0041", "愛知県" & vbTab & "豊田市" & vbTab & "汐見町",
            "471-0042", "愛知県" & vbTab & "豊田市" & vbTab & "宮口町",
            "471-0043", "愛知県" & vbTab & "豊田市" & vbTab & "宮町",
            "471-0044", "愛知県" & vbTab & "豊田市" & vbTab & "新町",
            "471-0045", "愛知県" & vbTab & "豊田市" & vbTab & "東新町",
            "471-0046", "愛知県" & vbTab & "豊田市" & vbTab & "本新町",
            "471-0047", "愛知県" & vbTab & "豊田市" & vbTab & "西新町",
            "471-0048", "愛知県" & vbTab & "豊田市" & vbTab & "高崎町",
            "471-0049", "愛知県" & vbTab & "豊田市" & vbTab & "田町",
            "471-0051", "愛知県" & vbTab & "豊田市" & vbTab & "花丘町",
            "471-0052", "愛知県" & vbTab & "豊田市" & vbTab & "逢妻町",
            "471-0053", "愛知県" & vbTab & "豊田市" & vbTab & "丸根町",
            "471-0054", "愛知県" & vbTab & "豊田市" & vbTab & "天王町",
            "471-0055", "愛知県" & vbTab & "豊田市" & vbTab & "久岡町",
            "471-0056", "愛知県" & vbTab & "豊田市" & vbTab & "白山町",
            "471-0057", "愛知県" & vbTab & "豊田市" & vbTab & "太平町",
            "471-0058", "愛知県" & vbTab & "豊田市" & vbTab & "大池町",
            "471-0059", "愛知県" & vbTab & "豊田市" & vbTab & "貞宝町",
            "471-0061", "愛知県" & vbTab & "豊田市" & vbTab & "若草町",
            "471-0062", "愛知県" & vbTab & "豊田市" & vbTab & "西山町",
            "471-0063", "愛知県" & vbTab & "豊田市" & vbTab & "京町",
            "471-0064", "愛知県" & vbTab & "豊田市" & vbTab & "梅坪町",
            "471-0065", "愛知県" & vbTab & "豊田市" & vbTab & "平芝町",
            "471-0066", "愛知県" & vbTab & "豊田市" & vbTab & "栄町",
            "471-0067", "愛知県" & vbTab & "豊田市" & vbTab & "栄生町",
            "471-0068", "愛知県" & vbTab & "豊田市" & vbTab & "横山町",
            "471-0069", "愛知県" & vbTab & "豊田市" & vbTab & "高原町",
            "471-0071", "愛知県" & vbTab & "豊田市" & vbTab & "東梅坪町",
            "471-0072", "愛知県" & vbTab & "豊田市" & vbTab & "落合町",
            "471-0073", "愛知県" & vbTab & "豊田市" & vbTab & "川田町",
            "471-0074", "愛知県" & vbTab & "豊田市" & vbTab & "川端町",
            "471-0075", "愛知県" & vbTab & "豊田市" & vbTab & "日之出町",
            "471-0076", "愛知県" & vbTab & "豊田市" & vbTab & "久保町",
            "471-0077", "愛知県" & vbTab & "豊田市" & vbTab & "竹生町",
            "471-0078", "愛知県" & vbTab & "豊田市" & vbTab & "昭和町",
            "471-0079", "愛知県" & vbTab & "豊田市" & vbTab & "陣中町",
            "471-0801", "愛知県" & vbTab & "豊田市" & vbTab & "古瀬間町",
            "471-0802", "愛知県" & vbTab & "豊田市" & vbTab & "志賀町",
            "471-0803", "愛知県" & vbTab & "豊田市" & vbTab & "泉町",
            "471-0804", "愛知県" & vbTab & "豊田市" & vbTab & "神池町",
            "471-0805", "愛知県" & vbTab & "豊田市" & vbTab & "美里",
            "471-0806", "愛知県" & vbTab & "豊田市" & vbTab & "森町",
            "471-0807", "愛知県" & vbTab & "豊田市" & vbTab & "広川町",
            "471-0808", "愛知県" & vbTab & "豊田市" & vbTab & "渋谷町",
            "471-0809", "愛知県" & vbTab & "豊田市" & vbTab & "宝来町",
            "471-0811", "愛知県" & vbTab & "豊田市" & vbTab & "御立町",
            "471-0812", "愛知県" & vbTab & "豊田市" & vbTab & "野見町",
            "471-0813", "愛知県" & vbTab & "豊田市" & vbTab & "野見山町",
            "471-0814", "愛知県" & vbTab & "豊田市" & vbTab & "五ケ丘",
            "471-0815", "愛知県" & vbTab & "豊田市" & vbTab & "大見町",
            "471-0816", "愛知県" & vbTab & "豊田市" & vbTab & "琴平町",
            "471-0817", "愛知県" & vbTab & "豊田市" & vbTab & "渡合町",
            "471-0818", "愛知県" & vbTab & "豊田市" & vbTab & "室町",
            "471-0819", "愛知県" & vbTab & "豊田市" & vbTab & "宮前町",
            "471-0821", "愛知県" & vbTab & "豊田市" & vbTab & "平和町",
            "471-0822", "愛知県" & vbTab & "豊田市" & vbTab & "水源町",
            "471-0823", "愛知県" & vbTab & "豊田市" & vbTab & "今町",
            "471-0824", "愛知県" & vbTab & "豊田市" & vbTab & "河合町",
            "471-0825", "愛知県" & vbTab & "豊田市" & vbTab & "明和町",
            "471-0826", "愛知県" & vbTab & "豊田市" & vbTab & "トヨタ町",
            "471-0827", "愛知県" & vbTab & "豊田市" & vbTab & "平山町",
            "471-0828", "愛知県" & vbTab & "豊田市" & vbTab & "前山町",
            "471-0831", "愛知県" & vbTab & "豊田市" & vbTab & "司町",
            "471-0832", "愛知県" & vbTab & "豊田市" & vbTab & "丸山町",
            "471-0833", "愛知県" & vbTab & "豊田市" & vbTab & "山之手",
            "471-0834", "愛知県" & vbTab & "豊田市" & vbTab & "寿町",
            "471-0835", "愛知県" & vbTab & "豊田市" & vbTab & "曙町",
            "471-0836", "愛知県" & vbTab & "豊田市" & vbTab & "鴻ノ巣町",
            "471-0837", "愛知県" & vbTab & "豊田市" & vbTab & "新生町",
            "471-0838", "愛知県" & vbTab & "豊田市" & vbTab & "緑ケ丘",
            "471-0841", "愛知県" & vbTab & "豊田市" & vbTab & "深田町",
            "471-0842", "愛知県" & vbTab & "豊田市" & vbTab & "土橋町",
            "471-0843", "愛知県" & vbTab & "豊田市" & vbTab & "清水町",
            "471-0844", "愛知県" & vbTab & "豊田市" & vbTab & "聖心町",
            "471-0845", "愛知県" & vbTab & "豊田市" & vbTab & "田中町",
            "471-0846", "愛知県" & vbTab & "豊田市" & vbTab & "田代町",
            "471-0847", "愛知県" & vbTab & "豊田市" & vbTab & "千足町",
            "471-0848", "愛知県" & vbTab & "豊田市" & vbTab & "本地町",
            "471-0849", "愛知県" & vbTab & "豊田市" & vbTab & "美山町",
            "471-0851", "愛知県" & vbTab & "豊田市" & vbTab & "樹木町",
            "471-0852", "愛知県" & vbTab & "豊田市" & vbTab & "御幸町",
            "471-0853", "愛知県" & vbTab & "豊田市" & vbTab & "細谷町",
            "471-0854", "愛知県" & vbTab & "豊田市" & vbTab & "元町",
            "471-0855", "愛知県" & vbTab & "豊田市" & vbTab & "柿本町",
            "471-0856", "愛知県" & vbTab & "豊田市" & vbTab & "衣ケ原",
            "471-0857", "愛知県" & vbTab & "豊田市" & vbTab & "小川町",
            "471-0858", "愛知県" & vbTab & "豊田市" & vbTab & "朝日ケ丘",
            "471-0861", "愛知県" & vbTab & "豊田市" & vbTab & "八幡町",
            "471-0862", "愛知県" & vbTab & "豊田市" & vbTab & "砂町",
            "471-0863", "愛知県" & vbTab & "豊田市" & vbTab & "瑞穂町",
            "471-0864", "愛知県" & vbTab & "豊田市" & vbTab & "広路町",
            "471-0865", "愛知県" & vbTab & "豊田市" & vbTab & "松ケ枝町",
            "471-0866", "愛知県" & vbTab & "豊田市" & vbTab & "上挙母",
            "471-0867", "愛知県" & vbTab & "豊田市" & vbTab & "常盤町",
            "471-0868", "愛知県" & vbTab & "豊田市" & vbTab & "神田町",
            "471-0869", "愛知県" & vbTab & "豊田市" & vbTab & "十塚町",
            "471-0871", "愛知県" & vbTab & "豊田市" & vbTab & "元宮町",
            "471-0872", "愛知県" & vbTab & "豊田市" & vbTab & "竜宮町",
            "471-0873", "愛知県" & vbTab & "豊田市" & vbTab & "秋葉町",
            "471-0874", "愛知県" & vbTab & "豊田市" & vbTab & "前田町",
            "471-0875", "愛知県" & vbTab & "豊田市" & vbTab & "下市場町",
            "471-0876", "愛知県" & vbTab & "豊田市" & vbTab & "金谷町",
            "471-0877", "愛知県" & vbTab & "豊田市" & vbTab & "錦町",
            "471-0878", "愛知県" & vbTab & "豊田市" & vbTab & "下林町",
            "471-0879", "愛知県" & vbTab & "豊田市" & vbTab & "長興寺"
                                }


        ' The result comes entirely from yubinSub, and this function contributes only the table. A
        ' code with no pair in the list, such as 471-0010, gets whatever yubinSub produces when
        ' nothing matches.
        Return yubinSub(iCode, yubinList)

    End Function

    ''' <summary>
    ''' Holds the 472 prefix, all under 知立市, in ascending order from 472-0000 to 472-0058. The runs
    ''' cover 0001 to 0007, 0011 to 0017, 0021 to 0027, 0031 to 0038, 0041 to 0047 and 0051 to 0058.
    ''' Some town names come in a plain form and a form ending in 町 under separate codes, such as 牛田
    ''' (0003) and 牛田町 (0007), or 上重原町 (0026) and 上重原 (0058). Those must stay as separate pairs with
    ''' their own codes.
    ''' </summary>
    Private Function yubinListProc472(ByVal iCode As String) As String

        ' Town names here also appear under the 471 prefix; 逢妻町 and 西町 are examples. Only the city
        ' field (知立市 versus 豊田市) and the code tell those addresses apart, so the city text must be
        ' kept whenever an entry is edited. As in every table in this class, a code is followed
        ' directly by its own address string, and the -0000 entry ends in a bare tab.
        Dim yubinList() As String = {
            "472-0000", "愛知県" & vbTab & "知立市" & vbTab,
            "472-0001", "愛知県" & vbTab & "知立市" & vbTab & "八橋町",
            "472-0002", "愛知県" & vbTab & "知立市" & vbTab & "来迎寺町",
            "472-0003", "愛知県" & vbTab & "知立市" & vbTab & "牛田",
            "472-0004", "愛知県" & vbTab & "知立市" & vbTab & "南陽",
            "472-0005", "愛知県" & vbTab & "知立市" & vbTab & "新池",
            "472-0006", "愛知県" & vbTab & "知立市" & vbTab & "山町",
            "472-0007", "愛知県" & vbTab & "知立市" & vbTab & "牛田町",
            "472-0011", "愛知県" & vbTab & "知立市" & vbTab & "昭和",
            "472-0012", "愛知県" & vbTab & "知立市" & vbTab & "八ツ田町",
            "472-0013", "愛知県" & vbTab & "知立市" & vbTab & "谷田町",
            "472-0014", "愛知県" & vbTab & "知立市" & vbTab & "谷田町西",
            "472-0015", "愛知県" & vbTab & "知立市" & vbTab & "谷田町本林",
            "472-0016", "愛知県" & vbTab & "知立市" & vbTab & "西中町",
            "472-0017", "愛知県" & vbTab & "知立市" & vbTab & "新林町",
            "472-0021", "愛知県" & vbTab & "知立市" & vbTab & "逢妻町",
            "472-0022", "愛知県" & vbTab & "知立市" & vbTab & "山屋敷町",
            "472-0023", "愛知県" & vbTab & "知立市" & vbTab & "西町",
            "472-0024", "愛知県" & vbTab & "知立市" & vbTab & "宝町",
            "472-0025", "愛知県" & vbTab & "知立市" & vbTab & "池端",
            "472-0026", "愛知県" & vbTab & "知立市" & vbTab & "上重原町",
            "472-0027", "愛知県" & vbTab & "知立市" & vbTab & "西丘町",
            "472-0031", "愛知県" & vbTab & "知立市" & vbTab & "桜木町",
            "472-0032", "愛知県" & vbTab & "知立市" & vbTab & "中山町",
            "472-0033", "愛知県" & vbTab & "知立市" & vbTab & "中町",
            "472-0034", "愛知県" & vbTab & "知立市" & vbTab & "弘栄",
            "472-0035", "愛知県" & vbTab & "知立市" & vbTab & "長田",
            "472-0036", "愛知県" & vbTab & "知立市" & vbTab & "堀切",
            "472-0037", "愛知県" & vbTab & "知立市" & vbTab & "栄",
            "472-0038", "愛知県" & vbTab & "知立市" & vbTab & "本町",
            "472-0041", "愛知県" & vbTab & "知立市" & vbTab & "新地町",
            "472-0042", "愛知県" & vbTab & "知立市" & vbTab & "内幸町",
            "472-0043", "愛知県" & vbTab & "知立市" & vbTab & "東栄",
            "472-0044", "愛知県" & vbTab & "知立市" & vbTab & "広見",
            "472-0045", "愛知県" & vbTab & "知立市" & vbTab & "長篠町",
            "472-0046", "愛知県" & vbTab & "知立市" & vbTab & "弘法町",
            "472-0047", "愛知県" & vbTab & "知立市" & vbTab & "新富",
            "472-0051", "愛知県" & vbTab & "知立市" & vbTab & "東長篠",
            "472-0052", "愛知県" & vbTab & "知立市" & vbTab & "弘法",
            "472-0053", "愛知県" & vbTab & "知立市" & vbTab & "南新地",
            "472-0054", "愛知県" & vbTab & "知立市" & vbTab & "東上重原",
            "472-0055", "愛知県" & vbTab & "知立市" & vbTab & "鳥居",
            "472-0056", "愛知県" & vbTab & "知立市" & vbTab & "宝",
            "472-0057", "愛知県" & vbTab & "知立市" & vbTab & "西",
            "472-0058", "愛知県" & vbTab & "知立市" & vbTab & "上重原"
                                }

        ' Hands the 472 table to yubinSub with the caller's code unchanged and returns the result
        ' without inspecting it.
        Return yubinSub(iCode, yubinList)

    End Function

    ''' <summary>
    ''' Holds the 473 prefix, which, like 471, belongs entirely to 豊田市. The city therefore cannot be
    ''' told from the prefix alone. Unlike the other three tables, this one has no -0000 pair; it
    ''' starts at 473-0901 and ends at 473-0939. Its runs are 0901 to 0908, 0911 to 0918, 0921 to
    ''' 0928 and 0931 to 0939.
    ''' </summary>
    Private Function yubinListProc473(ByVal iCode As String) As String

        ' A town field can extend another entry's town name and still be a separate pair. For
        ' example, 473-0914 maps to 若林東町 and 473-0915 to 若林東町中外根. Likewise, 473-0936 maps to 西岡町
        ' and 473-0937 to 西岡町星ケ丘. Each name belongs to exactly one code in this list.
        Dim yubinList() As String = {
            "473-0901", "愛知県" & vbTab & "豊田市" & vbTab & "御幸本町",
            "473-0902", "愛知県" & vbTab & "豊田市" & vbTab & "大林町",
            "473-0903", "愛知県" & vbTab & "豊田市" & vbTab & "西田町",
            "473-0904", "愛知県" & vbTab & "豊田市" & vbTab & "中町",
            "473-0905", "愛知県" & vbTab & "豊田市" & vbTab & "住吉町",
            "473-0906", "愛知県" & vbTab & "豊田市" & vbTab & "竹町",
            "473-0907", "愛知県" & vbTab & "豊田市" & vbTab & "竜神町",
            "473-0908", "愛知県" & vbTab & "豊田市" & vbTab & "宝町",
            "473-0911", "愛知県" & vbTab & "豊田市" & vbTab & "本町",
            "473-0912", "愛知県" & vbTab & "豊田市" & vbTab & "広田町",
            "473-0913", "愛知県" & vbTab & "豊田市" & vbTab & "竹元町",
            "473-0914", "愛知県" & vbTab & "豊田市" & vbTab & "若林東町",
            "473-0915", "愛知県" & vbTab & "豊田市" & vbTab & "若林東町中外根",
            "473-0916", "愛知県" & vbTab & "豊田市" & vbTab & "吉原町",
            "473-0917", "愛知県" & vbTab & "豊田市" & vbTab & "若林西町",
            "473-0918", "愛知県" & vbTab & "豊田市" & vbTab & "高美町",
            "473-0921", "愛知県" & vbTab & "豊田市" & vbTab & "高丘新町",
            "473-0922", "愛知県" & vbTab & "豊田市" & vbTab & "高岡本町",
            "473-0923", "愛知県" & vbTab & "豊田市" & vbTab & "中根町",
            "473-0924", "愛知県" & vbTab & "豊田市" & vbTab & "花園町",
            "473-0925", "愛知県" & vbTab & "豊田市" & vbTab & "駒場町",
            "473-0926", "愛知県" & vbTab & "豊田市" & vbTab & "駒新町",
            "473-0927", "愛知県" & vbTab & "豊田市" & vbTab & "中田町",
            "473-0928", "愛知県" & vbTab & "豊田市" & vbTab & "生駒町",
            "473-0931", "愛知県" & vbTab & "豊田市" & vbTab & "上丘町",
            "473-0932", "愛知県" & vbTab & "豊田市" & vbTab & "堤町",
            "473-0933", "愛知県" & vbTab & "豊田市" & vbTab & "高岡町",
            "473-0934", "愛知県" & vbTab & "豊田市" & vbTab & "前林町",
            "473-0935", "愛知県" & vbTab & "豊田市" & vbTab & "大島町",
            "473-0936", "愛知県" & vbTab & "豊田市" & vbTab & "西岡町",
            "473-0937", "愛知県" & vbTab & "豊田市" & vbTab & "西岡町星ケ丘",
            "473-0938", "愛知県" & vbTab & "豊田市" & vbTab & "本田町",
            "473-0939", "愛知県" & vbTab & "豊田市" & vbTab & "堤本町"
                                }

        ' Returns yubinSub's result for the 473 table. Because this table has no 473-0000 pair, a
        ' code of 473-0000 is handled like any other code that is not in the list.
        Return yubinSub(iCode, yubinList)

    End Function

    ''' <summary>
    ''' Holds the 474 prefix, all under 大府市, in ascending code order from 474-0000 to 474-0074. Here
    ''' the link from code to address is many-to-one. 北崎町 appears under both 0001 and 0002, 森岡町
    ''' under 0031 and 0038, and 吉田町 under 0041 and 0048. As a result, an address string from this
    ''' table does not identify a single code.
    ''' </summary>
    Private Function yubinListProc474(ByVal iCode As String) As String

        ' The codes here are sparser than in the other tables. 474-0011 stands alone, 0031 jumps
        ' to 0035, 0053 jumps to 0055, and 0062 jumps to 0071. The duplicated address strings
        ' above are identical text, so any change to one of them must be copied to its twin if
        ' both codes should keep giving the same address.
        Dim yubinList() As String = {
            "474-0000", "愛知県" & vbTab & "大府市" & vbTab,
            "474-0001", "愛知県" & vbTab & "大府市" & vbTab & "北崎町",
            "474-0002", "愛知県" & vbTab & "大府市" & vbTab & "北崎町",
            "474-0003", "愛知県" & vbTab & "大府市" & vbTab & "神田町",
            "474-0011", "愛知県" & vbTab & "大府市" & vbTab & "横根町",
            "474-0021", "愛知県" & vbTab & "大府市" & vbTab & "長根町",
            "474-0022", "愛知県" & vbTab & "大府市" & vbTab & "若草町",
            "474-0023", "愛知県" & vbTab & "大府市" & vbTab & "大東町",
            "474-0024", "愛知県" & vbTab & "大府市" & vbTab & "朝日町",
            "474-0025", "愛知県" & vbTab & "大府市" & vbTab & "中央町",
            "474-0026", "愛知県" & vbTab & "大府市" & vbTab & "桃山町",
            "474-0027", "愛知県" & vbTab & "大府市" & vbTab & "追分町",
            "474-0031", "愛知県" & vbTab & "大府市" & vbTab & "森岡町",
            "474-0035", "愛知県" & vbTab & "大府市" & vbTab & "江端町",
            "474-0036", "愛知県" & vbTab & "大府市" & vbTab & "月見町",
            "474-0037", "愛知県" & vbTab & "大府市" & vbTab & "半月町",
            "474-0038", "愛知県" & vbTab & "大府市" & vbTab & "森岡町",
            "474-0041", "愛知県" & vbTab & "大府市" & vbTab & "吉田町",
            "474-0042", "愛知県" & vbTab & "大府市" & vbTab & "高丘町",
            "474-0043", "愛知県" & vbTab & "大府市" & vbTab & "米田町",
            "474-0044", "愛知県" & vbTab & "大府市" & vbTab & "桜木町",
            "474-0045", "愛知県" & vbTab & "大府市" & vbTab & "馬池町",
            "474-0046", "愛知県" & vbTab & "大府市" & vbTab & "吉川町",
            "474-0047", "愛知県" & vbTab & "大府市" & vbTab & "宮内町",
            "474-0048", "愛知県" & vbTab & "大府市" & vbTab & "吉田町",
            "474-0051", "愛知県" & vbTab & "大府市" & vbTab & "大府町",
            "474-0052", "愛知県" & vbTab & "大府市" & vbTab & "長草町",
            "474-0053", "愛知県" & vbTab & "大府市" & vbTab & "柊山町",
            "474-0055", "愛知県" & vbTab & "大府市" & vbTab & "一屋町",
            "474-0056", "愛知県" & vbTab & "大府市" & vbTab & "明成町",
            "474-0057", "愛知県" & vbTab & "大府市" & vbTab & "共和町キョウワマチ",
            "474-0061", "愛知県" & vbTab & "大府市" & vbTab & "共和町",
            "474-0062", "愛知県" & vbTab & "大府市" & vbTab & "共西町",
            "474-0071", "愛知県" & vbTab & "大府市" & vbTab & "梶田町",
            "474-0072", "愛知県" & vbTab & "大府市" & vbTab & "北山町",
            "474-0073", "愛知県" & vbTab & "大府市" & vbTab & "東新町",
            "474-0074", "愛知県" & vbTab & "大府市" & vbTab & "共栄町"
                                }

        ' Passes the 474 table and the caller's code to yubinSub and returns its result unchanged.
        ' As in the other three functions, the table is rebuilt on this call and dropped when the
        ' call returns.
        Return yubinSub(iCode, yubinList)

    End Function

End Class
