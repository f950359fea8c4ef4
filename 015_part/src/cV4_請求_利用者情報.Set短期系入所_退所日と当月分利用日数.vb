' Works out short-stay (短期系) admission and discharge dates and consecutive-use day counts for one
' user's billing month. Set短期系入所_退所日と当月分利用日数 first fills a per-day table from the monthly
' provision rows. It then walks that table backward and forward from the first used day. A run
' ends where the insurer_insured number or the first three characters of the care level change.
' The run after a mid-month certificate change is traced separately. Set短期系_入退所日 derives a stay
' window from reservation data, using a day array centred on the month's first day; the remaining
' helpers count in-facility days, find a monthly row by key and check that a schedule's care level
' stays the same all month.
Imports FCLib
Imports FCLib.DateJp
Imports FCLib.fc.d日付関係
Imports FCLib.fc.c曜日基本関係
Imports FCLib.fc.capsule

Partial Public Class cV4_請求_利用者情報
    Implements I利用者請求書_データ

#Region "請求情報"
    '■■■--- 請求情報 Start ---■■■
    '■■■--- 請求情報 End ---■■■
#End Region


#Region "短期系_連続利用日数■■■--- Start ---■■■"


    ''' <summary>
    ''' Stay window taken from reservation data by Set短期系_入退所日; the discharge date is Nothing when
    ''' the run ends after the billing month.
    ''' </summary>
    Public 短期系_入所年月日 As Date
    Public 短期系_退所年月日 As Date
    Public 短期系_入所前の状況 As String

    ''' <summary>
    ''' Run that starts on or after the mid-month change day, traced against the insurance info of
    ''' its first used day.
    ''' </summary>
    Public 短期系_実_入所年月日_後半の被保険者証情報 As Date
    Public 短期系_実_退所年月日_後半の被保険者証情報 As Date


    ''' <summary>
    ''' Actual run found in 短期系_利用日付Tbl; Nothing when no run is found, and the discharge is Nothing
    ''' when the run goes past month end.
    ''' </summary>
    Public 短期系_実_入所年月日 As Date
    Public 短期系_実_退所年月日 As Date

    ''' <summary>
    ''' Includes days before the month when day 1 of the month is used.
    ''' </summary>
    Public 短期系_連続利用日数 As Integer
    ''' <summary>
    ''' One string per day; index 短期系_当月1日_Idx is day 1 of the billing month and lower indices are
    ''' earlier days. An entry longer than two characters is a used day carrying insurance and
    ''' care-level info. "X" (over-30-day flag) and "" are both too short, so they count as unused.
    ''' </summary>
    Public 短期系_利用日付Tbl() As String
    Public 短期系_当月1日_Idx As Integer


    ''' <summary>
    ''' Fills the current month's slots of the day table, then derives the actual run, its length
    ''' and the latter-half run. The result depends on the plan-or-actual choice passed in, which
    ''' decides which day values are read.
    ''' </summary>
    Public Sub Set短期系入所_退所日と当月分利用日数(iプランまたは実績 As en.プランまたは実績)
        Dim mis As cCashRiyosya = mCashManager.Get利用者情報(FK_利用者)
        Dim hk As cCashHokensyo = Nothing
        Dim yokaigodo As String = ""
        Dim Hokensya_Hihoban As String = ""


        ' Reset so that a repeated call starts from zero and Nothing.
        Me.短期系_連続利用日数 = 0
        短期系_実_入所年月日 = Nothing
        短期系_実_退所年月日 = Nothing

        Dim iDEnd As Integer

        Dim 月初_日付D As Date = 月初(請求年月_月初)
        Dim 月末_日付Int As Integer = 日付D_Int(請求年月_月末)

        ' Only the current month's slots are cleared; earlier-day entries are kept because the
        ' backward walk reads them.
        For ID As Integer = 1 To 月末_日付Int
            短期系_利用日付Tbl(短期系_当月1日_Idx + ID - 1) = ""
        Next

        For Each sc As cV4_提供票_月間DB_データ In Me.DB提供票_月間_リスト
            If sc.Is短期系 = False Then Continue For

            For 日Int As Integer = 1 To 月末_日付Int
                Dim cDateT As Date = 西暦YMD_Date日指定(月初_日付D, 日Int)
                ' With a mid-month certificate change, days outside the current certificate's
                ' validity stay blank, so any run stops there.
                If Is月途中で被保険者証の変更あり Then
                    If 保険証情報.認定有効期間_開始 > cDateT OrElse cDateT > 保険証情報.認定有効期間_終了 Then
                        Continue For
                    End If
                End If

                ' A positive Get日付 means the row has use on that day.
                If 0 < sc.Get日付(iプランまたは実績, 日Int, "") Then
                    hk = mis.GetHokensyoInf(西暦YMD_Date日指定(請求年月_月初, 日Int), True, "")
                    If sc.Is加減算M_短期系_30日超え Then
                        短期系_利用日付Tbl(短期系_当月1日_Idx + 日Int - 1) = "X"
                    Else
                        短期系_利用日付Tbl(短期系_当月1日_Idx + 日Int - 1) = make被保険者証_保険者番号_要介護度情報(hk)
                    End If
                End If
            Next
        Next

        yokaigodo = ""
        Hokensya_Hihoban = ""

        Dim 月前_日付D As Date = 翌月または前月(月初_日付D, -2)
        Dim 月次_日付D As Date = 翌月または前月(月初_日付D, 2)


        Me.短期系_連続利用日数 = 0
        iDEnd = 短期系_当月1日_Idx + 月末_日付Int - 1
        ' Day 1 is used, so the run may reach back into the previous month.
        If 2 < Len(短期系_利用日付Tbl(短期系_当月1日_Idx)) Then 'day1
            Dim day1 As String = 短期系_利用日付Tbl(短期系_当月1日_Idx)
            hk = mis.GetHokensyoInf(月初_日付D, True, "")
            yokaigodo = hk.Yokaigodo
            Hokensya_Hihoban = hk.HokensyaNo & "_" & hk.HihoNo

            短期系_実_入所年月日 = 請求年月_月初

            Dim iDate As Date = 請求年月_月初

            ' Each earlier day that is used and has the same insurer_insured number and care-level
            ' prefix as day 1 adds one and moves the admission back. Example: the last three days
            ' of the previous month are used under the same insurance, giving a count of 3 and an
            ' admission three days before the month start.
            For ID As Integer = 短期系_当月1日_Idx - 1 To 0 Step -1
                If 2 >= Len(短期系_利用日付Tbl(ID)) Then
                    Exit For
                End If

                iDate = 翌日または前日(iDate, -1)
                hk = mis.GetHokensyoInf(iDate, True, "")
                If Mid(hk.Yokaigodo, 1, 3) <> Mid(yokaigodo, 1, 3) OrElse _
                        hk.HokensyaNo & "_" & hk.HihoNo <> Hokensya_Hihoban Then
                    Exit For
                End If

                Me.短期系_連続利用日数 += 1
                短期系_実_入所年月日 = iDate
            Next

            Dim iLast As Integer = 1
            Dim iDate_Chase As Date = 月初_日付D

            ' A day counts only if it is used and its entry equals the previous day's. The
            ' discharge is set before iDate_Chase advances, so it ends on the last counted day.
            For ID As Integer = 短期系_当月1日_Idx To 短期系_利用日付Tbl.Length - 1
                If 2 >= Len(短期系_利用日付Tbl(ID)) Then
                    Exit For
                End If

                If ID = 短期系_当月1日_Idx Then
                ElseIf 短期系_利用日付Tbl(ID - 1) <> 短期系_利用日付Tbl(ID) Then
                    Exit For
                End If

                Me.短期系_連続利用日数 += 1
                短期系_実_退所年月日 = iDate_Chase

                ' Looks at the day after the counted one; if that day's insurance differs, the run
                ' ends at the counted day.
                iDate_Chase = 翌日または前日(iDate_Chase, 1)
                hk = mis.GetHokensyoInf(iDate_Chase, True, "")
                If Mid(hk.Yokaigodo, 1, 3) <> Mid(yokaigodo, 1, 3) OrElse _
                        hk.HokensyaNo & "_" & hk.HihoNo <> Hokensya_Hihoban Then
                    Exit For
                End If
            Next

            ' A run past month end has no discharge within this month.
            If 短期系_実_退所年月日 > Me.請求年月_月末 Then 短期系_実_退所年月日 = Nothing

        Else
            'day1でない場合
            Dim day1 As String = ""
            短期系_実_入所年月日 = Nothing
            Dim iDate As Date = 月初_日付D
            ' The first used day sets the admission and becomes the insurance baseline. Each used
            ' day moves the discharge forward, and the first unused day after that ends the scan.
            For ID As Integer = 短期系_当月1日_Idx To 短期系_利用日付Tbl.Length - 1
                If 2 < Len(短期系_利用日付Tbl(ID)) Then
                    day1 = 短期系_利用日付Tbl(ID)

                    Me.短期系_連続利用日数 += 1
                    If isNullDate(短期系_実_入所年月日) Then
                        短期系_実_入所年月日 = iDate
                    End If

                    短期系_実_退所年月日 = iDate
                    If "" = yokaigodo Then
                        hk = mis.GetHokensyoInf(iDate, True, "")
                        yokaigodo = hk.Yokaigodo
                        Hokensya_Hihoban = hk.HokensyaNo & "_" & hk.HihoNo
                    End If
                Else
                    If Not isNullDate(短期系_実_入所年月日) Then
                        Exit For
                    End If
                End If

                iDate = 翌日または前日(iDate, 1)
                ' Compares the next day with the baseline; before any used day is found the
                ' baseline is empty, so nothing is compared.
                hk = mis.GetHokensyoInf(iDate, True, "")
                If "" <> yokaigodo Then
                    If Mid(hk.Yokaigodo, 1, 3) <> Mid(yokaigodo, 1, 3) OrElse hk.HokensyaNo & "_" & hk.HihoNo <> Hokensya_Hihoban Then
                        Exit For
                    End If
                End If

            Next
            If 短期系_実_退所年月日 > Me.請求年月_月末 Then 短期系_実_退所年月日 = Nothing
        End If
        ' A certificate that starts inside the billing month on day 2 or later marks that day as
        ' the change day.
        If 西暦YM_Int(月初_日付D) = 西暦YM_Int(保険証情報.認定有効期間_開始) AndAlso 2 <= 日付D_Int(保険証情報.認定有効期間_開始) Then
            保険証情報.月途中_変更日 = 日付D_Int(保険証情報.認定有効期間_開始)
        End If

        If 0 < 保険証情報.月途中_変更日 Then
            Dim iDt_白黒塗り後半の担当者交代日 As Date = 西暦YMD_Date日指定(月初_日付D, 保険証情報.月途中_変更日)
            Dim iDiff As Integer = DateDiff(DateInterval.Day, 月初_日付D, iDt_白黒塗り後半の担当者交代日)
            Dim ID As Integer = 0
            ' Finds the first used day on or after the change day; that date's insurance info
            ' becomes the latter-half baseline.
            For ID = 短期系_当月1日_Idx + iDiff To 短期系_利用日付Tbl.Length - 1
                If 2 < Len(短期系_利用日付Tbl(ID)) Then
                    hk = mis.GetHokensyoInf(iDt_白黒塗り後半の担当者交代日, True, "")
                    yokaigodo = hk.Yokaigodo
                    Hokensya_Hihoban = hk.HokensyaNo & "_" & hk.HihoNo
                    Exit For
                End If
                iDt_白黒塗り後半の担当者交代日 = 翌日または前日(iDt_白黒塗り後半の担当者交代日, 1)
            Next
            ' When the search finds nothing, VB leaves ID at Length after the loop, so this test
            ' fails and the latter-half dates are left as they were.
            If ID < 短期系_利用日付Tbl.Length Then
                短期系_実_入所年月日_後半の被保険者証情報 = iDt_白黒塗り後半の担当者交代日
                Dim iDt_Chase As Date = iDt_白黒塗り後半の担当者交代日
                短期系_実_退所年月日_後半の被保険者証情報 = iDt_Chase
                ' The first pass compares the baseline date with itself, so at least that day is
                ' recorded as the discharge.
                For IDL As Integer = ID To 短期系_利用日付Tbl.Length - 1
                    If 2 >= Len(短期系_利用日付Tbl(IDL)) Then
                        Exit For
                    End If
                    hk = mis.GetHokensyoInf(iDt_Chase, True, "")
                    If Mid(hk.Yokaigodo, 1, 3) <> Mid(yokaigodo, 1, 3) OrElse _
                            hk.HokensyaNo & "_" & hk.HihoNo <> Hokensya_Hihoban Then
                        Exit For
                    End If
                    短期系_実_退所年月日_後半の被保険者証情報 = iDt_Chase
                    iDt_Chase = 翌日または前日(iDt_Chase, 1)
                Next

            End If
            If 請求年月_月末 < 短期系_実_退所年月日_後半の被保険者証情報 Then
                短期系_実_退所年月日_後半の被保険者証情報 = Nothing
            Else
                ' On a mid-month switch between 居宅 and 予防, an earlier latter-half discharge
                ' replaces the overall discharge.
                If (保険証情報.Is月途中_居宅_予防 OrElse 保険証情報.Is月途中_予防_居宅) AndAlso _
                   Not isNullDate(短期系_実_退所年月日_後半の被保険者証情報) AndAlso _
                        短期系_実_退所年月日_後半の被保険者証情報 < 短期系_実_退所年月日 Then
                    短期系_実_退所年月日 = 短期系_実_退所年月日_後半の被保険者証情報
                End If
            End If
        End If

    End Sub
#End Region

#Region "短期系 当月分利用日数■■■--- Start ---■■■"

    ''' <summary>
    ''' Counts days from the start day to the end day (day numbers in the billing month), split into
    ''' short-stay and other reservations. The 32-element arrays let the day number index them
    ''' directly, and index 0 is never set. Each day goes to the first reservation whose period
    ''' fully contains it, so it is counted at most once.
    ''' </summary>
    Private Sub s_count在所日数_ショートステイと入所(ByVal i区分変更か証変の開始日 As Integer, ByVal i区分変更か証変の終了日 As Integer)
        Me.在所日数_ショートステイ = 0
        Me.在所日数_入所 = 0
        Me.在所日_ショートステイList = New Boolean(31) {}
        Me.在所日_入所List = New Boolean(31) {}

        For 日付Int As Integer = i区分変更か証変の開始日 To i区分変更か証変の終了日
            For ID As Integer = 0 To Me.DB予約情報_リスト.Count - 1
                Dim [cDate] As Date = 西暦YMD_Date日指定(Me.請求年月_月初, 日付Int)
                Dim bIs検索完了 As Boolean = False

                If Is期間の中に完全に含まれる(Me.DB予約情報_リスト(ID).開始日, Me.DB予約情報_リスト(ID).終了日, [cDate], [cDate]) Then

                    If Me.DB予約情報_リスト(ID)._pIs利用はショートステイ Then
                        Me.在所日_ショートステイList(日付Int) = True
                        Me.在所日数_ショートステイ += 1

                    Else
                        Me.在所日_入所List(日付Int) = True
                        Me.在所日数_入所 += 1

                    End If

                    bIs検索完了 = True
                    Exit For
                End If

                If bIs検索完了 Then
                    Exit For
                End If

            Next
        Next
    End Sub


    Public 短期系日数_当月初からの連続利用日数 As Integer
    Public 短期系日数_当月初からのサービス種類 As String
    Public 短期系日数_当月の利用日数 As Integer

    Public Sub Set短期系_入退所日(ByVal i月間DBリスト As List(Of cV4_提供票_月間DB_データ))

        Dim bIs短期系あり As Boolean = False

        For Each db1 As cV4_提供票_月間DB_データ In i月間DBリスト
            With db1
                ' Service types 21, 22, 24, 25, "2A" and "2B" are treated as short-stay types. One
                ' such row whose office equals the authorised own office for that type is enough
                ' to continue.
                If 21 = .intサービス種類 OrElse _
                        24 = .intサービス種類 OrElse _
                        22 = .intサービス種類 OrElse _
                        25 = .intサービス種類 OrElse _
                        "2A" = .strサービス種類 OrElse _
                        "2B" = .strサービス種類 Then

                    If mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(.strサービス種類) = .FK_事業所 Then
                        bIs短期系あり = True
                        Exit For
                    End If
                End If
            End With
        Next

        ' With no qualifying row, the previous admission and discharge values are left untouched.
        If bIs短期系あり = False Then Exit Sub


        Dim iID月間DBリスト As Integer


        Me.短期系_入所年月日 = Nothing
        Me.短期系_退所年月日 = Nothing
        Me.短期系_入所前の状況 = Me.入所前の状況


        Dim R() As Boolean
        Dim iStart As Date
        Dim iStartID As Integer

        For iID月間DBリスト = 0 To Me.DB予約情報_リスト.Count - 1
            With Me.DB予約情報_リスト(iID月間DBリスト)
                ' A reservation qualifies if it starts in the month, ends in the month, or spans
                ' the month's first day.
                If (.開始日 >= 請求年月_月初 AndAlso .開始日 <= 請求年月_月末) OrElse _
                (.終了日 >= 請求年月_月初 AndAlso .終了日 <= 請求年月_月末) Then '月間DB内である。
                Else
                    If .開始日 <= 請求年月_月初 AndAlso .終了日 >= 請求年月_月初 Then
                        'OK　請求月より前から月を超えて
                    Else
                        Continue For
                    End If
                End If

                If 0 = InStr(.利用形態, "ショート") Then Continue For

                ' R(31) is the month's first day, so a day's index is 31 plus its offset in days.
                ' Only offsets from -30 to 32 are marked, and every short-stay entry in
                ' DB施設部屋情報_全データ_短期系入所日付用 contributes, not just this reservation.
                ReDim R(80)
                iStart = 請求年月_月初
                iStartID = 31
                For Each D2 As cデータ_予約情報 In DB施設部屋情報_全データ_短期系入所日付用
                    With D2
                        If 0 = InStr(.利用形態, "ショート") Then Continue For

                        Dim cIdt As Date = .開始日

                        While cIdt <= .終了日
                            If -30 <= DateDiff(DateInterval.Day, iStart, cIdt) AndAlso _
                                    DateDiff(DateInterval.Day, iStart, cIdt) <= 32 Then
                                R(iStartID + DateDiff(DateInterval.Day, iStart, cIdt)) = True
                            End If
                            cIdt = 翌日または前日(cIdt, 1)
                        End While

                    End With
                Next

                Dim IS前期間 As Date = iStart
                Dim IS後期間 As Date = iStart
                Dim ID日数前 As Integer = 0
                Dim ID日数 As Integer = 0

                ' When the month starts inside a stay, the code walks back at most to index 1 (30
                ' days) to find the start. It then walks forward at most 31 days to find the end.
                If R(iStartID) Then
                    For ID As Integer = iStartID - 1 To 1 Step -1
                        If Not R(ID) Then
                            Exit For
                        End If
                        IS前期間 = 翌日または前日(IS前期間, -1)
                        ID日数前 -= 1
                    Next

                    For ID As Integer = iStartID + 1 To iStartID + 31
                        If Not R(ID) Then
                            Exit For
                        End If
                        IS後期間 = 翌日または前日(IS後期間, 1)
                        ID日数 += 1
                    Next

                Else
                    ' Otherwise it scans up to 30 days for the first stay day. Example: first stay
                    ' on day 5 is index 35, giving ID日数前 4 and IS前期間 the 5th; the run then extends
                    ' forward from index 36.
                    For ID As Integer = iStartID To iStartID + 30 - 1
                        If R(ID) Then
                            Exit For
                        End If
                        IS前期間 = 翌日または前日(IS前期間, 1)
                        ID日数前 += 1
                    Next
                    IS後期間 = IS前期間
                    ID日数 = ID日数前 + 1

                    For ID As Integer = iStartID + ID日数前 + 1 To iStartID + 31
                        If Not R(ID) Then
                            Exit For
                        End If

                        IS後期間 = 翌日または前日(IS後期間, 1)
                        ID日数 += 1
                    Next
                End If


                If isNullDate(Me.短期系_入所年月日) Then Me.短期系_入所年月日 = IS前期間


                If 請求年月_月末 < IS後期間 Then
                    Me.短期系_退所年月日 = Nothing
                Else
                    Me.短期系_退所年月日 = IS後期間

                End If

                ' With a mid-month certificate change, the window is clamped to this object's
                ' 入所年月日 and 退所年月日 when those are set.
                If Is月途中で被保険者証の変更あり Then
                    If isNullDate(Me.入所年月日) = False Then
                        If Me.短期系_入所年月日 < Me.入所年月日 Then
                            Me.短期系_入所年月日 = Me.入所年月日
                        End If
                    End If
                    If isNullDate(Me.退所年月日) = False Then
                        If Me.短期系_退所年月日 > Me.退所年月日 Then
                            Me.短期系_退所年月日 = Me.退所年月日
                        End If
                    End If
                End If

                ' Only the first qualifying short-stay reservation decides the dates.
                Exit For

            End With
        Next

    End Sub
#End Region

    Public Sub Clearスケジュール情報()
        短期系日数_当月初からのサービス種類 = ""
        短期系日数_当月初からの連続利用日数 = 0
        短期系日数_当月の利用日数 = 0
    End Sub

    ''' <summary>
    ''' Linear search that returns the first row with an equal 更新キー, or Nothing.
    ''' </summary>
    Public Shared Function Find提供票_月間DB_データ(ByVal i更新キー As String, ByVal iDBスケジュールリスト As List(Of cV4_提供票_月間DB_データ)) As cV4_提供票_月間DB_データ
        For Each db As cV4_提供票_月間DB_データ In iDBスケジュールリスト
            If i更新キー = db.更新キー Then Return db
        Next

        Return Nothing
    End Function


    ''' <summary>
    ''' Returns False as soon as a day's care level in 保険証情報.要介護リスト differs from the month's first
    ''' value, and True otherwise. The start and end times it computes are not kept.
    ''' </summary>
    Public Function 週月展開によるリスト作成(ByVal iスケジュールObj As c週間DB_データ) As Boolean
        Dim iサービス種類 As Integer = ToInt(iスケジュールObj.対象_サービス種類, False)
        Dim 更新キー As String = iスケジュールObj.更新キー
        Dim FK_事業所 As String = iスケジュールObj.対象_FK_サービス事業者
        Dim cJigyosyoObj As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(FK_事業所)

        Dim 開始 As Date
        Dim 終了 As Date
        Dim iサービスコード As String = iスケジュールObj.対象_サービスコード
        Dim iYoubi_Index As Integer = 0
        Dim iEnd_Day As Integer = 日付D_Int(月末(Me.請求年月_月初))
        Dim iNen As Integer = Year(請求年月_月初)
        Dim iGatu As Integer = Month(請求年月_月初)
        Dim iカスタムスケジュール要介護度 As String = ""

        For I2day As Integer = 1 To iEnd_Day   'スケジュール情報から
            Dim iDt1 As Date
            Dim iHM As String
            Dim ikashHM As String
            If isNullDate(開始) Then

                iDt1 = DateSerial(iNen, iGatu, I2day)
                iHM = 時間HM(開始, False)
                iYoubi_Index = 曜日_Index(iDt1, False)

                ikashHM = 時間HM(終了, False)

                ' Mid is 1-based, so this matches when 曜日_Index gives the weekday's position in
                ' "月火水木金土日".
                If Mid(iスケジュールObj.対象_曜日, 1, 1) = Mid("月火水木金土日", iYoubi_Index, 1) Then
                    開始 = DateJp.CDate(西暦YMD(iDt1) & " " & iHM)
                    ' When the start time string sorts after the end time string, the stay is
                    ' treated as overnight and the end goes on the next day.
                    If iHM > ikashHM Then
                        iDt1 = DateSerial(iNen, iGatu, I2day + 1)
                        終了 = DateJp.CDate(西暦YMD(iDt1) & " " & ikashHM)
                    End If
                End If

            End If

            ' The first day's care level becomes the value every later day is compared against.
            If iカスタムスケジュール要介護度 = "" Then
                iカスタムスケジュール要介護度 = Me.保険証情報.要介護リスト(I2day)
            Else
                If iカスタムスケジュール要介護度 <> Me.保険証情報.要介護リスト(I2day) Then

                    Return False
                End If
            End If
        Next

        Dim 計画_実績 As cV4_請求_基本 = Nothing

        Return True
    End Function


    Public DB提供票_月間_リスト As List(Of cV4_提供票_月間DB_データ)
    Public DB予約情報_リスト As List(Of cデータ_予約情報)
    Public DB施設部屋情報_全データ_短期系入所日付用 As List(Of cデータ_予約情報)

    ''' <summary>
    ''' Indexed by day number of the billing month and filled by s_count在所日数_ショートステイと入所.
    ''' </summary>
    Public 在所日_ショートステイList() As Boolean
    Public 在所日数_ショートステイ As Integer
    Public 在所日_入所List() As Boolean
    Public 在所日数_入所 As Integer

End Class
