' Hard-coded postal-code tables for the codes beginning 657, 658, 659 and 660, with one private
' function per three-digit prefix. Each function fills a local string array in pairs. An even
' index holds a hyphenated seven-digit code, and the next odd index holds an address: prefecture,
' city or ward, and town joined by tabs. The function then passes its caller's iCode and that
' array to yubinSub and returns yubinSub's string unchanged. The functions share no field or other
' state, and every call builds its array from scratch, so each table can be edited alone as long
' as its pair layout and array bound stay consistent.
Partial Public Class fc郵便番号辞書
    ''' <summary>
    ''' Looks up iCode in the 657 table by building 99 code/address pairs and handing them to
    ''' yubinSub. iCode is not inspected or changed here, so the matching rule, and what happens for
    ''' an empty, Nothing or unknown code, belong to yubinSub. The array is local and is rebuilt on
    ''' every call, which costs 198 string assignments per lookup.
    ''' </summary>
    Private Function yubinListProc657(iCode As String) As String
        ' An upper bound of 197 gives 198 slots, exactly 99 pairs. Pair k uses index 2k for the
        ' code and 2k+1 for the address, so the last pair sits at 196 and 197. Adding one row
        ' means raising the bound by two, to 199, with the new pair at 198 and 199. Writing past
        ' the bound throws IndexOutOfRangeException at run time, and raising the bound without
        ' filling the new slots leaves them as Nothing.
        Dim yubinList(197) As String
        ' The -0000 row carries only prefecture and ward, and the address ends in a tab followed
        ' by an empty string. It still has three tab-separated fields, with the last one empty, so
        ' splitting it on vbTab gives three elements, not two. The colon puts the code assignment
        ' and its address assignment on one line, which keeps each pair visibly together.
        yubinList(000) = "657-0000" : yubinList(001) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & ""
        yubinList(002) = "657-0001" : yubinList(003) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "高羽"
        yubinList(004) = "657-0002" : yubinList(005) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "篠原"
        yubinList(006) = "657-0011" : yubinList(007) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "鶴甲"
        yubinList(008) = "657-0012" : yubinList(009) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "一王山町"
        yubinList(010) = "657-0013" : yubinList(011) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "六甲台町"
        yubinList(012) = "657-0014" : yubinList(013) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "大土平町"
        yubinList(014) = "657-0015" : yubinList(015) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "篠原伯母野山町"
        yubinList(016) = "657-0016" : yubinList(017) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "篠原台"
        yubinList(018) = "657-0017" : yubinList(019) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "大月台"
        yubinList(020) = "657-0018" : yubinList(021) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "水車新田"
        yubinList(022) = "657-0021" : yubinList(023) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "桜ケ丘町"
        yubinList(024) = "657-0022" : yubinList(025) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "土山町"
        yubinList(026) = "657-0023" : yubinList(027) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "高羽町"
        yubinList(028) = "657-0024" : yubinList(029) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "楠丘町"
        yubinList(030) = "657-0025" : yubinList(031) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "高徳町"
        yubinList(032) = "657-0026" : yubinList(033) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "弓木町"
        yubinList(034) = "657-0027" : yubinList(035) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "永手町"
        yubinList(036) = "657-0028" : yubinList(037) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "森後町"
        yubinList(038) = "657-0029" : yubinList(039) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "日尾町"
        yubinList(040) = "657-0031" : yubinList(041) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "大和町"
        yubinList(042) = "657-0032" : yubinList(043) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "中郷町"
        yubinList(044) = "657-0033" : yubinList(045) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "徳井町"
        yubinList(046) = "657-0034" : yubinList(047) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "記田町"
        yubinList(048) = "657-0035" : yubinList(049) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "友田町"
        yubinList(050) = "657-0036" : yubinList(051) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "桜口町"
        yubinList(052) = "657-0037" : yubinList(053) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "備後町"
        yubinList(054) = "657-0038" : yubinList(055) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "深田町"
        yubinList(056) = "657-0041" : yubinList(057) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "琵琶町"
        yubinList(058) = "657-0042" : yubinList(059) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "烏帽子町"
        yubinList(060) = "657-0043" : yubinList(061) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "大石東町"
        yubinList(062) = "657-0044" : yubinList(063) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "鹿ノ下通"
        yubinList(064) = "657-0045" : yubinList(065) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "下河原通"
        yubinList(066) = "657-0051" : yubinList(067) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "八幡町"
        yubinList(068) = "657-0052" : yubinList(069) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "神前町"
        yubinList(070) = "657-0053" : yubinList(071) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "六甲町"
        yubinList(072) = "657-0054" : yubinList(073) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "稗原町"
        yubinList(074) = "657-0055" : yubinList(075) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "上河原通"
        yubinList(076) = "657-0056" : yubinList(077) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "千旦通"
        yubinList(078) = "657-0057" : yubinList(079) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "神ノ木通"
        yubinList(080) = "657-0058" : yubinList(081) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "将軍通"
        yubinList(082) = "657-0059" : yubinList(083) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "篠原南町"
        yubinList(084) = "657-0061" : yubinList(085) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "赤松町"
        yubinList(086) = "657-0062" : yubinList(087) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "寺口町"
        yubinList(088) = "657-0063" : yubinList(089) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "曾和町"
        yubinList(090) = "657-0064" : yubinList(091) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "山田町"
        yubinList(092) = "657-0065" : yubinList(093) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "宮山町"
        yubinList(094) = "657-0066" : yubinList(095) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "篠原中町"
        yubinList(096) = "657-0067" : yubinList(097) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "篠原本町"
        yubinList(098) = "657-0068" : yubinList(099) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "篠原北町"
        ' The codes jump here from the 00xx block to the 01xx block, so a code such as 657-0070
        ' has no pair in this array.
        yubinList(100) = "657-0101" : yubinList(101) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "六甲山町"
        yubinList(102) = "657-0102" : yubinList(103) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "畑原ノタ山"
        yubinList(104) = "657-0103" : yubinList(105) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "上野小屋場"
        ' 657-0103 appears twice, at indices 104 and 106, each with a different town name. Both
        ' are stored as separate pairs, so which of them a lookup yields, or whether both are
        ' used, is decided by how yubinSub walks the array.
        yubinList(106) = "657-0103" : yubinList(107) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "上野三ノ休原"
        yubinList(108) = "657-0104" : yubinList(109) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "摩耶山"
        yubinList(110) = "657-0105" : yubinList(111) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "摩耶山町"
        ' This row's ward field names a different ward from the rows around it. Rows are grouped
        ' by the first three digits of the code, not by ward, so this row belongs in the 657
        ' table. Moving it to the 658 function would also need both bounds adjusted by two.
        yubinList(112) = "657-0111" : yubinList(113) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "本山町森"
        ' Nothing lies between 657-0111 and 657-0801, so a code such as 657-0500 has no pair here.
        ' Entries run in ascending code order; keeping that order when inserting keeps the layout
        ' the same as in every other table.
        yubinList(114) = "657-0801" : yubinList(115) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "五毛"
        yubinList(116) = "657-0802" : yubinList(117) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "原田"
        yubinList(118) = "657-0803" : yubinList(119) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "岩屋"
        yubinList(120) = "657-0804" : yubinList(121) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "城の下通"
        yubinList(122) = "657-0805" : yubinList(123) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "青谷町"
        yubinList(124) = "657-0811" : yubinList(125) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "長峰台"
        yubinList(126) = "657-0812" : yubinList(127) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "箕岡通"
        yubinList(128) = "657-0813" : yubinList(129) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "高尾通"
        yubinList(130) = "657-0814" : yubinList(131) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "五毛通"
        yubinList(132) = "657-0815" : yubinList(133) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "薬師通"
        yubinList(134) = "657-0816" : yubinList(135) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "国玉通"
        yubinList(136) = "657-0817" : yubinList(137) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "上野通"
        yubinList(138) = "657-0821" : yubinList(139) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "赤坂通"
        yubinList(140) = "657-0822" : yubinList(141) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "畑原通"
        yubinList(142) = "657-0823" : yubinList(143) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "天城通"
        yubinList(144) = "657-0824" : yubinList(145) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "福住通"
        yubinList(146) = "657-0825" : yubinList(147) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "中原通"
        yubinList(148) = "657-0826" : yubinList(149) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "倉石通"
        yubinList(150) = "657-0831" : yubinList(151) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "水道筋"
        yubinList(152) = "657-0832" : yubinList(153) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "岸地通"
        yubinList(154) = "657-0833" : yubinList(155) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "大内通"
        yubinList(156) = "657-0834" : yubinList(157) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "泉通"
        yubinList(158) = "657-0835" : yubinList(159) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "灘北通"
        yubinList(160) = "657-0836" : yubinList(161) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "城内通"
        yubinList(162) = "657-0837" : yubinList(163) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "原田通"
        yubinList(164) = "657-0838" : yubinList(165) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "王子町"
        yubinList(166) = "657-0841" : yubinList(167) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "灘南通"
        yubinList(168) = "657-0842" : yubinList(169) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "船寺通"
        yubinList(170) = "657-0843" : yubinList(171) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "大石北町"
        yubinList(172) = "657-0844" : yubinList(173) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "都通"
        yubinList(174) = "657-0845" : yubinList(175) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "岩屋中町"
        yubinList(176) = "657-0846" : yubinList(177) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "岩屋北町"
        yubinList(178) = "657-0851" : yubinList(179) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "味泥町"
        yubinList(180) = "657-0852" : yubinList(181) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "大石南町"
        yubinList(182) = "657-0853" : yubinList(183) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "灘浜町"
        yubinList(184) = "657-0854" : yubinList(185) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "摩耶埠頭"
        yubinList(186) = "657-0855" : yubinList(187) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "摩耶海岸通"
        yubinList(188) = "657-0856" : yubinList(189) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "岩屋南町"
        yubinList(190) = "657-0861" : yubinList(191) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "新在家北町"
        yubinList(192) = "657-0862" : yubinList(193) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "浜田町"
        yubinList(194) = "657-0863" : yubinList(195) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "灘浜東町"
        ' This final pair fills indices 196 and 197, the last two slots allowed by the bound of
        ' 197. Every element is assigned, so no Nothing entry reaches yubinSub from this table.
        yubinList(196) = "657-0864" : yubinList(197) = "兵庫県" & vbTab & "神戸市灘区" & vbTab & "新在家南町"

        ' Passes the untouched iCode and the filled array to yubinSub and returns its result
        ' without further processing. Any formatting or not-found value therefore comes entirely
        ' from yubinSub.
        Return yubinSub(iCode, yubinList)
    End Function

    ''' <summary>
    ''' Same pattern for codes starting 658: 47 pairs are built on every call and passed with iCode
    ''' to yubinSub. Every address in this table has the same prefecture and ward fields and differs
    ''' only in the town field.
    ''' </summary>
    Private Function yubinListProc658(iCode As String) As String
        ' A bound of 93 means 94 slots, which is 47 pairs, with the last pair at 92 and 93.
        ' Indices in this function use two digits instead of three because the largest is 93.
        ' Leading zeros in an integer literal do not change its value, so 08 is index 8.
        Dim yubinList(93) As String
        ' As in the other tables, the -0000 row ends with an empty town field after the second
        ' tab, so the address still splits into three fields.
        yubinList(00) = "658-0000" : yubinList(01) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & ""
        yubinList(02) = "658-0001" : yubinList(03) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "森北町"
        yubinList(04) = "658-0002" : yubinList(05) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "甲南台"
        yubinList(06) = "658-0003" : yubinList(07) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "本山北町"
        ' Some town fields, like this one, join a town name and a sub-area in a single string with
        ' no separator. Only the two vbTab characters divide fields, so this whole text is the
        ' third field.
        yubinList(08) = "658-0004" : yubinList(09) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "本山町田辺"
        yubinList(10) = "658-0005" : yubinList(11) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "本山町北畑"
        yubinList(12) = "658-0011" : yubinList(13) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "森南町"
        yubinList(14) = "658-0012" : yubinList(15) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "本庄町"
        yubinList(16) = "658-0013" : yubinList(17) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "深江北町"
        yubinList(18) = "658-0014" : yubinList(19) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "北青木"
        yubinList(20) = "658-0015" : yubinList(21) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "本山南町"
        yubinList(22) = "658-0016" : yubinList(23) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "本山中町"
        yubinList(24) = "658-0021" : yubinList(25) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "深江本町"
        yubinList(26) = "658-0022" : yubinList(27) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "深江南町"
        yubinList(28) = "658-0023" : yubinList(29) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "深江浜町"
        yubinList(30) = "658-0024" : yubinList(31) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "魚崎浜町"
        yubinList(32) = "658-0025" : yubinList(33) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "魚崎南町"
        yubinList(34) = "658-0026" : yubinList(35) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "魚崎西町"
        yubinList(36) = "658-0027" : yubinList(37) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "青木"
        ' Three consecutive codes, 0031 to 0033, differ only in the last character of the town
        ' field. Each is its own pair, and the gap between 658-0027 and 658-0031 means codes 0028
        ' to 0030 have no entry.
        yubinList(38) = "658-0031" : yubinList(39) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "向洋町東"
        yubinList(40) = "658-0032" : yubinList(41) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "向洋町中"
        yubinList(42) = "658-0033" : yubinList(43) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "向洋町西"
        yubinList(44) = "658-0041" : yubinList(45) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "住吉南町"
        yubinList(46) = "658-0042" : yubinList(47) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "住吉浜町"
        yubinList(48) = "658-0043" : yubinList(49) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "御影浜町"
        yubinList(50) = "658-0044" : yubinList(51) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "御影塚町"
        yubinList(52) = "658-0045" : yubinList(53) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "御影石町"
        yubinList(54) = "658-0046" : yubinList(55) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "御影本町"
        yubinList(56) = "658-0047" : yubinList(57) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "御影"
        yubinList(58) = "658-0048" : yubinList(59) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "御影郡家"
        yubinList(60) = "658-0051" : yubinList(61) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "住吉本町"
        yubinList(62) = "658-0052" : yubinList(63) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "住吉東町"
        yubinList(64) = "658-0053" : yubinList(65) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "住吉宮町"
        yubinList(66) = "658-0054" : yubinList(67) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "御影中町"
        yubinList(68) = "658-0061" : yubinList(69) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "本山町田中"
        yubinList(70) = "658-0062" : yubinList(71) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "住吉台"
        yubinList(72) = "658-0063" : yubinList(73) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "住吉山手"
        yubinList(74) = "658-0064" : yubinList(75) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "鴨子ケ原"
        yubinList(76) = "658-0065" : yubinList(77) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "御影山手"
        yubinList(78) = "658-0066" : yubinList(79) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "渦森台"
        yubinList(80) = "658-0071" : yubinList(81) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "本山町岡本"
        yubinList(82) = "658-0072" : yubinList(83) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "岡本"
        yubinList(84) = "658-0073" : yubinList(85) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "西岡本"
        yubinList(86) = "658-0081" : yubinList(87) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "田中町"
        yubinList(88) = "658-0082" : yubinList(89) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "魚崎北町"
        yubinList(90) = "658-0083" : yubinList(91) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "魚崎中町"
        ' The last pair sits at indices 92 and 93, matching the bound of 93, so the array has no
        ' unassigned slot.
        yubinList(92) = "658-0084" : yubinList(93) = "兵庫県" & vbTab & "神戸市東灘区" & vbTab & "甲南町"

        ' Hands iCode and the 94-element array to yubinSub and returns its result unchanged,
        ' exactly as the 657 function does.
        Return yubinSub(iCode, yubinList)
    End Function

    ''' <summary>
    ''' Builds the 659 table of 61 pairs and delegates to yubinSub with iCode. Unlike the two Kobe
    ''' tables, the second field here is a city name with no ward, but it still sits between the
    ''' same two tabs, so the three-field shape is unchanged.
    ''' </summary>
    Private Function yubinListProc659(iCode As String) As String
        ' A bound of 121 gives 122 slots, which is 61 pairs, with the last pair at 120 and 121.
        ' The bound always equals twice the pair count minus one: 61 × 2 − 1 = 121.
        Dim yubinList(121) As String
        ' The -0000 row lists only prefecture and city, and the third field is empty after the
        ' trailing tab.
        yubinList(000) = "659-0000" : yubinList(001) = "兵庫県" & vbTab & "芦屋市" & vbTab & ""
        yubinList(002) = "659-0001" : yubinList(003) = "兵庫県" & vbTab & "芦屋市" & vbTab & "剣谷"
        yubinList(004) = "659-0002" : yubinList(005) = "兵庫県" & vbTab & "芦屋市" & vbTab & "奥山"
        yubinList(006) = "659-0003" : yubinList(007) = "兵庫県" & vbTab & "芦屋市" & vbTab & "奥池町"
        yubinList(008) = "659-0004" : yubinList(009) = "兵庫県" & vbTab & "芦屋市" & vbTab & "奥池南町"
        ' Codes step from 659-0004 to 659-0011 here, so 0005 to 0010 have no pair. Gaps like this
        ' recur at each tens boundary in this table.
        yubinList(010) = "659-0011" : yubinList(011) = "兵庫県" & vbTab & "芦屋市" & vbTab & "六麓荘町"
        yubinList(012) = "659-0012" : yubinList(013) = "兵庫県" & vbTab & "芦屋市" & vbTab & "朝日ケ丘町"
        yubinList(014) = "659-0013" : yubinList(015) = "兵庫県" & vbTab & "芦屋市" & vbTab & "岩園町"
        yubinList(016) = "659-0014" : yubinList(017) = "兵庫県" & vbTab & "芦屋市" & vbTab & "翠ケ丘町"
        yubinList(018) = "659-0015" : yubinList(019) = "兵庫県" & vbTab & "芦屋市" & vbTab & "楠町"
        yubinList(020) = "659-0016" : yubinList(021) = "兵庫県" & vbTab & "芦屋市" & vbTab & "親王塚町"
        yubinList(022) = "659-0021" : yubinList(023) = "兵庫県" & vbTab & "芦屋市" & vbTab & "春日町"
        yubinList(024) = "659-0022" : yubinList(025) = "兵庫県" & vbTab & "芦屋市" & vbTab & "打出町"
        yubinList(026) = "659-0023" : yubinList(027) = "兵庫県" & vbTab & "芦屋市" & vbTab & "大東町"
        yubinList(028) = "659-0024" : yubinList(029) = "兵庫県" & vbTab & "芦屋市" & vbTab & "南宮町"
        yubinList(030) = "659-0025" : yubinList(031) = "兵庫県" & vbTab & "芦屋市" & vbTab & "浜町"
        yubinList(032) = "659-0026" : yubinList(033) = "兵庫県" & vbTab & "芦屋市" & vbTab & "西蔵町"
        yubinList(034) = "659-0027" : yubinList(035) = "兵庫県" & vbTab & "芦屋市" & vbTab & "若宮町"
        yubinList(036) = "659-0028" : yubinList(037) = "兵庫県" & vbTab & "芦屋市" & vbTab & "打出小槌町"
        yubinList(038) = "659-0031" : yubinList(039) = "兵庫県" & vbTab & "芦屋市" & vbTab & "新浜町"
        yubinList(040) = "659-0032" : yubinList(041) = "兵庫県" & vbTab & "芦屋市" & vbTab & "浜風町"
        yubinList(042) = "659-0033" : yubinList(043) = "兵庫県" & vbTab & "芦屋市" & vbTab & "高浜町"
        yubinList(044) = "659-0034" : yubinList(045) = "兵庫県" & vbTab & "芦屋市" & vbTab & "陽光町"
        yubinList(046) = "659-0035" : yubinList(047) = "兵庫県" & vbTab & "芦屋市" & vbTab & "海洋町"
        yubinList(048) = "659-0036" : yubinList(049) = "兵庫県" & vbTab & "芦屋市" & vbTab & "涼風町"
        yubinList(050) = "659-0037" : yubinList(051) = "兵庫県" & vbTab & "芦屋市" & vbTab & "南浜町"
        yubinList(052) = "659-0041" : yubinList(053) = "兵庫県" & vbTab & "芦屋市" & vbTab & "若葉町"
        yubinList(054) = "659-0042" : yubinList(055) = "兵庫県" & vbTab & "芦屋市" & vbTab & "緑町"
        yubinList(056) = "659-0043" : yubinList(057) = "兵庫県" & vbTab & "芦屋市" & vbTab & "潮見町"
        yubinList(058) = "659-0051" : yubinList(059) = "兵庫県" & vbTab & "芦屋市" & vbTab & "呉川町"
        yubinList(060) = "659-0052" : yubinList(061) = "兵庫県" & vbTab & "芦屋市" & vbTab & "伊勢町"
        yubinList(062) = "659-0053" : yubinList(063) = "兵庫県" & vbTab & "芦屋市" & vbTab & "松浜町"
        yubinList(064) = "659-0054" : yubinList(065) = "兵庫県" & vbTab & "芦屋市" & vbTab & "浜芦屋町"
        yubinList(066) = "659-0055" : yubinList(067) = "兵庫県" & vbTab & "芦屋市" & vbTab & "竹園町"
        yubinList(068) = "659-0061" : yubinList(069) = "兵庫県" & vbTab & "芦屋市" & vbTab & "上宮川町"
        yubinList(070) = "659-0062" : yubinList(071) = "兵庫県" & vbTab & "芦屋市" & vbTab & "宮塚町"
        yubinList(072) = "659-0063" : yubinList(073) = "兵庫県" & vbTab & "芦屋市" & vbTab & "宮川町"
        yubinList(074) = "659-0064" : yubinList(075) = "兵庫県" & vbTab & "芦屋市" & vbTab & "精道町"
        yubinList(076) = "659-0065" : yubinList(077) = "兵庫県" & vbTab & "芦屋市" & vbTab & "公光町"
        yubinList(078) = "659-0066" : yubinList(079) = "兵庫県" & vbTab & "芦屋市" & vbTab & "大桝町"
        yubinList(080) = "659-0067" : yubinList(081) = "兵庫県" & vbTab & "芦屋市" & vbTab & "茶屋之町"
        yubinList(082) = "659-0068" : yubinList(083) = "兵庫県" & vbTab & "芦屋市" & vbTab & "業平町"
        yubinList(084) = "659-0071" : yubinList(085) = "兵庫県" & vbTab & "芦屋市" & vbTab & "前田町"
        yubinList(086) = "659-0072" : yubinList(087) = "兵庫県" & vbTab & "芦屋市" & vbTab & "川西町"
        yubinList(088) = "659-0073" : yubinList(089) = "兵庫県" & vbTab & "芦屋市" & vbTab & "平田北町"
        yubinList(090) = "659-0074" : yubinList(091) = "兵庫県" & vbTab & "芦屋市" & vbTab & "平田町"
        yubinList(092) = "659-0075" : yubinList(093) = "兵庫県" & vbTab & "芦屋市" & vbTab & "津知町"
        yubinList(094) = "659-0076" : yubinList(095) = "兵庫県" & vbTab & "芦屋市" & vbTab & "清水町"
        ' Town fields vary in form: some end in a suffix and some, like this one, do not. The
        ' fields are plain text, and none of the code here parses their contents.
        yubinList(096) = "659-0081" : yubinList(097) = "兵庫県" & vbTab & "芦屋市" & vbTab & "城山"
        yubinList(098) = "659-0082" : yubinList(099) = "兵庫県" & vbTab & "芦屋市" & vbTab & "山芦屋町"
        yubinList(100) = "659-0083" : yubinList(101) = "兵庫県" & vbTab & "芦屋市" & vbTab & "西山町"
        yubinList(102) = "659-0084" : yubinList(103) = "兵庫県" & vbTab & "芦屋市" & vbTab & "月若町"
        yubinList(104) = "659-0085" : yubinList(105) = "兵庫県" & vbTab & "芦屋市" & vbTab & "西芦屋町"
        yubinList(106) = "659-0086" : yubinList(107) = "兵庫県" & vbTab & "芦屋市" & vbTab & "三条南町"
        yubinList(108) = "659-0087" : yubinList(109) = "兵庫県" & vbTab & "芦屋市" & vbTab & "三条町"
        yubinList(110) = "659-0091" : yubinList(111) = "兵庫県" & vbTab & "芦屋市" & vbTab & "東山町"
        yubinList(112) = "659-0092" : yubinList(113) = "兵庫県" & vbTab & "芦屋市" & vbTab & "大原町"
        yubinList(114) = "659-0093" : yubinList(115) = "兵庫県" & vbTab & "芦屋市" & vbTab & "船戸町"
        yubinList(116) = "659-0094" : yubinList(117) = "兵庫県" & vbTab & "芦屋市" & vbTab & "松ノ内町"
        yubinList(118) = "659-0095" : yubinList(119) = "兵庫県" & vbTab & "芦屋市" & vbTab & "東芦屋町"
        ' 659-0096 at indices 120 and 121 fills the last slot allowed by the bound.
        yubinList(120) = "659-0096" : yubinList(121) = "兵庫県" & vbTab & "芦屋市" & vbTab & "山手町"

        ' Returns yubinSub's result for iCode against this 122-element array without changing it.
        Return yubinSub(iCode, yubinList)
    End Function

    ''' <summary>
    ''' Builds the 660 table of 91 pairs and passes it with iCode to yubinSub, returning the result
    ''' as is. As in the other functions, the array is local, so concurrent or repeated calls each
    ''' get their own copy and never affect each other.
    ''' </summary>
    Private Function yubinListProc660(iCode As String) As String
        ' A bound of 181 gives 182 slots, which is 91 pairs, and 91 × 2 − 1 = 181. Inserting a
        ' pair in the middle means renumbering every index after it by two as well as raising the
        ' bound. Otherwise two assignments land on the same slot and the later one silently
        ' overwrites the earlier.
        Dim yubinList(181) As String
        ' The -0000 row has an empty third field after the trailing tab.
        yubinList(000) = "660-0000" : yubinList(001) = "兵庫県" & vbTab & "尼崎市" & vbTab & ""
        ' The first numbered code in this table is 660-0051, so codes 660-0001 through 660-0050
        ' have no pair in this array.
        yubinList(002) = "660-0051" : yubinList(003) = "兵庫県" & vbTab & "尼崎市" & vbTab & "東七松町"
        yubinList(004) = "660-0052" : yubinList(005) = "兵庫県" & vbTab & "尼崎市" & vbTab & "七松町"
        yubinList(006) = "660-0053" : yubinList(007) = "兵庫県" & vbTab & "尼崎市" & vbTab & "南七松町"
        yubinList(008) = "660-0054" : yubinList(009) = "兵庫県" & vbTab & "尼崎市" & vbTab & "西立花町"
        yubinList(010) = "660-0055" : yubinList(011) = "兵庫県" & vbTab & "尼崎市" & vbTab & "稲葉元町"
        yubinList(012) = "660-0061" : yubinList(013) = "兵庫県" & vbTab & "尼崎市" & vbTab & "蓬川荘園"
        yubinList(014) = "660-0062" : yubinList(015) = "兵庫県" & vbTab & "尼崎市" & vbTab & "浜田町"
        yubinList(016) = "660-0063" : yubinList(017) = "兵庫県" & vbTab & "尼崎市" & vbTab & "大庄北"
        yubinList(018) = "660-0064" : yubinList(019) = "兵庫県" & vbTab & "尼崎市" & vbTab & "稲葉荘"
        yubinList(020) = "660-0071" : yubinList(021) = "兵庫県" & vbTab & "尼崎市" & vbTab & "崇徳院"
        yubinList(022) = "660-0072" : yubinList(023) = "兵庫県" & vbTab & "尼崎市" & vbTab & "大庄川田町"
        yubinList(024) = "660-0073" : yubinList(025) = "兵庫県" & vbTab & "尼崎市" & vbTab & "菜切山町"
        yubinList(026) = "660-0074" : yubinList(027) = "兵庫県" & vbTab & "尼崎市" & vbTab & "琴浦町"
        yubinList(028) = "660-0075" : yubinList(029) = "兵庫県" & vbTab & "尼崎市" & vbTab & "大庄中通"
        yubinList(030) = "660-0076" : yubinList(031) = "兵庫県" & vbTab & "尼崎市" & vbTab & "大島"
        yubinList(032) = "660-0077" : yubinList(033) = "兵庫県" & vbTab & "尼崎市" & vbTab & "大庄西町"
        yubinList(034) = "660-0081" : yubinList(035) = "兵庫県" & vbTab & "尼崎市" & vbTab & "蓬川町"
        yubinList(036) = "660-0082" : yubinList(037) = "兵庫県" & vbTab & "尼崎市" & vbTab & "水明町"
        yubinList(038) = "660-0083" : yubinList(039) = "兵庫県" & vbTab & "尼崎市" & vbTab & "道意町"
        yubinList(040) = "660-0084" : yubinList(041) = "兵庫県" & vbTab & "尼崎市" & vbTab & "武庫川町"
        yubinList(042) = "660-0085" : yubinList(043) = "兵庫県" & vbTab & "尼崎市" & vbTab & "元浜町"
        yubinList(044) = "660-0086" : yubinList(045) = "兵庫県" & vbTab & "尼崎市" & vbTab & "丸島町"
        yubinList(046) = "660-0087" : yubinList(047) = "兵庫県" & vbTab & "尼崎市" & vbTab & "平左衛門町"
        yubinList(048) = "660-0091" : yubinList(049) = "兵庫県" & vbTab & "尼崎市" & vbTab & "中浜町"
        yubinList(050) = "660-0092" : yubinList(051) = "兵庫県" & vbTab & "尼崎市" & vbTab & "鶴町"
        yubinList(052) = "660-0093" : yubinList(053) = "兵庫県" & vbTab & "尼崎市" & vbTab & "西海岸町"
        yubinList(054) = "660-0094" : yubinList(055) = "兵庫県" & vbTab & "尼崎市" & vbTab & "末広町"
        yubinList(056) = "660-0095" : yubinList(057) = "兵庫県" & vbTab & "尼崎市" & vbTab & "大浜町"
        yubinList(058) = "660-0096" : yubinList(059) = "兵庫県" & vbTab & "尼崎市" & vbTab & "扇町"
        ' The codes jump from the 00xx block to the 08xx block, so nothing between 660-0096 and
        ' 660-0801 appears here.
        yubinList(060) = "660-0801" : yubinList(061) = "兵庫県" & vbTab & "尼崎市" & vbTab & "長洲東通"
        yubinList(062) = "660-0802" : yubinList(063) = "兵庫県" & vbTab & "尼崎市" & vbTab & "長洲中通"
        yubinList(064) = "660-0803" : yubinList(065) = "兵庫県" & vbTab & "尼崎市" & vbTab & "長洲本通"
        yubinList(066) = "660-0804" : yubinList(067) = "兵庫県" & vbTab & "尼崎市" & vbTab & "北大物町"
        yubinList(068) = "660-0805" : yubinList(069) = "兵庫県" & vbTab & "尼崎市" & vbTab & "西長洲町"
        yubinList(070) = "660-0806" : yubinList(071) = "兵庫県" & vbTab & "尼崎市" & vbTab & "金楽寺町"
        yubinList(072) = "660-0807" : yubinList(073) = "兵庫県" & vbTab & "尼崎市" & vbTab & "長洲西通"
        yubinList(074) = "660-0808" : yubinList(075) = "兵庫県" & vbTab & "尼崎市" & vbTab & "潮江"
        yubinList(076) = "660-0811" : yubinList(077) = "兵庫県" & vbTab & "尼崎市" & vbTab & "常光寺"
        yubinList(078) = "660-0812" : yubinList(079) = "兵庫県" & vbTab & "尼崎市" & vbTab & "今福"
        yubinList(080) = "660-0813" : yubinList(081) = "兵庫県" & vbTab & "尼崎市" & vbTab & "杭瀬寺島"
        yubinList(082) = "660-0814" : yubinList(083) = "兵庫県" & vbTab & "尼崎市" & vbTab & "杭瀬本町"
        yubinList(084) = "660-0815" : yubinList(085) = "兵庫県" & vbTab & "尼崎市" & vbTab & "杭瀬北新町"
        yubinList(086) = "660-0821" : yubinList(087) = "兵庫県" & vbTab & "尼崎市" & vbTab & "梶ケ島"
        yubinList(088) = "660-0822" : yubinList(089) = "兵庫県" & vbTab & "尼崎市" & vbTab & "杭瀬南新町"
        yubinList(090) = "660-0823" : yubinList(091) = "兵庫県" & vbTab & "尼崎市" & vbTab & "大物町"
        yubinList(092) = "660-0824" : yubinList(093) = "兵庫県" & vbTab & "尼崎市" & vbTab & "東本町"
        yubinList(094) = "660-0825" : yubinList(095) = "兵庫県" & vbTab & "尼崎市" & vbTab & "南城内"
        yubinList(096) = "660-0826" : yubinList(097) = "兵庫県" & vbTab & "尼崎市" & vbTab & "北城内"
        yubinList(098) = "660-0827" : yubinList(099) = "兵庫県" & vbTab & "尼崎市" & vbTab & "西大物町"
        yubinList(100) = "660-0828" : yubinList(101) = "兵庫県" & vbTab & "尼崎市" & vbTab & "東大物町"
        yubinList(102) = "660-0831" : yubinList(103) = "兵庫県" & vbTab & "尼崎市" & vbTab & "東松島町"
        yubinList(104) = "660-0832" : yubinList(105) = "兵庫県" & vbTab & "尼崎市" & vbTab & "東初島町"
        yubinList(106) = "660-0833" : yubinList(107) = "兵庫県" & vbTab & "尼崎市" & vbTab & "南初島町"
        yubinList(108) = "660-0834" : yubinList(109) = "兵庫県" & vbTab & "尼崎市" & vbTab & "北初島町"
        yubinList(110) = "660-0835" : yubinList(111) = "兵庫県" & vbTab & "尼崎市" & vbTab & "東向島東之町"
        ' 660-0836 is skipped between 0835 and 0837, so it has no entry here.
        yubinList(112) = "660-0837" : yubinList(113) = "兵庫県" & vbTab & "尼崎市" & vbTab & "西松島町"
        yubinList(114) = "660-0841" : yubinList(115) = "兵庫県" & vbTab & "尼崎市" & vbTab & "東高洲町"
        yubinList(116) = "660-0842" : yubinList(117) = "兵庫県" & vbTab & "尼崎市" & vbTab & "大高洲町"
        yubinList(118) = "660-0843" : yubinList(119) = "兵庫県" & vbTab & "尼崎市" & vbTab & "東海岸町"
        yubinList(120) = "660-0844" : yubinList(121) = "兵庫県" & vbTab & "尼崎市" & vbTab & "東浜町"
        yubinList(122) = "660-0845" : yubinList(123) = "兵庫県" & vbTab & "尼崎市" & vbTab & "西高洲町"
        yubinList(124) = "660-0846" : yubinList(125) = "兵庫県" & vbTab & "尼崎市" & vbTab & "船出"
        ' Codes run 0851 then 0856 with nothing between them, so 0852 to 0855 are absent from this
        ' table.
        yubinList(126) = "660-0851" : yubinList(127) = "兵庫県" & vbTab & "尼崎市" & vbTab & "中在家町"
        yubinList(128) = "660-0856" : yubinList(129) = "兵庫県" & vbTab & "尼崎市" & vbTab & "東向島西之町"
        yubinList(130) = "660-0857" : yubinList(131) = "兵庫県" & vbTab & "尼崎市" & vbTab & "西向島町"
        yubinList(132) = "660-0858" : yubinList(133) = "兵庫県" & vbTab & "尼崎市" & vbTab & "築地"
        yubinList(134) = "660-0861" : yubinList(135) = "兵庫県" & vbTab & "尼崎市" & vbTab & "御園町"
        yubinList(136) = "660-0862" : yubinList(137) = "兵庫県" & vbTab & "尼崎市" & vbTab & "開明町"
        yubinList(138) = "660-0863" : yubinList(139) = "兵庫県" & vbTab & "尼崎市" & vbTab & "西本町北通"
        yubinList(140) = "660-0864" : yubinList(141) = "兵庫県" & vbTab & "尼崎市" & vbTab & "東桜木町"
        yubinList(142) = "660-0865" : yubinList(143) = "兵庫県" & vbTab & "尼崎市" & vbTab & "西桜木町"
        yubinList(144) = "660-0866" : yubinList(145) = "兵庫県" & vbTab & "尼崎市" & vbTab & "汐町"
        yubinList(146) = "660-0867" : yubinList(147) = "兵庫県" & vbTab & "尼崎市" & vbTab & "寺町"
        yubinList(148) = "660-0868" : yubinList(149) = "兵庫県" & vbTab & "尼崎市" & vbTab & "西御園町"
        yubinList(150) = "660-0871" : yubinList(151) = "兵庫県" & vbTab & "尼崎市" & vbTab & "建家町"
        yubinList(152) = "660-0872" : yubinList(153) = "兵庫県" & vbTab & "尼崎市" & vbTab & "玄番北之町"
        yubinList(154) = "660-0873" : yubinList(155) = "兵庫県" & vbTab & "尼崎市" & vbTab & "玄番南之町"
        yubinList(156) = "660-0874" : yubinList(157) = "兵庫県" & vbTab & "尼崎市" & vbTab & "西本町"
        yubinList(158) = "660-0875" : yubinList(159) = "兵庫県" & vbTab & "尼崎市" & vbTab & "南竹谷町"
        yubinList(160) = "660-0876" : yubinList(161) = "兵庫県" & vbTab & "尼崎市" & vbTab & "竹谷町"
        yubinList(162) = "660-0877" : yubinList(163) = "兵庫県" & vbTab & "尼崎市" & vbTab & "宮内町"
        yubinList(164) = "660-0878" : yubinList(165) = "兵庫県" & vbTab & "尼崎市" & vbTab & "北竹谷町"
        yubinList(166) = "660-0881" : yubinList(167) = "兵庫県" & vbTab & "尼崎市" & vbTab & "昭和通"
        yubinList(168) = "660-0882" : yubinList(169) = "兵庫県" & vbTab & "尼崎市" & vbTab & "昭和南通"
        yubinList(170) = "660-0883" : yubinList(171) = "兵庫県" & vbTab & "尼崎市" & vbTab & "神田北通"
        yubinList(172) = "660-0884" : yubinList(173) = "兵庫県" & vbTab & "尼崎市" & vbTab & "神田中通"
        yubinList(174) = "660-0885" : yubinList(175) = "兵庫県" & vbTab & "尼崎市" & vbTab & "神田南通"
        yubinList(176) = "660-0891" : yubinList(177) = "兵庫県" & vbTab & "尼崎市" & vbTab & "扶桑町"
        yubinList(178) = "660-0892" : yubinList(179) = "兵庫県" & vbTab & "尼崎市" & vbTab & "東難波町"
        ' The last pair uses indices 180 and 181, exactly the bound, so all 182 elements are
        ' assigned before the call below.
        yubinList(180) = "660-0893" : yubinList(181) = "兵庫県" & vbTab & "尼崎市" & vbTab & "西難波町"

        ' Sends iCode and the completed 182-element array to yubinSub and returns its string
        ' unchanged.
        Return yubinSub(iCode, yubinList)
    End Function

End Class
