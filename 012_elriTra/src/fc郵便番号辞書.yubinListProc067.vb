' Holds postal-code lookup data: this part covers codes starting with 067. It fills one array with
' alternating code and address strings, then passes the array and the requested code to yubinSub
' and returns its result unchanged. Each even index holds a code in "067-nnnn" form, and the next
' odd index holds that code's address.
Partial Public Class fc郵便番号辞書

    ''' <summary>
    ''' iCode goes to yubinSub unchanged; nothing here checks or reformats it.
    ''' </summary>
    Private Function yubinListProc067(ByVal iCode As String) As String

        ' Bound 95 gives indices 0 to 95, which is 96 slots, or 48 code/address pairs. Adding a
        ' pair means raising the bound by 2, or the new assignments throw
        ' IndexOutOfRangeException.
        Dim aList(95) As String

        ' The 0000 code is paired with an address whose town part is empty.
        aList(0) = "067-0000"
        ' The trailing vbTab keeps three tab-separated fields (prefecture, city, town), with the
        ' third one empty, matching the layout of every other address.
        aList(1) = "北海道" & vbTab & "江別市" & vbTab
        aList(2) = "067-0001"
        aList(3) = "北海道" & vbTab & "江別市" & vbTab & "王子"
        aList(4) = "067-0002"
        aList(5) = "北海道" & vbTab & "江別市" & vbTab & "緑町西"
        aList(6) = "067-0003"
        aList(7) = "北海道" & vbTab & "江別市" & vbTab & "緑町東"
        aList(8) = "067-0004"
        aList(9) = "北海道" & vbTab & "江別市" & vbTab & "若草町"
        aList(10) = "067-0005"
        aList(11) = "北海道" & vbTab & "江別市" & vbTab & "牧場町"
        ' Codes climb in order but skip values: after 067-0005 the next is 067-0011, so 0006 to
        ' 0010 have no entry in this list.
        aList(12) = "067-0011"
        aList(13) = "北海道" & vbTab & "江別市" & vbTab & "１条"
        aList(14) = "067-0012"
        aList(15) = "北海道" & vbTab & "江別市" & vbTab & "２条"
        aList(16) = "067-0013"
        aList(17) = "北海道" & vbTab & "江別市" & vbTab & "３条"
        aList(18) = "067-0014"
        aList(19) = "北海道" & vbTab & "江別市" & vbTab & "４条"
        aList(20) = "067-0015"
        aList(21) = "北海道" & vbTab & "江別市" & vbTab & "５条"
        aList(22) = "067-0016"
        aList(23) = "北海道" & vbTab & "江別市" & vbTab & "６条"
        aList(24) = "067-0017"
        aList(25) = "北海道" & vbTab & "江別市" & vbTab & "７条"
        aList(26) = "067-0018"
        aList(27) = "北海道" & vbTab & "江別市" & vbTab & "８条"
        aList(28) = "067-0021"
        aList(29) = "北海道" & vbTab & "江別市" & vbTab & "豊幌"
        aList(30) = "067-0022"
        aList(31) = "北海道" & vbTab & "江別市" & vbTab & "江別太"
        aList(32) = "067-0023"
        aList(33) = "北海道" & vbTab & "江別市" & vbTab & "東光町"
        aList(34) = "067-0024"
        aList(35) = "北海道" & vbTab & "江別市" & vbTab & "朝日町"
        aList(36) = "067-0025"
        aList(37) = "北海道" & vbTab & "江別市" & vbTab & "あけぼの町"
        aList(38) = "067-0026"
        aList(39) = "北海道" & vbTab & "江別市" & vbTab & "豊幌花園町"
        aList(40) = "067-0027"
        aList(41) = "北海道" & vbTab & "江別市" & vbTab & "豊幌美咲町"
        aList(42) = "067-0028"
        aList(43) = "北海道" & vbTab & "江別市" & vbTab & "豊幌はみんぐ町"
        aList(44) = "067-0031"
        aList(45) = "北海道" & vbTab & "江別市" & vbTab & "元町"
        aList(46) = "067-0032"
        aList(47) = "北海道" & vbTab & "江別市" & vbTab & "元江別"
        aList(48) = "067-0033"
        aList(49) = "北海道" & vbTab & "江別市" & vbTab & "対雁"
        aList(50) = "067-0034"
        aList(51) = "北海道" & vbTab & "江別市" & vbTab & "いずみ野"
        ' The 0041 to 0042 pair follows 0034 directly, so the numbering jumps between blocks of
        ' ten rather than running continuously.
        aList(52) = "067-0041"
        aList(53) = "北海道" & vbTab & "江別市" & vbTab & "元江別本町"
        aList(54) = "067-0042"
        aList(55) = "北海道" & vbTab & "江別市" & vbTab & "見晴台"
        aList(56) = "067-0051"
        aList(57) = "北海道" & vbTab & "江別市" & vbTab & "工栄町"
        aList(58) = "067-0052"
        aList(59) = "北海道" & vbTab & "江別市" & vbTab & "角山"
        aList(60) = "067-0053"
        aList(61) = "北海道" & vbTab & "江別市" & vbTab & "中島"
        aList(62) = "067-0054"
        aList(63) = "北海道" & vbTab & "江別市" & vbTab & "八幡"
        aList(64) = "067-0055"
        aList(65) = "北海道" & vbTab & "江別市" & vbTab & "篠津"
        aList(66) = "067-0056"
        aList(67) = "北海道" & vbTab & "江別市" & vbTab & "美原"
        aList(68) = "067-0057"
        aList(69) = "北海道" & vbTab & "江別市" & vbTab & "萌えぎ野東"
        aList(70) = "067-0058"
        aList(71) = "北海道" & vbTab & "江別市" & vbTab & "萌えぎ野中央"
        aList(72) = "067-0059"
        aList(73) = "北海道" & vbTab & "江別市" & vbTab & "萌えぎ野西"
        aList(74) = "067-0061"
        aList(75) = "北海道" & vbTab & "江別市" & vbTab & "上江別東町"
        aList(76) = "067-0062"
        aList(77) = "北海道" & vbTab & "江別市" & vbTab & "上江別南町"
        aList(78) = "067-0063"
        aList(79) = "北海道" & vbTab & "江別市" & vbTab & "上江別西町"
        aList(80) = "067-0064"
        aList(81) = "北海道" & vbTab & "江別市" & vbTab & "上江別"
        aList(82) = "067-0065"
        aList(83) = "北海道" & vbTab & "江別市" & vbTab & "ゆめみ野東町"
        aList(84) = "067-0066"
        aList(85) = "北海道" & vbTab & "江別市" & vbTab & "ゆめみ野南町"
        aList(86) = "067-0071"
        aList(87) = "北海道" & vbTab & "江別市" & vbTab & "萩ケ岡"
        aList(88) = "067-0072"
        aList(89) = "北海道" & vbTab & "江別市" & vbTab & "一番町"
        aList(90) = "067-0073"
        aList(91) = "北海道" & vbTab & "江別市" & vbTab & "弥生町"
        aList(92) = "067-0074"
        aList(93) = "北海道" & vbTab & "江別市" & vbTab & "高砂町"
        ' This last pair fills indices 94 and 95, exactly using the bound declared for aList.
        aList(94) = "067-0075"
        aList(95) = "北海道" & vbTab & "江別市" & vbTab & "向ケ丘"

        '一覧作成
        yubinListProc067 = yubinSub(iCode, aList)

    End Function

End Class
