' Holds one type-11 record of a claim transmission as public fields 01 to 33, filled from one
' resident's claim and one cost item, checked, and written out as one comma-separated line. The
' constructor sets the exchange identifier. Set請求_特定入所者データから then fills either a detail record or,
' when the sequence number is 99, a subtotal record that carries only the total fields. エラーチェック
' rebuilds the private error list that the エラー情報 indexer reads, so it must run before any message
' is read. Get伝送出力データ and ToString only read the fields: the first builds the file line and the
' second a readable summary.
Option Strict On

Option Explicit On

Imports FCLib

Public Class c伝送データ_11_特定入所者情報

    Public 項番01_交換情報識別番号 As String         '対/須
    ''' <summary>
    ''' Neither the filling method nor the output changes this value; it becomes the second quoted
    ''' column of the line.
    ''' </summary>
    Public 項番02_レコード種別コード As String = "11"          '対/須  "11": 特定入所者レコード はレコード生成時に初期設定
    Public 項番03_サービス提供年月 As Integer         '対/須
    Public 項番04_事業所番号 As String         '対/須
    Public 項番05_保険者番号 As String          '対/須
    Public 項番06_被保険者番号 As String         '対/須
    Public 項番07_レコード順次番号 As Integer         '対/須  01～〈99〉  99＝小計レコード
    Public 項番08_サービス種類コード As String          '対/須
    Public 項番09_サービス項目コード As String          '対/須
    Public 項番10_費用単価 As Integer        '対/須
    Public 項番11_負担限度額 As Integer        '対/須
    Public 項番12_日数 As Integer             '対/四 '認知症対応型共同生活介護については人数
    Public 項番13_公費1日数 As Integer              '対/四
    Public 項番14_公費2日数 As Integer              '対/四
    Public 項番15_公費3日数 As Integer              '対/四
    Public 項番16_費用額 As Integer        '対/須
    Public 項番17_保険分請求額 As Integer        '対/須
    Public 項番18_公費1負担額 As Integer        '対/四
    Public 項番19_公費2負担額 As Integer        '対/四
    Public 項番20_公費3負担額 As Integer        '対/四
    Public 項番21_利用者負担額 As Integer        '対/四
    Public 項番22_費用額合計 As Integer        '対/四
    Public 項番23_保険分請求額合計 As Integer        '対/四
    Public 項番24_利用者負担額合計 As Integer        '対/四
    Public 項番25_公費1負担額合計 As Integer        '対/四
    Public 項番26_公費1請求額 As Integer        '対/四 'レコード順 次番号が‘99’の場合は、合計行
    Public 項番27_公費1本人負担額 As Integer        '対/四
    Public 項番28_公費2負担額合計 As Integer        '対/四
    Public 項番29_公費2請求額 As Integer        '対/四
    Public 項番30_公費2本人負担額 As Integer            '対/四
    Public 項番31_公費3負担額合計 As Integer          '対/四
    Public 項番32_公費3請求額 As Integer            '対/四
    Public 項番33_公費3本人負担額 As Integer          '対/四

    Public Overrides Function ToString() As String
        Dim s As String = ""
        If "51" = Mid(項番09_サービス項目コード, 1, 2) Then
            s = s & "●特養 入所●"
        ElseIf "21" = Mid(項番09_サービス項目コード, 1, 2) OrElse "24" = Mid(項番09_サービス項目コード, 1, 2) Then
            s = s & "○特養 ｼｮｰﾄ○"
        ElseIf "52" = Mid(項番09_サービス項目コード, 1, 2) Then
            s = s & "●老健 入所●"
        ElseIf "22" = Mid(項番09_サービス項目コード, 1, 2) OrElse "25" = Mid(項番09_サービス項目コード, 1, 2) Then
            s = s & "○老健 ｼｮｰﾄ○"
        ElseIf "55" = Mid(項番09_サービス項目コード, 1, 2) Then
            s = s & "●医療院 入所●"
        ElseIf "2A" = Mid(項番09_サービス項目コード, 1, 2) OrElse "2B" = Mid(項番09_サービス項目コード, 1, 2) Then
            s = s & "○医療院 ｼｮｰﾄ○"
        End If

        If "11" = Mid(項番09_サービス項目コード, 3, 2) Then
            s = s & " ■食　費■"
        ElseIf "21" = Mid(項番09_サービス項目コード, 3, 2) Then
            s = s & " ◆ユ個室◆"
        ElseIf "22" = Mid(項番09_サービス項目コード, 3, 2) Then
            s = s & " ◆準個室◆"
        ElseIf "23" = Mid(項番09_サービス項目コード, 3, 2) Then
            s = s & " ◆従個室◆"
        ElseIf "24" = Mid(項番09_サービス項目コード, 3, 2) Then
            s = s & " ◆多床室◆"
        End If

        ' Each amount is formatted with thousands separators and then passed to the shared padding
        ' helper with a width (2 for days, 5 for the limit, 7 for money), so the summary columns
        ' line up.
        s = s & " 日数=" & fc.s文字関係.To文字列_半角文字数桁固定(Format(項番12_日数, "#,##0"), 2, False)
        s = s & " 限度額=" & fc.s文字関係.To文字列_半角文字数桁固定(Format(項番11_負担限度額, "#,##0"), 5, False)
        s = s & " 費用額=" & fc.s文字関係.To文字列_半角文字数桁固定(Format(項番16_費用額, "#,##0"), 7, False)
        s = s & " 保険分=" & fc.s文字関係.To文字列_半角文字数桁固定(Format(項番17_保険分請求額, "#,##0"), 7, False)
        s = s & " ●利用者●=" & fc.s文字関係.To文字列_半角文字数桁固定(Format(項番21_利用者負担額, "#,##0"), 7, False)
        s = s & " 公費分=" & fc.s文字関係.To文字列_半角文字数桁固定(Format(項番18_公費1負担額, "#,##0"), 7, False)

        ' Only subtotal records append the totals, because on detail records the filling method
        ' sets those fields to 0.
        If 99 = 項番07_レコード順次番号 Then
            '合計行
            s = s & " ★合計★"

            s = s & " 費用=" & fc.s文字関係.To文字列_半角文字数桁固定(Format(項番22_費用額合計, "#,##0"), 7, False)
            s = s & " 保険=" & fc.s文字関係.To文字列_半角文字数桁固定(Format(項番23_保険分請求額合計, "#,##0"), 7, False)
            s = s & " ●利用者●=" & fc.s文字関係.To文字列_半角文字数桁固定(Format(項番24_利用者負担額合計, "#,##0"), 7, False)
            s = s & " 公費=" & fc.s文字関係.To文字列_半角文字数桁固定(Format(項番25_公費1負担額合計, "#,##0"), 7, False)
            s = s & " ▲公費本人負担額=" & fc.s文字関係.To文字列_半角文字数桁固定(Format(項番27_公費1本人負担額, "#,##0"), 7, False)
        End If

        Return s

    End Function

    ''' <summary>
    ''' Replaced by a new list at the start of each エラーチェック call, so messages never pile up across
    ''' calls.
    ''' </summary>
    Private mエラー情報 As List(Of String) = New List(Of String)

    ''' <summary>
    ''' An index outside 0..Count-1 returns an empty string instead of throwing, so reading past the
    ''' last message yields "".
    ''' </summary>
    Public ReadOnly Property エラー情報(ByVal Index As Integer) As String
        Get
            If 0 <= Index AndAlso Index < mエラー情報.Count Then
                Return mエラー情報.Item(Index)
            Else
                Return ""
            End If
        End Get
    End Property

    Private m伝送様式_タイプ As en.伝送様式_タイプ
    Private mIs予防 As Boolean



    ''' <summary>
    ''' Copied from the cost item for building the user's invoice; it is not written into the
    ''' transmission line.
    ''' </summary>
    Public 利用者請求書計算用_食費_施設単価 As Integer

    Private a利用者氏名 As String

    Public Sub New(ByVal i伝送様式_タイプ As en.伝送様式_タイプ, ByVal is予防 As Boolean)
        MyBase.New()
        ''''''項番01_交換情報識別番号
        Me.m伝送様式_タイプ = i伝送様式_タイプ
        Me.mIs予防 = is予防
        ' The identifier depends only on the form type and the preventive flag given here; エラーチェック
        ' reports it if it comes back empty.
        Me.項番01_交換情報識別番号 = cV4_データ_様式_共通.Get交換識別番号(Me.m伝送様式_タイプ, is予防, False, False)
    End Sub

    ''' <summary>
    ''' Fills the record from one resident's claim and one cost item. Sequence number 99 takes the
    ''' subtotal branch, which sets fields 22 to 33 and leaves fields 08 to 21 as they were, which
    ''' is 0 or Nothing on a fresh instance. Any other number sets the detail fields and zeroes all
    ''' the totals.
    ''' </summary>
    Public Sub Set請求_特定入所者データから(ByVal i請求利用者データ As cV4_請求_利用者情報, ByVal item As cV4_データ_特定入所者サービス費, ByVal i事業所番号 As String, ByVal iレコード順次番号 As Integer)
        '単価表計算のために利用者請求用に特定入所者サービス費データから食費単価を返す項目
        Me.利用者請求書計算用_食費_施設単価 = item.利用者請求書計算用_食費_居住費_施設単価

        Me.項番03_サービス提供年月 = fc.d日付関係.西暦YM_Int(i請求利用者データ.請求年月_月初)
        Me.項番04_事業所番号 = i事業所番号

        Me.項番05_保険者番号 = i請求利用者データ.保険証情報.保険者番号
        Me.項番06_被保険者番号 = i請求利用者データ.保険証情報.被保険者番号

        Me.a利用者氏名 = i請求利用者データ.氏名

        ''''''項番07_レコード順次番号  01～〈99〉  99＝小計レコード
        Me.項番07_レコード順次番号 = iレコード順次番号

        If 99 = Me.項番07_レコード順次番号 Then

            '            レコード順次番号	レコードタイプ	有り	小計レコード
            項番22_費用額合計 = item.費用額
            項番23_保険分請求額合計 = item.保険分請求額
            項番24_利用者負担額合計 = item.利用者負担額
            項番25_公費1負担額合計 = item.公費分負担額
            項番26_公費1請求額 = item.公費分合計から本人負担額を引いた公費請求額
            項番27_公費1本人負担額 = item.公費分本人負担額
            項番28_公費2負担額合計 = 0
            項番29_公費2請求額 = 0
            項番30_公費2本人負担額 = 0
            項番31_公費3負担額合計 = 0
            項番32_公費3請求額 = 0
            項番33_公費3本人負担額 = 0

        Else
            '            レコード順次番号	レコードタイプ	有り	特定入所者サービス費
            Me.項番08_サービス種類コード = Mid(item.サービスコード, 1, 2)  '  As String          '対/須
            ' The service code is split after its second character: for "ABCDEF" the kind is "AB"
            ' and the item code is "CDEF". ToString later reads the first four characters of the
            ' item code.
            Me.項番09_サービス項目コード = Mid(item.サービスコード, 3)    ' As String          '対/須
            Me.項番10_費用単価 = item.費用単価  '  As Integer        '対/須  /
            Me.項番11_負担限度額 = item.負担限度額  ' As Integer        '対/須  /
            Me.項番12_日数 = item._p日数  'As Integer             '対/四 '認知症対応型共同生活介護については人数  /
            ' A zero unit price forces the day count to 0, and エラーチェック then reports both an unset
            ' unit price and an unset day count.
            If 0 = item.費用単価 Then
                Me.項番12_日数 = 0
            End If
            Me.項番13_公費1日数 = item._p公費日数  '  As Integer              '対/四  /
            ' Public-expense days are kept only when some public amount exists; with both public
            ' amounts at 0 the day count is cleared.
            If 0 = item.公費分負担額 AndAlso 0 = item.公費分本人負担額 Then
                Me.項番13_公費1日数 = 0
            End If
            ' Only the first public-expense slot is used; slots 2 and 3 are zeroed here and in the
            ' subtotal branch.
            Me.項番14_公費2日数 = 0 'As Integer              '対/四  /
            Me.項番15_公費3日数 = 0 '  As Integer              '対/四  /
            Me.項番16_費用額 = item.費用額  ' As Integer        '対/須  /
            Me.項番17_保険分請求額 = item.保険分請求額  ' As Integer        '対/須  /
            Me.項番18_公費1負担額 = item.公費分負担額  ' As Integer        '対/四  /
            Me.項番19_公費2負担額 = 0  ' As Integer        '対/四  /
            Me.項番20_公費3負担額 = 0  '  As Integer        '対/四  /
            Me.項番21_利用者負担額 = item.利用者負担額  'As Integer        '対/四  /
            Me.項番22_費用額合計 = 0  ' As Integer        '対/四  /
            Me.項番23_保険分請求額合計 = 0 '  As Integer        '対/四  /
            Me.項番24_利用者負担額合計 = 0  ' As Integer        '対/四
            Me.項番25_公費1負担額合計 = 0  'As Integer        '対/四
            Me.項番26_公費1請求額 = 0  ' As Integer        '対/四 'レコード順 次番号が‘99’の場合は、合計行
            Me.項番27_公費1本人負担額 = 0 '  As Integer        '対/四
            Me.項番28_公費2負担額合計 = 0  ' As Integer        '対/四
            Me.項番29_公費2請求額 = 0  ' As Integer        '対/四
            Me.項番30_公費2本人負担額 = 0  'As Integer            '対/四
            Me.項番31_公費3負担額合計 = 0  '  As Integer          '対/四
            Me.項番32_公費3請求額 = 0  'As Integer            '対/四
            Me.項番33_公費3本人負担額 = 0  'As Integer          '対/四
        End If


    End Sub


    ''' <summary>
    ''' Runs independent checks and adds one message for each check that fails. Each message starts
    ''' with the record label and a message looked up by code, and the method never stops early, so
    ''' one record can collect several messages. The checks on kind, item code, unit price and days
    ''' are skipped for subtotal record 99.
    ''' </summary>
    Public Sub エラーチェック()
        mエラー情報 = New List(Of String)
        Dim h As String = "【特定入所者】"

        If "" = Me.項番01_交換情報識別番号 Then
            mエラー情報.Add(h & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF"))
        End If

        Dim iサービス種類 As Integer = fc.ToInt(Me.項番08_サービス種類コード, False)
        ' On detail records, any kind whose integer value is not 59 is rejected.
        If iサービス種類 <> 59 AndAlso 99 <> Me.項番07_レコード順次番号 Then
            mエラー情報.Add(h & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF") & " 不正なサービス種類：" & iサービス種類)
        End If
        If 0 = Me.項番03_サービス提供年月 Then
            mエラー情報.Add(h & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " サービス提供年月が未設定")
        End If

        If "" = Me.項番04_事業所番号 Then
            mエラー情報.Add(h & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("D0") & "事業所番号(項番04)未定義エラー")
        End If
        ' The insurer number must be exactly 6 characters here; the output then adds two leading
        ' zeros.
        If "" = Me.項番05_保険者番号 OrElse 6 <> Len(Me.項番05_保険者番号) Then
            mエラー情報.Add(h & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("Q7") & " 番号：" & Me.項番05_保険者番号)
        End If
        If "" = Me.項番06_被保険者番号 OrElse 10 <> Len(Me.項番06_被保険者番号) Then
            mエラー情報.Add(h & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BR") & " 番号：" & Me.項番06_被保険者番号)
        End If

        If "" = Me.項番09_サービス項目コード AndAlso 99 <> Me.項番07_レコード順次番号 Then
            mエラー情報.Add(h & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " サービス項目コードが未設定")
        End If

        If 0 = Me.項番10_費用単価 AndAlso 99 <> Me.項番07_レコード順次番号 Then
            mエラー情報.Add(h & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 費用単価が未設定")
        End If
        ' A limit above the unit price is flagged only when no public amount is recorded; if any
        ' public amount is present, the pair is accepted.
        If Me.項番10_費用単価 < Me.項番11_負担限度額 AndAlso 0 = Me.項番18_公費1負担額 + Me.項番19_公費2負担額 + Me.項番20_公費3負担額 Then
            mエラー情報.Add(h & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 負担限度額の矛盾： 費用単価=" & Me.項番10_費用単価 & " 負担限度額=" & Me.項番11_負担限度額)
        End If
        If 0 = Me.項番12_日数 AndAlso 99 <> Me.項番07_レコード順次番号 Then
            mエラー情報.Add(h & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 日数が未設定")
        End If
        ' The cost must equal the insurance, user and three public amounts added together, e.g.
        ' 1,445 = 1,000 + 445 + 0 + 0 + 0. On a fresh subtotal record all of these are 0, so the
        ' check passes.
        If Me.項番16_費用額 <> Me.項番17_保険分請求額 + Me.項番21_利用者負担額 + 項番18_公費1負担額 + 項番19_公費2負担額 + 項番20_公費3負担額 Then
            mエラー情報.Add(h & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 費用額の矛盾： 費用額=" & Me.項番16_費用額 & " 合計値=" & Me.項番17_保険分請求額 + Me.項番21_利用者負担額 + 項番18_公費1負担額 + 項番19_公費2負担額 + 項番20_公費3負担額)
        End If

        If "H" = Mid(Me.項番06_被保険者番号, 1, 1) Then
            '生保単独受給者
            If 0 <> Me.項番17_保険分請求額 Then
                mエラー情報.Add(h & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 保険分請求額の矛盾： 生保単独受給者で保険分請求額が０でない " & Me.項番17_保険分請求額)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Produces 33 fields: 01 to 09 in double quotes and the rest as bare zero-padded numbers.
    ''' Placeholder {0} gets an empty string, so the line starts with the first quote. Format pads
    ''' to a minimum width but never cuts a longer value, so a cost of 1234567 prints all seven
    ''' digits.
    ''' </summary>
    Public Function Get伝送出力データ() As String


        Dim sida As String = "{0}""{1}"",""{2}"",""{3}"",""{4}"",""{5}"",""{6}"",""{7}"",""{8}"",""{9}"",{10},{11},{12},{13},{14},{15},{16},{17},{18},{19},{20},{21},{22},{23},{24},{25},{26},{27},{28},{29},{30},{31},{32},{33}"

        Dim k As String
        k = String.Format(sida, "" _
             , Me.項番01_交換情報識別番号 _
             , Me.項番02_レコード種別コード _
             , Me.項番03_サービス提供年月 _
             , Me.項番04_事業所番号 _
             , "00" & Me.項番05_保険者番号 _
             , Me.項番06_被保険者番号 _
             , Format(Me.項番07_レコード順次番号, "00") _
             , Me.項番08_サービス種類コード _
             , Me.項番09_サービス項目コード _
             , Format(Me.項番10_費用単価, "0000") _
             , Format(Me.項番11_負担限度額, "0000") _
             , Format(Me.項番12_日数, "00") _
             , Format(Me.項番13_公費1日数, "00") _
             , Format(Me.項番14_公費2日数, "00") _
             , Format(Me.項番15_公費3日数, "00") _
             , Format(Me.項番16_費用額, "000000") _
             , Format(Me.項番17_保険分請求額, "000000") _
             , Format(Me.項番18_公費1負担額, "000000") _
             , Format(Me.項番19_公費2負担額, "000000") _
             , Format(Me.項番20_公費3負担額, "000000") _
             , Format(Me.項番21_利用者負担額, "00000") _
             , Format(Me.項番22_費用額合計, "000000") _
             , Format(Me.項番23_保険分請求額合計, "000000") _
             , Format(Me.項番24_利用者負担額合計, "00000") _
             , Format(Me.項番25_公費1負担額合計, "000000") _
             , Format(Me.項番26_公費1請求額, "000000") _
             , Format(Me.項番27_公費1本人負担額, "00000") _
             , Format(Me.項番28_公費2負担額合計, "000000") _
             , Format(Me.項番29_公費2請求額, "000000") _
             , Format(Me.項番30_公費2本人負担額, "00000") _
             , Format(Me.項番31_公費3負担額合計, "000000") _
             , Format(Me.項番32_公費3請求額, "000000") _
             , Format(Me.項番33_公費3本人負担額, "00000") _
             )

        Return k

    End Function

End Class
