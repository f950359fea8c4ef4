' Holds fixed postal-code tables for codes beginning 681 and 682, and hands each table, together
' with the caller's code, to yubinSub, returning whatever string yubinSub produces. Each table is
' a flat String array in which every even index holds a code in NNN-NNNN form and the next odd
' index holds that code's prefecture, municipality and area names joined by tab characters. The
' two functions share no state: each builds its own array when called and keeps no reference after
' returning. Changing a table means editing the literal pairs in place, keeping every code
' directly followed by its one value.
Partial Public Class fc郵便番号辞書
    ''' <summary>
    ''' Returns the yubinSub result for iCode against the 681 table. iCode is not inspected, trimmed
    ''' or altered here, so any validation or hyphen handling it needs must happen before this call
    ''' or inside yubinSub. Every key in this list begins with 681-, so a code with any other prefix
    ''' cannot equal a key here even if it is passed in. All 41 entries name the same prefecture and
    ''' municipality, and only the third tab-separated field varies; the 681-0000 entry has nothing
    ''' after its second tab.
    ''' </summary>
    Private Function yubinListProc681(iCode As String) As String
        ' The pairs sit back to back, so pair k occupies indices 2k and 2k+1, and the 41 pairs
        ' give 82 elements. Inserting a lone code or value would put every later pair on the wrong
        ' parity and pair codes with the wrong names. Worked example: 681-0024 is the twelfth
        ' pair, so the code is at index 22 and its value, 鳥取県, tab, 岩美郡岩美町, tab, 岩井, is at index
        ' 23. Keys run in ascending order with gaps between blocks, such as 0003 to 0011. Because
        ' the array is a local with an initializer, a new array is built on every call.
        Dim vList() As String = { _
        "681-0000", "鳥取県" & vbTab & "岩美郡岩美町" & vbTab & "" _
        , "681-0001", "鳥取県" & vbTab & "岩美郡岩美町" & vbTab & "牧谷" _
        , "681-0002", "鳥取県" & vbTab & "岩美郡岩美町" & vbTab & "相谷" _
        , "681-0003", "鳥取県" & vbTab & "岩美郡岩美町" & vbTab & "浦富" _
        , "681-0011", "鳥取県" & vbTab & "岩美郡岩美町" & vbTab & "陸上" _
        , "681-0012", "鳥取県" & vbTab & "岩美郡岩美町" & vbTab & "田河内" _
        , "681-0013", "鳥取県" & vbTab & "岩美郡岩美町" & vbTab & "小羽尾" _
        , "681-0014", "鳥取県" & vbTab & "岩美郡岩美町" & vbTab & "大羽尾" _
        , "681-0021", "鳥取県" & vbTab & "岩美郡岩美町" & vbTab & "長谷" _
        , "681-0022", "鳥取県" & vbTab & "岩美郡岩美町" & vbTab & "白地" _
        , "681-0023", "鳥取県" & vbTab & "岩美郡岩美町" & vbTab & "真名" _
        , "681-0024", "鳥取県" & vbTab & "岩美郡岩美町" & vbTab & "岩井" _
        , "681-0025", "鳥取県" & vbTab & "岩美郡岩美町" & vbTab & "宇治" _
        , "681-0031", "鳥取県" & vbTab & "岩美郡岩美町" & vbTab & "蒲生" _
        , "681-0032", "鳥取県" & vbTab & "岩美郡岩美町" & vbTab & "洗井" _
        , "681-0033", "鳥取県" & vbTab & "岩美郡岩美町" & vbTab & "鳥越" _
        , "681-0034", "鳥取県" & vbTab & "岩美郡岩美町" & vbTab & "銀山" _
        , "681-0035", "鳥取県" & vbTab & "岩美郡岩美町" & vbTab & "馬場" _
        , "681-0036", "鳥取県" & vbTab & "岩美郡岩美町" & vbTab & "相山" _
        , "681-0041", "鳥取県" & vbTab & "岩美郡岩美町" & vbTab & "黒谷" _
        , "681-0042", "鳥取県" & vbTab & "岩美郡岩美町" & vbTab & "小田" _
        , "681-0043", "鳥取県" & vbTab & "岩美郡岩美町" & vbTab & "大坂" _
        , "681-0044", "鳥取県" & vbTab & "岩美郡岩美町" & vbTab & "外邑" _
        , "681-0045", "鳥取県" & vbTab & "岩美郡岩美町" & vbTab & "唐川" _
        , "681-0046", "鳥取県" & vbTab & "岩美郡岩美町" & vbTab & "延興寺" _
        , "681-0047", "鳥取県" & vbTab & "岩美郡岩美町" & vbTab & "池谷" _
        , "681-0051", "鳥取県" & vbTab & "岩美郡岩美町" & vbTab & "河崎" _
        , "681-0052", "鳥取県" & vbTab & "岩美郡岩美町" & vbTab & "岩常" _
        , "681-0053", "鳥取県" & vbTab & "岩美郡岩美町" & vbTab & "高住" _
        , "681-0054", "鳥取県" & vbTab & "岩美郡岩美町" & vbTab & "院内" _
        , "681-0055", "鳥取県" & vbTab & "岩美郡岩美町" & vbTab & "荒金" _
        , "681-0056", "鳥取県" & vbTab & "岩美郡岩美町" & vbTab & "長郷" _
        , "681-0061", "鳥取県" & vbTab & "岩美郡岩美町" & vbTab & "高山" _
        , "681-0062", "鳥取県" & vbTab & "岩美郡岩美町" & vbTab & "恩志" _
        , "681-0063", "鳥取県" & vbTab & "岩美郡岩美町" & vbTab & "太田" _
        , "681-0064", "鳥取県" & vbTab & "岩美郡岩美町" & vbTab & "本庄" _
        , "681-0065", "鳥取県" & vbTab & "岩美郡岩美町" & vbTab & "新井" _
        , "681-0071", "鳥取県" & vbTab & "岩美郡岩美町" & vbTab & "田後" _
        , "681-0072", "鳥取県" & vbTab & "岩美郡岩美町" & vbTab & "岩本" _
        , "681-0073", "鳥取県" & vbTab & "岩美郡岩美町" & vbTab & "大谷" _
        , "681-0074", "鳥取県" & vbTab & "岩美郡岩美町" & vbTab & "網代"}
        ' Passes the code and the whole array unchanged and returns the result directly. What
        ' comes back is therefore decided entirely by yubinSub, including the case where no key
        ' matches and the case where iCode is empty or Nothing. The array is only a local and goes
        ' out of scope when this returns, so nothing built in this function outlives the call. To
        ' add, rename or remove 681 entries, only the literal list above needs editing; this call
        ' and its arguments stay the same.
        Return yubinSub(iCode, vList)
    End Function

    ''' <summary>
    ''' Has the same contract as the 681 function, over codes that all begin with 682-. Unlike the
    ''' 681 table, the municipality field changes between blocks: 0000 to 0045 name 倉吉市, 0100 to
    ''' 0375 name 東伯郡三朝町, 0401 to 0434 return to 倉吉市 with 関金町 at the start of the area name, 0601 to
    ''' 0645 are 倉吉市 again, 0700 to 0724 are 東伯郡湯梨浜町, and 0801 to 0954 are 倉吉市. The municipality
    ''' therefore cannot be told from the leading digits. It has to be read from the second tab
    ''' field of the matched value.
    ''' </summary>
    Private Function yubinListProc682(iCode As String) As String
        ' Five codes appear twice with different area names: 682-0123, 0125, 0133, 0151 and 0153
        ' each have two adjacent pairs. The array is therefore not a one-to-one map. Which value a
        ' lookup yields for these codes depends on how yubinSub scans the list, so keep duplicates
        ' adjacent and in their present order when editing, to keep results the same. The 0000,
        ' 0100 and 0700 entries give a municipality but have nothing after the second tab. Keys
        ' stay in ascending order across the whole list, with the gaps between blocks.
        Dim vList() As String = { _
        "682-0000", "鳥取県" & vbTab & "倉吉市" & vbTab & "" _
        , "682-0001", "鳥取県" & vbTab & "倉吉市" & vbTab & "穴窪" _
        , "682-0002", "鳥取県" & vbTab & "倉吉市" & vbTab & "中江" _
        , "682-0003", "鳥取県" & vbTab & "倉吉市" & vbTab & "新田" _
        , "682-0004", "鳥取県" & vbTab & "倉吉市" & vbTab & "古川沢" _
        , "682-0005", "鳥取県" & vbTab & "倉吉市" & vbTab & "下古川" _
        , "682-0006", "鳥取県" & vbTab & "倉吉市" & vbTab & "井手畑" _
        , "682-0011", "鳥取県" & vbTab & "倉吉市" & vbTab & "大塚" _
        , "682-0012", "鳥取県" & vbTab & "倉吉市" & vbTab & "清谷" _
        , "682-0013", "鳥取県" & vbTab & "倉吉市" & vbTab & "福庭" _
        , "682-0014", "鳥取県" & vbTab & "倉吉市" & vbTab & "海田東町" _
        , "682-0015", "鳥取県" & vbTab & "倉吉市" & vbTab & "海田南町" _
        , "682-0016", "鳥取県" & vbTab & "倉吉市" & vbTab & "海田西町" _
        , "682-0017", "鳥取県" & vbTab & "倉吉市" & vbTab & "清谷町" _
        , "682-0018", "鳥取県" & vbTab & "倉吉市" & vbTab & "福庭町" _
        , "682-0021", "鳥取県" & vbTab & "倉吉市" & vbTab & "上井" _
        , "682-0022", "鳥取県" & vbTab & "倉吉市" & vbTab & "上井町" _
        , "682-0023", "鳥取県" & vbTab & "倉吉市" & vbTab & "山根" _
        , "682-0024", "鳥取県" & vbTab & "倉吉市" & vbTab & "伊木" _
        , "682-0025", "鳥取県" & vbTab & "倉吉市" & vbTab & "八屋" _
        , "682-0031", "鳥取県" & vbTab & "倉吉市" & vbTab & "下余戸" _
        , "682-0032", "鳥取県" & vbTab & "倉吉市" & vbTab & "上余戸" _
        , "682-0033", "鳥取県" & vbTab & "倉吉市" & vbTab & "栗尾" _
        , "682-0034", "鳥取県" & vbTab & "倉吉市" & vbTab & "大原" _
        , "682-0035", "鳥取県" & vbTab & "倉吉市" & vbTab & "広栄町" _
        , "682-0036", "鳥取県" & vbTab & "倉吉市" & vbTab & "虹ケ丘町" _
        , "682-0041", "鳥取県" & vbTab & "倉吉市" & vbTab & "河北町" _
        , "682-0042", "鳥取県" & vbTab & "倉吉市" & vbTab & "大平町" _
        , "682-0043", "鳥取県" & vbTab & "倉吉市" & vbTab & "天神町" _
        , "682-0044", "鳥取県" & vbTab & "倉吉市" & vbTab & "小田" _
        , "682-0045", "鳥取県" & vbTab & "倉吉市" & vbTab & "小田東" _
        , "682-0100", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "" _
        , "682-0121", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "大瀬" _
        , "682-0122", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "山田" _
        , "682-0123", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "恋谷" _
        , "682-0123", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "三朝" _
        , "682-0124", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "砂原" _
        , "682-0125", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "徳本" _
        , "682-0125", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "横手" _
        , "682-0131", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "俵原" _
        , "682-0132", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "三徳" _
        , "682-0133", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "桜ケ丘" _
        , "682-0133", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "吉田" _
        , "682-0134", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "余戸" _
        , "682-0135", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "片柴" _
        , "682-0136", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "坂本" _
        , "682-0141", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "中津" _
        , "682-0142", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "神倉" _
        , "682-0143", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "東小鹿" _
        , "682-0144", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "西小鹿" _
        , "682-0145", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "西尾" _
        , "682-0146", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "高橋" _
        , "682-0151", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "今泉" _
        , "682-0151", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "若宮" _
        , "682-0152", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "本泉" _
        , "682-0153", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "天神" _
        , "682-0153", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "森" _
        , "682-0154", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "鎌田" _
        , "682-0155", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "吉尾" _
        , "682-0156", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "下谷" _
        , "682-0157", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "小河内" _
        , "682-0158", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "笏賀" _
        , "682-0159", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "福田" _
        , "682-0161", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "柿谷" _
        , "682-0162", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "鉛山" _
        , "682-0163", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "福吉" _
        , "682-0171", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "湯谷" _
        , "682-0172", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "赤松" _
        , "682-0173", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "恩地" _
        , "682-0176", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "助谷" _
        , "682-0177", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "大柿" _
        , "682-0178", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "牧" _
        , "682-0301", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "木地山" _
        , "682-0302", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "加谷" _
        , "682-0303", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "穴鴨" _
        , "682-0311", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "福山" _
        , "682-0312", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "下西谷" _
        , "682-0313", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "上西谷" _
        , "682-0314", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "田代" _
        , "682-0315", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "大谷" _
        , "682-0316", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "下畑" _
        , "682-0317", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "福本" _
        , "682-0374", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "曹源寺" _
        , "682-0375", "鳥取県" & vbTab & "東伯郡三朝町" & vbTab & "久原" _
        , "682-0401", "鳥取県" & vbTab & "倉吉市" & vbTab & "関金町安歩" _
        , "682-0402", "鳥取県" & vbTab & "倉吉市" & vbTab & "関金町大鳥居" _
        , "682-0403", "鳥取県" & vbTab & "倉吉市" & vbTab & "関金町松河原" _
        , "682-0404", "鳥取県" & vbTab & "倉吉市" & vbTab & "関金町泰久寺" _
        , "682-0411", "鳥取県" & vbTab & "倉吉市" & vbTab & "関金町関金宿" _
        , "682-0412", "鳥取県" & vbTab & "倉吉市" & vbTab & "関金町山口" _
        , "682-0413", "鳥取県" & vbTab & "倉吉市" & vbTab & "関金町郡家" _
        , "682-0421", "鳥取県" & vbTab & "倉吉市" & vbTab & "関金町今西" _
        , "682-0422", "鳥取県" & vbTab & "倉吉市" & vbTab & "関金町堀" _
        , "682-0423", "鳥取県" & vbTab & "倉吉市" & vbTab & "関金町明高" _
        , "682-0431", "鳥取県" & vbTab & "倉吉市" & vbTab & "関金町米富" _
        , "682-0432", "鳥取県" & vbTab & "倉吉市" & vbTab & "関金町福原" _
        , "682-0433", "鳥取県" & vbTab & "倉吉市" & vbTab & "関金町小泉" _
        , "682-0434", "鳥取県" & vbTab & "倉吉市" & vbTab & "関金町野添" _
        , "682-0601", "鳥取県" & vbTab & "倉吉市" & vbTab & "下米積" _
        , "682-0602", "鳥取県" & vbTab & "倉吉市" & vbTab & "上米積" _
        , "682-0603", "鳥取県" & vbTab & "倉吉市" & vbTab & "三江" _
        , "682-0604", "鳥取県" & vbTab & "倉吉市" & vbTab & "福本" _
        , "682-0605", "鳥取県" & vbTab & "倉吉市" & vbTab & "福富" _
        , "682-0606", "鳥取県" & vbTab & "倉吉市" & vbTab & "沢谷" _
        , "682-0607", "鳥取県" & vbTab & "倉吉市" & vbTab & "尾田" _
        , "682-0611", "鳥取県" & vbTab & "倉吉市" & vbTab & "杉野" _
        , "682-0612", "鳥取県" & vbTab & "倉吉市" & vbTab & "中野" _
        , "682-0613", "鳥取県" & vbTab & "倉吉市" & vbTab & "志津" _
        , "682-0615", "鳥取県" & vbTab & "倉吉市" & vbTab & "森" _
        , "682-0621", "鳥取県" & vbTab & "倉吉市" & vbTab & "忰谷" _
        , "682-0622", "鳥取県" & vbTab & "倉吉市" & vbTab & "長谷" _
        , "682-0623", "鳥取県" & vbTab & "倉吉市" & vbTab & "大河内" _
        , "682-0624", "鳥取県" & vbTab & "倉吉市" & vbTab & "般若" _
        , "682-0625", "鳥取県" & vbTab & "倉吉市" & vbTab & "椋波" _
        , "682-0626", "鳥取県" & vbTab & "倉吉市" & vbTab & "立見" _
        , "682-0631", "鳥取県" & vbTab & "倉吉市" & vbTab & "上大立" _
        , "682-0632", "鳥取県" & vbTab & "倉吉市" & vbTab & "大立" _
        , "682-0633", "鳥取県" & vbTab & "倉吉市" & vbTab & "河来見" _
        , "682-0634", "鳥取県" & vbTab & "倉吉市" & vbTab & "桜" _
        , "682-0635", "鳥取県" & vbTab & "倉吉市" & vbTab & "服部" _
        , "682-0641", "鳥取県" & vbTab & "倉吉市" & vbTab & "今在家" _
        , "682-0642", "鳥取県" & vbTab & "倉吉市" & vbTab & "上福田" _
        , "682-0643", "鳥取県" & vbTab & "倉吉市" & vbTab & "下福田" _
        , "682-0644", "鳥取県" & vbTab & "倉吉市" & vbTab & "福積" _
        , "682-0645", "鳥取県" & vbTab & "倉吉市" & vbTab & "岡" _
        , "682-0700", "鳥取県" & vbTab & "東伯郡湯梨浜町" & vbTab & "" _
        , "682-0701", "鳥取県" & vbTab & "東伯郡湯梨浜町" & vbTab & "宇野" _
        , "682-0702", "鳥取県" & vbTab & "東伯郡湯梨浜町" & vbTab & "橋津" _
        , "682-0703", "鳥取県" & vbTab & "東伯郡湯梨浜町" & vbTab & "上橋津" _
        , "682-0704", "鳥取県" & vbTab & "東伯郡湯梨浜町" & vbTab & "南谷" _
        , "682-0711", "鳥取県" & vbTab & "東伯郡湯梨浜町" & vbTab & "下浅津" _
        , "682-0712", "鳥取県" & vbTab & "東伯郡湯梨浜町" & vbTab & "上浅津" _
        , "682-0713", "鳥取県" & vbTab & "東伯郡湯梨浜町" & vbTab & "光吉" _
        , "682-0714", "鳥取県" & vbTab & "東伯郡湯梨浜町" & vbTab & "赤池" _
        , "682-0715", "鳥取県" & vbTab & "東伯郡湯梨浜町" & vbTab & "はわい温泉" _
        , "682-0721", "鳥取県" & vbTab & "東伯郡湯梨浜町" & vbTab & "田後" _
        , "682-0722", "鳥取県" & vbTab & "東伯郡湯梨浜町" & vbTab & "はわい長瀬" _
        , "682-0723", "鳥取県" & vbTab & "東伯郡湯梨浜町" & vbTab & "久留" _
        , "682-0724", "鳥取県" & vbTab & "東伯郡湯梨浜町" & vbTab & "水下" _
        , "682-0801", "鳥取県" & vbTab & "倉吉市" & vbTab & "巌城" _
        , "682-0802", "鳥取県" & vbTab & "倉吉市" & vbTab & "東巌城町" _
        , "682-0803", "鳥取県" & vbTab & "倉吉市" & vbTab & "見日町" _
        , "682-0804", "鳥取県" & vbTab & "倉吉市" & vbTab & "東昭和町" _
        , "682-0805", "鳥取県" & vbTab & "倉吉市" & vbTab & "南昭和町" _
        , "682-0806", "鳥取県" & vbTab & "倉吉市" & vbTab & "昭和町" _
        , "682-0807", "鳥取県" & vbTab & "倉吉市" & vbTab & "幸町" _
        , "682-0811", "鳥取県" & vbTab & "倉吉市" & vbTab & "上灘町" _
        , "682-0812", "鳥取県" & vbTab & "倉吉市" & vbTab & "下田中町" _
        , "682-0813", "鳥取県" & vbTab & "倉吉市" & vbTab & "円谷町" _
        , "682-0814", "鳥取県" & vbTab & "倉吉市" & vbTab & "米田町" _
        , "682-0815", "鳥取県" & vbTab & "倉吉市" & vbTab & "新陽町" _
        , "682-0816", "鳥取県" & vbTab & "倉吉市" & vbTab & "駄経寺町" _
        , "682-0817", "鳥取県" & vbTab & "倉吉市" & vbTab & "住吉町" _
        , "682-0821", "鳥取県" & vbTab & "倉吉市" & vbTab & "魚町" _
        , "682-0822", "鳥取県" & vbTab & "倉吉市" & vbTab & "葵町" _
        , "682-0823", "鳥取県" & vbTab & "倉吉市" & vbTab & "東町" _
        , "682-0824", "鳥取県" & vbTab & "倉吉市" & vbTab & "仲ノ町" _
        , "682-0825", "鳥取県" & vbTab & "倉吉市" & vbTab & "西仲町" _
        , "682-0826", "鳥取県" & vbTab & "倉吉市" & vbTab & "東仲町" _
        , "682-0831", "鳥取県" & vbTab & "倉吉市" & vbTab & "八幡町" _
        , "682-0832", "鳥取県" & vbTab & "倉吉市" & vbTab & "富海" _
        , "682-0833", "鳥取県" & vbTab & "倉吉市" & vbTab & "東鴨新町" _
        , "682-0834", "鳥取県" & vbTab & "倉吉市" & vbTab & "東鴨" _
        , "682-0835", "鳥取県" & vbTab & "倉吉市" & vbTab & "長坂町" _
        , "682-0836", "鳥取県" & vbTab & "倉吉市" & vbTab & "長坂新町" _
        , "682-0837", "鳥取県" & vbTab & "倉吉市" & vbTab & "下大江" _
        , "682-0841", "鳥取県" & vbTab & "倉吉市" & vbTab & "大宮" _
        , "682-0842", "鳥取県" & vbTab & "倉吉市" & vbTab & "岩倉" _
        , "682-0843", "鳥取県" & vbTab & "倉吉市" & vbTab & "菅原" _
        , "682-0844", "鳥取県" & vbTab & "倉吉市" & vbTab & "広瀬" _
        , "682-0845", "鳥取県" & vbTab & "倉吉市" & vbTab & "耳" _
        , "682-0846", "鳥取県" & vbTab & "倉吉市" & vbTab & "鴨河内" _
        , "682-0847", "鳥取県" & vbTab & "倉吉市" & vbTab & "福山" _
        , "682-0851", "鳥取県" & vbTab & "倉吉市" & vbTab & "西倉吉町" _
        , "682-0852", "鳥取県" & vbTab & "倉吉市" & vbTab & "丸山町" _
        , "682-0853", "鳥取県" & vbTab & "倉吉市" & vbTab & "余戸谷町" _
        , "682-0854", "鳥取県" & vbTab & "倉吉市" & vbTab & "みどり町" _
        , "682-0855", "鳥取県" & vbTab & "倉吉市" & vbTab & "生田" _
        , "682-0856", "鳥取県" & vbTab & "倉吉市" & vbTab & "中河原" _
        , "682-0857", "鳥取県" & vbTab & "倉吉市" & vbTab & "北野" _
        , "682-0861", "鳥取県" & vbTab & "倉吉市" & vbTab & "新町" _
        , "682-0862", "鳥取県" & vbTab & "倉吉市" & vbTab & "西町" _
        , "682-0863", "鳥取県" & vbTab & "倉吉市" & vbTab & "瀬崎町" _
        , "682-0864", "鳥取県" & vbTab & "倉吉市" & vbTab & "鍛冶町" _
        , "682-0865", "鳥取県" & vbTab & "倉吉市" & vbTab & "越中町" _
        , "682-0866", "鳥取県" & vbTab & "倉吉市" & vbTab & "広瀬町" _
        , "682-0867", "鳥取県" & vbTab & "倉吉市" & vbTab & "越殿町" _
        , "682-0871", "鳥取県" & vbTab & "倉吉市" & vbTab & "旭田町" _
        , "682-0872", "鳥取県" & vbTab & "倉吉市" & vbTab & "福吉町" _
        , "682-0873", "鳥取県" & vbTab & "倉吉市" & vbTab & "東岩倉町" _
        , "682-0874", "鳥取県" & vbTab & "倉吉市" & vbTab & "西岩倉町" _
        , "682-0875", "鳥取県" & vbTab & "倉吉市" & vbTab & "金森町" _
        , "682-0881", "鳥取県" & vbTab & "倉吉市" & vbTab & "宮川町" _
        , "682-0882", "鳥取県" & vbTab & "倉吉市" & vbTab & "湊町" _
        , "682-0883", "鳥取県" & vbTab & "倉吉市" & vbTab & "荒神町" _
        , "682-0884", "鳥取県" & vbTab & "倉吉市" & vbTab & "研屋町" _
        , "682-0885", "鳥取県" & vbTab & "倉吉市" & vbTab & "堺町" _
        , "682-0886", "鳥取県" & vbTab & "倉吉市" & vbTab & "大正町" _
        , "682-0887", "鳥取県" & vbTab & "倉吉市" & vbTab & "明治町" _
        , "682-0901", "鳥取県" & vbTab & "倉吉市" & vbTab & "穴沢" _
        , "682-0902", "鳥取県" & vbTab & "倉吉市" & vbTab & "上神" _
        , "682-0903", "鳥取県" & vbTab & "倉吉市" & vbTab & "北面" _
        , "682-0904", "鳥取県" & vbTab & "倉吉市" & vbTab & "尾原" _
        , "682-0905", "鳥取県" & vbTab & "倉吉市" & vbTab & "別所" _
        , "682-0911", "鳥取県" & vbTab & "倉吉市" & vbTab & "寺谷" _
        , "682-0912", "鳥取県" & vbTab & "倉吉市" & vbTab & "和田" _
        , "682-0913", "鳥取県" & vbTab & "倉吉市" & vbTab & "和田東町" _
        , "682-0914", "鳥取県" & vbTab & "倉吉市" & vbTab & "馬場町" _
        , "682-0915", "鳥取県" & vbTab & "倉吉市" & vbTab & "不入岡" _
        , "682-0921", "鳥取県" & vbTab & "倉吉市" & vbTab & "西福守町" _
        , "682-0922", "鳥取県" & vbTab & "倉吉市" & vbTab & "福守町" _
        , "682-0923", "鳥取県" & vbTab & "倉吉市" & vbTab & "鴨川町" _
        , "682-0924", "鳥取県" & vbTab & "倉吉市" & vbTab & "河原町" _
        , "682-0925", "鳥取県" & vbTab & "倉吉市" & vbTab & "秋喜" _
        , "682-0926", "鳥取県" & vbTab & "倉吉市" & vbTab & "秋喜西町" _
        , "682-0931", "鳥取県" & vbTab & "倉吉市" & vbTab & "小鴨" _
        , "682-0932", "鳥取県" & vbTab & "倉吉市" & vbTab & "蔵内" _
        , "682-0933", "鳥取県" & vbTab & "倉吉市" & vbTab & "石塚" _
        , "682-0934", "鳥取県" & vbTab & "倉吉市" & vbTab & "上古川" _
        , "682-0941", "鳥取県" & vbTab & "倉吉市" & vbTab & "大谷" _
        , "682-0942", "鳥取県" & vbTab & "倉吉市" & vbTab & "国府" _
        , "682-0943", "鳥取県" & vbTab & "倉吉市" & vbTab & "国分寺" _
        , "682-0944", "鳥取県" & vbTab & "倉吉市" & vbTab & "福光" _
        , "682-0945", "鳥取県" & vbTab & "倉吉市" & vbTab & "黒見" _
        , "682-0946", "鳥取県" & vbTab & "倉吉市" & vbTab & "横田" _
        , "682-0947", "鳥取県" & vbTab & "倉吉市" & vbTab & "大沢" _
        , "682-0948", "鳥取県" & vbTab & "倉吉市" & vbTab & "大谷茶屋" _
        , "682-0951", "鳥取県" & vbTab & "倉吉市" & vbTab & "津原" _
        , "682-0952", "鳥取県" & vbTab & "倉吉市" & vbTab & "鋤" _
        , "682-0953", "鳥取県" & vbTab & "倉吉市" & vbTab & "半坂" _
        , "682-0954", "鳥取県" & vbTab & "倉吉市" & vbTab & "谷" _
        }
        ' As in the 681 function, the result comes straight from yubinSub with no further
        ' processing, so the table's tab-separated layout is what yubinSub receives. Every value
        ' in both tables is built as three parts joined by exactly two vbTab characters, including
        ' entries with no area name. A caller that splits a returned value on tabs relies on that
        ' count. New entries must follow the same three-part pattern, or such splitting would give
        ' the wrong number of fields. Nothing here guards against that, so the rule holds only as
        ' long as each literal is written this way.
        Return yubinSub(iCode, vList)
    End Function

End Class
