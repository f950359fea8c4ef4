' Answers lookups for postal codes that begin with 080 through a single private function in this
' part of a partial class. The function fills a local string array with code and address pairs in
' ascending code order. It then hands that array and the caller's code to yubinSub and returns
' yubinSub's result untouched. No field or other shared state is read or written here, so one call
' does not affect the next. The only order the code needs is inside the function: the array is
' completely filled before yubinSub is called.
Partial Public Class fc郵便番号辞書
    ''' <summary>
    ''' Builds the lookup table for codes starting with 080 as one flat string array. It passes the
    ''' array and iCode to yubinSub and returns whatever yubinSub returns, unchanged. iCode is not
    ''' checked, trimmed or reformatted here, so a null, empty or differently written code reaches
    ''' yubinSub exactly as the caller gave it. The array is local, so the whole table is allocated
    ''' and filled again on every call.
    ''' </summary>
    Private Function yubinListProc080(ByVal iCode As String) As String
        ' LC_ must equal the number of strs assignments below, which is 644: 322 code and address
        ' pairs, two slots each. If a pair is added without raising LC_, the first extra
        ' assignment writes strs(644) and throws IndexOutOfRangeException. If LC_ is raised
        ' without adding entries, the unused trailing slots stay Nothing and are still passed to
        ' yubinSub.
        Const LC_ As Integer = 644
        Dim I As Integer

        ' The declared upper bound is LC_ - 1, which is 643, so the array has exactly LC_ elements
        ' with indices 0 through 643.
        Dim strs(LC_ - 1) As String
        ' Layout: even indices hold a code in the form 080-NNNN, and the odd index right after
        ' holds the address for that code. For example, strs(2) is 080-0010 and strs(3) is the 大通南
        ' address. Adding or removing a single line instead of a whole pair shifts every later
        ' code into an address slot.
        I = 0
        ' Codes run in non-decreasing order from here to the end of the table. A new pair placed
        ' out of sequence breaks that order.
        strs(I) = "080-0000" : I += 1
        ' Addresses are prefecture, city and town joined by vbTab, so each one holds two tabs.
        ' Here the town is empty but the trailing tab is kept. This entry therefore has the same
        ' three-field shape as the named-town entries, with an empty last field.
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab : I += 1
        ' The 帯広市 south run starts here. From 080-0010 to 080-0029, the last two digits minus ten
        ' give the 条 number in the town name. Zero gives 大通南, and 080-0015 gives 5, which matches
        ' 西五条南. The link exists only in these literals; nothing computes a town from a code.
        strs(I) = "080-0010" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "大通南" : I += 1
        strs(I) = "080-0011" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西一条南" : I += 1
        strs(I) = "080-0012" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西二条南" : I += 1
        strs(I) = "080-0013" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西三条南" : I += 1
        strs(I) = "080-0014" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西四条南" : I += 1
        strs(I) = "080-0015" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西五条南" : I += 1
        strs(I) = "080-0016" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西六条南" : I += 1
        strs(I) = "080-0017" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西七条南" : I += 1
        strs(I) = "080-0018" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西八条南" : I += 1
        strs(I) = "080-0019" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西九条南" : I += 1
        ' From 080-0020 the numeral in the town name takes two kanji, starting with 十, so 080-0024
        ' minus ten is 14 and pairs with 西十四条南. The run continues this way up to 080-0029.
        strs(I) = "080-0020" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西十条南" : I += 1
        strs(I) = "080-0021" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西十一条南" : I += 1
        strs(I) = "080-0022" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西十二条南" : I += 1
        strs(I) = "080-0023" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西十三条南" : I += 1
        strs(I) = "080-0024" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西十四条南" : I += 1
        strs(I) = "080-0025" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西十五条南" : I += 1
        strs(I) = "080-0026" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西十六条南" : I += 1
        strs(I) = "080-0027" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西十七条南" : I += 1
        strs(I) = "080-0028" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西十八条南" : I += 1
        strs(I) = "080-0029" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西十九条南" : I += 1
        ' The north run mirrors the south run with an offset of thirty. 080-0030 is 大通北, and
        ' 080-0031 through 080-0048 carry 西一条北 to 西十八条北; for example, 080-0043 minus thirty is 13,
        ' which gives 西十三条北. 西十九条北 has no code in this run, and its only pair is 080-2459 further
        ' down.
        strs(I) = "080-0030" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "大通北" : I += 1
        strs(I) = "080-0031" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西一条北" : I += 1
        strs(I) = "080-0032" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西二条北" : I += 1
        strs(I) = "080-0033" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西三条北" : I += 1
        strs(I) = "080-0034" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西四条北" : I += 1
        strs(I) = "080-0035" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西五条北" : I += 1
        strs(I) = "080-0036" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西六条北" : I += 1
        strs(I) = "080-0037" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西七条北" : I += 1
        strs(I) = "080-0038" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西八条北" : I += 1
        strs(I) = "080-0039" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西九条北" : I += 1
        strs(I) = "080-0040" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西十条北" : I += 1
        strs(I) = "080-0041" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西十一条北" : I += 1
        strs(I) = "080-0042" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西十二条北" : I += 1
        strs(I) = "080-0043" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西十三条北" : I += 1
        strs(I) = "080-0044" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西十四条北" : I += 1
        strs(I) = "080-0045" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西十五条北" : I += 1
        strs(I) = "080-0046" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西十六条北" : I += 1
        strs(I) = "080-0047" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西十七条北" : I += 1
        strs(I) = "080-0048" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西十八条北" : I += 1
        ' Codes jump from 080-0048 to 080-0050, so 080-0049 has no entry in this table.
        strs(I) = "080-0050" : I += 1
        ' 080-0050 through 080-0058 hold nine 帯広市 towns that do not follow the numbered-street
        ' pattern. Each code appears once, and each address keeps the usual prefecture, city and
        ' town fields separated by two tabs.
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "白樺十六条東" : I += 1
        strs(I) = "080-0051" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "白樺十六条西" : I += 1
        strs(I) = "080-0052" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "新町東" : I += 1
        strs(I) = "080-0053" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "新町西" : I += 1
        strs(I) = "080-0054" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "柏林台北町" : I += 1
        strs(I) = "080-0055" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "柏林台東町" : I += 1
        strs(I) = "080-0056" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "柏林台南町" : I += 1
        strs(I) = "080-0057" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "柏林台中町" : I += 1
        strs(I) = "080-0058" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "柏林台西町" : I += 1
        ' Like 080-0000, this entry has an empty town with the trailing tab kept. The same holds
        ' for 080-1200 and 080-1400 further down.
        strs(I) = "080-0100" : I += 1
        ' The city field changes from 帯広市 to 河東郡音更町 at this pair. 帯広市 comes back at 080-0801 and
        ' again at 080-2101, so one city's entries are split across several stretches and the
        ' table is ordered only by code.
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab : I += 1
        strs(I) = "080-0101" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "大通" : I += 1
        strs(I) = "080-0102" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "大通北" : I += 1
        strs(I) = "080-0103" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "元町" : I += 1
        strs(I) = "080-0104" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "新通" : I += 1
        strs(I) = "080-0105" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "新通北" : I += 1
        strs(I) = "080-0106" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "東通" : I += 1
        ' Inside 河東郡音更町 the codes skip ahead. 080-0106 is followed by 080-0111, and 080-0112 is
        ' followed by 080-0121. A skipped number simply has no pair; neighbouring pairs are linked
        ' only by ascending order.
        strs(I) = "080-0111" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "木野大通東" : I += 1
        strs(I) = "080-0112" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "木野東通" : I += 1
        strs(I) = "080-0121" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "柳町北区" : I += 1
        strs(I) = "080-0122" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "柳町仲区" : I += 1
        strs(I) = "080-0123" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "柳町南区" : I += 1
        ' The 宝来 towns use 080-0131 through 080-0146. 080-0140 has no pair, so 080-0139 (宝来西町北) is
        ' followed directly by 080-0141 (宝来北一条). 宝来西町北 sits after 宝来南二条 because the pairs follow
        ' code order, not the order of the town names.
        strs(I) = "080-0131" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "宝来本通" : I += 1
        strs(I) = "080-0132" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "宝来仲町北" : I += 1
        strs(I) = "080-0133" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "宝来東町北" : I += 1
        strs(I) = "080-0134" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "宝来西町南" : I += 1
        strs(I) = "080-0135" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "宝来仲町南" : I += 1
        strs(I) = "080-0136" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "宝来東町南" : I += 1
        strs(I) = "080-0137" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "宝来南一条" : I += 1
        strs(I) = "080-0138" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "宝来南二条" : I += 1
        strs(I) = "080-0139" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "宝来西町北" : I += 1
        strs(I) = "080-0141" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "宝来北一条" : I += 1
        strs(I) = "080-0142" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "宝来北二条" : I += 1
        strs(I) = "080-0143" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "宝来北三条" : I += 1
        strs(I) = "080-0144" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "宝来北四条" : I += 1
        strs(I) = "080-0145" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "宝来北五条" : I += 1
        strs(I) = "080-0146" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "宝来北六条" : I += 1
        ' 東和 stands alone at 080-0151. The next pair is 080-0161, so 080-0152 through 080-0160
        ' have no entry.
        strs(I) = "080-0151" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "東和" : I += 1
        strs(I) = "080-0161" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "ひびき野東町" : I += 1
        strs(I) = "080-0162" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "ひびき野仲町" : I += 1
        strs(I) = "080-0163" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "ひびき野西町" : I += 1
        ' Codes jump from 080-0163 to 080-0261, and nothing in between has an entry.
        strs(I) = "080-0261" : I += 1
        ' The three 十勝川温泉 pairs take 080-0261 to 080-0263. The next code is 080-0271, so 080-0264
        ' through 080-0270 have no entry.
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "十勝川温泉" : I += 1
        strs(I) = "080-0262" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "十勝川温泉北" : I += 1
        strs(I) = "080-0263" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "十勝川温泉南" : I += 1
        ' 080-0271 appears in two consecutive pairs with different towns, as do 080-0272, 080-0566
        ' and 080-0567, while 080-0564 appears three times. A code is therefore not a unique key
        ' in this table. Removing one of these pairs drops that town without any error.
        strs(I) = "080-0271" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "長流枝" : I += 1
        strs(I) = "080-0271" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "長流枝幹線" : I += 1
        strs(I) = "080-0272" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "下士幌" : I += 1
        strs(I) = "080-0272" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "下士幌幹線" : I += 1
        ' After the repeated 080-0271 and 080-0272 pairs, each code again has one town. The run
        ' from 080-0301 to 080-0309 has no gaps.
        strs(I) = "080-0301" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "木野大通西" : I += 1
        strs(I) = "080-0302" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "木野西通" : I += 1
        strs(I) = "080-0303" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "木野公園下町" : I += 1
        strs(I) = "080-0304" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "木野新町" : I += 1
        strs(I) = "080-0305" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "北鈴蘭北" : I += 1
        strs(I) = "080-0306" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "北鈴蘭南" : I += 1
        strs(I) = "080-0307" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "中鈴蘭北" : I += 1
        strs(I) = "080-0308" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "中鈴蘭南" : I += 1
        strs(I) = "080-0309" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "中鈴蘭元町" : I += 1
        strs(I) = "080-0311" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "南鈴蘭北" : I += 1
        strs(I) = "080-0312" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "南鈴蘭南" : I += 1
        strs(I) = "080-0313" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "鈴蘭公園" : I += 1
        strs(I) = "080-0314" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "共栄台西" : I += 1
        strs(I) = "080-0315" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "共栄台東" : I += 1
        strs(I) = "080-0316" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "緑陽台北区" : I += 1
        strs(I) = "080-0317" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "緑陽台仲区" : I += 1
        strs(I) = "080-0318" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "緑陽台南区" : I += 1
        ' Two small gaps fall around here: 080-0319 and 080-0320 are absent before 桜が丘, and
        ' 080-0328 and 080-0329 are absent before 雄飛が丘.
        strs(I) = "080-0321" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "桜が丘" : I += 1
        strs(I) = "080-0322" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "桜が丘西" : I += 1
        strs(I) = "080-0323" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "住吉台" : I += 1
        strs(I) = "080-0324" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "南住吉台" : I += 1
        strs(I) = "080-0325" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "柏寿台" : I += 1
        strs(I) = "080-0326" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "北明台" : I += 1
        strs(I) = "080-0327" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "北陽台" : I += 1
        ' The bare town name 雄飛が丘 at 080-0330 and its 北区, 仲区 and 南区 subdivisions at 080-0331 to
        ' 080-0333 are separate pairs. A subdivision gets its own code and does not reuse the bare
        ' name's code.
        strs(I) = "080-0330" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "雄飛が丘" : I += 1
        strs(I) = "080-0331" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "雄飛が丘北区" : I += 1
        strs(I) = "080-0332" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "雄飛が丘仲区" : I += 1
        strs(I) = "080-0333" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "雄飛が丘南区" : I += 1
        strs(I) = "080-0334" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "緑が丘" : I += 1
        strs(I) = "080-0335" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "希望が丘" : I += 1
        ' 音更 at 080-0341 is a town-level entry inside 河東郡音更町. It is distinct from the area-wide
        ' 080-0100 entry, whose town field is empty.
        strs(I) = "080-0341" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "音更" : I += 1
        strs(I) = "080-0342" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "下音更" : I += 1
        strs(I) = "080-0343" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "東士狩" : I += 1
        strs(I) = "080-0344" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "万年" : I += 1
        strs(I) = "080-0345" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "高倉" : I += 1
        strs(I) = "080-0351" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "然別" : I += 1
        strs(I) = "080-0361" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "すずらん台北町" : I += 1
        strs(I) = "080-0362" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "すずらん台仲町" : I += 1
        strs(I) = "080-0363" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "すずらん台南町" : I += 1
        ' Codes jump from 080-0363 to 080-0561, so nothing between them has an entry. The 駒場 towns
        ' that follow are the last block for 河東郡音更町.
        strs(I) = "080-0561" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "豊田" : I += 1
        strs(I) = "080-0562" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "東音更" : I += 1
        strs(I) = "080-0563" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "駒場平和台" : I += 1
        strs(I) = "080-0564" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "駒場北町" : I += 1
        ' This town and a few others, such as 岩内町第１基線, write their numbers with full-width digits,
        ' while most entries use kanji numerals. Nothing here converts between the two forms, so
        ' the text stays exactly as written.
        strs(I) = "080-0564" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "駒場北１条通" : I += 1
        strs(I) = "080-0564" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "駒場北２条通" : I += 1
        ' 駒場本通 has a single pair at 080-0565. It sits between the three-town 080-0564 group and
        ' the two-town 080-0566 group.
        strs(I) = "080-0565" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "駒場本通" : I += 1
        strs(I) = "080-0566" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "駒場南１条通" : I += 1
        strs(I) = "080-0566" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "駒場南２条通" : I += 1
        strs(I) = "080-0567" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "駒場南３条通" : I += 1
        strs(I) = "080-0567" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "駒場南４条通" : I += 1
        strs(I) = "080-0568" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "駒場東" : I += 1
        ' 080-0569 and 080-0570 have no pair. The bare name 駒場 at 080-0571 comes after its 東
        ' variant at 080-0568, following code order rather than name order.
        strs(I) = "080-0571" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "駒場" : I += 1
        strs(I) = "080-0572" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "駒場並木" : I += 1
        strs(I) = "080-0573" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "駒場南" : I += 1
        strs(I) = "080-0574" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "駒場西" : I += 1
        strs(I) = "080-0575" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "上然別" : I += 1
        strs(I) = "080-0576" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "南中音更" : I += 1
        strs(I) = "080-0577" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "西中音更" : I += 1
        strs(I) = "080-0578" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡音更町" & vbTab & "中音更" : I += 1
        ' Codes jump from 080-0578 to 080-0801, so codes in between have no entry in this table.
        strs(I) = "080-0801" : I += 1
        ' 帯広市 resumes with the east side. 080-0801 through 080-0815 carry 東一条南 through 東十五条南, so
        ' the last two digits give the 条 number; for example, 080-0807 is 東七条南.
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "東一条南" : I += 1
        strs(I) = "080-0802" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "東二条南" : I += 1
        strs(I) = "080-0803" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "東三条南" : I += 1
        strs(I) = "080-0804" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "東四条南" : I += 1
        strs(I) = "080-0805" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "東五条南" : I += 1
        strs(I) = "080-0806" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "東六条南" : I += 1
        strs(I) = "080-0807" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "東七条南" : I += 1
        strs(I) = "080-0808" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "東八条南" : I += 1
        strs(I) = "080-0809" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "東九条南" : I += 1
        strs(I) = "080-0810" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "東十条南" : I += 1
        strs(I) = "080-0811" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "東十一条南" : I += 1
        strs(I) = "080-0812" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "東十二条南" : I += 1
        strs(I) = "080-0813" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "東十三条南" : I += 1
        strs(I) = "080-0814" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "東十四条南" : I += 1
        strs(I) = "080-0815" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "東十五条南" : I += 1
        ' 080-0816 and 080-0817 break the 東 numbering with two named towns. Codes then skip
        ' 080-0818 to 080-0820.
        strs(I) = "080-0816" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "大川町" : I += 1
        strs(I) = "080-0817" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "依田町" : I += 1
        ' The east north side covers only 東一条北 to 東四条北, at 080-0821 to 080-0824. The 西 north run
        ' reaches 西十八条北 in the 080-00xx range.
        strs(I) = "080-0821" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "東一条北" : I += 1
        strs(I) = "080-0822" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "東二条北" : I += 1
        strs(I) = "080-0823" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "東三条北" : I += 1
        strs(I) = "080-0824" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "東四条北" : I += 1
        ' 稲田町 and its variants take 080-0831 to 080-0835, with the bare name last. 空港南町 and 大空町
        ' continue the run without gaps up to 080-0838.
        strs(I) = "080-0831" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "稲田町南" : I += 1
        strs(I) = "080-0832" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "稲田町東" : I += 1
        strs(I) = "080-0833" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "稲田町基線" : I += 1
        strs(I) = "080-0834" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "稲田町西" : I += 1
        strs(I) = "080-0835" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "稲田町" : I += 1
        strs(I) = "080-0836" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "空港南町" : I += 1
        strs(I) = "080-0837" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "空港南町南" : I += 1
        strs(I) = "080-0838" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "大空町" : I += 1
        ' This town writes ケ, while 自由が丘 and the 河東郡音更町 names such as 緑が丘 write が. Both forms are
        ' stored as literal text.
        strs(I) = "080-0841" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "緑ケ丘一条通" : I += 1
        strs(I) = "080-0842" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "緑ケ丘二条通" : I += 1
        strs(I) = "080-0843" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "緑ケ丘三条通" : I += 1
        strs(I) = "080-0844" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "緑ケ丘東通東" : I += 1
        strs(I) = "080-0845" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "緑ケ丘東通西" : I += 1
        strs(I) = "080-0846" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "緑ケ丘" : I += 1
        strs(I) = "080-0847" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "公園東町" : I += 1
        strs(I) = "080-0848" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "自由が丘" : I += 1
        ' 南町東一条 to 南町東五条 use 080-0851 to 080-0855, then 南町南 and the bare 南町 take 080-0856 and
        ' 080-0857.
        strs(I) = "080-0851" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "南町東一条" : I += 1
        strs(I) = "080-0852" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "南町東二条" : I += 1
        strs(I) = "080-0853" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "南町東三条" : I += 1
        strs(I) = "080-0854" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "南町東四条" : I += 1
        strs(I) = "080-0855" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "南町東五条" : I += 1
        strs(I) = "080-0856" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "南町南" : I += 1
        strs(I) = "080-0857" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "南町" : I += 1
        ' 南の森 and 清流 are the last 帯広市 pairs before codes jump to 080-1189. After them the city
        ' field becomes 河東郡士幌町.
        strs(I) = "080-0861" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "南の森東" : I += 1
        strs(I) = "080-0862" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "南の森西" : I += 1
        strs(I) = "080-0871" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "清流東" : I += 1
        strs(I) = "080-0872" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "清流西" : I += 1
        ' Seventeen consecutive pairs share 080-1189, each naming a different town in 河東郡士幌町. The
        ' block ends with the pair at strs(420) and strs(421).
        strs(I) = "080-1189" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "共豊" : I += 1
        strs(I) = "080-1189" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "士幌" : I += 1
        strs(I) = "080-1189" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "東台" : I += 1
        strs(I) = "080-1189" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "富秋" : I += 1
        strs(I) = "080-1189" : I += 1
        ' Thirteen of the seventeen towns that share 080-1189 begin with 中士幌, from here to 中士幌明生
        ' at the end of the block. The other four are 共豊, 士幌, 東台 and 富秋.
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "中士幌" : I += 1
        strs(I) = "080-1189" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "中士幌勝和" : I += 1
        strs(I) = "080-1189" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "中士幌北" : I += 1
        strs(I) = "080-1189" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "中士幌北団地" : I += 1
        strs(I) = "080-1189" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "中士幌共進" : I += 1
        strs(I) = "080-1189" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "中士幌新東団地" : I += 1
        strs(I) = "080-1189" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "中士幌新南" : I += 1
        strs(I) = "080-1189" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "中士幌西" : I += 1
        strs(I) = "080-1189" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "中士幌東団地" : I += 1
        strs(I) = "080-1189" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "中士幌文化" : I += 1
        strs(I) = "080-1189" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "中士幌豊進" : I += 1
        strs(I) = "080-1189" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "中士幌南" : I += 1
        strs(I) = "080-1189" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "中士幌明生" : I += 1
        ' This is the area-wide entry for 河東郡士幌町, with an empty town. It comes after the 080-1189
        ' block, which keeps the codes ascending.
        strs(I) = "080-1200" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab : I += 1
        ' Named 河東郡士幌町 towns start at 080-1201. The gap 080-1205 to 080-1210 follows 松並, and
        ' 080-1218 to 080-1220 are absent after 若葉.
        strs(I) = "080-1201" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "平原第一" : I += 1
        strs(I) = "080-1202" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "平原" : I += 1
        strs(I) = "080-1203" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "いこい" : I += 1
        strs(I) = "080-1204" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "松並" : I += 1
        strs(I) = "080-1211" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "若葉第一" : I += 1
        strs(I) = "080-1212" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "若葉東" : I += 1
        strs(I) = "080-1213" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "新生" : I += 1
        strs(I) = "080-1214" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "本通" : I += 1
        strs(I) = "080-1215" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "仲通" : I += 1
        strs(I) = "080-1216" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "高徳" : I += 1
        strs(I) = "080-1217" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "若葉" : I += 1
        strs(I) = "080-1221" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "互譲" : I += 1
        strs(I) = "080-1222" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "神苑" : I += 1
        strs(I) = "080-1223" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "大通" : I += 1
        strs(I) = "080-1224" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "柏葉" : I += 1
        strs(I) = "080-1225" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "みどり" : I += 1
        strs(I) = "080-1226" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "大通西" : I += 1
        strs(I) = "080-1227" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "中央" : I += 1
        ' 080-1228 to 080-1230 have no pair. 睦 and its 西 and 南 variants take 080-1231 to 080-1233.
        strs(I) = "080-1231" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "睦" : I += 1
        strs(I) = "080-1232" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "睦西" : I += 1
        strs(I) = "080-1233" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "睦南" : I += 1
        strs(I) = "080-1234" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "南団地" : I += 1
        strs(I) = "080-1235" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "緑光" : I += 1
        strs(I) = "080-1236" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "美園" : I += 1
        ' The same 居辺 text spreads across localities. 西居辺北, 西居辺, 下居辺 and 北上居辺 fall under 河東郡士幌町,
        ' while the bare 居辺 appears under 河東郡上士幌町 at 080-1406.
        strs(I) = "080-1241" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "西居辺北" : I += 1
        strs(I) = "080-1242" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "松室" : I += 1
        strs(I) = "080-1243" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "西居辺" : I += 1
        strs(I) = "080-1244" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "柏" : I += 1
        strs(I) = "080-1245" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "共成" : I += 1
        strs(I) = "080-1246" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "士幌北一区" : I += 1
        strs(I) = "080-1247" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "平和" : I += 1
        strs(I) = "080-1248" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "柏野" : I += 1
        strs(I) = "080-1251" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "新盛" : I += 1
        strs(I) = "080-1252" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "豊年" : I += 1
        ' The same town string also appears in the 080-1189 block. One town text is therefore
        ' paired with two different codes in this table.
        strs(I) = "080-1253" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "士幌" : I += 1
        strs(I) = "080-1254" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "士幌南旭区" : I += 1
        strs(I) = "080-1255" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "新光" : I += 1
        strs(I) = "080-1256" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "佐倉" : I += 1
        strs(I) = "080-1257" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "双葉" : I += 1
        ' 080-1258 to 080-1260 have no pair. 西士幌 begins a run that continues up to 080-1267.
        strs(I) = "080-1261" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "西士幌" : I += 1
        strs(I) = "080-1262" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "常盤" : I += 1
        strs(I) = "080-1263" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "吉野" : I += 1
        strs(I) = "080-1264" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "西吉野" : I += 1
        strs(I) = "080-1265" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "新栄" : I += 1
        strs(I) = "080-1266" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "新田" : I += 1
        strs(I) = "080-1267" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "共立" : I += 1
        strs(I) = "080-1271" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "西上" : I += 1
        strs(I) = "080-1272" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "百戸" : I += 1
        ' Here 中音更 belongs to 河東郡士幌町. The same town name appears under 河東郡音更町 at 080-0578, so the
        ' town text alone does not pick out one entry.
        strs(I) = "080-1273" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "中音更" : I += 1
        strs(I) = "080-1274" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "共益" : I += 1
        strs(I) = "080-1275" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "コマクサ" : I += 1
        strs(I) = "080-1276" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "新田第一" : I += 1
        strs(I) = "080-1277" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "新田第二" : I += 1
        strs(I) = "080-1278" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "栄進" : I += 1
        ' After 栄進 at 080-1278, 080-1279 and 080-1280 have no pair. The run then continues from
        ' 080-1281.
        strs(I) = "080-1281" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "朝陽" : I += 1
        strs(I) = "080-1282" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "友愛" : I += 1
        strs(I) = "080-1283" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "高砂" : I += 1
        strs(I) = "080-1284" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "清澄" : I += 1
        strs(I) = "080-1285" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "下居辺" : I += 1
        strs(I) = "080-1286" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "開運" : I += 1
        strs(I) = "080-1287" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "北開" : I += 1
        ' 北上居辺 at 080-1288 is the last 河東郡士幌町 pair. The next code is the area-wide 080-1400, so
        ' 080-1289 through 080-1399 have no entry.
        strs(I) = "080-1288" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡士幌町" & vbTab & "北上居辺" : I += 1
        ' This is the area-wide entry for 河東郡上士幌町, with an empty town and the trailing tab kept,
        ' the same shape as 080-0000.
        strs(I) = "080-1400" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡上士幌町" & vbTab : I += 1
        ' The 河東郡上士幌町 towns run from 080-1401 to 080-1408 with no gaps. Its bare name 上士幌 comes
        ' last, at 080-1408.
        strs(I) = "080-1401" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡上士幌町" & vbTab & "三股" : I += 1
        strs(I) = "080-1402" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡上士幌町" & vbTab & "幌加" : I += 1
        strs(I) = "080-1403" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡上士幌町" & vbTab & "ぬかびら源泉郷" : I += 1
        strs(I) = "080-1404" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡上士幌町" & vbTab & "黒石平" : I += 1
        strs(I) = "080-1405" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡上士幌町" & vbTab & "清水谷" : I += 1
        strs(I) = "080-1406" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡上士幌町" & vbTab & "居辺" : I += 1
        strs(I) = "080-1407" : I += 1
        ' 上音更 belongs to 河東郡上士幌町. It is a different string from 音更, 下音更, 東音更 and 中音更 elsewhere in
        ' the table.
        strs(I) = "北海道" & vbTab & "河東郡上士幌町" & vbTab & "上音更" : I += 1
        strs(I) = "080-1408" : I += 1
        strs(I) = "北海道" & vbTab & "河東郡上士幌町" & vbTab & "上士幌" : I += 1
        ' Codes jump from 080-1408 to 080-2101, and the city switches back to 帯広市 for its third
        ' separate stretch.
        strs(I) = "080-2101" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "清川町" : I += 1
        strs(I) = "080-2102" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "清川町基線" : I += 1
        strs(I) = "080-2103" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "清川町西" : I += 1
        strs(I) = "080-2104" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "清川町東" : I += 1
        strs(I) = "080-2105" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "太平町" : I += 1
        strs(I) = "080-2106" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "美栄町" : I += 1
        ' The 清川町 names are not contiguous. 080-2101 to 080-2104 hold 清川町 and three variants, 太平町
        ' and 美栄町 follow, and 上清川町 plus 清川町仲通 and 清川町本通 resume at 080-2111.
        strs(I) = "080-2111" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "上清川町" : I += 1
        strs(I) = "080-2112" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "上清川町基線" : I += 1
        strs(I) = "080-2113" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "上清川町西" : I += 1
        strs(I) = "080-2114" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "上清川町東" : I += 1
        strs(I) = "080-2115" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "清川町仲通" : I += 1
        strs(I) = "080-2116" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "清川町本通" : I += 1
        strs(I) = "080-2117" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "太平町西" : I += 1
        ' The four 岩内町 pairs take 080-2121 to 080-2124. The next code is 080-2331, so 080-2125
        ' through 080-2330 have no entry.
        strs(I) = "080-2121" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "岩内町" : I += 1
        strs(I) = "080-2122" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "岩内町第１基線" : I += 1
        strs(I) = "080-2123" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "岩内町西" : I += 1
        strs(I) = "080-2124" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "岩内町東" : I += 1
        strs(I) = "080-2331" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "基松町" : I += 1
        strs(I) = "080-2332" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "富士町" : I += 1
        ' 美栄町 also appears at 080-2106, so this town string has two codes.
        strs(I) = "080-2333" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "美栄町" : I += 1
        strs(I) = "080-2334" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "上帯広町" : I += 1
        strs(I) = "080-2335" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "広野町" : I += 1
        strs(I) = "080-2336" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "八千代町" : I += 1
        strs(I) = "080-2337" : I += 1
        ' 拓成町 at 080-2337 is the last pair before codes jump to 080-2459.
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "拓成町" : I += 1
        ' This run and the one at 080-2469 carry 帯広市 towns numbered past those in the 080-00xx
        ' range. Codes 080-2466 to 080-2468 have no entry.
        strs(I) = "080-2459" : I += 1
        ' 西十九条北 appears only here, at 080-2459. The run then climbs one 条 per code, up to 西二十五条北
        ' at 080-2465.
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西十九条北" : I += 1
        strs(I) = "080-2460" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西二十条北" : I += 1
        strs(I) = "080-2461" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西二十一条北" : I += 1
        strs(I) = "080-2462" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西二十二条北" : I += 1
        strs(I) = "080-2463" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西二十三条北" : I += 1
        strs(I) = "080-2464" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西二十四条北" : I += 1
        strs(I) = "080-2465" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西二十五条北" : I += 1
        ' 西十九条南 is already paired with 080-0029, so the same town text appears under two codes.
        strs(I) = "080-2469" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西十九条南" : I += 1
        strs(I) = "080-2470" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西二十条南" : I += 1
        strs(I) = "080-2471" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西二十一条南" : I += 1
        strs(I) = "080-2472" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西二十二条南" : I += 1
        strs(I) = "080-2473" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西二十三条南" : I += 1
        strs(I) = "080-2474" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西二十四条南" : I += 1
        ' 西二十五条南 at 080-2475 closes the south run. The single final pair follows at 080-2476.
        strs(I) = "080-2475" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "西二十五条南" : I += 1
        ' This is the last pair: the code sits at strs(642) and the address at strs(643), the
        ' final slot LC_ allows. 自由が丘 is also paired with 080-0848 above.
        strs(I) = "080-2476" : I += 1
        strs(I) = "北海道" & vbTab & "帯広市" & vbTab & "自由が丘" : I += 1

        ' Every slot is filled at this point as long as LC_ matches the number of assignments, so
        ' yubinSub receives no Nothing elements.
        Return yubinSub(iCode, strs)
    End Function


End Class
