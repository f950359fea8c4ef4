' Holds postal-code-to-address lookup tables for codes starting with 676 and 677, each built as a
' local string array inside its own private function. Each function takes a code string, builds
' its table afresh on every call, and passes the code and the table to yubinSub, returning that
' result unchanged. The class is partial, so yubinSub, and whatever decides which of these
' functions to call, live elsewhere in the class. Both tables share one layout: a flat array in
' which each "NNN-NNNN" key is followed directly by its address string.
Partial Public Class fc郵便番号辞書
    ''' <summary>
    ''' Table for 676 codes. The array alternates key and value, so a key sits at even index 2k and
    ''' its address at 2k+1. For example, index 2 is "676-0001" and index 3 is 兵庫県, a tab, 高砂市, a
    ''' tab, then 中島. Every address has three tab-separated fields: prefecture, municipality, town.
    ''' The "676-0000" entry stops after the second tab, leaving the town field empty. Keys run in
    ''' ascending order and jump from 676-0082 to 676-0801. Any edit must add or remove a key and
    ''' its value together, or every later pair shifts and keys line up with the wrong addresses.
    ''' </summary>
    Private Function yubinListProc676(iCode As String) As String
        '高砂市
        Dim tbl() As String = {
        "676-0000" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab _
        , "676-0001" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "中島" _
        , "676-0002" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "末広町" _
        , "676-0003" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "今市" _
        , "676-0004" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "荒井町千鳥" _
        , "676-0005" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "荒井町御旅" _
        , "676-0006" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "荒井町南栄町" _
        , "676-0007" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "荒井町中町" _
        , "676-0008" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "荒井町新浜" _
        , "676-0011" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "荒井町小松原" _
        , "676-0012" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "荒井町中新町" _
        , "676-0013" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "荒井町蓮池" _
        , "676-0014" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "荒井町日之出町" _
        , "676-0015" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "荒井町紙町" _
        , "676-0016" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "荒井町扇町" _
        , "676-0017" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "荒井町東本町" _
        , "676-0018" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "荒井町若宮町" _
        , "676-0019" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "緑丘" _
        , "676-0021" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "高砂町朝日町" _
        , "676-0022" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "高砂町浜田町" _
        , "676-0023" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "高砂町松波町" _
        , "676-0024" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "高砂町木曽町" _
        , "676-0025" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "西畑" _
        , "676-0026" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "高砂町沖浜町" _
        , "676-0027" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "高砂町宮前町" _
        , "676-0028" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "高砂町相生町" _
        , "676-0031" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "高砂町向島町" _
        , "676-0032" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "高砂町東浜町" _
        , "676-0033" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "高砂町材木町" _
        , "676-0034" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "高砂町船頭町" _
        , "676-0035" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "高砂町清水町" _
        , "676-0036" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "高砂町高瀬町" _
        , "676-0037" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "高砂町藍屋町" _
        , "676-0038" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "高砂町栄町" _
        , "676-0041" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "高砂町今津町" _
        , "676-0042" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "高砂町南浜町" _
        , "676-0043" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "高砂町東宮町" _
        , "676-0044" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "高砂町南材木町" _
        , "676-0045" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "高砂町戎町" _
        , "676-0046" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "高砂町西宮町" _
        , "676-0047" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "高砂町南本町" _
        , "676-0048" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "高砂町猟師町" _
        , "676-0049" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "高砂町田町" _
        , "676-0051" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "高砂町横町" _
        , "676-0052" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "高砂町南渡海町" _
        , "676-0053" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "高砂町魚町" _
        , "676-0054" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "高砂町狩網町" _
        , "676-0055" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "高砂町釣船町" _
        , "676-0056" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "高砂町大工町" _
        , "676-0061" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "高砂町農人町" _
        , "676-0062" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "高砂町北渡海町" _
        , "676-0063" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "高砂町次郎助町" _
        , "676-0064" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "高砂町北本町" _
        , "676-0065" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "高砂町細工町" _
        , "676-0066" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "高砂町鍵町" _
        , "676-0067" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "高砂町東農人町" _
        , "676-0068" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "高砂町鍛冶屋町" _
        , "676-0071" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "伊保東" _
        , "676-0072" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "伊保港町" _
        , "676-0073" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "高須" _
        , "676-0074" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "梅井" _
        , "676-0075" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "伊保崎南" _
        , "676-0076" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "伊保崎" _
        , "676-0077" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "松陽" _
        , "676-0078" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "伊保" _
        , "676-0081" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "伊保町中筋" _
        , "676-0082" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "曽根町" _
        , "676-0801" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "米田町米田新" _
        , "676-0802" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "米田町古新" _
        , "676-0803" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "百合丘" _
        , "676-0804" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "美保里" _
        , "676-0805" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "米田町米田" _
        , "676-0806" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "米田町塩市" _
        , "676-0807" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "米田町島" _
        , "676-0808" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "神爪" _
        , "676-0809" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "米田団地" _
        , "676-0811" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "竜山" _
        , "676-0812" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "中筋" _
        , "676-0813" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "時光寺町" _
        , "676-0814" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "春日野町" _
        , "676-0815" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "阿弥陀" _
        , "676-0816" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "金ケ田町" _
        , "676-0821" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "阿弥陀町長尾" _
        , "676-0822" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "阿弥陀町魚橋" _
        , "676-0823" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "阿弥陀町生石" _
        , "676-0824" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "阿弥陀町南池" _
        , "676-0825" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "阿弥陀町北池" _
        , "676-0826" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "阿弥陀町北山" _
        , "676-0827" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "阿弥陀町阿弥陀" _
        , "676-0828" _
                    , "兵庫県" & vbTab & "高砂市" & vbTab & "阿弥陀町地徳" _
        }

        ' The table is a fresh local array on every call, so nothing is cached between lookups.
        ' iCode is forwarded untouched, so how it is matched against the keys, and what comes back
        ' when no key matches, depend entirely on yubinSub.
        Return yubinSub(iCode, tbl)
    End Function

    ''' <summary>
    ''' Table for 677 codes, with the same key-then-value layout and the same empty town field on
    ''' the "677-0000" entry. Keys up to 677-0069 carry 西脇市 as the municipality. Keys 677-0101
    ''' through 677-0132 carry 多可郡多可町, and their town field begins with 八千代区. So the municipality
    ''' for a match has to be read from the entry itself, not assumed from the table's leading
    ''' digits. Worked position: fifty entries precede 677-0101, so its key sits at index 100 and
    ''' its address at index 101.
    ''' </summary>
    Private Function yubinListProc677(iCode As String) As String
        '西脇市
        Dim tbl() As String = {
        "677-0000" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab _
        , "677-0001" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "大木町" _
        , "677-0002" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "前島町" _
        , "677-0003" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "西田町" _
        , "677-0004" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "市原町" _
        , "677-0005" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "野中町" _
        , "677-0006" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "羽安町" _
        , "677-0011" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "富吉上町" _
        , "677-0012" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "富吉南町" _
        , "677-0013" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "日野町" _
        , "677-0014" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "郷瀬町" _
        , "677-0015" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "西脇" _
        , "677-0016" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "高田井町" _
        , "677-0017" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "小坂町" _
        , "677-0018" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "富田町" _
        , "677-0021" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "蒲江" _
        , "677-0022" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "寺内" _
        , "677-0023" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "西嶋" _
        , "677-0024" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "嶋" _
        , "677-0025" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "大野" _
        , "677-0026" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "坂本" _
        , "677-0031" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "住吉町" _
        , "677-0032" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "中畑町" _
        , "677-0033" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "鹿野町" _
        , "677-0034" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "塚口町" _
        , "677-0035" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "上戸田" _
        , "677-0036" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "津万" _
        , "677-0037" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "比延町" _
        , "677-0038" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "大垣内" _
        , "677-0039" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "上比延町" _
        , "677-0041" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "高嶋町" _
        , "677-0042" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "堀町" _
        , "677-0043" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "下戸田" _
        , "677-0044" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "上野" _
        , "677-0051" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "谷町" _
        , "677-0052" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "和田町" _
        , "677-0053" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "和布町" _
        , "677-0054" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "野村町" _
        , "677-0055" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "高松町" _
        , "677-0056" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "板波町" _
        , "677-0057" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "野村町茜が丘" _
        , "677-0061" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "合山町" _
        , "677-0062" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "出会町" _
        , "677-0063" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "平野町" _
        , "677-0064" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "八坂町" _
        , "677-0065" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "岡崎町" _
        , "677-0066" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "水尾町" _
        , "677-0067" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "明楽寺町" _
        , "677-0068" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "落方町" _
        , "677-0069" _
                    , "兵庫県" & vbTab & "西脇市" & vbTab & "上王子町" _
        , "677-0101" _
                    , "兵庫県" & vbTab & "多可郡多可町" & vbTab & "八千代区大屋" _
        , "677-0102" _
                    , "兵庫県" & vbTab & "多可郡多可町" & vbTab & "八千代区坂本" _
        , "677-0103" _
                    , "兵庫県" & vbTab & "多可郡多可町" & vbTab & "八千代区中村" _
        , "677-0104" _
                    , "兵庫県" & vbTab & "多可郡多可町" & vbTab & "八千代区横屋" _
        , "677-0105" _
                    , "兵庫県" & vbTab & "多可郡多可町" & vbTab & "八千代区下村" _
        , "677-0111" _
                    , "兵庫県" & vbTab & "多可郡多可町" & vbTab & "八千代区門田" _
        , "677-0112" _
                    , "兵庫県" & vbTab & "多可郡多可町" & vbTab & "八千代区赤坂" _
        , "677-0113" _
                    , "兵庫県" & vbTab & "多可郡多可町" & vbTab & "八千代区俵田" _
        , "677-0114" _
                    , "兵庫県" & vbTab & "多可郡多可町" & vbTab & "八千代区仕出原" _
        , "677-0121" _
                    , "兵庫県" & vbTab & "多可郡多可町" & vbTab & "八千代区中野間" _
        , "677-0122" _
                    , "兵庫県" & vbTab & "多可郡多可町" & vbTab & "八千代区下野間" _
        , "677-0131" _
                    , "兵庫県" & vbTab & "多可郡多可町" & vbTab & "八千代区下三原" _
        , "677-0132" _
                    , "兵庫県" & vbTab & "多可郡多可町" & vbTab & "八千代区大和" _
        }

        ' As with the 676 table, the result is whatever yubinSub produces for this array. Keeping
        ' both tables in the same alternating key-then-value shape, with three tab-separated
        ' address fields, is what lets one helper serve both.
        Return yubinSub(iCode, tbl)
    End Function
End Class
