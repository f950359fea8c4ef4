' Builds a display name and a unit price from a composed service code that can mix paid items,
' extra charges and insured items. The code may be a tab-separated pair: the first part is a group
' count and the last part is a dot-separated list of segments. Each segment is matched by
' substring in a fixed order and either appends to or replaces 合成後の保険サービス名称, and either sets or
' adds to 合成後の単価. Paid items come from cデータ_登録_有料サービス, other charges come from mCashManager's
' master, and a few markers map to fixed labels. Callers set 合成後の保険サービスコード before calling
' Set_name合成後の完全名称by保険外サービスマスタ.
Imports FCLib

Public Class cカラム_付帯サービス
    ''' <summary>
    ''' Input to Set_name合成後の完全名称by保険外サービスマスタ, which reads this field but never changes it.
    ''' </summary>
    Public 合成後の保険サービスコード As String
    ''' <summary>
    ''' This field and 合成後の単価 are the outputs, and both are reset at the start of each call, so a
    ''' second call does not accumulate onto the first.
    ''' </summary>
    Public 合成後の保険サービス名称 As String
    Public 合成後の単価 As Integer
    Public 金額 As Integer
    ''' <summary>
    ''' 1,2,3段階かどうかはここを参照。0,-1は全額自己負担分
    ''' </summary>
    ''' <remarks></remarks>
    Public 特定入所者_第n段階 As Integer

    Public Sub Set_name合成後の完全名称by保険外サービスマスタ()
        Dim For小刻み As String 'ミクロ単位の繰り返し
        Dim [AS]() As String
        ' Integer.MinValue means no group count was given, and only a replaced value adds a "_n"
        ' suffix to paid and master-looked-up names.
        Dim grpN As Integer = Integer.MinValue '有料　個数（サブグルーピング）

        Dim orgKey = 合成後の保険サービスコード

        Const sp = vbTab

        Dim wW() As String
        wW = Split(orgKey, sp)

        Dim baseKey As String
        baseKey = ""

        ' Only a key with a tab carries a leading group count; with no tab, wW has one element and
        ' the whole key becomes baseKey.
        If 1 < wW.Length Then
            grpN = fc.ToInt(wW(0), True)
        End If
        baseKey = wW(wW.Length - 1)

        [AS] = Split(baseKey, ".")

        合成後の保険サービス名称 = ""
        合成後の単価 = 0
        '    1.日常生活上(3)介助_002
        For Each For小刻み In [AS]
            ' Each segment takes the first branch whose marker it contains, so "//" wins over
            ' every other marker, and "30日超" is tested before the broader "超".
            If 0 < InStr(For小刻み, "//") Then

                '有料サービスの時は、マスタから課金名称を引っ張る
                Dim wユーザー追加の有料サービス As cデータ_登録_有料サービス
                wユーザー追加の有料サービス = cデータ_登録_有料サービス.Find(Replace(For小刻み, "//", ""))
                ' A paid service with a billing code appends its name and replaces, rather than
                ' adds to, the unit price.
                If wユーザー追加の有料サービス IsNot Nothing AndAlso "" <> wユーザー追加の有料サービス.課金コード Then

                    '有料サービスを発見
                    合成後の保険サービス名称 = 合成後の保険サービス名称 & wユーザー追加の有料サービス.課金名称 & IIf(Integer.MinValue <> grpN, "_" & grpN, "")

                    'マスタに単価が設定されていない場合、単価0で処理されます。
                    合成後の単価 = wユーザー追加の有料サービス.金額
                ElseIf cデータ_登録_有料サービス.家賃コード = Replace(For小刻み, "//", "") Then
                    ' A segment equal to the rent code replaces the whole name built so far and
                    ' forces the price to 0.
                    wユーザー追加の有料サービス = cデータ_登録_有料サービス.Create家賃データ
                    合成後の保険サービス名称 = wユーザー追加の有料サービス.課金名称 & IIf(Integer.MinValue <> grpN, "_" & grpN, "")
                    合成後の単価 = 0
                End If
            ElseIf 0 < InStr(For小刻み, "30日超") Then
                ' Hyphens and the marker are stripped to get the master code. For "K01_X_002", the
                ' suffix is "_002" (from the last underscore, underscore included) and the code is
                ' "K01" (before the first underscore), so middle parts are dropped.
                Dim w食なら食_居住なら居住コード As String = Replace(Replace(For小刻み, "-", ""), "30日超", "")
                Dim wサブ_食なら食_居住なら居住コード拡張ID As String = ""
                If 0 < InStr(w食なら食_居住なら居住コード, "_") Then
                    wサブ_食なら食_居住なら居住コード拡張ID = Mid(w食なら食_居住なら居住コード, InStrRev(w食なら食_居住なら居住コード, "_"))
                    w食なら食_居住なら居住コード = Mid(w食なら食_居住なら居住コード, 1, InStr(w食なら食_居住なら居住コード, "_") - 1)
                End If

                '有料サービスの時は、マスタから課金名称を引っ張る

                Dim w被保険者_負担額 As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(w食なら食_居住なら居住コード)
                ' Only a master entry with a billing code contributes; its amount is added, so
                ' several segments sum into one unit price, and names are joined with "・".
                If "" <> w被保険者_負担額.課金コード Then
                    If "" <> 合成後の保険サービス名称 Then
                        合成後の保険サービス名称 = 合成後の保険サービス名称 & "・"
                    End If
                    If 0 < InStr(w被保険者_負担額.課金名称, "食") Then
                        '(30日超)を後ろにつけると複数年月の電国連請求らしくなる
                        合成後の保険サービス名称 = 合成後の保険サービス名称 & "食費(30日超)"
                    Else
                        '(30日超)を後ろにつけると複数年月の電国連請求らしくなる
                        合成後の保険サービス名称 = 合成後の保険サービス名称 & (w被保険者_負担額.課金名称 & "(30日超)")
                    End If
                    合成後の保険サービス名称 = 合成後の保険サービス名称 & wサブ_食なら食_居住なら居住コード拡張ID
                    合成後の単価 = 合成後の単価 + w被保険者_負担額.金額
                End If

            ElseIf 0 < InStr(For小刻み, "超") Then
                '                3/31//KUR101PTN0210002    ユニット型中型個室的Ⅰ型（要介護） 
                For小刻み = For小刻み
                ' Outside facility types a "超" segment changes nothing; inside them it replaces
                ' the whole name with a fixed label.
                If fc.Is施設系 Then
                    '30日超だったり、超を超えてたりする場合も含めて、全て超となってる

                    '内部使用の日付またぎ処理と、コードやユーザー名は置かない
                    合成後の保険サービス名称 = "自費での施設利用分"
                End If
            ElseIf 0 < InStr(For小刻み, "社減") Then
                Dim wサブ_食なら食_居住なら居住コード拡張ID As String
                ' The last two characters decide the label: "11" gives 食費 and anything else gives
                ' 居住費.
                wサブ_食なら食_居住なら居住コード拡張ID = IIf("11" = Mid(For小刻み, Len(For小刻み) - 1), "食費", "居住費")
                合成後の保険サービス名称 = wサブ_食なら食_居住なら居住コード拡張ID & " 社会福祉法人軽減分"
            ElseIf 0 < InStr(For小刻み, "介護") Then
                '介護保険　リンク
                '社会福祉法人軽減額1,100/6,500
                'が返ってくる
                'これはわざとの登録なので、アンのままの方がいい。ユーザーのミス登録はもっと複雑だから突然表れる。
                'でも居住と食費は省きたい。

                合成後の保険サービス名称 = Mid(For小刻み, 3)
            ElseIf 0 < InStr(For小刻み, "公本") Then
                合成後の保険サービス名称 = "食費・居住費の公費本人負担分"

            ElseIf 0 < InStr(For小刻み, "特定治療") Then
                '                3/31//KUR101PTN0210002    ユニット型中型個室的Ⅰ型（要介護） 
                合成後の保険サービス名称 = "特定治療"
            ElseIf 0 < InStr(For小刻み, "特別療養費") Then
                '3/31//KUR101PTN0210002    ユニット型中型個室的Ⅰ型（要介護） 
                合成後の保険サービス名称 = "特別療養費"
            ElseIf 0 < InStr(For小刻み, "特別診療費") Then
                '3/31//KUR101PTN0210002    ユニット型中型個室的Ⅰ型（要介護） 
                合成後の保険サービス名称 = "特別診療費"
            Else
                ' Fallback for any other segment. It uses the same underscore split as the "30日超"
                ' branch, but the name keeps the master's 課金名称 plus the group suffix (grpN 3 gives
                ' "名称_3"), followed by the extension.
                Dim w食なら食_居住なら居住キー As String = Replace(Replace(For小刻み, "-", ""), "//", "")
                Dim wサブ_食なら食_居住なら居住コード拡張ID As String = ""
                If 0 < InStr(w食なら食_居住なら居住キー, "_") Then
                    wサブ_食なら食_居住なら居住コード拡張ID = Mid(w食なら食_居住なら居住キー, InStrRev(w食なら食_居住なら居住キー, "_"))
                    w食なら食_居住なら居住キー = Mid(w食なら食_居住なら居住キー, 1, InStr(w食なら食_居住なら居住キー, "_") - 1)
                End If

                '有料サービスの時は、マスタから課金名称を引っ張る
                Dim w被保険者_負担額 As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(w食なら食_居住なら居住キー)
                If "" <> w被保険者_負担額.課金コード Then
                    If "" <> 合成後の保険サービス名称 Then
                        合成後の保険サービス名称 = 合成後の保険サービス名称 & "・"
                    End If
                    合成後の保険サービス名称 = 合成後の保険サービス名称 & w被保険者_負担額.課金名称 & IIf(Integer.MinValue <> grpN, "_" & grpN, "")
                    合成後の保険サービス名称 = 合成後の保険サービス名称 & wサブ_食なら食_居住なら居住コード拡張ID
                    合成後の単価 = 合成後の単価 + w被保険者_負担額.金額
                End If
            End If
        Next
    End Sub
End Class
