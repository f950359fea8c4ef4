' Resolves postal codes whose first three digits are 072, 073, 074 or 075 by pairing each with a
' Hokkaido address string. Each of the four functions builds a fresh flat string array on every
' call. In that array an even index holds a key, written as three digits, a hyphen and four
' digits, and the next odd index holds prefecture, municipality and area joined by tab characters.
' The function then passes the incoming code and that array to yubinSub and returns whatever it
' returns. The functions share no fields and none calls another, so they can be invoked in any
' order; every key in an array begins with the three digits in its function's name.
Partial Public Class fc郵便番号辞書

    ''' <summary>
    ''' Holds the 072 block, where every row names 美唄市 as the municipality. The first row, 072-0000,
    ''' has an empty area field, so splitting its value on vbTab gives three parts with the last one
    ''' empty. Every other row carries a district name in that third part.
    ''' </summary>
    Private Function yubinListProc072(iCode As String) As String
        ' The argument is handed on as is: nothing here trims, validates or reformats it. A code
        ' written without the hyphen or with full-width digits therefore reaches yubinSub in that
        ' form, while every key in the array uses half-width digits with a hyphen.
        Dim code As String = iCode
        ' The 91 rows make 182 elements, indexes 0 to 181, and a key sits at index 2k with its
        ' address at 2k+1. For example, 072-0001 is at index 2 with its value at 3, and 072-0857
        ' is at 180 with its value at 181. Removing only one string of a pair would leave an odd
        ' element count and push every later key onto an odd index, so rows must be added and
        ' deleted whole.
        Dim bufJ() As String = {
            "072-0000", "北海道" & vbTab & "美唄市" & vbTab & "",
            "072-0001", "北海道" & vbTab & "美唄市" & vbTab & "大通東一条北",
            "072-0002", "北海道" & vbTab & "美唄市" & vbTab & "東一条北",
            "072-0003", "北海道" & vbTab & "美唄市" & vbTab & "東二条北",
            "072-0004", "北海道" & vbTab & "美唄市" & vbTab & "東三条北",
            "072-0005", "北海道" & vbTab & "美唄市" & vbTab & "東四条北",
            "072-0006", "北海道" & vbTab & "美唄市" & vbTab & "東五条北",
            "072-0007", "北海道" & vbTab & "美唄市" & vbTab & "東六条北",
            "072-0008", "北海道" & vbTab & "美唄市" & vbTab & "癸巳町奔美唄",
            "072-0009", "北海道" & vbTab & "美唄市" & vbTab & "癸巳町",
            "072-0011", "北海道" & vbTab & "美唄市" & vbTab & "大通東一条南",
            "072-0012", "北海道" & vbTab & "美唄市" & vbTab & "東一条南",
            "072-0013", "北海道" & vbTab & "美唄市" & vbTab & "東二条南",
            "072-0014", "北海道" & vbTab & "美唄市" & vbTab & "東三条南",
            "072-0015", "北海道" & vbTab & "美唄市" & vbTab & "東四条南",
            "072-0016", "北海道" & vbTab & "美唄市" & vbTab & "東五条南",
            "072-0017", "北海道" & vbTab & "美唄市" & vbTab & "東六条南",
            "072-0021", "北海道" & vbTab & "美唄市" & vbTab & "大通西一条北",
            "072-0022", "北海道" & vbTab & "美唄市" & vbTab & "西一条北",
            "072-0023", "北海道" & vbTab & "美唄市" & vbTab & "大通西一条南",
            "072-0024", "北海道" & vbTab & "美唄市" & vbTab & "西一条南",
            "072-0025", "北海道" & vbTab & "美唄市" & vbTab & "西二条南",
            "072-0026", "北海道" & vbTab & "美唄市" & vbTab & "西三条南",
            "072-0027", "北海道" & vbTab & "美唄市" & vbTab & "西四条南",
            "072-0028", "北海道" & vbTab & "美唄市" & vbTab & "西五条南",
            "072-0031", "北海道" & vbTab & "美唄市" & vbTab & "西二条北",
            "072-0032", "北海道" & vbTab & "美唄市" & vbTab & "西三条北",
            "072-0033", "北海道" & vbTab & "美唄市" & vbTab & "西四条北",
            "072-0034", "北海道" & vbTab & "美唄市" & vbTab & "西五条北",
            "072-0035", "北海道" & vbTab & "美唄市" & vbTab & "沼の内町中央",
            "072-0036", "北海道" & vbTab & "美唄市" & vbTab & "沼の内町南",
            "072-0037", "北海道" & vbTab & "美唄市" & vbTab & "沼の内町北",
            "072-0038", "北海道" & vbTab & "美唄市" & vbTab & "沼の内町西",
            "072-0041", "北海道" & vbTab & "美唄市" & vbTab & "進徳町東",
            "072-0042", "北海道" & vbTab & "美唄市" & vbTab & "進徳町",
            "072-0043", "北海道" & vbTab & "美唄市" & vbTab & "進徳町西",
            "072-0044", "北海道" & vbTab & "美唄市" & vbTab & "一心町",
            "072-0045", "北海道" & vbTab & "美唄市" & vbTab & "開発町南",
            "072-0046", "北海道" & vbTab & "美唄市" & vbTab & "開発町北",
            "072-0047", "北海道" & vbTab & "美唄市" & vbTab & "開発町親和",
            "072-0051", "北海道" & vbTab & "美唄市" & vbTab & "上美唄町",
            "072-0052", "北海道" & vbTab & "美唄市" & vbTab & "上美唄町東",
            "072-0053", "北海道" & vbTab & "美唄市" & vbTab & "上美唄町中央",
            "072-0054", "北海道" & vbTab & "美唄市" & vbTab & "上美唄町沼の端",
            "072-0055", "北海道" & vbTab & "美唄市" & vbTab & "西美唄町元村",
            "072-0056", "北海道" & vbTab & "美唄市" & vbTab & "西美唄町山形",
            "072-0057", "北海道" & vbTab & "美唄市" & vbTab & "西美唄町大曲",
            "072-0058", "北海道" & vbTab & "美唄市" & vbTab & "西美唄町富樫",
            "072-0059", "北海道" & vbTab & "美唄市" & vbTab & "西美唄町元村美富",
            "072-0801", "北海道" & vbTab & "美唄市" & vbTab & "東七条北",
            "072-0802", "北海道" & vbTab & "美唄市" & vbTab & "東八条北",
            "072-0803", "北海道" & vbTab & "美唄市" & vbTab & "東明一条",
            "072-0804", "北海道" & vbTab & "美唄市" & vbTab & "東明二条",
            "072-0805", "北海道" & vbTab & "美唄市" & vbTab & "東明三条",
            "072-0806", "北海道" & vbTab & "美唄市" & vbTab & "東明四条",
            "072-0807", "北海道" & vbTab & "美唄市" & vbTab & "東明五条",
            "072-0808", "北海道" & vbTab & "美唄市" & vbTab & "東明町",
            "072-0811", "北海道" & vbTab & "美唄市" & vbTab & "東七条南",
            "072-0812", "北海道" & vbTab & "美唄市" & vbTab & "東八条南",
            "072-0813", "北海道" & vbTab & "美唄市" & vbTab & "南美唄町旭町",
            "072-0814", "北海道" & vbTab & "美唄市" & vbTab & "南美唄町山の手",
            "072-0815", "北海道" & vbTab & "美唄市" & vbTab & "南美唄町南町",
            "072-0816", "北海道" & vbTab & "美唄市" & vbTab & "南美唄町仲町",
            "072-0817", "北海道" & vbTab & "美唄市" & vbTab & "南美唄町北町",
            "072-0818", "北海道" & vbTab & "美唄市" & vbTab & "南美唄町中央通り",
            "072-0819", "北海道" & vbTab & "美唄市" & vbTab & "共練町東",
            "072-0819", "北海道" & vbTab & "美唄市" & vbTab & "共練町西",
            "072-0821", "北海道" & vbTab & "美唄市" & vbTab & "南美唄町上",
            "072-0822", "北海道" & vbTab & "美唄市" & vbTab & "南美唄町大通り",
            "072-0823", "北海道" & vbTab & "美唄市" & vbTab & "南美唄町下",
            "072-0824", "北海道" & vbTab & "美唄市" & vbTab & "南美唄町新富町",
            "072-0825", "北海道" & vbTab & "美唄市" & vbTab & "南美唄町桜井町",
            "072-0826", "北海道" & vbTab & "美唄市" & vbTab & "南美唄町栄町南",
            "072-0827", "北海道" & vbTab & "美唄市" & vbTab & "南美唄町栄町北",
            "072-0828", "北海道" & vbTab & "美唄市" & vbTab & "南美唄町西町",
            "072-0831", "北海道" & vbTab & "美唄市" & vbTab & "落合町栄町",
            "072-0832", "北海道" & vbTab & "美唄市" & vbTab & "落合町本町",
            "072-0833", "北海道" & vbTab & "美唄市" & vbTab & "落合町緑が丘",
            "072-0834", "北海道" & vbTab & "美唄市" & vbTab & "落合町住吉",
            "072-0835", "北海道" & vbTab & "美唄市" & vbTab & "落合町入初",
            "072-0841", "北海道" & vbTab & "美唄市" & vbTab & "盤の沢町滝の上",
            "072-0842", "北海道" & vbTab & "美唄市" & vbTab & "盤の沢町本町",
            "072-0843", "北海道" & vbTab & "美唄市" & vbTab & "盤の沢町高台",
            "072-0844", "北海道" & vbTab & "美唄市" & vbTab & "盤の沢町桜が丘",
            "072-0851", "北海道" & vbTab & "美唄市" & vbTab & "我路町一条",
            "072-0852", "北海道" & vbTab & "美唄市" & vbTab & "我路町二条",
            "072-0853", "北海道" & vbTab & "美唄市" & vbTab & "我路町三条",
            "072-0854", "北海道" & vbTab & "美唄市" & vbTab & "我路町四条",
            "072-0855", "北海道" & vbTab & "美唄市" & vbTab & "我路町公園通り",
            "072-0856", "北海道" & vbTab & "美唄市" & vbTab & "我路町新町",
            "072-0857", "北海道" & vbTab & "美唄市" & vbTab & "我路町菊水"
        }
        ' Keys run in non-decreasing order, but 072-0819 appears in two adjacent rows, once for
        ' 共練町東 and once for 共練町西. Which of the two a caller gets back, or whether it gets both, is
        ' decided by yubinSub, not here.
        Return yubinSub(code, bufJ)
    End Function

    ''' <summary>
    ''' Holds the 073 block, which unlike 072 spans several municipalities: 滝川市 up to 073-0046, then
    ''' 砂川市 from 073-0085 to 073-0178. One 樺戸郡新十津川町 row follows at 073-0181, then 空知郡上砂川町 from 0200
    ''' to 0222, 歌志内市 from 0400 to 0407, and 樺戸郡新十津川町 again from 073-1100. The municipality cannot
    ''' be inferred from the prefix alone and has to be read from the second tab field.
    ''' </summary>
    Private Function yubinListProc073(iCode As String) As String
        ' The same pass-through as in the 072 function. Copying into a local changes nothing,
        ' since String is immutable and the parameter is passed by value.
        Dim code As String = iCode
        ' The 132 rows give 264 elements, indexes 0 to 263. Most municipalities have a row ending
        ' in 00 with an empty area, for example 073-0100 for 砂川市 and 073-0400 for 歌志内市. That
        ' empty-area row is not always the first for its municipality: 073-0085, which comes
        ' before 073-0100, already names 砂川市 with the area 富平.
        Dim bufJ() As String = {
            "073-0000", "北海道" & vbTab & "滝川市" & vbTab & "",
            "073-0001", "北海道" & vbTab & "滝川市" & vbTab & "北滝の川",
            "073-0002", "北海道" & vbTab & "滝川市" & vbTab & "屯田町西",
            "073-0003", "北海道" & vbTab & "滝川市" & vbTab & "滝の川町西",
            "073-0004", "北海道" & vbTab & "滝川市" & vbTab & "滝の川町東",
            "073-0005", "北海道" & vbTab & "滝川市" & vbTab & "二の坂町東",
            "073-0006", "北海道" & vbTab & "滝川市" & vbTab & "二の坂町西",
            "073-0011", "北海道" & vbTab & "滝川市" & vbTab & "黄金町西",
            "073-0012", "北海道" & vbTab & "滝川市" & vbTab & "黄金町東",
            "073-0013", "北海道" & vbTab & "滝川市" & vbTab & "南滝の川",
            "073-0014", "北海道" & vbTab & "滝川市" & vbTab & "文京町",
            "073-0015", "北海道" & vbTab & "滝川市" & vbTab & "朝日町東",
            "073-0016", "北海道" & vbTab & "滝川市" & vbTab & "一の坂町東",
            "073-0017", "北海道" & vbTab & "滝川市" & vbTab & "一の坂町西",
            "073-0018", "北海道" & vbTab & "滝川市" & vbTab & "朝日町西",
            "073-0021", "北海道" & vbTab & "滝川市" & vbTab & "本町",
            "073-0022", "北海道" & vbTab & "滝川市" & vbTab & "大町",
            "073-0023", "北海道" & vbTab & "滝川市" & vbTab & "緑町",
            "073-0024", "北海道" & vbTab & "滝川市" & vbTab & "東町",
            "073-0025", "北海道" & vbTab & "滝川市" & vbTab & "流通団地",
            "073-0026", "北海道" & vbTab & "滝川市" & vbTab & "東滝川",
            "073-0027", "北海道" & vbTab & "滝川市" & vbTab & "東滝川町",
            "073-0031", "北海道" & vbTab & "滝川市" & vbTab & "栄町",
            "073-0032", "北海道" & vbTab & "滝川市" & vbTab & "明神町",
            "073-0033", "北海道" & vbTab & "滝川市" & vbTab & "新町",
            "073-0034", "北海道" & vbTab & "滝川市" & vbTab & "空知町",
            "073-0035", "北海道" & vbTab & "滝川市" & vbTab & "中島町",
            "073-0036", "北海道" & vbTab & "滝川市" & vbTab & "花月町",
            "073-0041", "北海道" & vbTab & "滝川市" & vbTab & "西滝川",
            "073-0042", "北海道" & vbTab & "滝川市" & vbTab & "泉町",
            "073-0043", "北海道" & vbTab & "滝川市" & vbTab & "幸町",
            "073-0044", "北海道" & vbTab & "滝川市" & vbTab & "西町",
            "073-0045", "北海道" & vbTab & "滝川市" & vbTab & "有明町",
            "073-0046", "北海道" & vbTab & "滝川市" & vbTab & "扇町",
            "073-0085", "北海道" & vbTab & "砂川市" & vbTab & "富平",
            "073-0100", "北海道" & vbTab & "砂川市" & vbTab & "",
            "073-0101", "北海道" & vbTab & "砂川市" & vbTab & "空知太東一条",
            "073-0102", "北海道" & vbTab & "砂川市" & vbTab & "空知太東二条",
            "073-0103", "北海道" & vbTab & "砂川市" & vbTab & "空知太東三条",
            "073-0104", "北海道" & vbTab & "砂川市" & vbTab & "空知太東四条",
            "073-0105", "北海道" & vbTab & "砂川市" & vbTab & "空知太東五条",
            "073-0106", "北海道" & vbTab & "砂川市" & vbTab & "空知太",
            "073-0107", "北海道" & vbTab & "砂川市" & vbTab & "一の沢",
            "073-0108", "北海道" & vbTab & "砂川市" & vbTab & "北光",
            "073-0111", "北海道" & vbTab & "砂川市" & vbTab & "晴見一条北",
            "073-0112", "北海道" & vbTab & "砂川市" & vbTab & "晴見二条北",
            "073-0113", "北海道" & vbTab & "砂川市" & vbTab & "晴見三条北",
            "073-0114", "北海道" & vbTab & "砂川市" & vbTab & "晴見四条北",
            "073-0115", "北海道" & vbTab & "砂川市" & vbTab & "焼山",
            "073-0116", "北海道" & vbTab & "砂川市" & vbTab & "鶉",
            "073-0117", "北海道" & vbTab & "砂川市" & vbTab & "南吉野町",
            "073-0118", "北海道" & vbTab & "砂川市" & vbTab & "北吉野町",
            "073-0121", "北海道" & vbTab & "砂川市" & vbTab & "吉野一条南",
            "073-0122", "北海道" & vbTab & "砂川市" & vbTab & "吉野二条南",
            "073-0123", "北海道" & vbTab & "砂川市" & vbTab & "吉野三条南",
            "073-0124", "北海道" & vbTab & "砂川市" & vbTab & "吉野四条南",
            "073-0125", "北海道" & vbTab & "砂川市" & vbTab & "宮城の沢",
            "073-0126", "北海道" & vbTab & "砂川市" & vbTab & "東豊沼",
            "073-0127", "北海道" & vbTab & "砂川市" & vbTab & "日の出一条南",
            "073-0131", "北海道" & vbTab & "砂川市" & vbTab & "東一条南",
            "073-0132", "北海道" & vbTab & "砂川市" & vbTab & "東二条南",
            "073-0133", "北海道" & vbTab & "砂川市" & vbTab & "東三条南",
            "073-0134", "北海道" & vbTab & "砂川市" & vbTab & "東四条南",
            "073-0135", "北海道" & vbTab & "砂川市" & vbTab & "東五条南",
            "073-0136", "北海道" & vbTab & "砂川市" & vbTab & "東六条南",
            "073-0137", "北海道" & vbTab & "砂川市" & vbTab & "東七条南",
            "073-0138", "北海道" & vbTab & "砂川市" & vbTab & "豊沼町",
            "073-0141", "北海道" & vbTab & "砂川市" & vbTab & "西一条南",
            "073-0142", "北海道" & vbTab & "砂川市" & vbTab & "西二条南",
            "073-0143", "北海道" & vbTab & "砂川市" & vbTab & "西三条南",
            "073-0144", "北海道" & vbTab & "砂川市" & vbTab & "西四条南",
            "073-0145", "北海道" & vbTab & "砂川市" & vbTab & "西五条南",
            "073-0146", "北海道" & vbTab & "砂川市" & vbTab & "西六条南",
            "073-0147", "北海道" & vbTab & "砂川市" & vbTab & "西七条南",
            "073-0148", "北海道" & vbTab & "砂川市" & vbTab & "西豊沼",
            "073-0151", "北海道" & vbTab & "砂川市" & vbTab & "東一条北",
            "073-0152", "北海道" & vbTab & "砂川市" & vbTab & "東二条北",
            "073-0153", "北海道" & vbTab & "砂川市" & vbTab & "東三条北",
            "073-0154", "北海道" & vbTab & "砂川市" & vbTab & "東四条北",
            "073-0155", "北海道" & vbTab & "砂川市" & vbTab & "東五条北",
            "073-0156", "北海道" & vbTab & "砂川市" & vbTab & "東六条北",
            "073-0157", "北海道" & vbTab & "砂川市" & vbTab & "三砂町",
            "073-0158", "北海道" & vbTab & "砂川市" & vbTab & "吉野一条北",
            "073-0159", "北海道" & vbTab & "砂川市" & vbTab & "吉野二条北",
            "073-0161", "北海道" & vbTab & "砂川市" & vbTab & "西一条北",
            "073-0162", "北海道" & vbTab & "砂川市" & vbTab & "西二条北",
            "073-0163", "北海道" & vbTab & "砂川市" & vbTab & "西三条北",
            "073-0164", "北海道" & vbTab & "砂川市" & vbTab & "西四条北",
            "073-0165", "北海道" & vbTab & "砂川市" & vbTab & "西五条北",
            "073-0166", "北海道" & vbTab & "砂川市" & vbTab & "西六条北",
            "073-0167", "北海道" & vbTab & "砂川市" & vbTab & "西七条北",
            "073-0168", "北海道" & vbTab & "砂川市" & vbTab & "西八条北",
            "073-0171", "北海道" & vbTab & "砂川市" & vbTab & "空知太西一条",
            "073-0172", "北海道" & vbTab & "砂川市" & vbTab & "空知太西二条",
            "073-0173", "北海道" & vbTab & "砂川市" & vbTab & "空知太西三条",
            "073-0174", "北海道" & vbTab & "砂川市" & vbTab & "空知太西四条",
            "073-0175", "北海道" & vbTab & "砂川市" & vbTab & "空知太西五条",
            "073-0176", "北海道" & vbTab & "砂川市" & vbTab & "空知太西六条",
            "073-0177", "北海道" & vbTab & "砂川市" & vbTab & "空知太",
            "073-0178", "北海道" & vbTab & "砂川市" & vbTab & "袋地",
            "073-0181", "北海道" & vbTab & "樺戸郡新十津川町" & vbTab & "弥生堤防用地",
            "073-0200", "北海道" & vbTab & "空知郡上砂川町" & vbTab & "",
            "073-0201", "北海道" & vbTab & "空知郡上砂川町" & vbTab & "中央",
            "073-0202", "北海道" & vbTab & "空知郡上砂川町" & vbTab & "東町",
            "073-0203", "北海道" & vbTab & "空知郡上砂川町" & vbTab & "中町",
            "073-0204", "北海道" & vbTab & "空知郡上砂川町" & vbTab & "本町",
            "073-0205", "北海道" & vbTab & "空知郡上砂川町" & vbTab & "朝駒",
            "073-0206", "北海道" & vbTab & "空知郡上砂川町" & vbTab & "東山",
            "073-0211", "北海道" & vbTab & "空知郡上砂川町" & vbTab & "東鶉",
            "073-0212", "北海道" & vbTab & "空知郡上砂川町" & vbTab & "鶉",
            "073-0213", "北海道" & vbTab & "空知郡上砂川町" & vbTab & "緑が丘",
            "073-0221", "北海道" & vbTab & "空知郡上砂川町" & vbTab & "鶉本町",
            "073-0222", "北海道" & vbTab & "空知郡上砂川町" & vbTab & "下鶉",
            "073-0400", "北海道" & vbTab & "歌志内市" & vbTab & "",
            "073-0401", "北海道" & vbTab & "歌志内市" & vbTab & "上歌",
            "073-0402", "北海道" & vbTab & "歌志内市" & vbTab & "東光",
            "073-0403", "北海道" & vbTab & "歌志内市" & vbTab & "本町",
            "073-0404", "北海道" & vbTab & "歌志内市" & vbTab & "歌神",
            "073-0405", "北海道" & vbTab & "歌志内市" & vbTab & "神威",
            "073-0406", "北海道" & vbTab & "歌志内市" & vbTab & "中村",
            "073-0407", "北海道" & vbTab & "歌志内市" & vbTab & "文珠",
            "073-1100", "北海道" & vbTab & "樺戸郡新十津川町" & vbTab & "",
            "073-1101", "北海道" & vbTab & "樺戸郡新十津川町" & vbTab & "士寸",
            "073-1102", "北海道" & vbTab & "樺戸郡新十津川町" & vbTab & "大和",
            "073-1103", "北海道" & vbTab & "樺戸郡新十津川町" & vbTab & "中央",
            "073-1104", "北海道" & vbTab & "樺戸郡新十津川町" & vbTab & "弥生",
            "073-1105", "北海道" & vbTab & "樺戸郡新十津川町" & vbTab & "花月",
            "073-1106", "北海道" & vbTab & "樺戸郡新十津川町" & vbTab & "総進",
            "073-1107", "北海道" & vbTab & "樺戸郡新十津川町" & vbTab & "トップ",
            "073-1321", "北海道" & vbTab & "樺戸郡新十津川町" & vbTab & "学園",
            "073-1322", "北海道" & vbTab & "樺戸郡新十津川町" & vbTab & "吉野",
            "073-1323", "北海道" & vbTab & "樺戸郡新十津川町" & vbTab & "幌加"
        }
        ' Two different keys, 073-0106 and 073-0177, carry the identical value ending in 空知太, so
        ' the address text alone does not identify one row of this table. Whatever yubinSub
        ' returns for this array is passed back unchanged.
        Return yubinSub(code, bufJ)
    End Function

    ''' <summary>
    ''' Holds the 074 block. Rows for 深川市 come in three runs: 074-0000 to 074-0147, 074-1161 to
    ''' 074-1164, and 074-1271 onward. Between them sit the 雨竜郡幌加内町 codes 074-0400 to 074-0747 and
    ''' the two 旭川市 codes 074-1181 and 074-1182, so the municipality field changes several times
    ''' within the one prefix.
    ''' </summary>
    Private Function yubinListProc074(iCode As String) As String
        ' The parameter is forwarded without changes, so an empty or Nothing value reaches
        ' yubinSub as it is; this method adds no handling for either case.
        Dim code As String = iCode
        ' The 70 rows give 140 elements, indexes 0 to 139. 074-1271 appears in two adjacent rows,
        ' one with 音江町広里 and one with 広里町. 074-1273 also appears twice, with 音江町 and 音江町音江. In
        ' addition, 074-1164, 074-1272 and one of the 074-1273 rows share the bare area 音江町.
        Dim bufJ() As String = {
            "074-0000", "北海道" & vbTab & "深川市" & vbTab & "",
            "074-0001", "北海道" & vbTab & "深川市" & vbTab & "一条",
            "074-0002", "北海道" & vbTab & "深川市" & vbTab & "二条",
            "074-0003", "北海道" & vbTab & "深川市" & vbTab & "三条",
            "074-0004", "北海道" & vbTab & "深川市" & vbTab & "四条",
            "074-0005", "北海道" & vbTab & "深川市" & vbTab & "五条",
            "074-0006", "北海道" & vbTab & "深川市" & vbTab & "六条",
            "074-0007", "北海道" & vbTab & "深川市" & vbTab & "七条",
            "074-0008", "北海道" & vbTab & "深川市" & vbTab & "八条",
            "074-0009", "北海道" & vbTab & "深川市" & vbTab & "九条",
            "074-0011", "北海道" & vbTab & "深川市" & vbTab & "緑町",
            "074-0012", "北海道" & vbTab & "深川市" & vbTab & "西町",
            "074-0013", "北海道" & vbTab & "深川市" & vbTab & "文光町",
            "074-0014", "北海道" & vbTab & "深川市" & vbTab & "開西町",
            "074-0015", "北海道" & vbTab & "深川市" & vbTab & "メム芽生",
            "074-0021", "北海道" & vbTab & "深川市" & vbTab & "稲穂町",
            "074-0022", "北海道" & vbTab & "深川市" & vbTab & "北光町",
            "074-0023", "北海道" & vbTab & "深川市" & vbTab & "太子町",
            "074-0024", "北海道" & vbTab & "深川市" & vbTab & "新光町",
            "074-0025", "北海道" & vbTab & "深川市" & vbTab & "錦町",
            "074-0026", "北海道" & vbTab & "深川市" & vbTab & "錦町西",
            "074-0027", "北海道" & vbTab & "深川市" & vbTab & "錦町北",
            "074-0028", "北海道" & vbTab & "深川市" & vbTab & "一已町",
            "074-0031", "北海道" & vbTab & "深川市" & vbTab & "あけぼの町",
            "074-0141", "北海道" & vbTab & "深川市" & vbTab & "多度志",
            "074-0142", "北海道" & vbTab & "深川市" & vbTab & "宇摩",
            "074-0143", "北海道" & vbTab & "深川市" & vbTab & "ウッカ",
            "074-0144", "北海道" & vbTab & "深川市" & vbTab & "鷹泊",
            "074-0145", "北海道" & vbTab & "深川市" & vbTab & "幌内",
            "074-0146", "北海道" & vbTab & "深川市" & vbTab & "湯内",
            "074-0147", "北海道" & vbTab & "深川市" & vbTab & "多度志南",
            "074-0400", "北海道" & vbTab & "雨竜郡幌加内町" & vbTab & "",
            "074-0401", "北海道" & vbTab & "雨竜郡幌加内町" & vbTab & "平和",
            "074-0402", "北海道" & vbTab & "雨竜郡幌加内町" & vbTab & "新成生",
            "074-0403", "北海道" & vbTab & "雨竜郡幌加内町" & vbTab & "下幌加内",
            "074-0404", "北海道" & vbTab & "雨竜郡幌加内町" & vbTab & "沼牛",
            "074-0405", "北海道" & vbTab & "雨竜郡幌加内町" & vbTab & "弥運内",
            "074-0411", "北海道" & vbTab & "雨竜郡幌加内町" & vbTab & "幌加内",
            "074-0412", "北海道" & vbTab & "雨竜郡幌加内町" & vbTab & "親和",
            "074-0413", "北海道" & vbTab & "雨竜郡幌加内町" & vbTab & "雨煙内",
            "074-0414", "北海道" & vbTab & "雨竜郡幌加内町" & vbTab & "清月",
            "074-0415", "北海道" & vbTab & "雨竜郡幌加内町" & vbTab & "長留内",
            "074-0421", "北海道" & vbTab & "雨竜郡幌加内町" & vbTab & "東栄",
            "074-0422", "北海道" & vbTab & "雨竜郡幌加内町" & vbTab & "振興",
            "074-0423", "北海道" & vbTab & "雨竜郡幌加内町" & vbTab & "上幌加内",
            "074-0424", "北海道" & vbTab & "雨竜郡幌加内町" & vbTab & "雨煙別",
            "074-0425", "北海道" & vbTab & "雨竜郡幌加内町" & vbTab & "政和第一",
            "074-0426", "北海道" & vbTab & "雨竜郡幌加内町" & vbTab & "政和第二",
            "074-0427", "北海道" & vbTab & "雨竜郡幌加内町" & vbTab & "政和第三",
            "074-0741", "北海道" & vbTab & "雨竜郡幌加内町" & vbTab & "母子里",
            "074-0742", "北海道" & vbTab & "雨竜郡幌加内町" & vbTab & "朱鞠内",
            "074-0743", "北海道" & vbTab & "雨竜郡幌加内町" & vbTab & "共栄",
            "074-0744", "北海道" & vbTab & "雨竜郡幌加内町" & vbTab & "大曲",
            "074-0745", "北海道" & vbTab & "雨竜郡幌加内町" & vbTab & "北星",
            "074-0746", "北海道" & vbTab & "雨竜郡幌加内町" & vbTab & "添牛内",
            "074-0747", "北海道" & vbTab & "雨竜郡幌加内町" & vbTab & "新富",
            "074-1161", "北海道" & vbTab & "深川市" & vbTab & "音江町更進",
            "074-1162", "北海道" & vbTab & "深川市" & vbTab & "音江町菊丘",
            "074-1163", "北海道" & vbTab & "深川市" & vbTab & "音江町吉住",
            "074-1164", "北海道" & vbTab & "深川市" & vbTab & "音江町",
            "074-1181", "北海道" & vbTab & "旭川市" & vbTab & "神居町西丘",
            "074-1182", "北海道" & vbTab & "旭川市" & vbTab & "神居町豊里",
            "074-1271", "北海道" & vbTab & "深川市" & vbTab & "音江町広里",
            "074-1271", "北海道" & vbTab & "深川市" & vbTab & "広里町",
            "074-1272", "北海道" & vbTab & "深川市" & vbTab & "音江町",
            "074-1273", "北海道" & vbTab & "深川市" & vbTab & "音江町",
            "074-1273", "北海道" & vbTab & "深川市" & vbTab & "音江町音江",
            "074-1274", "北海道" & vbTab & "深川市" & vbTab & "音江町豊泉",
            "074-1275", "北海道" & vbTab & "深川市" & vbTab & "音江町向陽",
            "074-1276", "北海道" & vbTab & "深川市" & vbTab & "音江町稲田"
        }
        ' The returned string is exactly yubinSub's result for this array. No part of the address
        ' is split, trimmed or cached in this method, and the array goes out of scope when it
        ' returns.
        Return yubinSub(code, bufJ)
    End Function

    ''' <summary>
    ''' Holds the 075 block, the shortest of the four with 36 rows, all naming 芦別市 as the
    ''' municipality. Its keys jump from 075-0041 to 075-0161 and from 075-0167 to 075-0251, and the
    ''' 0000 row again carries an empty area.
    ''' </summary>
    Private Function yubinListProc075(iCode As String) As String
        ' Forwarded unchanged, as in the three functions above.
        Dim code As String = iCode
        ' The 36 rows give 72 elements, indexes 0 to 71, so 075-0254 sits at 70 and its value
        ' (北海道, 芦別市, 豊岡 separated by tabs) sits at 71. 075-0254 (豊岡) and 075-0253 (豊岡町) differ
        ' only by the trailing 町, so it is the key, not the area text, that tells these rows
        ' apart.
        Dim bufJ() As String = {
            "075-0000", "北海道" & vbTab & "芦別市" & vbTab & "",
            "075-0001", "北海道" & vbTab & "芦別市" & vbTab & "北一条西",
            "075-0002", "北海道" & vbTab & "芦別市" & vbTab & "北二条西",
            "075-0003", "北海道" & vbTab & "芦別市" & vbTab & "北三条西",
            "075-0004", "北海道" & vbTab & "芦別市" & vbTab & "北四条西",
            "075-0005", "北海道" & vbTab & "芦別市" & vbTab & "北五条西",
            "075-0006", "北海道" & vbTab & "芦別市" & vbTab & "北六条西",
            "075-0007", "北海道" & vbTab & "芦別市" & vbTab & "北七条西",
            "075-0011", "北海道" & vbTab & "芦別市" & vbTab & "北一条東",
            "075-0012", "北海道" & vbTab & "芦別市" & vbTab & "北二条東",
            "075-0013", "北海道" & vbTab & "芦別市" & vbTab & "北三条東",
            "075-0014", "北海道" & vbTab & "芦別市" & vbTab & "北四条東",
            "075-0015", "北海道" & vbTab & "芦別市" & vbTab & "北五条東",
            "075-0016", "北海道" & vbTab & "芦別市" & vbTab & "北六条東",
            "075-0017", "北海道" & vbTab & "芦別市" & vbTab & "福住町",
            "075-0018", "北海道" & vbTab & "芦別市" & vbTab & "常磐町",
            "075-0019", "北海道" & vbTab & "芦別市" & vbTab & "高根町",
            "075-0021", "北海道" & vbTab & "芦別市" & vbTab & "南一条西",
            "075-0031", "北海道" & vbTab & "芦別市" & vbTab & "南一条東",
            "075-0032", "北海道" & vbTab & "芦別市" & vbTab & "南二条東",
            "075-0033", "北海道" & vbTab & "芦別市" & vbTab & "南三条東",
            "075-0034", "北海道" & vbTab & "芦別市" & vbTab & "幌内",
            "075-0035", "北海道" & vbTab & "芦別市" & vbTab & "旭町油谷",
            "075-0036", "北海道" & vbTab & "芦別市" & vbTab & "旭町",
            "075-0041", "北海道" & vbTab & "芦別市" & vbTab & "本町",
            "075-0161", "北海道" & vbTab & "芦別市" & vbTab & "西芦別町",
            "075-0162", "北海道" & vbTab & "芦別市" & vbTab & "東頼城町",
            "075-0163", "北海道" & vbTab & "芦別市" & vbTab & "緑泉町",
            "075-0164", "北海道" & vbTab & "芦別市" & vbTab & "頼城町",
            "075-0165", "北海道" & vbTab & "芦別市" & vbTab & "青木沢",
            "075-0166", "北海道" & vbTab & "芦別市" & vbTab & "川岸",
            "075-0167", "北海道" & vbTab & "芦別市" & vbTab & "中の丘町",
            "075-0251", "北海道" & vbTab & "芦別市" & vbTab & "新城町",
            "075-0252", "北海道" & vbTab & "芦別市" & vbTab & "黄金町",
            "075-0253", "北海道" & vbTab & "芦別市" & vbTab & "豊岡町",
            "075-0254", "北海道" & vbTab & "芦別市" & vbTab & "豊岡"
        }
        ' Like the other three functions, this one ends by passing the code first and the table
        ' second to yubinSub. A change to yubinSub's parameters has to be made at the four calls
        ' in this file alike.
        Return yubinSub(code, bufJ)
    End Function

End Class
