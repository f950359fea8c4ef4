' Kyoto postal-code lookup, split into three functions by three-digit code prefix: 621, 622 and
' 623. Each function builds a local string array of code and address pairs for its prefix and
' hands the caller's code and that array to yubinSub. The function then returns whatever yubinSub
' returns. Each function reads only its own array and parameter, so no state is shared and there
' is no required call order among the three. Option Strict On forbids implicit narrowing, so
' yubinSub's result must already be a String to be returned as it is.
Option Explicit On
Option Strict On

Partial Public Class fc郵便番号辞書
    ''' <summary>
    ''' 郵便番号リストとマッチングを行う関数群
    ''' </summary>
    ''' <param name="iCode"></param>
    ''' <returns></returns>
    Private Function yubinListProc621(ByVal iCode As String) As String

        ' The array is flat, not two-dimensional. Even indices hold a code in "NNN-NNNN" form, and
        ' the next odd index holds that code's address as prefecture, city and town joined by
        ' tabs. For example, buf(2) is "621-0001" and buf(3) is 京都府, tab, 亀岡市, tab, 旭町. Any added
        ' entry must add both strings. Otherwise every later code would slide into an address slot
        ' and the pairing would break from that point on. Codes are kept in ascending order. The
        ' "-0000" entry ends with a tab and an empty literal, so its address still has two tabs
        ' but an empty town field. Because this is a local initializer, the array is rebuilt on
        ' each call, and edits to it do not last past the call.
        Dim buf() As String = {
            "621-0000", "京都府" & VbTab & "亀岡市" & VbTab & "",
            "621-0001", "京都府" & VbTab & "亀岡市" & VbTab & "旭町",
            "621-0002", "京都府" & VbTab & "亀岡市" & VbTab & "千歳町千歳",
            "621-0003", "京都府" & VbTab & "亀岡市" & VbTab & "千歳町国分",
            "621-0004", "京都府" & VbTab & "亀岡市" & VbTab & "千歳町毘沙門",
            "621-0005", "京都府" & VbTab & "亀岡市" & VbTab & "保津町",
            "621-0006", "京都府" & VbTab & "亀岡市" & VbTab & "河原林町勝林島",
            "621-0007", "京都府" & VbTab & "亀岡市" & VbTab & "河原林町河原尻",
            "621-0008", "京都府" & VbTab & "亀岡市" & VbTab & "馬路町",
            "621-0011", "京都府" & VbTab & "亀岡市" & VbTab & "大井町土田",
            "621-0012", "京都府" & VbTab & "亀岡市" & VbTab & "大井町かすみケ丘",
            "621-0013", "京都府" & VbTab & "亀岡市" & VbTab & "大井町並河",
            "621-0014", "京都府" & VbTab & "亀岡市" & VbTab & "吉川町穴川",
            "621-0015", "京都府" & VbTab & "亀岡市" & VbTab & "吉川町吉田",
            "621-0016", "京都府" & VbTab & "亀岡市" & VbTab & "大井町南金岐",
            "621-0017", "京都府" & VbTab & "亀岡市" & VbTab & "大井町北金岐",
            "621-0018", "京都府" & VbTab & "亀岡市" & VbTab & "大井町小金岐",
            "621-0021", "京都府" & VbTab & "亀岡市" & VbTab & "曽我部町重利",
            "621-0022", "京都府" & VbTab & "亀岡市" & VbTab & "曽我部町南条",
            "621-0023", "京都府" & VbTab & "亀岡市" & VbTab & "曽我部町寺",
            "621-0024", "京都府" & VbTab & "亀岡市" & VbTab & "曽我部町春日部",
            "621-0025", "京都府" & VbTab & "亀岡市" & VbTab & "曽我部町中",
            "621-0026", "京都府" & VbTab & "亀岡市" & VbTab & "曽我部町法貴",
            "621-0027", "京都府" & VbTab & "亀岡市" & VbTab & "曽我部町犬飼",
            "621-0028", "京都府" & VbTab & "亀岡市" & VbTab & "曽我部町西条",
            "621-0029", "京都府" & VbTab & "亀岡市" & VbTab & "曽我部町穴太",
            "621-0031", "京都府" & VbTab & "亀岡市" & VbTab & "ひえ田野町太田",
            "621-0032", "京都府" & VbTab & "亀岡市" & VbTab & "ひえ田野町天川",
            "621-0033", "京都府" & VbTab & "亀岡市" & VbTab & "ひえ田野町佐伯",
            "621-0034", "京都府" & VbTab & "亀岡市" & VbTab & "ひえ田野町芦ノ山",
            "621-0035", "京都府" & VbTab & "亀岡市" & VbTab & "ひえ田野町奥条",
            "621-0036", "京都府" & VbTab & "亀岡市" & VbTab & "ひえ田野町柿花",
            "621-0037", "京都府" & VbTab & "亀岡市" & VbTab & "ひえ田野町鹿谷",
            "621-0041", "京都府" & VbTab & "亀岡市" & VbTab & "千代川町小川",
            "621-0042", "京都府" & VbTab & "亀岡市" & VbTab & "千代川町高野林",
            "621-0043", "京都府" & VbTab & "亀岡市" & VbTab & "千代川町小林",
            "621-0044", "京都府" & VbTab & "亀岡市" & VbTab & "千代川町日吉台",
            "621-0045", "京都府" & VbTab & "亀岡市" & VbTab & "千代川町湯井",
            "621-0046", "京都府" & VbTab & "亀岡市" & VbTab & "千代川町北ノ庄",
            "621-0051", "京都府" & VbTab & "亀岡市" & VbTab & "千代川町今津",
            "621-0052", "京都府" & VbTab & "亀岡市" & VbTab & "千代川町千原",
            "621-0053", "京都府" & VbTab & "亀岡市" & VbTab & "千代川町拝田",
            "621-0054", "京都府" & VbTab & "亀岡市" & VbTab & "千代川町川関",
            "621-0101", "京都府" & VbTab & "亀岡市" & VbTab & "東別院町小泉",
            "621-0102", "京都府" & VbTab & "亀岡市" & VbTab & "東別院町神原",
            "621-0103", "京都府" & VbTab & "亀岡市" & VbTab & "東別院町東掛",
            "621-0104", "京都府" & VbTab & "亀岡市" & VbTab & "東別院町大野",
            "621-0111", "京都府" & VbTab & "亀岡市" & VbTab & "東別院町南掛",
            "621-0112", "京都府" & VbTab & "亀岡市" & VbTab & "東別院町湯谷",
            "621-0113", "京都府" & VbTab & "亀岡市" & VbTab & "東別院町倉谷",
            "621-0114", "京都府" & VbTab & "亀岡市" & VbTab & "東別院町鎌倉",
            "621-0115", "京都府" & VbTab & "亀岡市" & VbTab & "東別院町栢原",
            "621-0121", "京都府" & VbTab & "亀岡市" & VbTab & "西別院町大槻並",
            "621-0122", "京都府" & VbTab & "亀岡市" & VbTab & "西別院町万願寺",
            "621-0123", "京都府" & VbTab & "亀岡市" & VbTab & "西別院町寺田",
            "621-0124", "京都府" & VbTab & "亀岡市" & VbTab & "西別院町柚原",
            "621-0125", "京都府" & VbTab & "亀岡市" & VbTab & "西別院町笑路",
            "621-0126", "京都府" & VbTab & "亀岡市" & VbTab & "西別院町犬甘野",
            "621-0127", "京都府" & VbTab & "亀岡市" & VbTab & "西別院町神地",
            "621-0231", "京都府" & VbTab & "亀岡市" & VbTab & "東本梅町大内",
            "621-0232", "京都府" & VbTab & "亀岡市" & VbTab & "東本梅町松熊",
            "621-0233", "京都府" & VbTab & "亀岡市" & VbTab & "東本梅町中野",
            "621-0234", "京都府" & VbTab & "亀岡市" & VbTab & "東本梅町赤熊",
            "621-0235", "京都府" & VbTab & "亀岡市" & VbTab & "東本梅町東大谷",
            "621-0241", "京都府" & VbTab & "亀岡市" & VbTab & "宮前町猪倉",
            "621-0242", "京都府" & VbTab & "亀岡市" & VbTab & "宮前町神前",
            "621-0243", "京都府" & VbTab & "亀岡市" & VbTab & "宮前町宮川",
            "621-0251", "京都府" & VbTab & "亀岡市" & VbTab & "本梅町平松",
            "621-0252", "京都府" & VbTab & "亀岡市" & VbTab & "本梅町中野",
            "621-0253", "京都府" & VbTab & "亀岡市" & VbTab & "本梅町井手",
            "621-0254", "京都府" & VbTab & "亀岡市" & VbTab & "本梅町東加舎",
            "621-0255", "京都府" & VbTab & "亀岡市" & VbTab & "本梅町西加舎",
            "621-0261", "京都府" & VbTab & "亀岡市" & VbTab & "畑野町千ケ畑",
            "621-0262", "京都府" & VbTab & "亀岡市" & VbTab & "畑野町広野",
            "621-0263", "京都府" & VbTab & "亀岡市" & VbTab & "畑野町土ケ畑",
            "621-0801", "京都府" & VbTab & "亀岡市" & VbTab & "宇津根町",
            "621-0802", "京都府" & VbTab & "亀岡市" & VbTab & "北河原町",
            "621-0803", "京都府" & VbTab & "亀岡市" & VbTab & "河原町",
            "621-0804", "京都府" & VbTab & "亀岡市" & VbTab & "追分町",
            "621-0805", "京都府" & VbTab & "亀岡市" & VbTab & "安町",
            "621-0806", "京都府" & VbTab & "亀岡市" & VbTab & "余部町",
            "621-0811", "京都府" & VbTab & "亀岡市" & VbTab & "北古世町",
            "621-0812", "京都府" & VbTab & "亀岡市" & VbTab & "横町",
            "621-0813", "京都府" & VbTab & "亀岡市" & VbTab & "突抜町",
            "621-0814", "京都府" & VbTab & "亀岡市" & VbTab & "三宅町",
            "621-0815", "京都府" & VbTab & "亀岡市" & VbTab & "古世町",
            "621-0816", "京都府" & VbTab & "亀岡市" & VbTab & "東竪町",
            "621-0817", "京都府" & VbTab & "亀岡市" & VbTab & "西竪町",
            "621-0818", "京都府" & VbTab & "亀岡市" & VbTab & "京町",
            "621-0819", "京都府" & VbTab & "亀岡市" & VbTab & "呉服町",
            "621-0821", "京都府" & VbTab & "亀岡市" & VbTab & "篠町柏原",
            "621-0822", "京都府" & VbTab & "亀岡市" & VbTab & "篠町野条",
            "621-0823", "京都府" & VbTab & "亀岡市" & VbTab & "篠町馬堀",
            "621-0824", "京都府" & VbTab & "亀岡市" & VbTab & "篠町見晴",
            "621-0825", "京都府" & VbTab & "亀岡市" & VbTab & "篠町山本",
            "621-0826", "京都府" & VbTab & "亀岡市" & VbTab & "篠町篠",
            "621-0827", "京都府" & VbTab & "亀岡市" & VbTab & "篠町王子",
            "621-0828", "京都府" & VbTab & "亀岡市" & VbTab & "篠町馬堀駅前",
            "621-0829", "京都府" & VbTab & "亀岡市" & VbTab & "篠町夕日ケ丘",
            "621-0831", "京都府" & VbTab & "亀岡市" & VbTab & "篠町森",
            "621-0832", "京都府" & VbTab & "亀岡市" & VbTab & "東つつじケ丘都台",
            "621-0833", "京都府" & VbTab & "亀岡市" & VbTab & "東つつじケ丘曙台",
            "621-0834", "京都府" & VbTab & "亀岡市" & VbTab & "篠町広田",
            "621-0835", "京都府" & VbTab & "亀岡市" & VbTab & "篠町浄法寺",
            "621-0841", "京都府" & VbTab & "亀岡市" & VbTab & "西つつじケ丘五月台",
            "621-0842", "京都府" & VbTab & "亀岡市" & VbTab & "西つつじケ丘雲仙台",
            "621-0843", "京都府" & VbTab & "亀岡市" & VbTab & "西つつじケ丘大山台",
            "621-0844", "京都府" & VbTab & "亀岡市" & VbTab & "西つつじケ丘霧島台",
            "621-0845", "京都府" & VbTab & "亀岡市" & VbTab & "西つつじケ丘美山台",
            "621-0846", "京都府" & VbTab & "亀岡市" & VbTab & "南つつじケ丘大葉台",
            "621-0847", "京都府" & VbTab & "亀岡市" & VbTab & "南つつじケ丘桜台",
            "621-0851", "京都府" & VbTab & "亀岡市" & VbTab & "荒塚町",
            "621-0852", "京都府" & VbTab & "亀岡市" & VbTab & "紺屋町",
            "621-0853", "京都府" & VbTab & "亀岡市" & VbTab & "矢田町",
            "621-0854", "京都府" & VbTab & "亀岡市" & VbTab & "下矢田町",
            "621-0855", "京都府" & VbTab & "亀岡市" & VbTab & "中矢田町",
            "621-0856", "京都府" & VbTab & "亀岡市" & VbTab & "上矢田町",
            "621-0861", "京都府" & VbTab & "亀岡市" & VbTab & "北町",
            "621-0862", "京都府" & VbTab & "亀岡市" & VbTab & "西町",
            "621-0863", "京都府" & VbTab & "亀岡市" & VbTab & "南郷町",
            "621-0864", "京都府" & VbTab & "亀岡市" & VbTab & "内丸町",
            "621-0865", "京都府" & VbTab & "亀岡市" & VbTab & "新町",
            "621-0866", "京都府" & VbTab & "亀岡市" & VbTab & "旅籠町",
            "621-0867", "京都府" & VbTab & "亀岡市" & VbTab & "塩屋町",
            "621-0868", "京都府" & VbTab & "亀岡市" & VbTab & "柳町",
            "621-0869", "京都府" & VbTab & "亀岡市" & VbTab & "本町"
        }

        ' The result comes straight from yubinSub. This function adds no checks of its own, so the
        ' handling of an empty, malformed or unlisted code is entirely whatever yubinSub does with
        ' this list. The caller's iCode is passed on unchanged, with no trimming or reformatting
        ' here. A code such as "621-0869" therefore reaches yubinSub exactly as the caller wrote
        ' it.
        Return yubinSub(iCode, buf)

    End Function


    ''' <summary>
    ''' 郵便番号リストとマッチングを行う関数群
    ''' </summary>
    ''' <param name="iCode"></param>
    ''' <returns></returns>
    Private Function yubinListProc622(ByVal iCode As String) As String

        ' This list uses the same flat layout as the 621 list, but the prefix is shared by two
        ' municipalities. Codes 622-0000 through 622-0066 give 南丹市 with towns under 園部町. Codes
        ' from 622-0200 upward give 船井郡京丹波町. Both blocks have an entry with an empty town field,
        ' at 622-0000 and 622-0200, so the empty-town entry is not unique to "-0000" codes. The
        ' district name and town name are joined inside the middle field, so the city field for
        ' 622-0213 is 船井郡京丹波町 and its town field is 須知. The list keeps ascending order across the
        ' jump from 0066 to 0200.
        Dim buf() As String = {
            "622-0000", "京都府" & VbTab & "南丹市" & VbTab & "",
            "622-0001", "京都府" & VbTab & "南丹市" & VbTab & "園部町宮町",
            "622-0002", "京都府" & VbTab & "南丹市" & VbTab & "園部町美園町",
            "622-0003", "京都府" & VbTab & "南丹市" & VbTab & "園部町新町",
            "622-0004", "京都府" & VbTab & "南丹市" & VbTab & "園部町小桜町",
            "622-0011", "京都府" & VbTab & "南丹市" & VbTab & "園部町上木崎町",
            "622-0012", "京都府" & VbTab & "南丹市" & VbTab & "園部町内林町",
            "622-0013", "京都府" & VbTab & "南丹市" & VbTab & "園部町本町",
            "622-0014", "京都府" & VbTab & "南丹市" & VbTab & "園部町上本町",
            "622-0015", "京都府" & VbTab & "南丹市" & VbTab & "園部町木崎町",
            "622-0016", "京都府" & VbTab & "南丹市" & VbTab & "園部町河原町",
            "622-0017", "京都府" & VbTab & "南丹市" & VbTab & "園部町若松町",
            "622-0021", "京都府" & VbTab & "南丹市" & VbTab & "園部町瓜生野",
            "622-0022", "京都府" & VbTab & "南丹市" & VbTab & "園部町熊崎",
            "622-0023", "京都府" & VbTab & "南丹市" & VbTab & "園部町新堂",
            "622-0024", "京都府" & VbTab & "南丹市" & VbTab & "園部町千妻",
            "622-0025", "京都府" & VbTab & "南丹市" & VbTab & "園部町曽我谷",
            "622-0031", "京都府" & VbTab & "南丹市" & VbTab & "園部町船岡",
            "622-0032", "京都府" & VbTab & "南丹市" & VbTab & "園部町高屋",
            "622-0033", "京都府" & VbTab & "南丹市" & VbTab & "園部町大戸",
            "622-0034", "京都府" & VbTab & "南丹市" & VbTab & "園部町熊原",
            "622-0035", "京都府" & VbTab & "南丹市" & VbTab & "園部町佐切",
            "622-0036", "京都府" & VbTab & "南丹市" & VbTab & "園部町越方",
            "622-0041", "京都府" & VbTab & "南丹市" & VbTab & "園部町小山東町",
            "622-0042", "京都府" & VbTab & "南丹市" & VbTab & "園部町栄町",
            "622-0043", "京都府" & VbTab & "南丹市" & VbTab & "園部町小山西町",
            "622-0044", "京都府" & VbTab & "南丹市" & VbTab & "園部町城南町",
            "622-0045", "京都府" & VbTab & "南丹市" & VbTab & "園部町半田",
            "622-0046", "京都府" & VbTab & "南丹市" & VbTab & "園部町口人",
            "622-0047", "京都府" & VbTab & "南丹市" & VbTab & "園部町口司",
            "622-0051", "京都府" & VbTab & "南丹市" & VbTab & "園部町横田",
            "622-0052", "京都府" & VbTab & "南丹市" & VbTab & "園部町黒田",
            "622-0053", "京都府" & VbTab & "南丹市" & VbTab & "園部町船阪",
            "622-0054", "京都府" & VbTab & "南丹市" & VbTab & "園部町大西",
            "622-0055", "京都府" & VbTab & "南丹市" & VbTab & "園部町宍人",
            "622-0056", "京都府" & VbTab & "南丹市" & VbTab & "園部町埴生",
            "622-0057", "京都府" & VbTab & "南丹市" & VbTab & "園部町殿谷",
            "622-0058", "京都府" & VbTab & "南丹市" & VbTab & "園部町若森",
            "622-0059", "京都府" & VbTab & "南丹市" & VbTab & "園部町南大谷",
            "622-0061", "京都府" & VbTab & "南丹市" & VbTab & "園部町仁江",
            "622-0062", "京都府" & VbTab & "南丹市" & VbTab & "園部町竹井",
            "622-0063", "京都府" & VbTab & "南丹市" & VbTab & "園部町天引",
            "622-0064", "京都府" & VbTab & "南丹市" & VbTab & "園部町法京",
            "622-0065", "京都府" & VbTab & "南丹市" & VbTab & "園部町大河内",
            "622-0066", "京都府" & VbTab & "南丹市" & VbTab & "園部町南八田",
            "622-0200", "京都府" & VbTab & "船井郡京丹波町" & VbTab & "",
            "622-0201", "京都府" & VbTab & "船井郡京丹波町" & VbTab & "下山",
            "622-0202", "京都府" & VbTab & "船井郡京丹波町" & VbTab & "実勢",
            "622-0203", "京都府" & VbTab & "船井郡京丹波町" & VbTab & "富田",
            "622-0211", "京都府" & VbTab & "船井郡京丹波町" & VbTab & "上野",
            "622-0212", "京都府" & VbTab & "船井郡京丹波町" & VbTab & "市森",
            "622-0213", "京都府" & VbTab & "船井郡京丹波町" & VbTab & "須知",
            "622-0214", "京都府" & VbTab & "船井郡京丹波町" & VbTab & "蒲生",
            "622-0221", "京都府" & VbTab & "船井郡京丹波町" & VbTab & "水戸",
            "622-0222", "京都府" & VbTab & "船井郡京丹波町" & VbTab & "新水戸",
            "622-0223", "京都府" & VbTab & "船井郡京丹波町" & VbTab & "口八田",
            "622-0224", "京都府" & VbTab & "船井郡京丹波町" & VbTab & "高岡",
            "622-0231", "京都府" & VbTab & "船井郡京丹波町" & VbTab & "豊田",
            "622-0232", "京都府" & VbTab & "船井郡京丹波町" & VbTab & "曽根",
            "622-0233", "京都府" & VbTab & "船井郡京丹波町" & VbTab & "森",
            "622-0234", "京都府" & VbTab & "船井郡京丹波町" & VbTab & "塩田谷",
            "622-0235", "京都府" & VbTab & "船井郡京丹波町" & VbTab & "安井",
            "622-0236", "京都府" & VbTab & "船井郡京丹波町" & VbTab & "院内",
            "622-0301", "京都府" & VbTab & "船井郡京丹波町" & VbTab & "粟野",
            "622-0302", "京都府" & VbTab & "船井郡京丹波町" & VbTab & "妙楽寺",
            "622-0303", "京都府" & VbTab & "船井郡京丹波町" & VbTab & "三ノ宮",
            "622-0304", "京都府" & VbTab & "船井郡京丹波町" & VbTab & "猪鼻",
            "622-0311", "京都府" & VbTab & "船井郡京丹波町" & VbTab & "和田",
            "622-0312", "京都府" & VbTab & "船井郡京丹波町" & VbTab & "井脇",
            "622-0313", "京都府" & VbTab & "船井郡京丹波町" & VbTab & "保井谷",
            "622-0314", "京都府" & VbTab & "船井郡京丹波町" & VbTab & "水呑",
            "622-0315", "京都府" & VbTab & "船井郡京丹波町" & VbTab & "質志",
            "622-0316", "京都府" & VbTab & "船井郡京丹波町" & VbTab & "戸津川",
            "622-0321", "京都府" & VbTab & "船井郡京丹波町" & VbTab & "橋爪",
            "622-0322", "京都府" & VbTab & "船井郡京丹波町" & VbTab & "大朴",
            "622-0323", "京都府" & VbTab & "船井郡京丹波町" & VbTab & "井尻",
            "622-0324", "京都府" & VbTab & "船井郡京丹波町" & VbTab & "八田",
            "622-0325", "京都府" & VbTab & "船井郡京丹波町" & VbTab & "小野",
            "622-0331", "京都府" & VbTab & "船井郡京丹波町" & VbTab & "中台",
            "622-0332", "京都府" & VbTab & "船井郡京丹波町" & VbTab & "質美",
            "622-0441", "京都府" & VbTab & "船井郡京丹波町" & VbTab & "坂井",
            "622-0442", "京都府" & VbTab & "船井郡京丹波町" & VbTab & "鎌谷下",
            "622-0443", "京都府" & VbTab & "船井郡京丹波町" & VbTab & "東又",
            "622-0444", "京都府" & VbTab & "船井郡京丹波町" & VbTab & "鎌谷中",
            "622-0445", "京都府" & VbTab & "船井郡京丹波町" & VbTab & "鎌谷奥",
            "622-0451", "京都府" & VbTab & "船井郡京丹波町" & VbTab & "下大久保",
            "622-0452", "京都府" & VbTab & "船井郡京丹波町" & VbTab & "上大久保",
            "622-0453", "京都府" & VbTab & "船井郡京丹波町" & VbTab & "水原"
}

        ' The call and argument order match the 621 function, with the code first and the list
        ' second. Any lookup difference between prefixes therefore comes only from the array
        ' contents, not from a different call. As with the 621 function, nothing here changes what
        ' yubinSub returns. So if yubinSub finds nothing for a code outside this list, such as
        ' "622-0099", that outcome reaches the caller as it is.
        Return yubinSub(iCode, buf)

    End Function


    ''' <summary>
    ''' 郵便番号リストとマッチングを行う関数群
    ''' </summary>
    ''' <param name="iCode"></param>
    ''' <returns></returns>
    Private Function yubinListProc623(ByVal iCode As String) As String

        ' This list covers 綾部市 only, with a single empty-town entry at 623-0000. Its codes skip
        ' ranges, for example from 623-0364 straight to 623-1121, while staying in ascending
        ' order. Several town names repeat names in the 621 list, such as 西町 (621-0862 and
        ' 623-0016), 本町 (621-0869 and 623-0021) and 新町 (621-0865 and 623-0023). The town field
        ' alone therefore does not identify an address across these functions. Only the code and
        ' its city field together tell the entries apart.
        Dim buf() As String = {
            "623-0000", "京都府" & VbTab & "綾部市" & VbTab & "",
            "623-0001", "京都府" & VbTab & "綾部市" & VbTab & "小呂町",
            "623-0002", "京都府" & VbTab & "綾部市" & VbTab & "高倉町",
            "623-0003", "京都府" & VbTab & "綾部市" & VbTab & "城山町",
            "623-0004", "京都府" & VbTab & "綾部市" & VbTab & "多田町",
            "623-0005", "京都府" & VbTab & "綾部市" & VbTab & "里町",
            "623-0006", "京都府" & VbTab & "綾部市" & VbTab & "有岡町",
            "623-0007", "京都府" & VbTab & "綾部市" & VbTab & "星原町",
            "623-0008", "京都府" & VbTab & "綾部市" & VbTab & "桜が丘",
            "623-0011", "京都府" & VbTab & "綾部市" & VbTab & "青野町",
            "623-0012", "京都府" & VbTab & "綾部市" & VbTab & "川糸町",
            "623-0013", "京都府" & VbTab & "綾部市" & VbTab & "綾中町",
            "623-0014", "京都府" & VbTab & "綾部市" & VbTab & "若竹町",
            "623-0015", "京都府" & VbTab & "綾部市" & VbTab & "若松町",
            "623-0016", "京都府" & VbTab & "綾部市" & VbTab & "西町",
            "623-0021", "京都府" & VbTab & "綾部市" & VbTab & "本町",
            "623-0022", "京都府" & VbTab & "綾部市" & VbTab & "新宮町",
            "623-0023", "京都府" & VbTab & "綾部市" & VbTab & "新町",
            "623-0024", "京都府" & VbTab & "綾部市" & VbTab & "田町",
            "623-0025", "京都府" & VbTab & "綾部市" & VbTab & "月見町",
            "623-0026", "京都府" & VbTab & "綾部市" & VbTab & "神宮寺町",
            "623-0031", "京都府" & VbTab & "綾部市" & VbTab & "味方町",
            "623-0032", "京都府" & VbTab & "綾部市" & VbTab & "野田町",
            "623-0033", "京都府" & VbTab & "綾部市" & VbTab & "寺町",
            "623-0034", "京都府" & VbTab & "綾部市" & VbTab & "田野町",
            "623-0035", "京都府" & VbTab & "綾部市" & VbTab & "上野町",
            "623-0036", "京都府" & VbTab & "綾部市" & VbTab & "本宮町",
            "623-0037", "京都府" & VbTab & "綾部市" & VbTab & "並松町",
            "623-0041", "京都府" & VbTab & "綾部市" & VbTab & "延町",
            "623-0042", "京都府" & VbTab & "綾部市" & VbTab & "岡町",
            "623-0043", "京都府" & VbTab & "綾部市" & VbTab & "上延町",
            "623-0044", "京都府" & VbTab & "綾部市" & VbTab & "安場町",
            "623-0045", "京都府" & VbTab & "綾部市" & VbTab & "高津町",
            "623-0046", "京都府" & VbTab & "綾部市" & VbTab & "大島町",
            "623-0051", "京都府" & VbTab & "綾部市" & VbTab & "井倉新町",
            "623-0052", "京都府" & VbTab & "綾部市" & VbTab & "幸通",
            "623-0053", "京都府" & VbTab & "綾部市" & VbTab & "宮代町",
            "623-0054", "京都府" & VbTab & "綾部市" & VbTab & "井倉町",
            "623-0061", "京都府" & VbTab & "綾部市" & VbTab & "天神町",
            "623-0062", "京都府" & VbTab & "綾部市" & VbTab & "相生町",
            "623-0063", "京都府" & VbTab & "綾部市" & VbTab & "広小路",
            "623-0064", "京都府" & VbTab & "綾部市" & VbTab & "中ノ町",
            "623-0065", "京都府" & VbTab & "綾部市" & VbTab & "西新町",
            "623-0066", "京都府" & VbTab & "綾部市" & VbTab & "駅前通",
            "623-0101", "京都府" & VbTab & "綾部市" & VbTab & "於与岐町",
            "623-0102", "京都府" & VbTab & "綾部市" & VbTab & "上杉町",
            "623-0103", "京都府" & VbTab & "綾部市" & VbTab & "梅迫町",
            "623-0104", "京都府" & VbTab & "綾部市" & VbTab & "安国寺町",
            "623-0105", "京都府" & VbTab & "綾部市" & VbTab & "中山町",
            "623-0106", "京都府" & VbTab & "綾部市" & VbTab & "高槻町",
            "623-0107", "京都府" & VbTab & "綾部市" & VbTab & "八代町",
            "623-0108", "京都府" & VbTab & "綾部市" & VbTab & "黒谷町",
            "623-0111", "京都府" & VbTab & "綾部市" & VbTab & "七百石町",
            "623-0112", "京都府" & VbTab & "綾部市" & VbTab & "上八田町",
            "623-0113", "京都府" & VbTab & "綾部市" & VbTab & "中筋町",
            "623-0114", "京都府" & VbTab & "綾部市" & VbTab & "岡安町",
            "623-0115", "京都府" & VbTab & "綾部市" & VbTab & "渕垣町",
            "623-0116", "京都府" & VbTab & "綾部市" & VbTab & "下八田町",
            "623-0117", "京都府" & VbTab & "綾部市" & VbTab & "とよさか町",
            "623-0221", "京都府" & VbTab & "綾部市" & VbTab & "位田町",
            "623-0222", "京都府" & VbTab & "綾部市" & VbTab & "栗町",
            "623-0223", "京都府" & VbTab & "綾部市" & VbTab & "豊里町",
            "623-0224", "京都府" & VbTab & "綾部市" & VbTab & "石原町",
            "623-0225", "京都府" & VbTab & "綾部市" & VbTab & "小貝町",
            "623-0226", "京都府" & VbTab & "綾部市" & VbTab & "私市町",
            "623-0231", "京都府" & VbTab & "綾部市" & VbTab & "大畠町",
            "623-0232", "京都府" & VbTab & "綾部市" & VbTab & "舘町",
            "623-0233", "京都府" & VbTab & "綾部市" & VbTab & "今田町",
            "623-0234", "京都府" & VbTab & "綾部市" & VbTab & "小西町",
            "623-0235", "京都府" & VbTab & "綾部市" & VbTab & "鍛治屋町",
            "623-0236", "京都府" & VbTab & "綾部市" & VbTab & "小畑町",
            "623-0341", "京都府" & VbTab & "綾部市" & VbTab & "内久井町",
            "623-0342", "京都府" & VbTab & "綾部市" & VbTab & "金河内町",
            "623-0343", "京都府" & VbTab & "綾部市" & VbTab & "志賀郷町",
            "623-0344", "京都府" & VbTab & "綾部市" & VbTab & "西方町",
            "623-0345", "京都府" & VbTab & "綾部市" & VbTab & "仁和町",
            "623-0346", "京都府" & VbTab & "綾部市" & VbTab & "坊口町",
            "623-0351", "京都府" & VbTab & "綾部市" & VbTab & "篠田町",
            "623-0352", "京都府" & VbTab & "綾部市" & VbTab & "向田町",
            "623-0353", "京都府" & VbTab & "綾部市" & VbTab & "別所町",
            "623-0361", "京都府" & VbTab & "綾部市" & VbTab & "白道路町",
            "623-0362", "京都府" & VbTab & "綾部市" & VbTab & "物部町",
            "623-0363", "京都府" & VbTab & "綾部市" & VbTab & "新庄町",
            "623-0364", "京都府" & VbTab & "綾部市" & VbTab & "西坂町",
            "623-1121", "京都府" & VbTab & "綾部市" & VbTab & "睦合町",
            "623-1122", "京都府" & VbTab & "綾部市" & VbTab & "八津合町",
            "623-1123", "京都府" & VbTab & "綾部市" & VbTab & "五津合町",
            "623-1124", "京都府" & VbTab & "綾部市" & VbTab & "五泉町",
            "623-1131", "京都府" & VbTab & "綾部市" & VbTab & "睦寄町",
            "623-1132", "京都府" & VbTab & "綾部市" & VbTab & "故屋岡町",
            "623-1133", "京都府" & VbTab & "綾部市" & VbTab & "光野町",
            "623-1134", "京都府" & VbTab & "綾部市" & VbTab & "老富町"
}

        ' This ends the third and last function in the same pattern of building the list and then
        ' delegating to yubinSub. A new prefix would follow the same shape, as another function
        ' named for its prefix with its own pair array passed to yubinSub.
        Return yubinSub(iCode, buf)

    End Function

End Class
