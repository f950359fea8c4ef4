' Holds part of a postal-code dictionary as hard-coded tables for Tokyo codes whose first three
' digits run from 164 to 181, with one private function per three-digit prefix. Each function
' takes a code string and builds a flat array in which every code literal, in "NNN-NNNN" form, is
' followed directly by its address. It then returns whatever yubinSub produces from that code and
' that array. Each address string holds the prefecture, the city or ward, and the town in that
' order, separated by tabs. The functions read and write no fields, so they share no state and can
' be called in any order.
Partial Public Class fc郵便番号辞書

    ''' <summary>
    ''' Table for codes starting 164, all in 中野区. The caller's code goes to yubinSub unchanged, and
    ''' its result is returned as is.
    ''' </summary>
    Private Function yubinListProc164(iCode As String) As String
        ' The array is built anew on every call because the New String() expression sits inside
        ' the function body, and the pairs are in ascending code order. The 164-0000 value ends in
        ' a tab with no town after it, so splitting it on vbTab gives an empty third field. Every
        ' other value here gives a named town.
        Return yubinSub(iCode, New String() {
 "164-0000", "東京都" & vbTab & "中野区" & vbTab,
 "164-0001", "東京都" & vbTab & "中野区" & vbTab & "中野",
 "164-0002", "東京都" & vbTab & "中野区" & vbTab & "上高田",
 "164-0003", "東京都" & vbTab & "中野区" & vbTab & "東中野",
 "164-0011", "東京都" & vbTab & "中野区" & vbTab & "中央",
 "164-0012", "東京都" & vbTab & "中野区" & vbTab & "本町",
 "164-0013", "東京都" & vbTab & "中野区" & vbTab & "弥生町",
 "164-0014", "東京都" & vbTab & "中野区" & vbTab & "南台"
 })
    End Function

    ''' <summary>
    ''' Codes starting 165, still in 中野区. Unlike 164, this table has no -0000 entry, so no value
    ''' here has an empty town field.
    ''' </summary>
    Private Function yubinListProc165(iCode As String) As String
        ' Codes sit at even indexes with their addresses at the odd index after them. For example,
        ' 165-0021 is at index 0 with its address at 1, and 165-0035, the twelfth code, is at
        ' index 22 with its address at 23, giving 24 elements in all.
        Return yubinSub(iCode, New String() {
 "165-0021", "東京都" & vbTab & "中野区" & vbTab & "丸山",
 "165-0022", "東京都" & vbTab & "中野区" & vbTab & "江古田",
 "165-0023", "東京都" & vbTab & "中野区" & vbTab & "江原町",
 "165-0024", "東京都" & vbTab & "中野区" & vbTab & "松が丘",
 "165-0025", "東京都" & vbTab & "中野区" & vbTab & "沼袋",
 "165-0026", "東京都" & vbTab & "中野区" & vbTab & "新井",
 "165-0027", "東京都" & vbTab & "中野区" & vbTab & "野方",
 "165-0031", "東京都" & vbTab & "中野区" & vbTab & "上鷺宮",
 "165-0032", "東京都" & vbTab & "中野区" & vbTab & "鷺宮",
 "165-0033", "東京都" & vbTab & "中野区" & vbTab & "若宮",
 "165-0034", "東京都" & vbTab & "中野区" & vbTab & "大和町",
 "165-0035", "東京都" & vbTab & "中野区" & vbTab & "白鷺"
 })
    End Function

    ''' <summary>
    ''' Codes starting 166, in 杉並区, led by a ward-only 166-0000 entry whose value ends in a tab.
    ''' </summary>
    Private Function yubinListProc166(iCode As String) As String
        ' Worked example: "166-0013" is the eighth code, so it sits at index 14. Its address,
        ' "東京都", tab, "杉並区", tab, "堀ノ内", is at index 15, and splitting it on vbTab gives those
        ' three fields in that order. Keeping the element count even is what keeps each code
        ' directly in front of its own address.
        Return yubinSub(iCode, New String() {
 "166-0000", "東京都" & vbTab & "杉並区" & vbTab,
 "166-0001", "東京都" & vbTab & "杉並区" & vbTab & "阿佐谷北",
 "166-0002", "東京都" & vbTab & "杉並区" & vbTab & "高円寺北",
 "166-0003", "東京都" & vbTab & "杉並区" & vbTab & "高円寺南",
 "166-0004", "東京都" & vbTab & "杉並区" & vbTab & "阿佐谷南",
 "166-0011", "東京都" & vbTab & "杉並区" & vbTab & "梅里",
 "166-0012", "東京都" & vbTab & "杉並区" & vbTab & "和田",
 "166-0013", "東京都" & vbTab & "杉並区" & vbTab & "堀ノ内",
 "166-0014", "東京都" & vbTab & "杉並区" & vbTab & "松ノ木",
 "166-0015", "東京都" & vbTab & "杉並区" & vbTab & "成田東",
 "166-0016", "東京都" & vbTab & "杉並区" & vbTab & "成田西"
 })
    End Function

    ''' <summary>
    ''' Codes starting 167, also in 杉並区. The 15 pairs run from 167-0021 to 167-0054, with gaps
    ''' between the tens groups, such as nothing from 167-0024 to 167-0030.
    ''' </summary>
    Private Function yubinListProc167(iCode As String) As String
        Return yubinSub(iCode, New String() {
 "167-0021", "東京都" & vbTab & "杉並区" & vbTab & "井草",
 "167-0022", "東京都" & vbTab & "杉並区" & vbTab & "下井草",
 "167-0023", "東京都" & vbTab & "杉並区" & vbTab & "上井草",
 "167-0031", "東京都" & vbTab & "杉並区" & vbTab & "本天沼",
 "167-0032", "東京都" & vbTab & "杉並区" & vbTab & "天沼",
 "167-0033", "東京都" & vbTab & "杉並区" & vbTab & "清水",
 "167-0034", "東京都" & vbTab & "杉並区" & vbTab & "桃井",
 "167-0035", "東京都" & vbTab & "杉並区" & vbTab & "今川",
 "167-0041", "東京都" & vbTab & "杉並区" & vbTab & "善福寺",
 "167-0042", "東京都" & vbTab & "杉並区" & vbTab & "西荻北",
 "167-0043", "東京都" & vbTab & "杉並区" & vbTab & "上荻",
 "167-0051", "東京都" & vbTab & "杉並区" & vbTab & "荻窪",
 "167-0052", "東京都" & vbTab & "杉並区" & vbTab & "南荻窪",
 "167-0053", "東京都" & vbTab & "杉並区" & vbTab & "西荻南",
 "167-0054", "東京都" & vbTab & "杉並区" & vbTab & "松庵"
 })
    End Function

    ''' <summary>
    ''' Codes starting 168, in 杉並区, numbered from 0061 upward. With 166 and 167, this makes one ward
    ''' span three of these functions.
    ''' </summary>
    Private Function yubinListProc168(iCode As String) As String
        Return yubinSub(iCode, New String() {
 "168-0061", "東京都" & vbTab & "杉並区" & vbTab & "大宮",
 "168-0062", "東京都" & vbTab & "杉並区" & vbTab & "方南",
 "168-0063", "東京都" & vbTab & "杉並区" & vbTab & "和泉",
 "168-0064", "東京都" & vbTab & "杉並区" & vbTab & "永福",
 "168-0065", "東京都" & vbTab & "杉並区" & vbTab & "浜田山",
 "168-0071", "東京都" & vbTab & "杉並区" & vbTab & "高井戸西",
 "168-0072", "東京都" & vbTab & "杉並区" & vbTab & "高井戸東",
 "168-0073", "東京都" & vbTab & "杉並区" & vbTab & "下高井戸",
 "168-0074", "東京都" & vbTab & "杉並区" & vbTab & "上高井戸",
 "168-0081", "東京都" & vbTab & "杉並区" & vbTab & "宮前",
 "168-0082", "東京都" & vbTab & "杉並区" & vbTab & "久我山"
 })
    End Function

    ''' <summary>
    ''' Codes starting 169, in 新宿区. There are seven pairs and no ward-only entry.
    ''' </summary>
    Private Function yubinListProc169(iCode As String) As String
        Return yubinSub(iCode, New String() {
 "169-0051", "東京都" & vbTab & "新宿区" & vbTab & "西早稲田",
 "169-0052", "東京都" & vbTab & "新宿区" & vbTab & "戸山",
 "169-0071", "東京都" & vbTab & "新宿区" & vbTab & "戸塚町",
 "169-0072", "東京都" & vbTab & "新宿区" & vbTab & "大久保",
 "169-0073", "東京都" & vbTab & "新宿区" & vbTab & "百人町",
 "169-0074", "東京都" & vbTab & "新宿区" & vbTab & "北新宿",
 "169-0075", "東京都" & vbTab & "新宿区" & vbTab & "高田馬場"
 })
    End Function

    ''' <summary>
    ''' Codes starting 170, in 豊島区. This is by far the largest table, with 71 pairs: the ward-only
    ''' 170-0000, nine ordinary towns, and 61 entries for one building.
    ''' </summary>
    Private Function yubinListProc170(iCode As String) As String
        ' Codes 170-6001 to 170-6060 map one-to-one to floor numbers written in full-width digits
        ' inside the town field, so 170-6023 gives a town ending in ２３階. 170-6090 carries the
        ' building name with no floor. The floor text is separated by a full-width space rather
        ' than a tab, so it stays inside the third field instead of becoming a fourth.
        Return yubinSub(iCode, New String() {
 "170-0000", "東京都" & vbTab & "豊島区" & vbTab,
 "170-0001", "東京都" & vbTab & "豊島区" & vbTab & "西巣鴨",
 "170-0002", "東京都" & vbTab & "豊島区" & vbTab & "巣鴨",
 "170-0003", "東京都" & vbTab & "豊島区" & vbTab & "駒込",
 "170-0004", "東京都" & vbTab & "豊島区" & vbTab & "北大塚",
 "170-0005", "東京都" & vbTab & "豊島区" & vbTab & "南大塚",
 "170-0011", "東京都" & vbTab & "豊島区" & vbTab & "池袋本町",
 "170-0012", "東京都" & vbTab & "豊島区" & vbTab & "上池袋",
 "170-0013", "東京都" & vbTab & "豊島区" & vbTab & "東池袋",
 "170-0014", "東京都" & vbTab & "豊島区" & vbTab & "池袋",
 "170-6001", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　１階",
 "170-6002", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　２階",
 "170-6003", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　３階",
 "170-6004", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　４階",
 "170-6005", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　５階",
 "170-6006", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　６階",
 "170-6007", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　７階",
 "170-6008", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　８階",
 "170-6009", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　９階",
 "170-6010", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　１０階",
 "170-6011", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　１１階",
 "170-6012", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　１２階",
 "170-6013", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　１３階",
 "170-6014", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　１４階",
 "170-6015", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　１５階",
 "170-6016", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　１６階",
 "170-6017", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　１７階",
 "170-6018", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　１８階",
 "170-6019", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　１９階",
 "170-6020", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　２０階",
 "170-6021", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　２１階",
 "170-6022", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　２２階",
 "170-6023", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　２３階",
 "170-6024", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　２４階",
 "170-6025", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　２５階",
 "170-6026", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　２６階",
 "170-6027", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　２７階",
 "170-6028", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　２８階",
 "170-6029", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　２９階",
 "170-6030", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　３０階",
 "170-6031", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　３１階",
 "170-6032", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　３２階",
 "170-6033", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　３３階",
 "170-6034", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　３４階",
 "170-6035", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　３５階",
 "170-6036", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　３６階",
 "170-6037", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　３７階",
 "170-6038", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　３８階",
 "170-6039", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　３９階",
 "170-6040", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　４０階",
 "170-6041", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　４１階",
 "170-6042", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　４２階",
 "170-6043", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　４３階",
 "170-6044", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　４４階",
 "170-6045", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　４５階",
 "170-6046", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　４６階",
 "170-6047", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　４７階",
 "170-6048", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　４８階",
 "170-6049", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　４９階",
 "170-6050", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　５０階",
 "170-6051", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　５１階",
 "170-6052", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　５２階",
 "170-6053", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　５３階",
 "170-6054", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　５４階",
 "170-6055", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　５５階",
 "170-6056", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　５６階",
 "170-6057", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　５７階",
 "170-6058", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　５８階",
 "170-6059", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　５９階",
 "170-6060", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０　６０階",
 "170-6090", "東京都" & vbTab & "豊島区" & vbTab & "東池袋サンシャイン６０"
 })
    End Function

    ''' <summary>
    ''' Codes starting 171, in 豊島区. 171-0014 has the same town text, 池袋, as 170-0014, so one town
    ''' appears under two codes held by two different functions.
    ''' </summary>
    Private Function yubinListProc171(iCode As String) As String
        ' Twelve pairs, 24 elements, from 171-0014 to 171-0052, in ascending order like every
        ' other table here.
        Return yubinSub(iCode, New String() {
 "171-0014", "東京都" & vbTab & "豊島区" & vbTab & "池袋",
 "171-0021", "東京都" & vbTab & "豊島区" & vbTab & "西池袋",
 "171-0022", "東京都" & vbTab & "豊島区" & vbTab & "南池袋",
 "171-0031", "東京都" & vbTab & "豊島区" & vbTab & "目白",
 "171-0032", "東京都" & vbTab & "豊島区" & vbTab & "雑司が谷",
 "171-0033", "東京都" & vbTab & "豊島区" & vbTab & "高田",
 "171-0041", "東京都" & vbTab & "豊島区" & vbTab & "千川",
 "171-0042", "東京都" & vbTab & "豊島区" & vbTab & "高松",
 "171-0043", "東京都" & vbTab & "豊島区" & vbTab & "要町",
 "171-0044", "東京都" & vbTab & "豊島区" & vbTab & "千早",
 "171-0051", "東京都" & vbTab & "豊島区" & vbTab & "長崎",
 "171-0052", "東京都" & vbTab & "豊島区" & vbTab & "南長崎"
 })
    End Function

    ''' <summary>
    ''' Codes starting 173, in 板橋区, with 25 pairs from 173-0001 to 173-0037. The town 大和町 also
    ''' appears under 165-0034 in 中野区, so the town field alone does not identify a single entry.
    ''' </summary>
    Private Function yubinListProc173(iCode As String) As String
        Return yubinSub(iCode, New String() {
 "173-0001", "東京都" & vbTab & "板橋区" & vbTab & "本町",
 "173-0002", "東京都" & vbTab & "板橋区" & vbTab & "稲荷台",
 "173-0003", "東京都" & vbTab & "板橋区" & vbTab & "加賀",
 "173-0004", "東京都" & vbTab & "板橋区" & vbTab & "板橋",
 "173-0005", "東京都" & vbTab & "板橋区" & vbTab & "仲宿",
 "173-0011", "東京都" & vbTab & "板橋区" & vbTab & "双葉町",
 "173-0012", "東京都" & vbTab & "板橋区" & vbTab & "大和町",
 "173-0013", "東京都" & vbTab & "板橋区" & vbTab & "氷川町",
 "173-0014", "東京都" & vbTab & "板橋区" & vbTab & "大山東町",
 "173-0015", "東京都" & vbTab & "板橋区" & vbTab & "栄町",
 "173-0016", "東京都" & vbTab & "板橋区" & vbTab & "中板橋",
 "173-0021", "東京都" & vbTab & "板橋区" & vbTab & "弥生町",
 "173-0022", "東京都" & vbTab & "板橋区" & vbTab & "仲町",
 "173-0023", "東京都" & vbTab & "板橋区" & vbTab & "大山町",
 "173-0024", "東京都" & vbTab & "板橋区" & vbTab & "大山金井町",
 "173-0025", "東京都" & vbTab & "板橋区" & vbTab & "熊野町",
 "173-0026", "東京都" & vbTab & "板橋区" & vbTab & "中丸町",
 "173-0027", "東京都" & vbTab & "板橋区" & vbTab & "南町",
 "173-0031", "東京都" & vbTab & "板橋区" & vbTab & "大谷口北町",
 "173-0032", "東京都" & vbTab & "板橋区" & vbTab & "大谷口上町",
 "173-0033", "東京都" & vbTab & "板橋区" & vbTab & "大山西町",
 "173-0034", "東京都" & vbTab & "板橋区" & vbTab & "幸町",
 "173-0035", "東京都" & vbTab & "板橋区" & vbTab & "大谷口",
 "173-0036", "東京都" & vbTab & "板橋区" & vbTab & "向原",
 "173-0037", "東京都" & vbTab & "板橋区" & vbTab & "小茂根"
 })
    End Function

    ''' <summary>
    ''' Codes starting 174, in 板橋区, led by the ward-only 174-0000 entry whose value ends in a tab
    ''' and has an empty town field.
    ''' </summary>
    Private Function yubinListProc174(iCode As String) As String
        Return yubinSub(iCode, New String() {
 "174-0000", "東京都" & vbTab & "板橋区" & vbTab,
 "174-0041", "東京都" & vbTab & "板橋区" & vbTab & "舟渡",
 "174-0042", "東京都" & vbTab & "板橋区" & vbTab & "東坂下",
 "174-0043", "東京都" & vbTab & "板橋区" & vbTab & "坂下",
 "174-0044", "東京都" & vbTab & "板橋区" & vbTab & "相生町",
 "174-0045", "東京都" & vbTab & "板橋区" & vbTab & "西台",
 "174-0046", "東京都" & vbTab & "板橋区" & vbTab & "蓮根",
 "174-0051", "東京都" & vbTab & "板橋区" & vbTab & "小豆沢",
 "174-0052", "東京都" & vbTab & "板橋区" & vbTab & "蓮沼町",
 "174-0053", "東京都" & vbTab & "板橋区" & vbTab & "清水町",
 "174-0054", "東京都" & vbTab & "板橋区" & vbTab & "宮本町",
 "174-0055", "東京都" & vbTab & "板橋区" & vbTab & "泉町",
 "174-0056", "東京都" & vbTab & "板橋区" & vbTab & "志村",
 "174-0061", "東京都" & vbTab & "板橋区" & vbTab & "大原町",
 "174-0062", "東京都" & vbTab & "板橋区" & vbTab & "富士見町",
 "174-0063", "東京都" & vbTab & "板橋区" & vbTab & "前野町",
 "174-0064", "東京都" & vbTab & "板橋区" & vbTab & "中台",
 "174-0065", "東京都" & vbTab & "板橋区" & vbTab & "若木",
 "174-0071", "東京都" & vbTab & "板橋区" & vbTab & "常盤台",
 "174-0072", "東京都" & vbTab & "板橋区" & vbTab & "南常盤台",
 "174-0073", "東京都" & vbTab & "板橋区" & vbTab & "東山町",
 "174-0074", "東京都" & vbTab & "板橋区" & vbTab & "東新町",
 "174-0075", "東京都" & vbTab & "板橋区" & vbTab & "桜川",
 "174-0076", "東京都" & vbTab & "板橋区" & vbTab & "上板橋"
 })
    End Function

    ''' <summary>
    ''' Codes starting 175, still in 板橋区. 175-0045 repeats the town 西台 found at 174-0045, so that
    ''' town appears in both this table and the one before it.
    ''' </summary>
    Private Function yubinListProc175(iCode As String) As String
        Return yubinSub(iCode, New String() {
 "175-0045", "東京都" & vbTab & "板橋区" & vbTab & "西台",
 "175-0081", "東京都" & vbTab & "板橋区" & vbTab & "新河岸",
 "175-0082", "東京都" & vbTab & "板橋区" & vbTab & "高島平",
 "175-0083", "東京都" & vbTab & "板橋区" & vbTab & "徳丸",
 "175-0084", "東京都" & vbTab & "板橋区" & vbTab & "四葉",
 "175-0085", "東京都" & vbTab & "板橋区" & vbTab & "大門",
 "175-0091", "東京都" & vbTab & "板橋区" & vbTab & "三園",
 "175-0092", "東京都" & vbTab & "板橋区" & vbTab & "赤塚",
 "175-0093", "東京都" & vbTab & "板橋区" & vbTab & "赤塚新町",
 "175-0094", "東京都" & vbTab & "板橋区" & vbTab & "成増"
 })
    End Function

    ''' <summary>
    ''' Codes starting 176, in 練馬区, with a ward-only 176-0000 entry. 練馬区 continues through the 177,
    ''' 178 and 179 tables.
    ''' </summary>
    Private Function yubinListProc176(iCode As String) As String
        Return yubinSub(iCode, New String() {
 "176-0000", "東京都" & vbTab & "練馬区" & vbTab,
 "176-0001", "東京都" & vbTab & "練馬区" & vbTab & "練馬",
 "176-0002", "東京都" & vbTab & "練馬区" & vbTab & "桜台",
 "176-0003", "東京都" & vbTab & "練馬区" & vbTab & "羽沢",
 "176-0004", "東京都" & vbTab & "練馬区" & vbTab & "小竹町",
 "176-0005", "東京都" & vbTab & "練馬区" & vbTab & "旭丘",
 "176-0006", "東京都" & vbTab & "練馬区" & vbTab & "栄町",
 "176-0011", "東京都" & vbTab & "練馬区" & vbTab & "豊玉上",
 "176-0012", "東京都" & vbTab & "練馬区" & vbTab & "豊玉北",
 "176-0013", "東京都" & vbTab & "練馬区" & vbTab & "豊玉中",
 "176-0014", "東京都" & vbTab & "練馬区" & vbTab & "豊玉南",
 "176-0021", "東京都" & vbTab & "練馬区" & vbTab & "貫井",
 "176-0022", "東京都" & vbTab & "練馬区" & vbTab & "向山",
 "176-0023", "東京都" & vbTab & "練馬区" & vbTab & "中村北",
 "176-0024", "東京都" & vbTab & "練馬区" & vbTab & "中村",
 "176-0025", "東京都" & vbTab & "練馬区" & vbTab & "中村南"
 })
    End Function

    ''' <summary>
    ''' Codes starting 177, in 練馬区. There are 14 pairs from 177-0031 to 177-0054, none of them
    ''' ward-only.
    ''' </summary>
    Private Function yubinListProc177(iCode As String) As String
        Return yubinSub(iCode, New String() {
 "177-0031", "東京都" & vbTab & "練馬区" & vbTab & "三原台",
 "177-0032", "東京都" & vbTab & "練馬区" & vbTab & "谷原",
 "177-0033", "東京都" & vbTab & "練馬区" & vbTab & "高野台",
 "177-0034", "東京都" & vbTab & "練馬区" & vbTab & "富士見台",
 "177-0035", "東京都" & vbTab & "練馬区" & vbTab & "南田中",
 "177-0041", "東京都" & vbTab & "練馬区" & vbTab & "石神井町",
 "177-0042", "東京都" & vbTab & "練馬区" & vbTab & "下石神井",
 "177-0043", "東京都" & vbTab & "練馬区" & vbTab & "上石神井南町",
 "177-0044", "東京都" & vbTab & "練馬区" & vbTab & "上石神井",
 "177-0045", "東京都" & vbTab & "練馬区" & vbTab & "石神井台",
 "177-0051", "東京都" & vbTab & "練馬区" & vbTab & "関町北",
 "177-0052", "東京都" & vbTab & "練馬区" & vbTab & "関町東",
 "177-0053", "東京都" & vbTab & "練馬区" & vbTab & "関町南",
 "177-0054", "東京都" & vbTab & "練馬区" & vbTab & "立野町"
 })
    End Function

    ''' <summary>
    ''' Codes starting 178, in 練馬区. This is the shortest table here, with six pairs from 178-0061 to
    ''' 178-0066.
    ''' </summary>
    Private Function yubinListProc178(iCode As String) As String
        Return yubinSub(iCode, New String() {
 "178-0061", "東京都" & vbTab & "練馬区" & vbTab & "大泉学園町",
 "178-0062", "東京都" & vbTab & "練馬区" & vbTab & "大泉町",
 "178-0063", "東京都" & vbTab & "練馬区" & vbTab & "東大泉",
 "178-0064", "東京都" & vbTab & "練馬区" & vbTab & "南大泉",
 "178-0065", "東京都" & vbTab & "練馬区" & vbTab & "西大泉",
 "178-0066", "東京都" & vbTab & "練馬区" & vbTab & "西大泉町"
 })
    End Function

    ''' <summary>
    ''' Codes starting 179, in 練馬区. 179-0075 has the town text 高松, the same as 171-0042 in 豊島区, so
    ''' matching on the town field alone would not give a single entry.
    ''' </summary>
    Private Function yubinListProc179(iCode As String) As String
        Return yubinSub(iCode, New String() {
 "179-0071", "東京都" & vbTab & "練馬区" & vbTab & "旭町",
 "179-0072", "東京都" & vbTab & "練馬区" & vbTab & "光が丘",
 "179-0073", "東京都" & vbTab & "練馬区" & vbTab & "田柄",
 "179-0074", "東京都" & vbTab & "練馬区" & vbTab & "春日町",
 "179-0075", "東京都" & vbTab & "練馬区" & vbTab & "高松",
 "179-0076", "東京都" & vbTab & "練馬区" & vbTab & "土支田",
 "179-0081", "東京都" & vbTab & "練馬区" & vbTab & "北町",
 "179-0082", "東京都" & vbTab & "練馬区" & vbTab & "錦",
 "179-0083", "東京都" & vbTab & "練馬区" & vbTab & "平和台",
 "179-0084", "東京都" & vbTab & "練馬区" & vbTab & "氷川台",
 "179-0085", "東京都" & vbTab & "練馬区" & vbTab & "早宮"
 })
    End Function

    ''' <summary>
    ''' Codes starting 180. This is the first table here whose middle field is a city, 武蔵野市, rather
    ''' than a ward; the three-field tab layout is the same.
    ''' </summary>
    Private Function yubinListProc180(iCode As String) As String
        ' Fourteen pairs led by 180-0000, whose value ends in a tab, so its town field is empty
        ' just like the ward-level -0000 entries.
        Return yubinSub(iCode, New String() {
 "180-0000", "東京都" & vbTab & "武蔵野市" & vbTab,
 "180-0001", "東京都" & vbTab & "武蔵野市" & vbTab & "吉祥寺北町",
 "180-0002", "東京都" & vbTab & "武蔵野市" & vbTab & "吉祥寺東町",
 "180-0003", "東京都" & vbTab & "武蔵野市" & vbTab & "吉祥寺南町",
 "180-0004", "東京都" & vbTab & "武蔵野市" & vbTab & "吉祥寺本町",
 "180-0005", "東京都" & vbTab & "武蔵野市" & vbTab & "御殿山",
 "180-0006", "東京都" & vbTab & "武蔵野市" & vbTab & "中町",
 "180-0011", "東京都" & vbTab & "武蔵野市" & vbTab & "八幡町",
 "180-0012", "東京都" & vbTab & "武蔵野市" & vbTab & "緑町",
 "180-0013", "東京都" & vbTab & "武蔵野市" & vbTab & "西久保",
 "180-0014", "東京都" & vbTab & "武蔵野市" & vbTab & "関前",
 "180-0021", "東京都" & vbTab & "武蔵野市" & vbTab & "桜堤",
 "180-0022", "東京都" & vbTab & "武蔵野市" & vbTab & "境",
 "180-0023", "東京都" & vbTab & "武蔵野市" & vbTab & "境南町"
 })
    End Function

    ''' <summary>
    ''' Codes starting 181, in 三鷹市, again led by a -0000 entry that holds only the prefecture and
    ''' city.
    ''' </summary>
    Private Function yubinListProc181(iCode As String) As String
        ' Worked example: 181-0016 is the twelfth code, at index 22 with its address at 23. Split
        ' on vbTab, that address gives 東京都, 三鷹市 and 深大寺.
        Return yubinSub(iCode, New String() {
 "181-0000", "東京都" & vbTab & "三鷹市" & vbTab,
 "181-0001", "東京都" & vbTab & "三鷹市" & vbTab & "井の頭",
 "181-0002", "東京都" & vbTab & "三鷹市" & vbTab & "牟礼",
 "181-0003", "東京都" & vbTab & "三鷹市" & vbTab & "北野",
 "181-0004", "東京都" & vbTab & "三鷹市" & vbTab & "新川",
 "181-0005", "東京都" & vbTab & "三鷹市" & vbTab & "中原",
 "181-0011", "東京都" & vbTab & "三鷹市" & vbTab & "井口",
 "181-0012", "東京都" & vbTab & "三鷹市" & vbTab & "上連雀",
 "181-0013", "東京都" & vbTab & "三鷹市" & vbTab & "下連雀",
 "181-0014", "東京都" & vbTab & "三鷹市" & vbTab & "野崎",
 "181-0015", "東京都" & vbTab & "三鷹市" & vbTab & "大沢",
 "181-0016", "東京都" & vbTab & "三鷹市" & vbTab & "深大寺"
 })
    End Function

End Class
