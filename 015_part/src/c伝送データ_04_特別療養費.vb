''' <summary>
''' Holds one 04-type record for the 特別療養費 transmission data: either a detail line or, when the
''' record sequence number is 99, a footer that carries only the totals. The constructor fixes the
''' exchange identifier, and Set請求_特別療養費データから fills the remaining fields from billing user data and
''' one cデータ_特別療養費 item. エラーチェック rebuilds the error list, which エラー情報 reads by index. Get伝送出力データ
''' renders the fields as one comma-separated line, and ToString gives a readable summary with a
''' units check.
''' </summary>
Public Class c伝送データ_04_特別療養費
    Public 項番01_交換情報識別番号 As String
    Public 項番02_レコード種別コード As String = "04"
    Public 項番03_サービス提供年月 As Integer
    Public 項番04_事業所番号 As String
    Public 項番05_保険者番号 As String
    Public 項番06_被保険者番号 As String
    Public 項番07_レコード順次番号 As Integer
    Public 項番08_傷病名 As String
    Public 項番09_識別番号 As Integer
    Public 項番10_単位数 As Integer
    Public 項番11_保険回数 As Integer
    Public 項番12_保険サービス単位数 As Integer
    Public 項番13_保険合計単位数 As Integer
    Public 項番14_公費1回数 As Integer
    Public 項番15_公費1サービス単位数 As Integer
    Public 項番16_公費1合計単位数 As Integer
    Public 項番17_公費2回数 As Integer
    Public 項番18_公費2サービス単位数 As Integer
    Public 項番19_公費2合計単位数 As Integer
    Public 項番20_公費3回数 As Integer
    Public 項番21_公費3サービス単位数 As Integer
    Public 項番22_公費3合計単位数 As Integer
    Public 項番23_摘要 As String


    ''' <summary>
    ''' Replaced by a new list on every エラーチェック call and stays empty until the first call.
    ''' </summary>
    Private mエラー情報 As New List(Of String)
    Private m伝送様式_タイプ As FCLib.en.伝送様式_タイプ
    Private mIs予防 As Boolean
    ''' <summary>
    ''' Used only by ToString and never written to the transmission output.
    ''' </summary>
    Private a利用者氏名 As String
    Public Overrides Function ToString() As String
        Dim ret As String = ""
        ret &= a利用者氏名 & " "
        If 項番07_レコード順次番号 = 99 Then
            ret &= "【最終】"
        Else
            ret &= "《明細》"
        End If
        ret &= 項番08_傷病名
        ret &= " " & Format(項番09_識別番号, "00")
        ret &= " " & Format(項番10_単位数, "000") & "×" & Format(項番11_保険回数, "00")
        ret &= "＝" & 項番12_保険サービス単位数
        ' OK when the service units equal units × count, e.g. 120 × 3 = 360; IIf evaluates both
        ' branches before choosing.
        ret &= ":" & IIf(項番12_保険サービス単位数 = 項番10_単位数 * 項番11_保険回数, "OK", "??")
        If 0 < 項番14_公費1回数 Then
            ret &= " 公1 " & Format(項番10_単位数, "000") & "×" & Format(項番14_公費1回数, "00")
            ret &= "＝" & 項番15_公費1サービス単位数
            ret &= ":" & IIf(項番15_公費1サービス単位数 = 項番10_単位数 * 項番14_公費1回数, "OK", "??")
        End If

        If 項番07_レコード順次番号 = 99 Then
            ret &= " ●合計● 保険:" & Format(項番13_保険合計単位数, "0000")
            ret &= " 公費1:" & Format(項番16_公費1合計単位数, "0000")
        End If
        Return ret
    End Function
    ''' <summary>
    ''' Any index outside 0 to Count-1, including negative ones, yields "" instead of throwing.
    ''' </summary>
    Public Function エラー情報(Index As Integer) As String
        If 0 <= Index AndAlso Index < mエラー情報.Count Then
            Return mエラー情報(Index)
        End If
        Return ""
    End Function
    ''' <summary>
    ''' The exchange identifier depends only on the format type and the 予防 flag, with the other two
    ''' arguments fixed to False.
    ''' </summary>
    Public Sub New(ByVal i伝送様式_タイプ As FCLib.en.伝送様式_タイプ, ByVal is予防 As Boolean)
        m伝送様式_タイプ = i伝送様式_タイプ
        mIs予防 = is予防
        項番01_交換情報識別番号 = cV4_データ_様式_共通.Get交換識別番号(m伝送様式_タイプ, is予防, False, False)
    End Sub
    Public ReadOnly Property IsEmpty As Boolean
        Get
            ' A footer record never sets the disease name, so it stays Nothing, which VB compares
            ' equal to "", and the footer therefore reads as empty.
            Return If("" = 項番08_傷病名 AndAlso 0 = 項番09_識別番号, True, False)
        End Get
    End Property

    Public Sub Set請求_特別療養費データから(ByVal i請求利用者データ As cV4_請求_利用者情報, ByVal item As cデータ_特別療養費, ByVal i事業所番号 As String, ByVal iレコード順次番号 As Integer)
        項番03_サービス提供年月 = FCLib.fc.d日付関係.西暦YM_Int(i請求利用者データ.請求年月_月初)
        項番04_事業所番号 = i事業所番号
        項番05_保険者番号 = i請求利用者データ.保険証情報.保険者番号
        項番06_被保険者番号 = i請求利用者データ.保険証情報.被保険者番号
        a利用者氏名 = i請求利用者データ.氏名
        項番07_レコード順次番号 = iレコード順次番号
        ' Footer records take only the three totals from the item, and every detail field keeps
        ' its default.
        If 項番07_レコード順次番号 = 99 Then
            'フッタ情報
            項番13_保険合計単位数 = item._p合計_保険分_単位数X回数
            項番16_公費1合計単位数 = item._p合計_公費1_単位数X回数
            項番19_公費2合計単位数 = item._p合計_公費2_単位数X回数
            項番22_公費3合計単位数 = 0
        Else
            'データ行
            項番08_傷病名 = item.傷病名
            項番09_識別番号 = item.特別療養費_識別番号
            項番10_単位数 = item.単位数または点数
            項番11_保険回数 = item.回数
            項番12_保険サービス単位数 = item._p明細_点数X回数
            項番13_保険合計単位数 = 0
            項番14_公費1回数 = item._p公費1_回数
            項番15_公費1サービス単位数 = item._p明細_公費1_点数X回数
            項番16_公費1合計単位数 = 0
            項番17_公費2回数 = item._p公費2_回数
            項番18_公費2サービス単位数 = item._p明細_公費2_点数X回数
            項番19_公費2合計単位数 = 0
            項番20_公費3回数 = 0
            項番21_公費3サービス単位数 = 0
            項番22_公費3合計単位数 = 0
            ' The summary is split into pieces of up to 50 characters. ReDim Preserve forces
            ' exactly three slots, so ss(1) is Nothing rather than out of range when fewer pieces
            ' come back.
            Dim ss() As String = FCLib.fc.s文字関係.MakeSentence(item.摘要, 50, vbCrLf, False, False)
            ReDim Preserve ss(2)
            項番23_摘要 = ss(1)
            ' For identifier 52, the admission date in yyyyMMdd form replaces the split summary.
            If item.特別療養費_識別番号.Equals(52) Then
                項番23_摘要 = item.入所日.ToString("yyyyMMdd")
            End If

        End If
    End Sub

    ''' <summary>
    ''' Every check appends to the fresh list, so one record can collect several messages.
    ''' </summary>
    Public Sub エラーチェック()
        mエラー情報 = New List(Of String)
        Dim head As String = "【特別療養費】"
        If "" = 項番01_交換情報識別番号 Then mエラー情報.Add(head & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF"))
        If 0 = 項番03_サービス提供年月 Then mエラー情報.Add(head & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " サービス提供年月が未設定")
        If "" = 項番04_事業所番号 Then mエラー情報.Add(head & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("D0") & "事業所番号(項番04)未定義エラー")
        ' Exactly six characters are required here, because output prefixes "00" to give eight.
        If "" = 項番05_保険者番号 OrElse 6 <> Len(項番05_保険者番号) Then mエラー情報.Add(head & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("Q7") & " 番号：" & 項番05_保険者番号)
        If "" = 項番06_被保険者番号 OrElse 10 <> Len(項番06_被保険者番号) Then mエラー情報.Add(head & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BR") & " 番号：" & 項番06_被保険者番号)

        If "" = 項番08_傷病名 Then mエラー情報.Add(head & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 傷病名が未設定")
        If 0 = 項番10_単位数 Then mエラー情報.Add(head & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 単位数が未設定")
        ' A zero insurance count is allowed only when the insured number starts with "H".
        If 0 = 項番11_保険回数 AndAlso "H" <> Mid(項番06_被保険者番号, 1, 1) Then mエラー情報.Add(head & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 保険回数が未設定")
        ' For example, 500 units × 2 must give 1000 service units.
        If 項番12_保険サービス単位数 <> 項番10_単位数 * 項番11_保険回数 Then mエラー情報.Add(head & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " サービス単位数の矛盾： サービス単位数=" & 項番12_保険サービス単位数 & " 単位数×回数=" & 項番10_単位数 * 項番11_保険回数)

        ' Insured numbers starting with "H" must carry zero insurance service units.
        If "H" = Mid(項番06_被保険者番号, 1, 1) Then
            If 0 <> 項番12_保険サービス単位数 Then mエラー情報.Add(head & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 保険分請求額の矛盾： 生保単独受給者で保険分単位数が０でない " & 項番12_保険サービス単位数)
        End If
    End Sub

    Public Function Get伝送出力データ() As String
        ' {0} is filled with "" so the line starts with the quoted identifier; text fields are
        ' quoted and numeric fields are not.
        Dim fmt As String = "{0}""{1}"",""{2}"",""{3}"",""{4}"",""{5}"",""{6}"",""{7}"",""{8}"",""{9}"",{10},{11},{12},{13},{14},{15},{16},{17},{18},{19},{20},{21},{22},""{23}"""
        ' Format pads values with zeros but never truncates them, so 123 under "00" stays "123";
        ' only the disease name and summary are cut to 100 half-width characters.
        Dim ret As String = String.Format(fmt, "", 項番01_交換情報識別番号, 項番02_レコード種別コード, 項番03_サービス提供年月, 項番04_事業所番号,
            "00" & 項番05_保険者番号, 項番06_被保険者番号, Format(項番07_レコード順次番号, "00"),
            FCLib.fc.s文字関係.Mid_半角文字数指定(項番08_傷病名, 100, False),
            Format(項番09_識別番号, "00"),
            Format(項番10_単位数, "0000"),
            Format(項番11_保険回数, "00"),
            Format(項番12_保険サービス単位数, "000000"),
            Format(項番13_保険合計単位数, "00000000"),
            Format(項番14_公費1回数, "00"),
            Format(項番15_公費1サービス単位数, "000000"),
            Format(項番16_公費1合計単位数, "00000000"),
            Format(項番17_公費2回数, "00"),
            Format(項番18_公費2サービス単位数, "000000"),
            Format(項番19_公費2合計単位数, "00000000"),
            Format(項番20_公費3回数, "00"),
            Format(項番21_公費3サービス単位数, "00000"),
            Format(項番22_公費3合計単位数, "00000000"),
            FCLib.fc.s文字関係.Mid_半角文字数指定(項番23_摘要, 100, False)
            )
        Return ret
    End Function


End Class
