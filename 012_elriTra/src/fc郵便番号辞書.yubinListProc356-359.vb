' Four Private lookup routines, one for each three-digit postal prefix from 356 to 359, each hold
' a fixed table of postal codes in 埼玉県. Each routine passes the caller's code and its own table to
' yubinSub, and whatever yubinSub returns becomes the routine's result. Each table is a flat
' String array of alternating entries: a code written as NNN-NNNN, then an address made of
' prefecture, city and town joined by vbTab. The routines share no fields, and each call builds
' its array afresh, so they can be called in any order and no call affects another. Because they
' are Private, only other members of the class can reach them.
Partial Public Class fc郵便番号辞書

    ''' <summary>
    ''' Covers codes that begin with 356, all in ふじみ野市. The result is exactly what yubinSub returns
    ''' for iCode and the table below. Nothing here checks, trims or reformats iCode, so an empty,
    ''' Nothing or differently punctuated code reaches yubinSub unchanged.
    ''' </summary>
    Private Function yubinListProc356(ByVal iCode As String) as String

        ' Holds 52 code/address pairs, 104 elements in all. Pair n keeps its code at index 2n and
        ' its address at 2n+1; for example "356-0004" is at index 8 and its 上福岡 address is at
        ' index 9. Adding or removing a single string throws every later pair out of step, so
        ' edits must always add or remove a code together with its address. Each line added inside
        ' the initializer also needs the trailing " _" continuation. Codes rise in order but skip
        ' some values, such as 0009 and 0010.
        Dim list() As String = _
    {"356-0000",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & ""	, _
    "356-0001",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "川崎"	, _
    "356-0002",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "清見"	, _
    "356-0003",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "大原"	, _
    "356-0004",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "上福岡"	, _
    "356-0005",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "西"	, _
    "356-0006",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "霞ケ丘"	, _
    "356-0007",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "北野"	, _
    "356-0008",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "元福岡"	, _
    "356-0011",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "福岡"	, _
    "356-0012",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "滝"	, _
    "356-0013",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "中福岡"	, _
    "356-0014",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "福岡新田"	, _
    "356-0015",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "花ノ木"	, _
    "356-0016",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "中丸"	, _
    "356-0017",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "上野台"	, _
    "356-0018",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "本新田"	, _
    "356-0019",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "池上"	, _
    "356-0020",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "水宮"	, _
    "356-0021",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "上ノ原"	, _
    "356-0022",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "長宮"	, _
    "356-0023",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "中ノ島"	, _
    "356-0024",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "谷田"	, _
    "356-0025",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "仲"	, _
    "356-0026",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "築地"	, _
    "356-0027",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "松山"	, _
    "356-0028",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "西原"	, _
    "356-0029",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "駒西"	, _
    "356-0030",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "新駒林"	, _
    "356-0031",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "福岡中央"	, _
    "356-0032",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "富士見台"	, _
    "356-0033",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "新田"	, _
    "356-0034",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "駒林"	, _
    "356-0035",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "丸山"	, _
    "356-0036",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "南台"	, _
    "356-0037",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "福岡武蔵野"	, _
    "356-0038",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "駒林元町"	, _
    "356-0041",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "鶴ケ舞"	, _
    "356-0042",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "東久保"	, _
    "356-0043",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "緑ケ丘"	, _
    "356-0044",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "西鶴ケ岡"	, _
    "356-0045",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "鶴ケ岡"	, _
    "356-0050",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "ふじみ野"	, _
    "356-0051",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "亀久保"	, _
    "356-0052",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "苗間"	, _
    "356-0053",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "大井"	, _
    "356-0054",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "大井武蔵野"	, _
    "356-0055",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "旭"	, _
    "356-0056",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "うれし野"	, _
    "356-0057",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "市沢"	, _
    "356-0058",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "大井中央"	, _
    "356-0059",	"埼玉県" & vbTab & "ふじみ野市" & vbTab & "桜ケ丘"	}

        ' The array is a local that is built again on every call, so nothing done with it during
        ' one lookup carries over to the next.
        Return yubinSub(iCode, list)


    End Function

    ''' <summary>
    ''' Covers codes that begin with 357, all in 飯能市. It works in the same way as the 356 routine:
    ''' it does no work of its own on iCode and returns yubinSub's result unchanged.
    ''' </summary>
    Private Function yubinListProc357(ByVal iCode As String) as String

        ' Holds 74 pairs, 148 elements, with codes at even indexes. The last code, "357-0218", is
        ' at index 146 and its address at 147. The codes fall into three hundreds blocks (00xx,
        ' 01xx, 02xx) and jump from 0069 to 0111, so a code in that gap, such as 357-0100, has no
        ' row here. The first row, 357-0000, has an empty town field. Splitting its address on
        ' vbTab therefore still gives three fields, with the last one empty.
        Dim list() As String = _
    {"357-0000",	"埼玉県" & vbTab & "飯能市" & vbTab & ""	, _
    "357-0001",	"埼玉県" & vbTab & "飯能市" & vbTab & "宮沢"	, _
    "357-0002",	"埼玉県" & vbTab & "飯能市" & vbTab & "中居"	, _
    "357-0003",	"埼玉県" & vbTab & "飯能市" & vbTab & "青木"	, _
    "357-0004",	"埼玉県" & vbTab & "飯能市" & vbTab & "新町"	, _
    "357-0005",	"埼玉県" & vbTab & "飯能市" & vbTab & "原町"	, _
    "357-0006",	"埼玉県" & vbTab & "飯能市" & vbTab & "中山"	, _
    "357-0011",	"埼玉県" & vbTab & "飯能市" & vbTab & "川崎"	, _
    "357-0012",	"埼玉県" & vbTab & "飯能市" & vbTab & "下川崎"	, _
    "357-0013",	"埼玉県" & vbTab & "飯能市" & vbTab & "芦苅場"	, _
    "357-0014",	"埼玉県" & vbTab & "飯能市" & vbTab & "平松"	, _
    "357-0015",	"埼玉県" & vbTab & "飯能市" & vbTab & "小久保"	, _
    "357-0016",	"埼玉県" & vbTab & "飯能市" & vbTab & "下加治"	, _
    "357-0021",	"埼玉県" & vbTab & "飯能市" & vbTab & "双柳"	, _
    "357-0022",	"埼玉県" & vbTab & "飯能市" & vbTab & "新光"	, _
    "357-0023",	"埼玉県" & vbTab & "飯能市" & vbTab & "岩沢"	, _
    "357-0024",	"埼玉県" & vbTab & "飯能市" & vbTab & "緑町"	, _
    "357-0025",	"埼玉県" & vbTab & "飯能市" & vbTab & "栄町"	, _
    "357-0031",	"埼玉県" & vbTab & "飯能市" & vbTab & "山手町"	, _
    "357-0032",	"埼玉県" & vbTab & "飯能市" & vbTab & "本町"	, _
    "357-0033",	"埼玉県" & vbTab & "飯能市" & vbTab & "八幡町"	, _
    "357-0034",	"埼玉県" & vbTab & "飯能市" & vbTab & "東町"	, _
    "357-0035",	"埼玉県" & vbTab & "飯能市" & vbTab & "柳町"	, _
    "357-0036",	"埼玉県" & vbTab & "飯能市" & vbTab & "南町"	, _
    "357-0037",	"埼玉県" & vbTab & "飯能市" & vbTab & "稲荷町"	, _
    "357-0038",	"埼玉県" & vbTab & "飯能市" & vbTab & "仲町"	, _
    "357-0041",	"埼玉県" & vbTab & "飯能市" & vbTab & "美杉台"	, _
    "357-0042",	"埼玉県" & vbTab & "飯能市" & vbTab & "矢颪"	, _
    "357-0043",	"埼玉県" & vbTab & "飯能市" & vbTab & "前ケ貫"	, _
    "357-0044",	"埼玉県" & vbTab & "飯能市" & vbTab & "川寺"	, _
    "357-0045",	"埼玉県" & vbTab & "飯能市" & vbTab & "笠縫"	, _
    "357-0046",	"埼玉県" & vbTab & "飯能市" & vbTab & "阿須"	, _
    "357-0047",	"埼玉県" & vbTab & "飯能市" & vbTab & "落合"	, _
    "357-0048",	"埼玉県" & vbTab & "飯能市" & vbTab & "岩渕"	, _
    "357-0049",	"埼玉県" & vbTab & "飯能市" & vbTab & "征矢町"	, _
    "357-0051",	"埼玉県" & vbTab & "飯能市" & vbTab & "苅生"	, _
    "357-0052",	"埼玉県" & vbTab & "飯能市" & vbTab & "下畑"	, _
    "357-0053",	"埼玉県" & vbTab & "飯能市" & vbTab & "上畑"	, _
    "357-0054",	"埼玉県" & vbTab & "飯能市" & vbTab & "下直竹"	, _
    "357-0055",	"埼玉県" & vbTab & "飯能市" & vbTab & "上直竹下分"	, _
    "357-0056",	"埼玉県" & vbTab & "飯能市" & vbTab & "上直竹上分"	, _
    "357-0061",	"埼玉県" & vbTab & "飯能市" & vbTab & "永田台"	, _
    "357-0062",	"埼玉県" & vbTab & "飯能市" & vbTab & "永田"	, _
    "357-0063",	"埼玉県" & vbTab & "飯能市" & vbTab & "飯能"	, _
    "357-0064",	"埼玉県" & vbTab & "飯能市" & vbTab & "久下"	, _
    "357-0065",	"埼玉県" & vbTab & "飯能市" & vbTab & "大河原"	, _
    "357-0066",	"埼玉県" & vbTab & "飯能市" & vbTab & "小岩井"	, _
    "357-0067",	"埼玉県" & vbTab & "飯能市" & vbTab & "小瀬戸"	, _
    "357-0068",	"埼玉県" & vbTab & "飯能市" & vbTab & "久須美"	, _
    "357-0069",	"埼玉県" & vbTab & "飯能市" & vbTab & "茜台"	, _
    "357-0111",	"埼玉県" & vbTab & "飯能市" & vbTab & "上名栗"	, _
    "357-0112",	"埼玉県" & vbTab & "飯能市" & vbTab & "下名栗"	, _
    "357-0121",	"埼玉県" & vbTab & "飯能市" & vbTab & "中藤上郷"	, _
    "357-0122",	"埼玉県" & vbTab & "飯能市" & vbTab & "中藤中郷"	, _
    "357-0123",	"埼玉県" & vbTab & "飯能市" & vbTab & "中藤下郷"	, _
    "357-0124",	"埼玉県" & vbTab & "飯能市" & vbTab & "原市場"	, _
    "357-0125",	"埼玉県" & vbTab & "飯能市" & vbTab & "上赤工"	, _
    "357-0126",	"埼玉県" & vbTab & "飯能市" & vbTab & "下赤工"	, _
    "357-0127",	"埼玉県" & vbTab & "飯能市" & vbTab & "唐竹"	, _
    "357-0128",	"埼玉県" & vbTab & "飯能市" & vbTab & "赤沢"	, _
    "357-0201",	"埼玉県" & vbTab & "飯能市" & vbTab & "北川"	, _
    "357-0202",	"埼玉県" & vbTab & "飯能市" & vbTab & "高山"	, _
    "357-0203",	"埼玉県" & vbTab & "飯能市" & vbTab & "長沢"	, _
    "357-0204",	"埼玉県" & vbTab & "飯能市" & vbTab & "虎秀"	, _
    "357-0205",	"埼玉県" & vbTab & "飯能市" & vbTab & "白子"	, _
    "357-0206",	"埼玉県" & vbTab & "飯能市" & vbTab & "上長沢"	, _
    "357-0211",	"埼玉県" & vbTab & "飯能市" & vbTab & "平戸"	, _
    "357-0212",	"埼玉県" & vbTab & "飯能市" & vbTab & "井上"	, _
    "357-0213",	"埼玉県" & vbTab & "飯能市" & vbTab & "坂石町分"	, _
    "357-0214",	"埼玉県" & vbTab & "飯能市" & vbTab & "南"	, _
    "357-0215",	"埼玉県" & vbTab & "飯能市" & vbTab & "坂石"	, _
    "357-0216",	"埼玉県" & vbTab & "飯能市" & vbTab & "吾野"	, _
    "357-0217",	"埼玉県" & vbTab & "飯能市" & vbTab & "南川"	, _
    "357-0218",	"埼玉県" & vbTab & "飯能市" & vbTab & "坂元"	}

        ' The code and the table go to yubinSub together; this routine has no result of its own
        ' apart from what yubinSub returns.
        Return yubinSub(iCode, list)


    End Function

    ''' <summary>
    ''' Covers codes that begin with 358, all in 入間市, in the same way as the routines around it: it
    ''' builds the table and passes it on with iCode.
    ''' </summary>
    Private Function yubinListProc358(ByVal iCode As String) as String

        ' Holds 42 pairs, 84 elements; the last code, "358-0055", is at index 82. Town names here
        ' also appear in other tables: 新光 is used for 357-0022 and 358-0055, and 花ノ木 for 356-0015
        ' and 358-0036. A town name alone therefore does not identify a row; only the code, or the
        ' full tab-joined address with its city, does. As in every table, the 0000 row carries the
        ' city with an empty town.
        Dim list() As String = _
    {"358-0000",	"埼玉県" & vbTab & "入間市" & vbTab & ""	, _
    "358-0001",	"埼玉県" & vbTab & "入間市" & vbTab & "向陽台"	, _
    "358-0002",	"埼玉県" & vbTab & "入間市" & vbTab & "東町"	, _
    "358-0003",	"埼玉県" & vbTab & "入間市" & vbTab & "豊岡"	, _
    "358-0004",	"埼玉県" & vbTab & "入間市" & vbTab & "鍵山"	, _
    "358-0005",	"埼玉県" & vbTab & "入間市" & vbTab & "宮前町"	, _
    "358-0006",	"埼玉県" & vbTab & "入間市" & vbTab & "春日町"	, _
    "358-0007",	"埼玉県" & vbTab & "入間市" & vbTab & "黒須"	, _
    "358-0008",	"埼玉県" & vbTab & "入間市" & vbTab & "河原町"	, _
    "358-0011",	"埼玉県" & vbTab & "入間市" & vbTab & "下藤沢"	, _
    "358-0012",	"埼玉県" & vbTab & "入間市" & vbTab & "東藤沢"	, _
    "358-0013",	"埼玉県" & vbTab & "入間市" & vbTab & "上藤沢"	, _
    "358-0014",	"埼玉県" & vbTab & "入間市" & vbTab & "宮寺"	, _
    "358-0015",	"埼玉県" & vbTab & "入間市" & vbTab & "二本木"	, _
    "358-0016",	"埼玉県" & vbTab & "入間市" & vbTab & "高根"	, _
    "358-0017",	"埼玉県" & vbTab & "入間市" & vbTab & "駒形富士山"	, _
    "358-0021",	"埼玉県" & vbTab & "入間市" & vbTab & "高倉"	, _
    "358-0022",	"埼玉県" & vbTab & "入間市" & vbTab & "扇町屋"	, _
    "358-0023",	"埼玉県" & vbTab & "入間市" & vbTab & "扇台"	, _
    "358-0024",	"埼玉県" & vbTab & "入間市" & vbTab & "久保稲荷"	, _
    "358-0025",	"埼玉県" & vbTab & "入間市" & vbTab & "善蔵新田"	, _
    "358-0026",	"埼玉県" & vbTab & "入間市" & vbTab & "小谷田"	, _
    "358-0027",	"埼玉県" & vbTab & "入間市" & vbTab & "上小谷田"	, _
    "358-0031",	"埼玉県" & vbTab & "入間市" & vbTab & "新久"	, _
    "358-0032",	"埼玉県" & vbTab & "入間市" & vbTab & "狭山ケ原"	, _
    "358-0033",	"埼玉県" & vbTab & "入間市" & vbTab & "狭山台"	, _
    "358-0034",	"埼玉県" & vbTab & "入間市" & vbTab & "根岸"	, _
    "358-0035",	"埼玉県" & vbTab & "入間市" & vbTab & "中神"	, _
    "358-0036",	"埼玉県" & vbTab & "入間市" & vbTab & "花ノ木"	, _
    "358-0041",	"埼玉県" & vbTab & "入間市" & vbTab & "下谷ケ貫"	, _
    "358-0042",	"埼玉県" & vbTab & "入間市" & vbTab & "上谷ケ貫"	, _
    "358-0043",	"埼玉県" & vbTab & "入間市" & vbTab & "西三ツ木"	, _
    "358-0044",	"埼玉県" & vbTab & "入間市" & vbTab & "三ツ木台"	, _
    "358-0045",	"埼玉県" & vbTab & "入間市" & vbTab & "寺竹"	, _
    "358-0046",	"埼玉県" & vbTab & "入間市" & vbTab & "南峯"	, _
    "358-0047",	"埼玉県" & vbTab & "入間市" & vbTab & "木蓮寺"	, _
    "358-0048",	"埼玉県" & vbTab & "入間市" & vbTab & "金子中央"	, _
    "358-0051",	"埼玉県" & vbTab & "入間市" & vbTab & "牛沢町"	, _
    "358-0052",	"埼玉県" & vbTab & "入間市" & vbTab & "森坂"	, _
    "358-0053",	"埼玉県" & vbTab & "入間市" & vbTab & "仏子"	, _
    "358-0054",	"埼玉県" & vbTab & "入間市" & vbTab & "野田"	, _
    "358-0055",	"埼玉県" & vbTab & "入間市" & vbTab & "新光"	}

        ' The result passes straight back from yubinSub; this routine adds nothing to it.
        Return yubinSub(iCode, list)


    End Function

    ''' <summary>
    ''' Covers codes that begin with 359, all in 所沢市. It is the largest of the four tables, and its
    ''' codes fall into two widely separated blocks.
    ''' </summary>
    Private Function yubinListProc359(ByVal iCode As String) as String

        ' Holds 82 pairs, 164 elements; the last code, "359-1167", is at index 162 and its address
        ' at 163. The codes run from 359-0001 to 359-0047, then jump straight to 359-1101 and run
        ' on to 359-1167, so nothing from 359-0048 to 359-1100 appears. 東町 is listed here as
        ' 359-1116 and also appears in the 357 and 358 tables, each time under a different city.
        ' When a row is added, its code must begin with 359 so that the table keeps to the prefix
        ' it is named for.
        Dim list() As String = _
    {"359-0000",	"埼玉県" & vbTab & "所沢市" & vbTab & ""	, _
    "359-0001",	"埼玉県" & vbTab & "所沢市" & vbTab & "下富"	, _
    "359-0002",	"埼玉県" & vbTab & "所沢市" & vbTab & "中富"	, _
    "359-0003",	"埼玉県" & vbTab & "所沢市" & vbTab & "中富南"	, _
    "359-0004",	"埼玉県" & vbTab & "所沢市" & vbTab & "北原町"	, _
    "359-0005",	"埼玉県" & vbTab & "所沢市" & vbTab & "神米金"	, _
    "359-0006",	"埼玉県" & vbTab & "所沢市" & vbTab & "所沢新町"	, _
    "359-0007",	"埼玉県" & vbTab & "所沢市" & vbTab & "北岩岡"	, _
    "359-0011",	"埼玉県" & vbTab & "所沢市" & vbTab & "南永井"	, _
    "359-0012",	"埼玉県" & vbTab & "所沢市" & vbTab & "坂之下"	, _
    "359-0013",	"埼玉県" & vbTab & "所沢市" & vbTab & "城"	, _
    "359-0014",	"埼玉県" & vbTab & "所沢市" & vbTab & "亀ケ谷"	, _
    "359-0015",	"埼玉県" & vbTab & "所沢市" & vbTab & "日比田"	, _
    "359-0016",	"埼玉県" & vbTab & "所沢市" & vbTab & "新郷"	, _
    "359-0021",	"埼玉県" & vbTab & "所沢市" & vbTab & "東所沢"	, _
    "359-0022",	"埼玉県" & vbTab & "所沢市" & vbTab & "本郷"	, _
    "359-0023",	"埼玉県" & vbTab & "所沢市" & vbTab & "東所沢和田"	, _
    "359-0024",	"埼玉県" & vbTab & "所沢市" & vbTab & "下安松"	, _
    "359-0025",	"埼玉県" & vbTab & "所沢市" & vbTab & "上安松"	, _
    "359-0026",	"埼玉県" & vbTab & "所沢市" & vbTab & "牛沼"	, _
    "359-0027",	"埼玉県" & vbTab & "所沢市" & vbTab & "松郷"	, _
    "359-0031",	"埼玉県" & vbTab & "所沢市" & vbTab & "下新井"	, _
    "359-0032",	"埼玉県" & vbTab & "所沢市" & vbTab & "若松町"	, _
    "359-0033",	"埼玉県" & vbTab & "所沢市" & vbTab & "こぶし町"	, _
    "359-0034",	"埼玉県" & vbTab & "所沢市" & vbTab & "東新井町"	, _
    "359-0035",	"埼玉県" & vbTab & "所沢市" & vbTab & "西新井町"	, _
    "359-0036",	"埼玉県" & vbTab & "所沢市" & vbTab & "旭町"	, _
    "359-0037",	"埼玉県" & vbTab & "所沢市" & vbTab & "くすのき台"	, _
    "359-0038",	"埼玉県" & vbTab & "所沢市" & vbTab & "北秋津"	, _
    "359-0041",	"埼玉県" & vbTab & "所沢市" & vbTab & "中新井"	, _
    "359-0042",	"埼玉県" & vbTab & "所沢市" & vbTab & "並木"	, _
    "359-0043",	"埼玉県" & vbTab & "所沢市" & vbTab & "弥生町"	, _
    "359-0044",	"埼玉県" & vbTab & "所沢市" & vbTab & "松葉町"	, _
    "359-0045",	"埼玉県" & vbTab & "所沢市" & vbTab & "美原町"	, _
    "359-0046",	"埼玉県" & vbTab & "所沢市" & vbTab & "北所沢町"	, _
    "359-0047",	"埼玉県" & vbTab & "所沢市" & vbTab & "花園"	, _
    "359-1101",	"埼玉県" & vbTab & "所沢市" & vbTab & "北中"	, _
    "359-1102",	"埼玉県" & vbTab & "所沢市" & vbTab & "岩岡町"	, _
    "359-1103",	"埼玉県" & vbTab & "所沢市" & vbTab & "向陽町"	, _
    "359-1104",	"埼玉県" & vbTab & "所沢市" & vbTab & "榎町"	, _
    "359-1105",	"埼玉県" & vbTab & "所沢市" & vbTab & "青葉台"	, _
    "359-1106",	"埼玉県" & vbTab & "所沢市" & vbTab & "東狭山ケ丘"	, _
    "359-1111",	"埼玉県" & vbTab & "所沢市" & vbTab & "緑町"	, _
    "359-1112",	"埼玉県" & vbTab & "所沢市" & vbTab & "泉町"	, _
    "359-1113",	"埼玉県" & vbTab & "所沢市" & vbTab & "喜多町"	, _
    "359-1114",	"埼玉県" & vbTab & "所沢市" & vbTab & "北有楽町"	, _
    "359-1115",	"埼玉県" & vbTab & "所沢市" & vbTab & "御幸町"	, _
    "359-1116",	"埼玉県" & vbTab & "所沢市" & vbTab & "東町"	, _
    "359-1117",	"埼玉県" & vbTab & "所沢市" & vbTab & "有楽町"	, _
    "359-1118",	"埼玉県" & vbTab & "所沢市" & vbTab & "けやき台"	, _
    "359-1121",	"埼玉県" & vbTab & "所沢市" & vbTab & "元町"	, _
    "359-1122",	"埼玉県" & vbTab & "所沢市" & vbTab & "寿町"	, _
    "359-1123",	"埼玉県" & vbTab & "所沢市" & vbTab & "日吉町"	, _
    "359-1124",	"埼玉県" & vbTab & "所沢市" & vbTab & "東住吉"	, _
    "359-1125",	"埼玉県" & vbTab & "所沢市" & vbTab & "南住吉"	, _
    "359-1126",	"埼玉県" & vbTab & "所沢市" & vbTab & "西住吉"	, _
    "359-1127",	"埼玉県" & vbTab & "所沢市" & vbTab & "星の宮"	, _
    "359-1128",	"埼玉県" & vbTab & "所沢市" & vbTab & "金山町"	, _
    "359-1131",	"埼玉県" & vbTab & "所沢市" & vbTab & "久米"	, _
    "359-1132",	"埼玉県" & vbTab & "所沢市" & vbTab & "松が丘"	, _
    "359-1133",	"埼玉県" & vbTab & "所沢市" & vbTab & "荒幡"	, _
    "359-1141",	"埼玉県" & vbTab & "所沢市" & vbTab & "小手指町"	, _
    "359-1142",	"埼玉県" & vbTab & "所沢市" & vbTab & "上新井"	, _
    "359-1143",	"埼玉県" & vbTab & "所沢市" & vbTab & "宮本町"	, _
    "359-1144",	"埼玉県" & vbTab & "所沢市" & vbTab & "西所沢"	, _
    "359-1145",	"埼玉県" & vbTab & "所沢市" & vbTab & "山口"	, _
    "359-1146",	"埼玉県" & vbTab & "所沢市" & vbTab & "小手指南"	, _
    "359-1147",	"埼玉県" & vbTab & "所沢市" & vbTab & "小手指元町"	, _
    "359-1148",	"埼玉県" & vbTab & "所沢市" & vbTab & "小手指台"	, _
    "359-1151",	"埼玉県" & vbTab & "所沢市" & vbTab & "若狭"	, _
    "359-1152",	"埼玉県" & vbTab & "所沢市" & vbTab & "北野"	, _
    "359-1153",	"埼玉県" & vbTab & "所沢市" & vbTab & "上山口"	, _
    "359-1154",	"埼玉県" & vbTab & "所沢市" & vbTab & "勝楽寺"	, _
    "359-1155",	"埼玉県" & vbTab & "所沢市" & vbTab & "北野新町"	, _
    "359-1156",	"埼玉県" & vbTab & "所沢市" & vbTab & "北野南"	, _
    "359-1161",	"埼玉県" & vbTab & "所沢市" & vbTab & "狭山ケ丘"	, _
    "359-1162",	"埼玉県" & vbTab & "所沢市" & vbTab & "和ケ原"	, _
    "359-1163",	"埼玉県" & vbTab & "所沢市" & vbTab & "西狭山ケ丘"	, _
    "359-1164",	"埼玉県" & vbTab & "所沢市" & vbTab & "三ケ島"	, _
    "359-1165",	"埼玉県" & vbTab & "所沢市" & vbTab & "堀之内"	, _
    "359-1166",	"埼玉県" & vbTab & "所沢市" & vbTab & "糀谷"	, _
    "359-1167",	"埼玉県" & vbTab & "所沢市" & vbTab & "林"	}

        ' As in the other three routines, the table lives only for this call. Whatever yubinSub
        ' returns for iCode is passed back to the caller unchanged.
        Return yubinSub(iCode, list)


    End Function

End Class
