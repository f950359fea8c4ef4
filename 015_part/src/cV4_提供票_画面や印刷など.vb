' Holds one row of a service provision slip for screen display and printing: who and which office
' it belongs to, the service code, its units, and per-day plan and actual counts. Rows are
' normally built from billing base records by the constructor, after which Copy日付List and
' Copy付帯サービス_日付List fill the day arrays. The shared Make function walks the expanded parent and
' option rows, drops some rows, and clones the rest. It then builds monthly summary rows for
' special medical cost and specific treatment totals, merges each group into the result next to
' rows of the same service kind, and finally inserts the 30日超 rows. The read-only properties
' classify a row by its numeric or two-character service kind and its service code.
Imports System.Reflection
Imports FCLib

Public Class cV4_提供票_画面や印刷など

    ''' <summary>
    ''' Copied from the source record; rows generated inside this class get a fresh GUID string
    ''' instead.
    ''' </summary>
    Public 更新キー As String
    Public FK_利用者 As String
    Public 利用者名 As String
    Public 対象年月 As Integer
    Public FK_事業所 As String
    Public サービス種類用_サービス事業所名 As String
    ''' <summary>
    ''' A percentage. It is read by 請求_割引率後_単位数 and filled from the source record or from the office
    ''' information lookup.
    ''' </summary>
    Public サービス事業所_割引率 As Double
    '画面や印刷の場合、割引計算後の単位数にしないと、他科受診の時の計算がおかしくなる
    Public ReadOnly Property 請求_割引率後_単位数() As Integer
        Get
            ' Scales サービス単位数 by 100/(100-rate) and rounds half away from zero: 0.5 is added for
            ' positive values and subtracted for negative ones before Fix truncates toward zero.
            ' Example: 91 units at 10% gives 91/90*100 = 101.11, plus 0.5 is 101.61, and Fix gives
            ' 101. A rate of 0 leaves the units unchanged.
            Dim 減算前 As Double = 100.0 - サービス事業所_割引率
            If 0 > サービス単位数 Then
                Return Fix((サービス単位数 / 減算前 * 100.0) - 0.5)
            Else
                Return Fix((サービス単位数 / 減算前 * 100.0) + 0.5)
            End If
        End Get
    End Property

    Public サービス種類 As String
    Public 開始時間 As String
    Public 終了時間 As String

    Public サービスコード As String
    Public サービス名称 As String

    Public サービス単位数 As Integer

    Public 算定単位 As en.スケジュール_算定単位

    Public ReadOnly Property intサービス種類() As Integer
        Get
            ' Converts the service kind text to an integer through fc.ToInt. Kinds such as "2A"
            ' are therefore also checked through strサービス種類.
            Return fc.ToInt(サービス種類, False)
        End Get
    End Property
    Public ReadOnly Property strサービス種類() As String
        Get
            ' The first two characters of the kind. Merging, 30日超 placement and the 2A/2B/55
            ' checks compare on this value.
            Return Left(サービス種類, 2)
        End Get
    End Property
    ''' <summary>
    ''' Indices 1 to 31 hold counts per day of the month. Index 32 set to a positive value marks a
    ''' once-a-month row, which makes 予定_実回数 return 1. Index 0 is never filled by this class.
    ''' </summary>
    Public 予定_日付List(0 To 32) As Integer
    Public 予定_請求回数 As Integer
    Public 実績_日付List(0 To 32) As Integer
    Public 実績_請求回数 As Integer

    ''' <summary>
    ''' One entry per day, read for days 1 to 31 by Is外泊や食事情報との不一致あり.
    ''' </summary>
    Public 外泊や食事情報_日付List(0 To 32) As en.外泊や食事情報

    ''' <summary>
    ''' Per-day flags and tooltips indexed like the day count arrays.
    ''' </summary>
    Public 日付色違い表示_日付リスト_予定(0 To 32) As Boolean
    Public 日付色違い表示_日付リスト_実績(0 To 32) As Boolean

    Public 日付色違い表示_ツールチップリスト_予定(0 To 32) As String
    Public 日付色違い表示_ツールチップリスト_実績(0 To 32) As String


    ''' <summary>
    ''' Each day holds an array of "code, separator, count" strings for attached services.
    ''' Copy付帯サービス_日付List fills days 1 to 31 and leaves index 0 as Nothing.
    ''' </summary>
    Public 付帯サービス_日付リスト_予定(0 To 32 - 1)() As String
    Public 付帯サービス_日付リスト_実績(0 To 32 - 1)() As String

    ''' <summary>
    ''' Copied from the source record; summary and 30日超 rows built in this class set it to True.
    ''' </summary>
    Public Isオプション行 As Boolean

    ''' <summary>
    ''' Builds a one-line text of user, kind, code, name, units, key, plan and actual counts, and
    ''' the calculation unit. The counts come from the 実回数 properties.
    ''' </summary>
    Public Function ToString() As String
        Dim ret As String = ""
        ret &= FK_利用者 & ":" & 利用者名

        ret &= " " & サービス種類 & " " & サービスコード & ":" & サービス名称 & " 単位数:" & サービス単位数 & " " & 更新キー

        ret &= "予:" & 予定_実回数 & " 実:" & 実績_実回数 & " " & 算定単位.ToString


        Return ret
    End Function
    ''' <summary>
    ''' A positive value at index 32 makes the row count as once, and the daily entries are ignored.
    ''' Otherwise the positive counts of days 1 to 31 are summed and non-positive entries are
    ''' skipped. Example: 1 on day 3 and 2 on day 10 gives 3.
    ''' </summary>
    Public ReadOnly Property 予定_実回数() As Integer
        Get
            If 0 < 予定_日付List(32) Then
                Return 1
            End If

            Dim ret As Integer = 0

            For i As Integer = 1 To 31
                If 0 < 予定_日付List(i) Then
                    ret += 予定_日付List(i)
                End If
            Next
            Return ret
        End Get
    End Property
    ''' <summary>
    ''' Same rule as 予定_実回数, applied to the actual-day array.
    ''' </summary>
    Public ReadOnly Property 実績_実回数() As Integer
        Get
            If 0 < 実績_日付List(32) Then
                Return 1
            End If
            Dim ret As Integer = 0
            For i As Integer = 1 To 31
                If 0 < 実績_日付List(i) Then
                    ret += 実績_日付List(i)
                End If
            Next
            Return ret
        End Get
    End Property

    ''' <summary>
    ''' Returns True at the first day from 1 to 31 whose outing or meal info is set and conflicts
    ''' with the counts. The counts come from the plan array unless the argument is 実績.
    ''' </summary>
    Public ReadOnly Property Is外泊や食事情報との不一致あり(iプランまたは実績 As FCLib.en.プランまたは実績) As Boolean
        Get
            For i As Integer = 1 To 31
                If en.外泊や食事情報.対象外の日付 <> 外泊や食事情報_日付List(i) Then
                    ' Only the reference is taken here, so no array is copied.
                    Dim rawDateList = 予定_日付List
                    If FCLib.en.プランまたは実績.実績 = iプランまたは実績 Then
                        rawDateList = 実績_日付List
                    End If
                    ' A day with no count conflicts when its info is 外泊なし or anything other than
                    ' 食事関連加算なし.
                    If 0 = rawDateList(i) Then
                        If en.外泊や食事情報.外泊なし = 外泊や食事情報_日付List(i) OrElse
                           en.外泊や食事情報.食事関連加算なし <> 外泊や食事情報_日付List(i) Then
                            Return True
                        End If
                    Else
                        '外泊x出勤時の、外泊されているならエラーにするためは対象外入ったが、
                        If en.外泊や食事情報.外泊あり = 外泊や食事情報_日付List(i) Then
                            Return True
                        ElseIf cV4_月間スケジュール51_福祉施設.Code療養食加算 = サービスコード AndAlso en.外泊や食事情報.療養食加算あり <> 外泊や食事情報_日付List(i) Then
                            Return True
                        ElseIf cV4_月間スケジュール51_福祉施設.Code経口移行加算 = サービスコード AndAlso en.外泊や食事情報.経口移行加算あり <> 外泊や食事情報_日付List(i) Then
                            Return True
                        ElseIf cV4_月間スケジュール51_福祉施設.Code経口維持加算Ⅰ = サービスコード AndAlso en.外泊や食事情報.経口維持加算Ⅰあり <> 外泊や食事情報_日付List(i) Then
                            Return True
                        ElseIf cV4_月間スケジュール51_福祉施設.Code経口維持加算Ⅱ = サービスコード AndAlso en.外泊や食事情報.経口維持加算Ⅱあり <> 外泊や食事情報_日付List(i) Then
                            Return True
                        End If


                    End If
                End If
            Next
            Return False

        End Get
    End Property


    Public ReadOnly Property 要介護度fromサービス名称() As String
        Get
            ' Derives the care level from the month, the two-character kind and the service name
            ' by delegating to the shared helper.
            Return cV4_提供票_月間DB_データ.Get要介護度fromサービス名称(対象年月, strサービス種類, サービス名称)
        End Get
    End Property
    Public ReadOnly Property Isリハビリ関連加算() As Boolean
        Get
            ' True only for the two intensive rehab codes of kind 52 and the individual rehab code
            ' of kind 22.
            If サービスコード = cV4_月間スケジュール52_保健施設.Code短期集中リハ加算 Then
                Return True
            ElseIf サービスコード = cV4_月間スケジュール52_保健施設.Code認知症短期集中リハ加算 Then
                Return True
            ElseIf サービスコード = cV4_月間スケジュール22_短期老健.Code個別リハビリ加算 Then
                Return True
            Else
                Return False
            End If

        End Get
    End Property
    ''' <summary>
    ''' Used only from inside the class, by Clone, the field cache and the generated summary rows.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Starts as an empty array so that UBound returns -1 and the first access fills the cache.
    ''' </summary>
    Private Shared mPublicFieldList() As FieldInfo = {}
    Private Shared ReadOnly Property myPublicFieldList() As FieldInfo()
        Get
            If UBound(mPublicFieldList) < 0 Then
                ' GetFields returns public fields only, so properties are never copied by Clone;
                ' they are recomputed from the copied fields.
                mPublicFieldList = (New cV4_提供票_画面や印刷など).GetType.GetFields
            End If
            Return mPublicFieldList
        End Get
    End Property

    ''' <summary>
    ''' Copies every public field through reflection. The three day-count and day-info arrays are
    ''' copied element by element, so the clone gets its own arrays. Every other field, including
    ''' the remaining arrays, is assigned as it stands, so those arrays are shared with the
    ''' original.
    ''' </summary>
    Public Shared Function Clone(iOrgInstance As cV4_提供票_画面や印刷など) As cV4_提供票_画面や印刷など
        Dim result As New cV4_提供票_画面や印刷など

        Dim iB As Integer
        Dim iC As Integer
        Dim iD As Integer


        For Each wPublicItem In myPublicFieldList
            With wPublicItem
                If .Name = "実績_日付List" Then
                    ' The loop bound comes from the source array. Both arrays are 33 long here
                    ' because instances create them with bounds 0 to 32.
                    For iB = 0 To iOrgInstance.実績_日付List.Length - 1
                        result.実績_日付List(iB) = iOrgInstance.実績_日付List(iB)
                    Next
                ElseIf .Name = "予定_日付List" Then
                    For iC = 0 To iOrgInstance.予定_日付List.Length - 1
                        result.予定_日付List(iC) = iOrgInstance.予定_日付List(iC)
                    Next
                ElseIf .Name = "外泊や食事情報_日付List" Then
                    For iD = 0 To iOrgInstance.外泊や食事情報_日付List.Length - 1
                        result.外泊や食事情報_日付List(iD) = iOrgInstance.外泊や食事情報_日付List(iD)
                    Next

                Else
                    .SetValue(result, .GetValue(iOrgInstance))

                End If


            End With
        Next

        Return result

    End Function
    ''' <summary>
    ''' Copies identity, office, kind, time, code, units, counts and the option flag from a billing
    ''' base record. The day arrays stay at zero until the Copy methods are called.
    ''' </summary>
    Public Sub New(ByVal i提供票_月間DB_データ As cV4_請求_基本)
        Dim wデータ_登録_保険外サービス As cデータ_登録_保険外サービス

        With i提供票_月間DB_データ
            更新キー = .更新キー

            FK_利用者 = .FK_利用者
            利用者名 = .利用者名
            対象年月 = .対象年月

            FK_事業所 = .FK_事業所
            サービス種類用_サービス事業所名 = .サービス事業所名

            サービス事業所_割引率 = .請求_事業所_割引率

            サービス種類 = .サービス種類
            開始時間 = .開始時間
            終了時間 = .終了時間

            サービスコード = .サービスコード
            サービス名称 = .サービスコード名称

            ' For kind 99 the displayed name is replaced by the charge name found through the
            ' cache manager for this code.
            If 99 = .intサービス種類 Then
                wデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(.サービスコード)
                サービス名称 = wデータ_登録_保険外サービス.課金名称

            End If


            サービス単位数 = .サービス単位数

            予定_請求回数 = .予定_請求回数
            実績_請求回数 = .実績_請求回数
            Isオプション行 = .Isオプション行
            算定単位 = .算定単位


        End With

    End Sub

    ''' <summary>
    ''' For indices 1 to 32, asks the shared helper for the count in the given date-list string. Prg
    ''' writes to the plan array and any other value writes to the actual array.
    ''' </summary>
    Public Sub Copy日付List(i提供票_月間DB_データ As cV4_提供票_月間DB_データ, i日付リスト As String, iプランまたは実績 As FCLib.en.プランまたは実績)
        For i As Integer = 1 To 32
            Dim 回数 As Integer = 0
            回数 = cV4_提供票_月間DB_データ.Get実回数_By日付リスト(iプランまたは実績, i, i日付リスト)
            If FCLib.en.プランまたは実績.Prg = iプランまたは実績 Then
                予定_日付List(i) = 回数
            Else
                実績_日付List(i) = 回数
            End If
        Next
    End Sub

    ''' <summary>
    ''' First gives every day from 1 to 31 of the chosen array an empty array instead of Nothing, so
    ''' option rows, which return early, still read as empty. Any value other than 実績 targets the
    ''' plan array.
    ''' </summary>
    Public Sub Copy付帯サービス_日付List(i予定または実績 As FCLib.en.プランまたは実績, i提供票_請求基本_データ As cV4_請求_基本)

        For i As Integer = 1 To 31
            If i予定または実績 = FCLib.en.プランまたは実績.実績 Then
                If 付帯サービス_日付リスト_実績(i) Is Nothing Then
                    付帯サービス_日付リスト_実績(i) = {}
                End If

            Else
                If 付帯サービス_日付リスト_予定(i) Is Nothing Then
                    付帯サービス_日付リスト_予定(i) = {}
                End If
            End If

        Next

        ' Option rows keep the empty per-day arrays set above.
        If i提供票_請求基本_データ.Isオプション行 Then
            Return
        End If

        ' For each day, attached service codes with a zero count are skipped, and the others
        ' become "code + separator + count". Example: code X counted twice on day 5 makes day 5
        ' hold one entry for X with 2.
        For iNissu As Integer = 1 To 31

            Dim list As New List(Of String)


            For Each itemCode In i提供票_請求基本_データ.Get付帯_サービスコード_リスト(False)
                Dim n回数 As Integer = i提供票_請求基本_データ.Get日付_付帯サービス(i予定または実績, iNissu, itemCode)
                If 0 = n回数 Then
                    Continue For
                End If

                Dim day付帯サービス行 As String = itemCode & cデータ_予約情報._項目セパレート文字 & n回数
                list.Add(day付帯サービス行)
            Next
            If FCLib.en.プランまたは実績.実績 = i予定または実績 Then
                付帯サービス_日付リスト_実績(iNissu) = list.ToArray
            Else
                付帯サービス_日付リスト_予定(iNissu) = list.ToArray
            End If

        Next
    End Sub


    ''' <summary>
    ''' Builds the display rows in a fixed order. First come clones of the input rows, with A099
    ''' rows dropped when their parent is not a daily-rate row and treatment-improvement rows
    ''' deduplicated. Next come monthly summary rows for special medical costs and specific
    ''' treatments, unless the flag excludes them, then the improvement rows. Finally the 30日超 rows
    ''' are inserted. Each group is merged in next to rows of the same kind.
    ''' </summary>
    Public Shared Function Make提供票_請求基本から画面_印刷データ_リスト(is実績報告印刷時に特別療養費と特定治療費を除く As Boolean,
                                                           ByVal i提供票_親とオプション行展開後のリスト As List(Of cV4_請求_基本),
                                       ByVal i特定治療データ_リスト As List(Of cデータ_特定治療),
                                       ByVal i特別療養費データ_リスト As List(Of cデータ_特別療養費),
                                       ByVal i集計_特別療養費データ_入所 As cデータ_特別療養費,
                                       ByVal i集計_特別療養費データ_短期_居宅 As cデータ_特別療養費,
                                       ByVal i集計_特別療養費データ_短期_予防 As cデータ_特別療養費,
                                       ByVal i集計_特定治療データ_入所 As cデータ_特定治療,
                                       ByVal i集計_特定治療データ_短期_居宅 As cデータ_特定治療,
                                       ByVal i集計_特定治療データ_短期_予防 As cデータ_特定治療,
                                       ByVal i30日超_特別療養費データ_短期_居宅 As cデータ_特別療養費,
                                       ByVal i30日超_特別療養費データ_短期_予防 As cデータ_特別療養費,
                                       ByVal i30日超_特定治療データ_短期_居宅 As cデータ_特定治療,
                                       ByVal i30日超_特定治療データ_短期_予防 As cデータ_特定治療) As List(Of cV4_提供票_画面や印刷など)
        Dim result As New List(Of cV4_提供票_画面や印刷など)
        Dim 介護職員処遇改善Only_By提供票_請求基本から画面印刷データリスト As New List(Of cV4_提供票_画面や印刷など)

        Dim list1_採用したList = New List(Of cV4_提供票_画面や印刷など)
        Dim list1_日割行List = New List(Of cV4_提供票_画面や印刷など)

        For Each iデータ In i提供票_親とオプション行展開後のリスト
            With iデータ

                ' The A099 row is kept only when the first non-option row of the same kind and
                ' office is a daily-rate row. That first match can be the A099 row itself.
                If "A099" = .サービスコード Then

                    Dim is子に日割人数拡大の加減算行あり As Boolean = False

                    For Each i加減算行 In i提供票_親とオプション行展開後のリスト
                        With i加減算行
                            If .サービス種類 = iデータ.サービス種類 AndAlso
                                .FK_事業所 = iデータ.FK_事業所 AndAlso
                                False = .Isオプション行 Then
                                If Not .Is加減算M_日割 Then
                                    is子に日割人数拡大の加減算行あり = True
                                End If

                                Exit For
                            End If
                        End With
                    Next

                    If is子に日割人数拡大の加減算行あり Then
                        Continue For
                    End If
                End If

                ' Only the first improvement row per numeric kind, office, 30日超 flag and code is
                ' kept. Kept rows are set aside so that merging them last places them after the
                ' other rows of their kind.
                If .Is介護職員処遇改善加算行 Then
                    Dim is既に追加済み As Boolean = False
                    For Each i処遇改善Only As cV4_提供票_画面や印刷など In 介護職員処遇改善Only_By提供票_請求基本から画面印刷データリスト
                        With i処遇改善Only
                            If .intサービス種類 = iデータ.intサービス種類 AndAlso
                               .FK_事業所 = iデータ.FK_事業所 AndAlso
                                .Is30日超スケジュール = iデータ.Is30日超スケジュール AndAlso
                               .サービスコード = iデータ.サービスコード Then
                                is既に追加済み = True
                                Exit For
                            End If
                        End With
                    Next
                    If is既に追加済み Then
                        Continue For
                    End If


                End If

                ' Both plan and actual are filled from the same schedule date-list string, and the
                ' attached services are filled for both as well.
                Dim iデータ_Clone = New cV4_提供票_画面や印刷など(iデータ)
                iデータ_Clone.Copy日付List(iデータ, iデータ.スケジュール日付_リスト, FCLib.en.プランまたは実績.Prg)

                iデータ_Clone.Copy日付List(iデータ, iデータ.スケジュール日付_リスト, FCLib.en.プランまたは実績.実績)

                iデータ_Clone.Copy付帯サービス_日付List(FCLib.en.プランまたは実績.Prg, iデータ)
                iデータ_Clone.Copy付帯サービス_日付List(FCLib.en.プランまたは実績.実績, iデータ)

                If .Is介護職員処遇改善加算行 Then
                    介護職員処遇改善Only_By提供票_請求基本から画面印刷データリスト.Add(iデータ_Clone)
                Else
                    result.Add(iデータ_Clone)
                End If

            End With


        Next

        '30日超過分
        '総合計の特別療養費データリストを仮登録する
        Dim ll = New List(Of cデータ_特別療養費)
        ' Aggregates are added only when their total units times count is positive. The 30日超
        ' entries are added when their unit or point value is positive.
        If Not i集計_特別療養費データ_入所 Is Nothing AndAlso 0 < i集計_特別療養費データ_入所._p合計_保険分_単位数X回数 Then
            ll.Add(i集計_特別療養費データ_入所)
        End If
        If Not i集計_特別療養費データ_短期_居宅 Is Nothing AndAlso 0 < i集計_特別療養費データ_短期_居宅._p合計_保険分_単位数X回数 Then
            ll.Add(i集計_特別療養費データ_短期_居宅)
        End If
        If Not i集計_特別療養費データ_短期_予防 Is Nothing AndAlso 0 < i集計_特別療養費データ_短期_予防._p合計_保険分_単位数X回数 Then
            ll.Add(i集計_特別療養費データ_短期_予防)
        End If


        If Not i30日超_特別療養費データ_短期_居宅 Is Nothing AndAlso 0 < i30日超_特別療養費データ_短期_居宅.単位数または点数 Then
            ll.Add(i30日超_特別療養費データ_短期_居宅)
        End If
        If Not i30日超_特別療養費データ_短期_予防 Is Nothing AndAlso 0 < i30日超_特別療養費データ_短期_予防.単位数または点数 Then
            ll.Add(i30日超_特別療養費データ_短期_予防)
        End If


        Dim list1_特別治療費行List = New List(Of cV4_提供票_画面や印刷など)
        Dim list1_特定治療行List = New List(Of cV4_提供票_画面や印刷など)

        ' The positive-total check is repeated here, so a 30日超 entry only gets a row in this loop
        ' if its total field is also positive. The same entries are handed to
        ' s_add30日超特定治療や特別療養費データ later.
        For Each 総計_特別療養費データ In ll

            With 総計_特別療養費データ
                If 0 < ._p合計_保険分_単位数X回数 Then
                    ' The row is added to its list first and filled afterwards. Because it is a
                    ' reference, the list sees the later assignments.
                    Dim 画面印刷データ As New cV4_提供票_画面や印刷など
                    list1_特別治療費行List.Add(画面印刷データ)
                    With 総計_特別療養費データ


                        画面印刷データ.更新キー = System.Guid.NewGuid.ToString

                        画面印刷データ.FK_利用者 = .FK_利用者
                        画面印刷データ.対象年月 = .対象年月


                        画面印刷データ.FK_事業所 = mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(._pサービス種類)
                        Dim サービス事業所_情報 = mCashManager.Get_サービス事業所情報_PK_Key(画面印刷データ.FK_事業所)
                        画面印刷データ.サービス種類用_サービス事業所名 = サービス事業所_情報.GetKobetuMeisyo(._pサービス種類)
                        画面印刷データ.サービス事業所_割引率 = サービス事業所_情報.GetKobetuWaribiki(._pサービス種類)

                        画面印刷データ.サービス種類 = ._pサービス種類
                        画面印刷データ.開始時間 = "00:00"
                        画面印刷データ.終了時間 = "23:59"

                        ' The edition flag picks both the code and the name.
                        If fc.Is介護医療院版 Then
                            画面印刷データ.サービスコード = cV4_請求_基本.Code介護医療院_特別診療費(._pサービス種類)
                            画面印刷データ.サービス名称 = "特別診療費"
                        Else
                            画面印刷データ.サービスコード = cV4_請求_基本.Code老健_特別療養費(._pサービス種類)
                            画面印刷データ.サービス名称 = "特別療養費"
                        End If


                        画面印刷データ.サービス単位数 = ._p合計_保険分_単位数X回数


                        画面印刷データ.予定_請求回数 = 0
                        画面印刷データ.実績_請求回数 = 1


                        画面印刷データ.予定_日付List = New Integer(32) {}
                        画面印刷データ.実績_日付List = New Integer(32) {}
                        画面印刷データ.実績_日付List(32) = 1
                        ' Only detail rows of the same kind are counted, and each adds its count
                        ' on its calculation day. Index 32 is already 1, so 実績_実回数 reports this
                        ' row as once.
                        For Each i日付付き As cデータ_特別療養費 In i特別療養費データ_リスト
                            If Not i日付付き._pIs合計行 Then
                                If i日付付き._pサービス種類 = ._pサービス種類 Then
                                    画面印刷データ.実績_日付List(i日付付き.算定日) += i日付付き.回数
                                End If
                            End If

                        Next
                        画面印刷データ.Isオプション行 = True

                        画面印刷データ.算定単位 = en.スケジュール_算定単位.一月につき
                    End With
                End If
            End With
        Next


        '30日超過分

        Dim ll1 = New List(Of cデータ_特定治療)
        ' Same construction as the special medical cost rows, except that the name is always 特定治療
        ' whichever edition is active.
        If Not i集計_特定治療データ_入所 Is Nothing AndAlso
            0 < i集計_特定治療データ_入所._p合計_保険分_単位数X回数 Then
            ll1.Add(i集計_特定治療データ_入所)
        End If
        If Not i集計_特定治療データ_短期_居宅 Is Nothing AndAlso
            0 < i集計_特定治療データ_短期_居宅._p合計_保険分_単位数X回数 Then
            ll1.Add(i集計_特定治療データ_短期_居宅)
        End If
        If Not i集計_特定治療データ_短期_予防 Is Nothing AndAlso
            0 < i集計_特定治療データ_短期_予防._p合計_保険分_単位数X回数 Then
            ll1.Add(i集計_特定治療データ_短期_予防)
        End If

        If Not i30日超_特定治療データ_短期_居宅 Is Nothing AndAlso
           0 < i30日超_特定治療データ_短期_居宅.単位数または点数 Then
            ll1.Add(i30日超_特定治療データ_短期_居宅)
        End If
        If Not i30日超_特定治療データ_短期_予防 Is Nothing AndAlso
           0 < i30日超_特定治療データ_短期_予防.単位数または点数 Then
            ll1.Add(i30日超_特定治療データ_短期_予防)
        End If


        For Each 総計_特定治療データ In ll1
            With 総計_特定治療データ
                If 0 < ._p合計_保険分_単位数X回数 Then
                    Dim 画面印刷データ As New cV4_提供票_画面や印刷など
                    list1_特定治療行List.Add(画面印刷データ)
                    With 総計_特定治療データ

                        画面印刷データ.更新キー = System.Guid.NewGuid.ToString

                        画面印刷データ.FK_利用者 = .FK_利用者
                        画面印刷データ.対象年月 = .対象年月


                        画面印刷データ.FK_事業所 = mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(._pサービス種類)
                        Dim サービス事業所_情報 = mCashManager.Get_サービス事業所情報_PK_Key(画面印刷データ.FK_事業所)
                        画面印刷データ.サービス種類用_サービス事業所名 = サービス事業所_情報.GetKobetuMeisyo(._pサービス種類)
                        画面印刷データ.サービス事業所_割引率 = サービス事業所_情報.GetKobetuWaribiki(._pサービス種類)

                        画面印刷データ.サービス種類 = ._pサービス種類
                        画面印刷データ.開始時間 = "00:00"
                        画面印刷データ.終了時間 = "23:59"

                        If fc.Is介護医療院版 Then
                            画面印刷データ.サービスコード = cV4_請求_基本.Code介護医療院_特定治療(._pサービス種類)
                        Else
                            画面印刷データ.サービスコード = cV4_請求_基本.Code老健_特定治療(._pサービス種類)
                        End If
                        画面印刷データ.サービス名称 = "特定治療"

                        画面印刷データ.サービス単位数 = ._p合計_保険分_単位数X回数


                        画面印刷データ.予定_請求回数 = 0
                        画面印刷データ.実績_請求回数 = 1
                        画面印刷データ.予定_日付List = New Integer(32) {}
                        画面印刷データ.実績_日付List = New Integer(32) {}
                        画面印刷データ.実績_日付List(32) = 1
                        For Each i日付付き As cデータ_特定治療 In i特定治療データ_リスト
                            If Not i日付付き._pIs合計行 Then
                                If i日付付き._pサービス種類 = ._pサービス種類 Then
                                    画面印刷データ.実績_日付List(i日付付き.算定日) += i日付付き.回数
                                End If
                            End If

                        Next
                        画面印刷データ.Isオプション行 = True
                        画面印刷データ.算定単位 = en.スケジュール_算定単位.一月につき
                    End With
                End If
            End With

        Next

        ' Each merge returns the same list after inserting into it, so the group order here
        ' decides the final row order within each kind.
        result = f_merge画面や印刷の提供票リスト(result, list1_採用したList)
        result = f_merge画面や印刷の提供票リスト(result, list1_日割行List)
        If is実績報告印刷時に特別療養費と特定治療費を除く Then
        Else
            result = f_merge画面や印刷の提供票リスト(result, list1_特別治療費行List)
            result = f_merge画面や印刷の提供票リスト(result, list1_特定治療行List)
        End If
        result = f_merge画面や印刷の提供票リスト(result, 介護職員処遇改善Only_By提供票_請求基本から画面印刷データリスト)

        ' Both full collections are passed on. The callee keeps only the entries whose kind is one
        ' of the short-stay 30日超 kinds.
        s_add30日超特定治療や特別療養費データ(result, ll, ll1)
        Return result
    End Function

    ''' <summary>
    ''' The outer call runs this method twice, once with only the special medical cost list and once
    ''' with only the treatment list. The inner call therefore always handles a single list type,
    ''' and it merges that list into a common base-type list.
    ''' </summary>
    Private Shared Sub s_add30日超特定治療や特別療養費データ(ByVal io画面提供票_リスト As List(Of cV4_提供票_画面や印刷など),
                                  ByVal i特別療養費_リスト As List(Of cデータ_特別療養費),
                                  ByVal i特定治療_リスト As List(Of cデータ_特定治療),
                                  Optional ByVal is再帰呼出しフラグ As Boolean = False)

        '再帰呼び出しフラグがfalseの場合のみ中で、再帰呼出しする
        '再帰をTrueで呼ぶ場合は、特定治療院特別療養のどちらかが無しでコールしている

        If Not is再帰呼出しフラグ Then
            s_add30日超特定治療や特別療養費データ(io画面提供票_リスト, i特別療養費_リスト, Nothing, True)
            s_add30日超特定治療や特別療養費データ(io画面提供票_リスト, Nothing, i特定治療_リスト, True)

        Else
            If i特別療養費_リスト Is Nothing AndAlso i特定治療_リスト Is Nothing Then
                Return
            End If
            Dim list_両方を合わせる = New List(Of cデータ_共通_特別療養費と特定治療)

            If Not i特別療養費_リスト Is Nothing Then
                For Each i特別療養費 As cデータ_特別療養費 In i特別療養費_リスト

                    list_両方を合わせる.Add(i特別療養費)
                Next
            ElseIf Not i特定治療_リスト Is Nothing Then
                For Each i特定治療 As cデータ_特定治療 In i特定治療_リスト

                    list_両方を合わせる.Add(i特定治療)
                Next
            End If

            For Each 治療療養Base_データ As cデータ_共通_特別療養費と特定治療 In list_両方を合わせる

                ' Keeps only entries whose kind equals the short-stay or preventive short-stay
                ' 30日超 kind codes.
                If 特別療養費と特定治療.Get療養費_短期サービス種類コード(True) = 治療療養Base_データ._pサービス種類 OrElse
                                特別療養費と特定治療.Get療養費_予防短期サービス種類コード(True) = 治療療養Base_データ._pサービス種類 Then
                Else
                    Continue For
                End If

                Dim 画面印刷データ As New cV4_提供票_画面や印刷など
                With 治療療養Base_データ

                    ' The standard kind drives the office lookup, the displayed kind, the service
                    ' code and the placement search below.
                    Dim iデータ追加なし標準サービス種類 As String = 特別療養費と特定治療.Convert療養費_30日超to標準サービス種類コード(._pサービス種類)

                    画面印刷データ.更新キー = System.Guid.NewGuid.ToString

                    画面印刷データ.FK_利用者 = .FK_利用者
                    画面印刷データ.対象年月 = .対象年月

                    画面印刷データ.FK_事業所 = mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(iデータ追加なし標準サービス種類)
                    Dim サービス事業所_情報 = mCashManager.Get_サービス事業所情報_PK_Key(画面印刷データ.FK_事業所)
                    画面印刷データ.サービス種類用_サービス事業所名 = サービス事業所_情報.GetKobetuMeisyo(iデータ追加なし標準サービス種類)
                    画面印刷データ.サービス事業所_割引率 = サービス事業所_情報.GetKobetuWaribiki(iデータ追加なし標準サービス種類)

                    画面印刷データ.サービス種類 = iデータ追加なし標準サービス種類
                    画面印刷データ.開始時間 = "00:00"
                    画面印刷データ.終了時間 = "23:59"

                    画面印刷データ.サービス名称 = "30日超"


                    ' Treatment rows take their units from the unit-or-point value; special
                    ' medical cost rows take them from the detail points times count.
                    If TypeOf 治療療養Base_データ Is cデータ_特定治療 Then

                        画面印刷データ.サービス名称 &= "特定治療"
                        If fc.Is介護医療院版 Then
                            画面印刷データ.サービスコード = cV4_請求_基本.Code介護医療院_特定治療(iデータ追加なし標準サービス種類)
                        Else
                            画面印刷データ.サービスコード = cV4_請求_基本.Code老健_特定治療(iデータ追加なし標準サービス種類)
                        End If

                        画面印刷データ.サービス単位数 = .単位数または点数
                    Else

                        If fc.Is介護医療院版 Then
                            画面印刷データ.サービス名称 &= "特別診療費"
                            画面印刷データ.サービスコード = cV4_請求_基本.Code介護医療院_特別診療費(iデータ追加なし標準サービス種類)
                        Else
                            画面印刷データ.サービス名称 &= "特別療養費"
                            画面印刷データ.サービスコード = cV4_請求_基本.Code老健_特別療養費(iデータ追加なし標準サービス種類)
                        End If
                        画面印刷データ.サービス単位数 = ._p明細_点数X回数
                    End If


                    画面印刷データ.予定_請求回数 = 0
                    画面印刷データ.実績_請求回数 = 1


                    画面印刷データ.予定_日付List = New Integer(32) {}
                    画面印刷データ.実績_日付List = New Integer(32) {}
                    画面印刷データ.実績_日付List(32) = 1
                    ' Every entry of the same kind, including this one, adds its 30日超 count on its
                    ' calculation day.
                    For Each i実データ As cデータ_共通_特別療養費と特定治療 In list_両方を合わせる
                        If i実データ._pサービス種類 = ._pサービス種類 Then
                            画面印刷データ.実績_日付List(i実データ.算定日) += i実データ._p30日超_合計_回数
                        End If
                    Next


                    画面印刷データ.Isオプション行 = True
                    画面印刷データ.算定単位 = en.スケジュール_算定単位.一月につき


                    ' Walks the rows from the last one back and inserts the new row right after
                    ' the last 30日超 row of the same two-character kind that is not an improvement
                    ' row. Example: rows [22 normal, 22 30日超, 22 30日超 improvement] put the new row
                    ' at index 2, before the improvement row. If no row qualifies, nothing is
                    ' inserted.
                    Dim wFor = New cFor(Of cV4_提供票_画面や印刷など)(io画面提供票_リスト, cFor(Of cV4_提供票_画面や印刷など).en処理順.最後から)

                    For Each i実データ As cV4_提供票_画面や印刷など In wFor
                        If Not i実データ.Is30日超スケジュール Then
                            Continue For
                        End If
                        If i実データ.Is介護職員処遇改善加算行 Then
                            Continue For
                        End If
                        If Not i実データ.strサービス種類 = iデータ追加なし標準サービス種類 Then
                            Continue For
                        End If
                        io画面提供票_リスト.Insert(wFor._pInt処理中Index + 1, 画面印刷データ)
                        Exit For
                    Next
                End With

            Next
        End If

    End Sub

    ''' <summary>
    ''' Each incoming row is inserted right after the first contiguous run of rows that share its
    ''' two-character kind and 30日超 flag. It is appended when that run reaches the end or when no
    ''' such run exists. Example: [22a, 22b, 52c] merged with 22x gives [22a, 22b, 22x, 52c]. The
    ''' input list is changed in place and returned.
    ''' </summary>
    Private Shared Function f_merge画面や印刷の提供票リスト(ByVal io元のリスト As List(Of cV4_提供票_画面や印刷など), ByVal iマージするリスト As List(Of cV4_提供票_画面や印刷など)) As List(Of cV4_提供票_画面や印刷など)
        For Each i採用データ In iマージするリスト
            Dim wFor = New cFor(Of cV4_提供票_画面や印刷など)(io元のリスト, cFor(Of cV4_提供票_画面や印刷など).en処理順.先頭から)
            Dim is登録済み = False
            Dim wi同一サビス非オプション行が存在する = False
            For Each i登録済み行 In wFor
                ' This check runs before the match test below on the same row, so the first
                ' differing row after the run is the one the new row is inserted in front of.
                If wi同一サビス非オプション行が存在する Then
                    'is同一サビス非オプション行は存在しない行が見つかった

                    If i採用データ.strサービス種類 = i登録済み行.strサービス種類 AndAlso
                        i採用データ.Is30日超スケジュール = i登録済み行.Is30日超スケジュール Then
                        '同一サービス種類なら、これまでの挿入行の位置を示すwForの位置を１すすめるだけ
                    Else
                        io元のリスト.Insert(wFor._pInt処理中Index, i採用データ)
                        is登録済み = True

                        Exit For

                    End If
                End If
                If i採用データ.strサービス種類 = i登録済み行.strサービス種類 AndAlso
                    i採用データ.Is30日超スケジュール = i登録済み行.Is30日超スケジュール Then
                    '最初に同一サービスが見つかったので
                    wi同一サビス非オプション行が存在する = True
                End If



            Next
            If is登録済み Then

            Else
                io元のリスト.Add(i採用データ)
            End If
        Next
        Return io元のリスト
    End Function
    ''' <summary>
    ''' Delegates to the shared helper using this row's two-character kind.
    ''' </summary>
    Public Function Isオプション行_親と連動(ByVal iCode As String) As Boolean
        Return cV4_提供票_月間DB_データ.Isオプション行_親と連動_サービス種類(strサービス種類, iCode)
    End Function
    Public Function Isオプション行_他科受診時費用と連動(ByVal iCode As String) As Boolean
        Return cV4_提供票_月間DB_データ.Isオプション行_他科受診時費用と連動_サービス種類(strサービス種類, iCode)
    End Function
    Public ReadOnly Property Is通院乗降() As Boolean
        Get
            ' True when the service name contains 乗降.
            Return InStr(サービス名称, "乗降") > 0
        End Get
    End Property
    Public ReadOnly Property Is福祉用具() As Boolean
        Get
            ' Welfare equipment is kind 17 or 67.
            Return (17 = intサービス種類) OrElse (67 = intサービス種類)
        End Get
    End Property
    Public ReadOnly Property Is介護職員処遇改善加算行() As Boolean
        Get
            Return c介護職員処遇改善_加算率.f_Is介護職員処遇改善加算(strサービス種類, サービスコード)
        End Get
    End Property



    ''' <summary>
    ''' A row falls outside the limit when it is an improvement row, when the shared check lists its
    ''' code for its kind, or when it is a specific treatment or special medical cost row.
    ''' </summary>
    Public ReadOnly Property Is限度基準対象外_データ() As Boolean
        Get
            With Me
                '限度額管理対象外サービス
                If Is介護職員処遇改善加算行 Then
                    Return True
                ElseIf cV4_請求_基本.check明細行の限度基準対象外サービス(strサービス種類, サービスコード) Then
                    Return True
                ElseIf Is特定治療費 OrElse Is特別療養費 Then
                    Return True

                End If
            End With
            Return False
        End Get
    End Property

    Public ReadOnly Property Is短期系スケジュール() As Boolean
        Get
            ' Short-stay kinds are matched by number, and 2A and 2B by their text, because their
            ' numeric form comes from fc.ToInt.
            If 21 = intサービス種類 OrElse
                24 = intサービス種類 OrElse
                22 = intサービス種類 OrElse
                25 = intサービス種類 OrElse
                38 = intサービス種類 OrElse
                39 = intサービス種類 OrElse
                27 = intサービス種類 OrElse
                28 = intサービス種類 OrElse
                "2A" = strサービス種類 OrElse
                "2B" = strサービス種類 Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property
    Public ReadOnly Property Is入所系スケジュール() As Boolean
        Get
            ' Facility kinds are the configured special nursing home kind, 52 and 55.
            If fc.特養版_サービス種類 = intサービス種類 OrElse
                            52 = intサービス種類 OrElse
                            55 = intサービス種類 Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property
    Public ReadOnly Property Is入所または入居系スケジュール() As Boolean
        Get
            ' Adds the residential kinds 32, 33, 35, 36 and 37 to the facility kinds.
            If fc.特養版_サービス種類 = intサービス種類 OrElse
                            52 = intサービス種類 OrElse
                            55 = intサービス種類 OrElse
                            32 = intサービス種類 OrElse
                            37 = intサービス種類 OrElse
                            33 = intサービス種類 OrElse
                            35 = intサービス種類 OrElse
                            36 = intサービス種類 Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property
    Public ReadOnly Property Is夜間訪問_基本() As Boolean
        Get
            ' Kind 71 with the fixed code 1111.
            Return (71 = intサービス種類) AndAlso ("1111" = サービスコード)
        End Get
    End Property

    Public ReadOnly Property Is緊急時や特別療養費など_日付クリックなし() As Boolean
        Get
            ' Rows of these four classifications report True here.
            If Is緊急時治療管理 OrElse Is所定疾患療養費 OrElse Is特別療養費 OrElse Is特定治療費 Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property


    Public ReadOnly Property Is緊急時治療管理() As Boolean
        Get
            ' Kinds 22, 25 and 52 are checked against the two codes from the kind 52 class. 2A, 2B
            ' and 55 are checked against the codes from the 55 and 2A classes.
            If (22 = intサービス種類 OrElse 25 = intサービス種類) OrElse 52 = intサービス種類 Then
                If サービスコード = cV4_月間スケジュール52_保健施設.Code緊急時治療管理１ OrElse
                  サービスコード = cV4_月間スケジュール52_保健施設.Code緊急時治療管理２ Then
                    Return True
                Else
                    Return False
                End If
            ElseIf "2A" = strサービス種類 OrElse "2B" = strサービス種類 OrElse "55" = strサービス種類 Then
                If サービスコード = cV4_月間スケジュール55_介護医療院.Code緊急時治療管理 OrElse
                    サービスコード = cV4_月間スケジュール2A_短期医療院.Code緊急時治療管理 Then
                    Return True
                End If
            Else
                Return False
            End If
            Return False
        End Get
    End Property
    Public ReadOnly Property Is所定疾患療養費() As Boolean
        Get
            ' Only kind 52 has these two codes.
            If 52 = intサービス種類 Then
                If サービスコード = cV4_月間スケジュール52_保健施設.Code所定疾患施設療養費Ⅰ OrElse
                    サービスコード = cV4_月間スケジュール52_保健施設.Code所定疾患施設療養費Ⅱ Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If
        End Get
    End Property

    Public ReadOnly Property Is特別療養費() As Boolean
        Get
            ' The expected code is looked up per kind: by number for 22, 25 and 52, and by text
            ' for 2A, 2B and 55.
            If 22 = intサービス種類 OrElse 25 = intサービス種類 OrElse 52 = intサービス種類 Then
                If サービスコード = cV4_請求_基本.Code老健_特別療養費(intサービス種類) Then
                    Return True
                Else
                    Return False
                End If
            ElseIf "2A" = strサービス種類 OrElse "2B" = strサービス種類 OrElse "55" = strサービス種類 Then
                If サービスコード = cV4_請求_基本.Code介護医療院_特別診療費(strサービス種類) Then
                    Return True
                End If
            Else
                Return False
            End If
            Return False
        End Get
    End Property

    Public ReadOnly Property Is特定治療費() As Boolean
        Get
            If 22 = intサービス種類 OrElse 25 = intサービス種類 OrElse 52 = intサービス種類 Then
                If サービスコード = cV4_請求_基本.Code老健_特定治療(intサービス種類) Then
                    Return True
                Else
                    Return False
                End If
            ElseIf "2A" = strサービス種類 OrElse "2B" = strサービス種類 OrElse "55" = strサービス種類 Then
                If サービスコード = cV4_請求_基本.Code介護医療院_特定治療(strサービス種類) Then
                    Return True
                End If
            Else
                Return False
            End If
            Return False
        End Get
    End Property
    Public ReadOnly Property Is特地加算() As Boolean
        Get
            If Me.Is福祉用具 Then
                ' Welfare equipment matches any code starting with 80; other kinds must match 8000
                ' exactly.
                Return ("80" = Mid(サービスコード, 1, 2))
            Else
                Return ("8000" = サービスコード)
            End If
        End Get
    End Property
    Public ReadOnly Property Is期間あり_スケジュール() As Boolean
        Get
            ' True for welfare equipment and for the basic night visit row.
            If Is福祉用具 OrElse
                (Is夜間訪問_基本 OrElse Is夜間訪問_基本) Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property
    Private ReadOnly Property Is日割() As Boolean
        Get
            ' True when the name contains ・日割.
            Return InStr(サービス名称, "・日割") > 0
        End Get
    End Property


    Public ReadOnly Property Is30日超スケジュール() As Boolean
        Get
            ' Decided only by 30日超 appearing in the name. The rows built in s_add30日超特定治療や特別療養費データ
            ' carry that text, so merging and placement treat them as 30日超 rows.
            Return 0 < InStr(サービス名称, "30日超")

        End Get
    End Property

End Class
