' Sorts the program's cached records and holds insured-person certificate data. cCashComparer
' picks a comparison by the runtime type of the first argument and builds a kana name key for each
' side, mostly through f_Adjustソート用_姓名. It breaks name ties with type-specific fields, and it
' treats types it does not recognise as equal. cCashData is an abstract base exposing a key and
' two sort keys. cCashHokensyo stores a certificate's numbers, care level, slot fields and
' validity dates, resolving start and end dates from internal, alternate and display values in a
' fixed priority, and copies itself field by field through a shared reflection cache.
Option Strict On
Option Explicit On

Imports System.Data
Imports FCLib
Imports 施設版.cV4_実績管理_付帯サービス設定と表示


''' <summary>
''' Both interfaces are implemented so the same instance can serve generic and non-generic sorts;
''' the non-generic entry casts to T and delegates to the generic Compare.
''' </summary>
Public Class cCashComparer(Of T)
    Implements IComparer(Of T), IComparer


    Dim sortType As FCLib.en.ソート順

    Public Sub New(pSortType As FCLib.en.ソート順)

        sortType = pSortType

    End Sub


    Public Function Compare(o1 As T, o2 As T) As Integer Implements IComparer(Of T).Compare

        ' Nothing sorts before any object and two Nothing values are equal; past this block both
        ' arguments are non-null.
        If o1 Is Nothing Then
            If o2 Is Nothing Then Return 0
            Return -1
        Else
            If o2 Is Nothing Then
                If o1 Is Nothing Then Return 0
                Return 1
            End If
        End If

        ' The branch is chosen by the type of o1 only, and o2 is then read with the same casts and
        ' field names, so both arguments are expected to be of the same type.
        If GetType(cCashHokensyo).IsInstanceOfType(o1) Then

            ' Reads the public field SortKey of T by reflection and compares case-insensitively
            ' with CompareMethod.Text, while the other branches use StrComp's default binary
            ' comparison.
            Dim v1 As String = GetType(T).GetField("SortKey").GetValue(o1).ToString
            Dim v2 As String = GetType(T).GetField("SortKey").GetValue(o2).ToString

            Dim s1 As String = makeSortKey氏名(v1)
            Dim s2 As String = makeSortKey氏名(v2)

            Return StrComp(s1, s2, CompareMethod.Text)


        ElseIf GetType(cCashRiyosya).IsInstanceOfType(o1) Then

            ' Surname and given-name kana go through the two-argument key, which pads the surname
            ' to a fixed width so the whole surname is compared before any given-name character.
            Dim s1 As String = makeSortKey氏名(
                GetType(cCashRiyosya).GetField(NameOf(cCashRiyosya.KanaSei)).GetValue(o1).ToString,
                GetType(cCashRiyosya).GetField(NameOf(cCashRiyosya.KanaMei)).GetValue(o1).ToString
                )

            Dim s2 As String = makeSortKey氏名(
                GetType(cCashRiyosya).GetField(NameOf(cCashRiyosya.KanaSei)).GetValue(o2).ToString,
                GetType(cCashRiyosya).GetField(NameOf(cCashRiyosya.KanaMei)).GetValue(o2).ToString
                )

            If StrComp(s1, s2) = 0 Then Return 0
            If StrComp(s1, s2) < 0 Then Return -1
            If StrComp(s1, s2) > 0 Then Return 1

        ElseIf GetType(cデータ_請求手順_利用者別).IsInstanceOfType(o1) Then

            ' Only one kana field exists here, so an empty given name is passed and the key still
            ' gets the padded two-part layout.
            Dim s1 As String = makeSortKey氏名(
                GetType(cデータ_請求手順_利用者別).GetField(NameOf(cデータ_請求手順_利用者別.氏名_フリガナ)).GetValue(o1).ToString,
                "")

            Dim s2 As String = makeSortKey氏名(
                GetType(cデータ_請求手順_利用者別).GetField(NameOf(cデータ_請求手順_利用者別.氏名_フリガナ)).GetValue(o2).ToString,
                "")

            If StrComp(s1, s2) = 0 Then Return 0
            If StrComp(s1, s2) < 0 Then Return -1
            If StrComp(s1, s2) > 0 Then Return 1

        ElseIf GetType(c一覧表示_データクラス).IsInstanceOfType(o1) Then

            ' The auxiliary key is appended after the name key, so records of the same person are
            ' ordered by that auxiliary text.
            Dim s1 As String = makeSortKey氏名(TryCast(o1, c一覧表示_データクラス).利用者キャッシュデータ.simeiKana_Trimなし) + TryCast(o1, c一覧表示_データクラス).ソート用_キー_補助情報
            Dim s2 As String = makeSortKey氏名(TryCast(o2, c一覧表示_データクラス).利用者キャッシュデータ.simeiKana_Trimなし) + TryCast(o2, c一覧表示_データクラス).ソート用_キー_補助情報

            If StrComp(s1, s2) = 0 Then Return 0
            If StrComp(s1, s2) < 0 Then Return -1
            If StrComp(s1, s2) > 0 Then Return 1


        ElseIf GetType(c一覧_日常業務_日付別).IsInstanceOfType(o1) Then

            If o1 Is Nothing AndAlso o2 Is Nothing Then Return 0
            If o1 Is Nothing Then Return -1
            If o2 Is Nothing Then Return 1

            ' Equal names do not return here; they fall through to the service-kind and date
            ' tie-breakers below.
            Dim s1 As String = makeSortKey氏名(TryCast(o1, c一覧_日常業務_日付別).cr.simeiKana_Trimなし)
            Dim s2 As String = makeSortKey氏名(TryCast(o2, c一覧_日常業務_日付別).cr.simeiKana_Trimなし)

            If StrComp(s1, s2) < 0 Then Return -1
            If StrComp(s1, s2) > 0 Then Return 1


            Dim c1 As c一覧_日常業務_日付別 = TryCast(o1, c一覧_日常業務_日付別)
            Dim c2 As c一覧_日常業務_日付別 = TryCast(o2, c一覧_日常業務_日付別)


            Dim n1 As Integer = fc.ToInt(Mid(c1.サービスコード6桁, 1, 2), False)
            ' Only Is福祉用具 decides n1 and n2: 80 for those items and 0 for the rest, so for the
            ' same person the other services come first.
            If c1.Is福祉用具 Then n1 = 80 Else n1 = 0
            Dim n2 As Integer = fc.ToInt(Mid(c2.サービスコード6桁, 1, 2), False)
            If c2.Is福祉用具 Then n2 = 80 Else n2 = 0
            If n1 < n2 Then Return -1
            If n1 > n2 Then Return 1


            ' Last tie-breaker is the earlier サービス日 first; same person, kind and date compare
            ' equal.
            If c1.サービス日 < c2.サービス日 Then Return -1
            If c1.サービス日 > c2.サービス日 Then Return 1

            Return 0


        ElseIf GetType(cV4_データ_売掛入金).IsInstanceOfType(o1) Then

            ' This key is compared raw, without the kana conversion or the 0/9 prefix, so
            ' half-width and katakana input sort by character code.
            Dim s1 As String = (TryCast(o1, cV4_データ_売掛入金))._p氏名フリガナ
            Dim s2 As String = (TryCast(o2, cV4_データ_売掛入金))._p氏名フリガナ
            If StrComp(s1, s2) = 0 Then Return 0
            If StrComp(s1, s2) < 0 Then Return -1
            If StrComp(s1, s2) > 0 Then Return 1


        ElseIf GetType(cCashJigyosyo).IsInstanceOfType(o1) Then

            Dim s1 As String = makeSortKey氏名(
                    GetType(cCashJigyosyo).GetField(NameOf(cCashJigyosyo.名称_フリガナ)).GetValue(o1).ToString,
                    "")

            Dim s2 As String = makeSortKey氏名(
                GetType(cCashJigyosyo).GetField(NameOf(cCashJigyosyo.名称_フリガナ)).GetValue(o2).ToString,
                "")

            If StrComp(s1, s2) = 0 Then Return 0
            If StrComp(s1, s2) < 0 Then Return -1
            If StrComp(s1, s2) > 0 Then Return 1

        ElseIf GetType(cデータ_ログイン).IsInstanceOfType(o1) Then

            Dim s1 As String = makeSortKey氏名(
                GetType(cデータ_ログイン).GetField(NameOf(cデータ_ログイン.SeiFurigana)).GetValue(o1).ToString,
                GetType(cデータ_ログイン).GetField(NameOf(cデータ_ログイン.MeiFurigana)).GetValue(o1).ToString)

            Dim s2 As String = makeSortKey氏名(
                GetType(cデータ_ログイン).GetField(NameOf(cデータ_ログイン.SeiFurigana)).GetValue(o2).ToString,
                GetType(cデータ_ログイン).GetField(NameOf(cデータ_ログイン.MeiFurigana)).GetValue(o2).ToString)

            If StrComp(s1, s2) = 0 Then Return 0
            If StrComp(s1, s2) < 0 Then Return -1
            If StrComp(s1, s2) > 0 Then Return 1

        ElseIf GetType(cデータ_保険者).IsInstanceOfType(o1) Then

            Dim s1 As String = makeSortKey氏名(
                    GetType(cデータ_保険者).GetField(NameOf(cデータ_保険者.保険者名かな)).GetValue(o1).ToString,
                    "")

            Dim s2 As String = makeSortKey氏名(
                GetType(cデータ_保険者).GetField(NameOf(cデータ_保険者.保険者名かな)).GetValue(o2).ToString,
                "")

            If StrComp(s1, s2) = 0 Then Return 0
            If StrComp(s1, s2) < 0 Then Return -1
            If StrComp(s1, s2) > 0 Then Return 1

        ElseIf GetType(cデータ_登録_保険外サービス).IsInstanceOfType(o1) Then

            Dim s1 As String = makeSortKey氏名(
                    GetType(cデータ_登録_保険外サービス).GetField(NameOf(cデータ_登録_保険外サービス.名称カナ)).GetValue(o1).ToString,
                    "")

            Dim s2 As String = makeSortKey氏名(
                GetType(cデータ_登録_保険外サービス).GetField(NameOf(cデータ_登録_保険外サービス.名称カナ)).GetValue(o2).ToString,
                "")

            If StrComp(s1, s2) = 0 Then Return 0
            If StrComp(s1, s2) < 0 Then Return -1
            If StrComp(s1, s2) > 0 Then Return 1

        ElseIf GetType(cデータ_連絡メール_グループ).IsInstanceOfType(o1) Then

            Dim s1 As String = makeSortKey氏名(
                    GetType(cデータ_連絡メール_グループ).GetField(NameOf(cデータ_連絡メール_グループ.グループ名_カナ)).GetValue(o1).ToString,
                    "")

            Dim s2 As String = makeSortKey氏名(
                GetType(cデータ_連絡メール_グループ).GetField(NameOf(cデータ_連絡メール_グループ.グループ名_カナ)).GetValue(o2).ToString,
                "")

            ' Equal group names have no return here and fall through to the final Return 0.
            If StrComp(s1, s2) < 0 Then Return -1
            If StrComp(s1, s2) > 0 Then Return 1

        ElseIf GetType(DataRow).IsInstanceOfType(o1) AndAlso TryCast(o1, DataRow).Table.Columns.Contains("氏名カナ") AndAlso TryCast(o2, DataRow).Table.Columns.Contains("氏名カナ") Then

            Dim s1 As String = makeSortKey氏名(TryCast(o1, DataRow).Item("氏名カナ").ToString)
            Dim s2 As String = makeSortKey氏名(TryCast(o2, DataRow).Item("氏名カナ").ToString)

            If StrComp(s1, s2) = 0 Then Return 0
            If StrComp(s1, s2) < 0 Then Return -1
            If StrComp(s1, s2) > 0 Then Return 1


        ElseIf TypeOf o1 Is Iデータ_レポート Then

            Dim s1 As String
            Dim s2 As String

            Dim c1 As Iデータ_レポート = CType(o1, Iデータ_レポート)
            Dim c2 As Iデータ_レポート = CType(o2, Iデータ_レポート)

            ' Names ascend, then for the same name the larger 掲載期間 comes first, then the later
            ' sort date; e.g. two reports for one person with periods 3 and 1 order 3 before 1.
            s1 = f_Adjustソート用_姓名(c1.GetStringソート用利用者名)
            s2 = f_Adjustソート用_姓名(c2.GetStringソート用利用者名)
            If s1 = s2 Then
                Dim n1 As Integer = c1.GetInteger掲載期間
                Dim n2 As Integer = c2.GetInteger掲載期間
                If n1 = n2 Then
                    Dim d1 As Date = c1.GetDateソート用日付
                    Dim d2 As Date = c2.GetDateソート用日付
                    If d1 > d2 Then Return -1
                    If d1 < d2 Then Return 1
                    Return 0
                Else
                    If n1 > n2 Then
                        Return -1
                    Else
                        Return 1
                    End If
                End If
            Else
                If s1 < s2 Then
                    Return -1
                Else
                    Return 1
                End If
            End If

        ElseIf GetType(cV4_日常業務_食事摂取_一覧設定.c日常業務_食事摂取_記入用紙表示用).IsInstanceOfType(o1) Then


            Dim s1 As String = makeSortKey氏名(
                    TryCast(o1, cV4_日常業務_食事摂取_一覧設定.c日常業務_食事摂取_記入用紙表示用).フリガナ)

            Dim s2 As String = makeSortKey氏名(
                TryCast(o2, cV4_日常業務_食事摂取_一覧設定.c日常業務_食事摂取_記入用紙表示用).フリガナ)

            If StrComp(s1, s2) = 0 Then Return 0
            If StrComp(s1, s2) < 0 Then Return -1
            If StrComp(s1, s2) > 0 Then Return 1

        ElseIf GetType(Myビュー_日常業務_排泄一覧.排泄一覧_パラメータ).IsInstanceOfType(o1) Then

            Dim s1 As String = makeSortKey氏名(
                    TryCast(o1, Myビュー_日常業務_排泄一覧.排泄一覧_パラメータ).利用者キャッシュデータ.simeiKana_Trimなし)

            Dim s2 As String = makeSortKey氏名(
                TryCast(o2, Myビュー_日常業務_排泄一覧.排泄一覧_パラメータ).利用者キャッシュデータ.simeiKana_Trimなし)

            If StrComp(s1, s2) = 0 Then Return 0
            If StrComp(s1, s2) < 0 Then Return -1
            If StrComp(s1, s2) > 0 Then Return 1


        Else
        End If

        ' Unrecognised types, and equal keys in branches without their own equality return, end
        ' here as equal, so their relative order is left to the sort algorithm.
        Return 0
    End Function

    ''' <summary>
    ''' CType fails if an argument cannot be converted to T.
    ''' </summary>
    Public Function Compare1(x As Object, y As Object) As Integer Implements IComparer.Compare
        Return Me.Compare(CType(x, T), CType(y, T))
    End Function

    ''' <summary>
    ''' Single-field key: just the adjusted string, with no padding.
    ''' </summary>
    Private Function makeSortKey氏名(o1val As String) As String
        Return f_Adjustソート用_姓名(o1val)
    End Function
    Private Function makeSortKey氏名(i姓 As String, i名 As String) As String

        ' Builds a fixed-width key: the adjusted surname cut or padded to 50 characters, one
        ' space, then the given name, not converted, cut or padded to 50. E.g. for (たなか, ゆう) and
        ' (たなかだ, あ), after 0たなか the first key has a space and the second has だ, so the shorter
        ' surname sorts first whatever the given names are.
        Return Mid(f_Adjustソート用_姓名(i姓) + fc.s文字関係.RepeatString(50, " "), 1, 50) + " " + Mid(i名 + fc.s文字関係.RepeatString(50, " "), 1, 50)
    End Function
    ''' <summary>
    ''' Shared so other code can build the same key. Converts to full-width then hiragana, so ﾀﾅｶ,
    ''' タナカ and たなか give the same text, and prefixes 0 when the first character is in the kana list,
    ''' else 9. E.g. タナカ gives 0たなか, an empty string gives 9, and a name starting with kanji or ー
    ''' gets 9, so all such names sort after kana names.
    ''' </summary>
    Public Shared Function f_Adjustソート用_姓名(i姓 As String) As String

        Dim i As String = StrConv(StrConv(i姓, VbStrConv.Wide), VbStrConv.Hiragana)
        Dim o As String = "0"
        If "" = i Then
            o = "9"
        Else
            If -1 = ("あぁいぃうぅえぇおぉかがきぎくぐけげこごさざしじすずせぜそぞただちぢつづってでとどなにぬねのはばぱひびぴふぶぷへべぺほぼぽまみむめもやゃゆゅよょらりるれろわをん").IndexOf(Mid(i, 1, 1)) Then
                '最初の文字が・ー」*などの場合。
                o = "9"
            End If
        End If
        Return o + i
    End Function
End Class

''' <summary>
''' Abstract base for cached entries: subclasses supply an identity key and two sort keys, and mData
''' is a public cデータ_基本 field that callers or subclasses fill.
''' </summary>
Public MustInherit Class cCashData
    Public mData As cデータ_基本

    MustOverride ReadOnly Property Key() As String
    MustOverride ReadOnly Property SortKey_固有() As String
    MustOverride ReadOnly Property SortKey_フリガナ() As String
End Class

''' <summary>
''' Clone copies every public field through reflection, so a newly added public field is copied
''' automatically while a newly added private field is not.
''' </summary>
Public Class cCashHokensyo
    ''' <summary>
    ''' Clone overwrites this with a new GUID after copying, so a copy never keeps the source's
    ''' value.
    ''' </summary>
    Public 更新キー As String 'GUID
    Public PK_Hokensyo As String = ""
    ''' <summary>
    ''' Private internal dates: they back the kaisiBi and syuryoBi setters and are read first only
    ''' when the getter's flag is True.
    ''' </summary>
    Private m内部_KaisiBi As Date = New Date
    Private m内部_syuryoBi As Date = New Date
    Public hyojiKaisiBi As Date = New Date
    Public hyojiSyuryoBi As Date = New Date
    ''' <summary>
    ''' When not a null date per mAdo.isNullDate, these outrank the display dates in kaisiBi and
    ''' syuryoBi.
    ''' </summary>
    Public 保険者番号が異なるときの_認定の有効期間_開始日 As Date
    Public 保険者番号が異なるときの_認定の有効期間_終了日 As Date

    Public IsTajigyosyo As Boolean = False
    Public TajigyosyoColor As Color = Color.White


    Public IsYobo As Boolean = False
    Public HokatuJigyosyoNo As String = ""
    Public HokatuSemonninNo As String = ""

    Public HokensyaNo As String = ""
    Public HihoNo As String = ""
    Public Yokaigodo As String = ""
    Public SinseiKubun As String = ""
    Public NinteiBi As Date = New Date
    Public Sinsakai As String = ""
    Public JigyosyoNo43_Jno_1 As String = ""
    Public JigyosyoNo43_Tanto_1 As String = ""
    Public JigyosyoNo43_KaisiBi_1 As Date = New Date
    Public JigyosyoNo43_Jno_2 As String = ""
    Public JigyosyoNo43_Tanto_2 As String = ""
    Public JigyosyoNo43_KaisiBi_2 As Date = New Date
    Public JigyosyoNo43_Jno_3 As String = ""
    Public JigyosyoNo43_Tanto_3 As String = ""
    Public JigyosyoNo43_KaisiBi_3 As Date = New Date
    Public SiteiJigyosyoNo43_Jno As String = ""
    Public SiteiJigyosyoNo43_Tanto As String = ""
    Public SiteiJigyosyoNo43_KaisiBi As Date = New Date
    Public Syuruibetu_ServiceSyurui_1 As String = ""
    Public Syuruibetu_GendoGaku_1 As Integer = 0
    Public Syuruibetu_ServiceSyurui_2 As String = ""
    Public Syuruibetu_GendoGaku_2 As Integer = 0
    Public Syuruibetu_ServiceSyurui_3 As String = ""
    Public Syuruibetu_GendoGaku_3 As Integer = 0
    Public KyufuSeigen_Naiyo_1 As String = ""
    Public KyufuSeigen_Kubun_1 As String = ""
    Public KyufuSeigen_KaisiBi_1 As Date = New Date
    Public KyufuSeigen_SyuryoBi_1 As Date = New Date
    Public kyufuSeigen_KyufuRitu_1 As Integer = 0
    Public KyufuSeigen_KyufuNaiyo_1 As String = ""
    Public KyufuSeigen_Naiyo_2 As String = ""
    Public KyufuSeigen_Kubun_2 As String = ""
    Public KyufuSeigen_KaisiBi_2 As Date = New Date
    Public KyufuSeigen_SyuryoBi_2 As Date = New Date
    Public kyufuSeigen_KyufuRitu_2 As Integer = 0
    Public KyufuSeigen_KyufuNaiyo_2 As String = ""
    Public KyufuSeigen_Naiyo_3 As String = ""
    Public KyufuSeigen_Kubun_3 As String = ""
    Public KyufuSeigen_KaisiBi_3 As Date = New Date
    Public KyufuSeigen_SyuryoBi_3 As Date = New Date
    Public kyufuSeigen_KyufuRitu_3 As Integer = 0
    Public KyufuSeigen_KyufuNaiyo_3 As String = ""
    Public SiteiKyufuSeigen_Naiyo As String = ""
    Public SiteiKyufuSeigen_Kubun As String = ""
    Public SiteiKyufuSeigen_KaisiBi As Date = New Date
    Public SiteiKyufuSeigen_SyuryoBi As Date = New Date
    Public SiteikyufuSeigen_KyufuRitu As Integer = 0
    Public SiteikyufuSeigen_KyufuNaiyo As String = ""
    Public 認知症 As String = ""

    ''' <summary>
    ''' Values returned by GetSinseiKubunEnum from the first character of SinseiKubun: 1 to 5 and N
    ''' each map to one member, and anything else gives None.
    ''' </summary>
    Public Enum SinseiKubunEnum
        None
        新規申請
        変更申請
        更新申請
        認定新規
        認定継続
        その他
    End Enum
    ''' <summary>
    ''' Returns False for empty, 自立, Ⅰ and any value starting with Ⅱ, so Ⅱa and Ⅱb give False; every
    ''' other non-empty value, e.g. Ⅲa or Ⅳ, returns True.
    ''' </summary>
    Public ReadOnly Property Is認知症() As Boolean
        Get
            '認知症（該当：□Ⅱa、Ⅱb、Ⅲa、Ⅳ、Ⅴ　　非該当：□自立度、Ⅰ、□Ⅱbまたは自立度Ⅱ、不明）
            If ("" = 認知症) OrElse ("自立" = 認知症) Then
                Return False
            Else
                If ("Ⅰ" = 認知症) Then Return False

                If ("Ⅱ" = Mid(認知症, 1, 1)) Then Return False

            End If
            Return True
        End Get
    End Property


    Public ReadOnly Property aDebug() As String
        Get
            Dim w As String = ""
            Dim k As String = ""
            ' The prefix of PK_Hokensyo before its first underscore is shown only when the
            ' underscore is past position 1; with no underscore or a leading one the prefix is
            ' empty. E.g. ABC_01 gives ABC.
            If InStr(PK_Hokensyo, "_") > 1 Then
                k = Mid(PK_Hokensyo, 1, InStr(PK_Hokensyo, "_") - 1)
            End If
            w = k & " " & HokensyaNo + ":" & HihoNo
            ' Uses the dates resolved with the flag False, so it shows the alternate or display
            ' period rather than the internal one whenever those are set.
            w &= " 有効期間：" & fc.d日付関係.__和暦YMD_MyDate内部用(kaisiBi(False)) + "～" + fc.d日付関係.__和暦YMD_MyDate内部用(syuryoBi)
            w &= " 区分:" & Yokaigodo
            w &= " 支援事:" & SiteiJigyosyoNo43_Jno + " " + fc.d日付関係.__和暦YMD_MyDate内部用(SiteiJigyosyoNo43_KaisiBi)
            Return w
        End Get
    End Property
    ''' <summary>
    ''' Default indexed property, so an instance called with (True) reads it. Getter priority:
    ''' internal date when the flag is True and it is not null; else the alternate start date; else
    ''' hyojiKaisiBi; else the internal date even if null. E.g. flag False, alternate null, display
    ''' set: display wins although the internal date is set. The setter always writes the internal
    ''' date, whatever the flag.
    ''' </summary>
    Default Public Property kaisiBi(is内部の請求用期間を使用する As Boolean) As Date
        Get

            If is内部の請求用期間を使用する Then
                If mAdo.isNullDate(m内部_KaisiBi) = False Then
                    Return m内部_KaisiBi
                End If
            End If

            If mAdo.isNullDate(保険者番号が異なるときの_認定の有効期間_開始日) = False Then
                Return 保険者番号が異なるときの_認定の有効期間_開始日
            End If

            If mAdo.isNullDate(hyojiKaisiBi) = False Then
                Return hyojiKaisiBi
            Else
                Return m内部_KaisiBi
            End If
        End Get
        Set(value As Date)
            m内部_KaisiBi = value
        End Set
    End Property
    ''' <summary>
    ''' Same resolution order as kaisiBi, applied to end dates; the flag is optional and defaults to
    ''' False.
    ''' </summary>
    Public Property syuryoBi(Optional is内部の請求用期間を使用する As Boolean = False) As Date
        Get
            If is内部の請求用期間を使用する Then
                If mAdo.isNullDate(m内部_syuryoBi) = False Then
                    Return m内部_syuryoBi
                End If
            End If

            If mAdo.isNullDate(保険者番号が異なるときの_認定の有効期間_終了日) = False Then
                Return 保険者番号が異なるときの_認定の有効期間_終了日
            End If

            If mAdo.isNullDate(hyojiSyuryoBi) = False Then
                Return hyojiSyuryoBi
            Else
                Return m内部_syuryoBi
            End If
        End Get
        Set(value As Date)
            m内部_syuryoBi = value
        End Set
    End Property

    ''' <summary>
    ''' Shared cache of public field metadata, filled on the first Clone call while the array is
    ''' still empty (UBound -1) and reused by every later call.
    ''' </summary>
    Private Shared mPublicFieldList() As System.Reflection.FieldInfo = {}
    Public Sub Clone(ByVal iOrgInstance As cCashHokensyo)
        'reflectionにより、内容をコピーする
        If 0 > UBound(mPublicFieldList) Then
            mPublicFieldList = iOrgInstance.GetType().GetFields()
        End If

        ' Copies each public field value as is, so reference-type fields end up shared between
        ' source and copy.
        For Each sOriginalField As System.Reflection.FieldInfo In mPublicFieldList
            With sOriginalField
                .SetValue(Me, .GetValue(iOrgInstance))
            End With
        Next
        ' Runs after the loop so the new GUID is not overwritten. Private internal dates are not
        ' in the public field list, so they are set through the properties; reading with False
        ' resolves the alternate, display, then internal date, and that result becomes the copy's
        ' internal date.
        With Me
            .更新キー = Guid.NewGuid().ToString()
            .kaisiBi(False) = iOrgInstance.kaisiBi(False)
            .syuryoBi() = iOrgInstance.syuryoBi()
        End With
    End Sub

    Public ReadOnly Property 利用者請求AndTMS用_保険給付率() As Integer
        Get
            ' Returns 0 when HihoNo starts with H; otherwise returns the specified rate, treating
            ' 0 as unset and replacing it with 90. E.g. 70 gives 70, and 0 gives 90.
            If Left(HihoNo, 1) = "H" Then Return 0

            Return If(SiteikyufuSeigen_KyufuRitu = 0, 90, SiteikyufuSeigen_KyufuRitu)
        End Get
    End Property

    Public ReadOnly Property Is申請中() As Boolean
        Get
            ' Codes 1 to 3 give True; any other value leaves the Select without a Return, so the
            ' property yields the Boolean default False.
            Select Case GetSinseiKubunEnum()
                Case SinseiKubunEnum.新規申請, SinseiKubunEnum.変更申請, SinseiKubunEnum.更新申請
                    Return True
            End Select
        End Get
    End Property

    Public Function GetSinseiKubunEnum() As SinseiKubunEnum
        Return GetSinseiKubunEnum(SinseiKubun)
    End Function
    Public Shared Function GetSinseiKubunEnum(ByVal kubunString As String) As SinseiKubunEnum
        ' Only the first character matters, e.g. 2X gives 変更申請; an empty string gives None.
        Dim c As String = Mid(kubunString, 1, 1)
        If "1" = c Then Return SinseiKubunEnum.新規申請
        If "2" = c Then Return SinseiKubunEnum.変更申請
        If "3" = c Then Return SinseiKubunEnum.更新申請
        If "4" = c Then Return SinseiKubunEnum.認定新規
        If "5" = c Then Return SinseiKubunEnum.認定継続
        If "N" = c Then Return SinseiKubunEnum.その他
        Return SinseiKubunEnum.None
    End Function


End Class
