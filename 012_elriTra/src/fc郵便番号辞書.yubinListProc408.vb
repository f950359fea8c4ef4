' Supplies the postal entries whose codes begin with 408 as one flat string table and hands that
' table, with the requested code, to yubinSub, whose result is returned unchanged. The class is
' declared Partial, so this method is one member of a type that spans several files. The table is
' rebuilt on every call and lives only for that call.
Partial Public Class fc郵便番号辞書

    ''' <summary>
    ''' iCode is not inspected here and goes to yubinSub exactly as received, so any checking or
    ''' normalising of its format happens there or in the caller.
    ''' </summary>
    Private Function yubinListProc408(iCode As String) As String
        ' An upper bound of 131 gives 132 slots, indices 0 through 131, which hold 66 code/address
        ' pairs. Adding an entry means raising the bound by 2, because VB arrays do not grow on
        ' assignment, and writing tList(132) would throw an IndexOutOfRangeException at run time.
        Dim tList(131) As String
        ' Each pair puts the code, in the form "408-NNNN", at an even index and the address at the
        ' next odd index. The address joins prefecture, city and town with vbTab. For example,
        ' tList(2) is "408-0001" and tList(3) holds three tab-separated fields. In this first
        ' entry the town field is empty, so the string ends in a tab, and splitting it on vbTab
        ' still gives three fields, the last one empty.
        tList(0) = "408-0000" : tList(1) = "山梨県" & vbTab & "北杜市" & vbTab & ""
        tList(2) = "408-0001" : tList(3) = "山梨県" & vbTab & "北杜市" & vbTab & "高根町長沢"
        tList(4) = "408-0002" : tList(5) = "山梨県" & vbTab & "北杜市" & vbTab & "高根町村山北割"
        tList(6) = "408-0003" : tList(7) = "山梨県" & vbTab & "北杜市" & vbTab & "高根町東井出"
        tList(8) = "408-0004" : tList(9) = "山梨県" & vbTab & "北杜市" & vbTab & "高根町堤"
        tList(10) = "408-0011" : tList(11) = "山梨県" & vbTab & "北杜市" & vbTab & "高根町箕輪新町"
        tList(12) = "408-0012" : tList(13) = "山梨県" & vbTab & "北杜市" & vbTab & "高根町箕輪"
        tList(14) = "408-0013" : tList(15) = "山梨県" & vbTab & "北杜市" & vbTab & "高根町蔵原"
        tList(16) = "408-0014" : tList(17) = "山梨県" & vbTab & "北杜市" & vbTab & "高根町小池"
        tList(18) = "408-0015" : tList(19) = "山梨県" & vbTab & "北杜市" & vbTab & "高根町下黒澤"
        tList(20) = "408-0016" : tList(21) = "山梨県" & vbTab & "北杜市" & vbTab & "高根町上黒澤"
        tList(22) = "408-0017" : tList(23) = "山梨県" & vbTab & "北杜市" & vbTab & "高根町五町田"
        tList(24) = "408-0018" : tList(25) = "山梨県" & vbTab & "北杜市" & vbTab & "高根町村山西割"
        tList(26) = "408-0019" : tList(27) = "山梨県" & vbTab & "北杜市" & vbTab & "高根町村山東割"
        ' The codes rise steadily through the table but skip values between blocks, for example
        ' 408-0019 is followed by 408-0021. A new entry placed in code order must also shift the
        ' indices of every later pair by 2.
        tList(28) = "408-0021" : tList(29) = "山梨県" & vbTab & "北杜市" & vbTab & "長坂町長坂上条"
        tList(30) = "408-0022" : tList(31) = "山梨県" & vbTab & "北杜市" & vbTab & "長坂町塚川"
        tList(32) = "408-0023" : tList(33) = "山梨県" & vbTab & "北杜市" & vbTab & "長坂町渋沢"
        tList(34) = "408-0024" : tList(35) = "山梨県" & vbTab & "北杜市" & vbTab & "長坂町富岡"
        tList(36) = "408-0025" : tList(37) = "山梨県" & vbTab & "北杜市" & vbTab & "長坂町長坂下条"
        tList(38) = "408-0026" : tList(39) = "山梨県" & vbTab & "北杜市" & vbTab & "長坂町日野"
        tList(40) = "408-0031" : tList(41) = "山梨県" & vbTab & "北杜市" & vbTab & "長坂町小荒間"
        tList(42) = "408-0032" : tList(43) = "山梨県" & vbTab & "北杜市" & vbTab & "長坂町大井ケ森"
        tList(44) = "408-0033" : tList(45) = "山梨県" & vbTab & "北杜市" & vbTab & "長坂町白井沢"
        tList(46) = "408-0034" : tList(47) = "山梨県" & vbTab & "北杜市" & vbTab & "長坂町大八田"
        tList(48) = "408-0035" : tList(49) = "山梨県" & vbTab & "北杜市" & vbTab & "長坂町夏秋"
        tList(50) = "408-0036" : tList(51) = "山梨県" & vbTab & "北杜市" & vbTab & "長坂町中丸"
        tList(52) = "408-0037" : tList(53) = "山梨県" & vbTab & "北杜市" & vbTab & "長坂町中島"
        tList(54) = "408-0041" : tList(55) = "山梨県" & vbTab & "北杜市" & vbTab & "小淵沢町上笹尾"
        tList(56) = "408-0042" : tList(57) = "山梨県" & vbTab & "北杜市" & vbTab & "小淵沢町松向"
        tList(58) = "408-0043" : tList(59) = "山梨県" & vbTab & "北杜市" & vbTab & "小淵沢町下笹尾"
        tList(60) = "408-0044" : tList(61) = "山梨県" & vbTab & "北杜市" & vbTab & "小淵沢町"
        ' From here on the fourth digit is no longer 0 (408-0101 onward), while the index pattern
        ' stays the same: code at 2k and address at 2k+1.
        tList(62) = "408-0101" : tList(63) = "山梨県" & vbTab & "北杜市" & vbTab & "須玉町小尾"
        tList(64) = "408-0102" : tList(65) = "山梨県" & vbTab & "北杜市" & vbTab & "須玉町比志"
        tList(66) = "408-0103" : tList(67) = "山梨県" & vbTab & "北杜市" & vbTab & "須玉町江草"
        tList(68) = "408-0104" : tList(69) = "山梨県" & vbTab & "北杜市" & vbTab & "須玉町小倉"
        tList(70) = "408-0105" : tList(71) = "山梨県" & vbTab & "北杜市" & vbTab & "須玉町東向"
        tList(72) = "408-0111" : tList(73) = "山梨県" & vbTab & "北杜市" & vbTab & "須玉町穴平"
        tList(74) = "408-0112" : tList(75) = "山梨県" & vbTab & "北杜市" & vbTab & "須玉町若神子"
        tList(76) = "408-0113" : tList(77) = "山梨県" & vbTab & "北杜市" & vbTab & "須玉町大蔵"
        tList(78) = "408-0114" : tList(79) = "山梨県" & vbTab & "北杜市" & vbTab & "須玉町藤田"
        tList(80) = "408-0115" : tList(81) = "山梨県" & vbTab & "北杜市" & vbTab & "須玉町大豆生田"
        tList(82) = "408-0116" : tList(83) = "山梨県" & vbTab & "北杜市" & vbTab & "須玉町境之澤"
        tList(84) = "408-0117" : tList(85) = "山梨県" & vbTab & "北杜市" & vbTab & "須玉町若神子新町"
        tList(86) = "408-0201" : tList(87) = "山梨県" & vbTab & "北杜市" & vbTab & "明野町浅尾"
        tList(88) = "408-0202" : tList(89) = "山梨県" & vbTab & "北杜市" & vbTab & "明野町小笠原"
        tList(90) = "408-0203" : tList(91) = "山梨県" & vbTab & "北杜市" & vbTab & "明野町三之蔵"
        tList(92) = "408-0204" : tList(93) = "山梨県" & vbTab & "北杜市" & vbTab & "明野町上手"
        tList(94) = "408-0205" : tList(95) = "山梨県" & vbTab & "北杜市" & vbTab & "明野町浅尾新田"
        tList(96) = "408-0206" : tList(97) = "山梨県" & vbTab & "北杜市" & vbTab & "明野町下神取"
        tList(98) = "408-0207" : tList(99) = "山梨県" & vbTab & "北杜市" & vbTab & "明野町上神取"
        tList(100) = "408-0301" : tList(101) = "山梨県" & vbTab & "北杜市" & vbTab & "武川町三吹"
        tList(102) = "408-0302" : tList(103) = "山梨県" & vbTab & "北杜市" & vbTab & "武川町牧原"
        tList(104) = "408-0303" : tList(105) = "山梨県" & vbTab & "北杜市" & vbTab & "武川町宮脇"
        tList(106) = "408-0304" : tList(107) = "山梨県" & vbTab & "北杜市" & vbTab & "武川町新奥"
        tList(108) = "408-0305" : tList(109) = "山梨県" & vbTab & "北杜市" & vbTab & "武川町黒澤"
        tList(110) = "408-0306" : tList(111) = "山梨県" & vbTab & "北杜市" & vbTab & "武川町山高"
        tList(112) = "408-0307" : tList(113) = "山梨県" & vbTab & "北杜市" & vbTab & "武川町柳澤"
        tList(114) = "408-0311" : tList(115) = "山梨県" & vbTab & "北杜市" & vbTab & "白州町花水"
        tList(116) = "408-0312" : tList(117) = "山梨県" & vbTab & "北杜市" & vbTab & "白州町台ケ原"
        tList(118) = "408-0313" : tList(119) = "山梨県" & vbTab & "北杜市" & vbTab & "白州町横手"
        tList(120) = "408-0314" : tList(121) = "山梨県" & vbTab & "北杜市" & vbTab & "白州町大坊"
        tList(122) = "408-0315" : tList(123) = "山梨県" & vbTab & "北杜市" & vbTab & "白州町白須"
        tList(124) = "408-0316" : tList(125) = "山梨県" & vbTab & "北杜市" & vbTab & "白州町鳥原"
        tList(126) = "408-0317" : tList(127) = "山梨県" & vbTab & "北杜市" & vbTab & "白州町下教来石"
        tList(128) = "408-0318" : tList(129) = "山梨県" & vbTab & "北杜市" & vbTab & "白州町上教来石"
        tList(130) = "408-0319" : tList(131) = "山梨県" & vbTab & "北杜市" & vbTab & "白州町大武川"

        ' The whole table goes to yubinSub, which receives both the codes and the addresses and
        ' produces the string this method returns.
        Return yubinSub(iCode, tList)

    End Function
End Class
