' Builds lookup tables that map postal codes in the 850 and 851 ranges to tab-separated addresses
' of prefecture, city or district, and town area, with one table per three-digit prefix. Each
' method fills a local String array with alternating entries: an even slot holds a code such as
' 850-0001 and the next odd slot holds its address. The method then passes the caller's code and
' the array to yubinSub and returns whatever yubinSub produces. The array is rebuilt on every
' call, so nothing is shared between calls or between the two methods. A running index i moves
' forward block by block, and each method's fixed upper bound must equal the last index its final
' block writes.
Partial Public Class fc郵便番号辞書

#Region "郵便番号リスト"

    ''' <summary>
    ''' Lookup table for codes whose first three digits are 850. Every key stored here begins with
    ''' "850-" and every address begins with 長崎県 followed by 長崎市. The method does no matching
    ''' itself: it only fills the array and delegates, so the result for any input, including codes
    ''' that fall in the gaps between blocks such as 850-0019, comes from yubinSub.
    ''' </summary>
    Private Function yubinListProc850(ByVal iCode As String) As String

        ' The caller's code is passed on unchanged as the first argument to yubinSub. No trimming
        ' or format check happens here, so the input must already be in whatever form yubinSub
        ' compares against the "NNN-NNNN" keys.
        Dim retStr As String = iCode
        ' This is the highest index the table writes. The blocks advance i to 310, and the final
        ' block fills i through i+11, which is 310 through 321. A smaller value would make the
        ' last assignments throw IndexOutOfRangeException. A larger one would leave trailing slots
        ' set to Nothing.
        Const iMax As Integer = 321
        ' In Visual Basic the declared bound is inclusive, so this array has iMax+1 = 322 slots,
        ' which holds exactly 161 code/address pairs.
        Dim yubin(iMax) As String

        ' i always points at the even slot where the next block's first code goes. Within a block,
        ' offsets are added to i, and the block ends by advancing i past everything it wrote.
        Dim i As Integer = 0
        ' This is a city-level entry. The address ends with a tab and no town name, so it still
        ' has three tab-separated fields, and the last one is empty.
        yubin(i) = "850-0000"   '長崎市
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab
        ' One pair uses two slots, so i moves from 0 to 2.
        i = i + 2

        ' This block holds seven pairs, so it writes offsets 0 through 13 from i = 2. That covers
        ' slots 2 to 15, and the step at the end of the block moves i to 16.
        yubin(i) = "850-0001"   '西山
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab & "西山"
        yubin(i + 2) = "850-0002"   '木場町
        yubin(i + 3) = "長崎県" & vbTab & "長崎市" & vbTab & "木場町"
        yubin(i + 4) = "850-0003"   '片淵
        yubin(i + 5) = "長崎県" & vbTab & "長崎市" & vbTab & "片淵"
        yubin(i + 6) = "850-0004"   '下西山町
        yubin(i + 7) = "長崎県" & vbTab & "長崎市" & vbTab & "下西山町"
        yubin(i + 8) = "850-0005"   '西山本町
        yubin(i + 9) = "長崎県" & vbTab & "長崎市" & vbTab & "西山本町"
        yubin(i + 10) = "850-0006"  '上西山町
        yubin(i + 11) = "長崎県" & vbTab & "長崎市" & vbTab & "上西山町"
        yubin(i + 12) = "850-0007"  '立山
        yubin(i + 13) = "長崎県" & vbTab & "長崎市" & vbTab & "立山"
        ' The step at the end of each block must equal twice its pair count. A smaller step would
        ' let the next block overwrite this one, and a larger step would leave unfilled slots set
        ' to Nothing.
        i = i + 14

        ' Eight pairs starting at slot 16. The step of 16 moves i to 32.
        yubin(i) = "850-0011"   '鳴滝
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab & "鳴滝"
        yubin(i + 2) = "850-0012"  '本河内
        yubin(i + 3) = "長崎県" & vbTab & "長崎市" & vbTab & "本河内"
        yubin(i + 4) = "850-0013"   '中川
        yubin(i + 5) = "長崎県" & vbTab & "長崎市" & vbTab & "中川"
        yubin(i + 6) = "850-0014"   '新中川町
        yubin(i + 7) = "長崎県" & vbTab & "長崎市" & vbTab & "新中川町"
        yubin(i + 8) = "850-0015"   '桜馬場
        yubin(i + 9) = "長崎県" & vbTab & "長崎市" & vbTab & "桜馬場"
        yubin(i + 10) = "850-0016"  '夫婦川町
        yubin(i + 11) = "長崎県" & vbTab & "長崎市" & vbTab & "夫婦川町"
        yubin(i + 12) = "850-0017"  '新大工町
        yubin(i + 13) = "長崎県" & vbTab & "長崎市" & vbTab & "新大工町"
        yubin(i + 14) = "850-0018"   '伊勢町
        yubin(i + 15) = "長崎県" & vbTab & "長崎市" & vbTab & "伊勢町"
        i = i + 16

        ' Nine pairs starting at slot 32. The step of 18 moves i to 50.
        yubin(i) = "850-0021"   '炉粕町
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab & "炉粕町"
        yubin(i + 2) = "850-0022"   '馬町
        yubin(i + 3) = "長崎県" & vbTab & "長崎市" & vbTab & "馬町"
        yubin(i + 4) = "850-0023"   '出来大工町
        yubin(i + 5) = "長崎県" & vbTab & "長崎市" & vbTab & "出来大工町"
        yubin(i + 6) = "850-0024"   '大井手町
        yubin(i + 7) = "長崎県" & vbTab & "長崎市" & vbTab & "大井手町"
        yubin(i + 8) = "850-0025"  '今博多町
        yubin(i + 9) = "長崎県" & vbTab & "長崎市" & vbTab & "今博多町"
        yubin(i + 10) = "850-0026"  '古町
        yubin(i + 11) = "長崎県" & vbTab & "長崎市" & vbTab & "古町"
        yubin(i + 12) = "850-0027"  '桶屋町
        yubin(i + 13) = "長崎県" & vbTab & "長崎市" & vbTab & "桶屋町"
        yubin(i + 14) = "850-0028"   '勝山町
        yubin(i + 15) = "長崎県" & vbTab & "長崎市" & vbTab & "勝山町"
        yubin(i + 16) = "850-0029"   '八百屋町
        yubin(i + 17) = "長崎県" & vbTab & "長崎市" & vbTab & "八百屋町"
        i = i + 18

        ' Seven pairs starting at slot 50, ending with i at 64.
        yubin(i) = "850-0031"   '桜町
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab & "桜町"
        yubin(i + 2) = "850-0032"   '興善町
        yubin(i + 3) = "長崎県" & vbTab & "長崎市" & vbTab & "興善町"
        yubin(i + 4) = "850-0033"   '万才町
        yubin(i + 5) = "長崎県" & vbTab & "長崎市" & vbTab & "万才町"
        yubin(i + 6) = "850-0034"   '樺島町
        yubin(i + 7) = "長崎県" & vbTab & "長崎市" & vbTab & "樺島町"
        yubin(i + 8) = "850-0035"   '元船町
        yubin(i + 9) = "長崎県" & vbTab & "長崎市" & vbTab & "元船町"
        yubin(i + 10) = "850-0036"   '五島町
        yubin(i + 11) = "長崎県" & vbTab & "長崎市" & vbTab & "五島町"
        yubin(i + 12) = "850-0037"   '金屋町
        yubin(i + 13) = "長崎県" & vbTab & "長崎市" & vbTab & "金屋町"
        i = i + 14

        ' Eight pairs starting at slot 64, ending with i at 80.
        yubin(i) = "850-0041"   '浜平
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab & "浜平"
        yubin(i + 2) = "850-0042"   '御船蔵町
        yubin(i + 3) = "長崎県" & vbTab & "長崎市" & vbTab & "御船蔵町"
        yubin(i + 4) = "850-0043"   '八千代町
        yubin(i + 5) = "長崎県" & vbTab & "長崎市" & vbTab & "八千代町"
        yubin(i + 6) = "850-0044"   '天神町
        yubin(i + 7) = "長崎県" & vbTab & "長崎市" & vbTab & "天神町"
        yubin(i + 8) = "850-0045"   '宝町
        yubin(i + 9) = "長崎県" & vbTab & "長崎市" & vbTab & "宝町"
        yubin(i + 10) = "850-0046"  '幸町
        yubin(i + 11) = "長崎県" & vbTab & "長崎市" & vbTab & "幸町"
        yubin(i + 12) = "850-0047"  '銭座町
        yubin(i + 13) = "長崎県" & vbTab & "長崎市" & vbTab & "銭座町"
        yubin(i + 14) = "850-0048"  '上銭座町
        yubin(i + 15) = "長崎県" & vbTab & "長崎市" & vbTab & "上銭座町"
        i = i + 16

        ' Eight pairs starting at slot 80, ending with i at 96.
        yubin(i) = "850-0051"   '西坂町
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab & "西坂町"
        yubin(i + 2) = "850-0052"   '筑後町
        yubin(i + 3) = "長崎県" & vbTab & "長崎市" & vbTab & "筑後町"
        yubin(i + 4) = "850-0053"   '玉園町
        yubin(i + 5) = "長崎県" & vbTab & "長崎市" & vbTab & "玉園町"
        yubin(i + 6) = "850-0054"   '上町
        yubin(i + 7) = "長崎県" & vbTab & "長崎市" & vbTab & "上町"
        yubin(i + 8) = "850-0055"   '中町
        yubin(i + 9) = "長崎県" & vbTab & "長崎市" & vbTab & "中町"
        yubin(i + 10) = "850-0056"   '恵美須町
        yubin(i + 11) = "長崎県" & vbTab & "長崎市" & vbTab & "恵美須町"
        yubin(i + 12) = "850-0057"   '大黒町
        yubin(i + 13) = "長崎県" & vbTab & "長崎市" & vbTab & "大黒町"
        yubin(i + 14) = "850-0058"  '尾上町
        yubin(i + 15) = "長崎県" & vbTab & "長崎市" & vbTab & "尾上町"
        i = i + 16

        ' Eight pairs starting at slot 96, ending with i at 112.
        yubin(i) = "850-0061"   '水の浦町
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab & "水の浦町"
        yubin(i + 2) = "850-0062"   '大谷町
        yubin(i + 3) = "長崎県" & vbTab & "長崎市" & vbTab & "大谷町"
        yubin(i + 4) = "850-0063"   '飽の浦町
        yubin(i + 5) = "長崎県" & vbTab & "長崎市" & vbTab & "飽の浦町"
        yubin(i + 6) = "850-0064"   '秋月町
        yubin(i + 7) = "長崎県" & vbTab & "長崎市" & vbTab & "秋月町"
        yubin(i + 8) = "850-0065"   '入船町
        yubin(i + 9) = "長崎県" & vbTab & "長崎市" & vbTab & "入船町"
        yubin(i + 10) = "850-0066"  '大浜町
        yubin(i + 11) = "長崎県" & vbTab & "長崎市" & vbTab & "大浜町"
        yubin(i + 12) = "850-0067"  '小浦町
        yubin(i + 13) = "長崎県" & vbTab & "長崎市" & vbTab & "小浦町"
        yubin(i + 14) = "850-0068"  '福田本町
        yubin(i + 15) = "長崎県" & vbTab & "長崎市" & vbTab & "福田本町"
        i = i + 16

        ' Nine pairs starting at slot 112, ending with i at 130. Blocks follow ascending code
        ' order, and this one ends the 00xx series before the table moves on to 08xx.
        yubin(i) = "850-0071"   '塩浜町
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab & "塩浜町"
        yubin(i + 2) = "850-0072"   '岩瀬道町
        yubin(i + 3) = "長崎県" & vbTab & "長崎市" & vbTab & "岩瀬道町"
        yubin(i + 4) = "850-0073"   '東立神町
        yubin(i + 5) = "長崎県" & vbTab & "長崎市" & vbTab & "東立神町"
        yubin(i + 6) = "850-0074"  '西立神町
        yubin(i + 7) = "長崎県" & vbTab & "長崎市" & vbTab & "西立神町"
        yubin(i + 8) = "850-0075"  '西泊町
        yubin(i + 9) = "長崎県" & vbTab & "長崎市" & vbTab & "西泊町"
        yubin(i + 10) = "850-0076"  '木鉢町
        yubin(i + 11) = "長崎県" & vbTab & "長崎市" & vbTab & "木鉢町"
        yubin(i + 12) = "850-0077"   '小瀬戸町
        yubin(i + 13) = "長崎県" & vbTab & "長崎市" & vbTab & "小瀬戸町"
        yubin(i + 14) = "850-0078"   '神ノ島町
        yubin(i + 15) = "長崎県" & vbTab & "長崎市" & vbTab & "神ノ島町"
        yubin(i + 16) = "850-0079"  'みなと坂
        yubin(i + 17) = "長崎県" & vbTab & "長崎市" & vbTab & "みなと坂"
        i = i + 18

        ' Four pairs starting at slot 130, ending with i at 138.
        yubin(i) = "850-0801"   '八幡町
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab & "八幡町"
        yubin(i + 2) = "850-0802"   '伊良林
        yubin(i + 3) = "長崎県" & vbTab & "長崎市" & vbTab & "伊良林"
        yubin(i + 4) = "850-0803"   '風頭町
        yubin(i + 5) = "長崎県" & vbTab & "長崎市" & vbTab & "風頭町"
        yubin(i + 6) = "850-0804"   '彦見町
        yubin(i + 7) = "長崎県" & vbTab & "長崎市" & vbTab & "彦見町"
        i = i + 8

        ' Three pairs starting at slot 138, ending with i at 144.
        yubin(i) = "850-0811"   '矢の平
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab & "矢の平"

        ' The blank line above does not start a new block. Offsets continue from i+2 against the
        ' same i, and the single step below covers all three pairs.
        yubin(i + 2) = "850-0812"   '白木町
        yubin(i + 3) = "長崎県" & vbTab & "長崎市" & vbTab & "白木町"
        yubin(i + 4) = "850-0813"   '八つ尾町
        yubin(i + 5) = "長崎県" & vbTab & "長崎市" & vbTab & "八つ尾町"
        i = i + 6

        ' Four pairs starting at slot 144, ending with i at 152.
        yubin(i) = "850-0821"   '高平町
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab & "高平町"
        yubin(i + 2) = "850-0822"   '愛宕
        yubin(i + 3) = "長崎県" & vbTab & "長崎市" & vbTab & "愛宕"
        yubin(i + 4) = "850-0823"   '弥生町
        yubin(i + 5) = "長崎県" & vbTab & "長崎市" & vbTab & "弥生町"
        yubin(i + 6) = "850-0824"   '三景台町
        yubin(i + 7) = "長崎県" & vbTab & "長崎市" & vbTab & "三景台町"
        i = i + 8

        ' Seven pairs starting at slot 152, ending with i at 166.
        yubin(i) = "850-0831"   '鍛冶屋町
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab & "鍛冶屋町"
        yubin(i + 2) = "850-0832"   '油屋町
        yubin(i + 3) = "長崎県" & vbTab & "長崎市" & vbTab & "油屋町"
        yubin(i + 4) = "850-0833"   '東小島町
        yubin(i + 5) = "長崎県" & vbTab & "長崎市" & vbTab & "東小島町"
        yubin(i + 6) = "850-0834"  '上小島
        yubin(i + 7) = "長崎県" & vbTab & "長崎市" & vbTab & "上小島"
        yubin(i + 8) = "850-0835"  '桜木町
        yubin(i + 9) = "長崎県" & vbTab & "長崎市" & vbTab & "桜木町"
        yubin(i + 10) = "850-0836"  '中小島
        yubin(i + 11) = "長崎県" & vbTab & "長崎市" & vbTab & "中小島"
        yubin(i + 12) = "850-0837"  '西小島
        yubin(i + 13) = "長崎県" & vbTab & "長崎市" & vbTab & "西小島"
        i = i + 14

        ' Three pairs starting at slot 166, ending with i at 172.
        yubin(i) = "850-0841"   '銅座町
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab & "銅座町"
        yubin(i + 2) = "850-0842"   '新地町
        yubin(i + 3) = "長崎県" & vbTab & "長崎市" & vbTab & "新地町"
        yubin(i + 4) = "850-0843"  '常盤町
        yubin(i + 5) = "長崎県" & vbTab & "長崎市" & vbTab & "常盤町"
        i = i + 6

        ' Five pairs starting at slot 172, ending with i at 182.
        yubin(i) = "850-0851"   '古川町
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab & "古川町"
        yubin(i + 2) = "850-0852"   '万屋町
        yubin(i + 3) = "長崎県" & vbTab & "長崎市" & vbTab & "万屋町"
        yubin(i + 4) = "850-0853"   '浜町
        yubin(i + 5) = "長崎県" & vbTab & "長崎市" & vbTab & "浜町"
        yubin(i + 6) = "850-0854"   '銀屋町
        yubin(i + 7) = "長崎県" & vbTab & "長崎市" & vbTab & "銀屋町"
        yubin(i + 8) = "850-0855"  '東古川町
        yubin(i + 9) = "長崎県" & vbTab & "長崎市" & vbTab & "東古川町"
        i = i + 10

        ' Two pairs starting at slot 182, ending with i at 186.
        yubin(i) = "850-0861"   '江戸町
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab & "江戸町"
        yubin(i + 2) = "850-0862"   '出島町
        yubin(i + 3) = "長崎県" & vbTab & "長崎市" & vbTab & "出島町"
        i = i + 4

        ' Seven pairs starting at slot 186. The step after the blank line below belongs to this
        ' block and moves i to 200.
        yubin(i) = "850-0871"   '麹屋町
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab & "麹屋町"
        yubin(i + 2) = "850-0872"   '寺町
        yubin(i + 3) = "長崎県" & vbTab & "長崎市" & vbTab & "寺町"
        yubin(i + 4) = "850-0873"   '諏訪町
        yubin(i + 5) = "長崎県" & vbTab & "長崎市" & vbTab & "諏訪町"
        yubin(i + 6) = "850-0874"  '魚の町
        yubin(i + 7) = "長崎県" & vbTab & "長崎市" & vbTab & "魚の町"
        yubin(i + 8) = "850-0875"   '栄町
        yubin(i + 9) = "長崎県" & vbTab & "長崎市" & vbTab & "栄町"
        yubin(i + 10) = "850-0876"  '賑町
        yubin(i + 11) = "長崎県" & vbTab & "長崎市" & vbTab & "賑町"
        yubin(i + 12) = "850-0877"  '築町
        yubin(i + 13) = "長崎県" & vbTab & "長崎市" & vbTab & "築町"

        i = i + 14

        ' Nine pairs starting at slot 200, ending with i at 218. The 09xx series starts here.
        yubin(i) = "850-0901"   '本石灰町
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab & "本石灰町"
        yubin(i + 2) = "850-0902"   '丸山町
        yubin(i + 3) = "長崎県" & vbTab & "長崎市" & vbTab & "丸山町"
        yubin(i + 4) = "850-0903"   '寄合町
        yubin(i + 5) = "長崎県" & vbTab & "長崎市" & vbTab & "寄合町"
        yubin(i + 6) = "850-0904"  '船大工町
        yubin(i + 7) = "長崎県" & vbTab & "長崎市" & vbTab & "船大工町"
        yubin(i + 8) = "850-0905"  '籠町
        yubin(i + 9) = "長崎県" & vbTab & "長崎市" & vbTab & "籠町"
        yubin(i + 10) = "850-0906"   '館内町
        yubin(i + 11) = "長崎県" & vbTab & "長崎市" & vbTab & "館内町"
        yubin(i + 12) = "850-0907"   '稲田町
        yubin(i + 13) = "長崎県" & vbTab & "長崎市" & vbTab & "稲田町"
        yubin(i + 14) = "850-0908"  '十人町
        yubin(i + 15) = "長崎県" & vbTab & "長崎市" & vbTab & "十人町"
        yubin(i + 16) = "850-0909"  '梅香崎町
        yubin(i + 17) = "長崎県" & vbTab & "長崎市" & vbTab & "梅香崎町"
        i = i + 18

        ' Eight pairs starting at slot 218, ending with i at 234.
        yubin(i) = "850-0911"   '東山手町
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab & "東山手町"
        yubin(i + 2) = "850-0912"   '中新町
        yubin(i + 3) = "長崎県" & vbTab & "長崎市" & vbTab & "中新町"
        yubin(i + 4) = "850-0913"  '元町
        yubin(i + 5) = "長崎県" & vbTab & "長崎市" & vbTab & "元町"
        yubin(i + 6) = "850-0914"   '日の出町
        yubin(i + 7) = "長崎県" & vbTab & "長崎市" & vbTab & "日の出町"
        yubin(i + 8) = "850-0915"   '東山町
        yubin(i + 9) = "長崎県" & vbTab & "長崎市" & vbTab & "東山町"
        yubin(i + 10) = "850-0916"   '大浦東町
        yubin(i + 11) = "長崎県" & vbTab & "長崎市" & vbTab & "大浦東町"
        yubin(i + 12) = "850-0917"   '下町
        yubin(i + 13) = "長崎県" & vbTab & "長崎市" & vbTab & "下町"
        yubin(i + 14) = "850-0918"  '大浦町
        yubin(i + 15) = "長崎県" & vbTab & "長崎市" & vbTab & "大浦町"
        i = i + 16

        ' Four pairs starting at slot 234, ending with i at 242.
        yubin(i) = "850-0921"   '松が枝町
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab & "松が枝町"
        yubin(i + 2) = "850-0922"   '相生町
        yubin(i + 3) = "長崎県" & vbTab & "長崎市" & vbTab & "相生町"
        yubin(i + 4) = "850-0923"   '上田町
        yubin(i + 5) = "長崎県" & vbTab & "長崎市" & vbTab & "上田町"
        yubin(i + 6) = "850-0924"  '出雲
        yubin(i + 7) = "長崎県" & vbTab & "長崎市" & vbTab & "出雲"
        i = i + 8

        ' Seven pairs starting at slot 242, ending with i at 256.
        yubin(i) = "850-0931"   '南山手町
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab & "南山手町"
        yubin(i + 2) = "850-0932"   '東琴平
        yubin(i + 3) = "長崎県" & vbTab & "長崎市" & vbTab & "東琴平"
        yubin(i + 4) = "850-0933"  '西琴平町
        yubin(i + 5) = "長崎県" & vbTab & "長崎市" & vbTab & "西琴平町"
        yubin(i + 6) = "850-0934"   '小菅町
        yubin(i + 7) = "長崎県" & vbTab & "長崎市" & vbTab & "小菅町"
        yubin(i + 8) = "850-0935"   '古河町
        yubin(i + 9) = "長崎県" & vbTab & "長崎市" & vbTab & "古河町"
        yubin(i + 10) = "850-0936"  '浪の平町
        yubin(i + 11) = "長崎県" & vbTab & "長崎市" & vbTab & "浪の平町"
        yubin(i + 12) = "850-0937"  '小曽根町
        yubin(i + 13) = "長崎県" & vbTab & "長崎市" & vbTab & "小曽根町"
        i = i + 14

        ' Seven pairs starting at slot 256, ending with i at 270.
        yubin(i) = "850-0941"   '高丘
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab & "高丘"
        yubin(i + 2) = "850-0942"   '南町
        yubin(i + 3) = "長崎県" & vbTab & "長崎市" & vbTab & "南町"
        yubin(i + 4) = "850-0943"  '南が丘町
        yubin(i + 5) = "長崎県" & vbTab & "長崎市" & vbTab & "南が丘町"
        yubin(i + 6) = "850-0944"   '八景町
        yubin(i + 7) = "長崎県" & vbTab & "長崎市" & vbTab & "八景町"
        yubin(i + 8) = "850-0945"   '星取
        yubin(i + 9) = "長崎県" & vbTab & "長崎市" & vbTab & "星取"
        yubin(i + 10) = "850-0946"   '川上町
        yubin(i + 11) = "長崎県" & vbTab & "長崎市" & vbTab & "川上町"
        yubin(i + 12) = "850-0947"   '椎の木町
        yubin(i + 13) = "長崎県" & vbTab & "長崎市" & vbTab & "椎の木町"
        i = i + 14

        ' Four pairs starting at slot 270, ending with i at 278.
        yubin(i) = "850-0951"   '国分町
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab & "国分町"
        yubin(i + 2) = "850-0952"  '戸町
        yubin(i + 3) = "長崎県" & vbTab & "長崎市" & vbTab & "戸町"
        yubin(i + 4) = "850-0953"  '上戸町
        yubin(i + 5) = "長崎県" & vbTab & "長崎市" & vbTab & "上戸町"
        yubin(i + 6) = "850-0954"   '新戸町
        yubin(i + 7) = "長崎県" & vbTab & "長崎市" & vbTab & "新戸町"
        i = i + 8

        ' Four pairs starting at slot 278, ending with i at 286. Town names may mix kana and
        ' kanji, and they are stored exactly as written.
        yubin(i) = "850-0961"   '小ケ倉町
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab & "小ケ倉町"
        yubin(i + 2) = "850-0962"   '新小が倉
        yubin(i + 3) = "長崎県" & vbTab & "長崎市" & vbTab & "新小が倉"
        yubin(i + 4) = "850-0963"   'ダイヤランド
        yubin(i + 5) = "長崎県" & vbTab & "長崎市" & vbTab & "ダイヤランド"
        yubin(i + 6) = "850-0964"   '大山町
        yubin(i + 7) = "長崎県" & vbTab & "長崎市" & vbTab & "大山町"
        i = i + 8

        ' Seven pairs starting at slot 286, ending with i at 300.
        yubin(i) = "850-0971"   '磯道町
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab & "磯道町"
        yubin(i + 2) = "850-0972"   '古道町
        yubin(i + 3) = "長崎県" & vbTab & "長崎市" & vbTab & "古道町"
        yubin(i + 4) = "850-0973"   '鹿尾町
        yubin(i + 5) = "長崎県" & vbTab & "長崎市" & vbTab & "鹿尾町"
        yubin(i + 6) = "850-0974"   '京太郎町
        yubin(i + 7) = "長崎県" & vbTab & "長崎市" & vbTab & "京太郎町"
        yubin(i + 8) = "850-0975"   '三和町
        yubin(i + 9) = "長崎県" & vbTab & "長崎市" & vbTab & "三和町"
        yubin(i + 10) = "850-0976"   '毛井首町
        yubin(i + 11) = "長崎県" & vbTab & "長崎市" & vbTab & "毛井首町"
        yubin(i + 12) = "850-0977"  '土井首町
        yubin(i + 13) = "長崎県" & vbTab & "長崎市" & vbTab & "土井首町"
        i = i + 14

        ' Five pairs starting at slot 300, ending with i at 310.
        yubin(i) = "850-0981"   '草住町
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab & "草住町"
        yubin(i + 2) = "850-0982"   '柳田町
        yubin(i + 3) = "長崎県" & vbTab & "長崎市" & vbTab & "柳田町"
        yubin(i + 4) = "850-0983"   '米山町
        yubin(i + 5) = "長崎県" & vbTab & "長崎市" & vbTab & "米山町"
        yubin(i + 6) = "850-0984"   '鶴見台
        yubin(i + 7) = "長崎県" & vbTab & "長崎市" & vbTab & "鶴見台"
        yubin(i + 8) = "850-0985"   '平瀬町
        yubin(i + 9) = "長崎県" & vbTab & "長崎市" & vbTab & "平瀬町"
        i = i + 10

        ' This is the last block, so it has no step. Its six pairs fill slots 310 through 321, and
        ' slot 321 is exactly iMax. Adding a pair here means raising iMax by 2.
        yubin(i) = "850-0991"   '末石町
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab & "末石町"
        yubin(i + 2) = "850-0992"   '江川町
        yubin(i + 3) = "長崎県" & vbTab & "長崎市" & vbTab & "江川町"
        yubin(i + 4) = "850-0993"   '八郎岳町
        yubin(i + 5) = "長崎県" & vbTab & "長崎市" & vbTab & "八郎岳町"
        yubin(i + 6) = "850-0994"   '竿浦町
        yubin(i + 7) = "長崎県" & vbTab & "長崎市" & vbTab & "竿浦町"
        yubin(i + 8) = "850-0995"  '平山町
        yubin(i + 9) = "長崎県" & vbTab & "長崎市" & vbTab & "平山町"
        yubin(i + 10) = "850-0996"  '平山台
        yubin(i + 11) = "長崎県" & vbTab & "長崎市" & vbTab & "平山台"

        ' The fully populated 322-slot table and the unchanged input code go to yubinSub, and its
        ' return value is passed straight back to the caller.
        Return yubinSub(retStr, yubin)

    End Function

    ''' <summary>
    ''' Lookup table for codes whose first three digits are 851. It works the same way as the 850
    ''' table, but the addresses are not all in one city. The second field varies between 長崎市,
    ''' 西彼杵郡長与町, 西彼杵郡時津町 and 西海市. Where a county appears, it is joined to its town in that single
    ''' field with no tab between them.
    ''' </summary>
    Private Function yubinListProc851(ByVal iCode As String) As String

        ' As in the 850 table, the input is not altered here before it is handed to yubinSub.
        Dim retStr As String = iCode
        ' The blocks advance i to 290, and the final block writes 290 through 309. That makes 310
        ' slots, or 155 pairs. This bound must change whenever pairs are added or removed.
        Const iMax As Integer = 309
        ' Declared with an inclusive upper bound, so the array has indexes 0 to 309.
        Dim yubin(iMax) As String

        ' i starts at the first even slot and always points at the next code slot between blocks.
        Dim i As Integer = 0
        ' Four pairs starting at slot 0, ending with i at 8. Unlike the 850 table, this one has no
        ' entry for the bare prefix with zeros.
        yubin(i) = "851-0101"   '古賀町
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab & "古賀町"
        yubin(i + 2) = "851-0102"   'つつじが丘
        yubin(i + 3) = "長崎県" & vbTab & "長崎市" & vbTab & "つつじが丘"
        yubin(i + 4) = "851-0103"   '中里町
        yubin(i + 5) = "長崎県" & vbTab & "長崎市" & vbTab & "中里町"
        yubin(i + 6) = "851-0104"  '船石町
        yubin(i + 7) = "長崎県" & vbTab & "長崎市" & vbTab & "船石町"
        i = i + 8

        ' Six pairs starting at slot 8, ending with i at 20.
        yubin(i) = "851-0111"   '上戸石町
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab & "上戸石町"
        yubin(i + 2) = "851-0112"   '川内町
        yubin(i + 3) = "長崎県" & vbTab & "長崎市" & vbTab & "川内町"
        yubin(i + 4) = "851-0113"   '戸石町
        yubin(i + 5) = "長崎県" & vbTab & "長崎市" & vbTab & "戸石町"
        yubin(i + 6) = "851-0114"  '牧島町
        yubin(i + 7) = "長崎県" & vbTab & "長崎市" & vbTab & "牧島町"
        yubin(i + 8) = "851-0115"  'かき道
        yubin(i + 9) = "長崎県" & vbTab & "長崎市" & vbTab & "かき道"
        yubin(i + 10) = "851-0116"   '東町
        yubin(i + 11) = "長崎県" & vbTab & "長崎市" & vbTab & "東町"
        i = i + 12

        ' Six pairs starting at slot 20, ending with i at 32.
        yubin(i) = "851-0121"   '宿町
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab & "宿町"
        yubin(i + 2) = "851-0122"   '界
        yubin(i + 3) = "長崎県" & vbTab & "長崎市" & vbTab & "界"
        yubin(i + 4) = "851-0123"   '網場町
        yubin(i + 5) = "長崎県" & vbTab & "長崎市" & vbTab & "網場町"
        yubin(i + 6) = "851-0124"   '春日町
        yubin(i + 7) = "長崎県" & vbTab & "長崎市" & vbTab & "春日町"
        yubin(i + 8) = "851-0125"  '潮見町
        yubin(i + 9) = "長崎県" & vbTab & "長崎市" & vbTab & "潮見町"
        yubin(i + 10) = "851-0126"   '芒塚町
        yubin(i + 11) = "長崎県" & vbTab & "長崎市" & vbTab & "芒塚町"
        i = i + 12

        ' Seven pairs starting at slot 32, ending with i at 46.
        yubin(i) = "851-0131"   '松原町
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab & "松原町"
        yubin(i + 2) = "851-0132"   '鶴の尾町
        yubin(i + 3) = "長崎県" & vbTab & "長崎市" & vbTab & "鶴の尾町"
        yubin(i + 4) = "851-0133"   '矢上町
        yubin(i + 5) = "長崎県" & vbTab & "長崎市" & vbTab & "矢上町"
        yubin(i + 6) = "851-0134"  '田中町
        yubin(i + 7) = "長崎県" & vbTab & "長崎市" & vbTab & "田中町"
        yubin(i + 8) = "851-0135"   '現川町
        yubin(i + 9) = "長崎県" & vbTab & "長崎市" & vbTab & "現川町"
        yubin(i + 10) = "851-0136"   '平間町
        yubin(i + 11) = "長崎県" & vbTab & "長崎市" & vbTab & "平間町"
        yubin(i + 12) = "851-0137"  '高城台
        yubin(i + 13) = "長崎県" & vbTab & "長崎市" & vbTab & "高城台"
        i = i + 14

        ' Five pairs starting at slot 46, ending with i at 56. The codes jump from 01xx to 02xx
        ' here, and nothing is stored for the codes in between.
        yubin(i) = "851-0241"   '茂木町
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab & "茂木町"
        yubin(i + 2) = "851-0242"   '北浦町
        yubin(i + 3) = "長崎県" & vbTab & "長崎市" & vbTab & "北浦町"
        yubin(i + 4) = "851-0243"   '宮摺町
        yubin(i + 5) = "長崎県" & vbTab & "長崎市" & vbTab & "宮摺町"
        yubin(i + 6) = "851-0244"   '大崎町
        yubin(i + 7) = "長崎県" & vbTab & "長崎市" & vbTab & "大崎町"
        yubin(i + 8) = "851-0245"   '千々町
        yubin(i + 9) = "長崎県" & vbTab & "長崎市" & vbTab & "千々町"
        i = i + 10

        ' Five pairs starting at slot 56, ending with i at 66.
        yubin(i) = "851-0251"   '田上
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab & "田上"
        yubin(i + 2) = "851-0252"   '田手原町
        yubin(i + 3) = "長崎県" & vbTab & "長崎市" & vbTab & "田手原町"
        yubin(i + 4) = "851-0253"   '早坂町
        yubin(i + 5) = "長崎県" & vbTab & "長崎市" & vbTab & "早坂町"
        yubin(i + 6) = "851-0254"  '飯香浦町
        yubin(i + 7) = "長崎県" & vbTab & "長崎市" & vbTab & "飯香浦町"
        yubin(i + 8) = "851-0255"  '太田尾町
        yubin(i + 9) = "長崎県" & vbTab & "長崎市" & vbTab & "太田尾町"
        i = i + 10

        ' Two pairs starting at slot 66, ending with i at 70.
        yubin(i) = "851-0301"   '深堀町
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab & "深堀町"
        yubin(i + 2) = "851-0302"   '大籠町
        yubin(i + 3) = "長崎県" & vbTab & "長崎市" & vbTab & "大籠町"
        i = i + 4

        ' This block holds a single pair at slots 70 and 71, so i moves to 72.
        yubin(i) = "851-0310"   '香焼町
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab & "香焼町"
        i = i + 2

        ' Eight pairs starting at slot 72, ending with i at 88.
        yubin(i) = "851-0401"   '蚊焼町
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab & "蚊焼町"
        yubin(i + 2) = "851-0402"  '晴海台町
        yubin(i + 3) = "長崎県" & vbTab & "長崎市" & vbTab & "晴海台町"
        yubin(i + 4) = "851-0403"  '布巻町
        yubin(i + 5) = "長崎県" & vbTab & "長崎市" & vbTab & "布巻町"
        yubin(i + 6) = "851-0404"   '藤田尾町
        yubin(i + 7) = "長崎県" & vbTab & "長崎市" & vbTab & "藤田尾町"
        yubin(i + 8) = "851-0405"  '為石町
        yubin(i + 9) = "長崎県" & vbTab & "長崎市" & vbTab & "為石町"
        yubin(i + 10) = "851-0406"   '椿が丘町
        yubin(i + 11) = "長崎県" & vbTab & "長崎市" & vbTab & "椿が丘町"
        yubin(i + 12) = "851-0407"   '川原町
        yubin(i + 13) = "長崎県" & vbTab & "長崎市" & vbTab & "川原町"
        yubin(i + 14) = "851-0408"  '宮崎町
        yubin(i + 15) = "長崎県" & vbTab & "長崎市" & vbTab & "宮崎町"
        i = i + 16

        ' Seven pairs starting at slot 88, ending with i at 102.
        yubin(i) = "851-0501"   '黒浜町
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab & "黒浜町"
        yubin(i + 2) = "851-0502"   '以下宿町
        yubin(i + 3) = "長崎県" & vbTab & "長崎市" & vbTab & "以下宿町"
        yubin(i + 4) = "851-0503"  '高浜町
        yubin(i + 5) = "長崎県" & vbTab & "長崎市" & vbTab & "高浜町"
        yubin(i + 6) = "851-0504"  '南越町
        yubin(i + 7) = "長崎県" & vbTab & "長崎市" & vbTab & "南越町"
        yubin(i + 8) = "851-0505"  '野母町
        yubin(i + 9) = "長崎県" & vbTab & "長崎市" & vbTab & "野母町"
        yubin(i + 10) = "851-0506"  '脇岬町
        yubin(i + 11) = "長崎県" & vbTab & "長崎市" & vbTab & "脇岬町"
        yubin(i + 12) = "851-0507"  '野母崎樺島町
        yubin(i + 13) = "長崎県" & vbTab & "長崎市" & vbTab & "野母崎樺島町"
        i = i + 14

        ' Five pairs starting at slot 102, ending with i at 112.
        yubin(i) = "851-1121"   '見崎町
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab & "見崎町"
        yubin(i + 2) = "851-1122"   '相川町
        yubin(i + 3) = "長崎県" & vbTab & "長崎市" & vbTab & "相川町"
        yubin(i + 4) = "851-1123"  '四杖町
        yubin(i + 5) = "長崎県" & vbTab & "長崎市" & vbTab & "四杖町"
        yubin(i + 6) = "851-1124"  '牧野町
        yubin(i + 7) = "長崎県" & vbTab & "長崎市" & vbTab & "牧野町"
        yubin(i + 8) = "851-1125"  '園田町
        yubin(i + 9) = "長崎県" & vbTab & "長崎市" & vbTab & "園田町"
        i = i + 10

        ' Seven pairs starting at slot 112, ending with i at 126.
        yubin(i) = "851-1131"   '上浦町
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab & "上浦町"
        yubin(i + 2) = "851-1132"   '小江原
        yubin(i + 3) = "長崎県" & vbTab & "長崎市" & vbTab & "小江原"
        yubin(i + 4) = "851-1133"   '小江町
        yubin(i + 5) = "長崎県" & vbTab & "長崎市" & vbTab & "小江町"
        yubin(i + 6) = "851-1134"  '柿泊町
        yubin(i + 7) = "長崎県" & vbTab & "長崎市" & vbTab & "柿泊町"
        yubin(i + 8) = "851-1135"  '手熊町
        yubin(i + 9) = "長崎県" & vbTab & "長崎市" & vbTab & "手熊町"
        yubin(i + 10) = "851-1136"   '向町
        yubin(i + 11) = "長崎県" & vbTab & "長崎市" & vbTab & "向町"
        yubin(i + 12) = "851-1137"  '式見町
        yubin(i + 13) = "長崎県" & vbTab & "長崎市" & vbTab & "式見町"
        i = i + 14

        ' Single pair at slots 126 and 127. The step moves i to 128.
        yubin(i) = "851-1201"   '伊王島町
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab & "伊王島町"
        i = i + 2

        ' Single pair at slots 128 and 129. The step moves i to 130.
        yubin(i) = "851-1315"   '高島町
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab & "高島町"
        i = i + 2

        ' This city-level entry for 西彼杵郡長与町 uses code 851-2100 and has an empty town field. The
        ' next block stores 851-2100 again at slot 132 for 西彼杵郡時津町. When the input is 851-2100,
        ' which address comes back therefore depends on how yubinSub handles two matching keys.
        yubin(i) = "851-2100"   '長与町
        yubin(i + 1) = "長崎県" & vbTab & "西彼杵郡長与町" & vbTab
        i = i + 2

        ' This block holds ten pairs starting at slot 132, so i ends at 152. It opens with the
        ' second 851-2100 key, followed by codes 2101 through 2108 and then 2111, all within the
        ' same block.
        yubin(i) = "851-2100"   '時津町
        yubin(i + 1) = "長崎県" & vbTab & "西彼杵郡時津町" & vbTab
        yubin(i + 2) = "851-2101"   '西時津郷
        yubin(i + 3) = "長崎県" & vbTab & "西彼杵郡時津町" & vbTab & "西時津郷"
        yubin(i + 4) = "851-2102"   '浜田郷
        yubin(i + 5) = "長崎県" & vbTab & "西彼杵郡時津町" & vbTab & "浜田郷"
        yubin(i + 6) = "851-2103"   '元村郷
        yubin(i + 7) = "長崎県" & vbTab & "西彼杵郡時津町" & vbTab & "元村郷"
        yubin(i + 8) = "851-2104"   '野田郷
        yubin(i + 9) = "長崎県" & vbTab & "西彼杵郡時津町" & vbTab & "野田郷"
        yubin(i + 10) = "851-2105"   '浦郷
        yubin(i + 11) = "長崎県" & vbTab & "西彼杵郡時津町" & vbTab & "浦郷"
        yubin(i + 12) = "851-2106"   '左底郷
        yubin(i + 13) = "長崎県" & vbTab & "西彼杵郡時津町" & vbTab & "左底郷"
        yubin(i + 14) = "851-2107"   '久留里郷
        yubin(i + 15) = "長崎県" & vbTab & "西彼杵郡時津町" & vbTab & "久留里郷"
        yubin(i + 16) = "851-2108"   '日並郷
        yubin(i + 17) = "長崎県" & vbTab & "西彼杵郡時津町" & vbTab & "日並郷"
        yubin(i + 18) = "851-2111"   '子々川郷
        yubin(i + 19) = "長崎県" & vbTab & "西彼杵郡時津町" & vbTab & "子々川郷"
        i = i + 20

        ' Ten pairs starting at slot 152, ending with i at 172. These 西彼杵郡長与町 areas are stored
        ' apart from that town's city-level pair at slot 130, because the array follows code order
        ' rather than grouping by town.
        yubin(i) = "851-2121"   '岡郷
        yubin(i + 1) = "長崎県" & vbTab & "西彼杵郡長与町" & vbTab & "岡郷"
        yubin(i + 2) = "851-2122"   '本川内郷
        yubin(i + 3) = "長崎県" & vbTab & "西彼杵郡長与町" & vbTab & "本川内郷"
        yubin(i + 4) = "851-2123"   '平木場郷
        yubin(i + 5) = "長崎県" & vbTab & "西彼杵郡長与町" & vbTab & "平木場郷"
        yubin(i + 6) = "851-2124"   '丸田郷
        yubin(i + 7) = "長崎県" & vbTab & "西彼杵郡長与町" & vbTab & "丸田郷"
        yubin(i + 8) = "851-2125"   '三根郷
        yubin(i + 9) = "長崎県" & vbTab & "西彼杵郡長与町" & vbTab & "三根郷"
        yubin(i + 10) = "851-2126"   '吉無田郷
        yubin(i + 11) = "長崎県" & vbTab & "西彼杵郡長与町" & vbTab & "吉無田郷"
        yubin(i + 12) = "851-2127"   '高田郷
        yubin(i + 13) = "長崎県" & vbTab & "西彼杵郡長与町" & vbTab & "高田郷"
        yubin(i + 14) = "851-2128"   '嬉里郷
        yubin(i + 15) = "長崎県" & vbTab & "西彼杵郡長与町" & vbTab & "嬉里郷"
        yubin(i + 16) = "851-2129"   '斉藤郷
        yubin(i + 17) = "長崎県" & vbTab & "西彼杵郡長与町" & vbTab & "斉藤郷"
        yubin(i + 18) = "851-2130"   'まなび野
        yubin(i + 19) = "長崎県" & vbTab & "西彼杵郡長与町" & vbTab & "まなび野"
        i = i + 20

        ' Seven pairs starting at slot 172, ending with i at 186. The second field returns to 長崎市
        ' here.
        yubin(i) = "851-2201"   '畦町
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab & "畦町"
        yubin(i + 2) = "851-2202"   '樫山町
        yubin(i + 3) = "長崎県" & vbTab & "長崎市" & vbTab & "樫山町"
        yubin(i + 4) = "851-2203"   '三重田町
        yubin(i + 5) = "長崎県" & vbTab & "長崎市" & vbTab & "三重田町"
        yubin(i + 6) = "851-2204"   '三重町
        yubin(i + 7) = "長崎県" & vbTab & "長崎市" & vbTab & "三重町"
        yubin(i + 8) = "851-2205"   '松崎町
        yubin(i + 9) = "長崎県" & vbTab & "長崎市" & vbTab & "松崎町"
        yubin(i + 10) = "851-2206"   '三京町
        yubin(i + 11) = "長崎県" & vbTab & "長崎市" & vbTab & "三京町"
        yubin(i + 12) = "851-2207"   'さくらの里
        yubin(i + 13) = "長崎県" & vbTab & "長崎市" & vbTab & "さくらの里"
        i = i + 14

        ' Six pairs starting at slot 186, ending with i at 198.
        yubin(i) = "851-2211"   '京泊
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab & "京泊"
        yubin(i + 2) = "851-2212"   '畝刈町
        yubin(i + 3) = "長崎県" & vbTab & "長崎市" & vbTab & "畝刈町"
        yubin(i + 4) = "851-2213"   '多以良町
        yubin(i + 5) = "長崎県" & vbTab & "長崎市" & vbTab & "多以良町"
        yubin(i + 6) = "851-2214"   '鳴見町
        yubin(i + 7) = "長崎県" & vbTab & "長崎市" & vbTab & "鳴見町"
        yubin(i + 8) = "851-2215"   '鳴見台
        yubin(i + 9) = "長崎県" & vbTab & "長崎市" & vbTab & "鳴見台"
        yubin(i + 10) = "851-2216"   '豊洋台
        yubin(i + 11) = "長崎県" & vbTab & "長崎市" & vbTab & "豊洋台"
        i = i + 12

        ' Seven pairs starting at slot 198, ending with i at 212.
        yubin(i) = "851-2321"   '赤首町
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab & "赤首町"
        yubin(i + 2) = "851-2322"   '西出津町
        yubin(i + 3) = "長崎県" & vbTab & "長崎市" & vbTab & "西出津町"
        yubin(i + 4) = "851-2323"   '新牧野町
        yubin(i + 5) = "長崎県" & vbTab & "長崎市" & vbTab & "新牧野町"
        yubin(i + 6) = "851-2324"  '上黒崎町
        yubin(i + 7) = "長崎県" & vbTab & "長崎市" & vbTab & "上黒崎町"
        yubin(i + 8) = "851-2325"   '永田町
        yubin(i + 9) = "長崎県" & vbTab & "長崎市" & vbTab & "永田町"
        yubin(i + 10) = "851-2326"  '下黒崎町
        yubin(i + 11) = "長崎県" & vbTab & "長崎市" & vbTab & "下黒崎町"
        yubin(i + 12) = "851-2327"  '東出津町
        yubin(i + 13) = "長崎県" & vbTab & "長崎市" & vbTab & "東出津町"
        i = i + 14

        ' Thirteen pairs starting at slot 212, ending with i at 238. The codes skip numbers such
        ' as 851-2402 and 851-2412, and no slot is reserved for them.
        yubin(i) = "851-2401"   '神浦口福町
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab & "神浦口福町"
        yubin(i + 2) = "851-2403"   '神浦江川町
        yubin(i + 3) = "長崎県" & vbTab & "長崎市" & vbTab & "神浦江川町"
        yubin(i + 4) = "851-2404"   '神浦丸尾町
        yubin(i + 5) = "長崎県" & vbTab & "長崎市" & vbTab & "神浦丸尾町"
        yubin(i + 6) = "851-2405"   '神浦向町
        yubin(i + 7) = "長崎県" & vbTab & "長崎市" & vbTab & "神浦向町"
        yubin(i + 8) = "851-2411"   '神浦扇山町
        yubin(i + 9) = "長崎県" & vbTab & "長崎市" & vbTab & "神浦扇山町"
        yubin(i + 10) = "851-2413"   '神浦夏井町
        yubin(i + 11) = "長崎県" & vbTab & "長崎市" & vbTab & "神浦夏井町"
        yubin(i + 12) = "851-2421"   '神浦北大中尾町
        yubin(i + 13) = "長崎県" & vbTab & "長崎市" & vbTab & "神浦北大中尾町"
        yubin(i + 14) = "851-2422"   '神浦上大中尾町
        yubin(i + 15) = "長崎県" & vbTab & "長崎市" & vbTab & "神浦上大中尾町"
        yubin(i + 16) = "851-2423"   '神浦下大中尾町
        yubin(i + 17) = "長崎県" & vbTab & "長崎市" & vbTab & "神浦下大中尾町"
        yubin(i + 18) = "851-2424"   '神浦上道徳町
        yubin(i + 19) = "長崎県" & vbTab & "長崎市" & vbTab & "神浦上道徳町"
        yubin(i + 20) = "851-2425"   '神浦下道徳町
        yubin(i + 21) = "長崎県" & vbTab & "長崎市" & vbTab & "神浦下道徳町"
        yubin(i + 22) = "851-2426"   '上大野町
        yubin(i + 23) = "長崎県" & vbTab & "長崎市" & vbTab & "上大野町"
        yubin(i + 24) = "851-2427"   '下大野町
        yubin(i + 25) = "長崎県" & vbTab & "長崎市" & vbTab & "下大野町"
        i = i + 26

        ' Eight pairs starting at slot 238, ending with i at 254. The block jumps from 851-3103 to
        ' 851-3211 without a step, so the offsets simply continue.
        yubin(i) = "851-3101"   '西海町
        yubin(i + 1) = "長崎県" & vbTab & "長崎市" & vbTab & "西海町"
        yubin(i + 2) = "851-3102"   '琴海村松町
        yubin(i + 3) = "長崎県" & vbTab & "長崎市" & vbTab & "琴海村松町"
        yubin(i + 4) = "851-3103"   '琴海戸根町
        yubin(i + 5) = "長崎県" & vbTab & "長崎市" & vbTab & "琴海戸根町"
        yubin(i + 6) = "851-3211"   '琴海戸根原町
        yubin(i + 7) = "長崎県" & vbTab & "長崎市" & vbTab & "琴海戸根原町"
        yubin(i + 8) = "851-3212"   '長浦町
        yubin(i + 9) = "長崎県" & vbTab & "長崎市" & vbTab & "長浦町"
        yubin(i + 10) = "851-3213"   '琴海形上町
        yubin(i + 11) = "長崎県" & vbTab & "長崎市" & vbTab & "琴海形上町"
        yubin(i + 12) = "851-3214"   '琴海大平町
        yubin(i + 13) = "長崎県" & vbTab & "長崎市" & vbTab & "琴海大平町"
        yubin(i + 14) = "851-3215"   '琴海尾戸町
        yubin(i + 15) = "長崎県" & vbTab & "長崎市" & vbTab & "琴海尾戸町"
        i = i + 16

        ' Six pairs starting at slot 254, ending with i at 266. From here on, the second field is
        ' 西海市, and the town field keeps its 西彼町 prefix.
        yubin(i) = "851-3301"   '西彼町宮浦郷
        yubin(i + 1) = "長崎県" & vbTab & "西海市" & vbTab & "西彼町宮浦郷"
        yubin(i + 2) = "851-3302"   '西彼町中山郷
        yubin(i + 3) = "長崎県" & vbTab & "西海市" & vbTab & "西彼町中山郷"
        yubin(i + 4) = "851-3303"   '西彼町亀浦郷
        yubin(i + 5) = "長崎県" & vbTab & "西海市" & vbTab & "西彼町亀浦郷"
        yubin(i + 6) = "851-3304"   '西彼町上岳郷
        yubin(i + 7) = "長崎県" & vbTab & "西海市" & vbTab & "西彼町上岳郷"
        yubin(i + 8) = "851-3305"   '西彼町喰場郷
        yubin(i + 9) = "長崎県" & vbTab & "西海市" & vbTab & "西彼町喰場郷"
        yubin(i + 10) = "851-3306"   '西彼町鳥加郷川山
        yubin(i + 11) = "長崎県" & vbTab & "西海市" & vbTab & "西彼町鳥加郷川山"
        i = i + 12

        ' Five pairs starting at slot 266, ending with i at 276.
        yubin(i) = "851-3311"   '西彼町下岳郷
        yubin(i + 1) = "長崎県" & vbTab & "西海市" & vbTab & "西彼町下岳郷"
        yubin(i + 2) = "851-3312"   '西彼町白崎郷
        yubin(i + 3) = "長崎県" & vbTab & "西海市" & vbTab & "西彼町白崎郷"
        yubin(i + 4) = "851-3313"   '西彼町風早郷
        yubin(i + 5) = "長崎県" & vbTab & "西海市" & vbTab & "西彼町風早郷"
        yubin(i + 6) = "851-3314"   '西彼町白似田郷
        yubin(i + 7) = "長崎県" & vbTab & "西海市" & vbTab & "西彼町白似田郷"
        yubin(i + 8) = "851-3315"   '西彼町平原郷
        yubin(i + 9) = "長崎県" & vbTab & "西海市" & vbTab & "西彼町平原郷"
        i = i + 10

        ' Single pair at slots 276 and 277. The step moves i to 278.
        yubin(i) = "851-3406"   '西彼町鳥加郷
        yubin(i + 1) = "長崎県" & vbTab & "西海市" & vbTab & "西彼町鳥加郷"
        i = i + 2

        ' Five pairs starting at slot 278, ending with i at 288.
        yubin(i) = "851-3421"   '西彼町伊ノ浦郷
        yubin(i + 1) = "長崎県" & vbTab & "西海市" & vbTab & "西彼町伊ノ浦郷"
        yubin(i + 2) = "851-3422"   '西彼町小迎郷
        yubin(i + 3) = "長崎県" & vbTab & "西海市" & vbTab & "西彼町小迎郷"
        yubin(i + 4) = "851-3423"   '西彼町八木原郷
        yubin(i + 5) = "長崎県" & vbTab & "西海市" & vbTab & "西彼町八木原郷"
        yubin(i + 6) = "851-3424"   '西彼町大串郷
        yubin(i + 7) = "長崎県" & vbTab & "西海市" & vbTab & "西彼町大串郷"
        yubin(i + 8) = "851-3425"   '西彼町平山郷
        yubin(i + 9) = "長崎県" & vbTab & "西海市" & vbTab & "西彼町平山郷"
        i = i + 10

        ' City-level entry at slots 288 and 289, with the town field left empty after the trailing
        ' tab. The step moves i to 290.
        yubin(i) = "851-3500"   '西海市
        yubin(i + 1) = "長崎県" & vbTab & "西海市" & vbTab
        i = i + 2

        ' This is the final block, so it has no step. Its ten pairs fill slots 290 through 309,
        ' and 309 equals iMax, so the table has no Nothing slots.
        yubin(i) = "851-3501"   '西海町丹納郷
        yubin(i + 1) = "長崎県" & vbTab & "西海市" & vbTab & "西海町丹納郷"
        yubin(i + 2) = "851-3502"   '西海町川内郷
        yubin(i + 3) = "長崎県" & vbTab & "西海市" & vbTab & "西海町川内郷"
        yubin(i + 4) = "851-3503"   '西海町太田原郷
        yubin(i + 5) = "長崎県" & vbTab & "西海市" & vbTab & "西海町太田原郷"
        yubin(i + 6) = "851-3504"   '西海町木場郷
        yubin(i + 7) = "長崎県" & vbTab & "西海市" & vbTab & "西海町木場郷"
        yubin(i + 8) = "851-3505"   '西海町太田和郷
        yubin(i + 9) = "長崎県" & vbTab & "西海市" & vbTab & "西海町太田和郷"
        yubin(i + 10) = "851-3506"   '西海町黒口郷
        yubin(i + 11) = "長崎県" & vbTab & "西海市" & vbTab & "西海町黒口郷"
        yubin(i + 12) = "851-3507"   '西海町天久保郷
        yubin(i + 13) = "長崎県" & vbTab & "西海市" & vbTab & "西海町天久保郷"
        yubin(i + 14) = "851-3508"   '西海町面高郷
        yubin(i + 15) = "長崎県" & vbTab & "西海市" & vbTab & "西海町面高郷"
        yubin(i + 16) = "851-3509"   '西海町横瀬郷
        yubin(i + 17) = "長崎県" & vbTab & "西海市" & vbTab & "西海町横瀬郷"
        yubin(i + 18) = "851-3511"   '西海町水浦郷
        yubin(i + 19) = "長崎県" & vbTab & "西海市" & vbTab & "西海町水浦郷"

        ' The completed table and the input go to yubinSub, and its result becomes this method's
        ' return value without further processing.
        Return yubinSub(retStr, yubin)

    End Function

#End Region

End Class
