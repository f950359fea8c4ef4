' Holds three lookup tables, one for each three-digit code prefix, each built inside a private
' function whose name carries that prefix. Each function fills a local string array with pairs.
' The even index holds a seven-digit code in NNN-NNNN form, and the following odd index holds
' prefecture, ward and town joined by tab characters. The function then hands the requested code
' and the whole array to yubinSub and returns whatever yubinSub returns, without inspecting iCode
' itself. Nothing is cached or shared between calls: every call rebuilds its array from literals,
' so the functions can be called in any order.
Partial Public Class fc郵便番号辞書



    ''' <summary>
    ''' Covers the 160 prefix: ordinary town entries, then one high-rise building whose floors each
    ''' have their own code. The array is local, so all 60 pairs are recreated on every lookup.
    ''' </summary>
    Private Function yubinListProc160(ByVal iCode As String) As String
        ' An upper bound of 119 gives 120 slots, exactly 60 code/address pairs (2 × 60 − 1 = 119).
        ' Adding an entry means raising this bound by 2. If the bound is not raised, the new
        ' assignment throws IndexOutOfRangeException; if the bound is left too high, trailing
        ' Nothing slots are passed to yubinSub.
        Dim sData(119) As String

        ' Pair k uses sData(2k) for the code and sData(2k+1) for the address; for example,
        ' 160-0004 is pair k = 4, so it uses slots 8 and 9. This first entry has an empty town
        ' field, so its address string ends with a trailing tab and still has three tab-separated
        ' fields.
        sData(0) = "160-0000" : sData(1) = "東京都" & vbTab & "新宿区" & vbTab & ""
        sData(2) = "160-0001" : sData(3) = "東京都" & vbTab & "新宿区" & vbTab & "片町"
        sData(4) = "160-0002" : sData(5) = "東京都" & vbTab & "新宿区" & vbTab & "坂町"
        sData(6) = "160-0003" : sData(7) = "東京都" & vbTab & "新宿区" & vbTab & "本塩町"
        sData(8) = "160-0004" : sData(9) = "東京都" & vbTab & "新宿区" & vbTab & "四谷"
        sData(10) = "160-0005" : sData(11) = "東京都" & vbTab & "新宿区" & vbTab & "愛住町"
        sData(12) = "160-0006" : sData(13) = "東京都" & vbTab & "新宿区" & vbTab & "舟町"
        sData(14) = "160-0007" : sData(15) = "東京都" & vbTab & "新宿区" & vbTab & "荒木町"
        sData(16) = "160-0008" : sData(17) = "東京都" & vbTab & "新宿区" & vbTab & "三栄町"
        ' Codes jump here from 0008 to 0011; only the listed codes are present, and each appears
        ' once, in ascending order within this table.
        sData(18) = "160-0011" : sData(19) = "東京都" & vbTab & "新宿区" & vbTab & "若葉"
        sData(20) = "160-0012" : sData(21) = "東京都" & vbTab & "新宿区" & vbTab & "南元町"
        sData(22) = "160-0013" : sData(23) = "東京都" & vbTab & "新宿区" & vbTab & "霞ケ丘町"
        sData(24) = "160-0014" : sData(25) = "東京都" & vbTab & "新宿区" & vbTab & "内藤町"
        sData(26) = "160-0015" : sData(27) = "東京都" & vbTab & "新宿区" & vbTab & "大京町"
        sData(28) = "160-0016" : sData(29) = "東京都" & vbTab & "新宿区" & vbTab & "信濃町"
        sData(30) = "160-0017" : sData(31) = "東京都" & vbTab & "新宿区" & vbTab & "左門町"
        sData(32) = "160-0018" : sData(33) = "東京都" & vbTab & "新宿区" & vbTab & "須賀町"
        sData(34) = "160-0021" : sData(35) = "東京都" & vbTab & "新宿区" & vbTab & "歌舞伎町"
        sData(36) = "160-0022" : sData(37) = "東京都" & vbTab & "新宿区" & vbTab & "新宿"
        sData(38) = "160-0023" : sData(39) = "東京都" & vbTab & "新宿区" & vbTab & "西新宿"
        ' From here the town field holds the building name, a full-width space and a floor label
        ' with full-width digits. There is one code per floor, from 6101 (floor 1) to 6139 (floor
        ' 39), and the last two code digits equal the floor number.
        sData(40) = "160-6101" : sData(41) = "東京都" & vbTab & "新宿区" & vbTab & "西新宿住友不動産新宿グランドタワー　１階"
        sData(42) = "160-6102" : sData(43) = "東京都" & vbTab & "新宿区" & vbTab & "西新宿住友不動産新宿グランドタワー　２階"
        sData(44) = "160-6103" : sData(45) = "東京都" & vbTab & "新宿区" & vbTab & "西新宿住友不動産新宿グランドタワー　３階"
        sData(46) = "160-6104" : sData(47) = "東京都" & vbTab & "新宿区" & vbTab & "西新宿住友不動産新宿グランドタワー　４階"
        sData(48) = "160-6105" : sData(49) = "東京都" & vbTab & "新宿区" & vbTab & "西新宿住友不動産新宿グランドタワー　５階"
        sData(50) = "160-6106" : sData(51) = "東京都" & vbTab & "新宿区" & vbTab & "西新宿住友不動産新宿グランドタワー　６階"
        sData(52) = "160-6107" : sData(53) = "東京都" & vbTab & "新宿区" & vbTab & "西新宿住友不動産新宿グランドタワー　７階"
        sData(54) = "160-6108" : sData(55) = "東京都" & vbTab & "新宿区" & vbTab & "西新宿住友不動産新宿グランドタワー　８階"
        sData(56) = "160-6109" : sData(57) = "東京都" & vbTab & "新宿区" & vbTab & "西新宿住友不動産新宿グランドタワー　９階"
        sData(58) = "160-6110" : sData(59) = "東京都" & vbTab & "新宿区" & vbTab & "西新宿住友不動産新宿グランドタワー　１０階"
        sData(60) = "160-6111" : sData(61) = "東京都" & vbTab & "新宿区" & vbTab & "西新宿住友不動産新宿グランドタワー　１１階"
        sData(62) = "160-6112" : sData(63) = "東京都" & vbTab & "新宿区" & vbTab & "西新宿住友不動産新宿グランドタワー　１２階"
        sData(64) = "160-6113" : sData(65) = "東京都" & vbTab & "新宿区" & vbTab & "西新宿住友不動産新宿グランドタワー　１３階"
        sData(66) = "160-6114" : sData(67) = "東京都" & vbTab & "新宿区" & vbTab & "西新宿住友不動産新宿グランドタワー　１４階"
        sData(68) = "160-6115" : sData(69) = "東京都" & vbTab & "新宿区" & vbTab & "西新宿住友不動産新宿グランドタワー　１５階"
        sData(70) = "160-6116" : sData(71) = "東京都" & vbTab & "新宿区" & vbTab & "西新宿住友不動産新宿グランドタワー　１６階"
        sData(72) = "160-6117" : sData(73) = "東京都" & vbTab & "新宿区" & vbTab & "西新宿住友不動産新宿グランドタワー　１７階"
        sData(74) = "160-6118" : sData(75) = "東京都" & vbTab & "新宿区" & vbTab & "西新宿住友不動産新宿グランドタワー　１８階"
        sData(76) = "160-6119" : sData(77) = "東京都" & vbTab & "新宿区" & vbTab & "西新宿住友不動産新宿グランドタワー　１９階"
        sData(78) = "160-6120" : sData(79) = "東京都" & vbTab & "新宿区" & vbTab & "西新宿住友不動産新宿グランドタワー　２０階"
        sData(80) = "160-6121" : sData(81) = "東京都" & vbTab & "新宿区" & vbTab & "西新宿住友不動産新宿グランドタワー　２１階"
        sData(82) = "160-6122" : sData(83) = "東京都" & vbTab & "新宿区" & vbTab & "西新宿住友不動産新宿グランドタワー　２２階"
        sData(84) = "160-6123" : sData(85) = "東京都" & vbTab & "新宿区" & vbTab & "西新宿住友不動産新宿グランドタワー　２３階"
        sData(86) = "160-6124" : sData(87) = "東京都" & vbTab & "新宿区" & vbTab & "西新宿住友不動産新宿グランドタワー　２４階"
        sData(88) = "160-6125" : sData(89) = "東京都" & vbTab & "新宿区" & vbTab & "西新宿住友不動産新宿グランドタワー　２５階"
        sData(90) = "160-6126" : sData(91) = "東京都" & vbTab & "新宿区" & vbTab & "西新宿住友不動産新宿グランドタワー　２６階"
        sData(92) = "160-6127" : sData(93) = "東京都" & vbTab & "新宿区" & vbTab & "西新宿住友不動産新宿グランドタワー　２７階"
        sData(94) = "160-6128" : sData(95) = "東京都" & vbTab & "新宿区" & vbTab & "西新宿住友不動産新宿グランドタワー　２８階"
        sData(96) = "160-6129" : sData(97) = "東京都" & vbTab & "新宿区" & vbTab & "西新宿住友不動産新宿グランドタワー　２９階"
        sData(98) = "160-6130" : sData(99) = "東京都" & vbTab & "新宿区" & vbTab & "西新宿住友不動産新宿グランドタワー　３０階"
        sData(100) = "160-6131" : sData(101) = "東京都" & vbTab & "新宿区" & vbTab & "西新宿住友不動産新宿グランドタワー　３１階"
        sData(102) = "160-6132" : sData(103) = "東京都" & vbTab & "新宿区" & vbTab & "西新宿住友不動産新宿グランドタワー　３２階"
        sData(104) = "160-6133" : sData(105) = "東京都" & vbTab & "新宿区" & vbTab & "西新宿住友不動産新宿グランドタワー　３３階"
        sData(106) = "160-6134" : sData(107) = "東京都" & vbTab & "新宿区" & vbTab & "西新宿住友不動産新宿グランドタワー　３４階"
        sData(108) = "160-6135" : sData(109) = "東京都" & vbTab & "新宿区" & vbTab & "西新宿住友不動産新宿グランドタワー　３５階"
        sData(110) = "160-6136" : sData(111) = "東京都" & vbTab & "新宿区" & vbTab & "西新宿住友不動産新宿グランドタワー　３６階"
        sData(112) = "160-6137" : sData(113) = "東京都" & vbTab & "新宿区" & vbTab & "西新宿住友不動産新宿グランドタワー　３７階"
        sData(114) = "160-6138" : sData(115) = "東京都" & vbTab & "新宿区" & vbTab & "西新宿住友不動産新宿グランドタワー　３８階"
        sData(116) = "160-6139" : sData(117) = "東京都" & vbTab & "新宿区" & vbTab & "西新宿住友不動産新宿グランドタワー　３９階"
        ' 6190 is the building's own entry with no floor label, so its town field is the plain
        ' building name. It sits last, at slots 118 and 119, the final pair the bound allows.
        sData(118) = "160-6190" : sData(119) = "東京都" & vbTab & "新宿区" & vbTab & "西新宿住友不動産新宿グランドタワー"
        ' iCode is forwarded unchanged; any matching, formatting or not-found handling is decided
        ' by yubinSub, not here.
        Return yubinSub(iCode, sData)
    End Function


    ''' <summary>
    ''' Smallest of the three tables: five 161 codes, consecutive from 0031 to 0035.
    ''' </summary>
    Private Function yubinListProc161(ByVal iCode As String) As String
        ' A bound of 9 means 10 slots, i.e. 5 pairs; the same 2n − 1 rule applies when entries are
        ' added.
        Dim sData(9) As String

        ' Same layout as the 160 table: the code at the even slot, and tab-joined prefecture, ward
        ' and town at the next odd slot.
        sData(0) = "161-0031" : sData(1) = "東京都" & vbTab & "新宿区" & vbTab & "西落合"
        sData(2) = "161-0032" : sData(3) = "東京都" & vbTab & "新宿区" & vbTab & "中落合"
        sData(4) = "161-0033" : sData(5) = "東京都" & vbTab & "新宿区" & vbTab & "下落合"
        sData(6) = "161-0034" : sData(7) = "東京都" & vbTab & "新宿区" & vbTab & "上落合"
        sData(8) = "161-0035" : sData(9) = "東京都" & vbTab & "新宿区" & vbTab & "中井"
        ' Returns yubinSub's result for the 161 table only; a 160 or 162 code passed here is
        ' matched against these five entries alone.
        Return yubinSub(iCode, sData)
    End Function


    ''' <summary>
    ''' Covers the 162 prefix with 65 entries in two blocks, codes 0041–0067 and 0801–0857, all in
    ''' the same ward.
    ''' </summary>
    Private Function yubinListProc162(ByVal iCode As String) As String
        ' A bound of 129 gives 130 slots, which is 65 pairs; the last pair, 162-0857, lands on
        ' slots 128 and 129.
        Dim sData(129) As String

        sData(0) = "162-0041" : sData(1) = "東京都" & vbTab & "新宿区" & vbTab & "早稲田鶴巻町"
        sData(2) = "162-0042" : sData(3) = "東京都" & vbTab & "新宿区" & vbTab & "早稲田町"
        sData(4) = "162-0043" : sData(5) = "東京都" & vbTab & "新宿区" & vbTab & "早稲田南町"
        sData(6) = "162-0044" : sData(7) = "東京都" & vbTab & "新宿区" & vbTab & "喜久井町"
        sData(8) = "162-0045" : sData(9) = "東京都" & vbTab & "新宿区" & vbTab & "馬場下町"
        sData(10) = "162-0051" : sData(11) = "東京都" & vbTab & "新宿区" & vbTab & "西早稲田"
        sData(12) = "162-0052" : sData(13) = "東京都" & vbTab & "新宿区" & vbTab & "戸山"
        sData(14) = "162-0053" : sData(15) = "東京都" & vbTab & "新宿区" & vbTab & "原町"
        sData(16) = "162-0054" : sData(17) = "東京都" & vbTab & "新宿区" & vbTab & "河田町"
        sData(18) = "162-0055" : sData(19) = "東京都" & vbTab & "新宿区" & vbTab & "余丁町"
        sData(20) = "162-0056" : sData(21) = "東京都" & vbTab & "新宿区" & vbTab & "若松町"
        sData(22) = "162-0061" : sData(23) = "東京都" & vbTab & "新宿区" & vbTab & "市谷柳町"
        sData(24) = "162-0062" : sData(25) = "東京都" & vbTab & "新宿区" & vbTab & "市谷加賀町"
        sData(26) = "162-0063" : sData(27) = "東京都" & vbTab & "新宿区" & vbTab & "市谷薬王寺町"
        sData(28) = "162-0064" : sData(29) = "東京都" & vbTab & "新宿区" & vbTab & "市谷仲之町"
        sData(30) = "162-0065" : sData(31) = "東京都" & vbTab & "新宿区" & vbTab & "住吉町"
        sData(32) = "162-0066" : sData(33) = "東京都" & vbTab & "新宿区" & vbTab & "市谷台町"
        sData(34) = "162-0067" : sData(35) = "東京都" & vbTab & "新宿区" & vbTab & "富久町"
        ' The second block starts here, with numbering jumping from 0067 to 0801. Within it, codes
        ' run in groups that end at 8 and then skip to the next ten: 0808 is followed by 0811, and
        ' 0848 by 0851.
        sData(36) = "162-0801" : sData(37) = "東京都" & vbTab & "新宿区" & vbTab & "山吹町"
        sData(38) = "162-0802" : sData(39) = "東京都" & vbTab & "新宿区" & vbTab & "改代町"
        sData(40) = "162-0803" : sData(41) = "東京都" & vbTab & "新宿区" & vbTab & "赤城下町"
        sData(42) = "162-0804" : sData(43) = "東京都" & vbTab & "新宿区" & vbTab & "中里町"
        sData(44) = "162-0805" : sData(45) = "東京都" & vbTab & "新宿区" & vbTab & "矢来町"
        sData(46) = "162-0806" : sData(47) = "東京都" & vbTab & "新宿区" & vbTab & "榎町"
        sData(48) = "162-0807" : sData(49) = "東京都" & vbTab & "新宿区" & vbTab & "東榎町"
        sData(50) = "162-0808" : sData(51) = "東京都" & vbTab & "新宿区" & vbTab & "天神町"
        sData(52) = "162-0811" : sData(53) = "東京都" & vbTab & "新宿区" & vbTab & "水道町"
        sData(54) = "162-0812" : sData(55) = "東京都" & vbTab & "新宿区" & vbTab & "西五軒町"
        sData(56) = "162-0813" : sData(57) = "東京都" & vbTab & "新宿区" & vbTab & "東五軒町"
        sData(58) = "162-0814" : sData(59) = "東京都" & vbTab & "新宿区" & vbTab & "新小川町"
        sData(60) = "162-0815" : sData(61) = "東京都" & vbTab & "新宿区" & vbTab & "筑土八幡町"
        sData(62) = "162-0816" : sData(63) = "東京都" & vbTab & "新宿区" & vbTab & "白銀町"
        sData(64) = "162-0817" : sData(65) = "東京都" & vbTab & "新宿区" & vbTab & "赤城元町"
        sData(66) = "162-0818" : sData(67) = "東京都" & vbTab & "新宿区" & vbTab & "築地町"
        sData(68) = "162-0821" : sData(69) = "東京都" & vbTab & "新宿区" & vbTab & "津久戸町"
        sData(70) = "162-0822" : sData(71) = "東京都" & vbTab & "新宿区" & vbTab & "下宮比町"
        sData(72) = "162-0823" : sData(73) = "東京都" & vbTab & "新宿区" & vbTab & "神楽河岸"
        sData(74) = "162-0824" : sData(75) = "東京都" & vbTab & "新宿区" & vbTab & "揚場町"
        sData(76) = "162-0825" : sData(77) = "東京都" & vbTab & "新宿区" & vbTab & "神楽坂"
        sData(78) = "162-0826" : sData(79) = "東京都" & vbTab & "新宿区" & vbTab & "市谷船河原町"
        sData(80) = "162-0827" : sData(81) = "東京都" & vbTab & "新宿区" & vbTab & "若宮町"
        sData(82) = "162-0828" : sData(83) = "東京都" & vbTab & "新宿区" & vbTab & "袋町"
        sData(84) = "162-0831" : sData(85) = "東京都" & vbTab & "新宿区" & vbTab & "横寺町"
        sData(86) = "162-0832" : sData(87) = "東京都" & vbTab & "新宿区" & vbTab & "岩戸町"
        sData(88) = "162-0833" : sData(89) = "東京都" & vbTab & "新宿区" & vbTab & "箪笥町"
        sData(90) = "162-0834" : sData(91) = "東京都" & vbTab & "新宿区" & vbTab & "北町"
        sData(92) = "162-0835" : sData(93) = "東京都" & vbTab & "新宿区" & vbTab & "中町"
        sData(94) = "162-0836" : sData(95) = "東京都" & vbTab & "新宿区" & vbTab & "南町"
        sData(96) = "162-0837" : sData(97) = "東京都" & vbTab & "新宿区" & vbTab & "納戸町"
        sData(98) = "162-0838" : sData(99) = "東京都" & vbTab & "新宿区" & vbTab & "細工町"
        sData(100) = "162-0841" : sData(101) = "東京都" & vbTab & "新宿区" & vbTab & "払方町"
        sData(102) = "162-0842" : sData(103) = "東京都" & vbTab & "新宿区" & vbTab & "市谷砂土原町"
        sData(104) = "162-0843" : sData(105) = "東京都" & vbTab & "新宿区" & vbTab & "市谷田町"
        sData(106) = "162-0844" : sData(107) = "東京都" & vbTab & "新宿区" & vbTab & "市谷八幡町"
        sData(108) = "162-0845" : sData(109) = "東京都" & vbTab & "新宿区" & vbTab & "市谷本村町"
        sData(110) = "162-0846" : sData(111) = "東京都" & vbTab & "新宿区" & vbTab & "市谷左内町"
        sData(112) = "162-0847" : sData(113) = "東京都" & vbTab & "新宿区" & vbTab & "市谷長延寺町"
        sData(114) = "162-0848" : sData(115) = "東京都" & vbTab & "新宿区" & vbTab & "市谷鷹匠町"
        sData(116) = "162-0851" : sData(117) = "東京都" & vbTab & "新宿区" & vbTab & "弁天町"
        sData(118) = "162-0852" : sData(119) = "東京都" & vbTab & "新宿区" & vbTab & "南榎町"
        sData(120) = "162-0853" : sData(121) = "東京都" & vbTab & "新宿区" & vbTab & "北山伏町"
        sData(122) = "162-0854" : sData(123) = "東京都" & vbTab & "新宿区" & vbTab & "南山伏町"
        sData(124) = "162-0855" : sData(125) = "東京都" & vbTab & "新宿区" & vbTab & "二十騎町"
        sData(126) = "162-0856" : sData(127) = "東京都" & vbTab & "新宿区" & vbTab & "市谷甲良町"
        sData(128) = "162-0857" : sData(129) = "東京都" & vbTab & "新宿区" & vbTab & "市谷山伏町"
        ' As in the other two functions, the array built above is the only table data yubinSub
        ' receives for this prefix.
        Return yubinSub(iCode, sData)
    End Function


End Class
