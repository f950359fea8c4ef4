' Configures one collection agent on top of c集金代行業者_0基本 by overriding per-field validation rules,
' the values written into the header, data and trailer records of the debit file, and the checks
' used when reading back the reconciliation text. Most bank, branch and account fields are
' accepted only blank and are written from an empty string. The consignor code has two parts: a
' 4-digit code from the stored own-company settings, and "000000" appended to it on output. A
' 20-character customer number is the key for looking up users through mCashManager.
' Reconciliation checks share state through the m-prefixed field values and the _消込み_エラー_ members,
' which they fill when a check fails.
Option Strict Off
Option Explicit On
Imports FCLib

Public Class c集金代行業者_日立キャピタル株式会社
    Inherits c集金代行業者_0基本
    ''' <summary>
    ''' Compares only the first four characters of both codes, after trimming the file value. For
    ''' example, stored "1234" and header "1234000000" match. Any header whose first four characters
    ''' differ is rejected, and the last six characters are never checked.
    ''' </summary>
    Public Overrides Function f_委託者コードCheck_集金代行業者別(ByVal iヘッダ_委託者コード10桁 As String) As Boolean
        If Not f_Left(mデータ_Cash_自社情報.委託者コード, 4) = f_Left(Trim(iヘッダ_委託者コード10桁), 4) Then
            Return False
        End If
        Return True
    End Function
    Public Overrides Function f_Check_ヘッダ_コード区分() As en項目チェック
        Return en項目チェック.空白のみOK
    End Function
    Public Overrides Function f_Check_ヘッダ_自社_委託者名カナ上() As en項目チェック
        Return en項目チェック.空白のみOK
    End Function
    Public Overrides Function f_Check_ヘッダ_自社_委託者名カナ下() As en項目チェック
        Return en項目チェック.空白のみOK
    End Function
    Public Overrides Function f_Check_ヘッダ_自社_銀行コード() As en項目チェック
        Return en項目チェック.空白のみOK
    End Function
    Public Overrides Function f_Check_ヘッダ_自社_銀行名カナ() As en項目チェック
        Return en項目チェック.空白のみOK
    End Function
    Public Overrides Function f_Check_ヘッダ_自社_支店コード() As en項目チェック
        Return en項目チェック.空白のみOK
    End Function
    Public Overrides Function f_Check_ヘッダ_自社_支店名カナ() As en項目チェック
        Return en項目チェック.空白のみOK
    End Function
    Public Overrides Function f_Check_ヘッダ_自社_預金種目() As en項目チェック
        Return en項目チェック.空白のみOK
    End Function
    Public Overrides Function f_Check_ヘッダ_自社_口座番号() As en項目チェック
        Return en項目チェック.空白のみOK
    End Function

    ''' <summary>
    ''' The Is消込みTextの処理中 flag chooses the rule: while reconciliation text is being read these user
    ''' bank fields are skipped, and otherwise they must be blank. The next seven user-field checks
    ''' follow the same pattern.
    ''' </summary>
    Public Overrides Function f_Check_データ_利用者_銀行コード() As en項目チェック
        If Is消込みTextの処理中 Then
            Return en項目チェック.チェックしない
        Else
            Return en項目チェック.空白のみOK
        End If

    End Function
    Public Overrides Function f_Check_データ_利用者_銀行名カナ() As en項目チェック
        If Is消込みTextの処理中 Then
            Return en項目チェック.チェックしない
        Else
            Return en項目チェック.空白のみOK
        End If
    End Function
    Public Overrides Function f_Check_データ_利用者_支店コード() As en項目チェック
        If Is消込みTextの処理中 Then
            Return en項目チェック.チェックしない
        Else
            Return en項目チェック.空白のみOK
        End If
    End Function
    Public Overrides Function f_Check_データ_利用者_支店名カナ() As en項目チェック
        If Is消込みTextの処理中 Then
            Return en項目チェック.チェックしない
        Else
            Return en項目チェック.空白のみOK
        End If
    End Function
    Public Overrides Function f_Check_データ_利用者_預金種目() As en項目チェック
        If Is消込みTextの処理中 Then
            Return en項目チェック.チェックしない
        Else
            Return en項目チェック.空白のみOK
        End If
    End Function
    Public Overrides Function f_Check_データ_利用者_口座番号() As en項目チェック
        If Is消込みTextの処理中 Then
            Return en項目チェック.チェックしない
        Else
            Return en項目チェック.空白のみOK
        End If
    End Function
    Public Overrides Function f_Check_データ_利用者_預金者名カナ() As en項目チェック
        If Is消込みTextの処理中 Then
            Return en項目チェック.チェックしない
        Else
            Return en項目チェック.空白のみOK
        End If
    End Function
    Public Overrides Function f_Check_データ_利用者_新規コード() As en項目チェック
        If Is消込みTextの処理中 Then
            Return en項目チェック.チェックしない
        Else
            Return en項目チェック.空白のみOK
        End If
    End Function


    Public Overrides Function f_顧客番号チェック方式を文字列で取得() As String
        ' Builds the description from _p利用者基本_顧客番号_長さ, so with the current length of 20 the text
        ' ends in "20桁分".
        Return "基本情報の顧客番号のみの構成で前ゼロ右詰めで" & Me._p利用者基本_顧客番号_長さ & "桁分"
    End Function
    Public Overrides Function f_顧客番号Check_集金代行業者別(ByVal iデータ_顧客番号20桁 As String) As Boolean
        ' An empty or all-space customer number fails, and any other non-blank value passes.
        ' Length and digit content are not checked here.
        If "" = Trim(iデータ_顧客番号20桁) Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' This is the only data-record field here that must be non-blank, because the result code
    ''' drives reconciliation.
    ''' </summary>
    Public Overrides Function f_Check_データ_利用者_振替結果コード() As en項目チェック
        Return en項目チェック.空白以外OK
    End Function
    Public Overrides Function f_Check_フッタ_振替済み_件数() As en項目チェック
        Return en項目チェック.空白のみOK
    End Function
    Public Overrides Function f_Check_フッタ_振替済み_金額() As en項目チェック
        Return en項目チェック.空白のみOK
    End Function
    Public Overrides Function f_Check_フッタ_振替不能_件数() As en項目チェック
        Return en項目チェック.空白のみOK
    End Function
    Public Overrides Function f_Check_フッタ_振替不能_金額() As en項目チェック
        Return en項目チェック.空白のみOK
    End Function
    Public Overrides Function f_IsDataOK_自社情報_委託者コード() As Boolean
        ' The empty or non-numeric case has an empty branch that falls through to the message. A
        ' numeric code of length 4 jumps past the message to return True, and any other numeric
        ' length, such as "123", also reaches the message and returns False.
        With Me.mデータ_Cash_自社情報
            If ("" = .委託者コード OrElse Not fc.s文字関係.Is全部数字(Me.mデータ_Cash_自社情報.委託者コード)) Then
            ElseIf Len(Me.mデータ_Cash_自社情報.委託者コード) = 4 Then
                GoTo LOK_委託者コード
            End If

            MsgBox("委託者コードには4桁の数字を入力してください")
            Return False
LOK_委託者コード:
        End With
        Return True

    End Function
    Public Overrides Function f_IsDataOK_自社情報_委託者名_上() As Boolean
        Return True
    End Function
    Public Overrides Function f_IsDataOK_自社情報_取引銀行番号() As Boolean
        Return True
    End Function
    Public Overrides Function f_IsDataOK_自社情報_取引銀行名_カナ() As Boolean
        Return True
    End Function
    Public Overrides Function f_IsDataOK_自社情報_取引支店番号() As Boolean
        Return True
    End Function
    Public Overrides Function f_IsDataOK_自社情報_取引支店名_カナ() As Boolean
        Return True
    End Function
    Public Overrides Function f_IsDataOK_自社情報_預金科目() As Boolean
        Return True
    End Function
    Public Overrides Function f_IsDataOK_自社情報_口座番号() As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Returns 0 for both transfer days instead of a configured day.
    ''' </summary>
    Public Overrides ReadOnly Property _p自社情報_振替日1() As Integer
        Get
            Return 0
        End Get
    End Property
    Public Overrides ReadOnly Property _p自社情報_振替日2() As Integer
        Get
            Return 0
        End Get
    End Property
    ''' <summary>
    ''' Shown when this agent is chosen in the own-company settings. It tells the user to enter the
    ''' 4-digit code and to enter day 30 for month-end debits.
    ''' </summary>
    Public Overrides Sub s_インフォメーション_自社情報_集金代行業者選択時()
        MsgBox("委託者コードには4桁の「企業コード」を設定してください。" & vbCr & vbCr & _
               "引落し日が「月末」の場合は、30<日> を設定してください。")
    End Sub
    ''' <summary>
    ''' Each of these header fields is produced by f_Left from an empty string, with the length of
    ''' the matching field value, so no own-company bank data is written.
    ''' </summary>
    Protected Overrides ReadOnly Property _pF05H_委託者名_上() As String
        Get
            Return f_Left("", Len(Me.mF05H_委託者名_上))
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF06H_委託者名_下() As String
        Get
            Return f_Left("", Len(Me.mF06H_委託者名_下))
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF08H_取引銀行番号() As String
        Get
            Return f_Left("", Len(Me.mF08H_取引銀行番号))
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF09H_取引銀行名_カナ() As String
        Get
            Return f_Left("", Len(Me.mF09H_取引銀行名_カナ))
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF10H_取引支店番号() As String
        Get
            Return f_Left("", Len(Me.mF10H_取引支店番号))
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF11H_取引支店名_カナ() As String
        Get
            Return f_Left("", Len(Me.mF11H_取引支店名_カナ))
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF12H_預金種目() As String
        Get
            Return f_Left("", Len(Me.mF12H_預金種目))
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF13H_口座番号() As String
        Get
            Return f_Left("", Len(Me.mF13H_口座番号))
        End Get
    End Property

    Protected Overrides ReadOnly Property _pF03H_コード区分() As String
        Get
            ' The code-type field is written as a single space.
            Return " "
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF04H_委託者コード() As String
        Get
            ' Appends six zeros to the first four characters of the stored code. For example,
            ' "1234" becomes "1234000000", the 10-character form that f_委託者コードCheck_集金代行業者別
            ' compares by its first four characters.
            Return "" & f_Left(Me.mデータ_Cash_自社情報.委託者コード, 4) & "000000"
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF16D_引落銀行番号() As String
        Get
            ' The debit-side bank, account and holder fields are built from an empty string in the
            ' same way as the header fields.
            Return f_Left("", Len(Me.mF16D_引落銀行番号))
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF17D_引落銀行名_カナ() As String
        Get
            Return f_Left("", Len(Me.mF17D_引落銀行名_カナ))
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF18D_引落支店番号() As String
        Get
            Return f_Left("", Len(Me.mF18D_引落支店番号))
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF19D_引落支店名_カナ() As String
        Get
            Return f_Left("", Len(Me.mF19D_引落支店名_カナ))
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF21D_預金種目() As String
        Get
            Return f_Left("", Len(Me.mF21D_預金種目))
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF22D_口座番号() As String
        Get
            Return f_Left("", Len(Me.mF22D_口座番号))
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF23D_預金者名_カナ() As String
        Get
            Return f_Left("", Len(Me.mF23D_預金者名_カナ))
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF25D_新規コード() As String
        Get
            ' The new-code field is a single space, matching the blank-only rule applied to it
            ' outside reconciliation.
            Return " "
        End Get
    End Property

    Public Overrides ReadOnly Property _pIs利用者基本画面_顧客番号枠_表示() As Boolean
        Get
            Return True
        End Get
    End Property
    ''' <summary>
    ''' This length is used by the customer-number description, by the display of the
    ''' customer-number box, and as the minimum field length that the reconciliation lookups
    ''' require.
    ''' </summary>
    Public Overrides ReadOnly Property _p利用者基本_顧客番号_長さ() As Integer
        Get
            Return 20
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF26D_顧客番号() As String
        Get
            ' Truncates the stored customer number with f_Left to the length of the output field
            ' value.
            Return f_Left(Me.mデータ_Cash_利用者情報.顧客番号, Len(Me.mF26D_顧客番号))
        End Get
    End Property

    ''' <summary>
    ''' Rejects only a blank entry. The ByRef argument is left unchanged, and an empty return string
    ''' means the entry is accepted.
    ''' </summary>
    Public Overrides Function Check利用者基本_顧客番号(ByRef io顧客番号 As String) As String
        If "" = Trim(io顧客番号) Then
            Return "顧客番号を入力してください。"
        End If


        Return ""
    End Function
    Public Overrides Function Get入力顧客番号_利用者キャッシュ(ByVal i入力顧客番号 As String) As cCashRiyosya
        ' Only an exact empty string skips the lookup and gives a new, empty user. A value made of
        ' spaces is still passed to the cache manager.
        If "" = i入力顧客番号 Then
            Return New cCashRiyosya
        End If

        Return mCashManager.Get利用者情報_利用者基本_顧客番号(i入力顧客番号)

    End Function

    Protected Overrides ReadOnly Property _pF32T_振替済件数() As String
        Get
            Return f_Left("", Len(Me.mF32T_振替件数))
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF33T_振替済金額() As String
        Get
            Return f_Left("", Len(Me.mF33T_振替金額))
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF34T_振替不能件数() As String
        Get
            Return f_Left("", Len(Me.mF34T_振替不能件数))
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF35T_振替不能金額() As String
        Get
            Return f_Left("", Len(Me.mF35T_振替不能金額))
        End Get
    End Property

    Protected Overrides ReadOnly Property _pIsOK_消込み用Text_F03H_コード区分() As Boolean
        Get
            Return True 'ヘッダーのコードは数字の0だったり、" "(空白)だったりマチマチでいいかげん
        End Get
    End Property
    Protected Overrides ReadOnly Property _pIsOK_消込み用Text_F04H_委託者コード() As Boolean
        Get
            Dim bRet As Boolean = MyBase._pIsOK_消込み用Text_F04H_委託者コード()
            ' Passes when the first four characters of the file's consignor code equal the first
            ' four of the stored code.
            bRet = f_Left(Me.mF04H_委託者コード, 4) = f_Left(Me.mデータ_Cash_自社情報.委託者コード, 4)

            If bRet = False Then
                Me._消込み_エラー_補助情報 = Replace(Me._消込み_エラー_補助情報, "000000", "      ") '委託者コードの下6桁は番号なので表示には不要
            End If
            Return bRet
        End Get
    End Property
    Protected Overrides ReadOnly Property _pIsOK_消込み用Text_F15D_データ区分() As Boolean
        Get
            Return True '曖昧情報が多くエラーにできない'振替済み対象か不能対象かは別の部分で判断　メッセージもそこで
        End Get
    End Property

    Public Overrides ReadOnly Property _pIsOK_消込み用Text_F26D_顧客番号() As Boolean
        Get

            ' The lookup runs only when the required length of 20 fits in the file field. For
            ' example, a field of 18 characters skips the lookup and goes straight to the error. A
            ' user whose PK_Key is non-empty counts as found.
            If 0 < Me._p利用者基本_顧客番号_長さ AndAlso Me._p利用者基本_顧客番号_長さ <= Len(Me.mF26D_顧客番号) Then
                Dim 利用者 As cCashRiyosya
                Dim s顧客番号 As String = Trim(Me.mF26D_顧客番号)
                利用者 = mCashManager.Get利用者情報_利用者基本_顧客番号(s顧客番号)
                If "" <> 利用者.PK_Key Then
                    Return True
                End If

            End If

            'エラーセット 利用者が見つからない
            Me._消込み_チェック値 = Me.mF26D_顧客番号
            Me._消込み_エラー_コード = "3377" '372AではなくFCSの独自コード
            Me._消込み_エラー_補助情報 = "顧客番号エラー<" & Me._消込み_チェック値 & ">"
            Return False

        End Get
    End Property
    Public Overrides ReadOnly Property _p消込み用Text_FK_利用者を顧客番号から取得() As String
        Get
            ' Uses the same length guard and trimmed lookup as the customer-number check, and
            ' returns the user's key. When the lookup runs but finds nobody, the trimmed number is
            ' stored as error detail. When the guard fails, the error detail is left as it was,
            ' and "" is returned in both failure cases.
            If 0 < Me._p利用者基本_顧客番号_長さ AndAlso Me._p利用者基本_顧客番号_長さ <= Len(Me.mF26D_顧客番号) Then
                Dim 利用者 As cCashRiyosya
                Dim s顧客番号 As String = Trim(Me.mF26D_顧客番号)
                利用者 = mCashManager.Get利用者情報_利用者基本_顧客番号(s顧客番号)
                If "" <> 利用者.PK_Key Then
                    Return 利用者.PK_Key
                End If
                Me._消込み_エラー_補助情報 = s顧客番号
            End If

            Return ""


        End Get
    End Property

    Default Public Overrides ReadOnly Property _p振替結果エラー_メッセージ変更(ByVal i振替結果 As en振替結果) As String
        Get
            Dim sRet As String = MyBase._p振替結果エラー_メッセージ変更(i振替結果)
            '結果コードの内容によって表示するメッセージを変える


            If i振替結果 = en振替結果.不明 OrElse i振替結果 = en振替結果.口座振替_引落し金額不一致 OrElse i振替結果 = en振替結果.消込不能 Then '変更がなければベースの情報
            ElseIf i振替結果 = en振替結果.振替済み OrElse i振替結果 = en振替結果.資金不足 OrElse i振替結果 = en振替結果.預金取引なし OrElse i振替結果 = en振替結果.預金者都合による振替停止 _
                OrElse i振替結果 = en振替結果.預金口座振替依頼書なし OrElse i振替結果 = en振替結果.委託者都合による振替停止 OrElse i振替結果 = en振替結果.その他 Then
            Else
                If i振替結果 = en振替結果.ニコスさま_エラーコード_A Then
                    Return "マスタ未登録"
                ElseIf i振替結果 = en振替結果.ニコスさま_エラーコード_B Then
                    Return "コードエラー"
                End If

                Return "エラーあり"
            End If
            Return sRet

        End Get
    End Property
    ''' <summary>
    ''' Edition information is never taken from the customer number for either edition.
    ''' </summary>
    Public Overrides ReadOnly Property _pIs居宅版_消込み用Text_顧客番号内のエディション情報から() As Boolean
        Get
            Return False
        End Get
    End Property
    Public Overrides ReadOnly Property _pIs施設版_消込み用Text_顧客番号内のエディション情報から() As Boolean
        Get
            Return False
        End Get
    End Property
    Public Overrides ReadOnly Property _pデフォルト_口座振替出力用Textのファイル名() As String
        Get
            ' The default output file name comes from the stored own-company settings. The
            ' reconciliation default is a "*.txt" pattern.
            Return Me.mデータ_Cash_自社情報.引落しファイル名
        End Get
    End Property
    Public Overrides ReadOnly Property _pデフォルト_消込み用Textのファイル名() As String
        Get
            Return "*.txt"
        End Get
    End Property
    Public Overrides ReadOnly Property _pIs振替日は固定() As Boolean
        Get
            ' The base value is read and then overridden, so this property always returns True.
            Dim bRet As Boolean = MyBase._pIs振替日は固定
            bRet = True '2013 以降は振替日は決まっている
            Return bRet
        End Get
    End Property
End Class
