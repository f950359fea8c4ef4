' Keeps one summary entry per billing month and office number, holding per-form data lists,
' update-key strings and office details for billing output. The shared Add overloads call Find on
' a list the caller owns and create and append an entry only when none matches, so repeated calls
' for the same month and office return and mutate the same instance. The overload taking c請求_利用者情報
' also fills care-support office name, division and unit price after resolving the office. The
' remaining shared functions turn numbers, dates, sex, care level and management class into the
' text codes used in transmission output.
Imports FCLib

''' <summary>
''' 介護請求　国保連データ・サマリ　クラス
''' </summary>
Partial Public Class cデータ_請求_国保連
  '基本情報
  Public V4_様式第一 As c伝送データ_様式第一

  '以下、通常4つは、データＬｉｓｔだけど、国保連サマリーの場合、制御情報の自治体番号、都道府県、市区町村・・・
  'それと合計行単位数の計算のために、サマリデータが必要だったので、「流用」
  Public V4_様式第二_リスト As New List(Of cV4_データ_様式_共通)

  ''' <summary>
  ''' Each new instance starts with empty lists, so callers can add rows without null checks.
  ''' </summary>
  Public V4_様式第三_リスト As New List(Of cV4_データ_様式_共通) 'データリスト
  Public V4_様式第四_リスト As New List(Of cV4_データ_様式_共通) 'データリスト

  Public V4_様式第六_リスト As New List(Of cV4_データ_様式_共通) 'データリスト
  Public V4_様式第六_短期_リスト As New List(Of cV4_データ_様式_共通) 'データリスト

  Public V4_様式第八_リスト As New List(Of cV4_データ_様式_共通) 'データリスト
  Public V4_様式第九_リスト As New List(Of cV4_データ_様式_共通) 'データリスト

  'クラスの項目としてほしいもの　請求履歴の　更新のための
  Private m請求履歴_様式第三_更新キー As String
  ''' <summary>
  ''' The update keys are plain stored strings, Nothing until assigned; Find and Add never set them.
  ''' </summary>
  Public Property 請求履歴_様式第三_更新キー As String
    Get
      Return m請求履歴_様式第三_更新キー
    End Get
    Set(value As String)
      m請求履歴_様式第三_更新キー = value
    End Set
  End Property

  Private m請求履歴_様式第四_更新キー As String
  Public Property 請求履歴_様式第四_更新キー As String
    Get
      Return m請求履歴_様式第四_更新キー
    End Get
    Set(value As String)
      m請求履歴_様式第四_更新キー = value
    End Set
  End Property

  Private m請求履歴_様式第六_更新キー As String
  Public Property 請求履歴_様式第六_更新キー As String
    Get
      Return m請求履歴_様式第六_更新キー
    End Get
    Set(value As String)
      m請求履歴_様式第六_更新キー = value
    End Set
  End Property

  Private m請求履歴_様式第六_短期_更新キー As String
  Public Property 請求履歴_様式第六_短期_更新キー As String
    Get
      Return m請求履歴_様式第六_短期_更新キー
    End Get
    Set(value As String)
      m請求履歴_様式第六_短期_更新キー = value
    End Set
  End Property

  Private m請求履歴_様式第八_更新キー As String
  Public Property 請求履歴_様式第八_更新キー As String
    Get
      Return m請求履歴_様式第八_更新キー
    End Get
    Set(value As String)
      m請求履歴_様式第八_更新キー = value
    End Set
  End Property

  Private m請求履歴_様式第九_更新キー As String
  Public Property 請求履歴_様式第九_更新キー As String
    Get
      Return m請求履歴_様式第九_更新キー
    End Get
    Set(value As String)
      m請求履歴_様式第九_更新キー = value
    End Set
  End Property

  '同じ利用者が複数回請求している場合（国保＆生保）、そのリスト
  Public 請求対象年月 As Date
  ''' <summary>
  ''' Together with 請求対象年月 this is the key Find matches on.
  ''' </summary>
  Public 事業所番号 As String

  '「V4国保連請求リスト_第二」には、一号被保険者Listがない。が、居宅のサービス提供しているケースがある！！！
  Public 居宅介護支援_事業所名称 As String
  Public 居宅介護支援_所在地_郵便番号 As String
  Public 居宅介護支援_所在地 As String
  Public 居宅介護支援_連絡先_電話番号 As String

  Public 居宅介護支援_単位数単価 As Integer
  Public 居宅介護支援_事業区分 As String  '通常45、包括45、介護54
  Public 居宅介護支援_支援費区分 As String
  Public 居宅介護支援_集中減算区分 As String

  Public 居宅介護支援_事業所加算区分 As String

  Public サービス提供_事業所名称 As String
  Public サービス提供_所在地_郵便番号 As String
  Public サービス提供_所在地 As String
  Public サービス提供_連絡先_電話番号 As String

  '翻訳データ　帳票用
  '　項目数１１１、電算請求必須項目６４、転記項目（支援区分 2 ※２
  '　汎用　項目数４６

  ''' <summary>
  ''' 数値を伝送用にテキスト編集してゼロなら空文字列を返す
  ''' </summary>
  ''' <param name="i数値"></param>
  ''' <param name="i編集パターン"></param>
  ''' <param name="is値０なら引用符付き"></param>
  ''' <returns></returns>
  Public Shared Function 伝送編集_数値編集_値０なら空文字列(ByVal i数値 As Integer, ByVal i編集パターン As String, ByVal is値０なら引用符付き As Boolean) As String
    ' Zero is suppressed: with the flag set the result is a two-character quoted empty field,
    ' otherwise a truly empty string. Any other value goes through Format, e.g. 1234 with pattern
    ' "000000" gives "001234".
    If 0 = i数値 OrElse isNullInt(i数値) Then
      If is値０なら引用符付き Then
        Return """"""
      Else
        Return ""
      End If

    End If

    Return Format(i数値, i編集パターン)

  End Function

  '26/02/02　せめて転記するときセットして欲しかった！！！
  '「V4国保連請求リスト_第二」には、一号被保険者Listがない。
  '以下追加 
  Private m請求履歴_様式第二_更新キー As String
  Public Property 請求履歴_様式第二_更新キー As String
    Get
      Return m請求履歴_様式第二_更新キー
    End Get
    Set(value As String)
      m請求履歴_様式第二_更新キー = value
    End Set
  End Property

  Private m請求履歴_様式第七_更新キー As String
  Public Property 請求履歴_様式第七_更新キー As String
    Get
      Return m請求履歴_様式第七_更新キー
    End Get
    Set(value As String)
      m請求履歴_様式第七_更新キー = value
    End Set
  End Property

  Private m請求履歴_様式第十一_更新キー As String
  Public Property 請求履歴_様式第十一_更新キー As String
    Get
      Return m請求履歴_様式第十一_更新キー
    End Get
    Set(value As String)
      m請求履歴_様式第十一_更新キー = value
    End Set
  End Property

  Public Shared Function Find(ByVal i請求対象年月 As Date, ByVal i事業所番号 As String, ByVal iデータ_請求_国保連 As List(Of cデータ_請求_国保連)) As cデータ_請求_国保連
    For Each _国保連 In iデータ_請求_国保連
      ' Only year and month are compared, so entries stored with any day in the same month match.
      ' The first match in list order is returned, and Nothing when none matches.
      If fc.d日付関係.西暦YM_Int(_国保連.請求対象年月) = fc.d日付関係.西暦YM_Int(i請求対象年月) Then
        If _国保連.事業所番号 = i事業所番号 Then
          Return _国保連
        End If
      End If
    Next
    Return Nothing
  End Function

  ''' <summary>
  ''' 予防　介護予防支援事業所への請求、
  ''' </summary>
  ''' <param name="i請求_利用者情報"></param>
  ''' <param name="oデータ_請求_国保連"></param>
  ''' <returns></returns>
  Public Shared Function Add(ByVal i請求_利用者情報 As c請求_利用者情報, ByVal oデータ_請求_国保連 As List(Of cデータ_請求_国保連)) As cデータ_請求_国保連
    ' Re-running this for the same month and office overwrites the care-support fields on the
    ' shared entry each time.
    fc._Assert(oデータ_請求_国保連 IsNot Nothing, "国保連データリストがNothing")

    Dim i_国保連 As cデータ_請求_国保連 = Nothing
    Dim iFK_事業所 As String = ""
    Dim i事務コード左6 As String = ""
    Dim i事務コード右4 As String = ""


    If i請求_利用者情報.保険証情報.Is予防 Then      '24/05/23　Add
      ' Preventive users are grouped under the month-end comprehensive support centre rather than
      ' under one of the company's own offices.
      i_国保連 = Add(i請求_利用者情報, i請求_利用者情報.保険証情報.月末の包括支援センター_FK_事業所番号, oデータ_請求_国保連)
      With i_国保連
        .居宅介護支援_事業所名称 = i請求_利用者情報.保険証情報.月末の包括支援センター_事業所名

        Dim iサービス事業所 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(i請求_利用者情報.保険証情報.月末の包括支援センター_FK_事業所番号)
        .居宅介護支援_事業区分 = iサービス事業所.事業区分

        ' The unit price depends on the service kind code and the office's area class, so
        ' preventive and regular support can get different prices.
        .居宅介護支援_単位数単価 = c請求_基本.Get単位数単価(E_サービス種類コード.要支援_介護予防支援, iサービス事業所.地域区分)

      End With

    Else
      '居宅介護支援時も、１種類の事業所で、生保・公費者へ請求する場合、件数に分けて請求がある
      '　⇒　請求書兼請求明細書
      '１号事業　自社の各事業所
      mCashManager.Get自社情報_JigyosyoNo(E_サービス種類コード.居宅介護支援, iFK_事業所, i事務コード左6, i事務コード右4, False, False, "", "")

      i_国保連 = Add(i請求_利用者情報, iFK_事業所, oデータ_請求_国保連)
      With i_国保連
        Dim iサービス事業所 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(iFK_事業所)
        .居宅介護支援_事業区分 = iサービス事業所.事業区分

        .居宅介護支援_単位数単価 = c請求_基本.Get単位数単価(E_サービス種類コード.居宅介護支援, iサービス事業所.地域区分)

        .居宅介護支援_事業所名称 = iサービス事業所.名称

      End With

    End If
    Return i_国保連

  End Function


  Public Shared Function Add(ByVal i請求_利用者情報 As c請求_利用者情報, ByVal iFK_事業所 As String, ByVal oデータ_請求_国保連 As List(Of cデータ_請求_国保連)) As cデータ_請求_国保連
    fc._Assert(oデータ_請求_国保連 IsNot Nothing, "国保連データリストがNothing")

    ' The entry is keyed on the looked-up office's 事業所番号, not on the key passed in. Two keys that
    ' resolve to the same office number therefore share one entry.
    Dim iサービス事業所 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(iFK_事業所)

    ' Normalised to the first of the month for the search, while the stored value is taken
    ' unchanged from 請求年月_月初.
    Dim i請求対象年月 As Date = fc.d日付関係.月初(i請求_利用者情報.請求年月_月初)
    Dim i_国保連 As cデータ_請求_国保連 = Find(i請求対象年月, iサービス事業所.事業所番号, oデータ_請求_国保連)

    If i_国保連 Is Nothing Then
      i_国保連 = New cデータ_請求_国保連
      With i_国保連
        .事業所番号 = iサービス事業所.事業所番号

        .請求対象年月 = i請求_利用者情報.請求年月_月初

      End With
      ' The new entry is appended to the caller's list, so later Find calls on that list return
      ' it.
      oデータ_請求_国保連.Add(i_国保連)
    End If
    Return i_国保連

  End Function

  Public Shared Function Add(ByVal i請求_利用者情報 As cV4_請求_利用者情報, ByVal oデータ_請求_国保連 As List(Of cデータ_請求_国保連)) As cデータ_請求_国保連
    fc._Assert(oデータ_請求_国保連 IsNot Nothing, "国保連データリストがNothing")
    Dim i_国保連 As cデータ_請求_国保連 = Nothing
    Dim iFK_事業所 As String = ""
    Dim i事務コード左6 As String = ""
    Dim i事務コード右4 As String = ""

    '1988　特養処理がない。　24/06/04//
    For Each iサービス種類コード In {"32",
                                      "37",
                                      "33",
                                      "35",
                                      fc.特養版_サービス種類.ToString,    '1327GG
                                      "21",
                                      "24",
                                      "52",
                                      "22",
                                      "25",
                                      "55",
                                      "2A",
                                      "2B"}


      ' The codes are tried in the listed order and the first one that yields a non-empty office
      ' key wins. If none does, iFK_事業所 stays "" and that empty string becomes the office number.
      mCashManager.Get自社情報_JigyosyoNo(iサービス種類コード, iFK_事業所, i事務コード左6, i事務コード右4, False, False, "", "")
      If iFK_事業所 <> "" Then
        Exit For
      End If
    Next

    i_国保連 = Add(i請求_利用者情報, iFK_事業所, oデータ_請求_国保連)
    Return i_国保連

  End Function

  ''' <summary>
  ''' Unlike the c請求_利用者情報 overload, the given string is used directly as the office number, with no
  ''' office lookup.
  ''' </summary>
  Public Shared Function Add(ByVal i請求_利用者情報 As cV4_請求_利用者情報, ByVal i事業所番号 As String, ByVal oデータ_請求_国保連 As List(Of cデータ_請求_国保連)) As cデータ_請求_国保連
    fc._Assert(oデータ_請求_国保連 IsNot Nothing, "国保連データリストがNothing")

    Dim i請求対象年月 As Date = fc.d日付関係.月初(i請求_利用者情報.請求年月_月初)
    Dim i_国保連 As cデータ_請求_国保連 = Find(i請求対象年月, i事業所番号, oデータ_請求_国保連)

    If i_国保連 Is Nothing Then
      i_国保連 = New cデータ_請求_国保連
      With i_国保連
        .事業所番号 = i事業所番号

        .請求対象年月 = i請求_利用者情報.請求年月_月初

      End With
      oデータ_請求_国保連.Add(i_国保連)
    End If
    Return i_国保連

  End Function

  Public Shared Function 伝送編集_性別コード(ByVal i性別 As String) As String
    ' Only the first character is checked. Any value not starting with 男, including an empty
    ' string, yields "2".
    If Mid(i性別, 1, 1) = "男" Then
      Return "1"
    Else
      Return "2"
    End If
  End Function

  ''' <summary>
  ''' Matching is exact on the full-width digit spellings; for example "要介護３" gives "23".
  ''' </summary>
  Public Shared Function 伝送編集_要介護状態区分(ByVal i要介護度 As String) As String
    '国保連　11:要支援3或いは経過的要介護 
    '　　　　　12:要支援１
    '　　　    13:要支援2　
    '　　　　　21:要介護1
    ' 　　　    22:要介護2
    ' 　　　    18:1号・要支援
    '           21:1号（要介護）
    Select Case i要介護度
      Case "要支援１"
        Return "12"
      Case "要支援２"
        Return "13"
      Case "要介護１"
        Return "21"
      Case "要介護２"
        Return "22"
      Case "要介護３"
        Return "23"
      Case "要介護４"
        Return "24"
      Case "要介護５"
        Return "25"
      Case Else
        ' Any unlisted or empty text, including half-width digit spellings, falls through to "11".
        Return "11"



    End Select
  End Function

  '伝送レイアウト　Ｐ３５６
  Public Shared Function 伝送編集_給付管理区分(ByVal i給付管理_区分 As String) As String
    ' "修正" maps to "2" and "取消" to "3"; every other value, including empty, maps to "1".
    If i給付管理_区分 = "修正" Then
      Return "2"
    Else
      If i給付管理_区分 = "取消" Then
        Return "3"
      Else
        Return "1"
      End If
    End If
  End Function

  ''' <summary>
  ''' Behaves like the three-argument version with the quote flag False.
  ''' </summary>
  Public Shared Function 伝送編集_数値編集_値０なら空文字列(ByVal i数値 As Integer, ByVal i編集パターン As String) As String
    If 0 = i数値 OrElse isNullInt(i数値) Then
      Return ""
    End If

    Return Format(i数値, i編集パターン)

  End Function

  Public Shared Function 伝送編集_日付編集_YYYYMMDDまたは空文字列(ByVal iDate As Date) As String
    ' A null date gives an empty field; any other date becomes eight-digit year-month-day text.
    If isNullDate(iDate) Then
      Return ""
    End If
    Return fc.d日付関係.__西暦YYYYMMDD_内部用(iDate)
  End Function


  ''' <summary>
  ''' Today is read when the instance is constructed, so this keeps the creation date rather than
  ''' the date of later use.
  ''' </summary>
  Public 請求_システム当日 As Date = Today
End Class
