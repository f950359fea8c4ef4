' Holds one row of the accounts-receivable payment table for a single user and month, with the
' stored columns kept as public fields and a layer of properties that turns them into amounts. The
' stored 支払い方法 text picks which of four column groups (自動引落し, 現金集金, 口座振込み, その他) is live; every
' per-method property returns 0 or falls back to another group when the method does not match.
' Billed amounts are rebuilt from the prior-month carry-over plus the insured, uninsured and
' adjustment amounts, and the Set methods copy these derived values back into the stored 合計_ and
' per-method columns. Setters and Set methods raise Is更新あり only when a stored value actually
' changes, so an unchanged row stays unmarked.
Imports System.Reflection
Imports FCLib

Partial Public Class cV4_データ_売掛入金
    Inherits cデータ_基本


    '----------------------------------------------------------------------------
    'DBから読込み、DBへ更新するもの

    Public 対象年月 As Int32            '対象年月はテーブルのキーにもなっている
    Public FK_利用者 As String
    Public 氏名 As String
    Public Property _p氏名フリガナ As String
    ''' <summary>
    ''' Raw payment-method text as stored; code should read it through _p支払い方法, which turns the
    ''' exact stored strings into the enum.
    ''' </summary>
    Public 支払い方法 As String

    ''' <summary>
    ''' Comparison is exact text: Nothing or "" gives 無指定 (VB treats Nothing as equal to ""), the
    ''' three known strings map to their members, and any other text, including a variant spelling,
    ''' gives その他.
    ''' </summary>
    Public ReadOnly Property _p支払い方法 As en支払い方法
        Get
            If 支払い方法 = "" Then
                Return en支払い方法.無指定
            End If

            If 支払い方法 = "現金集金" Then
                Return en支払い方法.現金集金
            ElseIf 支払い方法 = "指定口座振込" Then
                Return en支払い方法.指定口座振込
            ElseIf 支払い方法 = "口座自動引落" Then
                Return en支払い方法.口座自動引落
            Else
                Return en支払い方法.その他
            End If
        End Get
    End Property

    Public Property _p引落し必須項目チェックなし As Boolean
    Public 状態 As String
    ''' <summary>
    ''' Signed adjustment added into every per-method billed amount through _p当月請求金額_共通部分.
    ''' </summary>
    Public 当月調整金額1 As Int32
    Public 当月調整金額1コメント As String
    Public 当月調整金額1設定_年月日 As DateTime
    Public 請求年月日 As DateTime
    Public 請求データ作成_年月日 As DateTime
    ''' <summary>
    ''' These two are summed by _p当月利用分_保険内と保険外合算分 and then form the base of the billed amount for
    ''' whichever payment method is selected.
    ''' </summary>
    Public 当月請求金額_保険内 As Int32
    Public 当月請求金額_保険外 As Int32
    Public 更新抑止フラグ As Boolean
    Public 処理ログ As String
    Public 備考 As String
    Public 振替日 As Int32
    ''' <summary>
    ''' Each payment method has its own group of carry-over, billed, collected, date and flag
    ''' columns; the derived properties read only the group that matches _p支払い方法.
    ''' </summary>
    Public 自動引落し_前月繰越し分 As Int32
    Public 自動引落し_当月請求金額 As Int32
    Public 自動引落し_回収済み金額 As Int32
    Public 自動引落し_回収日 As DateTime
    Public 自動引落し_振替結果 As String
    Public 自動引落し_次月繰越し分 As Int32
    Public 自動引落し_翌月へ繰越しフラグ As Boolean
    Public 自動引落し_強制消込みフラグ As Boolean
    Public 自動引落し_消込みText引落し金額 As Int32
    Public 現金集金_前月繰越し分 As Int32
    Public 現金集金_当月請求金額 As Int32
    Public 現金集金_回収済み金額 As Int32
    Public 現金集金_回収日 As DateTime
    Public 現金集金_未回収フラグ As Boolean
    Public 現金集金_次月繰越し分 As Int32
    Public 現金集金_翌月へ繰越しフラグ As Boolean
    Public 口座振込み_前月繰越し分 As Int32
    Public 口座振込み_当月請求金額 As Int32
    Public 口座振込み_回収済み金額 As Int32
    Public 口座振込み_回収日 As DateTime
    Public 口座振込み_未回収フラグ As Boolean
    Public 口座振込み_次月繰越し分 As Int32
    Public 口座振込み_翌月へ繰越しフラグ As Boolean
    Public その他_前月繰越し分 As Int32
    Public その他_当月請求金額 As Int32
    Public その他_回収済み金額 As Int32
    Public その他_回収日 As DateTime
    Public その他_未回収フラグ As Boolean
    Public その他_次月繰越し分 As Int32
    Public その他_翌月へ繰越しフラグ As Boolean
    ''' <summary>
    ''' The 合計_ columns are totals written back by Set合計_回収済み金額, Set合計_当月のみ未回収分, the _p支払い方法_前月繰越分
    ''' setter and Set合計_当月請求金額.
    ''' </summary>
    Public 合計_当月請求金額 As Int32
    Public 合計_前月繰越し分 As Int32
    Public 合計_次月繰越し分 As Int32
    Public 合計_回収済み金額 As Int32
    Public 合計_当月のみ未回収分 As Int32
    ''' <summary>
    ''' Written by Set当月時点_未収分累計 as this month's uncollected amount plus the previous month's
    ''' running total.
    ''' </summary>
    Public 当月時点_未収分累計 As Int32

    ''' <summary>
    ''' The state is stored as "&lt;number&gt;.&lt;name&gt;", e.g. a member with value 3 named X is
    ''' written "3.X"; the getter parses it back with fc.ToInt, and an empty or Nothing field reads
    ''' as 不明.
    ''' </summary>
    Public Property _p状態() As en状態
        Get
            If 状態 = "" Then
                Return en状態.不明
            End If
            Return CType(fc.ToInt(状態, True), en状態)
        End Get
        Set(value As en状態)
            状態 = CInt(value) & "." & value.ToString
        End Set
    End Property

    ''' <summary>
    ''' Turns the state into a short screen/print label and colour through the ByRef outputs; states
    ''' not matched below keep their enum name as the label and stay black.
    ''' </summary>
    Public Sub Get状態_画面と印刷用_表示色も含む(ByRef o状態 As String, ByRef o表示色 As Drawing.Color)
        Dim l個別状態 As String = _p状態.ToString
        Dim l表示色 As Drawing.Color = Drawing.Color.Black

        '表示文字を、状態に応じて設定する
        If l個別状態 = en状態.利用者請求書から作成済み.ToString Then
            ' The first branch compares enum names as text because l個別状態 holds _p状態.ToString.
            l個別状態 = " ---"
        ElseIf l個別状態 = en状態.振替依頼情報消し込み済み.ToString Then
            l個別状態 = "消込済"
            ' Blue only when collected plus next-month carry-over equals the billed total, e.g.
            ' 6000 collected + 2000 carried = 8000 billed.
            If _p支払い方法_回収済み金額 + _p支払い方法_次月繰越分 = 合計_当月請求金額 Then
                l表示色 = Drawing.Color.Blue
            End If
        ElseIf l個別状態 = en状態.振替依頼情報出力済み.ToString Then
            l個別状態 = "振替中"
        ElseIf l個別状態 = en状態.振替依頼情報消し込み済みから出力済みへ変更.ToString Then
            l個別状態 = "再振替"
        ElseIf l個別状態 = en状態.売掛入金管理画面で変更.ToString Then
            l個別状態 = "変更有"

            '処理完了？
            Dim l処理完了はOK As Int32 = 0
            ' Reads the stored carry-over columns directly, not the computed _p..._次月繰越し分
            ' properties; for 無指定 no branch matches and the value stays 0.
            If Me._p支払い方法 = en支払い方法.現金集金 Then
                l処理完了はOK = Me.現金集金_次月繰越し分
            ElseIf Me._p支払い方法 = en支払い方法.指定口座振込 Then
                l処理完了はOK = Me.口座振込み_次月繰越し分
            ElseIf Me._p支払い方法 = en支払い方法.その他 Then
                l処理完了はOK = Me.その他_次月繰越し分
            ElseIf Me._p支払い方法 = en支払い方法.口座自動引落 Then
                l処理完了はOK = Me.自動引落し_次月繰越し分
            End If
            ' Example: cash collection, 5000 collected, 3000 carried, 8000 billed, so the label
            ' becomes 処理済 in blue; otherwise it keeps 変更有.
            If Me._p支払い方法_回収済み金額 + l処理完了はOK = Me.合計_当月請求金額 Then
                l個別状態 = "処理済"
                l表示色 = Drawing.Color.Blue
            End If
        End If

        '戻り値をセット
        o状態 = l個別状態
        o表示色 = l表示色
    End Sub
    ''' <summary>
    ''' Same "&lt;number&gt;.&lt;name&gt;" storage as _p状態, but an empty field reads as エラーなし.
    ''' </summary>
    Public Property _p処理ログ() As en売掛入金処理ログ
        Get
            If 処理ログ = "" Then
                Return en売掛入金処理ログ.エラーなし
            End If
            Return CType(fc.ToInt(処理ログ, False), en売掛入金処理ログ)
        End Get
        Set(value As en売掛入金処理ログ)
            処理ログ = CInt(value) & "." & value.ToString
        End Set
    End Property

    Private m顧客番号 As String
    Private m消込み後の銀行コード As String
    Private m消込み後の銀行名カナ As String
    Private m消込み後の支店コード As String
    Private m消込み後の支店名カナ As String
    Private m消込み後の預金科目 As String
    Private m消込み後の口座番号 As String
    Private mIs更新あり As Boolean
    Private mIs新規作成 As Boolean

    ''' <summary>
    ''' ToStringを基にした
    ''' </summary>
    Public Overloads Function ToString() As String
        Dim Ret As String = ""
        ' Month text comes from 対象年月 passed through fc.d日付関係.月初 and 和暦YM.
        Ret = 氏名 & " " & fc.d日付関係.和暦YM(fc.d日付関係.月初(対象年月), False) & "分"
        ' U shows the row has pending changes and N that it is newly created; a blank keeps the
        ' bracket width fixed.
        Ret &= " 【" & IIf(Is更新あり, "U", " ") & "・" & IIf(Is新規作成, "N", " ") & "】"
        Ret &= " 区分：" & 支払い方法
        Ret &= " 請求金額：" & _p当月_請求金額 & "円"
        Ret &= " 状態：" & _p状態.ToString
        Ret &= " 振替結果：" & _p自動引落し_振替結果

        Return Ret
    End Function
    ''' <summary>
    ''' Returns the runtime type of the instance, so a derived object reports its own class.
    ''' </summary>
    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    ''' <summary>
    ''' Same text as ToString without the U/N markers.
    ''' </summary>
    Public ReadOnly Property _aDebug情報 As String
        Get
            Return 氏名 & " " & fc.d日付関係.和暦YM(fc.d日付関係.月初(対象年月), False) & "分 区分：" & 支払い方法 & " 請求金額：" & _p当月_請求金額 & "円 状態：" & _p状態.ToString & " 振替結果：" & _p自動引落し_振替結果
        End Get
    End Property

#Region "更新キー"
    ''' <summary>
    ''' Exposes the base value 更新キー under a read-only name.
    ''' </summary>
    Public ReadOnly Property _a更新キー As String
        Get
            Return Me.更新キー
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Shared table name, available without an instance.
    ''' </summary>
    Public Shared ReadOnly Property _TBL名 As String
        Get
            Return "T_請求管理_売掛入金管理"
        End Get
    End Property

    ''' <summary>
    ''' Not gated on the payment method, unlike the billed-amount properties, so it returns the その他
    ''' column whatever the method is.
    ''' </summary>
    Public ReadOnly Property _pその他_回収済み金額 As Int32
        Get
            Return mAdo.Null2Int(その他_回収済み金額)
        End Get
    End Property

    '==========印刷用 274 ===========================
    Private m印刷集計用_現金集金_回収済み金額_予定 As Int32
    Private m印刷集計用_現金集金_回収済み金額_実績 As Int32
    Private m印刷集計用_口座振込_回収済み金額_予定 As Int32
    Private m印刷集計用_口座振込_回収済み金額_実績 As Int32
    Private m印刷集計用_自動引落_回収済み金額_予定 As Int32
    Private m印刷集計用_自動引落_回収済み金額_実績 As Int32
    Private m印刷集計用_その他_回収済み金額_予定 As Int32
    Private m印刷集計用_その他_回収済み金額_実績 As Int32
    Private m印刷集計用_無指定_回収済み金額_予定 As Int32
    Private m印刷集計用_無指定_回収済み金額_実績 As Int32
    Private m合計_当月請求金額_印刷用_保険分_保険外分_調整金額 As Int32

    ''' <summary>
    ''' Private get/set wrappers over the print tally fields; each pair stores planned and actual
    ''' collected amounts for one payment method and is reachable only from inside this class.
    ''' </summary>
    Private Property _p印刷集計用_現金集金_回収済み金額_予定 As Int32
        Get
            Return m印刷集計用_現金集金_回収済み金額_予定
        End Get
        Set(value As Int32)
            m印刷集計用_現金集金_回収済み金額_予定 = value
        End Set
    End Property
    Private Property _p印刷集計用_現金集金_回収済み金額_実績 As Int32
        Get
            Return m印刷集計用_現金集金_回収済み金額_実績
        End Get
        Set(value As Int32)
            m印刷集計用_現金集金_回収済み金額_実績 = value
        End Set
    End Property

    Private Property _p印刷集計用_口座振込_回収済み金額_予定 As Int32
        Get
            Return m印刷集計用_口座振込_回収済み金額_予定
        End Get
        Set(value As Int32)
            m印刷集計用_口座振込_回収済み金額_予定 = value
        End Set
    End Property
    Private Property _p印刷集計用_口座振込_回収済み金額_実績 As Int32
        Get
            Return m印刷集計用_口座振込_回収済み金額_実績
        End Get
        Set(value As Int32)
            m印刷集計用_口座振込_回収済み金額_実績 = value
        End Set
    End Property

    Private Property _p印刷集計用_自動引落_回収済み金額_予定 As Int32
        Get
            Return m印刷集計用_自動引落_回収済み金額_予定
        End Get
        Set(value As Int32)
            m印刷集計用_自動引落_回収済み金額_予定 = value
        End Set
    End Property
    Private Property _p印刷集計用_自動引落_回収済み金額_実績 As Int32
        Get
            Return m印刷集計用_自動引落_回収済み金額_実績
        End Get
        Set(value As Int32)
            m印刷集計用_自動引落_回収済み金額_実績 = value
        End Set
    End Property

    Private Property _p印刷集計用_その他_回収済み金額_予定 As Int32
        Get
            Return m印刷集計用_その他_回収済み金額_予定
        End Get
        Set(value As Int32)
            m印刷集計用_その他_回収済み金額_予定 = value
        End Set
    End Property
    Private Property _p印刷集計用_その他_回収済み金額_実績 As Int32
        Get
            Return m印刷集計用_その他_回収済み金額_実績
        End Get
        Set(value As Int32)
            m印刷集計用_その他_回収済み金額_実績 = value
        End Set
    End Property

    Private Property _p印刷集計用_無指定_回収済み金額_予定 As Int32
        Get
            Return m印刷集計用_無指定_回収済み金額_予定
        End Get
        Set(value As Int32)
            m印刷集計用_無指定_回収済み金額_予定 = value
        End Set
    End Property
    Private Property _p印刷集計用_無指定_回収済み金額_実績 As Int32
        Get
            Return m印刷集計用_無指定_回収済み金額_実績
        End Get
        Set(value As Int32)
            m印刷集計用_無指定_回収済み金額_実績 = value
        End Set
    End Property

    ''' <summary>
    ''' 請求書の一覧がで使う合計請求金額
    ''' </summary>
    Private Property _p合計_当月請求金額_印刷用_保険分_保険外分_調整金額 As Int32
        Get
            Return m合計_当月請求金額_印刷用_保険分_保険外分_調整金額
        End Get
        Set(value As Int32)
            m合計_当月請求金額_印刷用_保険分_保険外分_調整金額 = value
        End Set
    End Property
    ''' <summary>
    ''' Example: insured 5000 + uninsured 2000 = 7000.
    ''' </summary>
    Public ReadOnly Property _p当月利用分_保険内と保険外合算分 As Int32   'クラス変数
        Get
            Dim Ret As Int32
            Ret = mAdo.Null2Int(当月請求金額_保険内) + mAdo.Null2Int(当月請求金額_保険外)
            Return Ret
        End Get
    End Property

    ''' <summary>
    ''' Adds the adjustment to the insured and uninsured sum, e.g. 7000 + (-500) = 6500; each
    ''' per-method billed amount adds its own prior carry-over to this.
    ''' </summary>
    Private ReadOnly Property _p当月請求金額_共通部分 As Integer
        Get
            Dim Ret As Int32

            '---------------------------------------
            '当月請求金額(都度請求分を含む) 
            Ret = _p当月利用分_保険内と保険外合算分 + mAdo.Null2Int(Me.当月調整金額1)

            Return Ret
        End Get
    End Property

    ''' <summary>
    ''' 当月請求金額を返す
    ''' </summary>
    Public ReadOnly Property _p当月_請求金額 As Int32
        Get
            ' For 無指定 there is no per-method group, so the stored total is returned as is.
            Select Case _p支払い方法
                Case en支払い方法.口座自動引落
                    Return _p自動引落し_当月請求金額
                Case en支払い方法.指定口座振込
                    Return _p口座振込み_当月請求金額
                Case en支払い方法.現金集金
                    Return _p現金集金_当月請求金額
                Case en支払い方法.無指定
                    Return 合計_当月請求金額
                Case Else
                    Return _pその他_当月請求金額
            End Select
        End Get
    End Property

    ''' <summary>
    ''' 支払い方法によって戻す値を変える
    ''' </summary>
    Public ReadOnly Property _p当月_回収済み金額 As Int32
        Get
            ' 無指定 has an empty Case and falls through to the final line, so it returns the その他
            ' collected column.
            Select Case _p支払い方法
                Case en支払い方法.口座自動引落
                    Return _p自動引落し_回収済み金額
                Case en支払い方法.指定口座振込
                    Return _p口座振込み_回収済み金額
                Case en支払い方法.現金集金
                    Return _p現金集金_回収済み金額
                Case en支払い方法.無指定
            End Select
            Return _pその他_回収済み金額
        End Get
    End Property
    ''' <summary>
    ''' The empty Case acts as a guard: any method other than 口座自動引落 returns 0. Example: carry-over
    ''' 1000 + common part 6500 = 7500.
    ''' </summary>
    Public ReadOnly Property _p自動引落し_当月請求金額() As Int32
        Get
            Dim lRet As Int32

            Select Case _p支払い方法
                Case en支払い方法.口座自動引落
                Case Else
                    Return 0
            End Select

            '---------------------------------------
            'Int32 所得と所得外の合計を求め、計の項目にセットしなおす

            '前月繰越し分
            lRet = mAdo.Null2Int(Me.自動引落し_前月繰越し分)

            '当月請求金額(都度請求分を含む) 
            lRet = lRet + _p当月請求金額_共通部分

            Return lRet
        End Get
    End Property
    ''' <summary>
    ''' Carries forward billed minus collected only when the carry flag is set, e.g. 7500 - 5000 =
    ''' 2500; without the flag it is 0.
    ''' </summary>
    Public ReadOnly Property _p自動引落し_次月繰越し分 As Int32
        Get
            Dim Ret As Integer = 0

            Select Case _p支払い方法
                Case en支払い方法.口座自動引落
                Case Else
                    Return 0
            End Select

            '入金判定
            If Me.自動引落し_翌月へ繰越しフラグ = True Then
                '回収済み金額をピックアップし結果代入
                Ret = _p自動引落し_当月請求金額 - _p自動引落し_回収済み金額
            End If
            Return Ret
        End Get
    End Property
    ''' <summary>
    ''' Returns the stored running total only for 口座自動引落, otherwise 0.
    ''' </summary>
    Public ReadOnly Property _p自動引落し_当月時点_未収分累計 As Int32
        Get
            Dim Ret As Int32
            Select Case _p支払い方法
                Case en支払い方法.口座自動引落
                Case Else
                    Return 0
            End Select

            '----------------
            Ret = 当月時点_未収分累計
            Return Ret
        End Get
    End Property
    Public Property _p自動引落し_振替結果 As c集金代行業者_0基本.en振替結果
        Get
            ' Empty text or text whose first two characters are "-1" reads as 不明; anything else is
            ' parsed as "<number>.<name>".
            If 自動引落し_振替結果 = "" OrElse "-1" = Mid(自動引落し_振替結果, 1, 2) Then
                Return c集金代行業者_0基本.en振替結果.不明
            End If

            Return CType(fc.ToInt(自動引落し_振替結果, False), c集金代行業者_0基本.en振替結果)
        End Get
        Set(value As c集金代行業者_0基本.en振替結果)
            ' The old text is kept so Is更新あり is raised only when the stored string really changes.
            Dim l_old_value As String = 自動引落し_振替結果

            自動引落し_振替結果 = CInt(value) & "." & value.ToString

            If l_old_value <> 自動引落し_振替結果 Then
                Me.Is更新あり = True
            End If
        End Set
    End Property
    Public ReadOnly Property _p振替結果_画面と印刷用 As String
        Get
            Dim Ret As String
            ' Builds an agent object with zero and minimum-date arguments only to look up label
            ' text; if none is created the label is "---".
            Dim l As c集金代行業者_0基本 = c集金代行業者_0基本._CreateInstance(mCashManager.mJisyaJoho, 0, DateTime.MinValue, False)
            If l Is Nothing Then Return "---"

            ' Indexes the agent object with the transfer result to get its label text.
            Ret = l(_p自動引落し_振替結果)
            ' "---" while the state is 振替依頼情報出力済み means the request went out but no result has
            ' been applied, so 消込み待ち is shown.
            If Ret = "---" AndAlso _p状態 = en状態.振替依頼情報出力済み Then
                Ret = "消込み待ち"
            End If
            If _p自動引落し_振替結果 = c集金代行業者_0基本.en振替結果.振替済み Then
                If Me.自動引落し_強制消込みフラグ Then
                    Ret = "強制消込"
                End If
            End If
            Return Ret
        End Get
    End Property


    '-----------------------------------
    Public ReadOnly Property _p口座振込み_当月請求金額 As Int32
        Get
            Dim lRet As Int32

            ' Returns 0 unless the method is 指定口座振込; otherwise prior carry-over plus the common
            ' part.
            If _p支払い方法 <> en支払い方法.指定口座振込 Then
                Return 0
            End If
            '-----------------------------------------------
            'Int32 所得と所得外の合計を求め、計の項目にセットしなおす

            '前月繰越し分
            lRet = mAdo.Null2Int(Me.口座振込み_前月繰越し分)

            '当月請求金額
            lRet = lRet + _p当月請求金額_共通部分

            Return lRet
        End Get
    End Property
    Public ReadOnly Property _p口座振込み_次月繰越し分 As Int32
        Get
            Dim Ret As Integer = 0
            If _p支払い方法 <> en支払い方法.指定口座振込 Then
                Return 0
            End If


            '入金判定
            If Me.口座振込み_翌月へ繰越しフラグ = True Then
                ' With the carry flag set, an uncollected flag carries the whole billed amount;
                ' otherwise only billed minus collected, e.g. 7500 - 7000 = 500.
                If Me.口座振込み_未回収フラグ Then
                    Ret = _p口座振込み_当月請求金額
                Else
                    '回収済み金額をピックアップし結果代入
                    Ret = _p口座振込み_当月請求金額 - _p口座振込み_回収済み金額
                End If
            End If
            Return Ret
        End Get
    End Property
    ''' <summary>
    ''' Stored running total only for 指定口座振込, else 0.
    ''' </summary>
    Public ReadOnly Property _p口座振込み_当月時点_未収分累計 As Int32
        Get
            Dim Ret As Int32
            If _p支払い方法 <> en支払い方法.指定口座振込 Then
                Return 0
            End If

            '----------------
            Ret = 当月時点_未収分累計
            Return Ret
        End Get
    End Property

    Public ReadOnly Property _p現金集金_当月請求金額 As Int32
        Get
            Dim lRet As Int32

            ' Same rule as the bank-transfer amount, keyed on 現金集金.
            If _p支払い方法 <> en支払い方法.現金集金 Then
                Return 0
            End If

            '-----------------------------------------------
            'Int32 所得と所得外の合計を求め、計の項目にセットしなおす

            '前月繰越し分
            lRet = mAdo.Null2Int(Me.現金集金_前月繰越し分)

            '当月請求金額
            lRet = lRet + _p当月請求金額_共通部分

            Return lRet
        End Get
    End Property
    Public ReadOnly Property _p現金集金_次月繰越し分 As Int32
        Get
            Dim Ret As Integer = 0
            If _p支払い方法 <> en支払い方法.現金集金 Then
                Return 0
            End If

            '入金判定
            If Me.現金集金_翌月へ繰越しフラグ = True Then
                ' Same carry rule as 口座振込み: flag set and uncollected carries everything, otherwise
                ' the unpaid remainder.
                If Me.現金集金_未回収フラグ Then
                    Ret = _p現金集金_当月請求金額
                Else
                    '回収済み金額をピックアップし結果代入
                    Ret = _p現金集金_当月請求金額 - _p現金集金_回収済み金額
                End If
            End If
            Return Ret
        End Get
    End Property
    ''' <summary>
    ''' Stored running total only for 現金集金, else 0.
    ''' </summary>
    Public ReadOnly Property _p現金集金_当月時点_未収分累計 As Int32
        Get
            Dim Ret As Int32
            If _p支払い方法 <> en支払い方法.現金集金 Then
                Return 0
            End If
            '----------------
            Ret = 当月時点_未収分累計
            Return Ret
        End Get
    End Property

    Public ReadOnly Property _pその他_当月請求金額() As Int32
        Get
            Dim lRet As Int32
            ' Only the literal その他 method passes; 無指定 also returns 0 here.
            If _p支払い方法 <> en支払い方法.その他 Then
                Return 0
            End If
            '-----------------------------------------------
            'Int32 所得と所得外の合計を求め、計の項目にセットしなおす

            '前月繰越し分
            lRet = mAdo.Null2Int(Me.その他_前月繰越し分)

            '当月請求金額
            lRet = lRet + _p当月請求金額_共通部分

            Return lRet
        End Get
    End Property
    Public ReadOnly Property _pその他_次月繰越し分 As Int32
        Get
            Dim Ret As Integer = 0
            If _p支払い方法 <> en支払い方法.その他 Then
                Return 0
            End If
            '入金判定
            If Me.その他_翌月へ繰越しフラグ = True Then
                ' Same carry rule for the その他 group.
                If Me.その他_未回収フラグ Then
                    Ret = _pその他_当月請求金額
                Else
                    '回収済み金額をピックアップし結果代入
                    Ret = _pその他_当月請求金額 - _pその他_回収済み金額
                End If
            End If
            Return Ret
        End Get
    End Property
    ''' <summary>
    ''' Stored running total only for その他, else 0.
    ''' </summary>
    Public ReadOnly Property _pその他_当月時点_未収分累計 As Int32
        Get
            Dim Ret As Int32
            If _p支払い方法 <> en支払い方法.その他 Then
                Return 0
            End If
            '----------------
            Ret = 当月時点_未収分累計
            Return Ret
        End Get
    End Property


    ''' <summary>
    ''' Writes the computed billed amount into the stored column of the selected method, then
    ''' recalculates the total through Set合計_当月請求金額, so this must run before that total is read.
    ''' </summary>
    Public Sub Set支払い方法_当月請求金額()
        '対応する支払い方法制御項目を探し、セットしている

        '実績　と　R内部で使用する　元帳金額
        Dim l売掛金 As Int32 = 0, l売掛入金_当月請求金額 As Int32 = 0
        Select Case _p支払い方法
            Case en支払い方法.口座自動引落
                l売掛金 = 自動引落し_当月請求金額
                自動引落し_当月請求金額 = _p自動引落し_当月請求金額
                l売掛入金_当月請求金額 = 自動引落し_当月請求金額
            Case en支払い方法.現金集金
                l売掛金 = 現金集金_当月請求金額
                現金集金_当月請求金額 = _p現金集金_当月請求金額
                l売掛入金_当月請求金額 = 現金集金_当月請求金額
            Case en支払い方法.指定口座振込
                l売掛金 = 口座振込み_当月請求金額
                口座振込み_当月請求金額 = _p口座振込み_当月請求金額
                l売掛入金_当月請求金額 = 口座振込み_当月請求金額
            ' 無指定 also lands here, and since _pその他_当月請求金額 returns 0 for it, その他_当月請求金額 is set to
            ' 0.
            Case Else
                l売掛金 = その他_当月請求金額
                その他_当月請求金額 = _pその他_当月請求金額
                l売掛入金_当月請求金額 = その他_当月請求金額
        End Select

        'で、計をセットする
        Set合計_当月請求金額()
    End Sub
    ''' <summary>
    ''' Getter and setter pick the column group from _p支払い方法; 無指定 uses the その他 column.
    ''' </summary>
    Public Property _p支払い方法_前月繰越分 As Int32
        Get
            Select Case _p支払い方法
                Case en支払い方法.口座自動引落
                    Return mAdo.Null2Int(自動引落し_前月繰越し分)
                Case en支払い方法.指定口座振込
                    Return mAdo.Null2Int(口座振込み_前月繰越し分)
                Case en支払い方法.現金集金
                    Return mAdo.Null2Int(現金集金_前月繰越し分)
            End Select
            Return mAdo.Null2Int(その他_前月繰越し分)
        End Get
        Set(ByVal Value As Int32)
            Dim OLD前月繰越し分 As Int32 = 0
            Select Case _p支払い方法
                Case en支払い方法.口座自動引落
                    OLD前月繰越し分 = 自動引落し_前月繰越し分
                    自動引落し_前月繰越し分 = Value
                Case en支払い方法.指定口座振込
                    OLD前月繰越し分 = 口座振込み_前月繰越し分
                    口座振込み_前月繰越し分 = Value
                Case en支払い方法.現金集金
                    OLD前月繰越し分 = 現金集金_前月繰越し分
                    現金集金_前月繰越し分 = Value
                Case Else
                    OLD前月繰越し分 = その他_前月繰越し分
                    その他_前月繰越し分 = Value
            End Select

            ' Only a real change copies the value into 合計_前月繰越し分 and marks the row updated.
            If OLD前月繰越し分 <> Value Then
                合計_前月繰越し分 = Value
                Me.Is更新あり = True
            End If
        End Set

    End Property
    Public Property _p支払い方法_未回収フラグ As Boolean
        Get
            Select Case _p支払い方法
                Case en支払い方法.口座自動引落
                    ' Automatic debit has no uncollected flag, so the getter gives False (Nothing
                    ' for Boolean) and the setter ignores the value.
                    Return Nothing
                Case en支払い方法.指定口座振込
                    Return 口座振込み_未回収フラグ
                Case en支払い方法.現金集金
                    Return 現金集金_未回収フラグ
                Case Else
                    Return その他_未回収フラグ
            End Select
        End Get
        Set(value As Boolean)
            Dim OLD未回収フラグ As Boolean = False
            Select Case _p支払い方法
                Case en支払い方法.口座自動引落
                    Return
                Case en支払い方法.指定口座振込
                    OLD未回収フラグ = 口座振込み_未回収フラグ
                    口座振込み_未回収フラグ = value
                Case en支払い方法.現金集金
                    OLD未回収フラグ = 現金集金_未回収フラグ
                    現金集金_未回収フラグ = value
                Case Else
                    OLD未回収フラグ = その他_未回収フラグ
                    その他_未回収フラグ = value
            End Select
            If OLD未回収フラグ <> value Then
                Me.Is更新あり = True
            End If
        End Set
    End Property
    ''' <summary>
    ''' The setter marks the row updated only when the amount differs from the stored one.
    ''' </summary>
    Public Property _p自動引落し_回収済み金額() As Int32
        Get
            Return mAdo.Null2Int(自動引落し_回収済み金額)
        End Get
        Set(ByVal Value As Int32)
            Dim l旧回収済み金額 As Integer = 自動引落し_回収済み金額
            自動引落し_回収済み金額 = Value

            If l旧回収済み金額 <> Value Then
                Me.Is更新あり = True
            End If
        End Set
    End Property
    ''' <summary>
    ''' 無指定 falls through to the その他 date.
    ''' </summary>
    Public ReadOnly Property _p支払い方法_回収日() As DateTime
        Get
            Select Case _p支払い方法
                Case en支払い方法.口座自動引落
                    Return 自動引落し_回収日
                Case en支払い方法.指定口座振込
                    Return 口座振込み_回収日
                Case en支払い方法.現金集金
                    Return 現金集金_回収日
            End Select
            Return その他_回収日
        End Get
    End Property
    ''' <summary>
    ''' Writes the date to the matching group; 無指定 goes to the その他 date.
    ''' </summary>
    Public Sub Set支払い方法_回収日(回収日 As DateTime)
        Select Case _p支払い方法
            Case en支払い方法.口座自動引落
                自動引落し_回収日 = 回収日
            Case en支払い方法.指定口座振込
                口座振込み_回収日 = 回収日
            Case en支払い方法.現金集金
                現金集金_回収日 = 回収日
            Case Else
                その他_回収日 = 回収日
        End Select
    End Sub
    ''' <summary>
    ''' Read-only; unlike the automatic-debit amount there is no setter here.
    ''' </summary>
    Public ReadOnly Property _p口座振込み_回収済み金額() As Int32
        Get
            Return mAdo.Null2Int(口座振込み_回収済み金額)
        End Get
    End Property
    Public ReadOnly Property _p現金集金_回収済み金額() As Int32
        Get
            Return mAdo.Null2Int(現金集金_回収済み金額)
        End Get
    End Property

    ''' <summary>
    ''' Case Else covers both その他 and 無指定.
    ''' </summary>
    Public ReadOnly Property _p支払い方法_回収済み金額 As Integer
        Get
            Select Case _p支払い方法
                Case en支払い方法.口座自動引落
                    Return _p自動引落し_回収済み金額
                Case en支払い方法.指定口座振込
                    Return _p口座振込み_回収済み金額
                Case en支払い方法.現金集金
                    Return _p現金集金_回収済み金額
                Case Else
                    Return _pその他_回収済み金額
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Copies the selected method's collected amount into 合計_回収済み金額 and raises Is更新あり only on
    ''' change.
    ''' </summary>
    Public Sub Set合計_回収済み金額()
        Dim OLD回収済み金額 As Int32 = Me.合計_回収済み金額

        Dim NEW当月請求金額 As Int32 = _p支払い方法_回収済み金額
        If OLD回収済み金額 <> NEW当月請求金額 Then
            合計_回収済み金額 = NEW当月請求金額
            Me.Is更新あり = True
        End If
    End Sub

    ''' <summary>
    ''' Amount left unpaid this month that is not carried forward; any group whose carry flag is set
    ''' gives 0.
    ''' </summary>
    Public ReadOnly Property _p支払い方法_当月のみ未回収分 As Int32
        Get
            Dim Ret As Int32 = 0

            Select Case _p支払い方法
                Case en支払い方法.口座自動引落
                    If Me.自動引落し_翌月へ繰越しフラグ Then
                    Else
                        ' Both branches come to billed minus collected, e.g. 7500 billed, 0
                        ' collected gives 7500 and 3000 collected gives 4500.
                        If 0 = mAdo.Null2Int(自動引落し_回収済み金額) AndAlso _p自動引落し_振替結果 <> c集金代行業者_0基本.en振替結果.振替済み Then
                            Ret = _p自動引落し_当月請求金額
                        Else
                            Ret = _p自動引落し_当月請求金額 - mAdo.Null2Int(自動引落し_回収済み金額)
                        End If
                    End If
                Case en支払い方法.指定口座振込
                    If Me.口座振込み_翌月へ繰越しフラグ Then
                    Else
                        ' Without the uncollected flag and with nothing collected the result stays
                        ' 0; with the flag set and 0 collected it is the full billed amount.
                        If 口座振込み_未回収フラグ OrElse 0 < 口座振込み_回収済み金額 Then
                            Ret = _p口座振込み_当月請求金額 - mAdo.Null2Int(口座振込み_回収済み金額)
                        End If
                    End If
                Case en支払い方法.現金集金
                    If Me.現金集金_翌月へ繰越しフラグ Then
                    Else
                        If 現金集金_未回収フラグ OrElse 0 < 現金集金_回収済み金額 Then
                            Ret = _p現金集金_当月請求金額 - mAdo.Null2Int(現金集金_回収済み金額)
                        End If
                    End If
                Case en支払い方法.その他
                    If Me.その他_翌月へ繰越しフラグ Then
                    Else
                        If その他_未回収フラグ OrElse 0 < その他_回収済み金額 Then
                            Ret = _pその他_当月請求金額 - mAdo.Null2Int(その他_回収済み金額)
                        End If
                    End If
                ' With no method chosen the whole stored total counts as uncollected.
                Case en支払い方法.無指定
                    Ret = 合計_当月請求金額
            End Select

            Return Ret
        End Get
    End Property


    ''' <summary>
    ''' Stores _p支払い方法_当月のみ未回収分 in 合計_当月のみ未回収分, marking the row updated only on change.
    ''' </summary>
    Public Sub Set合計_当月のみ未回収分()
        Dim OLD当月のみ未回収分 As Int32 = 合計_当月のみ未回収分
        Dim NEW当月金額 As Int32 = _p支払い方法_当月のみ未回収分
        If OLD当月のみ未回収分 <> NEW当月金額 Then
            合計_当月のみ未回収分 = NEW当月金額
            Me.Is更新あり = True
        End If
    End Sub
    ''' <summary>
    ''' 当月時点の未収分累計を、当月のみ未回収分と前月時点の未収分累計から求めてセットする
    ''' </summary>
    Public Sub Set当月時点_未収分累計()
        ' Sum of this month's uncollected amount and _p前月時点_未収分累計, e.g. 2000 + 5000 = 7000; unlike
        ' the other Set methods it does not set Is更新あり.
        Dim m当月時点_未収分累計 As Int32 = 当月時点_未収分累計
        Dim m20130806訂正 As Int32 = _p支払い方法_当月のみ未回収分 + _p前月時点_未収分累計

        If m当月時点_未収分累計 <> m20130806訂正 Then
            Me.当月時点_未収分累計 = m20130806訂正
        End If

    End Sub
    ''' <summary>
    ''' Previous month's running total; it is 0 until assigned, and nothing in this class assigns
    ''' it.
    ''' </summary>
    Private Property _p前月時点_未収分累計 As Int32

    ''' <summary>
    ''' Carry-over for the selected method; for 無指定 the その他 property returns 0.
    ''' </summary>
    Public ReadOnly Property _p支払い方法_次月繰越分 As Int32
        Get
            Select Case _p支払い方法
                Case en支払い方法.口座自動引落
                    Return mAdo.Null2Int(_p自動引落し_次月繰越し分)
                Case en支払い方法.指定口座振込
                    Return mAdo.Null2Int(_p口座振込み_次月繰越し分)
                Case en支払い方法.現金集金
                    Return mAdo.Null2Int(_p現金集金_次月繰越し分)
                Case Else
                    Return mAdo.Null2Int(_pその他_次月繰越し分)
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Shared lists belong to the class, not to an instance, so every instance sees the same
    ''' contents.
    ''' </summary>
    Private Shared dbUpdate用_更新データ_リスト As List(Of cV4_データ_売掛入金)
    Private Shared m更新用_売掛入金データ_リスト As List(Of cV4_データ_売掛入金)
    Private Shared m口座振替消込み_売掛入金データリスト As List(Of cV4_データ_売掛入金)

    Private m保険者番号 As String
    Private m被保険者番号 As String

    ''' <summary>
    ''' Shared reflection field array, starting as an empty array rather than Nothing.
    ''' </summary>
    Private Shared mPublicFields As FieldInfo() = New FieldInfo() {}

End Class
