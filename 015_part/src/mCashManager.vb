' Keeps in-memory copies of master tables (service offices, insurers, staff, users, non-insurance
' services, holidays, own-company and initial-value settings, banks and branches) and refreshes
' them from the database. ReloadCashData reads the per-category update stamps from the K_管理情報 row,
' asks isUpdate whether each is newer than the stamp cached here, and calls the matching Load
' routine. Most Load routines either read every row or merge in only the rows changed since that
' stamp. Each such cache is an array plus a dictionary rebuilt from it, and the IsCash更新あり_* flags
' report what changed so 自動キャッシュ更新 can refresh the open list screens. Code that saves master data
' calls an Update管理情報_* routine so later reload passes see a newer stamp, and InitCashData or a
' loader must have run before the lookups, since the arrays they scan start out as Nothing.
Imports FCLib
Imports FCLib.Pref
Imports FCLib.fc
Imports mVeltaTix_共通情報 = 施設版.mFirstCare_共通情報

Partial Module mCashManager
    ''' <summary>
    ''' Shared fallback instance: Get利用者情報 returns it after an exception and Get利用者情報_利用者基本_顧客番号
    ''' when no customer number matches, so any change made to it would be seen by every such
    ''' caller.
    ''' </summary>
    Public EmptyCashRiyosya As cCashRiyosya
    ''' <summary>
    ''' Shared fallback returned by Get_サービス事業所情報_PK_Key only when its lookup throws; an ordinary
    ''' miss gets a fresh empty cCashJigyosyo instead.
    ''' </summary>
    Public EmptyCashJigyosyo As cCashJigyosyo

    '削除情報を適用した、最新更新日ファイルＳＥＱの最大更新日
    Public mJisyaJohoDate As Date
    ''' <summary>
    ''' ReloadCashData compares each of these stamps with the matching K_管理情報 column, the full and
    ''' incremental loaders raise them to the newest レコード更新情報 they read, and InitCashData puts the
    ''' ones it lists back to one fixed starting date.
    ''' </summary>
    Public mJigyosyoJohoDate As Date
    Public mHokensyaJohoDate As Date
    Public mSyokuinJohoDate As Date
    ''' <summary>
    ''' Only Load利用者情報 and ReloadCashData move this stamp, and Load利用者情報 is private, so outside code
    ''' reloads users through ReloadCashData or s_実績一括月展開専用_利用者情報キャッシュ更新.
    ''' </summary>
    Private mRiyosyaDate As Date
    Public mHolidayDate As Date
    Public mSyokitiDate As Date
    Public mKakinJohoDate As Date
    Private mKakinJoho_99Date As Date
    Private mJissekiJisyoDate As Date
    Private mKaigoMasterDate As Date
    Private mBankMasterDate As Date
    Private mSitenMasterDate As Date


    '自社情報
    Public mJisyaJoho As cデータ_登録_自社情報

	''' <summary>
	''' Rebuilt by Load初期値情報, which fills blank vital-sign ranges with defaults and then re-derives
	''' values from the office cache, so it has to be loaded after mJigyosyoJoho_V2.
	''' </summary>
	Public m初期値情報 As cデータ_登録_初期値情報


    ''' <summary>
    ''' Scanned by the GetJissekiJisyo_* lookups; Load実績事象 and InitCashData set it to an empty
    ''' array, and while it is empty those lookups return their default values.
    ''' </summary>
    Public mJissekiJisyo() As cデータ_実績事象

    Private mRiyosyaJohoDate As Date
    ''' <summary>
    ''' False until the first Load利用者情報 call, which it forces into a full read; InitCashData does
    ''' not clear it, so afterwards only an explicit isComplete of True, as in a refresh, reads
    ''' every user again.
    ''' </summary>
    Private isCompleteLoadRiyosya As Boolean

    ''' <summary>
    ''' Users are stored from index 1: the full read leaves slot 0 Nothing and the index-based scans
    ''' over this array start at 1. Deleted users become Nothing slots instead of being removed, so
    ''' every scan skips Nothing.
    ''' </summary>
    Public mRiyosya() As cCashRiyosya
	''' <summary>
	''' Rebuilt from mRiyosya after a full read or a change that needs re-sorting; a plain edit
	''' replaces just the one entry.
	''' </summary>
	Public mDicRiyosya As New Dictionary(Of String, cCashRiyosya)() 'Key PK_利用者

    Private isCompleteLoadJigyosyo As Boolean

    ''' <summary>
    ''' Deleted offices become Nothing slots; offices added by an incremental read are appended at
    ''' the end and only take their sorted place when the array is re-sorted.
    ''' </summary>
    Public mJigyosyoJoho_V2() As cCashJigyosyo
	''' <summary>
	''' Get_サービス事業所情報_PK_Key reads only this dictionary, so an office appended to the array becomes
	''' visible through it once the dictionary is rebuilt.
	''' </summary>
	Public mDicJigyosyo As New Dictionary(Of String, cCashJigyosyo)() 'Key PK_保険者登録

    Private isCompleteLoadHokensya As Boolean

    Public mHokensyaJoho() As cデータ_保険者
	''' <summary>
	''' Although the key is described as PK_保険者登録, Load保険者情報 fills it with each entry's 保険者番号, and
	''' Get保険者情報 looks it up the same way.
	''' </summary>
	Public mDicHokensya As New Dictionary(Of String, cデータ_保険者)() 'Key PK_保険者登録

    Private isCompleteLoadSyokuin As Boolean

	Public mSyokuinJoho() As cデータ_ログイン
	''' <summary>
	''' Filled with each staff member's SyokuinCode by Load職員情報.
	''' </summary>
	Public mDicSyokuin As New Dictionary(Of String, cデータ_ログイン)() 'Key PK_Key

	Private isCompleteLoadHokengaiService As Boolean

	Public mHokengaiService() As cデータ_登録_保険外サービス
    ''' <summary>
    ''' Filled with each service's 課金コード by Load保険外サービス情報.
    ''' </summary>
    Public mDicHokengaiService As New Dictionary(Of String, cデータ_登録_保険外サービス)() 'Key PK_Key


    ''' <summary>
    ''' Holiday comes from cデータ_祝祭日.LoadData, while mHoliday holds the M_登録情報_祝祭日 rows ordered by
    ''' 年月日; Load祝祭日情報 replaces both together.
    ''' </summary>
    Public Holiday As cデータ_祝祭日
	Public mHoliday() As cデータ_登録_祝祭日

    ''' <summary>
    ''' Filled only by Load銀行情報; InitCashData resets BankJoho to an empty array but leaves SitenJoho
    ''' as it is, so the branch lookups need Load銀行情報 to have run.
    ''' </summary>
    Public BankJoho() As cCashBank
    Public SitenJoho() As cCashSiten


	''' <summary>
	''' Entries read "事業所番号 名称&lt;Tab&gt;PK_サービス事業者", one per distinct office number, built by
	''' Make自社事業所番号リスト.
	''' </summary>
	Public 自社事業所番号リスト() As String '自社事業所状況
	''' <summary>
	''' One slot per numeric service code 0 to 99 holding the own office PK for that code, or ""
	''' when the license does not cover it. Unfilled slots are Nothing, which VB string comparison
	''' treats as equal to "".
	''' </summary>
	Public 認証適用後のサービス種類別自社FK_事業所List As String() = New String(99) {}
	''' <summary>
	''' The same mapping keyed by the code string, so it also covers non-numeric codes such as 2A or
	''' A1 that the array cannot index.
	''' </summary>
	Public dc認証適用後のサービス種類別自社FK_事業所List As New Dictionary(Of String, String)()

	''' <summary>
	''' Service type codes; Make自社事業所番号リスト walks numbers 11 to 98 itself and uses only the
	''' non-numeric entries of this list.
	''' </summary>
	Public mServiceSyuruiCode As String() = {"11", "12", "13", "14", "15", "16", "17", "21", "22", "23", "24", "25", "26", "27", "28", "2A", "2B", "31", "32", "33", "34", "35", "36", "37", "38", "39", "41", "42", "43", "44", "45", "46", "50", "51", "52", "53", "54", "55", "59", "61", "62", "63", "64", "65", "66", "67", "68", "69", "71", "72", "73", "74", "75", "76", "77", "78", "79", "A1", "A2", "A3", "A4", "A5", "A6", "A7", "A8", "A9", "AA", "AB", "AC", "AD", "AE", "AF"}
	''' <summary>
	''' The same codes plus "99", walked by Set認証適用後の自社のFK_サービス提供事業所List; 99 lies outside the 1 to
	''' 98 range for which Get自社情報_JigyosyoNo consults the array.
	''' </summary>
	Public mServiceSyuruiCodeWithHokengai As String() = {"11", "12", "13", "14", "15", "16", "17", "21", "22", "23", "24", "25", "26", "27", "28", "2A", "2B", "31", "32", "33", "34", "35", "36", "37", "38", "39", "41", "42", "43", "44", "45", "46", "50", "51", "52", "53", "54", "55", "59", "61", "62", "63", "64", "65", "66", "67", "68", "69", "71", "72", "73", "74", "75", "76", "77", "78", "79", "A1", "A2", "A3", "A4", "A5", "A6", "A7", "A8", "A9", "AA", "AB", "AC", "AD", "AE", "AF", "99"}

	''' <summary>
	''' True only during a ReloadCashData(True) pass; isUpdate reads it to report every category as
	''' changed, and ReloadCashData clears it at the end of the pass.
	''' </summary>
	Private mIsRefresh As Boolean
	''' <summary>
	''' Reset to 0 at the start of every ReloadCashData pass and set by the loaders; 自動キャッシュ更新
	''' treats any nonzero value as a request to refresh the matching list. 新規追加有り marks a full
	''' read, 更新削除有り an addition, deletion or change of validity or kana, 更新あり any other edit.
	''' </summary>
	Public IsCash更新あり_自社情報 As en.キャッシュ更新状態 = Nothing
	Public IsCash更新あり_初期値情報 As en.キャッシュ更新状態 = Nothing
	Public IsCash更新あり_事業所情報 As en.キャッシュ更新状態 = Nothing
	Public IsCash更新あり_保険者情報 As en.キャッシュ更新状態 = Nothing
	Public IsCash更新あり_職員情報 As en.キャッシュ更新状態 = Nothing
	Public IsCash更新あり_利用者情報 As en.キャッシュ更新状態 = Nothing
	Public IsCash更新あり_祝祭日 As en.キャッシュ更新状態 = Nothing
	Public IsCash更新あり_課金情報 As en.キャッシュ更新状態 = Nothing

    ''' <summary>
    ''' Tested by 自動キャッシュ更新, but, unlike the flags above, ReloadCashData does not reset it at the
    ''' start of a pass.
    ''' </summary>
    Public IsCash更新あり_連絡メール_グループ As en.キャッシュ更新状態 = Nothing

    Public Structure SORT_DATA
        Public sortKey As String
        Public recNo As Integer
    End Structure

    ''' <summary>
    ''' Empties every cache and puts the listed stamps back to a fixed start, so any later database
    ''' stamp counts as newer. Dictionaries are replaced by new instances rather than cleared, so
    ''' code still holding an old one keeps the old contents. Holidays, the V4 caches and the
    ''' meal-management setting are reloaded here straight away.
    ''' </summary>
    Public Sub InitCashData()
		mVeltaTix_共通情報.Clear()

		mJisyaJohoDate = #12/31/2000#
		mJigyosyoJohoDate = #12/31/2000#
		mHokensyaJohoDate = #12/31/2000#
		mSyokuinJohoDate = #12/31/2000#
		mRiyosyaDate = #12/31/2000#
		mHolidayDate = #12/31/2000#
		mSyokitiDate = #12/31/2000#
        mKakinJohoDate = #12/31/2000#
        mKakinJoho_99Date = #12/31/2000#
		mJissekiJisyoDate = #12/31/2000#
        ' ReDim to -1 gives a zero-length array: UBound is -1 and the For loops over these arrays
        ' run zero times instead of failing on Nothing.
        ReDim mRiyosya(-1)
        mDicRiyosya = New Dictionary(Of String, cCashRiyosya)
        ReDim mJigyosyoJoho_V2(-1)
        mDicJigyosyo = New Dictionary(Of String, cCashJigyosyo)
        ReDim mHokensyaJoho(-1)
        mDicHokensya = New Dictionary(Of String, cデータ_保険者)
        ReDim mSyokuinJoho(-1)
        mDicSyokuin = New Dictionary(Of String, cデータ_ログイン)
        ReDim mHokengaiService(-1)
        mDicHokengaiService = New Dictionary(Of String, cデータ_登録_保険外サービス)



        ReDim mJissekiJisyo(-1)

		ReDim BankJoho(-1)

		mJisyaJoho = New cデータ_登録_自社情報
        m初期値情報 = New cデータ_登録_初期値情報

        Holiday = New cデータ_祝祭日
		' Loaded here rather than waiting for ReloadCashData, so holidays are available straight
		' after a reset.
		Load祝祭日情報()

        initCashData_V4()
        K_管理情報Provider.Load食事管理機能利用()

	End Sub
	''' <summary>
	''' Forces a full re-read of the user cache without the stamp comparison done in ReloadCashData;
	''' mRiyosyaDate is then raised to the newest row read.
	''' </summary>
	Public Sub s_実績一括月展開専用_利用者情報キャッシュ更新()
		Load利用者情報(True, #12/31/1900#)
	End Sub

    ''' <summary>
    ''' Picks up changes saved since the last pass and refreshes the open list screens. It returns
    ''' without work on the 維持管理 tab, when K_管理情報 has no row, while cAdo.Isロック中 is set, or while
    ''' fc.__IsWait_Ado is set; it holds that flag itself for the whole pass so a second call cannot
    ''' overlap, and the Finally clears it even after an error.
    ''' </summary>
    Public Sub 自動キャッシュ更新()
        If Run.MajorNo = en.タブボタン_番号.維持管理 Then
            Exit Sub
        End If
        ' Once ReloadCashData has found no K_管理情報 row this flag stays set, since this module never
        ' clears it, so later automatic passes return here instead of showing the message again.
        If fc.__Is管理情報レコードなし Then
            Debug.Print("自動キャッシュ更新:管理レコードなし！のためスキップ")
            Exit Sub
        End If

        If cAdo.Isロック中 Then
            Debug.Print("自動キャッシュ更新:ロック中！のためスキップ")
            Exit Sub
        End If
        If fc.__IsWait_Ado Then
            Debug.Print("自動キャッシュ更新:更新中！のためスキップ")
            Exit Sub
        End If
        ' Set before the reload so other callers that check fc.__IsWait_Ado stay out until the
        ' Finally clears it.
        fc.__IsWait_Ado = True
        Try

			' Always an incremental pass; it resets the IsCash更新あり_* flags and sets the ones whose
			' category changed, which the tests below read.
			ReloadCashData(False)
			' The flags are enum values used as Booleans: any state other than 0 makes the
			' matching list screen update itself from the cache.
			If IsCash更新あり_利用者情報 Then
				Debug.Print("自動キャッシュ更新 Start ..." & Now)
				m利用者リスト.キャッシュ自動更新(False)
				Debug.Print("自動キャッシュ更新 End   ..." & Now)
			End If
			If IsCash更新あり_事業所情報 Then
				m事業所リスト.キャッシュ自動更新(False)
			End If
			If IsCash更新あり_職員情報 Then
				m職員リスト.キャッシュ自動更新(False)
			End If
			If IsCash更新あり_保険者情報 Then
				m保険者リスト.キャッシュ自動更新(False)
			End If
			If IsCash更新あり_課金情報 Then
				m保険外サービスリスト.キャッシュ自動更新(False)
			End If
			If IsCash更新あり_連絡メール_グループ Then
				m保険外サービスリスト.キャッシュ自動更新(False)
			End If


		Catch ex As Exception
			' Errors are logged and swallowed so a failing automatic pass does not stop the
			' application; the message box appears only in debug runs.
			If _IsDebug() Then
				MsgBox("キャッシュ自動更新時に、エラーが発生 - " & ex.Message & vbCr & ex.StackTrace)
			End If
			PropLog.SqlLogPut("キャッシュ自動更新時に、エラーが発生 - " & ex.Message & vbCr & ex.StackTrace, True)
		Finally
			fc.__IsWait_Ado = False
		End Try
	End Sub

	''' <summary>
	''' Sets the mail-arrival display mode from the count of unread simple mails. For a normal user
	''' only mails addressed to that user count; for admin the count is unfiltered, but both
	''' branches that raise an arrival state exclude admin, so admin always ends at 着信前.
	''' </summary>
	Public Sub メール着信_設定()
		If PropRes.LoginUserId = "" Then Exit Sub
		With fc.__キャッシュ読込み専用_AdoObj
			Dim iKen As Integer
			Dim sql As String = "[既読日時] Is Null"
			' The user ID is compared with admin case-insensitively and has its single quotes
			' doubled before it goes into the SQL literal.
			If PropRes.LoginUserId <> "" AndAlso LCase("admin") <> LCase(PropRes.LoginUserId) Then
				sql &= " And [受信者ID] = '" & Replace(PropRes.LoginUserId, "'", "''") & "'"
			End If

			iKen = .GetRs_SelectCount("T_日常業務_簡易メール情報", sql, "", False)
			' With unread mail, the 日常業務 tab hides the indicator; elsewhere 着信前 moves to 着信中 and
			' any other mode is left alone. With no unread mail the mode returns to 着信前.
			If 0 < iKen AndAlso LCase("admin") <> LCase(PropRes.LoginUserId) Then
				If Run.MajorNo = en.タブボタン_番号.日常業務 Then
					_メール着信モード = en.メール着信モード.非表示
				Else
					If _メール着信モード = en.メール着信モード.着信前 Then
						_メール着信モード = en.メール着信モード.着信中
					End If
				End If
			Else
				_メール着信モード = en.メール着信モード.着信前
			End If
		End With
	End Sub

    ''' <summary>
    ''' Returns True when a refresh is forced, the cache has no date yet, or the cache date is older
    ''' than dbDate, and only if dbDate is not null. Otherwise the function ends without Return and
    ''' gives False. Both dates are formatted with 西暦YMDHMS and parsed back before comparing, so
    ''' only what that format keeps takes part in the comparison. A stamp stands one second behind
    ''' its save, and the cache date is the newest row's own whole second, so a save made within a
    ''' second or two after the pass that read that row looks older than the cache: while a stamp
    ''' is that recent (set within the last few seconds), the cache is read again from its own
    ''' second on, as the incremental reads do (>=).
    ''' </summary>
    Private Function isUpdate(dbDate As Date, ByRef compareDate As Date) As Boolean
        ' Example of the last test: with the cache and the stamp both at 10:00:05 the third test
        ' is False, but if 当日(False) is 10:00:08 then 10:00:08 < 10:00:10 holds and the category
        ' is read again; at 10:00:11 it no longer holds.
        If mIsRefresh Or mAdo.isNullDate(compareDate) Or DateJp.CDate(fc.d日付関係.西暦YMDHMS(compareDate)) < DateJp.CDate(fc.d日付関係.西暦YMDHMS(dbDate)) _
                Or fc.d日付関係.当日(False) < DateAdd(DateInterval.Second, 5, dbDate) Then
            ' Every caller passes the field in parentheses, which VB evaluates as an expression
            ' and hands over as a temporary copy, so this assignment does not reach the module
            ' field; the loader advances the stamp from the rows it reads.
            compareDate = dbDate
            If Not mAdo.isNullDate(dbDate) Then
                Return True
            End If
        End If
    End Function
    ''' <summary>
    ''' Runs one reload pass: read the stamp row, replace null columns with the cached stamp, reset
    ''' the change flags, optionally wipe everything, then let isUpdate decide category by category.
    ''' Order matters: offices load before 初期値情報, whose load derives values from the office cache,
    ''' and staff before the 担当者 combo is rebuilt. With isRefresh True every category is read in
    ''' full and every list screen is renewed.
    ''' </summary>
    Public Sub ReloadCashData(Optional isRefresh As Boolean = False)
        Dim adoObj As cAdo = fc.__キャッシュ読込み専用_AdoObj
        With adoObj

            ' Reads the K_管理情報 row that holds one update stamp per cached category; on a
            ' connection error the pass ends before any flag is touched, so the previous flags
            ' stay as they were.
            .GetRs(String.Format("Select * From [{0}] {1}", "K_管理情報", mAdo.AdoMakeSqlWhere("", True)))
			If PropDB.IsConnectionError Then Exit Sub
			' Without that row there is nothing to compare, so the pass stops and records the fact
			' for 自動キャッシュ更新.
			If .EOF Then
				fc.__Is管理情報レコードなし = True
				MsgBox("管理情報レコードなし")
				Exit Sub
			End If

			Dim dbJisyaJohoKosinBi As Date
			Dim dbJigyosyoJohoKosinBi As Date
			Dim dbHokensyaJohoKosinBi As Date
			Dim dbSyokuinJohoKosinBi As Date

			Dim dbRiyosyaKosinBi As Date
			Dim dbHolidayKosinBi As Date
			Dim dbSyokitiKosinBi As Date
			Dim dbKakinKosinBi As Date
			Dim dbJissekiJisyoKosinBi As Date

			' Used only when a column and its cached stamp are both null; isUpdate then sees a
			' null cache stamp and reloads that category.
			Dim init As Date = DateJp.CDate("1999/12/31")

			If Not .EOF Then
				' 自社情報_更新日 gets no fallback: when it is null, isUpdate returns False and the
				' own-company data is not reloaded in this pass.
				dbJisyaJohoKosinBi = .GetDate("自社情報_更新日")
				dbJigyosyoJohoKosinBi = .GetDate("サービス事業所情報_更新日")
                ' A null column is replaced by the cached stamp, which compares equal, so the
                ' category is normally left alone until the column is written again.
                If mAdo.isNullDate(dbJigyosyoJohoKosinBi) Then
                    dbJigyosyoJohoKosinBi = mJigyosyoJohoDate
                    If mAdo.isNullDate(dbJigyosyoJohoKosinBi) Then
                        dbJigyosyoJohoKosinBi = init
                    End If
                End If
                dbHokensyaJohoKosinBi = .GetDate("保険者情報_更新日")
                If mAdo.isNullDate(dbHokensyaJohoKosinBi) Then
                    dbHokensyaJohoKosinBi = mHokensyaJohoDate
                    If mAdo.isNullDate(dbHokensyaJohoKosinBi) Then
                        dbHokensyaJohoKosinBi = init
                    End If
                End If


                dbSyokuinJohoKosinBi = .GetDate("職員情報_更新日")
                If mAdo.isNullDate(dbSyokuinJohoKosinBi) Then
                    dbSyokuinJohoKosinBi = mSyokuinJohoDate
                    If mAdo.isNullDate(dbSyokuinJohoKosinBi) Then
                        dbSyokuinJohoKosinBi = init
                    End If
                End If

                dbRiyosyaKosinBi = .GetDate("利用者_基本_更新日")
                If mAdo.isNullDate(dbRiyosyaKosinBi) Then
                    dbRiyosyaKosinBi = mRiyosyaDate
                    If mAdo.isNullDate(dbRiyosyaKosinBi) Then
                        dbRiyosyaKosinBi = init
                    End If
                End If

                dbHolidayKosinBi = .GetDate("祝祭日_更新日")
                If mAdo.isNullDate(dbHolidayKosinBi) Then
                    dbHolidayKosinBi = mHolidayDate
                    If mAdo.isNullDate(dbHolidayKosinBi) Then
                        dbHolidayKosinBi = init
                    End If
                End If
                dbKakinKosinBi = .GetDate("課金情報_更新日")
                If mAdo.isNullDate(dbKakinKosinBi) Then
                    dbKakinKosinBi = mKakinJohoDate
                    If mAdo.isNullDate(dbKakinKosinBi) Then
                        dbKakinKosinBi = init
                    End If
                End If

                dbSyokitiKosinBi = .GetDate("初期値情報_更新日")
                If mAdo.isNullDate(dbSyokitiKosinBi) Then
                    dbSyokitiKosinBi = mSyokitiDate
                    If mAdo.isNullDate(dbSyokitiKosinBi) Then
                        dbSyokitiKosinBi = init
                    End If
                End If
                dbJissekiJisyoKosinBi = .GetDate("実績事象_更新日")
                If mAdo.isNullDate(dbJissekiJisyoKosinBi) Then
                    dbJissekiJisyoKosinBi = mJissekiJisyoDate
                    If mAdo.isNullDate(dbJissekiJisyoKosinBi) Then
                        dbJissekiJisyoKosinBi = init
                    End If
                End If
            End If

			' Each pass starts from 0 (no change) so the flags describe only this pass.
			IsCash更新あり_自社情報 = 0
			IsCash更新あり_初期値情報 = 0
			IsCash更新あり_事業所情報 = 0
			IsCash更新あり_保険者情報 = 0
			IsCash更新あり_職員情報 = 0
            IsCash更新あり_利用者情報 = 0
			IsCash更新あり_祝祭日 = 0
			IsCash更新あり_課金情報 = 0

            ' Kept in a module field because isUpdate reads it; InitCashData empties the caches
            ' first, and isUpdate then reports every category whose stamp is not null as changed.
            mIsRefresh = isRefresh
            If mIsRefresh Then
                InitCashData()

			End If

			Dim isJigyosyoKosin As Boolean = False
			' The cached stamp is the starting point for the incremental read, and during a
			' refresh mIsRefresh is passed as isComplete so the loader re-reads everything.
			If isUpdate(dbJigyosyoJohoKosinBi, (mJigyosyoJohoDate)) Then
				Loadサービス事業所情報(mIsRefresh, mJigyosyoJohoDate)
				' Remembered so 初期値情報 is reloaded below even when its own stamp has not moved.
				isJigyosyoKosin = True
			End If

			' Load自社情報 always reads the whole record and takes its stamp from the record's 最終更新日.
			If isUpdate(dbJisyaJohoKosinBi, (mJisyaJohoDate)) Then
				Load自社情報()
				IsCash更新あり_自社情報 = en.キャッシュ更新状態.更新あり
			End If

			If isUpdate(dbHokensyaJohoKosinBi, (mHokensyaJohoDate)) Then
				Load保険者情報(mIsRefresh, mHokensyaJohoDate)
            End If

            If isUpdate(dbSyokuinJohoKosinBi, (mSyokuinJohoDate)) Then
                Load職員情報(mIsRefresh, mSyokuinJohoDate)

                ' When the user list screen is open, its 担当者 combo is rebuilt at once from the new
                ' staff cache.
                If Not Run.利用者リストForm Is Nothing Then
                    m利用者リスト.利用者リスト_make担当者コンボ(Run.利用者リストForm.cmb担当者)
                End If
            End If

			If isUpdate(dbRiyosyaKosinBi, (mRiyosyaDate)) Then
				Load利用者情報(mIsRefresh, mRiyosyaDate)
			End If


			If isUpdate(dbHolidayKosinBi, (mHolidayDate)) Then
				Load祝祭日情報()
				' Holidays are always read in full, so any change is reported as 新規追加有り.
				IsCash更新あり_祝祭日 = en.キャッシュ更新状態.新規追加有り
			End If
            If isUpdate(dbKakinKosinBi, (mKakinJohoDate)) Then
                Load保険外サービス情報(mIsRefresh, mKakinJohoDate)
            End If

            ' Reloaded when its own stamp moved or offices changed in this pass, because Load初期値情報
            ' recomputes values from the office cache.
            If isUpdate(dbSyokitiKosinBi, (mSyokitiDate)) OrElse mAdo.isNullDate(dbSyokitiKosinBi) OrElse isJigyosyoKosin Then
				Load初期値情報()
				IsCash更新あり_初期値情報 = en.キャッシュ更新状態.更新あり
			End If

			If isUpdate(dbJissekiJisyoKosinBi, (mJissekiJisyoDate)) Then
				Load実績事象()
			End If


            ' A refresh marks every list as entirely new and renews each list screen from the
            ' rebuilt caches, overriding whatever the loaders reported.
            If mIsRefresh Then
                IsCash更新あり_利用者情報 = en.キャッシュ更新状態.新規追加有り
                m利用者リスト.RenewCashAndRiyosyaList(False)
                IsCash更新あり_事業所情報 = en.キャッシュ更新状態.新規追加有り
                m事業所リスト.RenewCashAndJigyosyoList(False)
                IsCash更新あり_職員情報 = en.キャッシュ更新状態.新規追加有り
                m職員リスト.RenewCashAndSyokuinList(False)
                IsCash更新あり_保険者情報 = en.キャッシュ更新状態.新規追加有り
                m保険者リスト.RenewCashAndHokensyaList(False)
                IsCash更新あり_課金情報 = en.キャッシュ更新状態.新規追加有り
                m保険外サービスリスト.RenewCashAndHokengaiList(False)
            End If

            ' The V4 caches get the same refresh setting; mIsRefresh has to be cleared afterwards,
            ' otherwise every later isUpdate call would report a change.
            reloadCashData_V4(adoObj, mIsRefresh)

            mIsRefresh = False
        End With

    End Sub

    ''' <summary>
    ''' Lists each distinct own office once: first for numeric service codes 11 to 98, then for the
    ''' non-numeric codes in mServiceSyuruiCode, each resolved through the company record to an
    ''' office PK. FK_Cnt is the last used index and starts at -1, so with no offices the list is a
    ''' zero-length array.
    ''' </summary>
    Public Sub Make自社事業所番号リスト()
		Dim FK_Cnt As Integer = -1
		ReDim 自社事業所番号リスト(FK_Cnt)

		Dim str識別子 As String
		Dim no2 As Integer
		For no2 = 11 To 98
			Dim PK_事業所 As String = ""
			Dim 事業所番号 As String = ""
			' The Integer code is passed here and the String code in the second loop; the office
			' number and PK come back through ByRef arguments, left "" when the company has no
			' office for the code.
			mJisyaJoho.Get_New_JikoJigyosyoNo(no2, 事業所番号, PK_事業所)
			Add自社事業所番号(PK_事業所, FK_Cnt)
		Next

		For Each str識別子 In mServiceSyuruiCode
			' Numeric codes were handled by the loop above, so only codes such as 2A or A1 are
			' looked up here.
			If IsNumeric(str識別子) Then Continue For
			Dim PK_事業所 As String = ""
			Dim 事業所番号 As String = ""
			mJisyaJoho.Get_New_JikoJigyosyoNo(str識別子, 事業所番号, PK_事業所)
			Add自社事業所番号(PK_事業所, FK_Cnt)
		Next

	End Sub

	''' <summary>
	''' Appends the office PK_事業所 to 自社事業所番号リスト, unless it is unknown or its 事業所番号 is
	''' listed already; FK_Cnt is the list's last index.
	''' </summary>
	Private Sub Add自社事業所番号(PK_事業所 As String, ByRef FK_Cnt As Integer)
		' Blank or unknown PKs come back as an empty cCashJigyosyo whose PK_サービス事業者 is "", so the
		' test below skips them.
		Dim oJigyosyoJoho As cCashJigyosyo = Get_サービス事業所情報_PK_Key(PK_事業所)
		If oJigyosyoJoho.PK_サービス事業者 <> "" Then
			Dim i As Integer
			Dim match As Boolean = False
			For i = 0 To FK_Cnt
				' Duplicates are found by the first 10 characters of each entry, where the office
				' number sits; an office registered for several service types is listed once, with
				' the first PK found.
				If Mid(自社事業所番号リスト(i), 1, 10) = oJigyosyoJoho.事業所番号 Then
					match = True
					Exit For
				End If
			Next
			If Not match Then
				FK_Cnt += 1
				ReDim Preserve 自社事業所番号リスト(FK_Cnt)
				自社事業所番号リスト(FK_Cnt) = oJigyosyoJoho.事業所番号 & " " & oJigyosyoJoho.名称 & vbTab & oJigyosyoJoho.PK_サービス事業者
			End If
		End If
	End Sub

	''' <summary>
	''' Builds the map from service type to own office PK, then blanks the types the license does
	''' not cover. The license string Ver7認証番号 from K_管理情報 is unpacked by m認証.Get新認証番号 into 100
	''' flags indexed by numeric code, and codes 11 to 99 whose flag is False are blanked in the
	''' array. Only code 55 also blanks dictionary entries (55, 2A and 2B), so for other unlicensed
	''' codes the dictionary, and Get認証適用後のサービス種類別自社FK_事業所List with it, still returns the PK.
	''' </summary>
	Public Sub Set認証適用後の自社のFK_サービス提供事業所List(adoObj As cAdo)
		認証適用後のサービス種類別自社FK_事業所List = New String(99) {}
		' Without an explicit connection object, fc.AdoObj_Seq is used.
		If adoObj Is Nothing Then adoObj = fc.AdoObj_Seq

		dc認証適用後のサービス種類別自社FK_事業所List = New Dictionary(Of String, String)()

        Dim str識別子 As String

        For Each str識別子 In mServiceSyuruiCodeWithHokengai
            Dim PK_事業所 As String = ""
            Dim 事業所番号 As String = ""
            mJisyaJoho.Get_New_JikoJigyosyoNo(str識別子, 事業所番号, PK_事業所)
            ' A service type with no own office gets no entry at all, neither in the array nor in
            ' the dictionary.
            If "" = PK_事業所 Then Continue For

            ' Only numeric codes can index the array: "43" fills slot 43, while "2A" lands in the
            ' dictionary alone.
            If IsNumeric(str識別子) Then
                認証適用後のサービス種類別自社FK_事業所List(CInt(str識別子)) = PK_事業所
            End If

            If Not dc認証適用後のサービス種類別自社FK_事業所List.ContainsKey(str識別子) Then
                dc認証適用後のサービス種類別自社FK_事業所List.Add(str識別子, PK_事業所)
            Else
                dc認証適用後のサービス種類別自社FK_事業所List(str識別子) = PK_事業所
            End If
        Next


        With adoObj
            .GetRs_SelectAll("K_管理情報", "", "")
            Dim arrKosin() As Boolean = New Boolean(99) {}
            m認証.Get新認証番号(arrKosin, .GetString("Ver7認証番号"), False)
            For no2 As Integer = 11 To 99
                If Not arrKosin(no2) Then
                    If no2.Equals(55) Then
                        If dc認証適用後のサービス種類別自社FK_事業所List.ContainsKey(no2.ToString()) Then
                            dc認証適用後のサービス種類別自社FK_事業所List(no2.ToString()) = ""
                        End If
                        If dc認証適用後のサービス種類別自社FK_事業所List.ContainsKey("2A") Then
                            dc認証適用後のサービス種類別自社FK_事業所List("2A") = ""
                        End If
                        If dc認証適用後のサービス種類別自社FK_事業所List.ContainsKey("2B") Then
                            dc認証適用後のサービス種類別自社FK_事業所List("2B") = ""
                        End If
                        認証適用後のサービス種類別自社FK_事業所List(no2) = ""
                    Else
                        認証適用後のサービス種類別自社FK_事業所List(no2) = ""
                    End If

                End If
            Next
        End With

    End Sub

    ''' <summary>
    ''' A code with no entry and a code whose office was blanked both give ""; the key must be the
    ''' code string, such as "43" or "2A".
    ''' </summary>
    Public Function Get認証適用後のサービス種類別自社FK_事業所List(stService As String) As String
        If dc認証適用後のサービス種類別自社FK_事業所List.ContainsKey(stService) Then
            Return dc認証適用後のサービス種類別自社FK_事業所List(stService)
        End If

        Return ""
    End Function
    ''' <summary>
    ''' Replaces the company object rather than reloading it in place, so code still holding the old
    ''' instance keeps the old values.
    ''' </summary>
    Public Sub Load自社情報()
        mJisyaJoho = New cデータ_登録_自社情報
        mJisyaJoho.LoadData()

        mJisyaJohoDate = mJisyaJoho.最終更新日
    End Sub

    ''' <summary>
    ''' Loads on first use; afterwards it returns the cached instance until Load自社情報 runs again.
    ''' </summary>
    Public Function Get自社情報() As cデータ_登録_自社情報
        If mJisyaJoho Is Nothing Then Load自社情報()
        Return mJisyaJoho
    End Function

    ''' <summary>
    ''' For service types 1 to 98 it returns the own office number and PK only when the licensed
    ''' array has an office for the type, leaving the name ""; for 0, negative values and 99 or
    ''' above it returns the company's own main number, PK and name. All outputs start at "", so an
    ''' unlicensed type or a missing company record yields empty values.
    ''' </summary>
    Public Sub Get自社情報_JigyosyoNo(iSyurui As Integer, ByRef oPK_Jigyosyo As String, ByRef oJigyosyoNo As String, ByRef oMeisyo As String,
                                      Optional isNotMeisyoThenSetJisya As Boolean = False, Optional isFukusuSisetuKubun As Boolean = False, Optional ByRef oPK_Jigyosyo2 As String = "", Optional ByRef oMeisyo2 As String = "")
        oPK_Jigyosyo = ""
        oJigyosyoNo = ""
        oMeisyo = ""
        If mJisyaJoho Is Nothing Then Exit Sub
        If 0 < iSyurui And iSyurui < 99 Then
            If "" <> 認証適用後のサービス種類別自社FK_事業所List(iSyurui) Then
                ' The argument order differs from this method's: Get_New_JikoJigyosyoNo takes the
                ' office number before the PK.
                mJisyaJoho.Get_New_JikoJigyosyoNo(iSyurui, oJigyosyoNo, oPK_Jigyosyo)
            End If
        Else
            oJigyosyoNo = mJisyaJoho.事業所番号
            oPK_Jigyosyo = mJisyaJoho.FK_事業所番号
            oMeisyo = mJisyaJoho.事業所名称
        End If

    End Sub
    ''' <summary>
    ''' Numeric strings go to the Integer overload, so "43" and 43 behave alike; other codes such as
    ''' "2A" are checked against the licensed dictionary instead of the array.
    ''' </summary>
    Public Sub Get自社情報_JigyosyoNo(iStrSyurui As String, ByRef oPK_Jigyosyo As String, ByRef oJigyosyoNo As String, ByRef oMeisyo As String,
                                      Optional isNotMeisyoThenSetJisya As Boolean = False, Optional isFukusuSisetuKubun As Boolean = False, Optional ByRef oPK_Jigyosyo2 As String = "", Optional ByRef oMeisyo2 As String = "")
        If IsNumeric(iStrSyurui) Then
            Get自社情報_JigyosyoNo(CInt(iStrSyurui), oPK_Jigyosyo, oJigyosyoNo, oMeisyo, isNotMeisyoThenSetJisya, isFukusuSisetuKubun, oPK_Jigyosyo2, oMeisyo2)
            Exit Sub
        End If
        oPK_Jigyosyo = ""
        oJigyosyoNo = ""
        oMeisyo = ""
        If mJisyaJoho Is Nothing Then Exit Sub

        If "" <> Get認証適用後のサービス種類別自社FK_事業所List(iStrSyurui) Then
            mJisyaJoho.Get_New_JikoJigyosyoNo(iStrSyurui, oJigyosyoNo, oPK_Jigyosyo)
        End If

    End Sub

    ''' <summary>
    ''' Fills mJigyosyoJoho_V2 either with every office or by merging offices changed since
    ''' fromKosinBi into the existing array. After a full read, or when the change flag ends as
    ''' 更新削除有り, the array is re-sorted and mDicJigyosyo rebuilt from it.
    ''' </summary>
    Public Sub Loadサービス事業所情報(Optional isComplete As Boolean = False, Optional fromKosinBi As Date = Nothing)
        Dim adoObj As cAdo = fc.__キャッシュ読込み専用_AdoObj
        With adoObj

            ' The first call of a session always reads everything, whatever the caller asked,
            ' because a merge needs a populated array to merge into.
            If Not isCompleteLoadJigyosyo Then
                isComplete = True
                isCompleteLoadJigyosyo = True
            End If

            If isComplete Then
                ' A full read first makes sure the fixed self-made office with 事業所番号 9999999999
                ' exists, inserting it through the update connection when no row has that number,
                ' so it is part of the rows read just below.
                With fc.AdoObj_Upd
                    .GetRs_Update("M_登録情報_サービス事業者", "[事業所番号] = '9999999999'")
                    If .EOF Then
                        .Append()
                        .SetString("更新キー", Guid.NewGuid.ToString)

                        .SetString("有効フラグ", "1")
                        .SetString("PK_サービス事業者", "9999999999_0")
                        .SetString("事業所番号", "9999999999")
                        .SetString("名称", "自己作成")
                        .SetString("名称_ﾌﾘｶﾞﾅ", "9999999999")
                        .SetString("地域区分", "5.その他")
                        .SetString("事業区分", "1.指定")
                        .SetString("種類43_サービス計画", "1")
                        .SetString("詳細_ｻｰﾋﾞｽ計画_特別地域", "1.なし")
                        .SetString("詳細_ｻｰﾋﾞｽ計画_特定事業所加算", "1.なし")
                        .SetString("詳細_ｻｰﾋﾞｽ計画_中山間地域加算_地域", "1.なし")
                        .SetString("詳細_ｻｰﾋﾞｽ計画_中山間地域加算_規模", "1.なし")
                        .SetString("種類46_介護予防支援", "1")
                        .Update()
                    End If

                End With
            End If

            Debug.Print("事業所情報キャッシュ start " & Now)
            Dim dt As Date
            If isComplete Then
                dt = DateJp.CDate("1901/1/1")
            Else
                dt = fromKosinBi
            End If
            Dim i As Integer


            Dim sql As String
            If isComplete Then
				sql = mAdo.AdoMakeSqlWhere("", False) & " [PK_サービス事業者] Is Not Null"
			Else
				' Incremental reads take rows updated or deleted at or after the cached stamp
				' (>=), so the newest row of the previous pass is read again; merging it again
				' only replaces it with the same data.
				sql = String.Format(" Where ([レコード更新情報] >= '{0}') Or ([レコード削除情報] >= '{1}')", fc.d日付関係.西暦YMDHMS(dt), fc.d日付関係.西暦YMDHMS(dt))
			End If
            .GetRs(String.Format("Select * From [{0}] {1}", "M_登録情報_サービス事業者", sql))

            Dim jigyosyoKensu As Integer
            Dim isError As Boolean
            If isComplete Then
                isError = False
                ' i is the last filled index: it starts at -1 so the first row goes to slot 0, and
                ' the array grows by 100 slots whenever the next row would not fit.
                i = -1
                ReDim mJigyosyoJoho_V2(0)
                While Not .EOF
                    If i = UBound(mJigyosyoJoho_V2) Then
                        ReDim Preserve mJigyosyoJoho_V2(i + 100)
                    End If
                    i += 1
                    Dim dbKosinbi As Date = .GetDate("レコード更新情報")
                    ' The cached stamp follows the newest row, but a stamp later than 当日(False) is
                    ' capped at 当日(False) and reported once per load, so the cached stamp never
                    ' lies in the future, where later incremental reads would skip rows saved
                    ' before it.
                    If mJigyosyoJohoDate < dbKosinbi Then
                        If fc.d日付関係.当日(False) < dbKosinbi Then
                            If Not isError Then
                                _Assert(False, "[事業所情報]当日より未来の更新データが見つかりました。 - " & dbKosinbi)
                                isError = True
                            End If
                            mJigyosyoJohoDate = fc.d日付関係.当日(False)
                        Else
                            mJigyosyoJohoDate = dbKosinbi
                        End If
                    End If
                    mJigyosyoJoho_V2(i) = New cCashJigyosyo
                    mJigyosyoJoho_V2(i).LoadData_Ado(adoObj)

                    .MoveNext()
                    If i Mod 50 = 1 Then Debug.Print("☆★事業所情報読み込み=" & i)

                End While

                IsCash更新あり_事業所情報 = en.キャッシュ更新状態.新規追加有り

                ' After the loop i is the last index, so trimming to i keeps exactly the rows
                ' read; with no rows i is -1 and the array becomes empty.
                jigyosyoKensu = i
                ReDim Preserve mJigyosyoJoho_V2(jigyosyoKensu)
            Else
                Dim updKosinbi As Date
                Dim updKey As String = ""
                While Not .EOF
                    updKosinbi = .GetDate("レコード更新情報")
                    If mJigyosyoJohoDate < updKosinbi Then
                        mJigyosyoJohoDate = updKosinbi
                    End If
                    updKey = .GetString("更新キー")
                    ' Rows are matched by 更新キー in a linear scan. Exit For leaves i on the matching
                    ' slot, while a scan without a match ends with i one past UBound, which the
                    ' test after the loop uses to spot a new office.
                    For i = 0 To UBound(mJigyosyoJoho_V2)
                        If mJigyosyoJoho_V2(i) Is Nothing Then Continue For
                        If updKey = mJigyosyoJoho_V2(i).更新キー Then
                            ' A non-empty deletion stamp turns the cached slot into Nothing; the
                            ' office leaves the dictionary when the dictionary is rebuilt below.
                            If .GetString("レコード削除情報") <> "" Then
                                mJigyosyoJoho_V2(i) = Nothing
                                IsCash更新あり_事業所情報 = en.キャッシュ更新状態.更新削除有り

                            Else
                                Dim newJoho As cCashJigyosyo = New cCashJigyosyo
                                newJoho.LoadData_Ado(adoObj)
                                ' A change of validity or kana is 更新削除有り, the state that triggers
                                ' the re-sort below; any other edit is 更新あり and just replaces the
                                ' object in the array and the dictionary.
                                If newJoho.有効フラグ <> mJigyosyoJoho_V2(i).有効フラグ OrElse
                                        newJoho.名称_フリガナ <> mJigyosyoJoho_V2(i).名称_フリガナ Then

                                    IsCash更新あり_事業所情報 = en.キャッシュ更新状態.更新削除有り
                                Else
                                    IsCash更新あり_事業所情報 = en.キャッシュ更新状態.更新あり
                                End If

                                mJigyosyoJoho_V2(i) = newJoho
                                mDicJigyosyo(newJoho.PK_サービス事業者) = newJoho
                            End If
                            Exit For
                        End If
                    Next
                    ' Example: with slots 0 to 4 and no key match, i ends at 5, the array is
                    ' extended to 6 slots and the new office goes into slot 5. A deleted row that
                    ' was never cached is ignored.
                    If i > UBound(mJigyosyoJoho_V2) AndAlso .GetString("レコード削除情報") = "" Then
                        ReDim Preserve mJigyosyoJoho_V2(i)
                        mJigyosyoJoho_V2(i) = New cCashJigyosyo
                        mJigyosyoJoho_V2(i).LoadData_Ado(adoObj)
                        IsCash更新あり_事業所情報 = en.キャッシュ更新状態.更新削除有り
                    End If

                    .MoveNext()
                End While
            End If

            ' The flag holds the value set by the last merged row, and the sort and rebuild run
            ' only after a full read or when that final value is 更新削除有り; the order comes from
            ' cCashComparer in descending mode.
            If isComplete OrElse IsCash更新あり_事業所情報 = en.キャッシュ更新状態.更新削除有り Then
                Array.Sort(mJigyosyoJoho_V2, New cCashComparer(Of cCashJigyosyo)(en.ソート順.降順))

                mDicJigyosyo = New Dictionary(Of String, cCashJigyosyo)
                For i = 0 To mJigyosyoJoho_V2.Length - 1
                    If mJigyosyoJoho_V2(i) Is Nothing Then Continue For

                    Dim keyPK_サービス事業所 As String = mJigyosyoJoho_V2(i).PK_サービス事業者
                    Try
                        ' A second office with the same PK makes Add throw; it is reported and the
                        ' first entry stays in the dictionary.
                        mDicJigyosyo.Add(keyPK_サービス事業所, mJigyosyoJoho_V2(i))
                    Catch ex As Exception
                        _Assert(False, "事業所情報キャッシュ登録エラー(二重登録？) - " & _
                                mJigyosyoJoho_V2(i).PK_サービス事業者 & " " & mJigyosyoJoho_V2(i).名称 & vbCr & ex.Message)
                    End Try

                Next

            End If

            Debug.Print("事業所情報キャッシュ End " & Now & " " & jigyosyoKensu & "件")
        End With
    End Sub

	''' <summary>
	''' Picks the main and the preventive service type that match the installed edition or license,
	''' then returns the cached own office for the main type, falling back to the sub type, or
	''' Nothing. Cases that leave a type at 0 look at slot 0, which Set認証適用後の自社のFK_サービス提供事業所List
	''' never fills, so that type finds no office.
	''' </summary>
	Public Function f_Get入所_自社事業所情報() As cCashJigyosyo
        Dim iSyuruiMain As Integer = 0
		Dim iSyuruiSub As Integer = 0
		If fc.Is老健版 Then
			iSyuruiMain = 52
		ElseIf fc.Is特養版 Then
            iSyuruiMain = fc.特養版_サービス種類
        ElseIf fc.Is介護医療院版 Then
            iSyuruiMain = 55
        ElseIf m認証.Is認証_生活介護版_特定施設 Then
            iSyuruiMain = fc_.特定施設版_サービス種類
            iSyuruiSub = en.サービス種類02.特定施設入居者生活介護_介護予防
        ElseIf m認証.Is認証_生活介護版_GH Then
            iSyuruiMain = en.サービス種類02.認知症対応型共同生活介護
            iSyuruiSub = en.サービス種類02.介護予防_認知症対応型共同生活介護
        End If
		Dim ret As cCashJigyosyo
        ' Unfilled slots are Nothing, which VB string comparison treats as "", so such a slot
        ' counts as having no office.
        If "" <> 認証適用後のサービス種類別自社FK_事業所List(iSyuruiMain) Then
            ret = Get_サービス事業所情報_PK_Key(認証適用後のサービス種類別自社FK_事業所List(iSyuruiMain))
            ' The PK may name an office that is not in the cache; it comes back with a blank PK
            ' and the next candidate is tried.
            If "" <> ret.PK_サービス事業者 Then
                Return ret
            End If
        End If
        If "" <> 認証適用後のサービス種類別自社FK_事業所List(iSyuruiSub) Then
            ret = Get_サービス事業所情報_PK_Key(認証適用後のサービス種類別自社FK_事業所List(iSyuruiSub))
            If "" <> ret.PK_サービス事業者 Then
                Return ret
            End If
        End If

        Return Nothing
	End Function

	''' <summary>
	''' Short-stay counterpart using string codes and the licensed dictionary, so it also handles 2A
	''' and 2B. For specified facilities main and sub are the same code, 28 with the community-based
	''' license and otherwise 27; unknown editions pass "", which the dictionary lookup answers with
	''' "".
	''' </summary>
	Public Function f_Get短期_自社事業所情報() As cCashJigyosyo
        Dim iSyuruiMain As String = ""
        Dim iSyuruiSub As String = ""
        If fc.Is老健版 Then
            iSyuruiMain = "22"
            iSyuruiSub = "25"
        ElseIf fc.Is特養版 Then
            iSyuruiMain = "21"
            iSyuruiSub = "24"
        ElseIf fc.Is介護医療院版 Then
            iSyuruiMain = "2A"
            iSyuruiSub = "2B"
        ElseIf m認証.Is認証_生活介護版_特定施設 Then
            iSyuruiMain = IIf(m認証.Is認証_生活介護版_地域密着型特定施設, 28, 27).ToString
            iSyuruiSub = iSyuruiMain
        ElseIf m認証.Is認証_生活介護版_GH Then
            iSyuruiMain = "38"
            iSyuruiSub = "39"
        End If

        Dim ret As cCashJigyosyo
        If "" <> Get認証適用後のサービス種類別自社FK_事業所List(iSyuruiMain) Then
            ret = Get_サービス事業所情報_PK_Key(Get認証適用後のサービス種類別自社FK_事業所List(iSyuruiMain))
            If "" <> ret.PK_サービス事業者 Then
                Return ret
            End If
        End If
        If "" <> Get認証適用後のサービス種類別自社FK_事業所List(iSyuruiSub) Then
            ret = Get_サービス事業所情報_PK_Key(Get認証適用後のサービス種類別自社FK_事業所List(iSyuruiSub))
            If "" <> ret.PK_サービス事業者 Then
                Return ret
            End If
        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' A blank or unknown PK yields a new empty cCashJigyosyo, so callers check PK_サービス事業者 for ""
    ''' rather than testing for Nothing; each miss allocates a new object.
    ''' </summary>
    Public Function Get_サービス事業所情報_PK_Key(iPK_Key As String) As cCashJigyosyo
        Dim oJigyosyoJoho_V2 As cCashJigyosyo = Nothing

        Try
		    '並び順序を変えたのは、iPK_Key = Nothingの対応。TrygetValue(Nothing, oJ...)だとエラーになる。
            If "" = iPK_Key OrElse Not mDicJigyosyo.TryGetValue(iPK_Key, oJigyosyoJoho_V2) Then
                oJigyosyoJoho_V2 = New cCashJigyosyo()
            End If
            Return oJigyosyoJoho_V2
        Catch ex As Exception
            ' Reached only when the lookup throws: the key is reported through _Assert, with a
            ' condition that depends on whether its first 10 characters are numeric, and the
            ' shared EmptyCashJigyosyo is returned.
            _Assert(Not fc.s文字関係.Is数値(Mid(iPK_Key, 1, 10), True, True), "事業所が見つかりません。 - " & iPK_Key)
        End Try
        Return EmptyCashJigyosyo
    End Function
    Public Sub Get_サービス事業所情報_PK_Key(iPK_Key As String, ByRef oJigyosyoJoho_V2 As cCashJigyosyo)
        oJigyosyoJoho_V2 = Get_サービス事業所情報_PK_Key(iPK_Key)
    End Sub
    ''' <summary>
    ''' Finds an office with the given office number that carries the given service type, returning
    ''' its PK and the per-service name, or the general name when that is blank. With isSecondSearch
    ''' it continues and puts a second, different office with the same number into the *2 outputs.
    ''' Results follow the current array order.
    ''' </summary>
    Public Sub Get_サービス事業所情報_JigyosyoNo(iSyurui As Object, iJigyosyoNo As String, ByRef oPK_Jigyosyo As String, ByRef oMeisyo As String, Optional isSecondSearch As Boolean = False, Optional ByRef oPK_Jigyosyo2 As String = "", Optional ByRef oMeisyo2 As String = "")
        Dim isFound As Boolean
        Dim isFound2 As Boolean = False
        Dim dataIndex As Integer
        oPK_Jigyosyo = ""
        oMeisyo = ""
        If isSecondSearch Then
            oPK_Jigyosyo2 = ""
            oMeisyo2 = ""
        End If

        Dim strSyurui As String = iSyurui.ToString
        ' A type of "1" is treated as 11; "0" or "" means no type and returns quietly with empty
        ' outputs, as does an empty office number.
        If strSyurui = "1" Then strSyurui = "11"
        Select Case strSyurui
            Case "0", "" '指定なしはエラーしない
                Exit Sub
            Case Else
                If iJigyosyoNo = "" Then
                    Exit Sub
                End If
        End Select

        For dataIndex = 0 To UBound(mJigyosyoJoho_V2)
            If mJigyosyoJoho_V2(dataIndex) IsNot Nothing Then
                If mJigyosyoJoho_V2(dataIndex).事業所番号 = iJigyosyoNo And
                    mJigyosyoJoho_V2(dataIndex).PK_サービス事業者 <> oPK_Jigyosyo Then
                    isFound = True
                    ' The service check applies only to numeric types above 0; for a non-numeric
                    ' type such as "2A" any office with the number matches.
                    If IsNumeric(strSyurui) Then
                        If CInt(strSyurui) > 0 Then
                            If mJigyosyoJoho_V2(dataIndex).GetTantoService(strSyurui) = False Then
                                isFound = False
                            End If
                            If strSyurui = "15" And mJigyosyoJoho_V2(dataIndex).GetTantoService(72) = True Then
                                'このサービス種類が地域密着についている場合は、一般のサービス種類ではない！
                                isFound = False
                            End If
                            If strSyurui = "65" And mJigyosyoJoho_V2(dataIndex).GetTantoService(74) = True Then
                                'このサービス種類が介護予防地域密着についている場合は、一般のサービス種類ではない！
                                isFound = False
                            End If

                        End If

                    End If

                    ' The first match fills oPK_Jigyosyo and oMeisyo; with isSecondSearch,
                    ' isFound2 sends the next match to the *2 outputs and that second match ends
                    ' the search.
                    If isFound Then
                        If isFound2 Then
                            oPK_Jigyosyo2 = mJigyosyoJoho_V2(dataIndex).PK_サービス事業者
                            If mJigyosyoJoho_V2(dataIndex).GetKobetuMeisyo(strSyurui) <> "" Then
                                oMeisyo2 = mJigyosyoJoho_V2(dataIndex).GetKobetuMeisyo(strSyurui)
                            Else
                                oMeisyo2 = mJigyosyoJoho_V2(dataIndex).名称
                            End If
                        Else
                            oPK_Jigyosyo = mJigyosyoJoho_V2(dataIndex).PK_サービス事業者
                            If mJigyosyoJoho_V2(dataIndex).GetKobetuMeisyo(strSyurui) <> "" Then
                                oMeisyo = mJigyosyoJoho_V2(dataIndex).GetKobetuMeisyo(strSyurui)
                            Else
                                oMeisyo = mJigyosyoJoho_V2(dataIndex).名称
                            End If
                        End If

                        If isSecondSearch = False Then
                            Exit Sub
                        End If
                        If isFound2 Then
                            Exit Sub
                        End If
						isFound2 = True
					End If
				End If
			End If
		Next

	End Sub

	''' <summary>
	''' Among cached offices with this number, takes the most recently updated one whose name is not
	''' blank; returns Nothing when there is none.
	''' </summary>
	Public Function GetFirst事業所名(i事業所番号 As String) As String
		Return mJigyosyoJoho_V2.Where(Function(j) j IsNot Nothing AndAlso j.事業所番号 = i事業所番号).OrderByDescending(Function(j) j.レコード更新情報).Select(Function(j) j.名称).Where(Function(n) Not String.IsNullOrWhiteSpace(n)).FirstOrDefault
	End Function

    ''' <summary>
    ''' Same scheme as Loadサービス事業所情報 for insurers: the first call or isComplete reads every row
    ''' ordered by 保険者番号, otherwise rows changed since updDate are merged in. Blank kana names are
    ''' filled from m保険者_初期データ. isError here means the array must be re-sorted and the dictionary
    ''' rebuilt; a full read always sets it.
    ''' </summary>
    Public Sub Load保険者情報(Optional isComplete As Boolean = False, Optional updDate As Date = #12/31/1900#)
        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim adoObj As cAdo = fc.__キャッシュ読込み専用_AdoObj
        With adoObj

            If Not isCompleteLoadHokensya Then
                isComplete = True
                isCompleteLoadHokensya = True
            End If

			If isComplete Then
				With fc.AdoObj_Upd
					' A full read first makes sure the placeholder insurer with the prefix number
					' exists, so it is among the rows read below.
					.GetRs_Update("M_登録情報_保険者", "[保険者番号] = '" & d被保険者証新規作成.Prefix仮保険者番号 & "'")
					If .EOF Then
						.Append()
						.SetString("更新キー", Guid.NewGuid.ToString)
						.SetString("有効フラグ", "1")
						.SetString("保険者番号", d被保険者証新規作成.Prefix仮保険者番号)
						.SetString("保険者名", d被保険者証新規作成.Prefix仮保険者名)
						.SetString("保険者名_フリガナ", d被保険者証新規作成.Prefix仮保険者番号)

						.Update()
                    End If

                End With
            End If

            Dim sql As String
            If isComplete Then
                sql = mAdo.AdoMakeSqlWhere("", False) & " [保険者番号] Is Not Null Order By [保険者番号]"
            Else
                ' Unlike the office query, deleted rows must be strictly later than updDate (>),
                ' while updated rows are taken at updDate or later.
                sql = String.Format(" Where ([レコード更新情報] >= '{0}') Or ([レコード削除情報] > '{1}')", fc.d日付関係.西暦YMDHMS(updDate), fc.d日付関係.西暦YMDHMS(updDate))
            End If
            .GetRs(String.Format("Select * From [{0}] {1}", "M_登録情報_保険者", sql))

            Dim isError As Boolean = False
            If isComplete Then
                isError = True
                Dim isError2 As Boolean = False
                ' Here i counts rows: the next row goes into slot i, so trimming to i - 1 keeps
                ' exactly the rows read and zero rows give an empty array.
                i = 0
                ReDim mHokensyaJoho(0)
                While Not .EOF
                    If i = UBound(mHokensyaJoho) Then
                        ReDim Preserve mHokensyaJoho(i + 100)
                    End If
                    Dim dbKosinbi As Date = .GetDate("レコード更新情報")
                    If mHokensyaJohoDate < dbKosinbi Then
                        If fc.d日付関係.当日(False) < dbKosinbi Then
                            If Not isError2 Then
                                _Assert(False, "[保険者情報]当日より未来の更新データが見つかりました。 - " & dbKosinbi)
                                isError2 = True
                            End If
                            mHokensyaJohoDate = fc.d日付関係.当日(False)
                        Else
                            mHokensyaJohoDate = dbKosinbi
                        End If
                    End If
                    mHokensyaJoho(i) = New cデータ_保険者
                    mHokensyaJoho(i).LoadData_Ado(adoObj)
                    ' Blank kana is taken from the built-in initial insurer data when that data
                    ' knows the number.
                    If "" = mHokensyaJoho(i).保険者名かな Then
                        Dim joho As m保険者_初期データ.c保険者_初期データ = m保険者_初期データ.Find保険者_初期データ(mHokensyaJoho(i).保険者番号)
                        If "" <> joho.保険者カナ Then
                            mHokensyaJoho(i).保険者名かな = joho.保険者カナ
                        End If
                    End If
                    i += 1

                    .MoveNext()

                End While
				ReDim Preserve mHokensyaJoho(i - 1)

				IsCash更新あり_保険者情報 = en.キャッシュ更新状態.新規追加有り

                j = i

            Else
                Dim updKosinbi As Date
                Dim updKey As String = ""
                Dim pr As cProgress = New cProgress()
                Dim isOverCount As Boolean = False
                Dim maxCount As Integer
                Dim p As m保険者_初期データ.c保険者_初期データ
                Dim optHoken As cデータ_保険者
                While Not .EOF
                    updKosinbi = .GetDate("レコード更新情報")
                    If mHokensyaJohoDate < updKosinbi Then
                        mHokensyaJohoDate = updKosinbi
                    End If
                    updKey = .GetString("更新キー")
                    For i = 0 To UBound(mHokensyaJoho)
                        If mHokensyaJoho(i) Is Nothing Then Continue For

                        If updKey = mHokensyaJoho(i).更新キー Then
                            If .GetString("レコード削除情報") <> "" Then
                                isError = True
                                Debug.Print("保険者Cash: " & mHokensyaJoho(i).保険者名 & " を削除")
                                mHokensyaJoho(i) = Nothing
                                IsCash更新あり_保険者情報 = en.キャッシュ更新状態.更新削除有り
                            Else
                                Debug.Print("保険者Cash: " & mHokensyaJoho(i).保険者名 & " を変更")
                                optHoken = New cデータ_保険者
                                optHoken.LoadData_Ado(adoObj)
                                ' This comparison runs before the kana fallback below, so a
                                ' changed row with blank kana whose cached copy took its kana from
                                ' the initial data counts as a kana change and forces the re-sort.
                                If optHoken.IsYuko <> mHokensyaJoho(i).IsYuko OrElse
                                        optHoken.保険者名かな <> mHokensyaJoho(i).保険者名かな Then

                                    isError = True
                                    IsCash更新あり_保険者情報 = en.キャッシュ更新状態.更新削除有り
                                Else
                                    IsCash更新あり_保険者情報 = en.キャッシュ更新状態.更新あり
                                End If
                                mHokensyaJoho(i) = optHoken
                                If "" = mHokensyaJoho(i).保険者名かな Then
                                    p = m保険者_初期データ.Find保険者_初期データ(mHokensyaJoho(i).保険者番号)
                                    If "" <> p.保険者カナ Then
                                        mHokensyaJoho(i).保険者名かな = p.保険者カナ
                                    End If
                                End If

                                mDicHokensya(optHoken.保険者番号) = optHoken
                            End If
                            Exit For
                        End If
                    Next
                    ' No 更新キー match (i is one past UBound) and not deleted: the insurer is
                    ' appended, and on this path its kana is not filled from the initial data.
                    If i > UBound(mHokensyaJoho) Then
                        If .GetString("レコード削除情報") = "" Then
                            isError = True
                            ReDim Preserve mHokensyaJoho(i)
                            mHokensyaJoho(i) = New cデータ_保険者
                            mHokensyaJoho(i).LoadData_Ado(adoObj)
                            Debug.Print("保険者Cash: " & mHokensyaJoho(i).保険者名 & " を追加")
                            IsCash更新あり_保険者情報 = en.キャッシュ更新状態.更新削除有り
                        End If
                    End If
                    .MoveNext()
                    j += 1
                    ' After more than 50 merged rows a progress dialog appears; its maximum is the
                    ' array's upper bound, not the number of changed rows.
                    If j > 50 AndAlso Not isOverCount Then
                        isOverCount = True
                        maxCount = UBound(mHokensyaJoho)
                        pr = New cProgress
                        pr.SetMax(maxCount)
                        pr.Show("準備中です...", True)
                    End If
                    If isOverCount Then
                        pr.SetMessage(j, "保険者情報を更新中...(" & j & "/" & maxCount & ")")
                    End If
                End While

            End If

            If isError Then
                Array.Sort(mHokensyaJoho, New cCashComparer(Of cデータ_保険者)(en.ソート順.降順))

                mDicHokensya = New Dictionary(Of String, cデータ_保険者)
                For i = 0 To mHokensyaJoho.Length - 1
                    If mHokensyaJoho(i) Is Nothing Then Continue For

                    Dim keyPK_保険者 As String = mHokensyaJoho(i).保険者番号
                    Try
                        mDicHokensya.Add(keyPK_保険者, mHokensyaJoho(i))
                    Catch ex As Exception
                        _Assert(False, "保険者情報キャッシュ登録エラー(二重登録？) - " & mHokensyaJoho(i).保険者番号 & " " & mHokensyaJoho(i).保険者名 & vbCr & ex.Message)
                    End Try
                Next
            End If
			Debug.Print(Now & ": 保険者情報キャッシュ End****** " & j & "件")

        End With
    End Sub

    ''' <summary>
    ''' Looks the insurer up by 保険者番号 despite the parameter name; a blank or unknown number gives a
    ''' new empty cデータ_保険者, never Nothing.
    ''' </summary>
    Public Function Get保険者情報(PK_保険者 As String) As cデータ_保険者
        Try
            Dim ret As cデータ_保険者 = Nothing

            If "" = PK_保険者 OrElse Not mDicHokensya.TryGetValue(PK_保険者, ret) Then
                ret = New cデータ_保険者
            End If

            Return ret

        Catch ex As Exception
            Debug.Print("Cash 保険者が存在しない - " & PK_保険者)
        End Try
        Return New cデータ_保険者

    End Function
	''' <summary>
	''' Linear scan of the array by 更新キー, returning the insurer number of the first match, or "" for
	''' a blank key or no match.
	''' </summary>
	Public Function Get保険者コード_From更新キー(更新キー As String) As String
		Try
            If "" = 更新キー Then Return ""
            For Each p In mHokensyaJoho
                If (p IsNot Nothing) AndAlso p.更新キー = 更新キー Then
                    Return p.保険者番号
                End If
            Next
        Catch ex As Exception
            Debug.Print("Cash 保険者が存在しない - " & 更新キー)
        End Try

        Return ""

    End Function
    ''' <summary>
    ''' Returns an insurer only when exactly one cached entry has the number; none or several give
    ''' Nothing, unlike Get保険者情報, which gives an empty object.
    ''' </summary>
    Public Function Get保険者_From保険者番号(i保険者番号 As String) As cデータ_保険者

        Dim colHoken = mHokensyaJoho.Where(Function(a) a IsNot Nothing AndAlso a.保険者番号 = i保険者番号)
        If Not (colHoken Is Nothing) AndAlso colHoken.Count = 1 Then
            Return colHoken(0)
        End If
        Return Nothing

    End Function

    ''' <summary>
    ''' Looks staff up by 職員コード; a missing code gives a new empty object, except that admin in any
    ''' letter case gets an administrator record built here. Each call builds a new one with a fresh
    ''' 更新キー, so two admin results never share a key.
    ''' </summary>
    Public Function Get職員情報(PK_Key As String) As cデータ_ログイン
        Try
            Dim ret As cデータ_ログイン = Nothing

            If "" = PK_Key OrElse Not mDicSyokuin.TryGetValue(PK_Key, ret) Then
                ret = New cデータ_ログイン
                If LCase("admin") = LCase(PK_Key) Then
                    With ret
                        .Is権限_Admin = True
                        .IsYuko = True
                        .SyokuinCode = "admin"
                        .Sei = .SyokuinCode
                        .Password = .SyokuinCode
                        .更新キー = Guid.NewGuid.ToString
                    End With
                End If
            End If

            Return ret

        Catch ex As Exception
            Debug.Print("Cash 職員が存在しない - " & PK_Key)
        End Try
		Return New cデータ_ログイン
	End Function

	''' <summary>
	''' ComboBoxなどに渡す配列。表示文字列と、Key（職員コード）がある。
	''' </summary>
	''' <param name="isコードなし">「コード 氏名」ではなく、「氏名」で表示する</param>
	Public Function Get職員_氏名リスト(isコードなし As Boolean, Optional isケアマネージャのみ As Boolean = False, Optional is無効も含む As Boolean = False) As cComboData()
		' The result grows by one per accepted staff member and is a zero-length array, not
		' Nothing, when nobody qualifies; the care-manager filter requires the 居宅介護支援 value to be
		' exactly "1".
		Dim ary As cComboData() = New cComboData() {}
		Dim i As Integer
		Dim combo As cComboData
		Dim oyaCode As String
        For i = 0 To UBound(mSyokuinJoho)
            If mSyokuinJoho(i) IsNot Nothing Then
				If isケアマネージャのみ AndAlso "1" <> mSyokuinJoho(i).GetTantoService(en.サービス種類45.居宅介護支援) Then Continue For
				If Not is無効も含む AndAlso Not mSyokuinJoho(i).IsYuko Then Continue For

				oyaCode = ""
				If Not isコードなし Then
					oyaCode &= mSyokuinJoho(i).SyokuinCode & " "
				End If
				oyaCode &= mSyokuinJoho(i).Sei & " " & mSyokuinJoho(i).Mei
                combo = New cComboData(oyaCode, mSyokuinJoho(i).SyokuinCode)
                ReDim Preserve ary(UBound(ary) + 1)
                ary(UBound(ary)) = combo
            End If
        Next
        Return ary
    End Function


    ''' <summary>
    ''' Lists invalid staff too, prefixed with *無効*; here the care-manager filter accepts any
    ''' non-empty 居宅介護支援 value, whereas Get職員_氏名リスト and GetSyokuin_SyokuinNo3 require "1". The item
    ''' whose code equals i選択済み_職員コード is selected; without a match no selection is made here.
    ''' </summary>
    Public Sub Make職員情報Combo(combo As ComboBox, i選択済み_職員コード As String,
                                 Optional isケアマネのみ As Boolean = True, Optional is先頭に空行必要 As Boolean = True)
        combo.Items.Clear()
        If is先頭に空行必要 Then combo.Items.Add(New cComboData("", ""))

        Dim initCombo As cComboData = Nothing

        Dim combo2 As cComboData
        Dim oyaCode As String
        For Each syokuin In mSyokuinJoho
            If syokuin IsNot Nothing Then
                If isケアマネのみ AndAlso "" = syokuin.GetTantoService(en.サービス種類45.居宅介護支援) Then
                    Continue For
                End If
                oyaCode = syokuin.氏名
                If Not syokuin.IsYuko Then
                    oyaCode = "*無効*" & oyaCode
                End If

                combo2 = New cComboData(oyaCode, syokuin.SyokuinCode)
                If syokuin.SyokuinCode = i選択済み_職員コード Then
                    initCombo = combo2
                End If
                combo.Items.Add(combo2)
            End If
        Next
        If initCombo IsNot Nothing Then
            combo.SelectedItem = initCombo
        End If

    End Sub
	''' <summary>
	''' Same full-or-incremental scheme as Load保険者情報 for staff, keyed by SyokuinCode; an addition, a
	''' deletion or a change of validity or SeiFurigana forces the re-sort and dictionary rebuild.
	''' </summary>
	Public Sub Load職員情報(Optional isComplete As Boolean = False, Optional updDate As Date = #12/31/1900#)
		Dim i As Integer = 0
		Dim j As Integer = 0
		Dim adoObj As cAdo = fc.__キャッシュ読込み専用_AdoObj
		With adoObj

			If Not isCompleteLoadSyokuin Then
				isComplete = True
				isCompleteLoadSyokuin = True
			End If

			Dim sql As String
			If isComplete Then
				sql = mAdo.AdoMakeSqlWhere("", False) & " [職員コード] Is Not Null"
			Else
				' Deleted rows count only when deleted strictly after updDate, updated rows from
				' updDate on.
				sql = String.Format(" Where ([レコード更新情報] >= '{0}') Or ([レコード削除情報] > '{1}')", fc.d日付関係.西暦YMDHMS(updDate), fc.d日付関係.西暦YMDHMS(updDate))
			End If
			.GetRs(String.Format("Select * From [{0}] {1}", "M_登録情報_職員", sql))

			Dim isError As Boolean = False
            If isComplete Then
                isError = True
                Dim isError2 As Boolean = False
                i = 0
                ReDim mSyokuinJoho(i)
                While Not .EOF
                    If i = UBound(mSyokuinJoho) Then
                        ReDim Preserve mSyokuinJoho(i + 100)
                    End If
                    Dim dbKosinbi As Date = .GetDate("レコード更新情報")
                    If mSyokuinJohoDate < dbKosinbi Then
                        If fc.d日付関係.当日(False) < dbKosinbi Then
                            If Not isError2 Then
                                _Assert(False, "[職員情報]当日より未来の更新データが見つかりました。 - " & dbKosinbi)
                                isError2 = True
                            End If
                            mSyokuinJohoDate = fc.d日付関係.当日(False)
                        Else
                            mSyokuinJohoDate = dbKosinbi
                        End If
                    End If
                    mSyokuinJoho(i) = New cデータ_ログイン
                    mSyokuinJoho(i).LoadData_Ado(adoObj)
                    i += 1

                    .MoveNext()
                End While
				' Trims to the i rows read; zero rows leave an empty array.
				ReDim Preserve mSyokuinJoho(i - 1)

				IsCash更新あり_職員情報 = en.キャッシュ更新状態.新規追加有り

				j = i

			Else
                Dim updKosinbi As Date
                Dim updKey As String = ""
                Dim pr As cProgress = New cProgress()
                Dim isOverCount As Boolean = False
                Dim maxCount As Integer
                While Not .EOF
                    updKosinbi = .GetDate("レコード更新情報")
                    If mSyokuinJohoDate < updKosinbi Then
                        mSyokuinJohoDate = updKosinbi
                    End If
                    updKey = .GetString("更新キー")
                    For i = 0 To UBound(mSyokuinJoho)
                        If mSyokuinJoho(i) Is Nothing Then Continue For

                        If updKey = mSyokuinJoho(i).更新キー Then
                            If .GetString("レコード削除情報") <> "" Then
                                isError = True
                                Debug.Print("職員Cash: " & mSyokuinJoho(i).Sei & " " & mSyokuinJoho(i).Mei & " を削除")
                                mSyokuinJoho(i) = Nothing
                                IsCash更新あり_職員情報 = en.キャッシュ更新状態.更新削除有り
                            Else
                                Debug.Print("職員Cash: " & mSyokuinJoho(i).Sei & " " & mSyokuinJoho(i).Mei & " を変更")
                                Dim opt As cデータ_ログイン = New cデータ_ログイン
                                opt.LoadData_Ado(adoObj)
                                If opt.IsYuko <> mSyokuinJoho(i).IsYuko OrElse
                                        opt.SeiFurigana <> mSyokuinJoho(i).SeiFurigana Then

                                    isError = True
                                    IsCash更新あり_職員情報 = en.キャッシュ更新状態.更新削除有り
                                Else
                                    IsCash更新あり_職員情報 = en.キャッシュ更新状態.更新あり
                                End If
                                mSyokuinJoho(i) = opt

                                mDicSyokuin(opt.SyokuinCode) = opt
                            End If
                            Exit For
                        End If
                    Next
                    ' No key match and not deleted: the staff member is appended at the slot one
                    ' past the old end.
                    If i > UBound(mSyokuinJoho) Then
                        If .GetString("レコード削除情報") = "" Then
                            isError = True
                            ReDim Preserve mSyokuinJoho(i)
                            mSyokuinJoho(i) = New cデータ_ログイン
                            mSyokuinJoho(i).LoadData_Ado(adoObj)
							Debug.Print("職員Cash: " & mSyokuinJoho(i).Sei & " " & mSyokuinJoho(i).Mei & " を追加")
							IsCash更新あり_職員情報 = en.キャッシュ更新状態.更新削除有り
						End If
                    End If
                    .MoveNext()
                    j += 1
                    If 50 < j AndAlso Not isOverCount Then
                        isOverCount = True
                        maxCount = UBound(mSyokuinJoho)
                        pr = New cProgress
                        pr.SetMax(maxCount)
                        pr.Show("準備中です...", True)
                    End If
                    If isOverCount Then
                        pr.SetMessage(j, "職員情報を更新中...(" & j & "/" & maxCount & ")")
                    End If

                End While
            End If

			' Full reads always reach this rebuild; incremental ones only after an addition, a
			' deletion or a change of validity or kana.
			If isError Then
				Array.Sort(mSyokuinJoho, New cCashComparer(Of cデータ_ログイン)(en.ソート順.降順))

				mDicSyokuin = New Dictionary(Of String, cデータ_ログイン)
				For i = 0 To mSyokuinJoho.Length - 1
					If mSyokuinJoho(i) Is Nothing Then Continue For

					Dim keyPK_職員 As String = mSyokuinJoho(i).SyokuinCode
					Try
						mDicSyokuin.Add(keyPK_職員, mSyokuinJoho(i))
					Catch ex As Exception
						_Assert(False, "職員情報キャッシュ登録エラー(二重登録？) - " & mSyokuinJoho(i).SyokuinCode & " " & mSyokuinJoho(i).Sei & " " & mSyokuinJoho(i).Mei & vbCr & ex.Message)
					End Try
				Next
			End If
			Debug.Print(Now & ": 職員情報キャッシュ End****** " & j & "件")
		End With
	End Sub

    ''' <summary>
    ''' These three lookups scan the array by staff code without using the dictionary; the first
    ''' match wins, and the outputs stay "" or False when the code is unknown.
    ''' </summary>
    Public Sub GetSyokuin_SyokuinNo(iSyokuinCode As String, ByRef oSyokuinMei As String)
        Dim i As Integer
        oSyokuinMei = ""

        For i = 0 To mSyokuinJoho.Length - 1
            If mSyokuinJoho(i) IsNot Nothing AndAlso mSyokuinJoho(i).SyokuinCode = iSyokuinCode Then
                oSyokuinMei = mSyokuinJoho(i).Sei & " " & mSyokuinJoho(i).Mei
                Exit For
            End If
        Next
    End Sub
    Public Sub GetSyokuin_SyokuinNo2(iSyokuinCode As String, ByRef oSyokuinMei As String, ByRef oSenmoninNo As String)
        Dim i As Integer
        oSyokuinMei = ""
        oSenmoninNo = ""

        For i = 0 To mSyokuinJoho.Length - 1
            If mSyokuinJoho(i) IsNot Nothing AndAlso mSyokuinJoho(i).SyokuinCode = iSyokuinCode Then
                oSyokuinMei = mSyokuinJoho(i).Sei & " " & mSyokuinJoho(i).Mei
                oSenmoninNo = mSyokuinJoho(i).SenmonCode
                Exit For
            End If
        Next
    End Sub
    Public Sub GetSyokuin_SyokuinNo3(iSyokuinCode As String, ByRef oIsCareManager As Boolean)
        Dim i As Integer
        oIsCareManager = False

        For i = 0 To mSyokuinJoho.Length - 1
            If mSyokuinJoho(i) IsNot Nothing AndAlso mSyokuinJoho(i).SyokuinCode = iSyokuinCode Then
                ' Care manager here means the 居宅介護支援 value is exactly "1".
                oIsCareManager = (mSyokuinJoho(i).GetTantoService(en.サービス種類45.居宅介護支援) = "1")
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Users follow the same full-or-incremental scheme, except that the SQL comes from
    ''' cCashRiyosya.MakeSqlText and rows are matched by PK_利用者 rather than 更新キー. Related data per
    ''' user is filled by the separate LoadData_Hiho, LoadData_Kohi, LoadData_Futan,
    ''' LoadData_プランと実績状態, LoadData_付帯サービスと担当者情報 and LoadData_入退所情報 calls.
    ''' </summary>
    Private Sub Load利用者情報(Optional isComplete As Boolean = False, Optional updDate As Date = #12/31/1900#)
        Dim adoObj As cAdo = fc.__キャッシュ読込み専用_AdoObj
        With adoObj

            If Not isCompleteLoadRiyosya Then
                isComplete = True
                isCompleteLoadRiyosya = True
            End If

            Debug.Print(Now & ": 利用者情報キャッシュ Start ******")
            Dim sql As String
            Dim mCash As New cCashRiyosya
			sql = mCash.MakeSqlText(isComplete, updDate)
            Dim i As Integer

            .GetRs(sql)

            Dim ic As Integer = -1

            Dim isError As Boolean = False
            Dim isError2 As Boolean = False
            Dim optKeyMax As Integer
            Dim keyNo As Integer

            ' Holds the array indexes of users changed by an incremental read; slot 0 is a
            ' placeholder, so UBound(arrUpdate) is the number of changed users and a value above 0
            ' means at least one.
            Dim arrUpdate(0) As Integer
            Dim readNo As Integer
            Dim index As Integer


            If isComplete Then
                isError = True
                index = 0
                ReDim mRiyosya(0)
                While Not .EOF
                    If index = UBound(mRiyosya) Then
                        ReDim Preserve mRiyosya(index + 100)
                    End If
                    ' index rises before the store, so the first user goes to slot 1 and slot 0
                    ' stays Nothing; the trim to index after the loop keeps exactly index users in
                    ' slots 1 to index.
                    index += 1

                    Dim dbKosinbi As Date = .GetDate("レコード更新情報")
                    If mRiyosyaDate < dbKosinbi Then
                        If fc.d日付関係.当日(False) < dbKosinbi Then
                            If Not isError2 Then
                                _Assert(False, "[利用者情報]当日より未来の更新データが見つかりました。 - " & dbKosinbi)
                                isError2 = True
                            End If
                            mRiyosyaDate = fc.d日付関係.当日(False)
                        Else
                            mRiyosyaDate = dbKosinbi
                        End If
                    End If
                    mRiyosya(index) = New cCashRiyosya
                    mRiyosya(index).LoadData_Ado(adoObj)

					If "KY" = Mid(mRiyosya(index).PK_Key, 1, 2) Then
						keyNo = fc.ToInt(Mid(mRiyosya(index).PK_Key, 3), False)
                        If optKeyMax < keyNo Then
                            optKeyMax = keyNo
                        End If
                    End If

                    .MoveNext()
                    If index Mod 50 = 1 Then Debug.Print("☆★利用者情報読み込み=" & index)
                End While

				ReDim Preserve mRiyosya(index)

				IsCash更新あり_利用者情報 = en.キャッシュ更新状態.新規追加有り
				readNo = index

			Else
				Dim updKosinbi As Date
                Dim pr As cProgress = New cProgress()
                Dim isOverCount As Boolean = False
                Dim maxCount As Integer
                readNo = 0
                While Not .EOF
                    updKosinbi = .GetDate("レコード更新情報")
                    If mRiyosyaDate < updKosinbi Then
                        mRiyosyaDate = updKosinbi
                    End If
                    Dim strPK_利用者 As String = .GetString("PK_利用者")
                    ' The scan starts at 1 to match the empty slot 0; Exit For leaves index on the
                    ' match and a miss leaves it one past UBound.
                    For index = 1 To UBound(mRiyosya)
                        If mRiyosya(index) Is Nothing Then Continue For
                        If strPK_利用者 = mRiyosya(index).PK_Key Then
                            If .GetString("レコード削除情報") <> "" Then
                                isError = True
                                Debug.Print("利用者Cash: " & mRiyosya(index).simei & " を削除")
                                mRiyosya(index) = Nothing

								IsCash更新あり_利用者情報 = en.キャッシュ更新状態.更新削除有り
							Else
								Debug.Print("利用者Cash: " & mRiyosya(index).simei & " を変更")
								Dim newRiyosya As New cCashRiyosya
								newRiyosya.LoadData_Ado(adoObj)
								If newRiyosya.IsYuko <> mRiyosya(index).IsYuko OrElse
										newRiyosya.KanaSei <> mRiyosya(index).KanaSei Then

									isError = True
									IsCash更新あり_利用者情報 = en.キャッシュ更新状態.更新削除有り
								Else
									IsCash更新あり_利用者情報 = en.キャッシュ更新状態.更新あり
								End If
								mRiyosya(index) = newRiyosya
								mDicRiyosya(newRiyosya.PK_Key) = newRiyosya
								' Changed and added users are recorded by array index so their
								' related data can be reloaded below.
								ReDim Preserve arrUpdate(UBound(arrUpdate) + 1)
								arrUpdate(UBound(arrUpdate)) = index
							End If
                            Exit For
                        End If
                    Next
                    If index > UBound(mRiyosya) AndAlso .GetString("レコード削除情報") = "" Then
                        isError = True
                        ReDim Preserve mRiyosya(index)
                        mRiyosya(index) = New cCashRiyosya
                        mRiyosya(index).LoadData_Ado(adoObj)
						ReDim Preserve arrUpdate(UBound(arrUpdate) + 1)
						arrUpdate(UBound(arrUpdate)) = index
						Debug.Print("利用者Cash: " & mRiyosya(index).simei & " を追加")
						IsCash更新あり_利用者情報 = en.キャッシュ更新状態.更新削除有り
					End If

                    .MoveNext()


                    readNo += 1
                    If readNo > 50 AndAlso Not isOverCount Then
                        isOverCount = True
                        maxCount = UBound(mRiyosya)
                        pr = New cProgress
                        pr.SetMax(maxCount)
                        pr.Show("準備中です...", True)
                    End If
                    If isOverCount Then
                        pr.SetMessage(readNo, "利用者情報を更新中...(" & readNo & "/" & maxCount & ")")
                    End If
                End While
				If isOverCount Then
					pr = Nothing
				End If
				Debug.Print("mCash:LoadRiyosya():読み込み直す利用者数=" & UBound(arrUpdate))

                ' The related data is reloaded by index before the re-sort further down, because
                ' sorting moves users and the recorded indexes would then point at other users.
                If UBound(arrUpdate) > 0 Then
                    '保険内情報のcashレコードを再作成する(PK_利用者)
					cCashRiyosya.LoadData_Hiho(adoObj, arrUpdate, mRiyosya)
                    cCashRiyosya.LoadData_Kohi(adoObj, arrUpdate, mRiyosya)
                    '負担額情報のcashレコードを再作成する(PK_利用者)
                    cCashRiyosya.LoadData_Futan(adoObj, arrUpdate, mRiyosya)
                    cCashRiyosya.LoadData_プランと実績状態(adoObj, arrUpdate, mRiyosya)
                    cCashRiyosya.LoadData_付帯サービスと担当者情報(adoObj, arrUpdate, mRiyosya)
                    cCashRiyosya.LoadData_入退所情報(adoObj, arrUpdate, mRiyosya)
                End If

            End If

            If isError Then
                Array.Sort(mRiyosya, New cCashComparer(Of cCashRiyosya)(en.ソート順.降順))

                mDicRiyosya = New Dictionary(Of String, cCashRiyosya)
                For i = 0 To mRiyosya.Length - 1
                    If mRiyosya(i) Is Nothing Then Continue For

                    Dim keyPK_利用者 As String = mRiyosya(i).PK_Key
                    Try
                        mDicRiyosya.Add(keyPK_利用者, mRiyosya(i))
                    Catch ex As Exception
                        _Assert(False, "利用者情報キャッシュ登録エラー(二重登録？) - " & _
                                mRiyosya(i).PK_Key & " " & mRiyosya(i).Sei & mRiyosya(i).Mei & vbCr & ex.Message)
                    End Try
                Next

                ' A full read loads the related data after the sort, passing arrUpdate with only
                ' its placeholder in it.
                If isComplete Then
                    ic = cCashRiyosya.LoadData_Hiho(adoObj, arrUpdate, mRiyosya)
                    ic = cCashRiyosya.LoadData_Kohi(adoObj, arrUpdate, mRiyosya)
                    '負担額情報のcashレコードを再作成する(PK_利用者)
                    ic = cCashRiyosya.LoadData_Futan(adoObj, arrUpdate, mRiyosya)
                    ic = cCashRiyosya.LoadData_プランと実績状態(adoObj, arrUpdate, mRiyosya)
                    cCashRiyosya.LoadData_付帯サービスと担当者情報(adoObj, arrUpdate, mRiyosya)
                    cCashRiyosya.LoadData_入退所情報(adoObj, arrUpdate, mRiyosya)
                End If

			End If
			Debug.Print(Now & ": 利用者情報キャッシュ End****** " & readNo & "件")
		End With
	End Sub
	''' <summary>
	''' 一発SQLでも作成できるが、後で詳細を見る時に条件を記入しないユーザーがいて、エラーを表示するのと結果の保守性を考えて、
	''' 下記の形にしている
	''' </summary>
	Public Function GetRiyosyaGroup(isAlsoMuko As Boolean, JigyosyoNo43 As String, yomi As Integer, TantosyaId As String, TaisyoNengetu As Date, serviceType As Integer) As cCashRiyosya()
        ' Filters the cached users for a list screen. Hits are stored from index 1 like mRiyosya,
        ' so slot 0 of the returned array is Nothing and its UBound is the number of hits.
        Dim cnt As Integer
        Dim ary As cCashRiyosya() = New cCashRiyosya(UBound(mRiyosya)) {}
        Dim i As Integer
        Dim isDateInf As Boolean
        Dim yokaigodo As String
        Dim isYougoKakunin As Boolean
		Dim siteiJigyosyoNo As String
		' Half-width kana in syllabary order: yomi 2 to 11 cut out one row (2 the ｱ row, 3 the ｶ
		' row, 9 the three-letter ﾔ row, 10 the ﾗ row, 11 the rest from ﾜ); 1 or less means no
		' filter and higher values keep the whole string. Example: yomi 3 gives Mid(sKanaHead, 6,
		' 5) = "ｶｷｸｹｺ", so a kana surname starting with ｷ is kept.
		Dim sKanaHead As String = "ｱｲｳｴｵｶｷｸｹｺｻｼｽｾｿﾀﾁﾂﾃﾄﾅﾆﾇﾈﾉﾊﾋﾌﾍﾎﾏﾐﾑﾒﾓﾔﾕﾖﾗﾘﾙﾚﾛﾜｦﾝ"
		If yomi = 2 Then
			sKanaHead = Mid(sKanaHead, 1, 5)
		ElseIf yomi = 3 Then
			sKanaHead = Mid(sKanaHead, 6, 5)
		ElseIf yomi = 4 Then
			sKanaHead = Mid(sKanaHead, 11, 5)
		ElseIf yomi = 5 Then
			sKanaHead = Mid(sKanaHead, 16, 5)
		ElseIf yomi = 6 Then
			sKanaHead = Mid(sKanaHead, 21, 5)
		ElseIf yomi = 7 Then
			sKanaHead = Mid(sKanaHead, 26, 5)
		ElseIf yomi = 8 Then
			sKanaHead = Mid(sKanaHead, 31, 5)
		ElseIf yomi = 9 Then
			sKanaHead = Mid(sKanaHead, 36, 3)
		ElseIf yomi = 10 Then
			sKanaHead = Mid(sKanaHead, 39, 5)
		ElseIf yomi = 11 Then
			sKanaHead = Mid(sKanaHead, 44)
		End If
		cnt = 0
        For i = 1 To UBound(mRiyosya)
            If mRiyosya(i) Is Nothing Then Continue For
            isDateInf = False
            If mAdo.isNullDate(TaisyoNengetu) Then
                isDateInf = True
            End If
			yokaigodo = ""
			siteiJigyosyoNo = ""
			' The certificate valid for TaisyoNengetu is used, falling back to the one for the
			' far-future date in the code; it supplies the care level and office number tested by
			' the filters below.
			Dim hInf As cCashHokensyo = mRiyosya(i).GetHokensyoInf(TaisyoNengetu, False, "")
			If hInf Is Nothing Then
				hInf = mRiyosya(i).GetHokensyoInf(#12/31/2099#, False, "")
			End If
			If Not hInf Is Nothing Then
				isDateInf = True
				yokaigodo = hInf.Yokaigodo
				siteiJigyosyoNo = hInf.SiteiJigyosyoNo43_Jno
			End If
            isYougoKakunin = False
            ' 要支援１ and 要支援２ mark support-level users: serviceType 1 keeps the others, 2 keeps only
            ' these, 0 keeps everyone.
            If yokaigodo = "要支援１" Or yokaigodo = "要支援２" Then
                isYougoKakunin = True
            End If
            ' And binds tighter than Or here: TantosyaId "無効" selects only invalid users, while
            ' any other value selects valid users plus invalid ones when isAlsoMuko is True.
            If TantosyaId = "無効" And Not mRiyosya(i).IsYuko Or TantosyaId <> "無効" And (isAlsoMuko Or mRiyosya(i).IsYuko) Then
                ' An empty JigyosyoNo43 accepts every office.
                If JigyosyoNo43 = "" Or JigyosyoNo43 = siteiJigyosyoNo Then
                    ' The first letter of the kana surname is turned into half-width katakana
                    ' before it is searched for in sKanaHead.
                    If yomi <= 1 Or InStr(sKanaHead, StrConv(StrConv(Mid(mRiyosya(i).KanaSei, 1, 1), vbKatakana), vbNarrow)) > 0 Then
                        ' "" and "無効" both accept any staff member in charge.
                        If TantosyaId = "" Or TantosyaId = "無効" Or TantosyaId = mRiyosya(i).TantosyaId Then
                            If serviceType = 0 Or (serviceType = 1 And (Not isYougoKakunin)) Or (serviceType = 2 And isYougoKakunin) Then
                                cnt += 1
                                ary(cnt) = mRiyosya(i)
                            End If
                        End If
                    End If
                End If
            End If
        Next
        ReDim Preserve ary(cnt)
        Return ary
    End Function

    ''' <summary>
    ''' Dictionary lookup by PK_利用者; a miss gives a new empty cCashRiyosya. When the dictionary is
    ''' empty but the key is not, the array is scanned instead.
    ''' </summary>
    Public Function Get利用者情報(FK_Riyosya As String) As cCashRiyosya
        Try
            Dim ret As cCashRiyosya = Nothing

            If "" = FK_Riyosya OrElse Not mDicRiyosya.TryGetValue(FK_Riyosya, ret) Then
                ret = New cCashRiyosya
                If "" <> FK_Riyosya AndAlso 0 = mDicRiyosya.Count Then
                    For Each jo In mRiyosya
                        If jo IsNot Nothing AndAlso jo.PK_Key = FK_Riyosya Then
                            ret = jo
                            Exit For
                        End If
                    Next
                End If
            End If

            Return ret

        Catch ex As Exception
            Debug.Print("Cash 利用者が存在しない - " & FK_Riyosya)
        End Try

        Return EmptyCashRiyosya

    End Function

    ''' <summary>
    ''' Compares customer numbers ignoring case and surrounding spaces and returns a valid user at
    ''' once; an invalid user, the last one matched, is returned only when no valid one matches, and
    ''' EmptyCashRiyosya when nothing matches.
    ''' </summary>
    Public Function Get利用者情報_利用者基本_顧客番号(i顧客番号 As String) As cCashRiyosya
        Dim hit As cCashRiyosya = EmptyCashRiyosya

        For Each data As KeyValuePair(Of String, cCashRiyosya) In mDicRiyosya
			Dim riyosya = data.Value
			If Trim(UCase(riyosya.顧客番号)) = Trim(UCase(i顧客番号)) Then
                If riyosya.IsYuko Then
                    Return riyosya
                Else
                    hit = riyosya
                End If
            End If
        Next

        Return hit
    End Function
    ''' <summary>
    ''' Returns the PK of the first user whose certificate for siteiBi, or failing that for the
    ''' far-future date, carries both numbers; a null siteiBi means the far-future date as well, and
    ''' "" is returned when no user matches.
    ''' </summary>
    Public Function GetRiyosyaKeyByHihoNo(HokensyaNo As String, HihoNo As String, Optional siteiBi As Date = Nothing) As String
        Dim h As cCashHokensyo
        If mAdo.isNullDate(siteiBi) Then
            siteiBi = #12/31/2099#
        End If
        Dim i As Integer
        For i = 1 To UBound(mRiyosya)
            If mRiyosya(i) IsNot Nothing Then
                h = mRiyosya(i).GetHokensyoInf(siteiBi, False, "")
                If h Is Nothing Then
                    h = mRiyosya(i).GetHokensyoInf(#12/31/2099#, False, "")
                End If
                If Not h Is Nothing Then
                    If h.HokensyaNo = HokensyaNo And h.HihoNo = HihoNo Then
                        Return mRiyosya(i).PK_Key
                    End If
                End If
            End If
		Next

		Return ""
	End Function
	''' <summary>
	''' Rebuilds both holiday structures and raises mHolidayDate to the newest 最終更新日; the stamp is
	''' never lowered, and with no rows it is left unchanged.
	''' </summary>
	Public Sub Load祝祭日情報()
		Holiday = New cデータ_祝祭日
        Holiday.LoadData()

		mHoliday = cデータ_基本.MakeList(Of cデータ_登録_祝祭日)("M_登録情報_祝祭日", "[更新キー] Is Not Null", "[年月日]")
		If mHoliday Is Nothing OrElse UBound(mHoliday) < 0 Then Exit Sub
		For Each p In mHoliday
			If mHolidayDate < p.最終更新日 Then
				mHolidayDate = p.最終更新日
			End If
		Next
	End Sub

	''' <summary>
	''' Lookup by 課金コード; a miss gives a new empty object and goes to _Assert only when the cache is
	''' not empty and the key is not blank, with a condition on whether the key is numeric.
	''' </summary>
	Public Function Get保険外サービス情報(PK_Key As String) As cデータ_登録_保険外サービス
		Try
			Dim ret As cデータ_登録_保険外サービス = Nothing

            If "" = PK_Key OrElse Not mDicHokengaiService.TryGetValue(PK_Key, ret) Then
				ret = New cデータ_登録_保険外サービス
				If 0 < mDicHokengaiService.Count AndAlso "" <> PK_Key Then
					_Assert(fc.s文字関係.Is数値(PK_Key, True, True), "保険外サービスが見つかりません。 - " & PK_Key)
				End If
			End If

			Return ret

		Catch ex As Exception
			Debug.Print("Cash 保険外サービスが存在しない - " & PK_Key)
		End Try
		Return New cデータ_登録_保険外サービス

	End Function
	''' <summary>
	''' Linear scan by 更新キー, returning the 課金コード of the first match, or "" for a blank key or no
	''' match.
	''' </summary>
	Public Function Get保険外サービスコード_From更新キー(更新キー As String) As String
		Try
            If "" = 更新キー Then Return ""
            For Each p In mHokengaiService
                If (p IsNot Nothing) AndAlso p.更新キー = 更新キー Then
                    Return p.課金コード
                End If
            Next
        Catch ex As Exception
            Debug.Print("Cash 保険外サービスが存在しない - " & 更新キー)
        End Try

        Return ""
	End Function

    ''' <summary>
    ''' Same full-or-incremental scheme for non-insurance services, keyed by 課金コード, with 有効フラグ and
    ''' 名称カナ as the fields that force a re-sort; its stamp is mKakinJohoDate, the one ReloadCashData
    ''' compares with 課金情報_更新日.
    ''' </summary>
    Public Sub Load保険外サービス情報(Optional isComplete As Boolean = False, Optional updDate As Date = #12/31/1900#)
        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim adoObj As cAdo = fc.__キャッシュ読込み専用_AdoObj
        With adoObj

            If Not isCompleteLoadHokengaiService Then
                isComplete = True
                isCompleteLoadHokengaiService = True
            End If

            Dim sql As String
            If isComplete Then
                sql = mAdo.AdoMakeSqlWhere("", False) & " [課金コード] Is Not Null"
            Else
                sql = String.Format(" Where ([レコード更新情報] >= '{0}') Or ([レコード削除情報] > '{1}')", fc.d日付関係.西暦YMDHMS(updDate), fc.d日付関係.西暦YMDHMS(updDate))
            End If
            .GetRs(String.Format("Select * From [{0}] {1}", "M_登録情報_保険外サービス", sql))

            Dim isError As Boolean = False
            If isComplete Then
                isError = True
                Dim isError2 As Boolean = False
                i = 0
                ReDim mHokengaiService(0)
                While Not .EOF
                    If i = UBound(mHokengaiService) Then
                        ReDim Preserve mHokengaiService(i + 100)
                    End If
                    Dim dbKosinbi As Date = .GetDate("レコード更新情報")
                    If mKakinJohoDate < dbKosinbi Then
                        If fc.d日付関係.当日(False) < dbKosinbi Then
                            If Not isError2 Then
                                _Assert(False, "[保険外サービス情報]当日より未来の更新データが見つかりました。 - " & dbKosinbi)
                                isError2 = True
                            End If
                            mKakinJohoDate = fc.d日付関係.当日(False)
                        Else
                            mKakinJohoDate = dbKosinbi
                        End If
                    End If
                    mHokengaiService(i) = New cデータ_登録_保険外サービス
                    mHokengaiService(i).LoadData_Ado(adoObj)
                    i += 1

                    .MoveNext()
                End While
				ReDim Preserve mHokengaiService(i - 1)

				IsCash更新あり_課金情報 = en.キャッシュ更新状態.新規追加有り

				j = i

			Else
                Dim updKosinbi As Date
                Dim updKey As String = ""
                Dim pr As cProgress = New cProgress()
                Dim isOverCount As Boolean = False
                Dim maxCount As Integer
                While Not .EOF
                    updKosinbi = .GetDate("レコード更新情報")
                    If mKakinJohoDate < updKosinbi Then
                        mKakinJohoDate = updKosinbi
                    End If
                    updKey = .GetString("更新キー")
                    For i = 0 To UBound(mHokengaiService)
                        If mHokengaiService(i) Is Nothing Then Continue For

                        If updKey = mHokengaiService(i).更新キー Then
                            If .GetString("レコード削除情報") <> "" Then
                                isError = True
                                Debug.Print("保険外サービスCash: " & mHokengaiService(i).課金名称 & " を削除")
                                mHokengaiService(i) = Nothing
                                IsCash更新あり_課金情報 = en.キャッシュ更新状態.更新削除有り
                            Else
                                Debug.Print("保険外サービスCash: " & mHokengaiService(i).課金名称 & " を変更")
                                Dim opt As cデータ_登録_保険外サービス = New cデータ_登録_保険外サービス
                                opt.LoadData_Ado(adoObj)
                                If opt.有効フラグ <> mHokengaiService(i).有効フラグ OrElse
                                        opt.名称カナ <> mHokengaiService(i).名称カナ Then

                                    isError = True
                                    IsCash更新あり_課金情報 = en.キャッシュ更新状態.更新削除有り
                                Else
                                    IsCash更新あり_課金情報 = en.キャッシュ更新状態.更新あり
                                End If
                                mHokengaiService(i) = opt

                                mDicHokengaiService(opt.課金コード) = opt
                            End If
                            Exit For
                        End If
                    Next
                    If i > UBound(mHokengaiService) Then
                        If .GetString("レコード削除情報") = "" Then
                            isError = True
                            ReDim Preserve mHokengaiService(i)
                            mHokengaiService(i) = New cデータ_登録_保険外サービス
                            mHokengaiService(i).LoadData_Ado(adoObj)
                            Debug.Print("保険外サービスCash: " & mHokengaiService(i).課金名称 & " を追加")
                            IsCash更新あり_課金情報 = en.キャッシュ更新状態.更新削除有り
                        End If
                    End If
                    .MoveNext()
                    j += 1
                    If 50 < j AndAlso Not isOverCount Then
                        isOverCount = True
                        maxCount = UBound(mHokengaiService)
                        pr = New cProgress
                        pr.SetMax(maxCount)
                        pr.Show("準備中です...", True)
                    End If
                    If isOverCount Then
                        pr.SetMessage(j, "保険外サービスを更新中...(" & j & "/" & maxCount & ")")
                    End If
                End While
            End If

            If isError Then
                Array.Sort(mHokengaiService, New cCashComparer(Of cデータ_登録_保険外サービス)(en.ソート順.降順))

                mDicHokengaiService = New Dictionary(Of String, cデータ_登録_保険外サービス)
                For i = 0 To mHokengaiService.Length - 1
                    If mHokengaiService(i) Is Nothing Then Continue For

                    Dim keyPK_保険者 As String = mHokengaiService(i).課金コード
                    Try
                        mDicHokengaiService.Add(keyPK_保険者, mHokengaiService(i))
                    Catch ex As Exception
                        _Assert(False, "保険外サービスキャッシュ登録エラー(二重登録？) - " & mHokengaiService(i).課金コード & " " & mHokengaiService(i).課金名称 & vbCr & ex.Message)
                    End Try
                Next
            End If

            Debug.Print(Now & ": 保険外サービスキャッシュ End****** " & j & "件")
        End With
    End Sub

    ''' <summary>
    ''' Replaces the initial-value record, fills defaults and derives values from the office cache,
    ''' which is why ReloadCashData reloads it after an office change; a 介護経過記録読込み件数 of 0 or null
    ''' becomes 30.
    ''' </summary>
    Public Sub Load初期値情報()
        m初期値情報 = New cデータ_登録_初期値情報
        With m初期値情報
            .LoadDataキャッシュ専用()
            If 0 = mAdo.Null2Int(.介護経過記録読込み件数) Then
                .介護経過記録読込み件数 = 30
			End If

			' Each vital range is defaulted only when its lower limit is blank, and then both
			' limits are set, so a stored upper limit without a lower one is replaced by the
			' default pair.
			If "" = .バイタル_初期値_血圧_適正下限値 Then .バイタル_初期値_血圧_適正下限値 = "80" : .バイタル_初期値_血圧_適正上限値 = "110"
			If "" = .バイタル_初期値_呼吸_適正下限値 Then .バイタル_初期値_呼吸_適正下限値 = "20" : .バイタル_初期値_呼吸_適正上限値 = "40"
			If "" = .バイタル_初期値_酸素_適正下限値 Then .バイタル_初期値_酸素_適正下限値 = "96" : .バイタル_初期値_酸素_適正上限値 = "99"
			If "" = .バイタル_初期値_体温_適正下限値 Then .バイタル_初期値_体温_適正下限値 = "36.0" : .バイタル_初期値_体温_適正上限値 = "37.0"
			If "" = .バイタル_初期値_脈拍_適正下限値 Then .バイタル_初期値_脈拍_適正下限値 = "60" : .バイタル_初期値_脈拍_適正上限値 = "80"
			If "" = .バイタル_初期値_血圧低_適正下限値 Then .バイタル_初期値_血圧低_適正下限値 = "80" : .バイタル_初期値_血圧低_適正上限値 = "110"
			' Runs after the defaults so the derived values see the completed record; mSyokitiDate
			' then follows the record's own 最終更新日.
			.Set事業所情報から初期値情報の再設定()

			mSyokitiDate = .最終更新日
		End With
	End Sub

	''' <summary>
	''' Sets mJissekiJisyo to an empty array; while it is empty, the GetJissekiJisyo_* lookups below
	''' return their default values.
	''' </summary>
	Public Sub Load実績事象()
        ReDim mJissekiJisyo(-1)
	End Sub

	''' <summary>
	''' Returns the first value registered for the service type among entries whose TaisyoBi falls
	''' in the same era year and month as iYmd, compared through 和暦YM, or "" when none has one.
	''' </summary>
	Public Sub GetJissekiJisyo_Inf_43(iYmd As Date, iSyurui As Object, ByRef oService As String)
		Dim i As Integer
		oService = ""

		For i = 0 To mJissekiJisyo.Length - 1
            If fc.d日付関係.和暦YM(mJissekiJisyo(i).TaisyoBi, False) = fc.d日付関係.和暦YM(iYmd, False) Then
                If mJissekiJisyo(i).GetTaisyoService(iSyurui.ToString) <> "" Then
					oService = mJissekiJisyo(i).GetTaisyoService(iSyurui.ToString)
                    Exit For
                End If
            End If
		Next
	End Sub

	''' <summary>
	''' Same month matching for 訪問介護, with "1.なし" when no entry has a value.
	''' </summary>
	Public Function GetJissekiJisyo_Inf_11(iYmd As Date) As String
		Dim i As Integer
		Dim ret As String = "1.なし"

		For i = 0 To mJissekiJisyo.Length - 1
            If fc.d日付関係.和暦YM(mJissekiJisyo(i).TaisyoBi, False) = fc.d日付関係.和暦YM(iYmd, False) Then
				If mJissekiJisyo(i).GetTaisyoService(en.サービス種類43.訪問介護) <> "" Then
					ret = mJissekiJisyo(i).GetTaisyoService(en.サービス種類43.訪問介護)
					Exit For
				End If
			End If
		Next
        Return ret
    End Function
    Private Enum en事象_タイプ
        減算情報
        サービス提供体制強化情報
        中山間事業所情報
    End Enum

    ''' <summary>
    ''' Finds the first entry registered for the service type, preventive types being mapped to
    ''' their home-care counterparts first, whose range contains iYmd, and returns the value reqType
    ''' asks for. Without 対象終了日 the range runs from TaisyoBi to the end of that month; with one it
    ''' runs from the first of the end date's month to the end date, always up to 23:59:59. Example:
    ''' an end date on the 15th covers the 1st at 00:00 to the 15th at 23:59:59.
    ''' </summary>
    Private Function getJissekiJisyo_Inf_Sub(reqType As en事象_タイプ, iSyurui As Object, is年月指定 As Boolean, iYmd As Date, ByRef o返却_登録値 As String) As String
        Dim i As Integer
        Dim ikari_syurui As String
        o返却_登録値 = ""


        ikari_syurui = cV4_請求_基本.Get予防To居宅_サービス種類(iSyurui.ToString)

        Dim ret_なし As String = "1.なし"

        For i = 0 To mJissekiJisyo.Length - 1
            If mJissekiJisyo(i) Is Nothing Then Continue For
            If "" = mJissekiJisyo(i).GetTaisyoService(ikari_syurui) Then Continue For

            Dim TaisyoYomikaeSyuryoBi As Date = mJissekiJisyo(i).TaisyoBi
            Dim TaisyoYomikaeSyuryoBi_Max As Date = fc.d日付関係.月末_最終時間(TaisyoYomikaeSyuryoBi)

            ' With is年月指定 only entries that carry an end date are considered.
            If is年月指定 AndAlso mAdo.isNullDate(mJissekiJisyo(i).対象終了日) Then Continue For

            If Not mAdo.isNullDate(mJissekiJisyo(i).対象終了日) Then
                TaisyoYomikaeSyuryoBi = fc.d日付関係.月初(mJissekiJisyo(i).対象終了日)
                TaisyoYomikaeSyuryoBi_Max = (mJissekiJisyo(i).対象終了日)
            End If

            TaisyoYomikaeSyuryoBi_Max = DateJp.CDate(fc.d日付関係.西暦YMD(TaisyoYomikaeSyuryoBi_Max) & " 23:59:59")

            If TaisyoYomikaeSyuryoBi <= iYmd AndAlso iYmd <= TaisyoYomikaeSyuryoBi_Max Then
                If reqType = en事象_タイプ.減算情報 Then
                    o返却_登録値 = mJissekiJisyo(i).Jisyo
                    Return o返却_登録値
                ElseIf reqType = en事象_タイプ.サービス提供体制強化情報 Then
                    If "" = mJissekiJisyo(i).Getサービス提供体制強化(iSyurui.ToString) Then
                        Return "1.なし"
                    End If
                    o返却_登録値 = mJissekiJisyo(i).Getサービス提供体制強化(iSyurui.ToString)
                    Return o返却_登録値
                ElseIf reqType = en事象_タイプ.中山間事業所情報 Then
                    If "" = mJissekiJisyo(i).Get中山間事業所(iSyurui.ToString) Then
                        Return "1.なし"
                    End If
                    o返却_登録値 = mJissekiJisyo(i).Get中山間事業所(iSyurui.ToString)
                    Return o返却_登録値
                End If

            End If
        Next
        ' With nothing in range, サービス提供体制強化情報 gives "1.なし" and 中山間事業所情報 gives "1.非該当", though a
        ' matching entry with no value gives "1.なし"; 減算情報 gives "1.なし".
        If reqType = en事象_タイプ.サービス提供体制強化情報 Then
            Return "1.なし"
        ElseIf reqType = en事象_タイプ.中山間事業所情報 Then
            Return "1.非該当"
        End If
        Return ret_なし
    End Function

    Public Function GetJissekiJisyo_Inf_15_16_72(iSyurui As Object, is年月指定 As Boolean, iYmd As Date, Optional ByRef o返却値 As String = Nothing) As String
        Dim ret As String
        Dim settou As String = ""
        ret = getJissekiJisyo_Inf_Sub(en事象_タイプ.減算情報, iSyurui, is年月指定, iYmd, settou)
        ' o返却値 is written only when the caller passes a string that is not Nothing, since its
        ' default is Nothing; pass "" to receive the registered value.
        If o返却値 IsNot Nothing Then
            o返却値 = settou
        End If
        Return ret
    End Function

    Public Function GetJissekiJisyo_Inf_サービス提供体制強化(iSyurui As Object, is年月指定 As Boolean, iYmd As Date, Optional ByRef o返却値 As String = Nothing) As String
        Dim ret As String
        Dim settou As String = ""
        ret = getJissekiJisyo_Inf_Sub(en事象_タイプ.サービス提供体制強化情報, iSyurui, is年月指定, iYmd, settou)
        If o返却値 IsNot Nothing Then
            o返却値 = settou
        End If
        Return ret
    End Function
    Public Function GetJissekiJisyo_Inf_中山間事業所(iSyurui As Object, is年月指定 As Boolean, iYmd As Date, Optional ByRef o返却値 As String = Nothing) As String
        Dim ret As String
        Dim settou As String = ""
		ret = getJissekiJisyo_Inf_Sub(en事象_タイプ.中山間事業所情報, iSyurui, is年月指定, iYmd, settou)
		If o返却値 IsNot Nothing Then
			o返却値 = settou
		End If
		Return ret
    End Function

    ''' <summary>
    ''' Reads all banks, then all branches, each into an array grown by 100 slots and trimmed to the
    ''' rows read. Branches are read only when at least one bank exists, so with no banks SitenJoho
    ''' keeps whatever it held before. Each branch gets its own cCashBank holding the code and name
    ''' of the bank with the same FK_銀行コード, left blank when there is none.
    ''' </summary>
    Public Sub Load銀行情報()
        Dim adoObj As cAdo = fc.__キャッシュ読込み専用_AdoObj
        With adoObj
            .GetRs(String.Format(mAdo.AdoMakeSqlSelectAll("銀行マスタTBL", "", True), New Object() {}))
            If .EOF Then
                ReDim BankJoho(-1)
            Else
                ReDim BankJoho(100)
                Dim iCnt As Integer = 0
                If Not .EOF Then
                    While Not .EOF
                        BankJoho(iCnt) = New cCashBank
                        With BankJoho(iCnt)
                            .FK_銀行コード = adoObj.GetString("PK_銀行コード")
                            .銀行コード = adoObj.GetString("銀行コード")
                            .銀行名 = adoObj.GetString("銀行名")
                        End With


                        iCnt += 1
                        ' When the next index would pass UBound, 100 more slots are added; the
                        ' trim after the loop cuts back to iCnt - 1, the last stored row.
                        If iCnt > UBound(BankJoho) Then
                            ReDim Preserve BankJoho(iCnt + 100)
                        End If
                        .MoveNext()
                    End While
                    ReDim Preserve BankJoho(iCnt - 1)
                End If

                .GetRs(String.Format(mAdo.AdoMakeSqlSelectAll("支店マスタTBL", "", True), New Object() {}))
                If .EOF Then
                    ReDim SitenJoho(-1)
                Else
                    ReDim SitenJoho(100)
                    iCnt = 0
                    If Not .EOF Then
                        While Not .EOF
                            SitenJoho(iCnt) = New cCashSiten
                            With SitenJoho(iCnt)
                                .PK_支店コード = adoObj.GetString("PK_支店コード")
                                .支店コード = adoObj.GetString("支店コード")
                                .支店名 = adoObj.GetString("支店名")
                                .BankInf = New cCashBank
                                .BankInf.FK_銀行コード = adoObj.GetString("FK_銀行コード")
                                Dim oBank As cCashBank
                                For Each oBank In BankJoho
                                    ' Relies on BankJoho being filled just above; the first bank
                                    ' with the same FK supplies the code and name.
                                    If oBank.FK_銀行コード = .BankInf.FK_銀行コード Then
                                        .BankInf.銀行コード = oBank.銀行コード
                                        .BankInf.銀行名 = oBank.銀行名
                                        Exit For
                                    End If
                                Next
                            End With

                            iCnt += 1
                            If iCnt > UBound(SitenJoho) Then
                                ReDim Preserve SitenJoho(iCnt + 100)
                            End If
                            .MoveNext()
                        End While
                        ReDim Preserve SitenJoho(iCnt - 1)
                    End If
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' FK "0000" is the cash entry 現金 and is never looked up; a blank FK leaves both outputs "",
    ''' and otherwise the first bank with that FK supplies code and name.
    ''' </summary>
    Public Sub GetBank_Mei(iFK_BankCode As String, ByRef oBankCode As String, ByRef oBankMei As String)
        oBankCode = ""
        oBankMei = ""
        If iFK_BankCode = "" Then
        ElseIf iFK_BankCode = "0000" Then
            oBankCode = "0000"
            oBankMei = "現金"
        Else
            Dim oBank As cCashBank
            For Each oBank In BankJoho
                If oBank.FK_銀行コード = iFK_BankCode Then
                    oBankCode = oBank.銀行コード
                    oBankMei = oBank.銀行名
                    Exit For
                End If
            Next
        End If
    End Sub

    Public Sub GetBank_Mei_ByBankCode(iBankCode As String, ByRef oBankMei As String)
        oBankMei = ""
        If iBankCode = "" Then
        ElseIf iBankCode = "0000" Then
            oBankMei = "現金"
        Else
            Dim oBank As cCashBank
            For Each oBank In BankJoho
                If oBank.銀行コード = iBankCode Then
                    oBankMei = oBank.銀行名
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Cash returns 現金 with branch code 000; a blank branch PK falls back to the bank name alone
    ''' through GetBank_Mei; otherwise the branch is found by PK and the bank name comes from the
    ''' copy stored with it at load time.
    ''' </summary>
    Public Sub GetBankSiten_Mei(iFK_BankCode As String, iPK_SitenCode As String, ByRef oBankMei As String, ByRef oSitenMei As String, ByRef oSitenCode As String)
        oBankMei = ""
        oSitenMei = ""
        oSitenCode = ""

        If iFK_BankCode = "0000" Then
            oBankMei = "現金"
            oSitenCode = "000"
        Else
            If iPK_SitenCode = "" Then
                Dim dmp As String = ""
                GetBank_Mei(iFK_BankCode, dmp, oBankMei)
            Else
                Dim oSiten As cCashSiten
                For Each oSiten In SitenJoho
                    If oSiten.PK_支店コード = iPK_SitenCode Then
                        oBankMei = oSiten.BankInf.銀行名
                        oSitenMei = oSiten.支店名
                        oSitenCode = oSiten.支店コード
                        Exit For
                    End If
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Matches the branch by 支店コード across all banks: iFK_BankCode is only checked for 0000, so the
    ''' first branch with that code wins even when it belongs to another bank. A blank branch code
    ''' returns empty outputs, even for cash.
    ''' </summary>
    Public Sub GetBankSiten_MeiBySitenCode(iFK_BankCode As String, iSitenCode As String, ByRef oBankCode As String, ByRef oBankMei As String, ByRef oSitenMei As String)
        oBankCode = ""
        oBankMei = ""
        oSitenMei = ""
        If iSitenCode = "" Then
        ElseIf iFK_BankCode = "0000" Then
            oBankCode = "0000"
            oBankMei = "現金"
        Else
            Dim oSiten As cCashSiten
            For Each oSiten In SitenJoho
                If oSiten.支店コード = iSitenCode Then
                    oBankCode = oSiten.BankInf.銀行コード
                    oBankMei = oSiten.BankInf.銀行名
                    oSitenMei = oSiten.支店名
                    Exit For
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Sets 利用者_基本_更新日 to one second before adoObj.GetObjDate(False), so the next ReloadCashData
    ''' pass sees a newer stamp. It then saves the user's M_利用者_個人 row again with its key unchanged
    ''' and restarts the main form's refresh timer.
    ''' </summary>
    Public Sub Update管理情報_利用者基本(adoObj As cAdo, PK_Key As String)
        adoObj.GetRs_Update("K_管理情報", "")
        adoObj.SetDate("利用者_基本_更新日",
                       DateAdd(DateInterval.Second, -1, adoObj.GetObjDate(False)))
        adoObj.Update()


        adoObj.GetRs_Update("M_利用者_個人", String.Format("[PK_利用者] = '{0}'", Replace(PK_Key, "'", "''")))
        If Not adoObj.EOF Then
            adoObj.SetString("PK_利用者", PK_Key)

			adoObj.Update()
		End If
		Run.メインフレームForm.RefreshTimer() '#別の画面(利用者登録)を新規登録して、一覧も新規登録済み情報に更新するとタイマーでfalseにされる
	End Sub
	''' <summary>
	''' Each of these routines stamps one K_管理情報 column one second before adoObj.GetObjDate(False)
	''' and restarts the main form's timer; the column has to be the one ReloadCashData reads for
	''' that category, such as 職員情報_更新日 for staff.
	''' </summary>
	Public Sub Update管理情報_職員情報(adoObj As cAdo)
        adoObj.GetRs_Update("K_管理情報", "")
        adoObj.SetDate("職員情報_更新日",
                       DateAdd(DateInterval.Second, -1, adoObj.GetObjDate(False)))
        adoObj.Update()

		Run.メインフレームForm.RefreshTimer() '#別の画面(職員登録)を新規登録して、一覧も新規登録済み情報に更新するとタイマーでfalseにされる

	End Sub
    Public Sub Update管理情報_事業所情報(adoObj As cAdo)
        adoObj.GetRs_Update("K_管理情報", "")
        adoObj.SetDate("サービス事業所情報_更新日",
                       DateAdd(DateInterval.Second, -1, adoObj.GetObjDate(False)))
        adoObj.Update()

		Run.メインフレームForm.RefreshTimer() '#別の画面(事業所登録)を新規登録して、一覧も新規登録済み情報に更新するとタイマーでfalseにされる

	End Sub
	Public Sub Update管理情報_保険者情報(adoObj As cAdo)
        adoObj.GetRs_Update("K_管理情報", "")
        adoObj.SetDate("保険者情報_更新日",
                       DateAdd(DateInterval.Second, -1, adoObj.GetObjDate(False)))
        adoObj.Update()

		Run.メインフレームForm.RefreshTimer() '#別の画面(保険者登録)を新規登録して、一覧も新規登録済み情報に更新するとタイマーでfalseにされる

	End Sub

	Public Sub Update管理情報_自社情報(adoObj As cAdo)
        adoObj.GetRs_Update("K_管理情報", "")
        adoObj.SetDate("自社情報_更新日",
                       DateAdd(DateInterval.Second, -1, adoObj.GetObjDate(False)))
        adoObj.Update()

		Run.メインフレームForm.RefreshTimer()

	End Sub
    ''' <summary>
    ''' A newer 実績事象_更新日 makes ReloadCashData call Load実績事象.
    ''' </summary>
    Public Sub Update管理情報_実績事象(adoObj As cAdo)

        adoObj.GetRs_Update("K_管理情報", "")
        adoObj.SetDate("実績事象_更新日",
                       DateAdd(DateInterval.Second, -1, adoObj.GetObjDate(False)))

        adoObj.Update()

		Run.メインフレームForm.RefreshTimer() '#別の画面(実績事象登録)を新規登録して、一覧も新規登録済み情報に更新するとタイマーでfalseにされる

	End Sub
	Public Sub Update管理情報_祝祭日情報(adoObj As cAdo)
        adoObj.GetRs_Update("K_管理情報", "")
        adoObj.SetDate("祝祭日_更新日",
                       DateAdd(DateInterval.Second, -1, adoObj.GetObjDate(False)))
        adoObj.Update()
		Run.メインフレームForm.RefreshTimer() '#別の画面(祝祭日情報登録)を新規登録して、一覧も新規登録済み情報に更新するとタイマーでfalseにされる

	End Sub
	Public Sub Update管理情報_初期値情報(adoObj As cAdo)
        adoObj.GetRs_Update("K_管理情報", "")
        adoObj.SetDate("初期値情報_更新日",
                       DateAdd(DateInterval.Second, -1, adoObj.GetObjDate(False)))
        adoObj.Update()


		Run.メインフレームForm.RefreshTimer() '#別の画面(初期値登録)を新規登録して、一覧も新規登録済み情報に更新するとタイマーでfalseにされる
	End Sub
	Public Sub Update管理情報_課金情報(adoObj As cAdo)
        adoObj.GetRs_Update("K_管理情報", "")
        adoObj.SetDate("課金情報_更新日",
                       DateAdd(DateInterval.Second, -1, adoObj.GetObjDate(False)))
        adoObj.Update()

		Run.メインフレームForm.RefreshTimer() '#別の画面(保険外サービス登録)を新規登録して、一覧も新規登録済み情報に更新するとタイマーでfalseにされる

	End Sub

    ''' <summary>
    ''' Written the same way as the other stamps; ReloadCashData itself does not compare this
    ''' column.
    ''' </summary>
    Public Sub Update管理情報_連絡メール_グループ(adoObj As cAdo)

        adoObj.GetRs_Update("K_管理情報", "")
        adoObj.SetDate("連絡メール_グループ_更新日",
                       DateAdd(DateInterval.Second, -1, adoObj.GetObjDate(False)))
        adoObj.Update()

        Run.メインフレームForm.RefreshTimer()

    End Sub

    ''' <summary>
    ''' Written the same way as the other stamps; ReloadCashData itself does not compare this
    ''' column.
    ''' </summary>
    Public Sub Update管理情報_有料サービス情報(adoObj As cAdo)
        adoObj.GetRs_Update("K_管理情報", "")
        adoObj.SetDate("有料サービス情報_更新日",
                       DateAdd(DateInterval.Second, -1, adoObj.GetObjDate(False)))
        adoObj.Update()

		Run.メインフレームForm.RefreshTimer()
	End Sub


End Module
