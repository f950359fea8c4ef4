' Provides the status enums for receivable and payment records, a field validator for fixed-width
' transfer records, and a cursor object that walks such a record field by field and records the
' result. Callers first call s_チェック開始 on c集金代行業者_エラーチェック情報 with a record and the first field's
' position. They then read each field with f_Getフィールド値, move on with f_Forward次のフィールドへ, and finish
' with OK or NG. is項目チェックOK decides whether a single field value meets the rule named by its check
' kind.
Option Strict Off
Option Explicit On

Imports FCLib

Partial Public Class cV4_データ_売掛入金
	Inherits cデータ_基本
	
    Public Enum en売掛入金処理ログ
        エラーなし = 0
        振替データ出力済み = 1
        予定の引落し金額よりも実際に引落された金額の方が大きい = 2
        引当てで顧客番号が一致したがその他の情報が不一致 = 3
        複数回の引落し処理です = 4
        金額不一致 = 5
        消込不能 = 6
    End Enum
    Public Enum en年額レポート_印刷タイプ
        全事業所 = 0
        全利用者 = 1
        指定利用者 = 2
    End Enum
    Public Enum en状態
        不明 = -1
        利用者請求書から作成済み = 0
        売掛入金管理画面で変更 = 1
        振替依頼情報出力済み = 2
        振替依頼情報消し込み済みから出力済みへ変更 = 3
        振替依頼情報消し込み済み = 4
    End Enum
    Public Enum en支払い方法
        無指定 = 0
        現金集金 = 1
        指定口座振込 = 2
        口座自動引落 = 3
        その他 = 4
    End Enum

    ''' <summary>
    ''' Adds one field to cCashRiyosya so that a receivable record can travel with the cached entry
    ''' it is sorted by.
    ''' </summary>
    Private Class cソート用_売掛入金データ_利用者キャッシュを継承
        Inherits cCashRiyosya

        Public 売掛入金データ As cV4_データ_売掛入金
    End Class

    ''' <summary>
    ''' Tests each check kind in turn and returns at the first match, so any kind not handled below
    ''' passes. i集金代行業者 must be supplied for the kinds that read its mode or call its check
    ''' functions.
    ''' </summary>
    Private Shared Function is項目チェックOK(ByVal value As String, ByVal i文字数 As Integer, ByVal iチェック内容 As c集金代行業者_0基本.en項目チェック, Optional ByVal i集金代行業者 As c集金代行業者_0基本 = Nothing) As Boolean

        If iチェック内容 = c集金代行業者_0基本.en項目チェック.チェックしない Then Return True

        If iチェック内容 = c集金代行業者_0基本.en項目チェック.種別コード_91のみOK Then Return "91" = value

        If iチェック内容 = c集金代行業者_0基本.en項目チェック.種別コード_出力時が17_消込時が91ならOK Then
            ' The same field must be "91" while reconciliation text is being processed, and "17"
            ' when the file is being written.
            If i集金代行業者.Is消込みTextの処理中 Then
                Return "91" = value
            Else
                Return "17" = value
            End If
        End If

        If iチェック内容 = c集金代行業者_0基本.en項目チェック.汎用_集金代行業者_コード区分_自社情報より Then Return i集金代行業者.f_コード区分Check_自社情報の汎用_コード区分と完全一致(value)
        If iチェック内容 = c集金代行業者_0基本.en項目チェック.汎用_集金代行業者_新規コード_自社情報より Then Return i集金代行業者.f_新規コードCheck_自社情報の汎用_新規コードと完全一致(value)

        ' Looks only at the first ten characters of the enum member's name, so every kind whose
        ' name starts with "委託者コード_" goes to the agent's own check. Blank or whitespace-only
        ' values fail before that check runs.
        If 0 < InStr(Mid(iチェック内容.ToString, 1, 10), "委託者コード_") Then
            If String.Empty = Trim(value) Then
                Return False
            Else
                Return i集金代行業者.f_委託者コードCheck_集金代行業者別(value)
            End If
        End If

        If iチェック内容 = c集金代行業者_0基本.en項目チェック.集金代行業者固有の顧客番号 Then
            Return i集金代行業者.f_顧客番号Check_集金代行業者別(value)
        End If

        If iチェック内容 = c集金代行業者_0基本.en項目チェック.全て数字のみOK Then
            ' The value needs both all digits and the exact length: with i文字数 4, "0123" passes and
            ' "123" fails.
            If fc.s文字関係.Is全部数字(value) _
            AndAlso i文字数 = Len(value) Then Return True Else Return False
        End If

        If iチェック内容 = c集金代行業者_0基本.en項目チェック.数字の0のみOK Then
            ' Builds a string of zeros as long as the value and compares against it, so with i文字数
            ' 3 only "000" passes.
            If fc.s文字関係.RepeatString(Len(value), "0") = value AndAlso i文字数 = Len(value) _
            Then Return True Else Return False
        End If

        If iチェック内容 = c集金代行業者_0基本.en項目チェック.ゆうちょ銀行コード_9900 Then
            If "9900" = value Then Return True Else Return False
        End If

        If iチェック内容 = c集金代行業者_0基本.en項目チェック.ゆうちょ銀行名カナ_ﾕｳﾁﾖｷﾞﾝｺｳ Then
            If "ﾕｳﾁﾖｷﾞﾝｺｳ" = Trim(value) Then Return True Else Return False
        End If

        If iチェック内容 = c集金代行業者_0基本.en項目チェック.数字の1のみOK Then
            If "1" = value Then Return True Else Return False
        End If
        If iチェック内容 = c集金代行業者_0基本.en項目チェック.数字の2のみOK Then
            If "2" = value Then Return True Else Return False
        End If
        If iチェック内容 = c集金代行業者_0基本.en項目チェック.数字の1または2のみOK Then
            If "1" = value OrElse "2" = value Then Return True Else Return False
        End If

        If iチェック内容 = c集金代行業者_0基本.en項目チェック.空白のみOK Then
            If fc.s文字関係.RepeatString(Len(value), " ") = value AndAlso i文字数 = Len(value) _
            Then Return True Else Return False
        End If

        '文字か空白などでもOK
        If iチェック内容 = c集金代行業者_0基本.en項目チェック.使用可能文字ならOK Then
            ' A value passes only when it is non-blank, exactly i文字数 long, and the
            ' invalid-character search returns 0.
            If String.Empty <> Trim(value) AndAlso i文字数 = Len(value) _
            AndAlso 0 = c集金代行業者_0基本.f_Find全銀フォーマット上での無効な文字(value) Then Return True Else Return False
        End If
        If iチェック内容 = c集金代行業者_0基本.en項目チェック.空白または使用可能文字ならOK Then
            ' An all-blank value passes here whatever its length. Only non-blank values go on to
            ' the length and character tests.
            If String.Empty = Trim(value) Then Return True
            If i文字数 = Len(value) _
            AndAlso 0 = c集金代行業者_0基本.f_Find全銀フォーマット上での無効な文字(value) Then Return True Else Return False
        End If


        '空白以外はすべてOK
        If iチェック内容 = c集金代行業者_0基本.en項目チェック.空白以外OK Then
            If String.Empty <> Trim(value) AndAlso i文字数 = Len(value) Then Return True Else Return False
        End If


        '空白か数字のみ  0001とか入れる場合があるらし
        If iチェック内容 = c集金代行業者_0基本.en項目チェック.空白または数字ならOK Then
            ' Only the all-spaces test compares the length. The digits test does not, so with i文字数
            ' 4 a value of "01" also passes.
            If fc.s文字関係.RepeatString(Len(value), " ") = value AndAlso i文字数 = Len(value) Then Return True
            If fc.s文字関係.Is全部数字(value) Then Return True Else Return False
        End If

        '数字のみだが0はNG
        If iチェック内容 = c集金代行業者_0基本.en項目チェック.全て数字かつゼロ以外OK Then
            If fc.s文字関係.Is全部数字(value) AndAlso i文字数 = Len(value) Then
                If 0 = fc.ToInt(value, False) Then Return False Else Return True
            End If
            Return False
        End If

        If iチェック内容 = c集金代行業者_0基本.en項目チェック.振替結果_出力時は空白のみOK_入力時は空白NG Then
            ' The blank rule flips with the mode: all spaces is required on output, and on
            ' reconciliation input any non-blank value passes.
            If i集金代行業者.Is消込みTextの処理中 Then
                '空白のみNG
                If fc.s文字関係.RepeatString(Len(value), " ") = value AndAlso i文字数 = Len(value) Then Return False Else Return True
            Else
                '空白のみOK
                If fc.s文字関係.RepeatString(Len(value), " ") = value AndAlso i文字数 = Len(value) Then Return True
                Return False
            End If
        End If

        ' Unmatched check kinds are treated as valid.
        Return True
    End Function

    Public Class c集金代行業者_エラーチェック情報
        Public isチェックOK As Boolean
        Public エラー_行番号 As Integer
        Public エラー_列番号 As Integer
        Public エラーメッセージ As String

        Private mレコード区分 As String
        Private mレコード As String
        Private mレコード行番号 As Integer
        Private mレコード列番号 As Integer
        Private mレコードカラム位置 As Integer
        Private mレコードカラム長 As Integer
        Public Overloads Function ToString() As String
            Dim s As String = ""

            ' IIf returns Object, hence the CStr. The two-digit line and column and the message
            ' are added only after a failed check.
            s &= "チェック：" & CStr(IIf(isチェックOK, "【●】", "【×】"))
            If Not isチェックOK Then
                s &= " 行:" & Format(エラー_行番号, "00") & " 列:" & Format(エラー_列番号, "00") & " ＞" & エラーメッセージ
            End If
            Return s
        End Function

        ''' <summary>
        ''' Must run before f_Getフィールド値 or f_Forward次のフィールドへ, because both read the position and
        ''' length set here.
        ''' </summary>
        Public Sub s_チェック開始(ByVal iレコード区分 As String, ByVal iレコード As String, ByVal i行番号 As Integer, ByVal i開始_列番号 As Integer, ByVal i開始_カラム位置 As Integer, ByVal i開始_カラム長 As Integer)
            mレコード区分 = iレコード区分
            mレコード = iレコード

            mレコード行番号 = i行番号
            mレコード列番号 = i開始_列番号
            mレコードカラム位置 = i開始_カラム位置
            mレコードカラム長 = i開始_カラム長
        End Sub

        Public Function f_Getフィールド値(Optional ByVal is次カラムは120バイト目までの余白 As Boolean = False) As String

            If is次カラムは120バイト目までの余白 Then
                ' Returns everything after the current field. For example, position 100 with
                ' length 20 reads from position 120 onward, while a sum above 120 gives "".
                Dim i2 As Integer = mレコードカラム位置 + mレコードカラム長
                If 120 < i2 Then Return ""
                Return Mid(mレコード, i2)
            End If

            Return Mid(mレコード, mレコードカラム位置, mレコードカラム長)
        End Function

        Public Function f_Forward次のフィールドへ(ByVal i次のフィールドの長さ As Integer) As Integer

            ' The next field starts right after the current one: a field at position 1 with length
            ' 1 moves to position 2. The column counter advances by one, and the new length is
            ' returned to the caller.
            mレコードカラム位置 += mレコードカラム長
            mレコード列番号 += 1
            mレコードカラム長 = i次のフィールドの長さ

            Return mレコードカラム長

        End Function

        Public Function OK() As c集金代行業者_エラーチェック情報

            ' Resets the error position to -1 but leaves エラーメッセージ as it was.
            isチェックOK = True

            エラー_行番号 = -1
            エラー_列番号 = -1

            Return Me

        End Function

        ''' <summary>
        ''' Captures the cursor's current line and column, so it must be called before the cursor
        ''' moves on. It returns Me so a checker can return the result in one statement.
        ''' </summary>
        Public Function NG(ByVal iメッセージ As String, Optional ByVal isメッセージ表示 As Boolean = True) As c集金代行業者_エラーチェック情報

            isチェックOK = False

            エラー_行番号 = mレコード行番号
            エラー_列番号 = mレコード列番号
            エラーメッセージ = String.Format("{0}行目：{1}{2}", エラー_行番号, mレコード区分, iメッセージ)

            ' Shows a modal warning unless the caller passes False.
            If isメッセージ表示 Then
                MsgBox(エラーメッセージ, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            End If

            Return Me

        End Function

    End Class

End Class
