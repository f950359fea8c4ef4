' Validates the fixed-width text of an automatic bank-debit transfer file, either the request file
' written out or the result file read back for reconciliation. A first pass checks only the order
' of records by the first character of each line (1 header, 2 data, 8 trailer, 9 end) and their
' byte length. A second pass sends each record to a per-type field checker. The provider object
' supplies the rule for each field and holds the mode flag that the trailer check reads, and the
' first NG result stops all processing.
Imports FCLib.fcFileWork.cfc読込み用ファイル
Imports FCLib.FC_MDB_ACCESS
Imports FCLib
Imports FcDalriroMedicineNoteProvider
Imports System.Data.SqlClient

Partial Public Class cV4_データ_売掛入金
    Inherits cデータ_基本

    ''' <summary> ファイル全体の整合性テスト </summary>
    Public Shared Function f_Verfiyファイルのレコード整合性(ByVal i読込み直後のレコード() As String, isメッセージ表示 As Boolean) As c集金代行業者_エラーチェック情報
        ' These flags record which record types have been seen so far. Each case below tests the
        ' earlier flags to enforce the order header, one or more data, trailer, end, with header,
        ' trailer and end allowed at most once.
        Dim isヘッダ As Boolean = False
        Dim isデータ As Boolean = False
        Dim isトレーラ As Boolean = False
        Dim isエンド As Boolean = False
        Dim rtn As New c集金代行業者_エラーチェック情報

        Dim iレコード As Integer
        Dim iRecord As String
        Dim iレコード種別名 As String
        For iレコード = 0 To i読込み直後のレコード.Length - 1
            iRecord = i読込み直後のレコード(iレコード)
            iレコード種別名 = "(不明)"

            ' Cleared at the start of every line, then set again with the record name and 1-based
            ' line number once the type is known.
            rtn.s_チェック開始("", "", 0, 0, 0, 0)
            Select Case Mid(iRecord, 1, 1)  'メインレコードの種類コードはレコードの先頭項目であるから、その中身でチェックを入れる
                Case "1"
                    iレコード種別名 = "ヘッダ・レコード"

                    rtn.s_チェック開始(iレコード種別名, iRecord, iレコード + 1, 0, 0, 0)
                    ' A header after any other record, including a second header, goes to the
                    ' mismatch exit.
                    If isヘッダ OrElse isデータ OrElse isトレーラ OrElse isエンド Then GoTo Label_不整合

                    isヘッダ = True
                Case "2"
                    iレコード種別名 = "データ・レコード"

                    rtn.s_チェック開始(iレコード種別名, iRecord, iレコード + 1, 0, 0, 0)
                    ' Data before a header, or after a trailer or end record, is out of order.
                    If Not isヘッダ OrElse isトレーラ OrElse isエンド Then GoTo Label_不整合

                    isデータ = True
                Case "8"
                    iレコード種別名 = "トレーラ・レコード"

                    rtn.s_チェック開始(iレコード種別名, iRecord, iレコード + 1, 0, 0, 0)
                    ' A trailer needs a header and at least one data record, and may appear only
                    ' once.
                    If Not isヘッダ OrElse Not isデータ OrElse isトレーラ OrElse isエンド Then GoTo Label_不整合

                    isトレーラ = True
                Case "9"
                    iレコード種別名 = "エンド・レコード"

                    rtn.s_チェック開始(iレコード種別名, iRecord, iレコード + 1, 0, 0, 0)
                    ' The end record is valid only after all three other types and only once.
                    If Not isヘッダ OrElse Not isデータ OrElse Not isトレーラ OrElse isエンド Then GoTo Label_不整合

                    isエンド = True
                    iレコード種別名 = "エンド・レコード"
                Case Else
                    '最終行の空行の場合は、それまで確実にエンドまでいっているはず
                    If isエンド AndAlso ((1 = Len(iRecord) AndAlso 26 = Asc(iRecord))) Then       'ファイル終了文字(EOF)
                        rtn.OK()
                    Else
                        rtn.s_チェック開始(iレコード種別名, iRecord, iレコード + 1, 0, 0, 0)
                        rtn.NG("なレコードが存在します。" & vbCr & "<" & iRecord & ">", isメッセージ表示)
                        Return rtn
                    End If
            End Select
            ' The length is measured in bytes with LenB, not in characters. It is checked when
            ' isチェックOK is false after the type branch, and a mismatch reports the measured byte
            ' count.
            If Not rtn.isチェックOK Then
                If 120 <> FCLib.fc.s文字関係.LenB(iRecord) Then
                    rtn.s_チェック開始(iレコード種別名, iRecord, iレコード + 1, 0, 0, 0)
                    Dim Tmp As String = ""
                    If "2" = Mid(iRecord, 1, 1) Then
                        Tmp = " (データレコード " & iレコード & " 件目)"
                    End If
                    rtn.NG(String.Format("レコード長が120バイトではありません。 - {0}バイト" & Tmp, FCLib.fc.s文字関係.LenB(iRecord)), isメッセージ表示)
                    Return rtn
                End If
            End If
        Next
        ' Reaching the end of the input without an end record is also a mismatch, for example a
        ' file cut off after its trailer.
        If Not isエンド Then GoTo Label_不整合
        Return rtn.OK()

Label_不整合:
        ' The message shows each of the four record types as あり or なし, so the user can see where
        ' the order broke.
        rtn.NG("の整合性が取れていません。 ヘッダ:" & IIf(isヘッダ, "あり", "なし") & " データ:" & IIf(isデータ, "あり", "なし") & " トレーラ:" & IIf(isトレーラ, "あり", "なし") & " エンド:" & IIf(isエンド, "あり", "なし"), isメッセージ表示)
        Return rtn
    End Function

    ''' <summary>
    ''' 自動引落依頼の準備
    ''' </summary>
    ''' <param name="i振替データList">振替用Text集記録</param>
    Public Shared Function f_Verify自動引落し_振替依頼出力用Textファイル(
            i集金代行業者 As c集金代行業者_0基本,
            ByVal i振替データList() As String,
            ByVal isメッセージ表示 As Boolean
        ) As c集金代行業者_エラーチェック情報
        Dim rtn As c集金代行業者_エラーチェック情報
        ' False selects request-file mode. The trailer's settled and failed fields then follow the
        ' provider's own rules, and the totals cross-check is skipped.
        rtn = f_verifySub振替用または消込用Textファイル(i集金代行業者, i振替データList, False, isメッセージ表示)

        Return rtn
    End Function
    ''' <summary> 振替結果消込用のTextファイルの整合性をチェックします </summary>
    Public Shared Function f_Verify自動引落し_振替結果消込用Textファイル(
            i集金代行業者 As c集金代行業者_0基本,
            ByVal i振替データList() As String,
            ByVal isメッセージ表示 As Boolean
        ) As c集金代行業者_エラーチェック情報
        Dim rtn As c集金代行業者_エラーチェック情報
        ' True selects reconciliation mode. The four settled and failed trailer fields must be all
        ' digits and must add up to the trailer totals.
        rtn = f_verifySub振替用または消込用Textファイル(i集金代行業者, i振替データList, True, isメッセージ表示)

        Return rtn
    End Function


    ''' <summary>
    ''' Runs the order pass, then checks every record's fields, stopping at the first failing
    ''' record.
    ''' </summary>
    Private Shared Function f_verifySub振替用または消込用Textファイル(
            i集金代行業者 As c集金代行業者_0基本,
            ByVal i振替データList() As String,
            ByVal is消込み用Text書き出し As Boolean,
            ByVal isメッセージ表示 As Boolean
        ) As c集金代行業者_エラーチェック情報
        Dim i As Integer

        'これから書き込む処理を切り分ける
        '  消込み用Text作成モードならTrue
        '  書込み用Text作成モードならFalse
        i集金代行業者.Is消込みTextの処理中 = is消込み用Text書き出し

        ' The mode flag just set is read by the trailer check, so it must be assigned before any
        ' record is checked. The order check runs first so that the per-record checks can rely on
        ' every data record coming before the one trailer.
        Dim rtn As c集金代行業者_エラーチェック情報
        ' If the order pass fails, its result is returned unchanged and no field is examined.
        rtn = f_Verfiyファイルのレコード整合性(i振替データList, isメッセージ表示)
        If rtn.isチェックOK Then
        Else
            Return rtn
        End If

        Dim i件数 As Integer

        Dim iRecord As String
        ' rtn is replaced by each record's result. A line with any other first character, such as
        ' a trailing Ctrl-Z, matches no case and keeps the previous result, so the OK test below
        ' still passes.
        For i = 0 To i振替データList.Length - 1
            iRecord = i振替データList(i)
            Select Case Mid(iRecord, 1, 1)  'メインレコードの種類コードはレコードの先頭項目であるから、その中身でチェックを入れる
                Case "1"
                    ' Line numbers passed to the checkers are 1-based.
                    rtn = f_Verify自動引落し振替用Textファイル_1_Header部(i集金代行業者, i + 1, iRecord, isメッセージ表示)
                Case "2"
                    rtn = f_Verify自動引落し振替用Textファイル_2_Data部(i集金代行業者, i + 1, iRecord, isメッセージ表示)
                    i件数 += 1
                Case "8"
                    ' The data count is the number of data records seen before the trailer. This
                    ' holds because the integrity pass above lets the trailer appear only once and
                    ' keeps every data record between header and trailer.
                    rtn = f_Verify自動引落し振替用Textファイル_8_Trailer部(i集金代行業者, i + 1, iRecord, i件数, isメッセージ表示)
                Case "9"
                    ' The end-record check takes no provider rules.
                    rtn = f_Verify自動引落し振替用Textファイル_9_End部(i + 1, iRecord, isメッセージ表示)
            End Select
            If rtn.isチェックOK Then
            Else
                Return rtn
            End If
        Next
        ' Returns the last checked record's result, normally the end record's OK.
        Return rtn
    End Function
    ''' <summary> 自動引落し振替用Textファイルの1行目のHEADERレコードの整合性チェック </summary>
    Public Shared Function f_Verify自動引落し振替用Textファイル_1_Header部(
            i集金代行業者 As c集金代行業者_0基本,
            ByVal i行番号 As Integer,
            ByVal iレコード As String, ByVal isメッセージ表示 As Boolean
        ) As c集金代行業者_エラーチェック情報
        ' The bank code is kept so that later checks can grant exceptions for bank code 9900.
        Dim dフィールドサイズ As Integer
        Dim i銀行コードTXT As String

        Dim rtn As New c集金代行業者_エラーチェック情報

        dフィールドサイズ = 2
        ' Each f_Forward次のフィールドへ call is given the width of the next field, and its result becomes
        ' dフィールドサイズ for that field's check. Header widths run 2, 1, 10, 20, 20, 4, 4, 15, 3, 15,
        ' 1, 7, and the rest of the record is checked last as padding.
        rtn.s_チェック開始("【ヘッダ・レコード】", iレコード, i行番号, 2, 2, dフィールドサイズ)
        If is項目チェックOK(rtn.f_Getフィールド値(False), dフィールドサイズ, i集金代行業者.f_Check_ヘッダ_種別コード, i集金代行業者) Then
        Else : Return rtn.NG(String.Format("《種別コード》が不正です。" & vbCr & " エラー値<{0}>", rtn.f_Getフィールド値(False)), isメッセージ表示) : End If

        dフィールドサイズ = rtn.f_Forward次のフィールドへ(1)
        If is項目チェックOK(rtn.f_Getフィールド値(False), dフィールドサイズ, i集金代行業者.f_Check_ヘッダ_コード区分, i集金代行業者) Then
        Else : Return rtn.NG(String.Format("《コード区分》が不正です。" & vbCr & " エラー値<{0}>", rtn.f_Getフィールド値(False)), isメッセージ表示) : End If

        dフィールドサイズ = rtn.f_Forward次のフィールドへ(10)
        If is項目チェックOK(rtn.f_Getフィールド値(False), dフィールドサイズ, i集金代行業者.f_Check_ヘッダ_自社_委託者コード, i集金代行業者) Then
        Else : Return rtn.NG(String.Format("《委託者コード》が不正です。" & vbCr & " エラー値<{0}>", rtn.f_Getフィールド値(False)), isメッセージ表示) : End If

        dフィールドサイズ = rtn.f_Forward次のフィールドへ(20)
        If is項目チェックOK(rtn.f_Getフィールド値(False), dフィールドサイズ, i集金代行業者.f_Check_ヘッダ_自社_委託者名カナ上, i集金代行業者) Then
        Else : Return rtn.NG(String.Format("《委託者名カナ(上)》が不正です。" & vbCr & " エラー値<{0}>", rtn.f_Getフィールド値(False)), isメッセージ表示) : End If

        dフィールドサイズ = rtn.f_Forward次のフィールドへ(20)
        If is項目チェックOK(rtn.f_Getフィールド値(False), dフィールドサイズ, i集金代行業者.f_Check_ヘッダ_自社_委託者名カナ下, i集金代行業者) Then
        Else : Return rtn.NG(String.Format("《委託者名カナ(下)》が不正です。" & vbCr & " エラー値<{0}>", rtn.f_Getフィールド値(False)), isメッセージ表示) : End If

        dフィールドサイズ = rtn.f_Forward次のフィールドへ(4)
        If is項目チェックOK(rtn.f_Getフィールド値(False), dフィールドサイズ, i集金代行業者.f_Check_ヘッダ_振替日, i集金代行業者) Then
        Else : Return rtn.NG(String.Format("《引落日》が「月日(数字)」ではありません。" & vbCr & " エラー値<{0}>", rtn.f_Getフィールド値(False)), isメッセージ表示) : End If

        dフィールドサイズ = rtn.f_Forward次のフィールドへ(4) '銀行コード
        ' Only the first four characters of the field are kept for the 9900 comparisons below.
        i銀行コードTXT = Mid(rtn.f_Getフィールド値(False), 1, dフィールドサイズ)
        If is項目チェックOK(rtn.f_Getフィールド値(False), dフィールドサイズ, i集金代行業者.f_Check_ヘッダ_自社_銀行コード, i集金代行業者) Then
        Else : Return rtn.NG(String.Format("4桁の《銀行コード》が不正です。" & vbCr & " エラー値<{0}>", rtn.f_Getフィールド値(False)), isメッセージ表示) : End If

        dフィールドサイズ = rtn.f_Forward次のフィールドへ(15) '銀行名カナ
        If is項目チェックOK(rtn.f_Getフィールド値(False), dフィールドサイズ, i集金代行業者.f_Check_ヘッダ_自社_銀行名カナ, i集金代行業者) Then
        Else : Return rtn.NG(String.Format("《銀行名カナ》が不正です。" & vbCr & " エラー値<{0}>", rtn.f_Getフィールド値(False)), isメッセージ表示) : End If

        dフィールドサイズ = rtn.f_Forward次のフィールドへ(3) '支店コード
        ' A failed branch check is forgiven only when the bank code is 9900 and the branch is
        ' exactly 000. Bank 0001 with branch 000 still fails unless the provider's rule accepts
        ' it.
        If is項目チェックOK(rtn.f_Getフィールド値(False), dフィールドサイズ, i集金代行業者.f_Check_ヘッダ_自社_支店コード, i集金代行業者) Then
        Else
            ' ゆうちょならば許す
            If "9900" = i銀行コードTXT AndAlso "000" = rtn.f_Getフィールド値(False) Then
                'pass
            Else
                Return rtn.NG(String.Format("3桁の《支店コード》が不正です。" & vbCr & " エラー値<{0}>", rtn.f_Getフィールド値(False)), isメッセージ表示)
            End If
        End If
        dフィールドサイズ = rtn.f_Forward次のフィールドへ(15) '支店名カナ
        If is項目チェックOK(rtn.f_Getフィールド値(False), dフィールドサイズ, i集金代行業者.f_Check_ヘッダ_自社_支店名カナ, i集金代行業者) Then
        Else : Return rtn.NG(String.Format("《支店名カナ》が不正です。" & vbCr & " エラー値<{0}>", rtn.f_Getフィールド値(False)), isメッセージ表示) : End If

        dフィールドサイズ = rtn.f_Forward次のフィールドへ(1) '預金種目
        If is項目チェックOK(rtn.f_Getフィールド値(False), dフィールドサイズ, i集金代行業者.f_Check_ヘッダ_自社_預金種目, i集金代行業者) Then
        Else
            Return rtn.NG(String.Format("《預金種目》が不正です。" & vbCr & " エラー値<{0}>", rtn.f_Getフィールド値(False)), isメッセージ表示)
        End If

        dフィールドサイズ = rtn.f_Forward次のフィールドへ(7) '口座番号
        If is項目チェックOK(rtn.f_Getフィールド値(False), dフィールドサイズ, i集金代行業者.f_Check_ヘッダ_自社_口座番号, i集金代行業者) Then
        Else : Return rtn.NG(String.Format("《口座番号》が不正です。" & vbCr & " エラー値<{0}>", rtn.f_Getフィールド値(False)), isメッセージ表示) : End If

        ' The value read with True is reported as the final padding. It must be blank after Trim,
        ' but for bank code 9900 any content is tolerated.
        If "" = Trim(rtn.f_Getフィールド値(True)) Then
            '特に問題なし
        Else
            If "9900" = i銀行コードTXT Then
                'ゆうちょならばOKだよ
            Else
                Return rtn.NG(String.Format("最終の《余白》が不正です。" & vbCr & " エラー値<{0}>", rtn.f_Getフィールド値(True)), isメッセージ表示)
            End If
        End If

        Return rtn.OK()
    End Function

    ''' <summary> 自動引落し振替用Textファイルの2行目データ部レコードの整合性チェック </summary>
    Public Shared Function f_Verify自動引落し振替用Textファイル_2_Data部(
            i集金代行業者 As c集金代行業者_0基本,
            ByVal i行番号 As Integer,
            ByVal iレコード As String, ByVal isメッセージ表示 As Boolean
        ) As c集金代行業者_エラーチェック情報
        Dim dフィールドサイズ As Integer
        Dim i銀行コードTXT As String
        Dim iフィールド As String

        Dim rtn As New c集金代行業者_エラーチェック情報

        ' Data widths run 4, 15, 3, 15, 4, 1, 7, 30, 10, 1, 20 and then 1 for the result code,
        ' with padding checked last.
        dフィールドサイズ = 4
        rtn.s_チェック開始("【データ・レコード】", iレコード, i行番号, 2, 2, dフィールドサイズ)

        iフィールド = rtn.f_Getフィールド値(False)
        ' Unlike the header, the whole bank field is kept, so the 9900 test needs the field to be
        ' exactly those four characters.
        i銀行コードTXT = iフィールド
        If is項目チェックOK(iフィールド, dフィールドサイズ, i集金代行業者.f_Check_データ_利用者_銀行コード, i集金代行業者) Then
        Else : Return rtn.NG(String.Format("《銀行コード》が不正です。" & vbCr & " エラー値<{0}>", rtn.f_Getフィールド値(False)), isメッセージ表示) : End If

        dフィールドサイズ = rtn.f_Forward次のフィールドへ(15) '銀行名カナ
        If is項目チェックOK(rtn.f_Getフィールド値(False), dフィールドサイズ, i集金代行業者.f_Check_データ_利用者_銀行名カナ, i集金代行業者) Then
        Else : Return rtn.NG(String.Format("《銀行名カナ》が不正です。" & vbCr & " エラー値<{0}>", rtn.f_Getフィールド値(False)), isメッセージ表示) : End If

        dフィールドサイズ = rtn.f_Forward次のフィールドへ(3) '支店コード
        If is項目チェックOK(rtn.f_Getフィールド値(False), dフィールドサイズ, i集金代行業者.f_Check_データ_利用者_支店コード, i集金代行業者) Then
        Else
            ' ゆうちょならば許す
            If "9900" = i銀行コードTXT AndAlso "000" = rtn.f_Getフィールド値(False) Then
                'pass
            Else
                Return rtn.NG(String.Format("《支店コード》が不正です。" & vbCr & " エラー値<{0}>", rtn.f_Getフィールド値(False)), isメッセージ表示)
            End If
        End If

        dフィールドサイズ = rtn.f_Forward次のフィールドへ(15) '支店名カナ
        If is項目チェックOK(rtn.f_Getフィールド値(False), dフィールドサイズ, i集金代行業者.f_Check_データ_利用者_支店名カナ, i集金代行業者) Then
        Else : Return rtn.NG(String.Format("《支店名カナ》が不正です。" & vbCr & " エラー値<{0}>", rtn.f_Getフィールド値(False)), isメッセージ表示) : End If

        dフィールドサイズ = rtn.f_Forward次のフィールドへ(4)
        If is項目チェックOK(rtn.f_Getフィールド値(False), dフィールドサイズ, i集金代行業者.f_Check_データ_利用者_余白, i集金代行業者) Then
        Else : Return rtn.NG(String.Format("《余白》が不正です。" & vbCr & " エラー値<{0}>", rtn.f_Getフィールド値(False)), isメッセージ表示) : End If

        dフィールドサイズ = rtn.f_Forward次のフィールドへ(1)
        If is項目チェックOK(rtn.f_Getフィールド値(False), dフィールドサイズ, i集金代行業者.f_Check_データ_利用者_預金種目, i集金代行業者) Then
        Else : Return rtn.NG(String.Format("《預金種目コード》が不正です。" & vbCr & " エラー値<{0}>", rtn.f_Getフィールド値(False)), isメッセージ表示) : End If

        dフィールドサイズ = rtn.f_Forward次のフィールドへ(7)
        If is項目チェックOK(rtn.f_Getフィールド値(False), dフィールドサイズ, i集金代行業者.f_Check_データ_利用者_口座番号, i集金代行業者) Then
        Else : Return rtn.NG(String.Format("《口座番号》が不正です。" & vbCr & " エラー値<{0}>", rtn.f_Getフィールド値(False)), isメッセージ表示) : End If

        dフィールドサイズ = rtn.f_Forward次のフィールドへ(30)
        If is項目チェックOK(rtn.f_Getフィールド値(False), dフィールドサイズ, i集金代行業者.f_Check_データ_利用者_預金者名カナ, i集金代行業者) Then
        Else : Return rtn.NG(String.Format("《預金者名カナ》が不正です。" & vbCr & " エラー値<{0}>", rtn.f_Getフィールド値(False)), isメッセージ表示) : End If

        dフィールドサイズ = rtn.f_Forward次のフィールドへ(10)
        If is項目チェックOK(rtn.f_Getフィールド値(False), dフィールドサイズ, i集金代行業者.f_Check_データ_利用者_引落金額, i集金代行業者) Then
        Else : Return rtn.NG(String.Format("《引落し金額》が「数字10桁」でないか「0」です。 " & vbCr & " エラー値<{0}>", rtn.f_Getフィールド値(False)), isメッセージ表示) : End If

        dフィールドサイズ = rtn.f_Forward次のフィールドへ(1)
        If is項目チェックOK(rtn.f_Getフィールド値(False), dフィールドサイズ, i集金代行業者.f_Check_データ_利用者_新規コード, i集金代行業者) Then
        Else : Return rtn.NG(String.Format("《新規コード》が不正です。" & vbCr & " エラー値<{0}>", rtn.f_Getフィールド値(False)), isメッセージ表示) : End If

        dフィールドサイズ = rtn.f_Forward次のフィールドへ(20)
        If is項目チェックOK(rtn.f_Getフィールド値(False), dフィールドサイズ, i集金代行業者.f_Check_データ_利用者_顧客番号, i集金代行業者) Then
        Else : Return rtn.NG(String.Format("《顧客番号》が不正です。" & vbCr & " エラー値<{0}>", rtn.f_Getフィールド値(False)), isメッセージ表示) : End If

        '以降は新規引落し依頼Text用Recordとしてはおかしい
        '上記のレコード内容チヱックを上手い具合に行うので顧客番号に利用者key埋め込む
        i集金代行業者.f_Invoke消込み用Text_項目チェック_2データ部(iレコード)
        ' The key is read from the provider after the whole record has been passed to
        ' f_Invoke消込み用Text_項目チェック_2データ部. It must be KY followed by a positive number: KY123 gives
        ' 123 and passes, while KY0 or AB12 fails.
        Dim i利用者KEY As String
        i利用者KEY = Trim(i集金代行業者._p消込み用Text_FK_利用者を顧客番号から取得)
        If "KY" = Mid(i利用者KEY, 1, 2) AndAlso 0 < fc.ToInt(Mid(i利用者KEY, 3), False) Then
            ' 確かに取れた
        Else
            Return rtn.NG(String.Format("《顧客番号》から利用者Keyが抽出できませんでした。" & vbCr & " エラー値<{0}>", rtn.f_Getフィールド値(False)), isメッセージ表示)
        End If

        ' The result code is checked only after the key test, so a record with an unreadable key
        ' never reaches it.
        dフィールドサイズ = rtn.f_Forward次のフィールドへ(1)
        If is項目チェックOK(rtn.f_Getフィールド値(False), dフィールドサイズ, i集金代行業者.f_Check_データ_利用者_振替結果コード, i集金代行業者) Then
        Else : Return rtn.NG(String.Format("《振替結果コード》が不正です。" & vbCr & " エラー<{0}>", rtn.f_Getフィールド値(False)), isメッセージ表示) : End If

        ' The trailing padding must be blank after Trim, and here bank code 9900 gets no
        ' exemption.
        If "" = Trim(rtn.f_Getフィールド値(True)) Then
            Return rtn.OK()
        Else
            Return rtn.NG(String.Format("最終の《余白》が不正です。" & vbCr & " エラー値<{0}>", rtn.f_Getフィールド値(True)), isメッセージ表示)
        End If

    End Function
    ''' <summary>
    ''' Checks the trailer fields: total count and amount, then settled and failed counts and
    ''' amounts. Widths are 6 and 12 for each pair, and how the middle four are checked depends on
    ''' the provider's mode flag.
    ''' </summary>
    Public Shared Function f_Verify自動引落し振替用Textファイル_8_Trailer部(
            i集金代行業者 As c集金代行業者_0基本,
            ByVal i行番号 As Integer,
            ByVal iレコード As String,
            ByVal iデータ_レコード数 As Integer,
            ByVal isメッセージ表示 As Boolean
        ) As c集金代行業者_エラーチェック情報

        Dim rtn As New c集金代行業者_エラーチェック情報
        Dim dフィールドサイズ As Integer
        ' The totals start at 0 and keep that value if an early field fails, because each failure
        ' returns at once.
        Dim i件数合計 As Integer = 0
        Dim i金額合計 As Integer = 0
        Dim i振替済件数 As Integer
        Dim i振替済金額 As Integer
        Dim i振替不能件数 As Integer
        Dim i振替不能金額 As Integer
        '
        Dim Check0bit As c集金代行業者_0基本.en項目チェック
        '

        dフィールドサイズ = 6
        rtn.s_チェック開始("【トレーラ・レコード】", iレコード, i行番号, 2, 2, dフィールドサイズ)
        ' The total count must be digits and equal the caller's count. A trailer of 000003 with
        ' three data records passes; with two it fails and reports both numbers.
        If is項目チェックOK(rtn.f_Getフィールド値(False), dフィールドサイズ, c集金代行業者_0基本.en項目チェック.全て数字のみOK, i集金代行業者) Then
            i件数合計 = fc.ToInt(rtn.f_Getフィールド値(False), False)
            ' iデータ_レコード数 comes from the caller as the data records counted before this trailer.
            If iデータ_レコード数 = i件数合計 Then
                '件数OK
            Else
                Return rtn.NG(String.Format("《合計件数》が「データ・レコード」 件数と一致しません。" & vbCr & " エラー値 件数{0}に対しデータレコード数{1}", i件数合計, iデータ_レコード数), isメッセージ表示)
            End If
        Else
            Return rtn.NG(String.Format("《合計件数》が「数字」ではありません。" & vbCr & " エラー値{0}", rtn.f_Getフィールド値(False)), isメッセージ表示)
        End If

        dフィールドサイズ = rtn.f_Forward次のフィールドへ(12)
        If is項目チェックOK(rtn.f_Getフィールド値(False), dフィールドサイズ, c集金代行業者_0基本.en項目チェック.全て数字のみOK, i集金代行業者) Then
            i金額合計 = fc.ToInt(rtn.f_Getフィールド値(False), False)
        Else
            Return rtn.NG(String.Format("《合計金額》が「数字」ではありません。" & vbCr & " エラー値{0}", rtn.f_Getフィールド値(False)), isメッセージ表示)
        End If

        dフィールドサイズ = rtn.f_Forward次のフィールドへ(6)
        ' Check0bit starts as all-digits. In reconciliation mode it stays that way for all four
        ' settled and failed fields, while in request mode each field's rule is fetched from the
        ' provider just before that field is checked.
        Check0bit = c集金代行業者_0基本.en項目チェック.全て数字のみOK
        If i集金代行業者.Is消込みTextの処理中 Then
        Else
            Check0bit = i集金代行業者.f_Check_フッタ_振替済み_件数
        End If

        If is項目チェックOK(rtn.f_Getフィールド値(False), dフィールドサイズ, Check0bit, i集金代行業者) Then
            i振替済件数 = fc.ToInt(rtn.f_Getフィールド値(False), False)
        Else
            ' The message says 数字 when the rule was all-digits and 空白 for any other rule.
            Return rtn.NG(String.Format("《振替済件数》が「" & IIf(Check0bit = c集金代行業者_0基本.en項目チェック.全て数字のみOK, "数字", "空白") & "」ではありません。" & vbCr & " エラー値{0}", rtn.f_Getフィールド値(False)), isメッセージ表示)
        End If

        dフィールドサイズ = rtn.f_Forward次のフィールドへ(12)
        If i集金代行業者.Is消込みTextの処理中 Then
        Else
            Check0bit = i集金代行業者.f_Check_フッタ_振替済み_金額()
        End If
        If is項目チェックOK(rtn.f_Getフィールド値(False), dフィールドサイズ, Check0bit, i集金代行業者) Then
            i振替済金額 = fc.ToInt(rtn.f_Getフィールド値(False), False)
        Else
            Return rtn.NG(String.Format("《振替済金額》が「" & IIf(Check0bit = c集金代行業者_0基本.en項目チェック.全て数字のみOK, "数字", "空白") & "」ではありません。" & vbCr & " エラー値{0}", rtn.f_Getフィールド値(False)), isメッセージ表示)
        End If

        dフィールドサイズ = rtn.f_Forward次のフィールドへ(6)
        If i集金代行業者.Is消込みTextの処理中 Then
        Else
            Check0bit = i集金代行業者.f_Check_フッタ_振替不能_件数
        End If
        If is項目チェックOK(rtn.f_Getフィールド値(False), dフィールドサイズ, Check0bit, i集金代行業者) Then
            i振替不能件数 = fc.ToInt(rtn.f_Getフィールド値(False), False)
        Else
            Return rtn.NG(String.Format("《振替不能件数》が「" & IIf(Check0bit = c集金代行業者_0基本.en項目チェック.全て数字のみOK, "数字", "空白") & "」ではありません。" & vbCr & " エラー値{0}", rtn.f_Getフィールド値(False)), isメッセージ表示)
        End If

        dフィールドサイズ = rtn.f_Forward次のフィールドへ(12)
        If i集金代行業者.Is消込みTextの処理中 Then
        Else
            Check0bit = i集金代行業者.f_Check_フッタ_振替不能_金額
        End If
        If is項目チェックOK(rtn.f_Getフィールド値(False), dフィールドサイズ, Check0bit, i集金代行業者) Then
            i振替不能金額 = fc.ToInt(rtn.f_Getフィールド値(False), False)
        Else
            Return rtn.NG(String.Format("《振替不能金額》が「" & IIf(Check0bit = c集金代行業者_0基本.en項目チェック.全て数字のみOK, "数字", "空白") & "」ではありません。" & vbCr & " エラー値{0}", rtn.f_Getフィールド値(False)), isメッセージ表示)
        End If

        ' Only in reconciliation mode must the settled and failed figures add up. A total of 5
        ' with 3 settled and 2 failed passes, and a total amount of 10000 needs settled plus
        ' failed amounts to equal 10000.
        If i集金代行業者.Is消込みTextの処理中 Then
            If i件数合計 = i振替済件数 + i振替不能件数 Then
                '整合性あり
            Else
                Return rtn.NG(String.Format("《合計件数》が「振替済 ＋ 振替不能」件数と一致しません。" & vbCr & " エラー値 合計件数{0}に対し、振替済み{1}件、振替不能{2}件", i件数合計, i振替済件数, i振替不能件数), isメッセージ表示)
            End If

            If i金額合計 = i振替済金額 + i振替不能金額 Then
                '整合性あり
            Else
                Return rtn.NG(String.Format("《合計金額》が「振替済 ＋ 振替不能」金額と一致しません。" & vbCr & " エラー値 合計金額{0:#,0}円に対し、振替済み{1:#,0}円、振替不能{2:#,0}円", i金額合計, i振替済金額, i振替不能金額), isメッセージ表示)
            End If
        Else
            '外部に出す集金代行の書込み依頼Textファイルでは、上記整合性を満たさない
        End If

        ' The trailing padding must be blank after Trim, in both modes.
        If "" = Trim(rtn.f_Getフィールド値(True)) Then
            Return rtn.OK()
        Else
            Return rtn.NG(String.Format("最終の《余白》が不正です。" & vbCr & " エラー値<{0}>", rtn.f_Getフィールド値(True)), isメッセージ表示)
        End If
    End Function

    ''' <summary>
    ''' Checks only that the end record's one-byte code field is 9. The first pass has already
    ''' confirmed the same character by its order check.
    ''' </summary>
    Public Shared Function f_Verify自動引落し振替用Textファイル_9_End部(
            ByVal i行番号 As Integer,
            ByVal iレコード As String,
            ByVal isメッセージ表示 As Boolean
        ) As c集金代行業者_エラーチェック情報
        Dim rtn As New c集金代行業者_エラーチェック情報
        Dim dフィールドサイズ As Integer

        dフィールドサイズ = 1
        ' Only a one-byte field is read, so the rest of the end record is not examined here.
        rtn.s_チェック開始("【エンド・レコード】", iレコード, i行番号, 1, 1, dフィールドサイズ)

        If "9" = rtn.f_Getフィールド値(False) Then
            'OK
        Else
            Return rtn.NG(String.Format("《エンドレコード》ではありません。" & vbCr & " エラー値<{0}>", rtn.f_Getフィールド値(False)), isメッセージ表示)
        End If

        Return rtn.OK()
    End Function
End Class
