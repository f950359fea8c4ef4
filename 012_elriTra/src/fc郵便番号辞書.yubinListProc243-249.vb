' Looks up Kanagawa addresses for postal codes whose first three digits run from 243 to 249, with
' one private function per prefix. Each function builds a local string array of alternating code
' and address entries and passes it, together with the caller's code, to yubinSub, returning that
' result unchanged. The functions share no state, and each call rebuilds its array because every
' array is a local. Addresses are tab-delimited as prefecture, municipality and town, and codes
' that stand for a whole municipality, such as 243-0000 or 243-0300, carry an empty town field
' after the trailing tab.
Partial Public Class fc郵便番号辞書
    ''' <summary>
    ''' Handles codes beginning 243; iCode is not examined or reformatted in this function, so the
    ''' string returned is exactly what yubinSub produces for it.
    ''' </summary>
    Private Function yubinListProc243(iCode As String) As String
        ' Even indexes hold a code in the form NNN-NNNN and the next odd index holds its address,
        ' so the length must stay even; adding a code without its address would push codes onto
        ' odd indexes and misalign every later pair. Runs ascend with gaps, e.g. nothing between
        ' 243-0007 and 243-0011, and four municipalities interleave: 厚木市, then 243-0100 to 0112
        ' 愛甲郡清川村, 厚木市 again from 243-0121, 243-0300 to 0308 愛甲郡愛川町, 243-0400 to 0435 海老名市, and 厚木市
        ' from 243-0801.
        Dim aryZip() As String = {
            "243-0000", "神奈川県" & vbTab & "厚木市" & vbTab,
            "243-0001", "神奈川県" & vbTab & "厚木市" & vbTab & "東町",
            "243-0002", "神奈川県" & vbTab & "厚木市" & vbTab & "元町",
            "243-0003", "神奈川県" & vbTab & "厚木市" & vbTab & "寿町",
            "243-0004", "神奈川県" & vbTab & "厚木市" & vbTab & "水引",
            "243-0005", "神奈川県" & vbTab & "厚木市" & vbTab & "松枝",
            "243-0006", "神奈川県" & vbTab & "厚木市" & vbTab & "吾妻町",
            "243-0007", "神奈川県" & vbTab & "厚木市" & vbTab & "厚木",
            "243-0011", "神奈川県" & vbTab & "厚木市" & vbTab & "厚木町",
            "243-0012", "神奈川県" & vbTab & "厚木市" & vbTab & "幸町",
            "243-0013", "神奈川県" & vbTab & "厚木市" & vbTab & "泉町",
            "243-0014", "神奈川県" & vbTab & "厚木市" & vbTab & "旭町",
            "243-0015", "神奈川県" & vbTab & "厚木市" & vbTab & "南町",
            "243-0016", "神奈川県" & vbTab & "厚木市" & vbTab & "田村町",
            "243-0017", "神奈川県" & vbTab & "厚木市" & vbTab & "栄町",
            "243-0018", "神奈川県" & vbTab & "厚木市" & vbTab & "中町",
            "243-0021", "神奈川県" & vbTab & "厚木市" & vbTab & "岡田",
            "243-0022", "神奈川県" & vbTab & "厚木市" & vbTab & "酒井",
            "243-0023", "神奈川県" & vbTab & "厚木市" & vbTab & "戸田",
            "243-0024", "神奈川県" & vbTab & "厚木市" & vbTab & "長沼",
            "243-0025", "神奈川県" & vbTab & "厚木市" & vbTab & "上落合",
            "243-0026", "神奈川県" & vbTab & "厚木市" & vbTab & "下津古久",
            "243-0027", "神奈川県" & vbTab & "厚木市" & vbTab & "愛甲東",
            "243-0028", "神奈川県" & vbTab & "厚木市" & vbTab & "愛甲西",
            "243-0031", "神奈川県" & vbTab & "厚木市" & vbTab & "戸室",
            "243-0032", "神奈川県" & vbTab & "厚木市" & vbTab & "恩名",
            "243-0033", "神奈川県" & vbTab & "厚木市" & vbTab & "温水",
            "243-0034", "神奈川県" & vbTab & "厚木市" & vbTab & "船子",
            "243-0035", "神奈川県" & vbTab & "厚木市" & vbTab & "愛甲",
            "243-0036", "神奈川県" & vbTab & "厚木市" & vbTab & "長谷",
            "243-0037", "神奈川県" & vbTab & "厚木市" & vbTab & "毛利台",
            "243-0038", "神奈川県" & vbTab & "厚木市" & vbTab & "愛名",
            "243-0039", "神奈川県" & vbTab & "厚木市" & vbTab & "温水西",
            "243-0041", "神奈川県" & vbTab & "厚木市" & vbTab & "緑ケ丘",
            "243-0100", "神奈川県" & vbTab & "愛甲郡清川村" & vbTab,
            "243-0111", "神奈川県" & vbTab & "愛甲郡清川村" & vbTab & "宮ケ瀬",
            "243-0112", "神奈川県" & vbTab & "愛甲郡清川村" & vbTab & "煤ケ谷",
            "243-0121", "神奈川県" & vbTab & "厚木市" & vbTab & "七沢",
            "243-0122", "神奈川県" & vbTab & "厚木市" & vbTab & "森の里",
            "243-0123", "神奈川県" & vbTab & "厚木市" & vbTab & "森の里青山",
            "243-0124", "神奈川県" & vbTab & "厚木市" & vbTab & "森の里若宮",
            "243-0125", "神奈川県" & vbTab & "厚木市" & vbTab & "小野",
            "243-0126", "神奈川県" & vbTab & "厚木市" & vbTab & "岡津古久",
            "243-0201", "神奈川県" & vbTab & "厚木市" & vbTab & "上荻野",
            "243-0202", "神奈川県" & vbTab & "厚木市" & vbTab & "中荻野",
            "243-0203", "神奈川県" & vbTab & "厚木市" & vbTab & "下荻野",
            "243-0204", "神奈川県" & vbTab & "厚木市" & vbTab & "鳶尾",
            "243-0205", "神奈川県" & vbTab & "厚木市" & vbTab & "棚沢",
            "243-0206", "神奈川県" & vbTab & "厚木市" & vbTab & "下川入",
            "243-0207", "神奈川県" & vbTab & "厚木市" & vbTab & "まつかげ台",
            "243-0208", "神奈川県" & vbTab & "厚木市" & vbTab & "みはる野",
            "243-0211", "神奈川県" & vbTab & "厚木市" & vbTab & "三田",
            "243-0212", "神奈川県" & vbTab & "厚木市" & vbTab & "及川",
            "243-0213", "神奈川県" & vbTab & "厚木市" & vbTab & "飯山",
            "243-0214", "神奈川県" & vbTab & "厚木市" & vbTab & "下古沢",
            "243-0215", "神奈川県" & vbTab & "厚木市" & vbTab & "上古沢",
            "243-0216", "神奈川県" & vbTab & "厚木市" & vbTab & "宮の里",
            "243-0217", "神奈川県" & vbTab & "厚木市" & vbTab & "三田南",
            "243-0300", "神奈川県" & vbTab & "愛甲郡愛川町" & vbTab,
            "243-0301", "神奈川県" & vbTab & "愛甲郡愛川町" & vbTab & "角田",
            "243-0302", "神奈川県" & vbTab & "愛甲郡愛川町" & vbTab & "春日台",
            "243-0303", "神奈川県" & vbTab & "愛甲郡愛川町" & vbTab & "中津",
            "243-0304", "神奈川県" & vbTab & "愛甲郡愛川町" & vbTab & "棚沢",
            "243-0305", "神奈川県" & vbTab & "愛甲郡愛川町" & vbTab & "八菅山",
            "243-0306", "神奈川県" & vbTab & "愛甲郡愛川町" & vbTab & "田代",
            "243-0307", "神奈川県" & vbTab & "愛甲郡愛川町" & vbTab & "半原",
            "243-0308", "神奈川県" & vbTab & "愛甲郡愛川町" & vbTab & "三増",
            "243-0400", "神奈川県" & vbTab & "海老名市" & vbTab,
            "243-0401", "神奈川県" & vbTab & "海老名市" & vbTab & "東柏ケ谷",
            "243-0402", "神奈川県" & vbTab & "海老名市" & vbTab & "柏ケ谷",
            "243-0403", "神奈川県" & vbTab & "海老名市" & vbTab & "望地",
            "243-0404", "神奈川県" & vbTab & "海老名市" & vbTab & "勝瀬",
            "243-0405", "神奈川県" & vbTab & "海老名市" & vbTab & "国分南",
            "243-0406", "神奈川県" & vbTab & "海老名市" & vbTab & "国分北",
            "243-0410", "神奈川県" & vbTab & "海老名市" & vbTab & "杉久保北",
            "243-0411", "神奈川県" & vbTab & "海老名市" & vbTab & "大谷",
            "243-0412", "神奈川県" & vbTab & "海老名市" & vbTab & "浜田町",
            "243-0413", "神奈川県" & vbTab & "海老名市" & vbTab & "国分寺台",
            "243-0414", "神奈川県" & vbTab & "海老名市" & vbTab & "杉久保",
            "243-0415", "神奈川県" & vbTab & "海老名市" & vbTab & "上河内",
            "243-0416", "神奈川県" & vbTab & "海老名市" & vbTab & "中河内",
            "243-0417", "神奈川県" & vbTab & "海老名市" & vbTab & "本郷",
            "243-0418", "神奈川県" & vbTab & "海老名市" & vbTab & "大谷南",
            "243-0419", "神奈川県" & vbTab & "海老名市" & vbTab & "大谷北",
            "243-0421", "神奈川県" & vbTab & "海老名市" & vbTab & "さつき町",
            "243-0422", "神奈川県" & vbTab & "海老名市" & vbTab & "中新田",
            "243-0423", "神奈川県" & vbTab & "海老名市" & vbTab & "今里",
            "243-0424", "神奈川県" & vbTab & "海老名市" & vbTab & "社家",
            "243-0425", "神奈川県" & vbTab & "海老名市" & vbTab & "中野",
            "243-0426", "神奈川県" & vbTab & "海老名市" & vbTab & "門沢橋",
            "243-0427", "神奈川県" & vbTab & "海老名市" & vbTab & "杉久保南",
            "243-0431", "神奈川県" & vbTab & "海老名市" & vbTab & "上今泉",
            "243-0432", "神奈川県" & vbTab & "海老名市" & vbTab & "中央",
            "243-0433", "神奈川県" & vbTab & "海老名市" & vbTab & "河原口",
            "243-0434", "神奈川県" & vbTab & "海老名市" & vbTab & "上郷",
            "243-0435", "神奈川県" & vbTab & "海老名市" & vbTab & "下今泉",
            "243-0801", "神奈川県" & vbTab & "厚木市" & vbTab & "上依知",
            "243-0802", "神奈川県" & vbTab & "厚木市" & vbTab & "猿ケ島",
            "243-0803", "神奈川県" & vbTab & "厚木市" & vbTab & "山際",
            "243-0804", "神奈川県" & vbTab & "厚木市" & vbTab & "関口",
            "243-0805", "神奈川県" & vbTab & "厚木市" & vbTab & "中依知",
            "243-0806", "神奈川県" & vbTab & "厚木市" & vbTab & "下依知",
            "243-0807", "神奈川県" & vbTab & "厚木市" & vbTab & "金田",
            "243-0811", "神奈川県" & vbTab & "厚木市" & vbTab & "妻田",
            "243-0812", "神奈川県" & vbTab & "厚木市" & vbTab & "妻田北",
            "243-0813", "神奈川県" & vbTab & "厚木市" & vbTab & "妻田東",
            "243-0814", "神奈川県" & vbTab & "厚木市" & vbTab & "妻田南",
            "243-0815", "神奈川県" & vbTab & "厚木市" & vbTab & "妻田西",
            "243-0816", "神奈川県" & vbTab & "厚木市" & vbTab & "林",
            "243-0817", "神奈川県" & vbTab & "厚木市" & vbTab & "王子"
            }
        ' How a code missing from the list, such as 243-0008, is reported is decided entirely
        ' inside yubinSub. Town names repeat across municipalities: 243-0205 and 243-0304 both
        ' carry 棚沢, under 厚木市 and 愛甲郡愛川町 respectively, so only the code tells them apart.
        ' Splitting the 243-0304 value on tab gives three fields: 神奈川県, 愛甲郡愛川町 and 棚沢.
        Return yubinSub(iCode, aryZip)
    End Function

    ''' <summary>
    ''' Handles codes beginning 244; like the other functions here it only assembles data and
    ''' delegates, so supporting a new code means adding one code and address pair to the array
    ''' below.
    ''' </summary>
    Private Function yubinListProc244(iCode As String) As String
        ' The numbering jumps from 244-0004 to 244-0801, and the municipality changes within the
        ' list: 244-0000 to 244-0817 are 横浜市戸塚区 while 244-0841 to 244-0845 are 横浜市栄区. The
        ' empty-town entry 244-0000 therefore names only 戸塚区 and does not describe every code
        ' under this prefix.
        Dim aryZip() As String = {
            "244-0000", "神奈川県" & vbTab & "横浜市戸塚区" & vbTab,
            "244-0001", "神奈川県" & vbTab & "横浜市戸塚区" & vbTab & "鳥が丘",
            "244-0002", "神奈川県" & vbTab & "横浜市戸塚区" & vbTab & "矢部町",
            "244-0003", "神奈川県" & vbTab & "横浜市戸塚区" & vbTab & "戸塚町",
            "244-0004", "神奈川県" & vbTab & "横浜市戸塚区" & vbTab & "小雀町",
            "244-0801", "神奈川県" & vbTab & "横浜市戸塚区" & vbTab & "品濃町",
            "244-0802", "神奈川県" & vbTab & "横浜市戸塚区" & vbTab & "平戸",
            "244-0803", "神奈川県" & vbTab & "横浜市戸塚区" & vbTab & "平戸町",
            "244-0804", "神奈川県" & vbTab & "横浜市戸塚区" & vbTab & "前田町",
            "244-0805", "神奈川県" & vbTab & "横浜市戸塚区" & vbTab & "川上町",
            "244-0806", "神奈川県" & vbTab & "横浜市戸塚区" & vbTab & "上品濃",
            "244-0811", "神奈川県" & vbTab & "横浜市戸塚区" & vbTab & "上柏尾町",
            "244-0812", "神奈川県" & vbTab & "横浜市戸塚区" & vbTab & "柏尾町",
            "244-0813", "神奈川県" & vbTab & "横浜市戸塚区" & vbTab & "舞岡町",
            "244-0814", "神奈川県" & vbTab & "横浜市戸塚区" & vbTab & "南舞岡",
            "244-0815", "神奈川県" & vbTab & "横浜市戸塚区" & vbTab & "下倉田町",
            "244-0816", "神奈川県" & vbTab & "横浜市戸塚区" & vbTab & "上倉田町",
            "244-0817", "神奈川県" & vbTab & "横浜市戸塚区" & vbTab & "吉田町",
            "244-0841", "神奈川県" & vbTab & "横浜市栄区" & vbTab & "長沼町",
            "244-0842", "神奈川県" & vbTab & "横浜市栄区" & vbTab & "飯島町",
            "244-0843", "神奈川県" & vbTab & "横浜市栄区" & vbTab & "長尾台町",
            "244-0844", "神奈川県" & vbTab & "横浜市栄区" & vbTab & "田谷町",
            "244-0845", "神奈川県" & vbTab & "横浜市栄区" & vbTab & "金井町"
            }
        ' With 23 pairs, the array handed over here holds 46 strings.
        Return yubinSub(iCode, aryZip)
    End Function

    ''' <summary>
    ''' Handles codes beginning 245, whose list is split between two wards of the same city.
    ''' </summary>
    Private Function yubinListProc245(iCode As String) As String
        ' 245-0000 to 245-0022 belong to 横浜市泉区 and 245-0051 to 245-0067 to 横浜市戸塚区, so the
        ' municipality-level entry 245-0000 again names only the first ward. 245-0022 maps to 和泉が丘
        ' and 245-0016 to 和泉町; such close town names are told apart only by their codes.
        Dim aryZip() As String = {
            "245-0000", "神奈川県" & vbTab & "横浜市泉区" & vbTab,
            "245-0001", "神奈川県" & vbTab & "横浜市泉区" & vbTab & "池の谷",
            "245-0002", "神奈川県" & vbTab & "横浜市泉区" & vbTab & "緑園",
            "245-0003", "神奈川県" & vbTab & "横浜市泉区" & vbTab & "岡津町",
            "245-0004", "神奈川県" & vbTab & "横浜市泉区" & vbTab & "領家",
            "245-0005", "神奈川県" & vbTab & "横浜市泉区" & vbTab & "白百合",
            "245-0006", "神奈川県" & vbTab & "横浜市泉区" & vbTab & "西が岡",
            "245-0007", "神奈川県" & vbTab & "横浜市泉区" & vbTab & "桂坂",
            "245-0008", "神奈川県" & vbTab & "横浜市泉区" & vbTab & "弥生台",
            "245-0009", "神奈川県" & vbTab & "横浜市泉区" & vbTab & "新橋町",
            "245-0011", "神奈川県" & vbTab & "横浜市泉区" & vbTab & "中田町",
            "245-0012", "神奈川県" & vbTab & "横浜市泉区" & vbTab & "中田北",
            "245-0013", "神奈川県" & vbTab & "横浜市泉区" & vbTab & "中田東",
            "245-0014", "神奈川県" & vbTab & "横浜市泉区" & vbTab & "中田南",
            "245-0015", "神奈川県" & vbTab & "横浜市泉区" & vbTab & "中田西",
            "245-0016", "神奈川県" & vbTab & "横浜市泉区" & vbTab & "和泉町",
            "245-0017", "神奈川県" & vbTab & "横浜市泉区" & vbTab & "下飯田町",
            "245-0018", "神奈川県" & vbTab & "横浜市泉区" & vbTab & "上飯田町",
            "245-0021", "神奈川県" & vbTab & "横浜市泉区" & vbTab & "下和泉",
            "245-0022", "神奈川県" & vbTab & "横浜市泉区" & vbTab & "和泉が丘",
            "245-0051", "神奈川県" & vbTab & "横浜市戸塚区" & vbTab & "名瀬町",
            "245-0052", "神奈川県" & vbTab & "横浜市戸塚区" & vbTab & "秋葉町",
            "245-0053", "神奈川県" & vbTab & "横浜市戸塚区" & vbTab & "上矢部町",
            "245-0061", "神奈川県" & vbTab & "横浜市戸塚区" & vbTab & "汲沢",
            "245-0062", "神奈川県" & vbTab & "横浜市戸塚区" & vbTab & "汲沢町",
            "245-0063", "神奈川県" & vbTab & "横浜市戸塚区" & vbTab & "原宿",
            "245-0064", "神奈川県" & vbTab & "横浜市戸塚区" & vbTab & "影取町",
            "245-0065", "神奈川県" & vbTab & "横浜市戸塚区" & vbTab & "東俣野町",
            "245-0066", "神奈川県" & vbTab & "横浜市戸塚区" & vbTab & "俣野町",
            "245-0067", "神奈川県" & vbTab & "横浜市戸塚区" & vbTab & "深谷町"
            }
        ' Nothing is cached, so this 30-pair array is rebuilt every time this prefix is requested.
        Return yubinSub(iCode, aryZip)
    End Function

    ''' <summary>
    ''' Handles codes beginning 246, all within a single ward.
    ''' </summary>
    Private Function yubinListProc246(iCode As String) As String
        ' Every entry here is 横浜市瀬谷区, so the 246-0000 entry with its empty town field covers the
        ' whole prefix. Numbers such as 246-0024 and 246-0033 are absent, and 246-0014 中央 and
        ' 246-0015 本郷 reuse town names that appear under 243 as 243-0432 and 243-0417 with 海老名市.
        Dim aryZip() As String = {
            "246-0000", "神奈川県" & vbTab & "横浜市瀬谷区" & vbTab,
            "246-0001", "神奈川県" & vbTab & "横浜市瀬谷区" & vbTab & "卸本町",
            "246-0002", "神奈川県" & vbTab & "横浜市瀬谷区" & vbTab & "北町",
            "246-0003", "神奈川県" & vbTab & "横浜市瀬谷区" & vbTab & "瀬谷町",
            "246-0004", "神奈川県" & vbTab & "横浜市瀬谷区" & vbTab & "中屋敷",
            "246-0005", "神奈川県" & vbTab & "横浜市瀬谷区" & vbTab & "竹村町",
            "246-0006", "神奈川県" & vbTab & "横浜市瀬谷区" & vbTab & "上瀬谷町",
            "246-0007", "神奈川県" & vbTab & "横浜市瀬谷区" & vbTab & "目黒町",
            "246-0008", "神奈川県" & vbTab & "横浜市瀬谷区" & vbTab & "五貫目町",
            "246-0011", "神奈川県" & vbTab & "横浜市瀬谷区" & vbTab & "東野台",
            "246-0012", "神奈川県" & vbTab & "横浜市瀬谷区" & vbTab & "東野",
            "246-0013", "神奈川県" & vbTab & "横浜市瀬谷区" & vbTab & "相沢",
            "246-0014", "神奈川県" & vbTab & "横浜市瀬谷区" & vbTab & "中央",
            "246-0015", "神奈川県" & vbTab & "横浜市瀬谷区" & vbTab & "本郷",
            "246-0021", "神奈川県" & vbTab & "横浜市瀬谷区" & vbTab & "二ツ橋町",
            "246-0022", "神奈川県" & vbTab & "横浜市瀬谷区" & vbTab & "三ツ境",
            "246-0023", "神奈川県" & vbTab & "横浜市瀬谷区" & vbTab & "阿久和東",
            "246-0025", "神奈川県" & vbTab & "横浜市瀬谷区" & vbTab & "阿久和西",
            "246-0026", "神奈川県" & vbTab & "横浜市瀬谷区" & vbTab & "阿久和南",
            "246-0031", "神奈川県" & vbTab & "横浜市瀬谷区" & vbTab & "瀬谷",
            "246-0032", "神奈川県" & vbTab & "横浜市瀬谷区" & vbTab & "南台",
            "246-0034", "神奈川県" & vbTab & "横浜市瀬谷区" & vbTab & "南瀬谷",
            "246-0035", "神奈川県" & vbTab & "横浜市瀬谷区" & vbTab & "下瀬谷",
            "246-0036", "神奈川県" & vbTab & "横浜市瀬谷区" & vbTab & "北新",
            "246-0037", "神奈川県" & vbTab & "横浜市瀬谷区" & vbTab & "橋戸",
            "246-0038", "神奈川県" & vbTab & "横浜市瀬谷区" & vbTab & "宮沢"
            }
        ' Returns yubinSub's result for this 26-pair list.
        Return yubinSub(iCode, aryZip)
    End Function

    ''' <summary>
    ''' Handles codes beginning 247, which span one ward of 横浜市 and part of 鎌倉市.
    ''' </summary>
    Private Function yubinListProc247(iCode As String) As String
        ' 247-0000 to 247-0035 are 横浜市栄区 and 247-0051 to 247-0075 are 鎌倉市; the municipality-level
        ' entry for 鎌倉市 is not here but at 248-0000 in the next function. Pairs such as 247-0001
        ' 小菅ケ谷町 and 247-0007 小菅ケ谷 differ only by the trailing 町, so the exact code is what selects
        ' the intended town.
        Dim aryZip() As String = {
            "247-0000", "神奈川県" & vbTab & "横浜市栄区" & vbTab,
            "247-0001", "神奈川県" & vbTab & "横浜市栄区" & vbTab & "小菅ケ谷町",
            "247-0002", "神奈川県" & vbTab & "横浜市栄区" & vbTab & "小山台",
            "247-0003", "神奈川県" & vbTab & "横浜市栄区" & vbTab & "鍛冶ケ谷町",
            "247-0004", "神奈川県" & vbTab & "横浜市栄区" & vbTab & "柏陽",
            "247-0005", "神奈川県" & vbTab & "横浜市栄区" & vbTab & "桂町",
            "247-0006", "神奈川県" & vbTab & "横浜市栄区" & vbTab & "笠間",
            "247-0007", "神奈川県" & vbTab & "横浜市栄区" & vbTab & "小菅ケ谷",
            "247-0008", "神奈川県" & vbTab & "横浜市栄区" & vbTab & "本郷台",
            "247-0009", "神奈川県" & vbTab & "横浜市栄区" & vbTab & "鍛冶ケ谷",
            "247-0011", "神奈川県" & vbTab & "横浜市栄区" & vbTab & "元大橋",
            "247-0012", "神奈川県" & vbTab & "横浜市栄区" & vbTab & "若竹町",
            "247-0013", "神奈川県" & vbTab & "横浜市栄区" & vbTab & "上郷町",
            "247-0014", "神奈川県" & vbTab & "横浜市栄区" & vbTab & "公田町",
            "247-0015", "神奈川県" & vbTab & "横浜市栄区" & vbTab & "中野町",
            "247-0021", "神奈川県" & vbTab & "横浜市栄区" & vbTab & "東上郷町",
            "247-0022", "神奈川県" & vbTab & "横浜市栄区" & vbTab & "庄戸",
            "247-0023", "神奈川県" & vbTab & "横浜市栄区" & vbTab & "長倉町",
            "247-0024", "神奈川県" & vbTab & "横浜市栄区" & vbTab & "野七里",
            "247-0025", "神奈川県" & vbTab & "横浜市栄区" & vbTab & "上之町",
            "247-0026", "神奈川県" & vbTab & "横浜市栄区" & vbTab & "犬山町",
            "247-0027", "神奈川県" & vbTab & "横浜市栄区" & vbTab & "尾月",
            "247-0028", "神奈川県" & vbTab & "横浜市栄区" & vbTab & "亀井町",
            "247-0031", "神奈川県" & vbTab & "横浜市栄区" & vbTab & "桂台北",
            "247-0032", "神奈川県" & vbTab & "横浜市栄区" & vbTab & "桂台東",
            "247-0033", "神奈川県" & vbTab & "横浜市栄区" & vbTab & "桂台南",
            "247-0034", "神奈川県" & vbTab & "横浜市栄区" & vbTab & "桂台中",
            "247-0035", "神奈川県" & vbTab & "横浜市栄区" & vbTab & "桂台西",
            "247-0051", "神奈川県" & vbTab & "鎌倉市" & vbTab & "岩瀬",
            "247-0052", "神奈川県" & vbTab & "鎌倉市" & vbTab & "今泉",
            "247-0053", "神奈川県" & vbTab & "鎌倉市" & vbTab & "今泉台",
            "247-0054", "神奈川県" & vbTab & "鎌倉市" & vbTab & "高野",
            "247-0055", "神奈川県" & vbTab & "鎌倉市" & vbTab & "小袋谷",
            "247-0056", "神奈川県" & vbTab & "鎌倉市" & vbTab & "大船",
            "247-0061", "神奈川県" & vbTab & "鎌倉市" & vbTab & "台",
            "247-0062", "神奈川県" & vbTab & "鎌倉市" & vbTab & "山ノ内",
            "247-0063", "神奈川県" & vbTab & "鎌倉市" & vbTab & "梶原",
            "247-0064", "神奈川県" & vbTab & "鎌倉市" & vbTab & "寺分",
            "247-0065", "神奈川県" & vbTab & "鎌倉市" & vbTab & "上町屋",
            "247-0066", "神奈川県" & vbTab & "鎌倉市" & vbTab & "山崎",
            "247-0071", "神奈川県" & vbTab & "鎌倉市" & vbTab & "玉縄",
            "247-0072", "神奈川県" & vbTab & "鎌倉市" & vbTab & "岡本",
            "247-0073", "神奈川県" & vbTab & "鎌倉市" & vbTab & "植木",
            "247-0074", "神奈川県" & vbTab & "鎌倉市" & vbTab & "城廻",
            "247-0075", "神奈川県" & vbTab & "鎌倉市" & vbTab & "関谷"
            }
        ' Passes all 45 pairs, 90 strings, to yubinSub.
        Return yubinSub(iCode, aryZip)
    End Function

    ''' <summary>
    ''' Handles codes beginning 248, every one of them in 鎌倉市.
    ''' </summary>
    Private Function yubinListProc248(iCode As String) As String
        ' 248-0016 長谷 also appears as 243-0036 under 厚木市, and 248-0025 七里ガ浜東 sits beside 248-0026
        ' 七里ガ浜; in each case the code and municipality, not the town name alone, distinguish the
        ' entries.
        Dim aryZip() As String = {
            "248-0000", "神奈川県" & vbTab & "鎌倉市" & vbTab,
            "248-0001", "神奈川県" & vbTab & "鎌倉市" & vbTab & "十二所",
            "248-0002", "神奈川県" & vbTab & "鎌倉市" & vbTab & "二階堂",
            "248-0003", "神奈川県" & vbTab & "鎌倉市" & vbTab & "浄明寺",
            "248-0004", "神奈川県" & vbTab & "鎌倉市" & vbTab & "西御門",
            "248-0005", "神奈川県" & vbTab & "鎌倉市" & vbTab & "雪ノ下",
            "248-0006", "神奈川県" & vbTab & "鎌倉市" & vbTab & "小町",
            "248-0007", "神奈川県" & vbTab & "鎌倉市" & vbTab & "大町",
            "248-0011", "神奈川県" & vbTab & "鎌倉市" & vbTab & "扇ガ谷",
            "248-0012", "神奈川県" & vbTab & "鎌倉市" & vbTab & "御成町",
            "248-0013", "神奈川県" & vbTab & "鎌倉市" & vbTab & "材木座",
            "248-0014", "神奈川県" & vbTab & "鎌倉市" & vbTab & "由比ガ浜",
            "248-0015", "神奈川県" & vbTab & "鎌倉市" & vbTab & "笹目町",
            "248-0016", "神奈川県" & vbTab & "鎌倉市" & vbTab & "長谷",
            "248-0017", "神奈川県" & vbTab & "鎌倉市" & vbTab & "佐助",
            "248-0021", "神奈川県" & vbTab & "鎌倉市" & vbTab & "坂ノ下",
            "248-0022", "神奈川県" & vbTab & "鎌倉市" & vbTab & "常盤",
            "248-0023", "神奈川県" & vbTab & "鎌倉市" & vbTab & "極楽寺",
            "248-0024", "神奈川県" & vbTab & "鎌倉市" & vbTab & "稲村ガ崎",
            "248-0025", "神奈川県" & vbTab & "鎌倉市" & vbTab & "七里ガ浜東",
            "248-0026", "神奈川県" & vbTab & "鎌倉市" & vbTab & "七里ガ浜",
            "248-0027", "神奈川県" & vbTab & "鎌倉市" & vbTab & "笛田",
            "248-0031", "神奈川県" & vbTab & "鎌倉市" & vbTab & "鎌倉山",
            "248-0032", "神奈川県" & vbTab & "鎌倉市" & vbTab & "津",
            "248-0033", "神奈川県" & vbTab & "鎌倉市" & vbTab & "腰越",
            "248-0034", "神奈川県" & vbTab & "鎌倉市" & vbTab & "津西",
            "248-0035", "神奈川県" & vbTab & "鎌倉市" & vbTab & "西鎌倉",
            "248-0036", "神奈川県" & vbTab & "鎌倉市" & vbTab & "手広"
            }
        ' Returns the lookup result for these 28 pairs.
        Return yubinSub(iCode, aryZip)
    End Function

    ''' <summary>
    ''' Handles codes beginning 249, the shortest list among these seven prefixes.
    ''' </summary>
    Private Function yubinListProc249(iCode As String) As String
        ' Nine pairs, 249-0000 through 249-0008 with no gaps, all in 逗子市; 249-0006 maps to the
        ' town 逗子, so a value's third field can repeat part of its second.
        Dim aryZip() As String = {
            "249-0000", "神奈川県" & vbTab & "逗子市" & vbTab,
            "249-0001", "神奈川県" & vbTab & "逗子市" & vbTab & "久木",
            "249-0002", "神奈川県" & vbTab & "逗子市" & vbTab & "山の根",
            "249-0003", "神奈川県" & vbTab & "逗子市" & vbTab & "池子",
            "249-0004", "神奈川県" & vbTab & "逗子市" & vbTab & "沼間",
            "249-0005", "神奈川県" & vbTab & "逗子市" & vbTab & "桜山",
            "249-0006", "神奈川県" & vbTab & "逗子市" & vbTab & "逗子",
            "249-0007", "神奈川県" & vbTab & "逗子市" & vbTab & "新宿",
            "249-0008", "神奈川県" & vbTab & "逗子市" & vbTab & "小坪"
            }
        ' Same hand-off as the other prefixes: yubinSub receives the caller's code and these nine
        ' pairs, and its string is returned as is.
        Return yubinSub(iCode, aryZip)
    End Function

End Class
