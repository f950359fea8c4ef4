' Maps a postal code in the 528 range to its address text by pairing each code with a
' tab-separated prefecture, city and town entry. The method builds its own table on every call and
' returns whatever the class's yubinSub produces for the given code and that table. The table is
' kept inside the method rather than in a shared field, so nothing persists between calls. Every
' code here shares the same prefecture and city, and only the town field differs from entry to
' entry.
Partial Public Class fc郵便番号辞書

    ''' <summary>
    ''' Takes the code as given, without trimming or reformatting it. The table keys use the
    ''' hyphenated form, for example "528-0005", so whether other spellings of a code can match
    ''' depends on yubinSub. The result string is returned unchanged from that call.
    ''' </summary>
    Private Function yubinListProc528(ByVal iCode As String) As String
        ' Holds a plain alias of the current instance. The call at the end goes through this
        ' alias, which behaves the same as calling yubinSub on Me.
        Dim mySelf = Me
        ' Takes a local copy of the parameter reference. Strings are immutable, so nothing
        ' downstream can change the caller's value through it.
        Dim myCode As String = iCode
        ' A flat array of 83 code and address pairs, 166 elements in all. Even indices hold codes
        ' and the following odd index holds that code's address, so index 2 "528-0001" pairs with
        ' index 3. Each address joins three fields with vbTab, and splitting it on tabs gives
        ' prefecture, city and town. The "528-0000" entry has an empty town, so its third field is
        ' an empty string. The codes run in ascending order with gaps, such as nothing between
        ' 528-0007 and 528-0011. A new entry must be added as a code followed immediately by its
        ' address, or every later pair shifts out of step.
        Dim List() As String = New String() {
            "528-0000", "滋賀県" & vbTab & "甲賀市" & vbTab & "",
            "528-0001", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町中畑",
            "528-0002", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町今郷",
            "528-0003", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町和野",
            "528-0004", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町嶬峨",
            "528-0005", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町水口",
            "528-0006", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町元町",
            "528-0007", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町新城",
            "528-0011", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町高塚",
            "528-0012", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町暁",
            "528-0013", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町宮の前",
            "528-0014", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町鹿深",
            "528-0015", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町松栄",
            "528-0016", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町神明",
            "528-0017", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町京町",
            "528-0020", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町的場",
            "528-0021", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町八光",
            "528-0022", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町梅が丘",
            "528-0023", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町本丸",
            "528-0024", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町中邸",
            "528-0025", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町西林口",
            "528-0026", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町東林口",
            "528-0027", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町城内",
            "528-0028", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町城東",
            "528-0029", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町南林口",
            "528-0031", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町本町",
            "528-0032", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町八坂",
            "528-0033", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町綾野",
            "528-0034", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町日電",
            "528-0035", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町名坂",
            "528-0036", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町東名坂",
            "528-0037", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町本綾野",
            "528-0038", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町新町",
            "528-0041", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町虫生野",
            "528-0042", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町虫生野中央",
            "528-0043", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町杣中",
            "528-0044", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町山上",
            "528-0045", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町牛飼",
            "528-0046", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町三大寺",
            "528-0047", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町岩坂",
            "528-0048", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町高山",
            "528-0049", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町貴生川",
            "528-0051", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町北内貴",
            "528-0052", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町宇川",
            "528-0053", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町宇田",
            "528-0054", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町酒人",
            "528-0055", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町植",
            "528-0056", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町泉",
            "528-0057", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町北脇",
            "528-0058", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町北泉",
            "528-0061", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町笹が丘",
            "528-0062", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町さつきが丘",
            "528-0063", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町下山",
            "528-0064", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町伴中山",
            "528-0065", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町春日",
            "528-0066", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町八田",
            "528-0067", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町山",
            "528-0068", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町ひのきが丘",
            "528-0069", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町虫生野虹の町",
            "528-0071", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町秋葉",
            "528-0072", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町朝日が丘",
            "528-0073", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町古城が丘",
            "528-0074", "滋賀県" & vbTab & "甲賀市" & vbTab & "水口町松尾",
            "528-0201", "滋賀県" & vbTab & "甲賀市" & vbTab & "土山町大河原",
            "528-0202", "滋賀県" & vbTab & "甲賀市" & vbTab & "土山町鮎河",
            "528-0203", "滋賀県" & vbTab & "甲賀市" & vbTab & "土山町黒滝",
            "528-0204", "滋賀県" & vbTab & "甲賀市" & vbTab & "土山町山女原",
            "528-0205", "滋賀県" & vbTab & "甲賀市" & vbTab & "土山町笹路",
            "528-0206", "滋賀県" & vbTab & "甲賀市" & vbTab & "土山町山中",
            "528-0207", "滋賀県" & vbTab & "甲賀市" & vbTab & "土山町猪鼻",
            "528-0208", "滋賀県" & vbTab & "甲賀市" & vbTab & "土山町黒川",
            "528-0211", "滋賀県" & vbTab & "甲賀市" & vbTab & "土山町北土山",
            "528-0212", "滋賀県" & vbTab & "甲賀市" & vbTab & "土山町南土山",
            "528-0213", "滋賀県" & vbTab & "甲賀市" & vbTab & "土山町大澤",
            "528-0221", "滋賀県" & vbTab & "甲賀市" & vbTab & "土山町青土",
            "528-0222", "滋賀県" & vbTab & "甲賀市" & vbTab & "土山町平子",
            "528-0223", "滋賀県" & vbTab & "甲賀市" & vbTab & "土山町瀬ノ音",
            "528-0224", "滋賀県" & vbTab & "甲賀市" & vbTab & "土山町野上野",
            "528-0231", "滋賀県" & vbTab & "甲賀市" & vbTab & "土山町頓宮",
            "528-0232", "滋賀県" & vbTab & "甲賀市" & vbTab & "土山町前野",
            "528-0233", "滋賀県" & vbTab & "甲賀市" & vbTab & "土山町市場",
            "528-0234", "滋賀県" & vbTab & "甲賀市" & vbTab & "土山町徳原",
            "528-0235", "滋賀県" & vbTab & "甲賀市" & vbTab & "土山町大野"
        }
        ' Hands both the requested code and the whole table to yubinSub, so the lookup rules live
        ' there and not in this method.
        Return mySelf.yubinSub(myCode, List)
    End Function

End Class
