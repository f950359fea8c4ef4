' Gives the rest of the program typed access to settings kept in two INI files through
' FCLib.PropIni. firstCare.ini holds care-plan coefficients, print options, Debug-section switches
' and free-text values, and color.ini holds colors per service kind. Most getters read the file on
' every access and fall back to a fixed default when a key is empty or unusable, while setters
' write the value straight back as text; the only in-memory state is the name array filled by
' 職務リスト. Color lookups first fold a service-kind code into a color.ini section name with
' getServiceSyuruiName, then convert that section's entry with PropIni.ToRGB. Edition and office
' checks combine fc edition flags, m認証 licence flags, the authenticated office number from PropDB
' and Debug keys.
Option Strict Off
Option Explicit On
Imports FCLib
Module PropIni_

    ''' <summary>
    ''' Full-time-equivalent hours per week for 居宅介護支援. An empty or non-numeric entry yields 40;
    ''' otherwise Val parses the text, so an entry of 37.5 returns 37.5.
    ''' </summary>
    Public Property 週当たりの常勤換算時間数() As Double
        Get
            Dim sValue As String

            sValue = FCLib.PropIni.GetString("居宅介護支援", "週当たりの常勤換算時間数", "firstCare.ini")
            If "" = sValue OrElse Not fc.s文字関係.Is数値(sValue, True, True) Then
                Return 40
            End If

            Return Val(sValue)
        End Get
        Set(value As Double)
            Dim sValue As String

            ' Option Strict Off lets the Double convert to String implicitly before it is written
            ' back.
            sValue = value

            FCLib.PropIni.SetString("居宅介護支援", "週当たりの常勤換算時間数", sValue, "firstCare.ini")
        End Set
    End Property

    ''' <summary>
    ''' An empty or non-numeric entry yields 50; otherwise fc.ToInt converts the text.
    ''' </summary>
    Public Property 係数_全要支援() As Integer
        Get
            Dim sValue As String

            sValue = FCLib.PropIni.GetString("居宅介護支援", "全要支援の係数", "firstCare.ini")
            If "" = sValue OrElse Not fc.s文字関係.Is数値(sValue, True, True) Then
                Return 50
            End If

            Return fc.ToInt(sValue)

        End Get
        Set(value As Integer)
            Dim sValue As String

            sValue = value

            FCLib.PropIni.SetString("居宅介護支援", "全要支援の係数", sValue, "firstCare.ini")
        End Set
    End Property

    ''' <summary>
    ''' Same read rule as 係数_全要支援, but the fallback is 20.
    ''' </summary>
    Public Property 係数_暫定_要介護() As Integer
        Get
            Dim sValue As String

            sValue = FCLib.PropIni.GetString("居宅介護支援", "暫定要介護の係数", "firstCare.ini")
            If "" = sValue OrElse Not fc.s文字関係.Is数値(sValue, True, True) Then
                Return 20
            End If

            Return fc.ToInt(sValue)

        End Get
        Set(value As Integer)
            Dim sValue As String

            sValue = value

            FCLib.PropIni.SetString("居宅介護支援", "暫定要介護の係数", sValue, "firstCare.ini")
        End Set
    End Property

    ''' <summary>
    ''' Same read rule again, with a fallback of 10.
    ''' </summary>
    Public Property 係数_暫定_要支援() As Integer
        Get
            Dim sValue As String

            sValue = FCLib.PropIni.GetString("居宅介護支援", "暫定要支援の係数", "firstCare.ini")
            If "" = sValue OrElse Not fc.s文字関係.Is数値(sValue, True, True) Then
                Return 10
            End If

            Return fc.ToInt(sValue)
        End Get
        Set(value As Integer)
            Dim sValue As String

            sValue = value

            FCLib.PropIni.SetString("居宅介護支援", "暫定要支援の係数", sValue, "firstCare.ini")
        End Set
    End Property

    ''' <summary>
    ''' Maps a service-kind code to the suffix of its color.ini section, folding related codes onto
    ''' one shared name. For example, 62 maps to 12_訪問入浴 and 74 maps to 15_通所介護. Any code not listed
    ''' maps to 99_その他. The parameter is untyped, so an Integer 11 and the String "11" both match
    ''' via ToString. Codes containing letters, such as 2A, can only come in as strings.
    ''' </summary>
    Private Function getServiceSyuruiName(serviceSyurui) As String
        Dim sServiceName As String

        sServiceName = serviceSyurui.ToString

        Select Case sServiceName

            Case "11", "61", "71"
                Return "11_訪問介護"
            Case "12", "62"
                Return "12_訪問入浴"
            Case "13", "63"
                Return "13_訪問看護"
            Case "14", "64"
                Return "14_訪問リハ"
            Case "15", "65", "72", "74"
                Return "15_通所介護"
            Case "16", "66"
                Return "16_通所リハ"
            Case "17", "67"
                Return "17_用具貸与"
            Case "21", "24"
                Return "21_短期生活"
            Case "22", "25"
                Return "22_短期老健"
            Case "23", "26"
                Return "23_短期医療"
            Case "2A", "2B"
                Return "2A_短期医療院"
            Case "31", "34"
                Return "31_療養指導"
            Case "32", "37"
                Return "32_認知症GH"
            Case "33", "35", "36"
                Return "33_特定施設"
            Case "38", "39", "27", "28"
                Return "38_GH短期"
            Case "43", "46"
                Return "43_サービス計画"
            Case "51", "54"
                Return "51_老人福祉施設"
            Case "52"
                Return "52_老人保健施設"
            Case "55"
                Return "55_介護医療院"

            Case "73", "75"
                Return "73_小規模多機能"

            Case Else
                Return "99_その他"

        End Select

    End Function


    Public Function SS_FaceColor(serviceSyurui As Object, Optional ByVal 透明度 As en.定義_透明度 = 255) As System.Drawing.Color

        Dim sKey As String
        Dim sValue As String

        ' The code equal to fc.特養版_サービス種類 is rewritten to "51" so it uses the 51_老人福祉施設 section.
        ' The comparison is by ToString, so a numeric or textual code matches alike.
        If serviceSyurui.ToString = fc.特養版_サービス種類.ToString Then
            serviceSyurui = "51"
        End If

        ' For code "62" the section becomes サービス種類_12_訪問入浴. An unknown code lands in
        ' サービス種類_99_その他.
        sKey = "サービス種類_" & getServiceSyuruiName(serviceSyurui)

        sValue = FCLib.PropIni.GetString(sKey, "表面色", "color.ini")

        ' The stored 表面色 text and the alpha 透明度 go to ToRGB. 透明度 defaults to 255 when the caller
        ' omits it.
        Return FCLib.PropIni.ToRGB(sValue, 透明度)

    End Function
    ''' <summary>
    ''' Same lookup as SS_FaceColor, but reads the 明影色 entry of the section.
    ''' </summary>
    Public Function SS_BrightShadowColor(serviceSyurui As Object, Optional ByVal 透明度 As en.定義_透明度 = 255) As System.Drawing.Color

        Dim sKey As String
        Dim sValue As String

        If serviceSyurui.ToString = fc.特養版_サービス種類.ToString Then
            serviceSyurui = "51"
        End If

        sKey = "サービス種類_" & getServiceSyuruiName(serviceSyurui)

        sValue = FCLib.PropIni.GetString(sKey, "明影色", "color.ini")

        Return FCLib.PropIni.ToRGB(sValue, 透明度)

    End Function

    ''' <summary>
    ''' Same lookup as SS_FaceColor, but reads the 暗影色 entry.
    ''' </summary>
    Public Function SS_DarkShadowColor(serviceSyurui As Object, Optional ByVal 透明度 As en.定義_透明度 = 255) As System.Drawing.Color

        Dim sKey As String
        Dim sValue As String

        If serviceSyurui.ToString = fc.特養版_サービス種類.ToString Then
            serviceSyurui = "51"
        End If

        sKey = "サービス種類_" & getServiceSyuruiName(serviceSyurui)

        sValue = FCLib.PropIni.GetString(sKey, "暗影色", "color.ini")

        Return FCLib.PropIni.ToRGB(sValue, 透明度)

    End Function

    ''' <summary>
    ''' Same lookup as SS_FaceColor, but reads the 文字色1 entry.
    ''' </summary>
    Public Function SS_Text1Color(serviceSyurui As Object, Optional ByVal 透明度 As en.定義_透明度 = 255) As System.Drawing.Color

        Dim sKey As String
        Dim sValue As String

        If serviceSyurui.ToString = fc.特養版_サービス種類.ToString Then
            serviceSyurui = "51"
        End If

        sKey = "サービス種類_" & getServiceSyuruiName(serviceSyurui)

        sValue = FCLib.PropIni.GetString(sKey, "文字色1", "color.ini")

        Return FCLib.PropIni.ToRGB(sValue, 透明度)

    End Function
    ''' <summary>
    ''' Unlike the others, the alpha parameter is a plain Integer rather than en.定義_透明度. The entry
    ''' read is 文字色2.
    ''' </summary>
    Public Function SS_Text2Color(serviceSyurui As Object, Optional ByVal 透明度 As Integer = 255) As System.Drawing.Color

        Dim sKey As String
        Dim sValue As String

        If serviceSyurui.ToString = fc.特養版_サービス種類.ToString Then
            serviceSyurui = "51"
        End If

        sKey = "サービス種類_" & getServiceSyuruiName(serviceSyurui)

        sValue = FCLib.PropIni.GetString(sKey, "文字色2", "color.ini")

        Return FCLib.PropIni.ToRGB(sValue, 透明度)

    End Function
    ''' <summary>
    ''' Returns the face color moved halfway toward white, always fully opaque. SS_FaceColor is
    ''' called once per channel, so color.ini is read three times.
    ''' </summary>
    Public Function SS_FaceColorの薄くした色(iサービス種類) As System.Drawing.Color
        Dim r, g, b As Byte

        r = SS_FaceColor(iサービス種類, 255).R
        g = SS_FaceColor(iサービス種類, 255).G
        b = SS_FaceColor(iサービス種類, 255).B

        ' Halving toward white would leave pure white unchanged, so white gets a fixed light grey
        ' of 243 per channel instead.
        If &HFF = r AndAlso &HFF = g AndAlso &HFF = b Then
            Return Color.FromArgb(&HF3, &HF3, &HF3)
        End If

        ' Each channel becomes c + (255 − c)/2, with CInt rounding half to even. For r = 100: (255
        ' − 100)/2 = 77.5, which rounds to 78, giving 178. For r = 0 the result is 128.
        Return Color.FromArgb(CInt((255 - r) / 2) + r, CInt((255 - g) / 2) + g, CInt((255 - b) / 2) + b)

    End Function

    ''' <summary>
    ''' Fixed text returned as is; nothing is read from the INI files.
    ''' </summary>
    Public ReadOnly Property FAX連絡票_FAX() As String
        Get
            Return "000-000-0000"

        End Get
    End Property

#Region " 職務リスト "

    ''' <summary>
    ''' Names of the staff behind each entry of the last array returned by 職務リスト, kept at the same
    ''' index. 職務_氏名リスト hands this array out.
    ''' </summary>
    Private m職務_氏名List() As String

    ''' <summary>
    ''' Builds the job-type list from the eight 判定会メンバー_職種別 slots of the cached initial-value
    ''' record. It refills m職務_氏名List in the same pass, so index i of both arrays refers to the same
    ''' staff member. Slots that are empty, or whose staff lookup has no SyokuinCode, are skipped.
    ''' The result can therefore hold zero to eight entries.
    ''' </summary>
    Public ReadOnly Property 職務リスト() As String()
        Get
            Dim a(-1) As String
            Dim s As String
            Dim v As cデータ_ログイン
            Dim d As cデータ_登録_初期値情報

            ' Clearing first makes the name array empty rather than Nothing. It also drops names
            ' left over from an earlier call.
            ReDim m職務_氏名List(-1)

            d = mCashManager.m初期値情報

            For Each s In New String() _
                {d.判定会メンバー_職種別1 _
                , d.判定会メンバー_職種別2 _
                , d.判定会メンバー_職種別3 _
                , d.判定会メンバー_職種別4 _
                , d.判定会メンバー_職種別5 _
                , d.判定会メンバー_職種別6 _
                , d.判定会メンバー_職種別7 _
                , d.判定会メンバー_職種別8 _
                }

                If "" = s Then Continue For

                ' The slot value is used as the key for the staff lookup in mCashManager.
                v = mCashManager.Get職員情報(s)

                If "" = v.SyokuinCode Then
                Else

                    ' Both arrays grow by one and use UBound(a) as the index, which keeps each
                    ' name aligned with its job type.
                    ReDim Preserve a(UBound(a) + 1)
                    a(UBound(a)) = v.職種(True)
                    ReDim Preserve m職務_氏名List(UBound(a))
                    m職務_氏名List(UBound(a)) = v.氏名

                End If

            Next

            d = Nothing

            Return a

        End Get
    End Property
    ''' <summary>
    ''' If 職務リスト has never run, the field is Nothing, so it is called once just to fill the names.
    ''' Later reads return whatever the most recent 職務リスト call left, without rebuilding it.
    ''' </summary>
    Public ReadOnly Property 職務_氏名リスト() As String()
        Get
            If m職務_氏名List Is Nothing Then
                Dim s() As String
                s = 職務リスト()
            End If
            職務_氏名リスト = m職務_氏名List
        End Get
    End Property

    ''' <summary>
    ''' Reads keys 0, 1, 2 and so on from the 職務 section. It stops at the first empty key or after
    ''' key 99, so at most 100 entries come back. A gap ends the list, and later keys are ignored.
    ''' With no key 0 the result is an empty array.
    ''' </summary>
    Public ReadOnly Property 職務_初期定義リスト() As String()
        Get
            Dim aRtn(-1) As String
            Dim i As Integer

            i = 0
            Do
                ' The Integer i is passed as the key name. Each present key is read twice: once
                ' for this test and once for the value.
                If "" = FCLib.PropIni.GetString("職務", i, "firstCare.ini") Then
                    Exit Do
                End If

                ReDim Preserve aRtn(i)
                aRtn(i) = FCLib.PropIni.GetString("職務", i, "firstCare.ini")

                i = i + 1
            Loop While i <= 99

            Return aRtn

        End Get
    End Property

#End Region


    ''' <summary>
    ''' 食事管理と水分摂取管理表示
    ''' </summary>
    Public ReadOnly Property IsDebug_食事と水分摂取タブ表示() As Boolean
        Get
            ' Shown only for the professional 生活介護 mode or the 老健, 特養 and 介護医療院 editions. The
            ' Integer results 0 and 1 convert to False and True.
            If Not IsDebug_生活介護版_プロフェッショナル版 AndAlso Not fc.Is老健版 AndAlso Not fc.Is特養版 AndAlso Not fc.Is介護医療院版 Then
                Return 0
            End If

            Return 1

        End Get
    End Property
    ''' <summary>
    ''' バイタル管理タブ表示
    ''' </summary>
    Public ReadOnly Property IsDebug_バイタル管理タブ表示() As Boolean
        Get
            ' Same condition as the meal and fluid tab, so both tabs appear or hide together.
            If Not IsDebug_生活介護版_プロフェッショナル版 AndAlso Not fc.Is老健版 AndAlso Not fc.Is特養版 AndAlso Not fc.Is介護医療院版 Then
                Return 0
            End If

            Return 1
        End Get
    End Property

    ''' <summary>
    ''' True for the professional 生活介護 mode or the 老健, 特養 and 介護医療院 editions. In every other case
    ''' the getter ends without Return and yields the Boolean default, False.
    ''' </summary>
    Public ReadOnly Property IsDebug_外出外泊管理タブ表示() As Boolean
        Get
            If IsDebug_生活介護版_プロフェッショナル版 Then
                Return True
            End If

            If fc.Is老健版 OrElse fc.Is特養版 OrElse fc.Is介護医療院版 Then
                Return True
            End If

        End Get
    End Property

    ''' <summary>
    ''' 実績管理_居住利用メニュー
    ''' </summary>
    Public ReadOnly Property IsDebug_実績管理_居住利用() As Boolean
        Get
            ' The three facility editions always get the menu, whatever the Debug key says.
            If fc.Is老健版 OrElse fc.Is特養版 OrElse fc.Is介護医療院版 Then
                Return True
            End If

            If IsDebug_生活介護版_プロフェッショナル版 Then
                Return True
            End If

            ' A non-empty Debug key enables the menu only in the 生活介護 edition. If the key is set
            ' but the edition differs, the getter falls through and returns the default False.
            If Not "" = PropIni.GetString("Debug", "実績管理_居住利用", "firstCare.ini") Then
                If fc.Is生活介護版 Then
                    Return True
                End If
            Else
                Return False
            End If


        End Get
    End Property

    ''' <summary>
    ''' True in two cases. The first is a non-empty Debug key combined with the 生活介護 edition. The
    ''' second is a licence for the GH or 特定施設 variant combined with the wide edition. The licence
    ''' check runs last, so it can return True even when the Debug key is absent.
    ''' </summary>
    Public ReadOnly Property IsDebug_生活介護版_プロフェッショナル版() As Boolean
        Get
            Dim bRet As Boolean

            If Not "" = PropIni.GetString("Debug", "生活介護版_プロフェッショナル版", "firstCare.ini") Then
                If fc.Is生活介護版 Then
                    bRet = True
                End If
            Else
                bRet = False
            End If

            If m認証.Is認証_生活介護版_GH OrElse m認証.Is認証_生活介護版_特定施設 Then
                If fc.Is生活介護_ワイド版 Then
                    Return True
                End If
            End If

            Return bRet

        End Get

    End Property

    Public ReadOnly Property IsDebug_口座振替() As Boolean
        Get
            ' No INI read here; the value comes straight from the receivables licence flag in m認証.
            Return m認証.Is売掛金入金管理

        End Get
    End Property
    Public ReadOnly Property Isミモザ藤沢_ショートステイ() As Boolean
        Get
            ' Requires both a non-empty own-office entry for service kind 21 in the
            ' licence-filtered list and an exact match of the authenticated office number against
            ' one fixed value.
            Return "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(21) AndAlso "1472203692" = PropDB.FC_認証時の事業所番号
        End Get
    End Property
    Public ReadOnly Property Isあさひ荘_老健or特養() As Boolean
        Get

            ' Trial mode started from the trial button always disables this facility-specific
            ' behaviour. Otherwise the decision falls to the office-number check that follows.
            If fc.Is体験版ボタン押下による体験版モード Then
                Return False
            End If

            Return Is認証時の事業所番号_renvomex_老健or特養

        End Get
    End Property
    Public ReadOnly Property Is認証時の事業所番号_renvomex_老健or特養() As Boolean
        Get
            ' True when the authenticated office number equals either of two fixed values. Unlike
            ' its caller, it does not look at trial mode.
            Return "1252780096" = PropDB.FC_認証時の事業所番号 _
                OrElse "1270800350" = PropDB.FC_認証時の事業所番号
        End Get
    End Property
    Public ReadOnly Property Is銀の舟_老健() As Boolean
        Get
            ' Trial mode returns False before the office number is compared.
            If fc.Is体験版ボタン押下による体験版モード Then
                Return False
            End If

            Return "1453280146" = PropDB.FC_認証時の事業所番号
        End Get
    End Property

    Public ReadOnly Property IsDebug_銀の舟さま集計ボタン表示() As Boolean
        Get
            ' Either the facility check above or any non-empty Debug key shows the button. A Debug
            ' key can enable it even in trial mode.
            Return Is銀の舟_老健 OrElse Not "" = PropIni.GetString("Debug", "_銀の舟さま集計ボタン表示", "firstCare.ini")
        End Get
    End Property
    Public ReadOnly Property Isアソカ園_特養() As Boolean
        Get

            ' A matching debug mode name forces True before trial mode is checked. The name is the
            ' one returned by IsDebug_特養_事業所毎のモード.
            If "valtatra" = IsDebug_特養_事業所毎のモード Then
                Return True
            End If

            If fc.Is体験版ボタン押下による体験版モード Then
                Return False
            End If
            ' Outside trial mode, any 特養 edition counts unless the two-office check of
            ' Isあさひ荘_老健or特養 holds.
            Return fc.Is特養版 AndAlso Not Isあさひ荘_老健or特養

        End Get
    End Property
    Public ReadOnly Property Isdorribex_特養() As Boolean
        Get
            ' Same order as the previous property: debug mode name first, then trial mode, then an
            ' exact office-number match.
            If "dorribex" = IsDebug_特養_事業所毎のモード Then
                Return True
            End If

            If fc.Is体験版ボタン押下による体験版モード Then
                Return False
            End If

            Return "1471904670" = PropDB.FC_認証時の事業所番号
        End Get
    End Property
    Public ReadOnly Property IsDebug_特養_事業所毎のモード() As String
        Get
            ' Raw text of the Debug key. An empty value matches neither name tested above.
            Return PropIni.GetString("Debug", "特養_事業所毎のモード_名称", "firstCare.ini")
        End Get
    End Property

    Public Property 印刷オプション_利用者請求_領収日を印字する() As String
        Get
            ' Free text passed through unchanged in both directions; no default is applied.
            Return FCLib.PropIni.GetString("印刷オプション", "利用者請求_領収日を印字する", "firstCare.ini")
        End Get
        Set(value As String)
            FCLib.PropIni.SetString("印刷オプション", "利用者請求_領収日を印字する", value, "firstCare.ini")
        End Set
    End Property
    ''' <summary>
    ''' Flags in this group are stored as "1" or an empty string. Only "1" reads as True, so a
    ''' missing key and a saved False look the same.
    ''' </summary>
    Public Property 印刷オプション_利用者請求_窓付き封筒対応() As Boolean
        Get
            Return "1" = FCLib.PropIni.GetString("印刷オプション", "利用者請求_窓付き封筒対応", "firstCare.ini")
        End Get
        Set(value As Boolean)
            FCLib.PropIni.SetString("印刷オプション", "利用者請求_窓付き封筒対応", IIf(value, "1", ""), "firstCare.ini")
        End Set
    End Property
    Public Property 印刷オプション_利用者請求_窓付き封筒_窓内に利用者名を印字() As Boolean
        Get
            Return "1" = FCLib.PropIni.GetString("印刷オプション", "利用者請求_窓付き封筒_窓内に利用者名を印字", "firstCare.ini")
        End Get
        Set(value As Boolean)
            FCLib.PropIni.SetString("印刷オプション", "利用者請求_窓付き封筒_窓内に利用者名を印字", IIf(value, "1", ""), "firstCare.ini")
        End Set
    End Property
    Public Property 印刷オプション_利用者請求_備考に食費の内訳を印字() As Boolean
        Get
            Return "1" = FCLib.PropIni.GetString("印刷オプション", "利用者請求_備考に食費の内訳を印字", "firstCare.ini")
        End Get
        Set(value As Boolean)
            FCLib.PropIni.SetString("印刷オプション", "利用者請求_備考に食費の内訳を印字", IIf(value, "1", ""), "firstCare.ini")
        End Set
    End Property
    Public Property 印刷オプション_利用者請求_備考に食数表示を追加() As Boolean
        Get
            Return "1" = FCLib.PropIni.GetString("印刷オプション", "利用者請求_備考に食数表示を追加", "firstCare.ini")
        End Get
        Set(value As Boolean)
            FCLib.PropIni.SetString("印刷オプション", "利用者請求_備考に食数表示を追加", IIf(value, "1", ""), "firstCare.ini")
        End Set
    End Property

    Public Property クラウドサービスの利用確認() As String
        Get
            Dim s As String
            ' Free text with no default; an absent key returns whatever PropIni.GetString gives
            ' for it.
            s = FCLib.PropIni.GetString("認証ダイアログ", "クラウドサービスの利用確認", "firstCare.ini")
            Return s
        End Get
        Set(value As String)
            FCLib.PropIni.SetString("認証ダイアログ", "クラウドサービスの利用確認", value, "firstCare.ini")
        End Set
    End Property
    ''' <summary>
    ''' 利用提供票別表（兼　認定状況一覧表）
    ''' </summary>
    Public Property PrintOption利用提供票別表_一括印刷ソート順_ケアマネ() As Boolean
        Get

            ' Only the exact text "1" counts as True.
            Return "1" = FCLib.PropIni.GetString("印刷オプション", "利用提供票別表_一括印刷ソート順_ケアマネ", "firstCare.ini")

        End Get
        Set(ByVal value As Boolean)

            Dim sValue As String

            ' IIf returns Object; Option Strict Off converts it to String.
            sValue = IIf(value, "1", "")

            FCLib.PropIni.SetString("印刷オプション", "利用提供票別表_一括印刷ソート順_ケアマネ", sValue, "firstCare.ini")

        End Set
    End Property
    Public Property PrintOption利用提供票別表_一括印刷ソート順_氏名Or被保険者番号() As en.印刷_ソート順
        Get

            ' Only a stored 2 selects 被保険者番号順. Any other number, including whatever GetInt yields
            ' for a missing key, selects 氏名順.
            Dim a As Integer = FCLib.PropIni.GetInt("印刷オプション", "利用提供票別表_一括印刷ソート順", "firstCare.ini")

            If a = 2 Then
                Return en.印刷_ソート順.被保険者番号順
            Else
                Return en.印刷_ソート順.氏名順
            End If

        End Get
        Set(ByVal value As en.印刷_ソート順)

            ' Writes the enum's underlying number as decimal text. The getter recognises only the
            ' number 2.
            FCLib.PropIni.SetString("印刷オプション", "利用提供票別表_一括印刷ソート順", (CInt(value)).ToString, "firstCare.ini")

        End Set
    End Property

    Public Property PrintOption利用提供票別表_支援事業所ごと() As Boolean
        Get

            ' Same "1" or empty storage as the flag above.
            Return "1" = FCLib.PropIni.GetString("印刷オプション", "利用提供票別表_支援事業所ごと", "firstCare.ini")

        End Get
        Set(ByVal value As Boolean)

            Dim sValue As String

            sValue = IIf(value, "1", "")

            FCLib.PropIni.SetString("印刷オプション", "利用提供票別表_支援事業所ごと", sValue, "firstCare.ini")

        End Set
    End Property
    Public Property PrintOption利用提供票別表_作成日を印刷しない() As Boolean
        Get

            ' Same "1" or empty storage; only "1" reads as True.
            Return "1" = FCLib.PropIni.GetString("印刷オプション", "利用提供票別表_作成日を印刷しない", "firstCare.ini")

        End Get
        Set(value As Boolean)

            Dim sValue As String

            sValue = IIf(value, "1", "")

            FCLib.PropIni.SetString("印刷オプション", "利用提供票別表_作成日を印刷しない", sValue, "firstCare.ini")

        End Set
    End Property


    Public Property Ini_並び順() As String
        Get
            Dim s As String
            ' Free-text sort setting for room reservations, returned unchanged.
            s = FCLib.PropIni.GetString("部屋予約", "並び順", "firstCare.ini")
            Return s
        End Get
        Set(value As String)
            FCLib.PropIni.SetString("部屋予約", "並び順", value, "firstCare.ini")
        End Set
    End Property

    Public ReadOnly Property 各種登録情報_ViNurseEnabled() As Boolean
        Get
            Dim s = FCLib.PropIni.GetString("各種登録情報", "ViNurseEnabled", "firstCare.ini")
            '1 = やりとり可
            Return "1" = s
        End Get
    End Property

    ''' <summary>
    ''' Flags from here on are stored as "1" or "0". "1" reads True and "0" reads False. Anything
    ''' else, such as a missing key, falls to a per-property default, which here is False.
    ''' </summary>
    Public Property 印刷オプション_宛名ラベル_無効の利用者も出力する() As Boolean
        Get

            If "1" = FCLib.PropIni.GetString("印刷オプション", "宛名ラベル_無効の利用者も出力する", "firstCare.ini") Then
                Return True
            ElseIf "0" = FCLib.PropIni.GetString("印刷オプション", "宛名ラベル_無効の利用者も出力する", "firstCare.ini") Then
                Return False
            End If

            Return False

        End Get
        Set(value As Boolean)

            FCLib.PropIni.SetString("印刷オプション", "宛名ラベル_無効の利用者も出力する", IIf(value, "1", "0"), "firstCare.ini")

        End Set
    End Property
    Public Property 印刷オプション_宛名ラベル_宛名を指定する() As String
        Get

            ' Free text, returned unchanged; empty when the key is absent.
            Return FCLib.PropIni.GetString("印刷オプション", "宛名ラベル_宛名を指定する", "firstCare.ini")

        End Get
        Set(value As String)

            FCLib.PropIni.SetString("印刷オプション", "宛名ラベル_宛名を指定する", value, "firstCare.ini")

        End Set
    End Property

    ''' <summary>
    ''' Same "1"/"0" scheme, but the default for a missing or other value is True.
    ''' </summary>
    Public Property 印刷オプション_宛名ラベル_宛名未設定は除外する() As Boolean
        Get

            If "1" = FCLib.PropIni.GetString("印刷オプション", "宛名ラベル_宛名未設定は除外する", "firstCare.ini") Then
                Return True
            ElseIf "0" = FCLib.PropIni.GetString("印刷オプション", "宛名ラベル_宛名未設定は除外する", "firstCare.ini") Then
                Return False
            End If

            Return True

        End Get
        Set(value As Boolean)

            FCLib.PropIni.SetString("印刷オプション", "宛名ラベル_宛名未設定は除外する", IIf(value, "1", "0"), "firstCare.ini")

        End Set
    End Property

    ''' <summary>
    ''' "1"/"0" scheme; defaults to False.
    ''' </summary>
    Public Property 印刷オプション_宛名ラベル_都道府県を省略する() As Boolean
        Get

            If "1" = FCLib.PropIni.GetString("印刷オプション", "宛名ラベル_都道府県を省略する", "firstCare.ini") Then
                Return True
            ElseIf "0" = FCLib.PropIni.GetString("印刷オプション", "宛名ラベル_都道府県を省略する", "firstCare.ini") Then
                Return False
            End If

            Return False

        End Get
        Set(value As Boolean)

            FCLib.PropIni.SetString("印刷オプション", "宛名ラベル_都道府県を省略する", IIf(value, "1", "0"), "firstCare.ini")

        End Set
    End Property

    ''' <summary>
    ''' "1"/"0" scheme; defaults to True, so names print unless "0" is saved.
    ''' </summary>
    Public Property 印刷オプション_宛名ラベル_ご利用者名を印刷する() As Boolean
        Get

            If "1" = FCLib.PropIni.GetString("印刷オプション", "宛名ラベル_ご利用者名を印刷する", "firstCare.ini") Then
                Return True
            ElseIf "0" = FCLib.PropIni.GetString("印刷オプション", "宛名ラベル_ご利用者名を印刷する", "firstCare.ini") Then
                Return False
            End If

            Return True

        End Get
        Set(value As Boolean)

            FCLib.PropIni.SetString("印刷オプション", "宛名ラベル_ご利用者名を印刷する", IIf(value, "1", "0"), "firstCare.ini")

        End Set
    End Property
    ''' <summary>
    ''' "1"/"0" scheme; defaults to False.
    ''' </summary>
    Public Property 印刷オプション_宛名ラベル_ご利用者名は不要() As Boolean
        Get

            If "1" = FCLib.PropIni.GetString("印刷オプション", "宛名ラベル_ご利用者名は不要", "firstCare.ini") Then
                Return True
            ElseIf "0" = FCLib.PropIni.GetString("印刷オプション", "宛名ラベル_ご利用者名は不要", "firstCare.ini") Then
                Return False
            End If

            Return False

        End Get
        Set(value As Boolean)

            FCLib.PropIni.SetString("印刷オプション", "宛名ラベル_ご利用者名は不要", IIf(value, "1", "0"), "firstCare.ini")

        End Set
    End Property

    ''' <summary>
    ''' "1"/"0" scheme; defaults to False.
    ''' </summary>
    Public Property 印刷オプション_宛名ラベル_明朝系書体で印刷する() As Boolean
        Get

            If "1" = FCLib.PropIni.GetString("印刷オプション", "宛名ラベル_明朝系書体で印刷する", "firstCare.ini") Then
                Return True
            ElseIf "0" = FCLib.PropIni.GetString("印刷オプション", "宛名ラベル_明朝系書体で印刷する", "firstCare.ini") Then
                Return False
            End If
            Return False

        End Get
        Set(value As Boolean)

            FCLib.PropIni.SetString("印刷オプション", "宛名ラベル_明朝系書体で印刷する", IIf(value, "1", "0"), "firstCare.ini")

        End Set
    End Property

    ''' <summary>
    ''' The capacity is read with GetInt and saved as decimal text.
    ''' </summary>
    Public Property 印刷オプション_利用状況推移表_入所定員() As Integer
        Get
            Return FCLib.PropIni.GetInt("印刷オプション", "利用状況推移表_入所定員", "firstCare.ini")
        End Get
        Set(value As Integer)
            FCLib.PropIni.SetString("印刷オプション", "利用状況推移表_入所定員", value.ToString, "firstCare.ini")
        End Set
    End Property

    ''' <summary>
    ''' Same storage as 入所定員.
    ''' </summary>
    Public Property 印刷オプション_利用状況推移表_短期定員() As Integer
        Get
            Return FCLib.PropIni.GetInt("印刷オプション", "利用状況推移表_短期定員", "firstCare.ini")
        End Get
        Set(value As Integer)
            FCLib.PropIni.SetString("印刷オプション", "利用状況推移表_短期定員", value.ToString, "firstCare.ini")
        End Set
    End Property

    ''' <summary>
    ''' "1"/"0" scheme; defaults to False.
    ''' </summary>
    Public Property 印刷オプション_利用状況推移表_入院外泊日数を含める() As Boolean
        Get

            If "1" = FCLib.PropIni.GetString("印刷オプション", "利用状況推移表_入院外泊日数を含める", "firstCare.ini") Then
                Return True
            ElseIf "0" = FCLib.PropIni.GetString("印刷オプション", "利用状況推移表_入院外泊日数を含める", "firstCare.ini") Then
                Return False
            End If

            Return False

        End Get
        Set(value As Boolean)

            FCLib.PropIni.SetString("印刷オプション", "利用状況推移表_入院外泊日数を含める", IIf(value, "1", "0"), "firstCare.ini")

        End Set
    End Property
    ''' <summary>
    ''' "1"/"0" scheme; defaults to True.
    ''' </summary>
    Public Property 印刷オプション_利用状況推移表_無効の利用者を含む() As Boolean
        Get

            If "1" = FCLib.PropIni.GetString("印刷オプション", "利用状況推移表_無効の利用者を含む", "firstCare.ini") Then
                Return True
            ElseIf "0" = FCLib.PropIni.GetString("印刷オプション", "利用状況推移表_無効の利用者を含む", "firstCare.ini") Then
                Return False
            End If

            Return True

        End Get
        Set(value As Boolean)

            FCLib.PropIni.SetString("印刷オプション", "利用状況推移表_無効の利用者を含む", IIf(value, "1", "0"), "firstCare.ini")

        End Set
    End Property
    ''' <summary>
    ''' "1"/"0" scheme; defaults to False.
    ''' </summary>
    Public Property 印刷オプション_利用状況推移表_申請中の利用者を含む() As Boolean
        Get

            If "1" = FCLib.PropIni.GetString("印刷オプション", "利用状況推移表_申請中の利用者を含む", "firstCare.ini") Then
                Return True
            ElseIf "0" = FCLib.PropIni.GetString("印刷オプション", "利用状況推移表_申請中の利用者を含む", "firstCare.ini") Then
                Return False
            End If

            Return False

        End Get
        Set(value As Boolean)

            FCLib.PropIni.SetString("印刷オプション", "利用状況推移表_申請中の利用者を含む", IIf(value, "1", "0"), "firstCare.ini")

        End Set
    End Property

    ''' <summary>
    ''' "1"/"0" scheme; defaults to False.
    ''' </summary>
    Public Property 印刷オプション_事業収入推移表_入院外泊日数を含める() As Boolean
        Get

            If "1" = FCLib.PropIni.GetString("印刷オプション", "事業収入推移表_入院外泊日数を含める", "firstCare.ini") Then
                Return True
            ElseIf "0" = FCLib.PropIni.GetString("印刷オプション", "事業収入推移表_入院外泊日数を含める", "firstCare.ini") Then
                Return False
            End If

            Return False

        End Get
        Set(value As Boolean)

            FCLib.PropIni.SetString("印刷オプション", "事業収入推移表_入院外泊日数を含める", IIf(value, "1", "0"), "firstCare.ini")

        End Set
    End Property
    ''' <summary>
    ''' "1"/"0" scheme; defaults to True, the same as the matching 利用状況推移表 option.
    ''' </summary>
    Public Property 印刷オプション_事業収入推移表_無効の利用者を含む() As Boolean
        Get

            If "1" = FCLib.PropIni.GetString("印刷オプション", "事業収入推移表_無効の利用者を含む", "firstCare.ini") Then
                Return True
            ElseIf "0" = FCLib.PropIni.GetString("印刷オプション", "事業収入推移表_無効の利用者を含む", "firstCare.ini") Then
                Return False
            End If

            Return True

        End Get
        Set(value As Boolean)

            FCLib.PropIni.SetString("印刷オプション", "事業収入推移表_無効の利用者を含む", IIf(value, "1", "0"), "firstCare.ini")

        End Set
    End Property
    ''' <summary>
    ''' "1"/"0" scheme; defaults to False.
    ''' </summary>
    Public Property 印刷オプション_事業収入推移表_申請中の利用者を含む() As Boolean
        Get

            If "1" = FCLib.PropIni.GetString("印刷オプション", "事業収入推移表_申請中の利用者を含む", "firstCare.ini") Then
                Return True
            ElseIf "0" = FCLib.PropIni.GetString("印刷オプション", "事業収入推移表_申請中の利用者を含む", "firstCare.ini") Then
                Return False
            End If

            Return False

        End Get
        Set(value As Boolean)

            FCLib.PropIni.SetString("印刷オプション", "事業収入推移表_申請中の利用者を含む", IIf(value, "1", "0"), "firstCare.ini")

        End Set
    End Property

    ''' <summary>
    ''' "1"/"0" scheme; defaults to False.
    ''' </summary>
    Public Property 印刷オプション_利用者台帳_基本台帳に追加して保険情報をすべて出力する() As Boolean
        Get

            If "1" = FCLib.PropIni.GetString("印刷オプション", "利用者台帳_基本台帳に追加して保険情報をすべて出力する", "firstCare.ini") Then
                Return True
            ElseIf "0" = FCLib.PropIni.GetString("印刷オプション", "利用者台帳_基本台帳に追加して保険情報をすべて出力する", "firstCare.ini") Then
                Return False
            End If

            Return False

        End Get
        Set(value As Boolean)

            FCLib.PropIni.SetString("印刷オプション", "利用者台帳_基本台帳に追加して保険情報をすべて出力する", IIf(value, "1", "0"), "firstCare.ini")

        End Set
    End Property

    ''' <summary>
    ''' "1"/"0" scheme; defaults to False.
    ''' </summary>
    Public Property 印刷オプション_利用者台帳_保険情報のみで出力する() As Boolean
        Get

            If "1" = FCLib.PropIni.GetString("印刷オプション", "利用者台帳_保険情報のみで出力する", "firstCare.ini") Then
                Return True
            ElseIf "0" = FCLib.PropIni.GetString("印刷オプション", "利用者台帳_保険情報のみで出力する", "firstCare.ini") Then
                Return False
            End If

            Return False

        End Get
        Set(value As Boolean)

            FCLib.PropIni.SetString("印刷オプション", "利用者台帳_保険情報のみで出力する", IIf(value, "1", "0"), "firstCare.ini")

        End Set
    End Property

End Module
