' Writes the fixed-length records of an account-transfer request file, and parses and checks the
' records of the returned result file, for whichever collection agent the company settings name.
' _CreateInstance chooses the class and stores the settings, month, transfer date and message
' flag. Writing must go header, one data record per user, trailer, end: the header resets the
' running count and amount, each data record sets the current user and adds to them, and the
' trailer prints them. Each written field comes from an overridable _pFxx property sized by the
' length of its matching mFxx field, and reading splits a record back into those same mFxx fields.
' A failed check leaves its field code and detail in the _消込み_ fields.
Option Strict Off
Option Explicit On

''' <summary>
''' 集金代行業者の口座振替(全銀協フォーマット 120バイト固定長)の基本形。ヘッダ(1)・データ(2)・トレーラ(8)・エンド(9)
''' レコードを書き出し(_pFxx)、振替結果(消込み用)Textを mFxx に読み込んで確かめる。業者ごとの違いは派生クラスが上書きする。
''' 自社クラスを持たない業者はこの基本形のまま動く。
''' </summary>
Public Class c集金代行業者_0基本

    ''' <summary>自社情報の「集金代行会社」に入る名前。0 から連番、EndOfData が最後(自社情報画面がこの順に並べる)。</summary>
    Public Enum en集金代行業者
        汎用の集金代行会社
        日立キャピタル株式会社
        株式会社JCB
        浜銀ファイナンス株式会社
        Ｋネット
        ゆうちょ銀行
        MBS
        M_NET
        株式会社シーエスエス
        ''' <summary>
        ''' _CreateInstance returns Nothing for this name, so it can never be chosen as an agent.
        ''' </summary>
        EndOfData
    End Enum

    ''' <summary>レコードの一項目の検査の種類(cV4_データ_売掛入金.is項目チェックOK が解く)。</summary>
    Public Enum en項目チェック
        チェックしない
        全て数字のみOK
        全て数字かつゼロ以外OK
        数字の0のみOK
        数字の1のみOK
        数字の2のみOK
        数字の1または2のみOK
        空白のみOK
        空白以外OK
        空白または数字ならOK
        使用可能文字ならOK
        空白または使用可能文字ならOK
        種別コード_91のみOK
        種別コード_出力時が17_消込時が91ならOK
        振替結果_出力時は空白のみOK_入力時は空白NG
        ゆうちょ銀行コード_9900
        ゆうちょ銀行名カナ_ﾕｳﾁﾖｷﾞﾝｺｳ
        汎用_集金代行業者_コード区分_自社情報より
        汎用_集金代行業者_新規コード_自社情報より
        集金代行業者固有の顧客番号
        委託者コード_10桁固定の数字
        委託者コード_4桁から8桁の英数字
    End Enum

    ''' <summary>振替結果。0～9 は全銀の振替結果コードそのもの、英字コードはその文字の番号、-1 は未定。</summary>
    Public Enum en振替結果
        不明 = -1
        振替済み = 0
        資金不足 = 1
        預金取引なし = 2
        預金者都合による振替停止 = 3
        預金口座振替依頼書なし = 4
        委託者都合による振替停止 = 8
        その他 = 9
        ニコスさま_エラーコード_A = 65
        ニコスさま_エラーコード_B = 66
        ニコスさま_エラーコード_C = 67
        ニコスさま_エラーコード_D = 68
        MBSさま等_エラーコード_E = 69
        ニコスさま_エラーコード_F = 70
        ニコスさま_エラーコード_G = 71
        ニコスさま_エラーコード_H = 72
        ニコスさま_エラーコード_I = 73
        ニコスさま_エラーコード_J = 74
        SMBCさま_エラーコード_N = 78
        ニコスさま_エラーコード_Z = 90
        口座振替_引落し金額不一致 = 100
        消込不能 = 101
    End Enum

    Protected mデータ_Cash_自社情報 As cデータ_登録_自社情報
    ''' <summary>
    ''' Starts as an empty user and is replaced by each call to f_Make口座自動引落し用Text出力_2データレコード; the
    ''' F16D to F26D properties read it, so they describe the user of the last data record written.
    ''' </summary>
    Protected mデータ_Cash_利用者情報 As New cCashRiyosya
    ''' <summary>
    ''' Only month and day reach the file, because F07H is written as MMdd; the year is not written.
    ''' </summary>
    Protected mデータ_振替年月日_YYYYMMDD As Date
    Protected mデータ_対象月 As Integer
    ''' <summary>
    ''' When True, f_NG shows no box and a failing 振替日 check skips its information hook; the True or
    ''' False results stay the same.
    ''' </summary>
    Private misメッセージ非表示 As Boolean
    ''' <summary>
    ''' Running totals for the trailer: reset by the header writer and added to by each data record,
    ''' then printed as 6 and 12 digits.
    ''' </summary>
    Private m出力_件数, m出力_金額 As Long

    ''' <summary>True の間は振替結果(消込み用)Textを扱う。False は振替依頼Textの書き出し。</summary>
    Public Is消込みTextの処理中 As Boolean
    Public AlertCancel As Boolean

    ''' <summary>
    ''' The last failure recorded by f_消込み項目: the offending value, a field code such as "F04H", and
    ''' the detail text; a success never clears them, only the next failure overwrites them.
    ''' </summary>
    Protected _消込み_チェック値, _消込み_エラー_コード, _消込み_エラー_補助情報 As String

    ' 読み込んだ(または書き出す)レコードの各項目。初めは項目の長さの空白なので Len で項目長が取れる。
    Public mF01H_データ区分 As String = Space(1), mF02H_種別コード As String = Space(2), mF03H_コード区分 As String = Space(1)
    ''' <summary>
    ''' The blank lengths of the header fields add up to 120 (1+2+1+10+20+20+4+4+15+3+15+1+7+17);
    ''' changing any length moves every later field in both the writer and s項目に分ける.
    ''' </summary>
    Public mF04H_委託者コード As String = Space(10), mF05H_委託者名_上 As String = Space(20), mF06H_委託者名_下 As String = Space(20)
    Public mF07H_振替日 As String = Space(4), mF08H_取引銀行番号 As String = Space(4), mF09H_取引銀行名_カナ As String = Space(15)
    Public mF10H_取引支店番号 As String = Space(3), mF11H_取引支店名_カナ As String = Space(15), mF12H_預金種目 As String = Space(1)
    Public mF13H_口座番号 As String = Space(7), mF14H_ダミー As String = Space(17)
    ''' <summary>
    ''' Data record fields, also 120 in all; F24D (10) is written from the amount argument rather
    ''' than from a property.
    ''' </summary>
    Public mF15D_データ区分 As String = Space(1), mF16D_引落銀行番号 As String = Space(4), mF17D_引落銀行名_カナ As String = Space(15)
    Public mF18D_引落支店番号 As String = Space(3), mF19D_引落支店名_カナ As String = Space(15), mF20D_ダミー As String = Space(4)
    Public mF21D_預金種目 As String = Space(1), mF22D_口座番号 As String = Space(7), mF23D_預金者名_カナ As String = Space(30)
    Public mF24D_引落金額 As String = Space(10), mF25D_新規コード As String = Space(1), mF26D_顧客番号 As String = Space(20)
    Public mF27D_振替結果コード As String = Space(1), mF28D_ダミー As String = Space(8)
    ''' <summary>
    ''' Trailer fields: 1+6+12+6+12+6+12+65 = 120.
    ''' </summary>
    Public mF29T_データ区分 As String = Space(1), mF30T_合計件数 As String = Space(6), mF31T_合計金額 As String = Space(12)
    Public mF32T_振替件数 As String = Space(6), mF33T_振替金額 As String = Space(12), mF34T_振替不能件数 As String = Space(6)
    Public mF35T_振替不能金額 As String = Space(12), mF36T_ダミー As String = Space(65)

#Region "生成"
    ''' <summary>
    ''' 自社情報の集金代行会社に合うクラス(c集金代行業者_＋名前、無ければこの基本形)を作る。名前が en集金代行業者 に無いと Nothing。
    ''' isメッセージ非表示 の時、f_IsDataOK_～ は入力の誤りを知らせずに結果だけ返す。
    ''' </summary>
    Public Shared Function _CreateInstance(ByVal i自社情報 As cデータ_登録_自社情報, ByVal i対象月 As Integer, ByVal i振替年月日 As Date, ByVal isメッセージ非表示 As Boolean) As c集金代行業者_0基本
        If i自社情報 Is Nothing Then Return Nothing
        Dim 名前 As String = i自社情報.集金代行会社 & ""
        ' IsDefined compares the stored string with the member names exactly, so an unknown or
        ' misspelt name gives Nothing rather than the base class.
        If Not [Enum].IsDefined(GetType(en集金代行業者), 名前) OrElse 名前 = en集金代行業者.EndOfData.ToString Then Return Nothing

        ' The class is found by replacing "_0基本" in this type's full name with "_" and the agent
        ' name, so a subclass must live in this assembly and namespace and be named c集金代行業者_ plus
        ' the exact member name.
        Dim t As Type = GetType(c集金代行業者_0基本).Assembly.GetType(GetType(c集金代行業者_0基本).FullName.Replace("_0基本", "_" & 名前))
        ' With no matching class the base behaviour is used; a class that is found needs a public
        ' parameterless constructor and must derive from this one, or creation throws.
        Dim ret As c集金代行業者_0基本 = If(t Is Nothing, New c集金代行業者_0基本, DirectCast(Activator.CreateInstance(t), c集金代行業者_0基本))
        ' These are set after construction, so a subclass constructor cannot read the company
        ' settings, month or date.
        ret.mデータ_Cash_自社情報 = i自社情報
        ret.mデータ_対象月 = i対象月
        ret.mデータ_振替年月日_YYYYMMDD = i振替年月日
        ret.misメッセージ非表示 = isメッセージ非表示
        Return ret
    End Function

    ''' <summary>起動時: 業者クラスそれぞれが en集金代行業者 の名前を持つか(持たないクラスは選べない)。</summary>
    Public Shared Sub s_Verify集金代行業者インスタンス生成()
        For Each t As Type In GetType(c集金代行業者_0基本).Assembly.GetTypes()
            ' The base type is not its own subclass, so only the agent classes are checked.
            If t.IsAbstract OrElse Not t.IsSubclassOf(GetType(c集金代行業者_0基本)) Then Continue For
            ' The prefix is 8 characters long, so Mid starts at the 9th: c集金代行業者_X yields "X".
            fc._Assert([Enum].IsDefined(GetType(en集金代行業者), Mid(t.Name, Len("c集金代行業者_") + 1)), "en集金代行業者 に無い集金代行業者クラス: " & t.Name)
        Next
    End Sub

    Public Shared Function f_Find全銀フォーマット上での無効な文字(ByVal i文字列 As String) As Integer
        ' Callers treat 0 as no invalid character found.
        Return cV4_データ_売掛入金.Find全銀フォーマット上での無効な文字(i文字列)
    End Function
#End Region

#Region "文字の道具"
    ''' <summary>左詰め: 半角 n 桁に切り、足りない分を pad で埋める。</summary>
    Protected Shared Function f_Left(ByVal s As String, ByVal n As Integer, Optional ByVal pad As String = " ") As String
        ' Cut first, then padded up to n as LenB measures the width, so every field comes out at
        ' its fixed width.
        s = fc.s文字関係.Mid_半角文字数指定(s & "", n)
        Return s & fc.s文字関係.RepeatString(n - fc.s文字関係.LenB(s), pad)
    End Function
    ''' <summary>右詰め: 右の n 文字を取り、足りない分を左に pad で埋める。</summary>
    Protected Shared Function f_Right(ByVal s As String, ByVal n As Integer, Optional ByVal pad As String = " ") As String
        ' Right keeps the last n characters, so an over-long value loses its leading characters:
        ' f_Right("12345678", 7, "0") gives "2345678", and f_Right("123", 7, "0") gives "0000123".
        s = Right(s & "", n)
        Return fc.s文字関係.RepeatString(n - Len(s), pad) & s
    End Function
    Protected Shared Function f_MidRight(ByVal s As String, ByVal n As Integer) As String
        Return Right(s & "", n)
    End Function
    Protected Shared Function f_repeatString(ByVal n As Integer, ByVal s As String) As String
        Return fc.s文字関係.RepeatString(n, s)
    End Function
    Protected Shared Function isNum(ByVal s As String) As Boolean
        ' An empty string does not count as a number here, so required settings that are left
        ' empty fail their checks.
        Return "" <> s AndAlso fc.s文字関係.Is全部数字(s)
    End Function
    ''' <summary>全銀で使える半角カナ・英大文字にする。</summary>
    Protected Shared Function f_全銀文字(ByVal s As String) As String
        ' Converts to narrow katakana under the Japanese locale (&H411) before Convert一部の有効な文字列,
        ' so full-width entries can still pass the invalid-character check.
        Return cV4_データ_売掛入金.Convert一部の有効な文字列(StrConv(s & "", VbStrConv.Narrow Or VbStrConv.Katakana, &H411))
    End Function
    ''' <summary>顧客番号に入れる版の2桁(施設版と居宅版が一つの振替結果Textを分け合う)。</summary>
    Protected Function f_getエディション文字列() As String
        ' Written into each customer number and read back by the two edition properties of the
        ' result reader, so the two editions can tell their own records apart in one result file.
        Return If(fc.Is施設系, エディション_施設版, エディション_居宅版)
    End Function
    Protected Const エディション_施設版 As String = "01", エディション_居宅版 As String = "02"
    Protected ReadOnly Property Isゆうちょ As Boolean
        Get
            Return mデータ_Cash_自社情報 IsNot Nothing AndAlso mデータ_Cash_自社情報.集金代行会社 = en集金代行業者.ゆうちょ銀行.ToString
        End Get
    End Property
    Protected Function f_NG(ByVal iメッセージ As String) As Boolean
        ' Always returns False, so checks can end with Return f_NG(...).
        If Not misメッセージ非表示 Then MsgBox(iメッセージ, MsgBoxStyle.Exclamation)
        Return False
    End Function
#End Region

#Region "自社情報の入力チェック"
    Public Overridable Function f_IsDataOK_自社情報_委託者コード() As Boolean
        Dim s As String = mデータ_Cash_自社情報.委託者コード & ""
        ' Ten digits or fewer, because _pF04H_委託者コード zero-pads the value to the 10-character F04H
        ' field.
        If isNum(s) AndAlso Len(s) <= 10 Then Return True
        Return f_NG("委託者コードには10桁以内の数字を入力してください。")
    End Function
    Public Overridable Function f_IsDataOK_自社情報_委託者名_上() As Boolean
        Dim s As String = mデータ_Cash_自社情報.委託者名上 & ""
        ' Checked after f_全銀文字 conversion, the form that is actually written; unlike 委託者名_下, an
        ' empty value fails.
        If "" <> s AndAlso 0 = f_Find全銀フォーマット上での無効な文字(f_全銀文字(s)) Then Return True
        Return f_NG("委託者名(上)を半角カナ・英数字で入力してください。")
    End Function
    Public Overridable Function f_IsDataOK_自社情報_委託者名_下() As Boolean
        If 0 = f_Find全銀フォーマット上での無効な文字(f_全銀文字(mデータ_Cash_自社情報.委託者名下)) Then Return True
        Return f_NG("委託者名(下)を半角カナ・英数字で入力してください。")
    End Function
    Public Overridable Function f_IsDataOK_自社情報_取引銀行番号() As Boolean
        Dim s As String = mデータ_Cash_自社情報.取引銀行番号 & ""
        ' Under Isゆうちょ the check is skipped, because the header then writes a fixed bank number
        ' and name instead of the settings.
        If Isゆうちょ OrElse (isNum(s) AndAlso 4 = Len(s)) Then Return True
        Return f_NG("取引銀行番号には4桁の数字を入力してください。")
    End Function
    Public Overridable Function f_IsDataOK_自社情報_取引銀行名_カナ() As Boolean
        If Isゆうちょ OrElse "" <> Trim(mデータ_Cash_自社情報.取引銀行名) Then Return True
        Return f_NG("取引銀行名を入力してください。")
    End Function
    Public Overridable Function f_IsDataOK_自社情報_取引支店番号() As Boolean
        Dim s As String = mデータ_Cash_自社情報.取引支店番号 & ""
        If isNum(s) AndAlso 3 = Len(s) Then Return True
        ' The three-digit rule holds under Isゆうちょ as well; only the label in the message changes.
        Return f_NG(If(Isゆうちょ, "口座記号", "取引支店番号") & "には3桁の数字を入力してください。")
    End Function
    Public Overridable Function f_IsDataOK_自社情報_取引支店名_カナ() As Boolean
        If Isゆうちょ OrElse "" <> Trim(mデータ_Cash_自社情報.取引支店名) Then Return True
        Return f_NG("取引支店名を入力してください。")
    End Function
    Public Overridable Function f_IsDataOK_自社情報_預金科目() As Boolean
        ' Only the first character is read, and it must convert to 1 or 2 unless Isゆうちょ.
        Dim i As Integer = fc.ToInt(Left(mデータ_Cash_自社情報.預金科目 & "", 1), False)
        If Isゆうちょ OrElse 1 = i OrElse 2 = i Then Return True
        Return f_NG("預金科目を選んでください。")
    End Function
    Public Overridable Function f_IsDataOK_自社情報_口座番号() As Boolean
        Dim s As String = mデータ_Cash_自社情報.口座番号 & ""
        If isNum(s) AndAlso Len(s) <= 7 Then Return True
        Return f_NG("口座番号には7桁以内の数字を入力してください。")
    End Function
    ''' <summary>振替日は 1～31。業者が振替日を二つに決めている時(振替日2 が 0 でない)はそのどちらか。</summary>
    Public Overridable Function f_IsDataOK_自社情報_振替日() As Boolean
        Dim d As Integer = mデータ_Cash_自社情報.振替日
        If d < 1 OrElse 31 < d Then Return f_NG("振替日には1～31を入力してください。")
        ' Applies only when a subclass sets _p自社情報_振替日2 above 0; the base _p自社情報_振替日1 is the
        ' entered day itself.
        If 0 < _p自社情報_振替日2 AndAlso d <> _p自社情報_振替日1 AndAlso d <> _p自社情報_振替日2 Then
            ' This failure shows no text of its own: the agent's information hook explains the
            ' allowed days, and False is returned even when messages are hidden.
            If Not misメッセージ非表示 Then s_インフォメーション_自社情報_集金代行業者選択時()
            Return False
        End If
        Return True
    End Function
    Public Overridable Function f_IsDataOK_自社情報_汎用_コード区分() As Boolean
        Return True
    End Function
    Public Overridable Function f_IsDataOK_自社情報_汎用_新規コード() As Boolean
        Return True
    End Function
    Public Overridable Function f_IsDataOK_自社情報_汎用_顧客番号14桁() As Boolean
        Return True
    End Function
    ''' <summary>自社情報画面の汎用の顧客番号14桁の見出し。空なら入力域は出さない。</summary>
    Public Overridable Function f_Get自社情報_汎用_顧客番号14桁_名称() As String
        Return ""
    End Function
    ''' <summary>振替依頼Textのファイル名(入力域を出す業者だけ): 空や使えない文字は不可。</summary>
    Public Overridable Function f_Verify振替結果出力用Textファイル名(ByVal iファイル名 As String) As Boolean
        ' When the input area is hidden, any name, even an empty one, is accepted.
        If Not _pIs自社情報_振替結果出力用Textファイル入力域を表示する Then Return True
        If "" = Trim(iファイル名) Then Return f_NG("引落しファイル名を入力してください。")
        ' IndexOfAny returns -1 when no invalid character is present, so 0 or more means one was
        ' found.
        If 0 <= iファイル名.IndexOfAny(IO.Path.GetInvalidFileNameChars()) Then Return f_NG("引落しファイル名に使えない文字があります。<" & iファイル名 & ">")
        Return True
    End Function
    Public Overridable Sub s_インフォメーション_自社情報_集金代行業者選択時()
    End Sub

    Public Overridable ReadOnly Property _p自社情報_振替日1 As Integer
        Get
            Return mデータ_Cash_自社情報.振替日
        End Get
    End Property
    ''' <summary>0 は振替日を決めていない。</summary>
    Public Overridable ReadOnly Property _p自社情報_振替日2 As Integer
        Get
            Return 0
        End Get
    End Property
    Public Overridable ReadOnly Property _pIs振替日は固定 As Boolean
        Get
            Return False
        End Get
    End Property
    Public Overridable ReadOnly Property _pIs自社情報_振替結果出力用Textファイル入力域を表示する As Boolean
        Get
            Return True
        End Get
    End Property
    ''' <summary>既定は委託者コード.txt(委託者コードが空なら ".txt" で、画面は空にする)。</summary>
    Public Overridable ReadOnly Property _pデフォルト_口座振替出力用Textのファイル名 As String
        Get
            Return Trim(mデータ_Cash_自社情報.委託者コード) & ".txt"
        End Get
    End Property
    Public Overridable ReadOnly Property _pデフォルト_消込み用Textのファイル名 As String
        Get
            Return "*.txt"
        End Get
    End Property
#End Region

#Region "利用者基本の顧客番号"
    Public Overridable ReadOnly Property _pIs利用者基本画面_顧客番号枠_表示 As Boolean
        Get
            Return False
        End Get
    End Property
    Public Overridable ReadOnly Property _p利用者基本_顧客番号_長さ As Integer
        Get
            Return 0
        End Get
    End Property
    ''' <summary>誤りの文、正しければ ""。基本形は顧客番号を利用者Keyから作るので入力は要らない。</summary>
    Public Overridable Function Check利用者基本_顧客番号(ByRef io顧客番号 As String) As String
        ' The base builds the number from the user key, so any input is accepted and left
        ' unchanged.
        Return ""
    End Function
    Public Overridable Function Get入力顧客番号_利用者キャッシュ(ByVal i入力顧客番号 As String) As cCashRiyosya
        ' The first "KY" and the 7 characters after it form the user key, e.g. "01KY000123" gives
        ' "KY000123"; with no "KY" an empty user object is returned, not Nothing.
        Dim i As Integer = InStr(i入力顧客番号 & "", "KY")
        If 0 = i Then Return New cCashRiyosya
        Return mCashManager.Get利用者情報(Mid(i入力顧客番号, i, 8))
    End Function
    Public Overridable Function f_顧客番号チェック方式を文字列で取得() As String
        ' Describes the base number: the 2-digit edition followed by the 8-character user key, as
        ' _pF26D_顧客番号 builds it.
        Return "エディション2桁+利用者Key8桁"
    End Function
#End Region

#Region "振替依頼Textの書き出し"
    Public Function f_Make口座自動引落し用Text出力_1ヘッダレコード() As String
        ' The reset ties the trailer totals to the records written since this header, so every new
        ' file must start with this call.
        m出力_件数 = 0 : m出力_金額 = 0
        ' The fields are joined with no separator; the record stays 120 characters only while each
        ' _pFxx keeps its field width.
        Return "1" & _pF02H_種別コード & _pF03H_コード区分 & _pF04H_委託者コード & _pF05H_委託者名_上 & _pF06H_委託者名_下 & _pF07H_振替日 &
            _pF08H_取引銀行番号 & _pF09H_取引銀行名_カナ & _pF10H_取引支店番号 & _pF11H_取引支店名_カナ & _pF12H_預金種目 & _pF13H_口座番号 & mF14H_ダミー
    End Function
    Public Function f_Make口座自動引落し用Text出力_2データレコード(ByVal i利用者 As cCashRiyosya, ByVal i引落金額 As Long) As String
        mデータ_Cash_利用者情報 = i利用者
        ' The amount is added before it is formatted; it must fit in 10 digits, or the record
        ' grows past 120 characters.
        m出力_件数 += 1 : m出力_金額 += i引落金額
        Return "2" & _pF16D_引落銀行番号 & _pF17D_引落銀行名_カナ & _pF18D_引落支店番号 & _pF19D_引落支店名_カナ & mF20D_ダミー & _pF21D_預金種目 &
            _pF22D_口座番号 & _pF23D_預金者名_カナ & Format(i引落金額, "0000000000") & _pF25D_新規コード & _pF26D_顧客番号 & _pF27D_振替結果コード & mF28D_ダミー
    End Function
    Public Function f_Make口座自動引落し用Text出力_8トレーラレコード() As String
        ' Count and amount come from this file's totals; the transferred and failed fields are
        ' zeros in a request file.
        Return "8" & Format(m出力_件数, "000000") & Format(m出力_金額, "000000000000") & _pF32T_振替済件数 & _pF33T_振替済金額 & _pF34T_振替不能件数 & _pF35T_振替不能金額 & mF36T_ダミー
    End Function
    Public Function f_Make口座自動引落し用Text出力_9エンドレコード() As String
        ' "9" plus 119 blanks makes the 120-character end record.
        Return "9" & Space(119)
    End Function
    Public ReadOnly Property _p出力用Text_合計件数 As Long
        Get
            Return m出力_件数
        End Get
    End Property

    Protected Overridable ReadOnly Property _pF02H_種別コード As String
        Get
            Return "91"
        End Get
    End Property
    Protected Overridable ReadOnly Property _pF03H_コード区分 As String
        Get
            Return "0"
        End Get
    End Property
    Protected Overridable ReadOnly Property _pF04H_委託者コード As String
        Get
            ' A code of "1234" becomes "0000001234"; f_委託者コードCheck_集金代行業者別 compares the header of
            ' a result file against this padded form.
            Return f_Right(mデータ_Cash_自社情報.委託者コード, Len(mF04H_委託者コード), "0")
        End Get
    End Property
    Protected Overridable ReadOnly Property _pF05H_委託者名_上 As String
        Get
            Return f_Left(f_全銀文字(mデータ_Cash_自社情報.委託者名上), Len(mF05H_委託者名_上))
        End Get
    End Property
    Protected Overridable ReadOnly Property _pF06H_委託者名_下 As String
        Get
            Return f_Left(f_全銀文字(mデータ_Cash_自社情報.委託者名下), Len(mF06H_委託者名_下))
        End Get
    End Property
    Protected Overridable ReadOnly Property _pF07H_振替日 As String
        Get
            Return Format(mデータ_振替年月日_YYYYMMDD, "MMdd")
        End Get
    End Property
    Protected Overridable ReadOnly Property _pF08H_取引銀行番号 As String
        Get
            ' Under Isゆうちょ the settings' bank number is ignored; the fixed value matches what
            ' f_Check_ヘッダ_自社_銀行コード asks for in that case.
            Return If(Isゆうちょ, "9900", f_Right(mデータ_Cash_自社情報.取引銀行番号, Len(mF08H_取引銀行番号), "0"))
        End Get
    End Property
    Protected Overridable ReadOnly Property _pF09H_取引銀行名_カナ As String
        Get
            Return f_Left(If(Isゆうちょ, "ﾕｳﾁﾖｷﾞﾝｺｳ", f_全銀文字(mデータ_Cash_自社情報.取引銀行名)), Len(mF09H_取引銀行名_カナ))
        End Get
    End Property
    Protected Overridable ReadOnly Property _pF10H_取引支店番号 As String
        Get
            Return f_Right(mデータ_Cash_自社情報.取引支店番号, Len(mF10H_取引支店番号), "0")
        End Get
    End Property
    Protected Overridable ReadOnly Property _pF11H_取引支店名_カナ As String
        Get
            Return f_Left(f_全銀文字(mデータ_Cash_自社情報.取引支店名), Len(mF11H_取引支店名_カナ))
        End Get
    End Property
    Protected Overridable ReadOnly Property _pF12H_預金種目 As String
        Get
            ' Only the first character of 預金科目 is written; Isゆうちょ always writes "1".
            Return If(Isゆうちょ, "1", f_Left(mデータ_Cash_自社情報.預金科目, 1))
        End Get
    End Property
    Protected Overridable ReadOnly Property _pF13H_口座番号 As String
        Get
            Return f_Right(mデータ_Cash_自社情報.口座番号, Len(mF13H_口座番号), "0")
        End Get
    End Property
    Protected Overridable ReadOnly Property _pF16D_引落銀行番号 As String
        Get
            Return f_Right(mデータ_Cash_利用者情報.引落とし銀行番号, Len(mF16D_引落銀行番号), "0")
        End Get
    End Property
    Protected Overridable ReadOnly Property _pF17D_引落銀行名_カナ As String
        Get
            Return f_Left(f_全銀文字(mデータ_Cash_利用者情報.引落とし銀行名_カナ), Len(mF17D_引落銀行名_カナ))
        End Get
    End Property
    Protected Overridable ReadOnly Property _pF18D_引落支店番号 As String
        Get
            Return f_Right(mデータ_Cash_利用者情報.引落とし銀行支店番号, Len(mF18D_引落支店番号), "0")
        End Get
    End Property
    Protected Overridable ReadOnly Property _pF19D_引落支店名_カナ As String
        Get
            Return f_Left(f_全銀文字(mデータ_Cash_利用者情報.引落とし銀行支店名_カナ), Len(mF19D_引落支店名_カナ))
        End Get
    End Property
    Protected Overridable ReadOnly Property _pF21D_預金種目 As String
        Get
            Return f_Left(mデータ_Cash_利用者情報.預金科目, 1)
        End Get
    End Property
    Protected Overridable ReadOnly Property _pF22D_口座番号 As String
        Get
            Return f_Right(mデータ_Cash_利用者情報.口座番号, Len(mF22D_口座番号), "0")
        End Get
    End Property
    Protected Overridable ReadOnly Property _pF23D_預金者名_カナ As String
        Get
            Return f_Left(f_全銀文字(mデータ_Cash_利用者情報.預金者名_カナ), Len(mF23D_預金者名_カナ))
        End Get
    End Property
    Protected Overridable ReadOnly Property _pF25D_新規コード As String
        Get
            Return "0"
        End Get
    End Property
    ''' <summary>版2桁＋利用者Key(KY＋6桁)を20桁に左詰め。例 01KY000123。</summary>
    Protected Overridable ReadOnly Property _pF26D_顧客番号 As String
        Get
            Return f_Left(f_getエディション文字列() & mデータ_Cash_利用者情報.PK_Key, Len(mF26D_顧客番号))
        End Get
    End Property
    Protected Overridable ReadOnly Property _pF27D_振替結果コード As String
        Get
            ' A request carries "0" here; the result code is read back from the same position as
            ' F27D.
            Return "0"
        End Get
    End Property
    Protected Overridable ReadOnly Property _pF32T_振替済件数 As String
        Get
            ' Each of these is the field length in zeros: 6 for the counts, 12 for the amounts.
            Return f_repeatString(Len(mF32T_振替件数), "0")
        End Get
    End Property
    Protected Overridable ReadOnly Property _pF33T_振替済金額 As String
        Get
            Return f_repeatString(Len(mF33T_振替金額), "0")
        End Get
    End Property
    Protected Overridable ReadOnly Property _pF34T_振替不能件数 As String
        Get
            Return f_repeatString(Len(mF34T_振替不能件数), "0")
        End Get
    End Property
    Protected Overridable ReadOnly Property _pF35T_振替不能金額 As String
        Get
            Return f_repeatString(Len(mF35T_振替不能金額), "0")
        End Get
    End Property
#End Region

#Region "レコード項目の検査の種類"
    Public Overridable Function f_Check_ヘッダ_種別コード() As en項目チェック
        ' The 91 rule stays even if a subclass changes _pF02H_種別コード, so both must be overridden
        ' together.
        Return en項目チェック.種別コード_91のみOK
    End Function
    Public Overridable Function f_Check_ヘッダ_コード区分() As en項目チェック
        Return en項目チェック.数字の0のみOK
    End Function
    Public Overridable Function f_Check_ヘッダ_自社_委託者コード() As en項目チェック
        Return en項目チェック.全て数字のみOK
    End Function
    Public Overridable Function f_Check_ヘッダ_自社_委託者名カナ上() As en項目チェック
        Return en項目チェック.使用可能文字ならOK
    End Function
    Public Overridable Function f_Check_ヘッダ_自社_委託者名カナ下() As en項目チェック
        Return en項目チェック.空白または使用可能文字ならOK
    End Function
    Public Overridable Function f_Check_ヘッダ_振替日() As en項目チェック
        Return en項目チェック.全て数字かつゼロ以外OK
    End Function
    Public Overridable Function f_Check_ヘッダ_自社_銀行コード() As en項目チェック
        ' Follows Isゆうちょ in the same way as the writer, so a request file passes its own check.
        Return If(Isゆうちょ, en項目チェック.ゆうちょ銀行コード_9900, en項目チェック.全て数字のみOK)
    End Function
    Public Overridable Function f_Check_ヘッダ_自社_銀行名カナ() As en項目チェック
        Return If(Isゆうちょ, en項目チェック.ゆうちょ銀行名カナ_ﾕｳﾁﾖｷﾞﾝｺｳ, en項目チェック.空白または使用可能文字ならOK)
    End Function
    Public Overridable Function f_Check_ヘッダ_自社_支店コード() As en項目チェック
        Return en項目チェック.全て数字のみOK
    End Function
    Public Overridable Function f_Check_ヘッダ_自社_支店名カナ() As en項目チェック
        Return en項目チェック.空白または使用可能文字ならOK
    End Function
    Public Overridable Function f_Check_ヘッダ_自社_預金種目() As en項目チェック
        Return en項目チェック.数字の1または2のみOK
    End Function
    Public Overridable Function f_Check_ヘッダ_自社_口座番号() As en項目チェック
        Return en項目チェック.全て数字のみOK
    End Function
    Public Overridable Function f_Check_データ_利用者_銀行コード() As en項目チェック
        Return If(Isゆうちょ, en項目チェック.ゆうちょ銀行コード_9900, en項目チェック.全て数字のみOK)
    End Function
    Public Overridable Function f_Check_データ_利用者_銀行名カナ() As en項目チェック
        Return en項目チェック.空白または使用可能文字ならOK
    End Function
    Public Overridable Function f_Check_データ_利用者_支店コード() As en項目チェック
        Return en項目チェック.全て数字のみOK
    End Function
    Public Overridable Function f_Check_データ_利用者_支店名カナ() As en項目チェック
        Return en項目チェック.空白または使用可能文字ならOK
    End Function
    Public Overridable Function f_Check_データ_利用者_余白() As en項目チェック
        Return en項目チェック.空白のみOK
    End Function
    Public Overridable Function f_Check_データ_利用者_預金種目() As en項目チェック
        Return en項目チェック.数字の1または2のみOK
    End Function
    Public Overridable Function f_Check_データ_利用者_口座番号() As en項目チェック
        Return en項目チェック.全て数字のみOK
    End Function
    Public Overridable Function f_Check_データ_利用者_預金者名カナ() As en項目チェック
        Return en項目チェック.使用可能文字ならOK
    End Function
    Public Overridable Function f_Check_データ_利用者_引落金額() As en項目チェック
        ' A zero amount is rejected as well as one that is not all digits.
        Return en項目チェック.全て数字かつゼロ以外OK
    End Function
    Public Overridable Function f_Check_データ_利用者_新規コード() As en項目チェック
        Return en項目チェック.全て数字のみOK
    End Function
    Public Overridable Function f_Check_データ_利用者_顧客番号() As en項目チェック
        Return en項目チェック.集金代行業者固有の顧客番号
    End Function
    Public Overridable Function f_Check_データ_利用者_振替結果コード() As en項目チェック
        ' The result code must be filled in a result file; the "0" of a request would pass, a
        ' blank would not.
        Return en項目チェック.空白以外OK
    End Function
    Public Overridable Function f_Check_フッタ_振替済み_件数() As en項目チェック
        Return en項目チェック.全て数字のみOK
    End Function
    Public Overridable Function f_Check_フッタ_振替済み_金額() As en項目チェック
        Return en項目チェック.全て数字のみOK
    End Function
    Public Overridable Function f_Check_フッタ_振替不能_件数() As en項目チェック
        Return en項目チェック.全て数字のみOK
    End Function
    Public Overridable Function f_Check_フッタ_振替不能_金額() As en項目チェック
        Return en項目チェック.全て数字のみOK
    End Function

    ''' <summary>ヘッダの委託者コード(10桁)が自社の委託者コードで作ったものと同じか。</summary>
    Public Overridable Function f_委託者コードCheck_集金代行業者別(ByVal iヘッダ_委託者コード10桁 As String) As Boolean
        ' Exact comparison with the 10-character zero-padded form, so the leading zeros in the
        ' file matter.
        Return _pF04H_委託者コード = iヘッダ_委託者コード10桁
    End Function
    ''' <summary>顧客番号に利用者Key(KY～)があるか。</summary>
    Public Overridable Function f_顧客番号Check_集金代行業者別(ByVal iデータ_顧客番号20桁 As String) As Boolean
        ' Only the presence of "KY" is checked, not the edition digits or the key length.
        Return 0 < InStr(iデータ_顧客番号20桁, "KY")
    End Function
    Public Function f_コード区分Check_自社情報の汎用_コード区分と完全一致(ByVal value As String) As Boolean
        ' Exact string equality with the settings value, with no trimming.
        Return value = mデータ_Cash_自社情報.集金代行会社_汎用_コード区分
    End Function
    Public Function f_新規コードCheck_自社情報の汎用_新規コードと完全一致(ByVal value As String) As Boolean
        Return value = mデータ_Cash_自社情報.集金代行会社_汎用_新規コード
    End Function
#End Region

#Region "振替結果(消込み用)Textの読み込み"
    ''' <summary>レコードを項目の長さで順に切り分ける。</summary>
    Private Shared Sub s項目に分ける(ByVal iレコード As String, ByVal ParamArray io項目() As String)
        Dim 位置 As Integer = 1
        ' Each field's current length decides where the next one starts, so the mFxx strings must
        ' keep their lengths; the f_Left below keeps them.
        For i As Integer = 0 To io項目.Length - 1
            Dim 長さ As Integer = Len(io項目(i))
            ' Mid returns whatever remains, or "", and f_Left pads it, so a short record gives
            ' blank trailing fields instead of an error.
            io項目(i) = f_Left(Mid(iレコード & "", 位置, 長さ), 長さ)
            位置 += 長さ
        Next
    End Sub
    Private Function f_消込みNG(ByVal iレコード名 As String) As Boolean
        ' Shows a message only while Is消込みTextの処理中 is True and messages are not hidden; False is
        ' returned either way.
        If Is消込みTextの処理中 Then f_NG("振替結果Textの" & iレコード名 & "に誤りがあります。" & vbCr & "エラーコード<" & _消込み_エラー_コード & "> " & _消込み_エラー_補助情報)
        Return False
    End Function
    Private Function f_消込み項目(ByVal isOK As Boolean, ByVal i値 As String, ByVal iコード As String, ByVal i補助情報 As String) As Boolean
        If isOK Then Return True
        _消込み_チェック値 = i値 : _消込み_エラー_コード = iコード : _消込み_エラー_補助情報 = i補助情報 & "<" & i値 & ">"
        Return False
    End Function

    Public Function f_Invoke消込み用Text_項目チェック_1ヘッダ部(ByVal iレコード As String) As Boolean
        ' The array holds the current values only for their lengths; s項目に分ける fills it in place,
        ' and the values are copied back below.
        Dim a() As String = {mF01H_データ区分, mF02H_種別コード, mF03H_コード区分, mF04H_委託者コード, mF05H_委託者名_上, mF06H_委託者名_下, mF07H_振替日,
            mF08H_取引銀行番号, mF09H_取引銀行名_カナ, mF10H_取引支店番号, mF11H_取引支店名_カナ, mF12H_預金種目, mF13H_口座番号, mF14H_ダミー}
        s項目に分ける(iレコード, a)
        mF01H_データ区分 = a(0) : mF02H_種別コード = a(1) : mF03H_コード区分 = a(2) : mF04H_委託者コード = a(3) : mF05H_委託者名_上 = a(4) : mF06H_委託者名_下 = a(5)
        mF07H_振替日 = a(6) : mF08H_取引銀行番号 = a(7) : mF09H_取引銀行名_カナ = a(8) : mF10H_取引支店番号 = a(9) : mF11H_取引支店名_カナ = a(10)
        mF12H_預金種目 = a(11) : mF13H_口座番号 = a(12) : mF14H_ダミー = a(13)
        ' AndAlso stops at the first failure, so the _消込み_ fields describe that one; the other
        ' header fields are not checked here.
        If f_消込み項目("1" = mF01H_データ区分, mF01H_データ区分, "F01H", "データ区分エラー") AndAlso _pIsOK_消込み用Text_F03H_コード区分 AndAlso _pIsOK_消込み用Text_F04H_委託者コード Then Return True
        Return f_消込みNG("ヘッダ・レコード")
    End Function
    Public Function f_Invoke消込み用Text_項目チェック_2データ部(ByVal iレコード As String) As Boolean
        Dim a() As String = {mF15D_データ区分, mF16D_引落銀行番号, mF17D_引落銀行名_カナ, mF18D_引落支店番号, mF19D_引落支店名_カナ, mF20D_ダミー, mF21D_預金種目,
            mF22D_口座番号, mF23D_預金者名_カナ, mF24D_引落金額, mF25D_新規コード, mF26D_顧客番号, mF27D_振替結果コード, mF28D_ダミー}
        s項目に分ける(iレコード, a)
        mF15D_データ区分 = a(0) : mF16D_引落銀行番号 = a(1) : mF17D_引落銀行名_カナ = a(2) : mF18D_引落支店番号 = a(3) : mF19D_引落支店名_カナ = a(4) : mF20D_ダミー = a(5)
        mF21D_預金種目 = a(6) : mF22D_口座番号 = a(7) : mF23D_預金者名_カナ = a(8) : mF24D_引落金額 = a(9) : mF25D_新規コード = a(10) : mF26D_顧客番号 = a(11)
        mF27D_振替結果コード = a(12) : mF28D_ダミー = a(13)
        ' Only the data kind and the customer number decide the result here.
        If _pIsOK_消込み用Text_F15D_データ区分 AndAlso _pIsOK_消込み用Text_F26D_顧客番号 Then Return True
        Return f_消込みNG("データ・レコード")
    End Function
    ''' <summary>トレーラの件数・金額は数字で、振替済＋振替不能が合計と合う。iデータ部 があれば合計件数がその「2」のレコード数と合う。</summary>
    Public Function f_Invoke消込み用Text_項目チェック_8トレーラ部(ByVal iレコード As String, ByVal iデータ部 As List(Of String)) As Boolean
        Dim a() As String = {mF29T_データ区分, mF30T_合計件数, mF31T_合計金額, mF32T_振替件数, mF33T_振替金額, mF34T_振替不能件数, mF35T_振替不能金額, mF36T_ダミー}
        s項目に分ける(iレコード, a)
        mF29T_データ区分 = a(0) : mF30T_合計件数 = a(1) : mF31T_合計金額 = a(2) : mF32T_振替件数 = a(3) : mF33T_振替金額 = a(4)
        mF34T_振替不能件数 = a(5) : mF35T_振替不能金額 = a(6) : mF36T_ダミー = a(7)
        Dim isOK As Boolean = f_消込み項目("8" = mF29T_データ区分, mF29T_データ区分, "F29T", "データ区分エラー")
        ' Checks a(1) to a(6) in order, with codes F30T to F35T; for example a non-numeric a(3)
        ' stops with "F32T".
        For i As Integer = 1 To 6
            If isOK Then isOK = f_消込み項目(isNum(a(i)), a(i), "F" & (29 + i) & "T", "数字ではありません")
        Next
        ' Compares the Val of the digit strings: a total of 000010 passes with 000007 transferred
        ' and 000003 failed.
        If isOK Then isOK = f_消込み項目(Val(mF30T_合計件数) = Val(mF32T_振替件数) + Val(mF34T_振替不能件数) AndAlso Val(mF31T_合計金額) = Val(mF33T_振替金額) + Val(mF35T_振替不能金額),
                                    mF30T_合計件数 & "/" & mF31T_合計金額, "F30T", "合計が振替済＋振替不能と合いません")
        If isOK AndAlso iデータ部 IsNot Nothing Then
            ' Counts the lines of iデータ部 whose first character is "2".
            isOK = f_消込み項目(Val(mF30T_合計件数) = iデータ部.FindAll(Function(s) "2" = Left(s, 1)).Count, mF30T_合計件数, "F30T", "合計件数がデータ・レコード数と合いません")
        End If
        ' True when every check held; otherwise the message is shown and False is returned.
        Return isOK OrElse f_消込みNG("トレーラ・レコード")
    End Function
    Public Function f_Invoke消込み用Text_項目チェック_9エンド部(ByVal iレコード As String) As Boolean
        ' Only the first character is checked; the rest of the record is ignored.
        Return f_消込み項目("9" = Left(iレコード, 1), Left(iレコード, 1), "F37E", "エンド・レコードではありません") OrElse f_消込みNG("エンド・レコード")
    End Function

    Protected Overridable ReadOnly Property _pIsOK_消込み用Text_F03H_コード区分 As Boolean
        Get
            ' Compares with the value this class writes, so overriding _pF03H_コード区分 changes both
            ' the writing and the checking.
            Return f_消込み項目(_pF03H_コード区分 = mF03H_コード区分, mF03H_コード区分, "F03H", "コード区分エラー")
        End Get
    End Property
    Protected Overridable ReadOnly Property _pIsOK_消込み用Text_F04H_委託者コード As Boolean
        Get
            Return f_消込み項目(f_委託者コードCheck_集金代行業者別(mF04H_委託者コード), mF04H_委託者コード, "F04H", "委託者コードエラー")
        End Get
    End Property
    Protected Overridable ReadOnly Property _pIsOK_消込み用Text_F15D_データ区分 As Boolean
        Get
            Return f_消込み項目("2" = mF15D_データ区分, mF15D_データ区分, "F15D", "データ区分エラー")
        End Get
    End Property
    Public Overridable ReadOnly Property _pIsOK_消込み用Text_F26D_顧客番号 As Boolean
        Get
            ' The same test as f_顧客番号Check_集金代行業者別 but kept separate, so overriding one does not
            ' change the other.
            Return f_消込み項目(0 < InStr(mF26D_顧客番号, "KY"), mF26D_顧客番号, "F26D", "顧客番号のフォーマットエラー")
        End Get
    End Property
    ''' <summary>顧客番号の中の利用者Key(KY＋6桁)。無ければ ""。</summary>
    Public Overridable ReadOnly Property _p消込み用Text_FK_利用者を顧客番号から取得 As String
        Get
            Dim i As Integer = InStr(mF26D_顧客番号, "KY")
            ' Takes eight characters from "KY", e.g. "01KY000123" gives "KY000123".
            Return If(0 = i, "", Mid(mF26D_顧客番号, i, 8))
        End Get
    End Property
    ''' <summary>顧客番号の利用者Keyの前の2桁が居宅版の版文字列か。</summary>
    Public Overridable ReadOnly Property _pIs居宅版_消込み用Text_顧客番号内のエディション情報から As Boolean
        Get
            Dim i As Integer = InStr(mF26D_顧客番号, "KY")
            ' 2 < i makes sure two characters come before "KY": for "02KY000123", i is 3 and Mid
            ' takes "02", the 居宅版 string.
            Return 2 < i AndAlso エディション_居宅版 = Mid(mF26D_顧客番号, i - 2, 2)
        End Get
    End Property
    Public Overridable ReadOnly Property _pIs施設版_消込み用Text_顧客番号内のエディション情報から As Boolean
        Get
            Dim i As Integer = InStr(mF26D_顧客番号, "KY")
            Return 2 < i AndAlso エディション_施設版 = Mid(mF26D_顧客番号, i - 2, 2)
        End Get
    End Property
    Public ReadOnly Property _p消込み用Text_振替結果コード As String
        Get
            Return mF27D_振替結果コード
        End Get
    End Property
    Public ReadOnly Property _p消込み用Text_銀行コード As String
        Get
            Return mF16D_引落銀行番号
        End Get
    End Property
    Public ReadOnly Property _p消込み用Text_銀行名_カナ As String
        Get
            Return mF17D_引落銀行名_カナ
        End Get
    End Property
    Public ReadOnly Property _p消込み用Text_支店コード As String
        Get
            Return mF18D_引落支店番号
        End Get
    End Property
    Public ReadOnly Property _p消込み用Text_支店名_カナ As String
        Get
            Return mF19D_引落支店名_カナ
        End Get
    End Property
    Public ReadOnly Property _p消込み用Text_預金種目 As String
        Get
            Return mF21D_預金種目
        End Get
    End Property
    Public ReadOnly Property _p消込み用Text_口座番号 As String
        Get
            Return mF22D_口座番号
        End Get
    End Property

    ''' <summary>振替結果の画面・印刷用の文。不明は "---"。</summary>
    Default Public Overridable ReadOnly Property _p振替結果エラー_メッセージ変更(ByVal i振替結果 As en振替結果) As String
        Get
            If i振替結果 = en振替結果.不明 Then Return "---"
            ' Other values give the member name; a number with no member gives its digits, as
            ' Enum.ToString does.
            Return i振替結果.ToString
        End Get
    End Property
#End Region
End Class
