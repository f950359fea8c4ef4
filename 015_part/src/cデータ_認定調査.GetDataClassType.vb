' Holds one care-needs assessment record as public fields, saves and deletes it through the base
' data class, and lays out its special-note fields as printable pages. On a new save,
' SaveData_Lock直後 fills the table-wide sequence number and the per-user creation number, and
' SaveData_Ado stamps the selected user key; both save and delete then refresh that user's
' management information. PrintData runs the printSyurui11 to printSyurui17 routines, then gathers
' the 特記 note fields of sections 1 to 7, wraps them, splits them into 55-line pages and fills one
' c印刷_Cell list per page. It does this through the header, title and body helpers. Those helpers
' share a ByRef vertical position that each one moves to the bottom of the last cell it adds, so
' on a page they must run in header, title, body order.
Option Strict Off
Option Explicit On

Imports FCLib
Imports FCLib.en
Imports FCLib.fc
Imports FCLib.mAdo
Partial Public Class cデータ_認定調査
    Inherits cデータ_基本

    ''' <summary>
    ''' Returns the runtime type rather than a fixed type, so a class derived from this one reports
    ''' its own type.
    ''' </summary>
    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType()
    End Function

    ''' <summary>
    ''' Binds a parameterless instance to table T_利用者情報_認定調査票 with no item list.
    ''' </summary>
    Public Sub New()
        Me.New(Nothing, "T_利用者情報_認定調査票")
    End Sub

    ''' <summary>
    ''' Hands the item list and table name to the base class first, then calls ModifyList for five
    ''' column names, each of which matches a public field declared below.
    ''' </summary>
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        ModifyList("FK_利用者")
        ModifyList("氏名")
        ModifyList("登録seq番号")
        ModifyList("作成番号")
        ModifyList("作成年月日")
    End Sub

    '//****************************************************************************
    '// １.認定調査票（特記事項）
    '//****************************************************************************

    Public FK_利用者 As String
    Public 氏名 As String
    ''' <summary>
    ''' 登録seq番号 and 作成番号 are assigned only by SaveData_Lock直後 when the record is new, and FK_利用者 is
    ''' set from Selected利用者Key by SaveData_Ado on a new save.
    ''' </summary>
    Public 登録seq番号 As Integer
    Public 作成年月日 As Date
    Public 作成番号 As Integer


    '//----------------------------------------------------------------------------------------------------
    '// 認定調査
    '//----------------------------------------------------------------------------------------------------

    '// 基本情報
    Public P11_実施日時 As Date
    ''' <summary>
    ''' Of the P11 fields, only P11_実施日時, P11_保険者番号 and P11_被保険者番号 are read in this file, by
    ''' printTokkiJikouHeader for the page header.
    ''' </summary>
    Public P11_実施場所 As String
    Public P11_記入者 As String
    Public P11_記入者フリガナ As String
    Public P11_保険者番号 As String
    Public P11_被保険者番号 As String
    Public P11_所属機関 As String
    Public P11_氏名フリガナ As String
    Public P11_氏名 As String
    Public P11_生年月日 As Date
    Public P11_性別 As String
    Public P11_現住所_郵便 As String
    Public P11_現住所_都道府県 As String
    Public P11_現住所_市区町村 As String
    Public P11_現住所_住所 As String
    Public P11_現住所_TEL As String

    Public P11_緊急_郵便 As String
    Public P11_緊急_都道府県 As String
    Public P11_緊急_市区町村 As String
    Public P11_緊急_住所 As String
    Public P11_緊急_TEL As String
    Public P11_緊急_氏名 As String
    Public P11_緊急_関係 As String

    Public P11_過去の認定 As String
    Public P11_前回認定日付 As Date
    Public P11_前回認定結果 As String

    '// サービスの利用状況（前回までの認定調査以降）
    Public P12_訪問介護 As String
    Public P12_訪問入浴介護 As String
    Public P12_訪問看護 As String
    Public P12_訪問リハビリテーション As String
    Public P12_居宅療養管理指導 As String
    Public P12_通所介護 As String
    Public P12_通所リハビリテーション As String
    Public P12_福祉用具貸与 As String
    Public P12_短期入所生活介護 As String
    Public P12_短期入所療養介護 As String

    Public P12_痴呆対応型共同生活介護 As String
    Public P12_特定施設入所者生活介護 As String
    Public P12_福祉用具購入 As String
    Public P12_住宅改修 As String

    Public P12_夜間対応型訪問介護 As String
    Public P12_認知症対応型通所介護 As String
    Public P12_小規模多機能型居宅介護 As String
    Public P12_地域特定施設生活介護 As String
    Public P12_地域老人福祉施設生活介護 As String
    Public P12_複合型サービス As String
    Public P12_定期巡回随時対応型訪問介護看護 As String

    Public P12_市町村特別給付 As String
    Public P12_介護保険給付外 As String

    ''' <summary>
    ''' Facility kinds are Boolean flags, unlike the string-valued service rows above them.
    ''' </summary>
    Public P12_介護老人福祉施設 As Boolean
    Public P12_介護老人保険施設 As Boolean
    Public P12_介護療養型医療施設 As Boolean
    Public P12_痴呆対応型 As Boolean
    Public P12_介護医療院 As Boolean
    Public P12_特定施設入所者 As Boolean
    Public P12_医療機関_療養 As Boolean
    Public P12_医療機関_療養以外 As Boolean
    Public P12_その他の施設 As Boolean

    Public P12_施設連絡先_施設名 As String
    Public P12_施設連絡先_郵便 As String
    Public P12_施設連絡先_都道府県 As String
    Public P12_施設連絡先_市区町村 As String
    Public P12_施設連絡先_住所 As String
    Public P12_施設連絡先_TEL As String

    Public P12_特記 As String


    '//----------------------------------------------------------------------------------------------------
    '// 特記事項
    '//----------------------------------------------------------------------------------------------------

    '// １.身体機能・起居動作
    Public K1_1_麻痺_1_ない As Boolean
    ''' <summary>
    ''' Items 1-1 and 1-2 are multi-choice Boolean flags, one per body part, while the items from
    ''' 1-3 on each hold a single string answer.
    ''' </summary>
    Public K1_1_麻痺_2_左上肢 As Boolean
    Public K1_1_麻痺_3_右上肢 As Boolean
    Public K1_1_麻痺_4_左下肢 As Boolean
    Public K1_1_麻痺_5_右下肢 As Boolean
    Public K1_1_麻痺_6_その他 As Boolean
    Public K1_2_拘縮_1_ない As Boolean
    Public K1_2_拘縮_2_肩関節 As Boolean
    Public K1_2_拘縮_3_股関節 As Boolean
    Public K1_2_拘縮_4_膝関節 As Boolean
    Public K1_2_拘縮_5_その他 As Boolean
    Public K1_3_寝返り As String
    Public K1_4_起きあがり As String
    Public K1_5_座位保持 As String
    Public K1_6_両足での立位 As String
    Public K1_7_歩行 As String
    Public K1_8_立ち上がり As String
    Public K1_9_片足での立位 As String
    Public K1_10_洗身 As String
    Public K1_11_つめ切り As String
    Public K1_12_視力 As String
    Public K1_13_聴力 As String

    Public K1_1_特記 As String
    Public K1_2_特記 As String
    Public K1_3_特記 As String
    Public K1_4_特記 As String
    Public K1_5_特記 As String
    Public K1_6_特記 As String
    Public K1_7_特記 As String
    Public K1_8_特記 As String
    Public K1_9_特記 As String
    Public K1_10_特記 As String
    Public K1_11_特記 As String
    Public K1_12_特記 As String
    Public K1_13_特記 As String

    '// ２.生活機能
    Public K2_1_移乗 As String
    Public K2_2_移動 As String
    Public K2_3_えん下 As String
    Public K2_4_食事摂取 As String
    Public K2_5_排尿 As String
    Public K2_6_排便 As String
    Public K2_7_口腔清潔 As String
    Public K2_8_洗顔 As String
    Public K2_9_整髪 As String
    Public K2_10_上衣の着脱 As String
    Public K2_11_ズボン等の着脱 As String
    Public K2_12_外出頻度 As String

    Public K2_1_特記 As String
    Public K2_2_特記 As String
    Public K2_3_特記 As String
    Public K2_4_特記 As String
    Public K2_5_特記 As String
    Public K2_6_特記 As String
    Public K2_7_特記 As String
    Public K2_8_特記 As String
    Public K2_9_特記 As String
    Public K2_10_特記 As String
    Public K2_11_特記 As String
    Public K2_12_特記 As String

    '// ３.認知機能
    Public K3_1_意思の伝達 As String
    Public K3_2_毎日の日課を理解 As String
    Public K3_3_生年月日をいう As String
    Public K3_4_短期記憶 As String
    Public K3_5_自分の名前を言う As String
    Public K3_6_今の季節を理解 As String
    Public K3_7_場所の理解 As String
    Public K3_8_徘徊 As String
    Public K3_9_外出して戻れない As String

    Public K3_1_特記 As String
    Public K3_2_特記 As String
    Public K3_3_特記 As String
    Public K3_4_特記 As String
    Public K3_5_特記 As String
    Public K3_6_特記 As String
    Public K3_7_特記 As String
    Public K3_8_特記 As String
    Public K3_9_特記 As String

    '// ４.精神・行動障害
    Public K4_1_被害的 As String
    Public K4_2_作話 As String
    Public K4_3_感情が不安定 As String
    Public K4_4_昼夜逆転 As String
    Public K4_5_同じ話をする As String
    Public K4_6_大声を出す As String
    Public K4_7_介護に抵抗 As String
    Public K4_8_落ち着きなし As String
    Public K4_9_一人で出たがる As String
    Public K4_10_収集癖 As String
    Public K4_11_物や衣類を壊す As String
    Public K4_12_ひどい物忘れ As String
    Public K4_13_独り言独り笑い As String
    Public K4_14_自分勝手に行動する As String
    Public K4_15_話がまとまらない As String

    Public K4_1_特記 As String
    Public K4_2_特記 As String
    Public K4_3_特記 As String
    Public K4_4_特記 As String
    Public K4_5_特記 As String
    Public K4_6_特記 As String
    Public K4_7_特記 As String
    Public K4_8_特記 As String
    Public K4_9_特記 As String
    Public K4_10_特記 As String
    Public K4_11_特記 As String
    Public K4_12_特記 As String
    Public K4_13_特記 As String
    Public K4_14_特記 As String
    Public K4_15_特記 As String

    '// ５.社会生活への適応
    Public K5_1_薬の内服 As String
    Public K5_2_金銭の管理 As String
    Public K5_3_日常の意思決定 As String
    Public K5_4_集団への不適応 As String
    Public K5_5_買い物 As String
    Public K5_6_簡単な調理 As String

    Public K5_1_特記 As String
    Public K5_2_特記 As String
    Public K5_3_特記 As String
    Public K5_4_特記 As String
    Public K5_5_特記 As String
    Public K5_6_特記 As String

    '// ６.特別な医療
    Public K6_1_点滴の管理 As Boolean
    ''' <summary>
    ''' Section 6 answers are Boolean flags plus a separate none-applies flag, and notes exist only
    ''' for items 1 to 12, which is also the row count PrintData uses for this section.
    ''' </summary>
    Public K6_2_中心静脈栄養 As Boolean
    Public K6_3_透析 As Boolean
    Public K6_4_ストーマの処置 As Boolean
    Public K6_5_酸素療法 As Boolean
    Public K6_6_レスピレーター As Boolean
    Public K6_7_気管切開の処置 As Boolean
    Public K6_8_疼痛の介護 As Boolean
    Public K6_9_経管栄養 As Boolean
    Public K6_10_モニター測定 As Boolean
    Public K6_11_じょくそうの処置 As Boolean
    Public K6_12_カテーテル As Boolean
    Public K6_該当するものなし As Boolean

    Public K6_1_特記 As String
    Public K6_2_特記 As String
    Public K6_3_特記 As String
    Public K6_4_特記 As String
    Public K6_5_特記 As String
    Public K6_6_特記 As String
    Public K6_7_特記 As String
    Public K6_8_特記 As String
    Public K6_9_特記 As String
    Public K6_10_特記 As String
    Public K6_11_特記 As String
    Public K6_12_特記 As String

    '// ７.日常生活自立度
    Public K7_1_障害高齢者の日常生活自立度 As String
    ''' <summary>
    ''' Section 7 has two items, so its note table in PrintData has two rows.
    ''' </summary>
    Public K7_2_認知症高齢者の日常生活自立度 As String

    Public K7_1_特記 As String
    Public K7_2_特記 As String


    '//----------------------------------------------------------------------------------------------------
    '// 認定調査票 Phase2
    '//----------------------------------------------------------------------------------------------------
    '認定調査員テキスト（公表用）現行（H30）.xlsx
    Public D1_短期記憶 As String
    Public D2_日常の意思決定 As String
    Public D3_意思伝達能力 As String
    Public D4_食事自己動作 As String
    Public D5_認知症高齢者の日常生活自立度 As String


    ''' <summary>
    ''' Only defers to the base class; none of the fields declared in this file are reset here.
    ''' </summary>
    Public Overrides Sub ClearData()
        MyBase.ClearData()

    End Sub

    ''' <summary>
    ''' When isNew is True, assigns 登録seq番号 from Get最大_計画基準番号_改 over the whole table with an empty
    ''' filter. It assigns 作成番号 from the same helper filtered to rows whose FK_利用者 equals
    ''' Selected利用者Key. Single quotes in the key are doubled so it stays a valid SQL string literal,
    ''' for example a'b becomes 'a''b'. For existing records both numbers are left untouched.
    ''' </summary>
    Public Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean

        If (isNew = True) Then
            登録seq番号 = mBrivariaModule.Get最大_計画基準番号_改(adoObj, "T_利用者情報_認定調査票", "登録seq番号", True, "")
            作成番号 = mBrivariaModule.Get最大_計画基準番号_改(adoObj, "T_利用者情報_認定調査票", "作成番号", False, "[FK_利用者] = '" & Replace(Selected利用者Key, "'", "''") & "'")
        End If

        ' Returns True on both paths, so this step never stops a save from here.
        Return True
    End Function

    ''' <summary>
    ''' For a new record, copies Selected利用者Key into FK_利用者 before the base save writes the row.
    ''' This is the same key that SaveData_Lock直後 used to scope 作成番号, so both agree only while the
    ''' selected user stays the same between the two calls.
    ''' </summary>
    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, Optional ByVal isNew As Boolean = False) As Boolean
        If (isNew) Then
            FK_利用者 = Selected利用者Key
        End If

        ' If the base save fails, returns False at once and skips the management refresh, so a
        ' failed save never touches the user's management information.
        If (MyBase.SaveData_Ado(adoObj, isNew) = False) Then Return False


        ' Refreshes management information for FK_利用者, which for a new record was filled just
        ' above; the method still returns True afterwards.
        Update管理情報_利用者基本(adoObj, FK_利用者)

        Return True
    End Function

    ''' <summary>
    ''' Sets isUpdate to True on every call and always succeeds, adding no extra save work of its
    ''' own.
    ''' </summary>
    Public Overrides Function SaveData_Extra(ByVal adoObj As cAdo, ByRef isUpdate As Boolean) As Boolean

        isUpdate = True

        Return True
    End Function

    ''' <summary>
    ''' Deletes through the base class first and returns False if that fails. On success it
    ''' refreshes management information with FK_利用者, which must therefore still hold the key of the
    ''' deleted row.
    ''' </summary>
    Public Overrides Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean

        If (MyBase.DeleteData_Ado(adoObj) = False) Then Return False
        Update管理情報_利用者基本(adoObj, FK_利用者)
        Return True

    End Function

    Dim StrMidashi共通 As String = "について、あてはまる番号に一つだけ○印をつけてください"

    ''' <summary>
    ''' Appends one c印刷_Cell list per printed page to PrintDataListOfList. Section 1 always opens a
    ''' new page. Every later section continues on the current page until ChangePageList splits it.
    ''' After a section, a fresh page is opened once the page line count reaches 55. Always returns
    ''' True.
    ''' </summary>
    Public Function PrintData(ByVal PrintDataListOfList As List(Of List(Of c印刷_Cell))) As Boolean
        Dim PrintDataList As New List(Of c印刷_Cell)

        Dim intPrintWidth As Short
        Dim grayColor As Color

        Dim StrMidashi(6) As String
        Dim StrSentakusiTitle(6) As String

        ' Stores the printable width in a Short. The header, title and body helpers then use it
        ' for full-width cells, for example width PrintWidth - 40 for body underlines.
        intPrintWidth = m印刷処理.PrintableSize.Width

        grayColor = Color.FromArgb(212, 212, 212)

        ' The printSyurui11 to printSyurui17 calls run before any note page is built and receive
        ' only the width and gray color, not PrintDataListOfList.
        printSyurui11(intPrintWidth, grayColor)

        printSyurui12(intPrintWidth, grayColor)
        printSyurui13(intPrintWidth, grayColor)
        printSyurui14(intPrintWidth, grayColor)
        printSyurui15(intPrintWidth, grayColor)
        printSyurui16(intPrintWidth, grayColor)
        printSyurui17(intPrintWidth, grayColor)

        ' StrMidashi(i) is the heading for section i+1 and is printed once, on the first chunk of
        ' that section.
        StrMidashi(0) = "１　身体機能・起居動作に関連する項目についての特記事項"
        StrMidashi(1) = "２　生活機能に関連する項目についての特記事項"
        StrMidashi(2) = "３　認知機能に関連する項目についての特記事項"
        StrMidashi(3) = "４　精神・行動障害に関連する項目についての特記事項"
        StrMidashi(4) = "５　社会生活への適応に関連する項目についての特記事項"
        StrMidashi(5) = "６　特別な医療に関連についての特記事項"
        StrMidashi(6) = "７　日常生活自立度に関連する項目についての特記事項"

        ' Each entry is a comma-separated list of item titles for its section;
        ' printTokkiJikouTitle wraps it at 55 and prints it below the heading.
        StrSentakusiTitle(0) = "1-1 麻痺等の有無,1-2 拘縮の有無,1-3 寝返り,1-4 起きあがり,1-5 座位保持,1-6 両足での立位,1-7 歩行,1-8 立ち上がり,1-9 片足での立位,1-10 洗身,1-11 つめ切り,1-12 視力,1-13 聴力"
        StrSentakusiTitle(1) = "2-1 移乗,2-2 移動,2-3 えん下,2-4 食事摂取,2-5 排尿,2-6 排便,2-7 口腔清潔,2-8 洗顔,2-9 整髪,2-10 上衣の着脱,2-11 ズボン等の着脱,2-12 外出頻度"
        StrSentakusiTitle(2) = "3-1 意思の伝達,3-2 毎日の日課を理解,3-3 生年月日を言う,3-4 短期記憶,3-5 自分の名前を言う,3-6 今の季節を理解,3-7 場所の理解,3-8 徘徊,3-9 外出して戻れない"
        StrSentakusiTitle(3) = "4-1 被害的,4-2 作話,4-3 感情が不安定,4-4 昼夜逆転,4-5 同じ話をする,4-6 大声を出す,4-7 介護に抵抗,4-8 落ち着きなし,4-9 一人で出たがる,4-10 収集癖,4-11 物や衣類を壊す,4-12 ひどい物忘れ,4-13 独り言・独り笑い,4-14 自分勝手に行動する,4-15 話がまとまらない"
        StrSentakusiTitle(4) = "5-1 薬の内服,5-2 金銭の管理,5-3 日常の意思決定,5-4 集団への不適応,5-5 買い物,5-6 簡単な調理"
        StrSentakusiTitle(5) = "6 特別な医療"
        StrSentakusiTitle(6) = "7-1 障害高齢者の日常生活自立度（寝たきり度）,7-2 認知症高齢者の日常生活自立度"

        '//-------------------------------------------------------------------------------------------------------------------
        '//配列作成
        Dim strSyouKeikaSochiTitle()(,) As String
        ' Builds a jagged array with one entry per section (0 to 6). Each entry is a two-column
        ' table: column 0 holds the item label and column 1 holds the note text. The row counts
        ' are 13, 12, 9, 15, 6, 12 and 2, matching the note fields declared above.
        ReDim Preserve strSyouKeikaSochiTitle(6)

        '//７項目分ループ
        '//１－１～１－１３
        ReDim Preserve strSyouKeikaSochiTitle(0)(0 To 12, 0 To 1)
        strSyouKeikaSochiTitle(0)(0, 0) = "（１－１　）" : strSyouKeikaSochiTitle(0)(0, 1) = K1_1_特記
        strSyouKeikaSochiTitle(0)(1, 0) = "（１－２　）" : strSyouKeikaSochiTitle(0)(1, 1) = K1_2_特記
        strSyouKeikaSochiTitle(0)(2, 0) = "（１－３　）" : strSyouKeikaSochiTitle(0)(2, 1) = K1_3_特記
        strSyouKeikaSochiTitle(0)(3, 0) = "（１－４　）" : strSyouKeikaSochiTitle(0)(3, 1) = K1_4_特記
        strSyouKeikaSochiTitle(0)(4, 0) = "（１－５　）" : strSyouKeikaSochiTitle(0)(4, 1) = K1_5_特記
        strSyouKeikaSochiTitle(0)(5, 0) = "（１－６　）" : strSyouKeikaSochiTitle(0)(5, 1) = K1_6_特記
        strSyouKeikaSochiTitle(0)(6, 0) = "（１－７　）" : strSyouKeikaSochiTitle(0)(6, 1) = K1_7_特記
        strSyouKeikaSochiTitle(0)(7, 0) = "（１－８　）" : strSyouKeikaSochiTitle(0)(7, 1) = K1_8_特記
        strSyouKeikaSochiTitle(0)(8, 0) = "（１－９　）" : strSyouKeikaSochiTitle(0)(8, 1) = K1_9_特記
        strSyouKeikaSochiTitle(0)(9, 0) = "（１－１０）" : strSyouKeikaSochiTitle(0)(9, 1) = K1_10_特記
        strSyouKeikaSochiTitle(0)(10, 0) = "（１－１１）" : strSyouKeikaSochiTitle(0)(10, 1) = K1_11_特記
        strSyouKeikaSochiTitle(0)(11, 0) = "（１－１２）" : strSyouKeikaSochiTitle(0)(11, 1) = K1_12_特記
        strSyouKeikaSochiTitle(0)(12, 0) = "（１－１３）" : strSyouKeikaSochiTitle(0)(12, 1) = K1_13_特記
        '//２－１～２－１２
        ReDim Preserve strSyouKeikaSochiTitle(1)(0 To 11, 0 To 1)
        strSyouKeikaSochiTitle(1)(0, 0) = "（２－１　）" : strSyouKeikaSochiTitle(1)(0, 1) = K2_1_特記
        strSyouKeikaSochiTitle(1)(1, 0) = "（２－２　）" : strSyouKeikaSochiTitle(1)(1, 1) = K2_2_特記
        strSyouKeikaSochiTitle(1)(2, 0) = "（２－３　）" : strSyouKeikaSochiTitle(1)(2, 1) = K2_3_特記
        strSyouKeikaSochiTitle(1)(3, 0) = "（２－４　）" : strSyouKeikaSochiTitle(1)(3, 1) = K2_4_特記
        strSyouKeikaSochiTitle(1)(4, 0) = "（２－５　）" : strSyouKeikaSochiTitle(1)(4, 1) = K2_5_特記
        strSyouKeikaSochiTitle(1)(5, 0) = "（２－６　）" : strSyouKeikaSochiTitle(1)(5, 1) = K2_6_特記
        strSyouKeikaSochiTitle(1)(6, 0) = "（２－７　）" : strSyouKeikaSochiTitle(1)(6, 1) = K2_7_特記
        strSyouKeikaSochiTitle(1)(7, 0) = "（２－８　）" : strSyouKeikaSochiTitle(1)(7, 1) = K2_8_特記
        strSyouKeikaSochiTitle(1)(8, 0) = "（２－９　）" : strSyouKeikaSochiTitle(1)(8, 1) = K2_9_特記
        strSyouKeikaSochiTitle(1)(9, 0) = "（２－１０）" : strSyouKeikaSochiTitle(1)(9, 1) = K2_10_特記
        strSyouKeikaSochiTitle(1)(10, 0) = "（２－１１）" : strSyouKeikaSochiTitle(1)(10, 1) = K2_11_特記
        strSyouKeikaSochiTitle(1)(11, 0) = "（２－１２）" : strSyouKeikaSochiTitle(1)(11, 1) = K2_12_特記
        '//３－１～３－９
        ReDim Preserve strSyouKeikaSochiTitle(2)(0 To 8, 0 To 1)
        strSyouKeikaSochiTitle(2)(0, 0) = "（３－１　）" : strSyouKeikaSochiTitle(2)(0, 1) = K3_1_特記
        strSyouKeikaSochiTitle(2)(1, 0) = "（３－２　）" : strSyouKeikaSochiTitle(2)(1, 1) = K3_2_特記
        strSyouKeikaSochiTitle(2)(2, 0) = "（３－３　）" : strSyouKeikaSochiTitle(2)(2, 1) = K3_3_特記
        strSyouKeikaSochiTitle(2)(3, 0) = "（３－４　）" : strSyouKeikaSochiTitle(2)(3, 1) = K3_4_特記
        strSyouKeikaSochiTitle(2)(4, 0) = "（３－５　）" : strSyouKeikaSochiTitle(2)(4, 1) = K3_5_特記
        strSyouKeikaSochiTitle(2)(5, 0) = "（３－６　）" : strSyouKeikaSochiTitle(2)(5, 1) = K3_6_特記
        strSyouKeikaSochiTitle(2)(6, 0) = "（３－７　）" : strSyouKeikaSochiTitle(2)(6, 1) = K3_7_特記
        strSyouKeikaSochiTitle(2)(7, 0) = "（３－８　）" : strSyouKeikaSochiTitle(2)(7, 1) = K3_8_特記
        strSyouKeikaSochiTitle(2)(8, 0) = "（３－９　）" : strSyouKeikaSochiTitle(2)(8, 1) = K3_9_特記
        '//４－１～４－１５
        ReDim Preserve strSyouKeikaSochiTitle(3)(0 To 14, 0 To 1)
        strSyouKeikaSochiTitle(3)(0, 0) = "（４－１　）" : strSyouKeikaSochiTitle(3)(0, 1) = K4_1_特記
        strSyouKeikaSochiTitle(3)(1, 0) = "（４－２　）" : strSyouKeikaSochiTitle(3)(1, 1) = K4_2_特記
        strSyouKeikaSochiTitle(3)(2, 0) = "（４－３　）" : strSyouKeikaSochiTitle(3)(2, 1) = K4_3_特記
        strSyouKeikaSochiTitle(3)(3, 0) = "（４－４　）" : strSyouKeikaSochiTitle(3)(3, 1) = K4_4_特記
        strSyouKeikaSochiTitle(3)(4, 0) = "（４－５　）" : strSyouKeikaSochiTitle(3)(4, 1) = K4_5_特記
        strSyouKeikaSochiTitle(3)(5, 0) = "（４－６　）" : strSyouKeikaSochiTitle(3)(5, 1) = K4_6_特記
        strSyouKeikaSochiTitle(3)(6, 0) = "（４－７　）" : strSyouKeikaSochiTitle(3)(6, 1) = K4_7_特記
        strSyouKeikaSochiTitle(3)(7, 0) = "（４－８　）" : strSyouKeikaSochiTitle(3)(7, 1) = K4_8_特記
        strSyouKeikaSochiTitle(3)(8, 0) = "（４－９　）" : strSyouKeikaSochiTitle(3)(8, 1) = K4_9_特記
        strSyouKeikaSochiTitle(3)(9, 0) = "（４－１０）" : strSyouKeikaSochiTitle(3)(9, 1) = K4_10_特記
        strSyouKeikaSochiTitle(3)(10, 0) = "（４－１１）" : strSyouKeikaSochiTitle(3)(10, 1) = K4_11_特記
        strSyouKeikaSochiTitle(3)(11, 0) = "（４－１２）" : strSyouKeikaSochiTitle(3)(11, 1) = K4_12_特記
        strSyouKeikaSochiTitle(3)(12, 0) = "（４－１３）" : strSyouKeikaSochiTitle(3)(12, 1) = K4_13_特記
        strSyouKeikaSochiTitle(3)(13, 0) = "（４－１４）" : strSyouKeikaSochiTitle(3)(13, 1) = K4_14_特記
        strSyouKeikaSochiTitle(3)(14, 0) = "（４－１５）" : strSyouKeikaSochiTitle(3)(14, 1) = K4_15_特記
        '//５－１～５－６
        ReDim Preserve strSyouKeikaSochiTitle(4)(0 To 5, 0 To 1)
        strSyouKeikaSochiTitle(4)(0, 0) = "（５－１　）" : strSyouKeikaSochiTitle(4)(0, 1) = K5_1_特記
        strSyouKeikaSochiTitle(4)(1, 0) = "（５－２　）" : strSyouKeikaSochiTitle(4)(1, 1) = K5_2_特記
        strSyouKeikaSochiTitle(4)(2, 0) = "（５－３　）" : strSyouKeikaSochiTitle(4)(2, 1) = K5_3_特記
        strSyouKeikaSochiTitle(4)(3, 0) = "（５－４　）" : strSyouKeikaSochiTitle(4)(3, 1) = K5_4_特記
        strSyouKeikaSochiTitle(4)(4, 0) = "（５－５　）" : strSyouKeikaSochiTitle(4)(4, 1) = K5_5_特記
        strSyouKeikaSochiTitle(4)(5, 0) = "（５－６　）" : strSyouKeikaSochiTitle(4)(5, 1) = K5_6_特記
        '//６－１～６－１２
        ReDim Preserve strSyouKeikaSochiTitle(5)(0 To 11, 0 To 1)
        strSyouKeikaSochiTitle(5)(0, 0) = "（６－１　）" : strSyouKeikaSochiTitle(5)(0, 1) = K6_1_特記
        strSyouKeikaSochiTitle(5)(1, 0) = "（６－２　）" : strSyouKeikaSochiTitle(5)(1, 1) = K6_2_特記
        strSyouKeikaSochiTitle(5)(2, 0) = "（６－３　）" : strSyouKeikaSochiTitle(5)(2, 1) = K6_3_特記
        strSyouKeikaSochiTitle(5)(3, 0) = "（６－４　）" : strSyouKeikaSochiTitle(5)(3, 1) = K6_4_特記
        strSyouKeikaSochiTitle(5)(4, 0) = "（６－５　）" : strSyouKeikaSochiTitle(5)(4, 1) = K6_5_特記
        strSyouKeikaSochiTitle(5)(5, 0) = "（６－６　）" : strSyouKeikaSochiTitle(5)(5, 1) = K6_6_特記
        strSyouKeikaSochiTitle(5)(6, 0) = "（６－７　）" : strSyouKeikaSochiTitle(5)(6, 1) = K6_7_特記
        strSyouKeikaSochiTitle(5)(7, 0) = "（６－８　）" : strSyouKeikaSochiTitle(5)(7, 1) = K6_8_特記
        strSyouKeikaSochiTitle(5)(8, 0) = "（６－９　）" : strSyouKeikaSochiTitle(5)(8, 1) = K6_9_特記
        strSyouKeikaSochiTitle(5)(9, 0) = "（６－１０）" : strSyouKeikaSochiTitle(5)(9, 1) = K6_10_特記
        strSyouKeikaSochiTitle(5)(10, 0) = "（６－１１）" : strSyouKeikaSochiTitle(5)(10, 1) = K6_11_特記
        strSyouKeikaSochiTitle(5)(11, 0) = "（６－１２）" : strSyouKeikaSochiTitle(5)(11, 1) = K6_12_特記
        '//７－１～７－２
        ReDim Preserve strSyouKeikaSochiTitle(6)(0 To 1, 0 To 1)
        strSyouKeikaSochiTitle(6)(0, 0) = "（７－１　）" : strSyouKeikaSochiTitle(6)(0, 1) = K7_1_特記
        strSyouKeikaSochiTitle(6)(1, 0) = "（７－２　）" : strSyouKeikaSochiTitle(6)(1, 1) = K7_2_特記
        '//-------------------------------------------------------------------------------------------------------------------

        '//改行の行数（表題用）
        Dim intGyousuu As Integer
        ' intPrint counts the lines used on the current page against the 55-line limit.
        ' intGyousuu, despite its label, is the vertical print position that the helpers receive
        ' ByRef and move down.
        Dim intPrint As Integer
        '//見出しを印刷済みか
        Dim blnTitle As Boolean

        intPrint = 0
        intGyousuu = 0
        blnTitle = False

        '//記録ある項目群を取得
        Dim i As Integer
        Dim j As Integer

        i = 0

        ' Runs once per section, for i from 0 to 6. StrKaigyou collects one single-element list
        ' per printed item, and that list is the unit ChangePageList splits into pages.
        Do
            blnTitle = False

            Dim blnKiroku As Boolean
            Dim StrKaigyou As New List(Of List(Of m印刷処理.c複数行))
            Dim StrKaigyouWk As New List(Of m印刷処理.c複数行)
            Dim KaigyouStr As New m印刷処理.c複数行
            Dim StrSyousaiCnt As Integer = 0

            blnKiroku = False

            '//記録の有無
            For j = 0 To UBound(strSyouKeikaSochiTitle(i))
                StrKaigyouWk = New List(Of m印刷処理.c複数行)
                KaigyouStr = New m印刷処理.c複数行
                KaigyouStr.見出し = m印刷処理.MakeSentence(strSyouKeikaSochiTitle(i)(j, 0), 10, vbCrLf, False)
                KaigyouStr.本文 = m印刷処理.MakeSentence(strSyouKeikaSochiTitle(i)(j, 1), 45, vbCrLf, False)

                ' ReDim Preserve trims or pads both arrays to the same upper bound, KaigyouStr.行数,
                ' so the label and body report matching row counts to the body printer.
                ReDim Preserve KaigyouStr.見出し(KaigyouStr.行数)
                ReDim Preserve KaigyouStr.本文(KaigyouStr.行数)

                ' Only items with a non-empty note are queued, so an item with no note text takes
                ' no line on the page.
                If strSyouKeikaSochiTitle(i)(j, 1) <> "" Then
                    blnKiroku = True
                    StrKaigyouWk.Add(KaigyouStr)
                    StrKaigyou.Add(StrKaigyouWk)
                End If
            Next

            If blnKiroku = False Then
                StrKaigyouWk = New List(Of m印刷処理.c複数行)
                KaigyouStr = New m印刷処理.c複数行
                KaigyouStr.見出し = m印刷処理.MakeSentence("（　　　　）", 10, vbCrLf, False)
                KaigyouStr.本文 = m印刷処理.MakeSentence("", 45, vbCrLf, False)

                ReDim Preserve KaigyouStr.見出し(KaigyouStr.行数)
                ReDim Preserve KaigyouStr.本文(KaigyouStr.行数)

                StrKaigyouWk.Add(KaigyouStr)
                StrKaigyou.Add(StrKaigyouWk)
            End If

            ''//改行した内容の件数を数える
            Dim StrKaigyouList As New List(Of List(Of List(Of m印刷処理.c複数行)))

            ' Passes ChangePageList the lines left on the current page (55 - intPrint) and the
            ' full page size 55. For example, with 50 lines already used, 5 lines remain for the
            ' first chunk.
            StrKaigyouList = m印刷処理.ChangePageList(StrKaigyou, 55 - intPrint, 55)

            Dim l As Integer
            l = 0
            For Each StrKaigyouWk2 As List(Of List(Of m印刷処理.c複数行)) In StrKaigyouList
                ' The first chunk of sections 2 to 7 stays on the current page. Every other chunk
                ' resets both counters, starts a new cell list, prints the page header and adds
                ' that list as a new page.
                If i <> 0 AndAlso l = 0 Then
                Else
                    ''//タイトルヘッダ
                    intGyousuu = 0
                    intPrint = 0
                    PrintDataList = New List(Of c印刷_Cell)
                    printTokkiJikouHeader(PrintDataList, intPrintWidth, grayColor, intGyousuu)
                    PrintDataListOfList.Add(PrintDataList)
                End If

                ' blnTitle is reset for each section, so the heading and item list print only
                ' above the first chunk, not on continuation pages.
                If blnTitle = False Then
                    ''//タイトル
                    printTokkiJikouTitle(PrintDataList, intPrintWidth, intGyousuu, StrMidashi(i), StrSentakusiTitle(i), intPrint)
                    blnTitle = True
                End If

                ' Each item is printed at the current position. Body rows start at index 1, so
                ' UBound of 本文 equals the row count. For example, indices 0 to 3 add 3 to
                ' intPrint.
                For Each StrKaigyou2 As List(Of m印刷処理.c複数行) In StrKaigyouWk2
                    ''ボディ
                    printTokkiJikouBody(PrintDataList, intPrintWidth, intGyousuu, StrKaigyou2)

                    ''//見出し１行分
                    intPrint = intPrint + UBound(StrKaigyou2(0).本文)
                Next

                l = l + 1
            Next

            If intPrint >= 55 Then
                ''//タイトルヘッダ
                intGyousuu = 0
                intPrint = 0
                PrintDataList = New List(Of c印刷_Cell)
                printTokkiJikouHeader(PrintDataList, intPrintWidth, grayColor, intGyousuu)
                PrintDataListOfList.Add(PrintDataList)
            End If
            i = i + 1
        Loop While (i <= 6)

        Return True
    End Function

    ''' <summary>
    ''' Adds the page header cells. It places the survey date with an underline, the insurer number
    ''' and insured-person number each with their own underline, and the sheet title. It then sets
    ''' RefTop to the bottom of the title cell. Positions are offsets from intBodyLeft, which is
    ''' -80.
    ''' </summary>
    Private Sub printTokkiJikouHeader(ByRef pdList As List(Of c印刷_Cell), ByVal PrintWidth As Integer, ByVal grayColor As Color, ByRef RefTop As Integer)
        Dim intHeader, intBody, intBodyLeft, intBodyTotal As Integer
        Dim intHeaderOnly As Integer
        Dim pdLine, pdCell As c印刷_Cell
        Dim pdTitle(0) As String
        Dim intNengappi, intPageLeft, intPageElnero As Integer

        ''//帳票番号
        Dim Top4 As Integer

        Top4 = 50

        ''//ヘッダ行の高さ
        intHeader = 45         ''//外枠
        intHeaderOnly = 50     ''//内枠
        intBody = 20
        intBodyLeft = -80
        intBodyTotal = 5


        intNengappi = 400
        intPageLeft = 900
        intPageElnero = 1400

        Dim intTop As Integer = 100

        pdLine = New c印刷_Cell
        pdList.Add(pdLine)
        With pdLine

            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "調査日"

            ' A null survey date prints blank year, month and day slots; any other date prints in
            ' Japanese-era form.
            If isNullDate(P11_実施日時) Then
                .Text1 = .Text1 & "　　　" & "  年  月  日"
            Else
                .Text1 = .Text1 & "　" & d日付関係.和暦YMD(P11_実施日時, False)
            End If

            .TextAlignH = 印刷セル_テキスト印刷位置.左右中央
            .TextAlignV = 印刷セル_テキスト印刷位置.上下中央

            ''//枠無し
            .NoFrame = True

            ''//印刷開始位置
            .left = intBodyLeft + 130
            ' The date text starts at left -80 + 130 = 50, top 100, and is drawn without a frame.
            .top = intTop

            .height = 50
            .width = 0

        End With

        ''//１行後方一行コピー（タイトル）
        pdCell = pdLine
        ' Copies the date cell to draw an underline below it. The line is at left 170, width 280
        ' and thickness 4; its top moves down by the text height, and its own height is 0 so it
        ' prints as a line.
        pdLine = pdLine.CellCopy(pdLine, pdList, 印刷セル_コピー方向.後方, 1)

        With pdLine
            ''//枠線は出力
            .left = intBodyLeft + 250
            .AttrLine = True
            .FrameBold = 4
            .width = 280
            .top = .top + .height
            .height = 0
        End With

        ''//保険者番号を出力する
        pdLine = pdLine.CellCopy(pdCell, pdList, 印刷セル_コピー方向.後方横, 1)
        ' Copies from pdCell, the saved text cell, not from the underline, so the insurer number
        ' keeps the text style and frameless setting. It is placed beside the date at left 640.
        With pdLine
            .left = intBodyLeft + 720
            .Fontsize = 9
            .Text1 = "保険者番号　" & P11_保険者番号
            .height = 50
        End With

        ''//枠線印刷
        pdCell = pdLine
        ' Underline for the insurer number at left 820, width 250, one text height below it.
        pdLine = pdLine.CellCopy(pdLine, pdList, 印刷セル_コピー方向.後方, 1)
        With pdLine
            .left = intBodyLeft + 900
            .AttrLine = True
            .FrameBold = 4
            .width = 250
            .top = .top + .height
            .height = 0
        End With
        ' Insured-person number text, copied from the insurer-number text cell, at left 1170; its
        ' underline follows at left 1380, width 250.
        pdLine = pdLine.CellCopy(pdCell, pdList, 印刷セル_コピー方向.後方横, 1)
        With pdLine
            .left = intBodyLeft + 1250
            .Fontsize = 9
            .Text1 = "被保険者番号　" & P11_被保険者番号
            .height = 50
        End With
        ''//枠線印刷
        pdCell = pdLine
        pdLine = pdLine.CellCopy(pdLine, pdList, 印刷セル_コピー方向.後方, 1)
        With pdLine
            .left = intBodyLeft + 1460
            .AttrLine = True
            .FrameBold = 4
            .width = 250
            .top = .top + .height
            .height = 0
        End With

        ' Copies the insured-person text cell vertically and reuses it as the sheet title: it
        ' moves 10 up, sits at left 0, uses 13pt and is 80 high. The header's end position is then
        ' taken from the bottom of this cell.
        pdLine = pdLine.CellCopy(pdCell, pdList, 印刷セル_コピー方向.後方縦, 1)
        With pdLine
            '//１行目：帳票タイトル
            .top = .top - 10
            .left = 0
            .Fontsize = 13

            .Text1 = "認定調査票（特記事項）"
            .height = 80
        End With


        '//ヘッダー部分を印刷した高さ
        RefTop = pdLine.top + pdLine.height

    End Sub

    ''//タイトル/見出し
    Private Sub printTokkiJikouTitle(ByRef pdList As List(Of c印刷_Cell), ByVal PrintWidth As Integer, ByRef RefTop As Integer, ByVal Str_t1 As String, ByVal Str_t2 As String, ByRef IntGyosu As Integer)
        ' Prints the section heading across the full width at RefTop, then the wrapped item list
        ' one row per cell below it. It moves RefTop to the last row's bottom and adds to IntGyosu
        ' the rows it used.
        Dim pdLine As New c印刷_Cell
        pdList.Add(pdLine)

        Dim strMidashi As String()


        ''//----------------------------------------------------------------------------------------------------------- 
        ''// 見出し（タイトル）                                                                                        
        ''//----------------------------------------------------------------------------------------------------------- 

        With pdLine
            .NoFrame = True
            ''//高さ調整
            .top = RefTop

            ''//印刷開始位置
            .left = 0
            .FontBold = True
            .Fontsize = 11

            .TextAlignH = 印刷セル_テキスト印刷位置.左右中央
            .TextAlignV = 印刷セル_テキスト印刷位置.上下中央

            .height = 60

            .width = PrintWidth - 0
            .Text1 = Str_t1

        End With
        ' Wraps the comma-separated item titles at width 55; the first printed row is index 1.
        strMidashi = m印刷処理.MakeSentence(Str_t2, 55, vbCrLf, False)
        ''//設問行　コピー
        pdLine = pdLine.CellCopy(pdLine, pdList, 印刷セル_コピー方向.後方縦, 1)
        With pdLine
            .FontBold = False
            .Fontsize = 9
            .FontName = "ＭＳ ゴシック"
            .Text1 = strMidashi(1)
            .height = 40
        End With

        ' Any further wrapped rows, from index 2 up, are each copied below the previous row with
        ' the same 9pt, 40-high style.
        If UBound(strMidashi) > 1 Then
            Dim k As Integer
            For k = 2 To UBound(strMidashi)
                pdLine = pdLine.CellCopy(pdLine, pdList, 印刷セル_コピー方向.後方縦, 1)
                With pdLine
                    .Text1 = strMidashi(k)
                End With
            Next
        End If

        ''//ヘッダー部分を印刷した高さ
        RefTop = pdLine.top + pdLine.height
        ' Adds strMidashi.Length, one more than the highest index, to the caller's line count. For
        ' example, indices 0 to 3 add 4, which covers the heading row as well as the three item
        ' rows.
        IntGyosu = IntGyosu + strMidashi.Length

    End Sub

    ''' <summary>
    ''' Prints one note item as a label cell at left 40, width 230, with each body row beside it.
    ''' Every row gets an underline spanning the width. RefTop ends at the bottom of the last text
    ''' row.
    ''' </summary>
    Private Sub printTokkiJikouBody(ByRef pdList As List(Of c印刷_Cell), ByVal PrintWidth As Integer, ByRef RefTop As Integer, ByVal StrList As List(Of m印刷処理.c複数行))
        '//19/1/29行数（改行後）
        Dim intGyosu As Integer
        Dim pdLine As New c印刷_Cell
        pdList.Add(pdLine)

        Dim Left_Print As Integer

        Left_Print = 40

        ''//----------------------------------------------------------------------------------------------------------- 
        ''// 見出し（タイトル）                                                                                        
        ''//----------------------------------------------------------------------------------------------------------- 
        With pdLine
            .NoFrame = True
            ''//高さ調整
            .top = RefTop

            ''//印刷開始位置
            .left = Left_Print
            .Fontsize = 9
            .TextAlignH = 印刷セル_テキスト印刷位置.左右中央
            .TextAlignV = 印刷セル_テキスト印刷位置.上下中央
            .height = 40
            .width = 230
            ' Only the first wrapped label row, index 1, is printed.
            .Text1 = StrList(0).見出し(1)
        End With

        ''//設問行　コピー
        For intGyosu = 1 To StrList(0).本文.Length - 1
            ' The first body row is copied sideways to sit beside the label; each later row is
            ' copied below the previous text row.
            If intGyosu = 1 Then
                pdLine = pdLine.CellCopy(pdLine, pdList, 印刷セル_コピー方向.後方横, 1)

            Else
                pdLine = pdLine.CellCopy(pdLine, pdList, 印刷セル_コピー方向.後方縦, 1)
            End If
            With pdLine
                .Text1 = StrList(0).本文(intGyosu)
            End With

            ''//ボディの線（外枠）
            Dim pdTmp As c印刷_Cell
            ' The underline is copied below the text row but is not assigned to pdLine. The next
            ' text row therefore chains from the text cell, and the line never shifts the text
            ' layout.
            pdTmp = pdLine.CellCopy(pdLine, pdList, 印刷セル_コピー方向.後方縦, 1)
            With pdTmp
                .left = Left_Print
                .height = 0
                .NoFrame = False
                .width = PrintWidth - 40
                .AttrLine = True
            End With

        Next

        ''//ヘッダー部分を印刷した高さ
        RefTop = pdLine.top + pdLine.height

    End Sub

End Class
