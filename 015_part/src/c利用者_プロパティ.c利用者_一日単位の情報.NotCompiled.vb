' Holds a user's per-day add-on and reduction settings as properties whose names encode the
' services they apply to, and decodes that naming. Get短縮サービス種類 turns a service-type code into one
' marker character. f_findサービス種類 then looks for that marker in the part of a property name between
' the "_p加減算_" prefix and the first "〇". Each character in that segment is matched on its own, so
' a name's spelling is data: renaming a property changes which codes match it. The short-term
' rehab property rewrites one stored value on read, so its getter and setter are not symmetric.
Option Strict Off
Option Explicit On

Partial Public Class c利用者_プロパティ
    Partial Public Class c利用者_一日単位の情報

        '「サービス種類」を1文字に短縮します。　結果はStringです
        Public Shared Function Get短縮サービス種類(ByVal shurui) As String
            ' The parameter is untyped, so any value is accepted and converted with ToString at
            ' run time, and Nothing fails there instead of returning. Codes not listed fall
            ' through the Select and give an empty string; for example, "99" gives "".
            Dim wStr As String = ""
            Select Case shurui.ToString

                ' Some pairs of codes map to the two characters of one word, such as 15 and 65 to
                ' 通 and 所, so a name segment like 老健 is matched by both 22 and 25.
                Case "15"     '通所介護
                    wStr = "通" : Return wStr
                Case "65"
                    wStr = "所" : Return wStr
                Case "16"     'リハ
                    wStr = "リ" : Return wStr
                Case "66"
                    wStr = "ハ" : Return wStr
                Case "21"
                    wStr = "生" : Return wStr

                Case "24"
                    wStr = "活" : Return wStr

                Case "22"
                    wStr = "老" : Return wStr

                Case "25"
                    wStr = "健" : Return wStr
                Case "32"
                    wStr = "認" : Return wStr
                Case "37"
                    wStr = "知" : Return wStr
                Case "36"
                    wStr = "地" : Return wStr
                Case "33"   '特定施設
                    wStr = "特" : Return wStr
                Case "35"
                    wStr = "定" : Return wStr
                Case "51"   '福祉
                    wStr = "福" : Return wStr
                Case "54"
                    wStr = "小" : Return wStr
                Case "52"
                    wStr = "保" : Return wStr
                Case "38"   'グループホーム
                    wStr = "グ" : Return wStr
                Case "39"
                    wStr = "ホ" : Return wStr
                Case "27"
                    wStr = "ト" : Return wStr
                Case "28"
                    wStr = "チ" : Return wStr
                ' "2A" and "2B" contain letters, so codes are compared as strings, never as
                ' numbers.
                Case "2A"
                    wStr = "医" : Return wStr
                Case "2B"
                    wStr = "療" : Return wStr
                Case "55"
                    wStr = "院" : Return wStr
            End Select
            Return wStr
        End Function

        '引数のプロパティに検索サービス種類が含まれていれば、検索サービス種類を返します。
        Private Function f_findサービス種類(ByVal iプロパティ名 As String, ByVal i検索_サービス種類 As String) As String
            ' The prefix is six characters long, and that length is used both to test the start of
            ' the name and to find where the service segment begins.
            Dim wKey名 As String = "_p加減算_"

            If wKey名 <> Mid(iプロパティ名, 1, Len(wKey名)) Then
                Return "0"       'このプロパティは加減算項目ではないのでNG
            End If

            ' A name that has the prefix but lacks "〇_" is rejected with "0", the same result as a
            ' failed match.
            If False = (0 < InStr(iプロパティ名, "〇_")) Then
                Return "0"       '加減算項目でも「〇_」が無い　この場合はすべてのサービスが該当するのでNG
            End If

            Dim w利用サービス種類 = Get短縮サービス種類(i検索_サービス種類)
            ' For "_p加減算_福小保院〇_外泊時費用" and code "51", the prefix ends at character 6 and "〇" is at
            ' 11. Mid therefore takes 4 characters from position 7, giving "福小保院", and InStr finds
            ' "福", so "51" is returned. Code "16" gives "リ", which is absent, so the result is
            ' "0".
            If 0 < InStr(Mid(iプロパティ名, Len(wKey名) + 1, InStr(iプロパティ名, "〇") - Len(wKey名) - 1), w利用サービス種類) Then
                ' On success the method returns the code that was passed in, not the marker
                ' character.
                Return i検索_サービス種類   '採用
            End If
            Return "0"       '該当なし
        End Function
        ''' <summary>
        ''' From here on, the characters before 〇 in each name are what f_findサービス種類 matches; 福小保院
        ''' here matches codes 51, 54, 52 and 55.
        ''' </summary>
        Public Property _p加減算_福小保院〇_外泊時費用 As Boolean
        Public Property _p加減算_福小保認知院〇_初期加算 As Boolean
        Public Property yw As Boolean
        Public Property _p加減算_保リハ〇_短期集中リハ加算 As String
            Get
                ' When the stored value converts to 2 through FCLib.fc.ToInt, the getter builds
                ' "3." plus the enum member's name, giving "3.短期集中リハ_3ヶ月以内". Any other stored
                ' value, such as "1", is returned as set. The segment 保リハ matches codes 52, 16 and
                ' 66.
                If FCLib.fc.ToInt(m加減算_短期集中リハ加算, False) = 2 Then
                    Return 3 & "." & c利用者_プロパティ.enum短期集中リハ_加算.短期集中リハ_3ヶ月以内.ToString()
                Else
                    Return m加減算_短期集中リハ加算
                End If
            End Get
            Set(value As String)
                m加減算_短期集中リハ加算 = value
            End Set
        End Property

        ''' <summary>
        ''' The value passes straight through to its backing field; the segment 保リ matches codes 52
        ''' and 16.
        ''' </summary>
        Public Property _p加減算_保リ〇_認知症短期集中リハ加算 As Boolean
            Get
                Return m加減算_認知症短期集中リハ加算
            End Get
            Set(value As Boolean)
                m加減算_認知症短期集中リハ加算 = value
            End Set
        End Property


        Public Property _p加減算_福小保認知生活老健グホ地特定トチ医療院〇_若年性認知症利用者受入加算 As Boolean
        Public Property _p加減算_老医〇_日帰り若年性認知症利用者受入加算 As Boolean
        Public Property _p加減算_福保老健小生活認知医療院〇_認知症専門ケア加算 As String
        Public Property _p加減算_地特定〇_認知症専門ケア加算 As String
        Public Property _p加減算_保老〇_認知症ケア加算 As Boolean
        Public Property _p加減算_保〇_認知症情報提供加算 As Boolean
        Public Property _p加減算_福小〇_在宅入所相互利用加算 As Boolean
        Public Property _p加減算_保〇_退所前後訪問指導加算 As Boolean
        Public Property _p加減算_小〇_退所前後訪問相談援助加算 As Boolean
        Public Property _p加減算_福〇_退所前訪問相談援助加算 As Boolean
        Public Property _p加減算_福〇_退所後訪問相談援助加算 As Boolean
        Public Property _p加減算_保院〇_退所時指導加算 As Boolean
        Public Property _p加減算_福小〇_退所時相談援助加算 As Boolean
        Public Property _p加減算_認知〇_退居時相談援助加算 As Boolean
        Public Property _p加減算_保院〇_老人訪問看護指示加算 As Boolean
        Public Property _p加減算_福小保i院〇_退所前連携加算 As Boolean
        Public Property _p加減算_保院〇_退所時情報提供加算 As Boolean
        Public Property _p加減算_保老健院〇_緊急時治療管理 As Boolean
        Public Property _p加減算_保〇_ターミナルケア加算 As String
        Public Property _p加減算_福小認地特〇_看取り介護加算 As String
        Public Property _p加減算_保〇_所定疾患施設療養費 As Boolean
        Public Property _p加減算_保〇_地域連携診療計画情報提供加算 As Boolean
        Public Property _p加減算_保〇_入所前後訪問指導加算 As String
        Public Property _p加減算_老〇_重度療養管理加算 As String
        Public Property _p加減算_福小保院〇_口腔衛生管理加算 As Boolean
        Public Property _p加減算_福小保院〇_栄養マネジメント加算 As Boolean
        Public Property _p加減算_老健リ〇_個別リハビリ加算 As Boolean
        Public Property _p加減算_福保小生活老健認知グホ医療院〇_認知症緊急対応加算 As Boolean
        Public Property _p加減算_生活老健医療〇_送迎加算 As String
        Public Property _p加減算_生老〇_緊急短期入所加算 As Boolean
        Public Property _p加減算_生〇_在宅中重度者受入加算１ As Boolean
        Public Property _p加減算_生〇_在宅中重度者受入加算２ As Boolean
        Public Property _p加減算_生〇_在宅中重度者受入加算３ As Boolean
        Public Property _p加減算_生〇_在宅中重度者受入加算４ As Boolean
        Public Property _p加減算_福小地特定〇_個別機能訓練加算 As Boolean
        Public Property _p加減算_地特定〇_医療機関連携加算 As Boolean
        Public Property _p加減算_生老医〇_緊急短期入所受入加算 As Boolean
        Public Property _p加減算_生活〇_個別機能訓練加算 As Boolean
        Public Property _p加減算_生活〇_医療連携強化加算 As Boolean
        Public Property _p加減算_生活〇_長期利用減算 As Boolean
        ''' <summary>
        ''' Text after 〇_, such as 体制, plays no part in matching; only the segment before 〇 is read.
        ''' </summary>
        Public Property _p加減算_保老健〇_体制_在宅復帰在宅療養支援機能加算 As String
        Public Property _p加減算_福小保生活老健認知地特定グホトチ医療院〇_体制_介護職員処遇改善加算 As String
        Public Property _p加減算_福小保生活老健認知グホ医療院〇_体制_夜間勤務条件減算 As Boolean
        Public Property _p加減算_福小保生活老健医療院〇_体制_ユニットケア体制未整備減算 As Boolean
        Public Property _p加減算_福小保生活老健認知地特定グホトチ医療院〇_体制_職員欠員または定員超過 As String
        Public Property _p加減算_福小保生老健〇_体制_夜勤職員配置加算 As Boolean
        Public Property _p加減算_保老健〇_体制_療養体制維持特別加算Ⅰ As Boolean
        Public Property _p加減算_保老健〇_体制_療養体制維持特別加算Ⅱ As Boolean
        Public Property _p加減算_福小保認知地特定院〇_体制_身体拘束廃止未実施減算 As Boolean
        Public Property _p加減算_福小保生活老健認知地特定グホトチ医療院〇_体制_サービス提供体制加算 As String
        Public Property _p加減算_福小〇_体制_準ユニットケア加算 As Boolean
        Public Property _p加減算_福小〇_体制_常勤医師配置加算 As Boolean
        Public Property _p加減算_福小〇_体制_日常生活継続支援加算 As Boolean
        Public Property _p加減算_福小〇_体制_精神科医療養指導加算 As Boolean
        Public Property _p加減算_福小〇_体制_障害者生活支援体制加算 As Boolean
        Public Property _p加減算_認知グホ〇_体制_夜間支援体制加算 As String
        Public Property _p加減算_生活〇_体制_機能訓練体制加算 As Boolean
        ''' <summary>
        ''' The segment 認グ matches only codes 32 and 38, fewer than the 認知グホ names above, which also
        ''' match 37 and 39.
        ''' </summary>
        Public Property _p加減算_認グ〇_体制_医療連携体制加算 As String
        Public Property _p加減算_福小〇_体制_看護体制加算Ⅰ As Boolean
        Public Property _p加減算_福小〇_体制_看護体制加算Ⅱ As Boolean
        Public Property _p加減算_生〇_体制_看護体制加算Ⅰ又はⅢ As Boolean
        Public Property _p加減算_生〇_体制_看護体制加算Ⅱ又はⅣ As Boolean
        Public Property _p加減算_小〇_体制_小規模拠点集合施設加算 As Boolean
        Public Property _p加減算_福小保院〇_体制みなし_口腔衛生管理体制加算 As Boolean
        Public Property _p加減算_福小保院〇_体制みなし_在宅復帰支援機能加算 As String
        Public Property _p加減算_地特トチ〇_体制_夜間看護体制加算 As Boolean
        Public Property _p加減算_生活〇_体制_共生型サービス As Boolean
        Public Property _p加減算_生活〇_体制_生活相談員配置等加算 As Boolean
        Public Property _p加減算_地特〇_体制_入居継続支援加算 As Boolean
        Public Property _p加減算_福小生活認知地特定グホトチ〇_生活機能向上連携加算 As Boolean
        Public Property _p加減算_福小保院〇_低栄養リスク改善加算 As Boolean

    End Class
End Class
