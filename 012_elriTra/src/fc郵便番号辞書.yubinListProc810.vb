' Builds a fixed table of postal codes beginning with 810 and their addresses, then hands that
' table and the caller's code to yubinSub and returns its result as is. The table is a flat string
' array of code and address pairs. Each address holds prefecture, city ward and town, separated by
' tabs. The method keeps no state: the array is local and is filled again on every call before
' yubinSub runs.
Option Strict Off
Option Explicit On

Partial Public Class fc郵便番号辞書

    ''' <summary>
    ''' iCode goes to yubinSub untouched, so any checking or normalising of the code happens there,
    ''' not here.
    ''' </summary>
    Private Function yubinListProc810(ByVal iCode As String) As String
        ' An upper bound of 109 gives 110 slots, which is 55 pairs. Even index 2k holds a code and
        ' odd index 2k+1 holds its address, so adding an entry means raising this bound by two.
        Dim aTable(109) As String

        ' The town part is empty here, but the trailing tab is kept, so the address still splits
        ' into three tab-separated fields with an empty third field.
        aTable(00) = "810-0000" : aTable(01) = "福岡県" & vbTab & "福岡市中央区" & vbTab
        aTable(02) = "810-0001" : aTable(03) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "天神"
        aTable(04) = "810-0002" : aTable(05) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "西中洲"
        aTable(06) = "810-0003" : aTable(07) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "春吉"
        aTable(08) = "810-0004" : aTable(09) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "渡辺通"
        ' The index follows the pair position: pair k = 5 puts code 810-0005 at 10 and its address
        ' at 11.
        aTable(10) = "810-0005" : aTable(11) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "清川"
        ' Codes are not contiguous, since 810-0006 through 810-0010 are absent. A code in such a
        ' gap simply has no pair in this table.
        aTable(12) = "810-0011" : aTable(13) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "高砂"
        aTable(14) = "810-0012" : aTable(15) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "白金"
        aTable(16) = "810-0013" : aTable(17) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "大宮"
        aTable(18) = "810-0014" : aTable(19) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "平尾"
        aTable(20) = "810-0015" : aTable(21) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "那の川"
        aTable(22) = "810-0016" : aTable(23) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "平和"
        aTable(24) = "810-0017" : aTable(25) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "平丘町"
        aTable(26) = "810-0018" : aTable(27) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "山荘通"
        aTable(28) = "810-0021" : aTable(29) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "今泉"
        aTable(30) = "810-0022" : aTable(31) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "薬院"
        aTable(32) = "810-0023" : aTable(33) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "警固"
        aTable(34) = "810-0024" : aTable(35) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "桜坂"
        aTable(36) = "810-0025" : aTable(37) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "薬院伊福町"
        aTable(38) = "810-0026" : aTable(39) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "古小烏町"
        aTable(40) = "810-0027" : aTable(41) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "御所ケ谷"
        aTable(42) = "810-0028" : aTable(43) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "浄水通"
        aTable(44) = "810-0029" : aTable(45) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "平尾浄水町"
        aTable(46) = "810-0031" : aTable(47) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "谷"
        aTable(48) = "810-0032" : aTable(49) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "輝国"
        aTable(50) = "810-0033" : aTable(51) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "小笹"
        aTable(52) = "810-0034" : aTable(53) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "笹丘"
        aTable(54) = "810-0035" : aTable(55) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "梅光園"
        aTable(56) = "810-0036" : aTable(57) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "梅光園団地"
        aTable(58) = "810-0037" : aTable(59) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "南公園"
        ' The pairs stay in ascending code order, with 810-0037 before 810-0041.
        aTable(60) = "810-0041" : aTable(61) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "大名"
        aTable(62) = "810-0042" : aTable(63) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "赤坂"
        aTable(64) = "810-0043" : aTable(65) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "城内"
        aTable(66) = "810-0044" : aTable(67) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "六本松"
        aTable(68) = "810-0045" : aTable(69) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "草香江"
        aTable(70) = "810-0051" : aTable(71) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "大濠公園"
        aTable(72) = "810-0052" : aTable(73) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "大濠"
        aTable(74) = "810-0053" : aTable(75) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "鳥飼"
        aTable(76) = "810-0054" : aTable(77) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "今川"
        aTable(78) = "810-0055" : aTable(79) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "黒門"
        aTable(80) = "810-0061" : aTable(81) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "西公園"
        aTable(82) = "810-0062" : aTable(83) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "荒戸"
        aTable(84) = "810-0063" : aTable(85) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "唐人町"
        aTable(86) = "810-0064" : aTable(87) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "地行"
        aTable(88) = "810-0065" : aTable(89) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "地行浜"
        aTable(90) = "810-0066" : aTable(91) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "福浜"
        aTable(92) = "810-0067" : aTable(93) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "伊崎"
        aTable(94) = "810-0071" : aTable(95) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "那の津"
        aTable(96) = "810-0072" : aTable(97) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "長浜"
        aTable(98) = "810-0073" : aTable(99) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "舞鶴"
        aTable(100) = "810-0074" : aTable(101) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "大手門"
        aTable(102) = "810-0075" : aTable(103) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "港"
        aTable(104) = "810-0076" : aTable(105) = "福岡県" & vbTab & "福岡市中央区" & vbTab & "荒津"
        ' The last two pairs name a different city ward than the entries above, so the ward field
        ' cannot be assumed constant within this table.
        aTable(106) = "810-0801" : aTable(107) = "福岡県" & vbTab & "福岡市博多区" & vbTab & "中洲"
        ' This last pair fills slots 108 and 109, exactly the declared upper bound. One more pair
        ' written without raising the bound would throw an index-out-of-range exception.
        aTable(108) = "810-0802" : aTable(109) = "福岡県" & vbTab & "福岡市博多区" & vbTab & "中洲中島町"

        ' The whole table is passed, not a single match, so the lookup rule for iCode is entirely
        ' yubinSub's.
        Return Me.yubinSub(iCode, aTable)

    End Function

End Class
