' Holds the Kumamoto Prefecture part of a postal-code table, split into one function per
' three-digit prefix, 862 through 865. Each function builds a local flat array of alternating code
' and address strings and passes it, together with the caller's code, to yubinSub. It returns that
' result unchanged. Each address string joins the prefecture, the municipality and the town with
' tab characters. The functions share no state between them or across calls, because each array is
' created anew on every call. Where a code repeats, the repeated rows sit next to each other.
Partial Public Class fc郵便番号辞書

  ''' <summary>
  ''' Answers codes that begin with 862; every row in it lies in Kumamoto city's 東区, 中央区 or 南区.
  ''' iCode is handed on exactly as received: this function neither checks nor reformats it, so a
  ''' hyphen or length mismatch is settled wherever yubinSub compares it.
  ''' </summary>
  Private Function yubinListProc862(iCode As String) As String
    ' Even indexes hold the "NNN-NNNN" code and the next odd index holds its address, so element 0
    ' "862-0901" pairs with element 1. Pairs are recognised only by position: adding or removing a
    ' single string instead of a whole pair would push every later code into an address slot.
    ' Codes ascend but are not contiguous; 862-0919 and 862-0964, for example, have no row.
    ' Several codes carry two rows. 862-0909 湖東 appears under both 中央区 and 東区, and 862-0965 has
    ' two different town names, 田井島 and 田迎町田井島.
    Dim cEntry As String() = {
      "862-0901", "熊本県" & vbTab & "熊本市東区" & vbTab & "東町",
      "862-0902", "熊本県" & vbTab & "熊本市東区" & vbTab & "東本町",
      "862-0903", "熊本県" & vbTab & "熊本市東区" & vbTab & "若葉",
      "862-0904", "熊本県" & vbTab & "熊本市東区" & vbTab & "栄町",
      "862-0905", "熊本県" & vbTab & "熊本市東区" & vbTab & "南町",
      "862-0906", "熊本県" & vbTab & "熊本市東区" & vbTab & "広木町",
      "862-0907", "熊本県" & vbTab & "熊本市東区" & vbTab & "水源",
      "862-0908", "熊本県" & vbTab & "熊本市東区" & vbTab & "新生",
      "862-0909", "熊本県" & vbTab & "熊本市中央区" & vbTab & "湖東",
      "862-0909", "熊本県" & vbTab & "熊本市東区" & vbTab & "湖東",
      "862-0910", "熊本県" & vbTab & "熊本市東区" & vbTab & "健軍本町",
      "862-0911", "熊本県" & vbTab & "熊本市東区" & vbTab & "健軍",
      "862-0912", "熊本県" & vbTab & "熊本市東区" & vbTab & "錦ケ丘",
      "862-0913", "熊本県" & vbTab & "熊本市東区" & vbTab & "尾ノ上",
      "862-0914", "熊本県" & vbTab & "熊本市東区" & vbTab & "山ノ内",
      "862-0915", "熊本県" & vbTab & "熊本市東区" & vbTab & "山ノ神",
      "862-0916", "熊本県" & vbTab & "熊本市東区" & vbTab & "佐土原",
      "862-0917", "熊本県" & vbTab & "熊本市東区" & vbTab & "榎町",
      "862-0918", "熊本県" & vbTab & "熊本市東区" & vbTab & "花立",
      "862-0920", "熊本県" & vbTab & "熊本市東区" & vbTab & "月出",
      "862-0921", "熊本県" & vbTab & "熊本市東区" & vbTab & "新外",
      "862-0922", "熊本県" & vbTab & "熊本市中央区" & vbTab & "三郎",
      "862-0922", "熊本県" & vbTab & "熊本市東区" & vbTab & "三郎",
      "862-0923", "熊本県" & vbTab & "熊本市中央区" & vbTab & "東京塚町",
      "862-0923", "熊本県" & vbTab & "熊本市東区" & vbTab & "東京塚町",
      "862-0924", "熊本県" & vbTab & "熊本市中央区" & vbTab & "帯山",
      "862-0924", "熊本県" & vbTab & "熊本市東区" & vbTab & "帯山",
      "862-0925", "熊本県" & vbTab & "熊本市東区" & vbTab & "保田窪本町",
      "862-0926", "熊本県" & vbTab & "熊本市中央区" & vbTab & "保田窪",
      "862-0926", "熊本県" & vbTab & "熊本市東区" & vbTab & "保田窪",
      "862-0933", "熊本県" & vbTab & "熊本市東区" & vbTab & "小峯",
      "862-0941", "熊本県" & vbTab & "熊本市中央区" & vbTab & "出水",
      "862-0941", "熊本県" & vbTab & "熊本市東区" & vbTab & "出水",
      "862-0942", "熊本県" & vbTab & "熊本市中央区" & vbTab & "江津",
      "862-0942", "熊本県" & vbTab & "熊本市東区" & vbTab & "江津",
      "862-0943", "熊本県" & vbTab & "熊本市東区" & vbTab & "画図町下江津",
      "862-0944", "熊本県" & vbTab & "熊本市東区" & vbTab & "画図町上無田",
      "862-0945", "熊本県" & vbTab & "熊本市東区" & vbTab & "画図町下無田",
      "862-0946", "熊本県" & vbTab & "熊本市東区" & vbTab & "画図町所島",
      "862-0947", "熊本県" & vbTab & "熊本市東区" & vbTab & "画図町重富",
      "862-0948", "熊本県" & vbTab & "熊本市中央区" & vbTab & "国府本町",
      "862-0949", "熊本県" & vbTab & "熊本市中央区" & vbTab & "国府",
      "862-0950", "熊本県" & vbTab & "熊本市中央区" & vbTab & "水前寺",
      "862-0951", "熊本県" & vbTab & "熊本市中央区" & vbTab & "上水前寺",
      "862-0952", "熊本県" & vbTab & "熊本市東区" & vbTab & "京塚本町",
      "862-0953", "熊本県" & vbTab & "熊本市中央区" & vbTab & "上京塚町",
      "862-0954", "熊本県" & vbTab & "熊本市中央区" & vbTab & "神水",
      "862-0955", "熊本県" & vbTab & "熊本市中央区" & vbTab & "神水本町",
      "862-0955", "熊本県" & vbTab & "熊本市東区" & vbTab & "神水本町",
      "862-0956", "熊本県" & vbTab & "熊本市中央区" & vbTab & "水前寺公園",
      "862-0957", "熊本県" & vbTab & "熊本市中央区" & vbTab & "菅原町",
      "862-0958", "熊本県" & vbTab & "熊本市中央区" & vbTab & "岡田町",
      "862-0959", "熊本県" & vbTab & "熊本市中央区" & vbTab & "白山",
      "862-0960", "熊本県" & vbTab & "熊本市東区" & vbTab & "下江津",
      "862-0961", "熊本県" & vbTab & "熊本市東区" & vbTab & "画図東",
      "862-0962", "熊本県" & vbTab & "熊本市南区" & vbTab & "田迎",
      "862-0963", "熊本県" & vbTab & "熊本市南区" & vbTab & "出仲間",
      "862-0965", "熊本県" & vbTab & "熊本市南区" & vbTab & "田井島",
      "862-0965", "熊本県" & vbTab & "熊本市南区" & vbTab & "田迎町田井島",
      "862-0966", "熊本県" & vbTab & "熊本市南区" & vbTab & "田迎町良町",
      "862-0967", "熊本県" & vbTab & "熊本市南区" & vbTab & "流通団地",
      "862-0968", "熊本県" & vbTab & "熊本市南区" & vbTab & "馬渡",
      "862-0969", "熊本県" & vbTab & "熊本市南区" & vbTab & "良町",
      "862-0970", "熊本県" & vbTab & "熊本市中央区" & vbTab & "渡鹿",
      "862-0970", "熊本県" & vbTab & "熊本市東区" & vbTab & "渡鹿",
      "862-0971", "熊本県" & vbTab & "熊本市中央区" & vbTab & "大江",
      "862-0972", "熊本県" & vbTab & "熊本市中央区" & vbTab & "新大江",
      "862-0973", "熊本県" & vbTab & "熊本市中央区" & vbTab & "大江本町",
      "862-0975", "熊本県" & vbTab & "熊本市中央区" & vbTab & "新屋敷",
      "862-0976", "熊本県" & vbTab & "熊本市中央区" & vbTab & "九品寺"
    }

    ' The return value is whatever yubinSub produces for this code and this table. Nothing here
    ' treats an absent, duplicated or malformed code specially, so that outcome is decided
    ' entirely by yubinSub.
    Return yubinSub(iCode, cEntry)
  End Function

  ''' <summary>
  ''' Answers codes that begin with 863, covering 天草市 and 天草郡苓北町. The rows 863-0000 and 863-2500 end
  ''' their address with a tab and no town, so splitting either on tabs gives an empty third field.
  ''' Some towns appear under two codes: 河浦町今富 at 863-1203 and 863-1403, and 天草町高浜北 at 863-1205 and
  ''' 863-2805. A search from town name back to code would therefore not be unique here.
  ''' </summary>
  Private Function yubinListProc863(iCode As String) As String
    ' Uses the same code/address pair layout as the 862 table, with codes in ascending order. The
    ' jumps are large, for example from 863-0103 straight to 863-1111. The municipality changes
    ' mid-list to 苓北町 for 863-2500 through 863-2611 and then returns to 天草市 from 863-2801.
    ' 863-2801 has two adjacent rows, 天草町大江 and 天草町大江軍浦, so it maps to two addresses.
    Dim cEntry As String() = {
      "863-0000", "熊本県" & vbTab & "天草市" & vbTab,
      "863-0001", "熊本県" & vbTab & "天草市" & vbTab & "本渡町広瀬",
      "863-0002", "熊本県" & vbTab & "天草市" & vbTab & "本渡町本戸馬場",
      "863-0003", "熊本県" & vbTab & "天草市" & vbTab & "本渡町本渡",
      "863-0004", "熊本県" & vbTab & "天草市" & vbTab & "本渡町本泉",
      "863-0005", "熊本県" & vbTab & "天草市" & vbTab & "本町新休",
      "863-0006", "熊本県" & vbTab & "天草市" & vbTab & "本町下河内",
      "863-0007", "熊本県" & vbTab & "天草市" & vbTab & "本町本",
      "863-0011", "熊本県" & vbTab & "天草市" & vbTab & "北浜町",
      "863-0012", "熊本県" & vbTab & "天草市" & vbTab & "今釜町",
      "863-0013", "熊本県" & vbTab & "天草市" & vbTab & "今釜新町",
      "863-0014", "熊本県" & vbTab & "天草市" & vbTab & "東浜町",
      "863-0015", "熊本県" & vbTab & "天草市" & vbTab & "大浜町",
      "863-0016", "熊本県" & vbTab & "天草市" & vbTab & "城下町",
      "863-0017", "熊本県" & vbTab & "天草市" & vbTab & "船之尾町",
      "863-0018", "熊本県" & vbTab & "天草市" & vbTab & "浜崎町",
      "863-0019", "熊本県" & vbTab & "天草市" & vbTab & "小松原町",
      "863-0021", "熊本県" & vbTab & "天草市" & vbTab & "港町",
      "863-0022", "熊本県" & vbTab & "天草市" & vbTab & "栄町",
      "863-0023", "熊本県" & vbTab & "天草市" & vbTab & "中央新町",
      "863-0024", "熊本県" & vbTab & "天草市" & vbTab & "川原町",
      "863-0025", "熊本県" & vbTab & "天草市" & vbTab & "古川町",
      "863-0031", "熊本県" & vbTab & "天草市" & vbTab & "南新町",
      "863-0032", "熊本県" & vbTab & "天草市" & vbTab & "太田町",
      "863-0033", "熊本県" & vbTab & "天草市" & vbTab & "東町",
      "863-0034", "熊本県" & vbTab & "天草市" & vbTab & "浄南町",
      "863-0035", "熊本県" & vbTab & "天草市" & vbTab & "山の手町",
      "863-0036", "熊本県" & vbTab & "天草市" & vbTab & "川原新町",
      "863-0037", "熊本県" & vbTab & "天草市" & vbTab & "諏訪町",
      "863-0038", "熊本県" & vbTab & "天草市" & vbTab & "南町",
      "863-0041", "熊本県" & vbTab & "天草市" & vbTab & "志柿町",
      "863-0042", "熊本県" & vbTab & "天草市" & vbTab & "瀬戸町",
      "863-0043", "熊本県" & vbTab & "天草市" & vbTab & "亀場町亀川",
      "863-0044", "熊本県" & vbTab & "天草市" & vbTab & "楠浦町",
      "863-0045", "熊本県" & vbTab & "天草市" & vbTab & "枦宇土町",
      "863-0046", "熊本県" & vbTab & "天草市" & vbTab & "亀場町食場",
      "863-0047", "熊本県" & vbTab & "天草市" & vbTab & "八幡町",
      "863-0048", "熊本県" & vbTab & "天草市" & vbTab & "中村町",
      "863-0049", "熊本県" & vbTab & "天草市" & vbTab & "北原町",
      "863-0050", "熊本県" & vbTab & "天草市" & vbTab & "丸尾町",
      "863-0101", "熊本県" & vbTab & "天草市" & vbTab & "新和町小宮地",
      "863-0102", "熊本県" & vbTab & "天草市" & vbTab & "新和町大多尾",
      "863-0103", "熊本県" & vbTab & "天草市" & vbTab & "新和町大宮地",
      "863-1111", "熊本県" & vbTab & "天草市" & vbTab & "新和町碇石",
      "863-1112", "熊本県" & vbTab & "天草市" & vbTab & "新和町中田",
      "863-1161", "熊本県" & vbTab & "天草市" & vbTab & "宮地岳町",
      "863-1201", "熊本県" & vbTab & "天草市" & vbTab & "河浦町今田",
      "863-1202", "熊本県" & vbTab & "天草市" & vbTab & "河浦町河浦",
      "863-1203", "熊本県" & vbTab & "天草市" & vbTab & "河浦町今富",
      "863-1204", "熊本県" & vbTab & "天草市" & vbTab & "河浦町崎津",
      "863-1205", "熊本県" & vbTab & "天草市" & vbTab & "天草町高浜北",
      "863-1211", "熊本県" & vbTab & "天草市" & vbTab & "河浦町立原",
      "863-1212", "熊本県" & vbTab & "天草市" & vbTab & "河浦町宮野河内",
      "863-1213", "熊本県" & vbTab & "天草市" & vbTab & "河浦町路木",
      "863-1214", "熊本県" & vbTab & "天草市" & vbTab & "河浦町久留",
      "863-1215", "熊本県" & vbTab & "天草市" & vbTab & "河浦町白木河内",
      "863-1216", "熊本県" & vbTab & "天草市" & vbTab & "河浦町新合",
      "863-1401", "熊本県" & vbTab & "天草市" & vbTab & "天草町大江向",
      "863-1403", "熊本県" & vbTab & "天草市" & vbTab & "河浦町今富",
      "863-1404", "熊本県" & vbTab & "天草市" & vbTab & "河浦町崎津",
      "863-1431", "熊本県" & vbTab & "天草市" & vbTab & "二浦町早浦",
      "863-1432", "熊本県" & vbTab & "天草市" & vbTab & "二浦町亀浦",
      "863-1511", "熊本県" & vbTab & "天草市" & vbTab & "深海町",
      "863-1721", "熊本県" & vbTab & "天草市" & vbTab & "魚貫町",
      "863-1901", "熊本県" & vbTab & "天草市" & vbTab & "牛深町",
      "863-1902", "熊本県" & vbTab & "天草市" & vbTab & "久玉町",
      "863-2114", "熊本県" & vbTab & "天草市" & vbTab & "五和町城河原",
      "863-2171", "熊本県" & vbTab & "天草市" & vbTab & "佐伊津町",
      "863-2172", "熊本県" & vbTab & "天草市" & vbTab & "旭町",
      "863-2201", "熊本県" & vbTab & "天草市" & vbTab & "五和町御領",
      "863-2331", "熊本県" & vbTab & "天草市" & vbTab & "五和町鬼池",
      "863-2421", "熊本県" & vbTab & "天草市" & vbTab & "五和町二江",
      "863-2424", "熊本県" & vbTab & "天草市" & vbTab & "五和町手野",
      "863-2500", "熊本県" & vbTab & "天草郡苓北町" & vbTab,
      "863-2501", "熊本県" & vbTab & "天草郡苓北町" & vbTab & "坂瀬川",
      "863-2502", "熊本県" & vbTab & "天草郡苓北町" & vbTab & "上津深江",
      "863-2503", "熊本県" & vbTab & "天草郡苓北町" & vbTab & "志岐",
      "863-2504", "熊本県" & vbTab & "天草郡苓北町" & vbTab & "年柄",
      "863-2505", "熊本県" & vbTab & "天草郡苓北町" & vbTab & "内田",
      "863-2506", "熊本県" & vbTab & "天草郡苓北町" & vbTab & "白木尾",
      "863-2507", "熊本県" & vbTab & "天草郡苓北町" & vbTab & "富岡",
      "863-2611", "熊本県" & vbTab & "天草郡苓北町" & vbTab & "都呂々",
      "863-2801", "熊本県" & vbTab & "天草市" & vbTab & "天草町大江",
      "863-2801", "熊本県" & vbTab & "天草市" & vbTab & "天草町大江軍浦",
      "863-2802", "熊本県" & vbTab & "天草市" & vbTab & "天草町下田南",
      "863-2803", "熊本県" & vbTab & "天草市" & vbTab & "天草町下田北",
      "863-2804", "熊本県" & vbTab & "天草市" & vbTab & "天草町高浜南",
      "863-2805", "熊本県" & vbTab & "天草市" & vbTab & "天草町高浜北",
      "863-2806", "熊本県" & vbTab & "天草市" & vbTab & "天草町福連木"
    }

    ' The result is passed back unchanged from yubinSub; this function adds no fallback of its own
    ' for a code missing from the array.
    Return yubinSub(iCode, cEntry)
  End Function

  ''' <summary>
  ''' Answers codes that begin with 864; every row belongs to 荒尾市. The row 864-0000 has an empty
  ''' town field after its trailing tab. The town 川登 appears under both 864-0031 and 864-0131, so
  ''' the same name does not pin down one code.
  ''' </summary>
  Private Function yubinListProc864(iCode As String) As String
    ' Each code in this array occurs once, unlike the 862 and 863 tables, and the codes ascend.
    ' The run 864-0001 to 864-0057 is followed by a jump to 864-0131 and then 864-0161 to
    ' 864-0166, with unlisted values such as 864-0024 in between.
    Dim cEntry As String() = {
      "864-0000", "熊本県" & vbTab & "荒尾市" & vbTab,
      "864-0001", "熊本県" & vbTab & "荒尾市" & vbTab & "原万田",
      "864-0002", "熊本県" & vbTab & "荒尾市" & vbTab & "万田",
      "864-0003", "熊本県" & vbTab & "荒尾市" & vbTab & "宮内出目",
      "864-0004", "熊本県" & vbTab & "荒尾市" & vbTab & "宮内",
      "864-0005", "熊本県" & vbTab & "荒尾市" & vbTab & "大平町",
      "864-0006", "熊本県" & vbTab & "荒尾市" & vbTab & "住吉町",
      "864-0011", "熊本県" & vbTab & "荒尾市" & vbTab & "下井手",
      "864-0012", "熊本県" & vbTab & "荒尾市" & vbTab & "本井手",
      "864-0013", "熊本県" & vbTab & "荒尾市" & vbTab & "上井手",
      "864-0014", "熊本県" & vbTab & "荒尾市" & vbTab & "上平山",
      "864-0015", "熊本県" & vbTab & "荒尾市" & vbTab & "平山",
      "864-0021", "熊本県" & vbTab & "荒尾市" & vbTab & "一部",
      "864-0022", "熊本県" & vbTab & "荒尾市" & vbTab & "桜山町",
      "864-0023", "熊本県" & vbTab & "荒尾市" & vbTab & "水野",
      "864-0025", "熊本県" & vbTab & "荒尾市" & vbTab & "高浜",
      "864-0026", "熊本県" & vbTab & "荒尾市" & vbTab & "牛水",
      "864-0027", "熊本県" & vbTab & "荒尾市" & vbTab & "蔵満",
      "864-0031", "熊本県" & vbTab & "荒尾市" & vbTab & "川登",
      "864-0032", "熊本県" & vbTab & "荒尾市" & vbTab & "増永",
      "864-0033", "熊本県" & vbTab & "荒尾市" & vbTab & "緑ケ丘",
      "864-0041", "熊本県" & vbTab & "荒尾市" & vbTab & "荒尾",
      "864-0042", "熊本県" & vbTab & "荒尾市" & vbTab & "東屋形",
      "864-0051", "熊本県" & vbTab & "荒尾市" & vbTab & "大島町",
      "864-0052", "熊本県" & vbTab & "荒尾市" & vbTab & "四ツ山町",
      "864-0053", "熊本県" & vbTab & "荒尾市" & vbTab & "西原町",
      "864-0054", "熊本県" & vbTab & "荒尾市" & vbTab & "大正町",
      "864-0055", "熊本県" & vbTab & "荒尾市" & vbTab & "日の出町",
      "864-0056", "熊本県" & vbTab & "荒尾市" & vbTab & "昭和町",
      "864-0057", "熊本県" & vbTab & "荒尾市" & vbTab & "大島",
      "864-0131", "熊本県" & vbTab & "荒尾市" & vbTab & "川登",
      "864-0161", "熊本県" & vbTab & "荒尾市" & vbTab & "菰屋",
      "864-0162", "熊本県" & vbTab & "荒尾市" & vbTab & "金山",
      "864-0163", "熊本県" & vbTab & "荒尾市" & vbTab & "野原",
      "864-0164", "熊本県" & vbTab & "荒尾市" & vbTab & "八幡台",
      "864-0165", "熊本県" & vbTab & "荒尾市" & vbTab & "樺",
      "864-0166", "熊本県" & vbTab & "荒尾市" & vbTab & "府本"
    }

    ' Delegates to yubinSub in the same way as the other prefix functions. Keeping the call
    ' identical across all four lets every table follow the same pair layout.
    Return yubinSub(iCode, cEntry)
  End Function

  ''' <summary>
  ''' Answers codes that begin with 865, covering 玉名市 and 玉名郡和水町. Each municipality opens with a row
  ''' whose town field is empty, 865-0000 and 865-0100. That row comes directly before the
  ''' municipality's named towns, so the list stays in ascending code order.
  ''' </summary>
  Private Function yubinListProc865(iCode As String) As String
    ' Every code in this array has exactly one row, and the codes ascend. Some town fields are a
    ' single character, such as 下 at 865-0013 and 中 at 865-0064. The municipality switches from
    ' 玉名市 to 玉名郡和水町 at 865-0100, and every later row keeps 和水町 through 865-0136.
    Dim cEntry As String() = {
      "865-0000", "熊本県" & vbTab & "玉名市" & vbTab,
      "865-0001", "熊本県" & vbTab & "玉名市" & vbTab & "月田",
      "865-0002", "熊本県" & vbTab & "玉名市" & vbTab & "箱谷",
      "865-0003", "熊本県" & vbTab & "玉名市" & vbTab & "溝上",
      "865-0004", "熊本県" & vbTab & "玉名市" & vbTab & "青木",
      "865-0005", "熊本県" & vbTab & "玉名市" & vbTab & "玉名",
      "865-0006", "熊本県" & vbTab & "玉名市" & vbTab & "両迫間",
      "865-0007", "熊本県" & vbTab & "玉名市" & vbTab & "河崎",
      "865-0008", "熊本県" & vbTab & "玉名市" & vbTab & "石貫",
      "865-0009", "熊本県" & vbTab & "玉名市" & vbTab & "三ツ川",
      "865-0011", "熊本県" & vbTab & "玉名市" & vbTab & "上小田",
      "865-0012", "熊本県" & vbTab & "玉名市" & vbTab & "山部田",
      "865-0013", "熊本県" & vbTab & "玉名市" & vbTab & "下",
      "865-0014", "熊本県" & vbTab & "玉名市" & vbTab & "安楽寺",
      "865-0015", "熊本県" & vbTab & "玉名市" & vbTab & "亀甲",
      "865-0016", "熊本県" & vbTab & "玉名市" & vbTab & "岩崎",
      "865-0017", "熊本県" & vbTab & "玉名市" & vbTab & "川部田",
      "865-0018", "熊本県" & vbTab & "玉名市" & vbTab & "下小田",
      "865-0021", "熊本県" & vbTab & "玉名市" & vbTab & "津留",
      "865-0022", "熊本県" & vbTab & "玉名市" & vbTab & "寺田",
      "865-0023", "熊本県" & vbTab & "玉名市" & vbTab & "大倉",
      "865-0024", "熊本県" & vbTab & "玉名市" & vbTab & "永徳寺",
      "865-0025", "熊本県" & vbTab & "玉名市" & vbTab & "高瀬",
      "865-0026", "熊本県" & vbTab & "玉名市" & vbTab & "秋丸",
      "865-0027", "熊本県" & vbTab & "玉名市" & vbTab & "向津留",
      "865-0031", "熊本県" & vbTab & "玉名市" & vbTab & "田崎",
      "865-0032", "熊本県" & vbTab & "玉名市" & vbTab & "北坂門田",
      "865-0033", "熊本県" & vbTab & "玉名市" & vbTab & "中坂門田",
      "865-0034", "熊本県" & vbTab & "玉名市" & vbTab & "南坂門田",
      "865-0035", "熊本県" & vbTab & "玉名市" & vbTab & "青野",
      "865-0041", "熊本県" & vbTab & "玉名市" & vbTab & "伊倉北方",
      "865-0042", "熊本県" & vbTab & "玉名市" & vbTab & "宮原",
      "865-0043", "熊本県" & vbTab & "玉名市" & vbTab & "横田",
      "865-0044", "熊本県" & vbTab & "玉名市" & vbTab & "片諏訪",
      "865-0045", "熊本県" & vbTab & "玉名市" & vbTab & "伊倉南方",
      "865-0046", "熊本県" & vbTab & "玉名市" & vbTab & "北牟田",
      "865-0047", "熊本県" & vbTab & "玉名市" & vbTab & "川島",
      "865-0048", "熊本県" & vbTab & "玉名市" & vbTab & "小野尻",
      "865-0051", "熊本県" & vbTab & "玉名市" & vbTab & "繁根木",
      "865-0052", "熊本県" & vbTab & "玉名市" & vbTab & "松木",
      "865-0053", "熊本県" & vbTab & "玉名市" & vbTab & "千田川原",
      "865-0054", "熊本県" & vbTab & "玉名市" & vbTab & "小島",
      "865-0055", "熊本県" & vbTab & "玉名市" & vbTab & "大浜町",
      "865-0056", "熊本県" & vbTab & "玉名市" & vbTab & "滑石",
      "865-0057", "熊本県" & vbTab & "玉名市" & vbTab & "小浜",
      "865-0058", "熊本県" & vbTab & "玉名市" & vbTab & "六田",
      "865-0061", "熊本県" & vbTab & "玉名市" & vbTab & "立願寺",
      "865-0062", "熊本県" & vbTab & "玉名市" & vbTab & "富尾",
      "865-0063", "熊本県" & vbTab & "玉名市" & vbTab & "中尾",
      "865-0064", "熊本県" & vbTab & "玉名市" & vbTab & "中",
      "865-0065", "熊本県" & vbTab & "玉名市" & vbTab & "築地",
      "865-0066", "熊本県" & vbTab & "玉名市" & vbTab & "山田",
      "865-0071", "熊本県" & vbTab & "玉名市" & vbTab & "横島町大園",
      "865-0072", "熊本県" & vbTab & "玉名市" & vbTab & "横島町横島",
      "865-0073", "熊本県" & vbTab & "玉名市" & vbTab & "横島町共栄",
      "865-0100", "熊本県" & vbTab & "玉名郡和水町" & vbTab,
      "865-0101", "熊本県" & vbTab & "玉名郡和水町" & vbTab & "江栗",
      "865-0102", "熊本県" & vbTab & "玉名郡和水町" & vbTab & "久井原",
      "865-0103", "熊本県" & vbTab & "玉名郡和水町" & vbTab & "長小田",
      "865-0104", "熊本県" & vbTab & "玉名郡和水町" & vbTab & "内田",
      "865-0111", "熊本県" & vbTab & "玉名郡和水町" & vbTab & "下津原",
      "865-0112", "熊本県" & vbTab & "玉名郡和水町" & vbTab & "大屋",
      "865-0113", "熊本県" & vbTab & "玉名郡和水町" & vbTab & "焼米",
      "865-0114", "熊本県" & vbTab & "玉名郡和水町" & vbTab & "岩尻",
      "865-0115", "熊本県" & vbTab & "玉名郡和水町" & vbTab & "久米野",
      "865-0116", "熊本県" & vbTab & "玉名郡和水町" & vbTab & "竈門",
      "865-0117", "熊本県" & vbTab & "玉名郡和水町" & vbTab & "志口永",
      "865-0121", "熊本県" & vbTab & "玉名郡和水町" & vbTab & "榎原",
      "865-0122", "熊本県" & vbTab & "玉名郡和水町" & vbTab & "高野",
      "865-0123", "熊本県" & vbTab & "玉名郡和水町" & vbTab & "米渡尾",
      "865-0124", "熊本県" & vbTab & "玉名郡和水町" & vbTab & "原口",
      "865-0125", "熊本県" & vbTab & "玉名郡和水町" & vbTab & "藤田",
      "865-0126", "熊本県" & vbTab & "玉名郡和水町" & vbTab & "前原",
      "865-0131", "熊本県" & vbTab & "玉名郡和水町" & vbTab & "用木",
      "865-0132", "熊本県" & vbTab & "玉名郡和水町" & vbTab & "萩原",
      "865-0133", "熊本県" & vbTab & "玉名郡和水町" & vbTab & "蜻浦",
      "865-0134", "熊本県" & vbTab & "玉名郡和水町" & vbTab & "日平",
      "865-0135", "熊本県" & vbTab & "玉名郡和水町" & vbTab & "瀬川",
      "865-0136", "熊本県" & vbTab & "玉名郡和水町" & vbTab & "江田"
    }

    ' Returns yubinSub's answer for the 865 table unchanged, like the functions above. A code
    ' outside this array gets whatever result yubinSub gives for a missing entry.
    Return yubinSub(iCode, cEntry)
  End Function

End Class
