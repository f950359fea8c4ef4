' Maps postal codes that begin with 489 to address text for 瀬戸市 in 愛知県, using a table literal held
' inside one private function. yubinListProc489 builds a flat array in which each code string is
' directly followed by its address string. It then hands the caller's code and that array to
' yubinSub and returns yubinSub's result unchanged. The table is rebuilt on every call and nothing
' is kept in fields, so calls share no state and need no particular order. Every address value
' packs prefecture, city and town into one string separated by tab characters, and all entries
' name the same prefecture and city. The entries therefore differ only in the town part and in the
' last four digits of the code, so changing an address means editing the string that immediately
' follows its code.
Partial Public Class fc郵便番号辞書
    ''' <summary>
    ''' Takes a code string and returns whatever yubinSub produces for it against the 489 table.
    ''' This method adds no matching, trimming, validation or fallback of its own. Its result for a
    ''' code that is empty, Nothing, unhyphenated or absent from the table is therefore decided
    ''' entirely by yubinSub. There is no Try block here, so any exception raised inside yubinSub
    ''' reaches the caller unchanged. Because the method is Private, only code inside fc郵便番号辞書 can
    ''' call it, and that includes the class's other partial declarations.
    ''' </summary>
    Private Function yubinListProc489(iCode As String) As String
        ' The parameter is copied to a local without any change, so the exact text the caller
        ' passed is what reaches yubinSub, including any spaces, full-width digits or a missing
        ' hyphen. Every key in the table below is written as "489-" followed by four ASCII digits,
        ' for example "489-0046". A caller that passes "4890046" hands over a string that is not
        ' character-for-character equal to any key here. Whether such a form still finds an
        ' address therefore depends on yubinSub alone.
        Dim sCode As String = iCode
        ' Pairs are laid out flat rather than in a dictionary: index 2k holds a code and index
        ' 2k+1 holds its address. Adding or removing one string without its partner would shift
        ' every later pair and attach codes to the wrong addresses. The codes run in strictly
        ' ascending order with gaps, for example 489-0009 followed by 489-0011, and 489-0079
        ' followed by 489-0801, so each code appears once. Splitting an address on vbTab gives
        ' prefecture, city and town: "愛知県" & vbTab & "瀬戸市" & vbTab & "元町" yields 愛知県, 瀬戸市 and 元町.
        Dim vData = { _
        "489-0000", "愛知県" & vbTab & "瀬戸市" & vbTab, _
        "489-0001", "愛知県" & vbTab & "瀬戸市" & vbTab & "川平町", _
        "489-0002", "愛知県" & vbTab & "瀬戸市" & vbTab & "余床町", _
        "489-0003", "愛知県" & vbTab & "瀬戸市" & vbTab & "穴田町", _
        "489-0004", "愛知県" & vbTab & "瀬戸市" & vbTab & "日の出町", _
        "489-0005", "愛知県" & vbTab & "瀬戸市" & vbTab & "中水野町", _
        "489-0006", "愛知県" & vbTab & "瀬戸市" & vbTab & "三沢町", _
        "489-0007", "愛知県" & vbTab & "瀬戸市" & vbTab & "鹿乗町", _
        "489-0008", "愛知県" & vbTab & "瀬戸市" & vbTab & "曽野町", _
        "489-0009", "愛知県" & vbTab & "瀬戸市" & vbTab & "水北町", _
        "489-0011", "愛知県" & vbTab & "瀬戸市" & vbTab & "針原町", _
        "489-0012", "愛知県" & vbTab & "瀬戸市" & vbTab & "長谷口町", _
        "489-0013", "愛知県" & vbTab & "瀬戸市" & vbTab & "中白坂町", _
        "489-0014", "愛知県" & vbTab & "瀬戸市" & vbTab & "北白坂町", _
        "489-0015", "愛知県" & vbTab & "瀬戸市" & vbTab & "東白坂町", _
        "489-0016", "愛知県" & vbTab & "瀬戸市" & vbTab & "南白坂町", _
        "489-0017", "愛知県" & vbTab & "瀬戸市" & vbTab & "白坂町", _
        "489-0018", "愛知県" & vbTab & "瀬戸市" & vbTab & "西白坂町", _
        "489-0021", "愛知県" & vbTab & "瀬戸市" & vbTab & "馬ケ城町", _
        "489-0022", "愛知県" & vbTab & "瀬戸市" & vbTab & "赤津町", _
        "489-0023", "愛知県" & vbTab & "瀬戸市" & vbTab & "窯元町", _
        "489-0024", "愛知県" & vbTab & "瀬戸市" & vbTab & "八王子町", _
        "489-0025", "愛知県" & vbTab & "瀬戸市" & vbTab & "凧山町", _
        "489-0026", "愛知県" & vbTab & "瀬戸市" & vbTab & "東明町", _
        "489-0027", "愛知県" & vbTab & "瀬戸市" & vbTab & "東拝戸町", _
        "489-0028", "愛知県" & vbTab & "瀬戸市" & vbTab & "西窯町", _
        "489-0029", "愛知県" & vbTab & "瀬戸市" & vbTab & "中畑町", _
        "489-0031", "愛知県" & vbTab & "瀬戸市" & vbTab & "五位塚町", _
        "489-0032", "愛知県" & vbTab & "瀬戸市" & vbTab & "古瀬戸町", _
        "489-0033", "愛知県" & vbTab & "瀬戸市" & vbTab & "須原町", _
        "489-0034", "愛知県" & vbTab & "瀬戸市" & vbTab & "刎田町", _
        "489-0035", "愛知県" & vbTab & "瀬戸市" & vbTab & "紺屋田町", _
        "489-0036", "愛知県" & vbTab & "瀬戸市" & vbTab & "西古瀬戸町", _
        "489-0037", "愛知県" & vbTab & "瀬戸市" & vbTab & "東古瀬戸町", _
        "489-0041", "愛知県" & vbTab & "瀬戸市" & vbTab & "背戸側町", _
        "489-0042", "愛知県" & vbTab & "瀬戸市" & vbTab & "仲切町", _
        "489-0043", "愛知県" & vbTab & "瀬戸市" & vbTab & "朝日町", _
        "489-0044", "愛知県" & vbTab & "瀬戸市" & vbTab & "栄町", _
        "489-0045", "愛知県" & vbTab & "瀬戸市" & vbTab & "陶本町", _
        "489-0046", "愛知県" & vbTab & "瀬戸市" & vbTab & "元町", _
        "489-0047", "愛知県" & vbTab & "瀬戸市" & vbTab & "西谷町", _
        "489-0048", "愛知県" & vbTab & "瀬戸市" & vbTab & "窯神町", _
        "489-0051", "愛知県" & vbTab & "瀬戸市" & vbTab & "下陣屋町", _
        "489-0052", "愛知県" & vbTab & "瀬戸市" & vbTab & "安戸町", _
        "489-0053", "愛知県" & vbTab & "瀬戸市" & vbTab & "東安戸町", _
        "489-0054", "愛知県" & vbTab & "瀬戸市" & vbTab & "道泉町", _
        "489-0055", "愛知県" & vbTab & "瀬戸市" & vbTab & "滝之湯町", _
        "489-0056", "愛知県" & vbTab & "瀬戸市" & vbTab & "東十三塚町", _
        "489-0057", "愛知県" & vbTab & "瀬戸市" & vbTab & "西十三塚町", _
        "489-0058", "愛知県" & vbTab & "瀬戸市" & vbTab & "進陶町", _
        "489-0061", "愛知県" & vbTab & "瀬戸市" & vbTab & "上本町", _
        "489-0062", "愛知県" & vbTab & "瀬戸市" & vbTab & "上水野町", _
        "489-0063", "愛知県" & vbTab & "瀬戸市" & vbTab & "上陣屋町", _
        "489-0064", "愛知県" & vbTab & "瀬戸市" & vbTab & "小金町", _
        "489-0065", "愛知県" & vbTab & "瀬戸市" & vbTab & "西追分町", _
        "489-0066", "愛知県" & vbTab & "瀬戸市" & vbTab & "東横山町", _
        "489-0067", "愛知県" & vbTab & "瀬戸市" & vbTab & "小田妻町", _
        "489-0068", "愛知県" & vbTab & "瀬戸市" & vbTab & "上松山町", _
        "489-0069", "愛知県" & vbTab & "瀬戸市" & vbTab & "東松山町", _
        "489-0071", "愛知県" & vbTab & "瀬戸市" & vbTab & "暁町", _
        "489-0072", "愛知県" & vbTab & "瀬戸市" & vbTab & "東印所町", _
        "489-0073", "愛知県" & vbTab & "瀬戸市" & vbTab & "泉町", _
        "489-0074", "愛知県" & vbTab & "瀬戸市" & vbTab & "宮脇町", _
        "489-0075", "愛知県" & vbTab & "瀬戸市" & vbTab & "新道町", _
        "489-0076", "愛知県" & vbTab & "瀬戸市" & vbTab & "深川町", _
        "489-0077", "愛知県" & vbTab & "瀬戸市" & vbTab & "宮里町", _
        "489-0078", "愛知県" & vbTab & "瀬戸市" & vbTab & "湯之根町", _
        "489-0079", "愛知県" & vbTab & "瀬戸市" & vbTab & "西印所町", _
        "489-0801", "愛知県" & vbTab & "瀬戸市" & vbTab & "汗干町", _
        "489-0802", "愛知県" & vbTab & "瀬戸市" & vbTab & "今池町", _
        "489-0803", "愛知県" & vbTab & "瀬戸市" & vbTab & "追分町", _
        "489-0804", "愛知県" & vbTab & "瀬戸市" & vbTab & "京町", _
        "489-0805", "愛知県" & vbTab & "瀬戸市" & vbTab & "陶原町", _
        "489-0806", "愛知県" & vbTab & "瀬戸市" & vbTab & "東吉田町", _
        "489-0807", "愛知県" & vbTab & "瀬戸市" & vbTab & "西吉田町", _
        "489-0808", "愛知県" & vbTab & "瀬戸市" & vbTab & "見付町", _
        "489-0809", "愛知県" & vbTab & "瀬戸市" & vbTab & "共栄通", _
        "489-0811", "愛知県" & vbTab & "瀬戸市" & vbTab & "山脇町", _
        "489-0812", "愛知県" & vbTab & "瀬戸市" & vbTab & "西蔵所町", _
        "489-0813", "愛知県" & vbTab & "瀬戸市" & vbTab & "蔵所町", _
        "489-0814", "愛知県" & vbTab & "瀬戸市" & vbTab & "末広町", _
        "489-0815", "愛知県" & vbTab & "瀬戸市" & vbTab & "南仲之切町", _
        "489-0816", "愛知県" & vbTab & "瀬戸市" & vbTab & "東本町", _
        "489-0817", "愛知県" & vbTab & "瀬戸市" & vbTab & "銀杏木町", _
        "489-0818", "愛知県" & vbTab & "瀬戸市" & vbTab & "幸町", _
        "489-0819", "愛知県" & vbTab & "瀬戸市" & vbTab & "西本町", _
        "489-0821", "愛知県" & vbTab & "瀬戸市" & vbTab & "薬師町", _
        "489-0822", "愛知県" & vbTab & "瀬戸市" & vbTab & "杉塚町", _
        "489-0823", "愛知県" & vbTab & "瀬戸市" & vbTab & "東郷町", _
        "489-0824", "愛知県" & vbTab & "瀬戸市" & vbTab & "仲郷町", _
        "489-0825", "愛知県" & vbTab & "瀬戸市" & vbTab & "祖母懐町", _
        "489-0826", "愛知県" & vbTab & "瀬戸市" & vbTab & "蛭子町", _
        "489-0827", "愛知県" & vbTab & "瀬戸市" & vbTab & "陶生町", _
        "489-0828", "愛知県" & vbTab & "瀬戸市" & vbTab & "前田町", _
        "489-0829", "愛知県" & vbTab & "瀬戸市" & vbTab & "西郷町", _
        "489-0831", "愛知県" & vbTab & "瀬戸市" & vbTab & "藤四郎町", _
        "489-0832", "愛知県" & vbTab & "瀬戸市" & vbTab & "王子沢町", _
        "489-0833", "愛知県" & vbTab & "瀬戸市" & vbTab & "仲洞町", _
        "489-0834", "愛知県" & vbTab & "瀬戸市" & vbTab & "南東町", _
        "489-0835", "愛知県" & vbTab & "瀬戸市" & vbTab & "中山町", _
        "489-0836", "愛知県" & vbTab & "瀬戸市" & vbTab & "一里塚町", _
        "489-0837", "愛知県" & vbTab & "瀬戸市" & vbTab & "西洞町", _
        "489-0838", "愛知県" & vbTab & "瀬戸市" & vbTab & "寺本町", _
        "489-0841", "愛知県" & vbTab & "瀬戸市" & vbTab & "東洞町", _
        "489-0842", "愛知県" & vbTab & "瀬戸市" & vbTab & "小空町", _
        "489-0843", "愛知県" & vbTab & "瀬戸市" & vbTab & "惣作町", _
        "489-0844", "愛知県" & vbTab & "瀬戸市" & vbTab & "門前町", _
        "489-0845", "愛知県" & vbTab & "瀬戸市" & vbTab & "鐘場町", _
        "489-0846", "愛知県" & vbTab & "瀬戸市" & vbTab & "太子町", _
        "489-0847", "愛知県" & vbTab & "瀬戸市" & vbTab & "東町", _
        "489-0848", "愛知県" & vbTab & "瀬戸市" & vbTab & "西拝戸町", _
        "489-0849", "愛知県" & vbTab & "瀬戸市" & vbTab & "新明町", _
        "489-0851", "愛知県" & vbTab & "瀬戸市" & vbTab & "西山路町", _
        "489-0852", "愛知県" & vbTab & "瀬戸市" & vbTab & "巡間町", _
        "489-0853", "愛知県" & vbTab & "瀬戸市" & vbTab & "上山路町", _
        "489-0854", "愛知県" & vbTab & "瀬戸市" & vbTab & "東山路町", _
        "489-0855", "愛知県" & vbTab & "瀬戸市" & vbTab & "海上町", _
        "489-0856", "愛知県" & vbTab & "瀬戸市" & vbTab & "広久手町", _
        "489-0857", "愛知県" & vbTab & "瀬戸市" & vbTab & "吉野町", _
        "489-0858", "愛知県" & vbTab & "瀬戸市" & vbTab & "屋戸町", _
        "489-0859", "愛知県" & vbTab & "瀬戸市" & vbTab & "山路町", _
        "489-0861", "愛知県" & vbTab & "瀬戸市" & vbTab & "八幡台", _
        "489-0862", "愛知県" & vbTab & "瀬戸市" & vbTab & "八幡町", _
        "489-0863", "愛知県" & vbTab & "瀬戸市" & vbTab & "せいれい町", _
        "489-0864", "愛知県" & vbTab & "瀬戸市" & vbTab & "若宮町", _
        "489-0865", "愛知県" & vbTab & "瀬戸市" & vbTab & "山口町", _
        "489-0866", "愛知県" & vbTab & "瀬戸市" & vbTab & "矢形町", _
        "489-0867", "愛知県" & vbTab & "瀬戸市" & vbTab & "大坂町", _
        "489-0868", "愛知県" & vbTab & "瀬戸市" & vbTab & "今林町", _
        "489-0871", "愛知県" & vbTab & "瀬戸市" & vbTab & "東長根町", _
        "489-0872", "愛知県" & vbTab & "瀬戸市" & vbTab & "水無瀬町", _
        "489-0873", "愛知県" & vbTab & "瀬戸市" & vbTab & "新郷町", _
        "489-0874", "愛知県" & vbTab & "瀬戸市" & vbTab & "幡野町", _
        "489-0875", "愛知県" & vbTab & "瀬戸市" & vbTab & "緑町", _
        "489-0876", "愛知県" & vbTab & "瀬戸市" & vbTab & "白山町", _
        "489-0877", "愛知県" & vbTab & "瀬戸市" & vbTab & "東赤重町", _
        "489-0878", "愛知県" & vbTab & "瀬戸市" & vbTab & "赤重町", _
        "489-0879", "愛知県" & vbTab & "瀬戸市" & vbTab & "瘤木町", _
        "489-0881", "愛知県" & vbTab & "瀬戸市" & vbTab & "熊野町", _
        "489-0882", "愛知県" & vbTab & "瀬戸市" & vbTab & "西権現町", _
        "489-0883", "愛知県" & vbTab & "瀬戸市" & vbTab & "東権現町", _
        "489-0884", "愛知県" & vbTab & "瀬戸市" & vbTab & "西茨町", _
        "489-0885", "愛知県" & vbTab & "瀬戸市" & vbTab & "萩殿町", _
        "489-0886", "愛知県" & vbTab & "瀬戸市" & vbTab & "萩山台", _
        "489-0887", "愛知県" & vbTab & "瀬戸市" & vbTab & "菱野台", _
        "489-0888", "愛知県" & vbTab & "瀬戸市" & vbTab & "原山台", _
        "489-0889", "愛知県" & vbTab & "瀬戸市" & vbTab & "原山町", _
        "489-0891", "愛知県" & vbTab & "瀬戸市" & vbTab & "陶栄町", _
        "489-0892", "愛知県" & vbTab & "瀬戸市" & vbTab & "上ノ切町", _
        "489-0893", "愛知県" & vbTab & "瀬戸市" & vbTab & "春雨町", _
        "489-0894", "愛知県" & vbTab & "瀬戸市" & vbTab & "川合町", _
        "489-0895", "愛知県" & vbTab & "瀬戸市" & vbTab & "塩草町", _
        "489-0896", "愛知県" & vbTab & "瀬戸市" & vbTab & "宝ケ丘町", _
        "489-0897", "愛知県" & vbTab & "瀬戸市" & vbTab & "東茨町", _
        "489-0898", "愛知県" & vbTab & "瀬戸市" & vbTab & "秋葉町", _
        "489-0901", "愛知県" & vbTab & "瀬戸市" & vbTab & "十軒町", _
        "489-0902", "愛知県" & vbTab & "瀬戸市" & vbTab & "内田町", _
        "489-0903", "愛知県" & vbTab & "瀬戸市" & vbTab & "ゆりの台", _
        "489-0904", "愛知県" & vbTab & "瀬戸市" & vbTab & "すみれ台", _
        "489-0905", "愛知県" & vbTab & "瀬戸市" & vbTab & "はぎの台", _
        "489-0906", "愛知県" & vbTab & "瀬戸市" & vbTab & "本郷町", _
        "489-0907", "愛知県" & vbTab & "瀬戸市" & vbTab & "ふじの台", _
        "489-0908", "愛知県" & vbTab & "瀬戸市" & vbTab & "ききょう台", _
        "489-0909", "愛知県" & vbTab & "瀬戸市" & vbTab & "みずの坂", _
        "489-0910", "愛知県" & vbTab & "瀬戸市" & vbTab & "北みずの坂", _
        "489-0911", "愛知県" & vbTab & "瀬戸市" & vbTab & "北松山町", _
        "489-0912", "愛知県" & vbTab & "瀬戸市" & vbTab & "西松山町", _
        "489-0913", "愛知県" & vbTab & "瀬戸市" & vbTab & "水南町", _
        "489-0914", "愛知県" & vbTab & "瀬戸市" & vbTab & "孫田町", _
        "489-0915", "愛知県" & vbTab & "瀬戸市" & vbTab & "北浦町", _
        "489-0916", "愛知県" & vbTab & "瀬戸市" & vbTab & "平町", _
        "489-0917", "愛知県" & vbTab & "瀬戸市" & vbTab & "效範町", _
        "489-0918", "愛知県" & vbTab & "瀬戸市" & vbTab & "北脇町", _
        "489-0919", "愛知県" & vbTab & "瀬戸市" & vbTab & "川端町", _
        "489-0921", "愛知県" & vbTab & "瀬戸市" & vbTab & "田端町", _
        "489-0922", "愛知県" & vbTab & "瀬戸市" & vbTab & "市場町", _
        "489-0923", "愛知県" & vbTab & "瀬戸市" & vbTab & "城屋敷町", _
        "489-0924", "愛知県" & vbTab & "瀬戸市" & vbTab & "城ケ根町", _
        "489-0925", "愛知県" & vbTab & "瀬戸市" & vbTab & "西寺山町", _
        "489-0926", "愛知県" & vbTab & "瀬戸市" & vbTab & "川西町", _
        "489-0927", "愛知県" & vbTab & "瀬戸市" & vbTab & "川北町", _
        "489-0928", "愛知県" & vbTab & "瀬戸市" & vbTab & "東寺山町", _
        "489-0929", "愛知県" & vbTab & "瀬戸市" & vbTab & "西長根町", _
        "489-0931", "愛知県" & vbTab & "瀬戸市" & vbTab & "高根町", _
        "489-0932", "愛知県" & vbTab & "瀬戸市" & vbTab & "美濃池町", _
        "489-0933", "愛知県" & vbTab & "瀬戸市" & vbTab & "神川町", _
        "489-0934", "愛知県" & vbTab & "瀬戸市" & vbTab & "菱野町", _
        "489-0935", "愛知県" & vbTab & "瀬戸市" & vbTab & "福元町", _
        "489-0936", "愛知県" & vbTab & "瀬戸市" & vbTab & "西脇町", _
        "489-0937", "愛知県" & vbTab & "瀬戸市" & vbTab & "南菱野町", _
        "489-0938", "愛知県" & vbTab & "瀬戸市" & vbTab & "幡西町", _
        "489-0941", "愛知県" & vbTab & "瀬戸市" & vbTab & "瀬戸口町", _
        "489-0942", "愛知県" & vbTab & "瀬戸市" & vbTab & "東菱野町", _
        "489-0943", "愛知県" & vbTab & "瀬戸市" & vbTab & "西米泉町", _
        "489-0944", "愛知県" & vbTab & "瀬戸市" & vbTab & "東米泉町", _
        "489-0945", "愛知県" & vbTab & "瀬戸市" & vbTab & "弁天町", _
        "489-0946", "愛知県" & vbTab & "瀬戸市" & vbTab & "幡中町", _
        "489-0947", "愛知県" & vbTab & "瀬戸市" & vbTab & "羽根町", _
        "489-0948", "愛知県" & vbTab & "瀬戸市" & vbTab & "幡山町", _
        "489-0949", "愛知県" & vbTab & "瀬戸市" & vbTab & "新田町", _
        "489-0951", "愛知県" & vbTab & "瀬戸市" & vbTab & "石田町", _
        "489-0952", "愛知県" & vbTab & "瀬戸市" & vbTab & "池田町", _
        "489-0953", "愛知県" & vbTab & "瀬戸市" & vbTab & "柳ケ坪町", _
        "489-0954", "愛知県" & vbTab & "瀬戸市" & vbTab & "台六町", _
        "489-0955", "愛知県" & vbTab & "瀬戸市" & vbTab & "南ケ丘町", _
        "489-0961", "愛知県" & vbTab & "瀬戸市" & vbTab & "田中町", _
        "489-0962", "愛知県" & vbTab & "瀬戸市" & vbTab & "大坪町", _
        "489-0963", "愛知県" & vbTab & "瀬戸市" & vbTab & "宮地町", _
        "489-0964", "愛知県" & vbTab & "瀬戸市" & vbTab & "上之山町", _
        "489-0965", "愛知県" & vbTab & "瀬戸市" & vbTab & "南山口町", _
        "489-0966", "愛知県" & vbTab & "瀬戸市" & vbTab & "掛下町", _
        "489-0971", "愛知県" & vbTab & "瀬戸市" & vbTab & "西本地町", _
        "489-0972", "愛知県" & vbTab & "瀬戸市" & vbTab & "西原町", _
        "489-0973", "愛知県" & vbTab & "瀬戸市" & vbTab & "東本地町", _
        "489-0974", "愛知県" & vbTab & "瀬戸市" & vbTab & "駒前町", _
        "489-0975", "愛知県" & vbTab & "瀬戸市" & vbTab & "山の田町", _
        "489-0976", "愛知県" & vbTab & "瀬戸市" & vbTab & "井戸金町", _
        "489-0977", "愛知県" & vbTab & "瀬戸市" & vbTab & "坂上町", _
        "489-0978", "愛知県" & vbTab & "瀬戸市" & vbTab & "小坂町", _
        "489-0979", "愛知県" & vbTab & "瀬戸市" & vbTab & "坊金町", _
        "489-0980", "愛知県" & vbTab & "瀬戸市" & vbTab & "やまて坂", _
        "489-0981", "愛知県" & vbTab & "瀬戸市" & vbTab & "ひまわり台", _
        "489-0982", "愛知県" & vbTab & "瀬戸市" & vbTab & "さつき台", _
        "489-0983", "愛知県" & vbTab & "瀬戸市" & vbTab & "苗場町", _
        "489-0984", "愛知県" & vbTab & "瀬戸市" & vbTab & "北山町", _
        "489-0985", "愛知県" & vbTab & "瀬戸市" & vbTab & "松原町", _
        "489-0986", "愛知県" & vbTab & "瀬戸市" & vbTab & "南山町", _
        "489-0987", "愛知県" & vbTab & "瀬戸市" & vbTab & "西山町", _
        "489-0988", "愛知県" & vbTab & "瀬戸市" & vbTab & "東山町", _
        "489-0989", "愛知県" & vbTab & "瀬戸市" & vbTab & "山手町" _
        }
        ' The first pair, "489-0000", carries only a prefecture and a city and ends in a trailing
        ' vbTab. Splitting its value on tabs still yields three fields: 愛知県, 瀬戸市 and an empty
        ' town. A new entry without a town keeps the same field count only if it also ends with
        ' that tab. The call goes through Me, so yubinSub is a member of this class or of a base
        ' class. The array passed to it is newly built on each call, so any changes yubinSub makes
        ' to the array are gone when the next call builds its own copy.
        Return Me.yubinSub(sCode, vData)
    End Function

End Class
