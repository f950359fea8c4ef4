' Builds full copies of a billing record by reflection, converts service type codes into display
' and total names, maps codes between their 居宅 and 予防 forms, and turns the month's service-day
' grid into one weekly schedule record per weekday used. Cloning takes two steps over the shared
' field list myPublicFieldList. Clone数値項目以外 copies every field except Int32, Int32[] and 日付リスト.
' Clone完全 then clears the copy, copies Int32 and Double fields, and copies each listed array
' element by element. The code helpers are shared functions that depend only on their arguments,
' and the string overloads send numeric text to the Int32 versions.
Partial Public Class cV4_請求_基本
    Inherits cV4_提供票_月間DB_データ

#Region "公費込みのプロパティ"
#End Region
#Region "クローン用メソッド--完全クローン"
    ''' <summary>
    ''' Produces a clone whose numbers match orgInstance but which gets a new 更新キー. The order
    ''' matters: the non-numeric copy and Clear数値など_請求情報関連 run first, and the numeric copy runs
    ''' last, so whatever the clear step leaves in Int32 and Double fields is overwritten with the
    ''' original values.
    ''' </summary>
    Public Shared Function Clone完全(orgInstance As cV4_請求_基本) As cV4_請求_基本
        ' Gives a new instance whose arrays are its own, because Int32[] fields are skipped there.
        ' Fields of other reference types point to the same objects as orgInstance, since
        ' reflection copies the reference.
        Dim newInstance As cV4_請求_基本 = Clone数値項目以外(orgInstance)
        Clear数値など_請求情報関連(newInstance)
        Dim i As Integer = 0

        ' Each field is matched by the first condition that fits: type Int32, type Double, or one
        ' of the listed field names. Fields matching none keep the value set by the first two
        ' steps.
        For Each pField As Reflection.FieldInfo In myPublicFieldList
            With pField
                If .FieldType.Name = "Int32" Then
                    .SetValue(newInstance, .GetValue(orgInstance))
                ElseIf "Double" = .FieldType.Name Then
                    .SetValue(newInstance, .GetValue(orgInstance))
                ' Int32[] fields are matched by name, so a new Int32[] field must get its own
                ' branch here. Otherwise the clone keeps the zeroed array Clear数値など_請求情報関連
                ' gave it. Each branch copies element by element into the clone's array, so
                ' that array must be at least as long as the original's.
                ElseIf .Name = "公費含む回数" Then
                    For i = 0 To orgInstance.公費含む回数.Length - 1
                        newInstance.公費含む回数(i) = orgInstance.公費含む回数(i)
                    Next
                ElseIf .Name = "公費含むサービス単位数_金額" Then
                    For i = 0 To orgInstance.公費含むサービス単位数_金額.Length - 1
                        newInstance.公費含むサービス単位数_金額(i) = orgInstance.公費含むサービス単位数_金額(i)
                    Next
                ElseIf .Name = "公費含む種類支給限度基準内単位数" Then
                    For i = 0 To orgInstance.公費含む種類支給限度基準内単位数.Length - 1
                        newInstance.公費含む種類支給限度基準内単位数(i) = orgInstance.公費含む種類支給限度基準内単位数(i)
                    Next
                ElseIf .Name = "公費含む区分支給限度基準内単位数" Then
                    For i = 0 To orgInstance.公費含む区分支給限度基準内単位数.Length - 1
                        newInstance.公費含む区分支給限度基準内単位数(i) = orgInstance.公費含む区分支給限度基準内単位数(i)
                    Next
                ElseIf .Name = "公費請求額" Then
                    For i = 0 To orgInstance.公費請求額.Length - 1
                        newInstance.公費請求額(i) = orgInstance.公費請求額(i)
                    Next
                ElseIf .Name = "公費含む区分支給限度対象外_単位数" Then
                    For i = 0 To orgInstance.公費含む区分支給限度対象外_単位数.Length - 1
                        newInstance.公費含む区分支給限度対象外_単位数(i) = orgInstance.公費含む区分支給限度対象外_単位数(i)
                    Next
                ElseIf .Name = "公費含む公費別請求額" Then
                    For i = 0 To orgInstance.公費含む公費別請求額.Length - 1
                        newInstance.公費含む公費別請求額(i) = orgInstance.公費含む公費別請求額(i)
                    Next
                ElseIf .Name = "公費含む利用者負担額" Then
                    For i = 0 To orgInstance.公費含む利用者負担額.Length - 1
                        newInstance.公費含む利用者負担額(i) = orgInstance.公費含む利用者負担額(i)
                    Next
                ' 日付リスト is matched by name. Its サービス日 cells are copied into the clone's own grid
                ' rather than sharing the original object, so the clone's grid must already exist
                ' from the constructor.
                ElseIf .Name = "日付リスト" Then
                    ' Fixed bounds of 9 rows by 32 columns (indices 0 to 8 and 0 to 31) are used
                    ' instead of the arrays' real lengths, so both grids must be at least that
                    ' large or an index error is raised.
                    For i = 0 To 8
                        For j As Integer = 0 To 31
                            newInstance.日付リスト.サービス日(i, j) = orgInstance.日付リスト.サービス日(i, j)
                        Next
                    Next
                End If
            End With
        Next

        ' Replaces the key that Clone数値項目以外 already set, so the finished clone never shares a 更新キー
        ' with orgInstance.
        newInstance.更新キー = Guid.NewGuid.ToString
        Return newInstance

    End Function
    ''' <summary>
    ''' Makes the base of a clone through the constructor marked "MadeByClone", then copies every
    ''' field that is not Int32, not Int32[] and not named 日付リスト. orgInstance is passed ByRef but is
    ''' never reassigned.
    ''' </summary>
    Public Shared Function Clone数値項目以外(ByRef orgInstance As cV4_請求_基本) As cV4_請求_基本
        Dim newInstance As New 施設版.cV4_請求_基本(orgInstance, orgInstance.サービスコード, orgInstance.サービスコード名称, "MadeByClone")
        For Each pField As Reflection.FieldInfo In myPublicFieldList
            With pField
                ' The empty Then branch is how the three skipped kinds are left out. VB's Or
                ' evaluates all three tests, which is harmless here because none has side effects.
                If .FieldType.Name = "Int32" Or .FieldType.Name = "Int32[]" Or .Name = "日付リスト" Then
                Else
                    .SetValue(newInstance, .GetValue(orgInstance))
                End If
            End With
        Next
        newInstance.更新キー = Guid.NewGuid.ToString
        Return newInstance
    End Function
#End Region
    ''' <summary>
    ''' Turns the region code text into an Integer with FCLib.fc.ToInt, casts it to the en地域区分 enum,
    ''' and passes it with the service type to c地域区分_単価 to get the unit price.
    ''' </summary>
    Public Shared Function Get単位数単価(iサービス種類 As Object, i地域区分 As String) As Integer
        Return 施設版.c地域区分_単価.f_Get地域区分_単価(iサービス種類, CType(FCLib.fc.ToInt(i地域区分, False), c地域区分_単価.en地域区分))
    End Function
    ''' <summary>
    ''' Returns the fixed Integer listed for each of the seven care-level strings. The match is an
    ''' exact string match, full-width digits included, so any other text, such as a half-width
    ''' "要介護1", falls through and returns 0.
    ''' </summary>
    Public Shared Function Get月内_最高支給限度額(i要介護度 As String) As Integer
        Dim flag As Integer = 0
        Select Case i要介護度
            Case "要支援１"
                flag = 4970
            Case "要支援２"
                flag = 10400
            Case "要介護１"
                flag = 16580
            Case "要介護２"
                flag = 19480
            Case "要介護３"
                flag = 26750
            Case "要介護４"
                flag = 30600
            Case "要介護５"
                flag = 35830
        End Select
        Return flag
    End Function
#Region "------◆◇◆─── サービス種類コードから、サービス種類名称を返す ──◆◇◆------"
    ''' <summary>
    ''' 一覧表などに表示する場合は　短縮名をオプションで指定する
    ''' </summary>
    ''' <param name="syurui">サービス種類コード</param>
    ''' <param name="getサービス種類名称オプション">サービス種類名称のタイトル</param>
    Public Shared Function Getサービス種類名称(syurui As Int32, Optional getサービス種類名称オプション As en.Getサービス種類名称_オプション = en.Getサービス種類名称_オプション.番号つき) As String
        ' Each Case sets two names: the full name is returned as the function value and pn holds
        ' the short name. Some short names begin with "予防". For those, the calendar option drops
        ' the first two characters with Mid(pn, 3); for example, 61 becomes "予防訪問介護" and then
        ' "訪問介護".
        Getサービス種類名称 = ""
        Dim pn As String = ""
        Select Case syurui
            Case 43 : Getサービス種類名称 = "居宅介護支援" : pn = Getサービス種類名称
            Case 46 : Getサービス種類名称 = "介護予防支援" : pn = Getサービス種類名称
            Case 11 : Getサービス種類名称 = "訪問介護" : pn = Getサービス種類名称
            Case 12 : Getサービス種類名称 = "訪問入浴" : pn = Getサービス種類名称
            Case 13 : Getサービス種類名称 = "訪問看護" : pn = Getサービス種類名称
            Case 14 : Getサービス種類名称 = "訪問リハ" : pn = Getサービス種類名称
            Case 15 : Getサービス種類名称 = "通所介護" : pn = Getサービス種類名称
            Case 16 : Getサービス種類名称 = "通所リハ" : pn = Getサービス種類名称
            Case 17 : Getサービス種類名称 = "用具貸与" : pn = Getサービス種類名称
            Case 21 : Getサービス種類名称 = "短期入所" : pn = Getサービス種類名称
            Case 22 : Getサービス種類名称 = "短期療養" : pn = Getサービス種類名称
            Case 23 : Getサービス種類名称 = "短期医療" : pn = Getサービス種類名称
            Case 24 : Getサービス種類名称 = "介護予防短期入所" : pn = "予防短期入所" : If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then pn = Mid(pn, 3)
            Case 25 : Getサービス種類名称 = "介護予防短期療養" : pn = "予防短期療養" : If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then pn = Mid(pn, 3)
            Case 26 : Getサービス種類名称 = "介護予防短期医療" : pn = "予防短期医療" : If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then pn = Mid(pn, 3)
            Case 61 : Getサービス種類名称 = "介護予防訪問介護" : pn = "予防訪問介護" : If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then pn = Mid(pn, 3)
            Case 62 : Getサービス種類名称 = "介護予防訪問入浴" : pn = "予防訪問入浴" : If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then pn = Mid(pn, 3)
            Case 63 : Getサービス種類名称 = "介護予防訪問看護" : pn = "予防訪問看護" : If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then pn = Mid(pn, 3)
            Case 64 : Getサービス種類名称 = "介護予防訪問リハ" : pn = "予防訪問リハ" : If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then pn = Mid(pn, 3)
            Case 65 : Getサービス種類名称 = "介護予防通所介護" : pn = "予防通所介護" : If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then pn = Mid(pn, 3)
            Case 66 : Getサービス種類名称 = "介護予防通所リハ" : pn = "予防通所リハ" : If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then pn = Mid(pn, 3)
            Case 67 : Getサービス種類名称 = "介護予防用具貸与" : pn = "予防用具貸与" : If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then pn = Mid(pn, 3)
            Case 71 : Getサービス種類名称 = "夜間対応型訪問介護" : pn = "夜間訪問"
            Case 72 : Getサービス種類名称 = "認知症対応型通所介護" : pn = "認知通所"
            Case 73 : Getサービス種類名称 = "小規模多機能型居宅介護" : pn = "小規模多機能"
            Case 74 : Getサービス種類名称 = "介護予防認知症対応型通所介護" : pn = "予防認知通所" : If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then pn = Mid(pn, 3)
            Case 75 : Getサービス種類名称 = "介護予防小規模多機能型居宅介護" : pn = "予防小規模" : If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then pn = Mid(pn, 3)
            Case 31 : Getサービス種類名称 = "居宅療養管理指導" : pn = "居宅療養"
            Case 34 : Getサービス種類名称 = "介護予防居宅療養管理指導" : pn = "予防居宅療養" : If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then pn = Mid(pn, 3)
            Case 38 : Getサービス種類名称 = "認知症対応型共同生活介護(短期利用)" : pn = "GH(短期)"
            Case 39 : Getサービス種類名称 = "介護予防認知症対応型共同生活介護(短期利用)" : pn = "予防GH(短期)" : If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then pn = Mid(pn, 3)
            Case 32 : Getサービス種類名称 = "認知症対応型共同生活介護(短期利用以外)" : pn = "認知症GH"
            Case 37 : Getサービス種類名称 = "介護予防認知症対応型共同生活介護(短期利用以外)" : pn = "予防認知GH" : If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then pn = Mid(pn, 3)
            Case 36 : Getサービス種類名称 = "地域密着型特定施設入居者生活介護" : pn = "地域特定施設"
            Case 33 : Getサービス種類名称 = "特定施設入居者生活介護" : pn = "特定施設"
            Case 35 : Getサービス種類名称 = "介護予防特定施設入居者生活介護" : pn = "予防特定施設" : If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then pn = Mid(pn, 3)
            ' 51 and 54 share one Case, and the inner If tells them apart.
            Case 51, 54
                If 51 = syurui Then
                    Getサービス種類名称 = "介護福祉施設サービス" : pn = "福祉施設"
                Else
                    Getサービス種類名称 = "小規模特養サービス" : pn = "小規模特養"
                End If
            Case 52 : Getサービス種類名称 = "介護保健施設サービス" : pn = "保健施設"
            Case 55 : Getサービス種類名称 = "介護医療院サービス" : pn = "介護医療院"
            Case 27 : Getサービス種類名称 = "特定施設入居者生活介護(短期利用)" : pn = "短期特定施設"
            Case 28 : Getサービス種類名称 = "地域密着型特定施設入居者生活介護(短期利用)" : pn = "短期地域特定"
            Case 99 : Getサービス種類名称 = "保険外" : pn = Getサービス種類名称
            ' An unlisted code leaves both names empty, so the 番号つき option returns only the number
            ' and a colon, for example "98:", and the other options return "".
            Case Else
                Getサービス種類名称 = Getサービス種類名称
        End Select
        ' The option chooses the output. With 番号つき, 11 gives "11:訪問介護". With 短縮名 or カレンダー表示名称 the
        ' result is pn, and these two differ only for the "予防" names trimmed above. Any other
        ' option value returns the full name.
        If getサービス種類名称オプション = en.Getサービス種類名称_オプション.番号つき Then
            Getサービス種類名称 = syurui & ":" & Getサービス種類名称
        ElseIf getサービス種類名称オプション = en.Getサービス種類名称_オプション.短縮名 Then
            Getサービス種類名称 = pn
        ElseIf getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then
            Getサービス種類名称 = pn
        End If
    End Function

    ''' <summary>
    ''' Numeric text goes to the Int32 overload through CInt, so "061" is treated the same as 61.
    ''' Only the letter codes "2A" and "2B" are handled here.
    ''' </summary>
    Public Shared Function Getサービス種類名称(stSyurui As String, Optional getサービス種類名称オプション As en.Getサービス種類名称_オプション = en.Getサービス種類名称_オプション.番号つき) As String
        If IsNumeric(stSyurui) Then
            Return Getサービス種類名称(CInt(stSyurui), getサービス種類名称オプション)
        End If

        Dim pn As String = ""
        Getサービス種類名称 = ""
        Select Case stSyurui
            Case "2A" : Getサービス種類名称 = "短期医療院" : pn = Getサービス種類名称
            Case "2B"
                Getサービス種類名称 = "介護予防短期医療院" : pn = "予防短期医療院"
                If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then pn = Mid(pn, 3)
            Case Else
                Getサービス種類名称 = Getサービス種類名称
        End Select
        ' Works the same way as the Int32 overload, except that the prefix is the original text;
        ' for example, "2B" with 番号つき gives "2B:介護予防短期医療院".
        If getサービス種類名称オプション = en.Getサービス種類名称_オプション.番号つき Then
            Getサービス種類名称 = stSyurui & ":" & Getサービス種類名称
        ElseIf getサービス種類名称オプション = en.Getサービス種類名称_オプション.短縮名 Then
            Getサービス種類名称 = pn
        ElseIf getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then
            Getサービス種類名称 = pn
        End If
    End Function
#End Region
    ''' <summary>
    ''' 施設請求でも加算合計計算でも使う
    ''' </summary>
    Public Shared Function Get合計サービス種類名称(syurui As Int32, sisetuKubun23or26 As String) As String
        ' Each code is tested by its own If, and the tests never overlap, so at most one
        ' assignment applies. Codes with no test, such as 43, return "".
        Get合計サービス種類名称 = ""
        If 11 = syurui Then Get合計サービス種類名称 = "訪問介護合計"
        If 12 = syurui Then Get合計サービス種類名称 = "訪問入浴介護合計"
        If 13 = syurui Then Get合計サービス種類名称 = "訪問看護合計"
        If 14 = syurui Then Get合計サービス種類名称 = "訪問リハビリテーション合計"
        If 15 = syurui Then Get合計サービス種類名称 = "通所介護合計"
        If 16 = syurui Then Get合計サービス種類名称 = "通所リハビリテーション合計"
        If 17 = syurui Then Get合計サービス種類名称 = "福祉用具貸与合計"
        If 21 = syurui Then Get合計サービス種類名称 = "短期入所生活介護合計"
        If 22 = syurui Then Get合計サービス種類名称 = "短期入所療養介護（介護老人保健施設）合計"
        If 23 = syurui Then
            Dim stKaigoSisetuMeisyo As String = ""
            ' Only the first character of sisetuKubun23or26 chooses the facility subtype. A
            ' character that is not listed leaves the subtype empty and gives "短期入所療養介護（）合計".
            Select Case Mid(sisetuKubun23or26, 1, 1)
                Case "1" : stKaigoSisetuMeisyo = "病院療養型"
                Case "2" : stKaigoSisetuMeisyo = "診療所療養型"
                Case "3" : stKaigoSisetuMeisyo = "認知症疾患型"
                Case "4" : stKaigoSisetuMeisyo = "基準適合診療所型"
                    '23の5。24,25,26はない。27以降28,29,30は未定
                Case "6" : stKaigoSisetuMeisyo = "ユニット型病院療養型"
                Case "7" : stKaigoSisetuMeisyo = "ユニット型診療所療養型"
                Case "8" : stKaigoSisetuMeisyo = "ユニット型認知症疾患型"
                Case "A" : stKaigoSisetuMeisyo = "病院経過型"
                Case "B" : stKaigoSisetuMeisyo = "認知症経過型"
                Case "C" : stKaigoSisetuMeisyo = "ユニット型病院経過型"
            End Select
            Get合計サービス種類名称 = "短期入所療養介護（" & stKaigoSisetuMeisyo & "）合計"
        End If

        If 24 = syurui Then Get合計サービス種類名称 = "介護予防短期入所生活介護合計"
        If 25 = syurui Then Get合計サービス種類名称 = "介護予防短期入所療養介護（介護老人保健施設）合計"
        ' Uses the same first-character table as code 23, but the name begins with "介護予防".
        If 26 = syurui Then
            Dim stKaigoSisetuMeisyo As String = ""
            Select Case Mid(sisetuKubun23or26, 1, 1)
                Case "1" : stKaigoSisetuMeisyo = "病院療養型"
                Case "2" : stKaigoSisetuMeisyo = "診療所療養型"
                Case "3" : stKaigoSisetuMeisyo = "認知症疾患型"
                Case "4" : stKaigoSisetuMeisyo = "基準適合診療所型"
                    '26の5。28,29,30は未定
                Case "6" : stKaigoSisetuMeisyo = "ユニット型病院療養型"
                Case "7" : stKaigoSisetuMeisyo = "ユニット型診療所療養型"
                Case "8" : stKaigoSisetuMeisyo = "ユニット型認知症疾患型"
                Case "A" : stKaigoSisetuMeisyo = "病院経過型"
                Case "B" : stKaigoSisetuMeisyo = "認知症経過型"
                Case "C" : stKaigoSisetuMeisyo = "ユニット型病院経過型"
            End Select
            Get合計サービス種類名称 = "介護予防短期入所療養介護（" & stKaigoSisetuMeisyo & "）合計"
        End If

        If 32 = syurui Then Get合計サービス種類名称 = "認知症共同生活合計"
        If 36 = syurui Then Get合計サービス種類名称 = "地域密着型特定施設合計"
        If 33 = syurui Then Get合計サービス種類名称 = "特定施設合計"
        If 35 = syurui Then Get合計サービス種類名称 = "介護予防特定施設合計"
        If 37 = syurui Then Get合計サービス種類名称 = "介護予防認知症共同生活合計"
        If 51 = syurui Then
            Get合計サービス種類名称 = "介護老人福祉施設合計"
        ElseIf 54 = syurui Then
            Get合計サービス種類名称 = "地域密着型介護老人福祉施設合計"
        End If
        If 52 = syurui Then Get合計サービス種類名称 = "介護老人保健施設合計"
        If 55 = syurui Then Get合計サービス種類名称 = "介護医療院合計"
        If 61 = syurui Then Get合計サービス種類名称 = "介護予防訪問介護合計"
        If 62 = syurui Then Get合計サービス種類名称 = "介護予防訪問入浴介護合計"
        If 63 = syurui Then Get合計サービス種類名称 = "介護予防訪問看護合計"
        If 64 = syurui Then Get合計サービス種類名称 = "介護予防訪問リハビリテーション合計"
        If 65 = syurui Then Get合計サービス種類名称 = "介護予防通所介護合計"
        If 66 = syurui Then Get合計サービス種類名称 = "介護予防通所リハビリテーション合計"
        If 67 = syurui Then Get合計サービス種類名称 = "介護予防福祉用具貸与合計"
        If 71 = syurui Then Get合計サービス種類名称 = "夜間対応型訪問介護合計"
        If 72 = syurui Then Get合計サービス種類名称 = "認知症対応型通所介護合計"
        If 74 = syurui Then Get合計サービス種類名称 = "介護予防認知症対応型通所介護合計"
        If 73 = syurui Then Get合計サービス種類名称 = "小規模多機能型居宅介護合計"
        If 75 = syurui Then Get合計サービス種類名称 = "介護予防小規模多機能型居宅介護合計"
        If 31 = syurui Then Get合計サービス種類名称 = "居宅療養管理指導合計"
        If 34 = syurui Then Get合計サービス種類名称 = "介護予防居宅療養管理指導合計"
        If 38 = syurui Then Get合計サービス種類名称 = "認知症共同生活(短期利用)合計"
        If 39 = syurui Then Get合計サービス種類名称 = "介護予防認知症共同生活(短期利用)合計"
        If 27 = syurui Then Get合計サービス種類名称 = "特定施設(短期利用)合計"
        If 28 = syurui Then Get合計サービス種類名称 = "地域密着型特定施設(短期利用)合計"
        If 99 = syurui Then Get合計サービス種類名称 = "保険外サービス合計"
    End Function
    ''' <summary>
    ''' Numeric text is passed to the Int32 overload. Any other text is resolved only for "2A" and
    ''' "2B"; all other text returns "".
    ''' </summary>
    Public Shared Function Get合計サービス種類名称(stSyurui As String, sisetuKubun23or26 As String) As String
        If IsNumeric(stSyurui) Then
            Return Get合計サービス種類名称(CInt(stSyurui), sisetuKubun23or26)
        Else
            Get合計サービス種類名称 = ""
            If "2A" = stSyurui Then Get合計サービス種類名称 = "短期入所療養介護（介護医療院）合計"
            If "2B" = stSyurui Then Get合計サービス種類名称 = "介護予防短期入所療養介護（介護医療院）合計"
        End If
    End Function
    Public Shared Function Getサービスコードから要介護度の取得(iサービス種類 As Int32, iサービスコード As String) As String
        Return ""
    End Function

    ''' <summary>
    ''' Decides by round trip through Get居宅To予防_サービス種類. A code that the mapping changes is a 居宅 code
    ''' and returns False; for example, 11 maps to 61. A code the mapping leaves unchanged returns
    ''' True; for example, 61 stays 61. 71 and 99 are excluded explicitly.
    ''' </summary>
    Public Shared Function Is予防サービス種類(syurui As Int32) As Boolean
        If 71 = syurui _
            OrElse 99 = syurui _
            OrElse syurui <> Get居宅To予防_サービス種類(syurui) Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' 2023は使わない
    ''' </summary>
    Public Shared Function Get予防To居宅_サービス種類(syurui As Int32) As Int32
        ' Starts from the input, so any code without a branch is returned unchanged. The branches
        ' reverse Get居宅To予防_サービス種類 for every pair it defines; for example, 63 gives 13 and 25
        ' gives 22.
        Get予防To居宅_サービス種類 = syurui
        If 61 <= syurui And syurui <= 67 Then
            Get予防To居宅_サービス種類 = syurui - 50
        ElseIf 24 <= syurui And syurui <= 26 Then
            Get予防To居宅_サービス種類 = syurui - 3
        ElseIf 34 = syurui Then
            Get予防To居宅_サービス種類 = syurui - 3
        ElseIf 35 = syurui Then
            Get予防To居宅_サービス種類 = 33
        ElseIf 37 = syurui Then
            Get予防To居宅_サービス種類 = 32
        ElseIf 39 = syurui Then
            Get予防To居宅_サービス種類 = 38
        ElseIf 46 = syurui Then
            Get予防To居宅_サービス種類 = 43
        ElseIf 74 = syurui Or 75 = syurui Then   '74-2=72 75-2=73
            Get予防To居宅_サービス種類 = syurui - 2
        End If
    End Function
    ''' <summary>
    ''' Numeric text goes through CInt and ToString, so leading zeros are lost; for example, "061"
    ''' returns "11". Among non-numeric text, only "2B" is changed, to "2A".
    ''' </summary>
    Public Shared Function Get予防To居宅_サービス種類(stSyurui As String) As String
        If IsNumeric(stSyurui) Then
            Return Get予防To居宅_サービス種類(CInt(stSyurui)).ToString
        Else
            Get予防To居宅_サービス種類 = stSyurui
            If "2B" = stSyurui Then Get予防To居宅_サービス種類 = "2A"
        End If
    End Function
    ''' <summary>
    ''' Starts from the input, so codes without a 予防 form, such as 51 or 71, come back unchanged.
    ''' That unchanged result is what Is予防サービス種類 tests. Examples: 12 gives 62, 23 gives 26, and 43
    ''' gives 46.
    ''' </summary>
    Public Shared Function Get居宅To予防_サービス種類(syurui As Int32) As Int32
        Get居宅To予防_サービス種類 = syurui
        If 11 <= syurui And syurui <= 17 Then
            Get居宅To予防_サービス種類 = syurui + 50
        ElseIf 21 <= syurui And syurui <= 23 Then
            Get居宅To予防_サービス種類 = syurui + 3
        ElseIf 31 = syurui Then
            Get居宅To予防_サービス種類 = 34
        ElseIf 33 = syurui Then
            Get居宅To予防_サービス種類 = 35
        ElseIf 32 = syurui Then
            Get居宅To予防_サービス種類 = 37
        ElseIf 38 = syurui Then
            Get居宅To予防_サービス種類 = 39
        ElseIf 43 = syurui Then
            Get居宅To予防_サービス種類 = 46
        ElseIf 72 = syurui Or 73 = syurui Then   '72+2=74 73+2=75
            Get居宅To予防_サービス種類 = syurui + 2
        End If
    End Function


    ''' <summary>
    ''' Is the mirror of the String overload of Get予防To居宅_サービス種類. Numeric text is converted through
    ''' the Int32 version, and among non-numeric text only "2A" is changed, to "2B".
    ''' </summary>
    Public Shared Function Get居宅To予防_サービス種類(stSyurui As String) As String
        If IsNumeric(stSyurui) Then
            Return Get居宅To予防_サービス種類(CInt(stSyurui)).ToString
        Else
            Get居宅To予防_サービス種類 = stSyurui
            If "2A" = stSyurui Then Get居宅To予防_サービス種類 = "2B"
        End If
    End Function
    ''' <summary>
    ''' Adds the "30日超" prefix when Is加減算M_短期系_30日超え is set, and otherwise returns meisyo unchanged.
    ''' It is Overridable, so subclasses can change the wording.
    ''' </summary>
    Public Overridable Function Convertサービス名称(meisyo As String) As String
        If Me.Is加減算M_短期系_30日超え Then
            meisyo = "30日超" & meisyo
        End If
        Return meisyo
    End Function


    Public Shared Function Get退所後の状況() As String()
        Dim retText As String() = New String(0) {}
        ' The text starts with "/", so element 0 of the result is an empty string, followed by the
        ' seven numbered entries, eight elements in all. The array created on the line above is
        ' replaced here.
        retText = Split("/1.非該当/3.医療機関入院/4.死亡/5.その他/6.介護老人福祉施設入所/7.介護老人保健施設入所/8.介護療養型医療施設入院", "/")
        Return retText
    End Function
    ''' <summary>
    ''' Rebuilds the items from scratch. DropDownList style stops free typing, and the list drops
    ''' down wider (200) than the closed box (50), so the full labels can be read.
    ''' </summary>
    Public Shared Sub MakeCombo摘要理由_多床室(combo As ComboBox)
        combo.DropDownStyle = ComboBoxStyle.DropDownList
        combo.Width = 50
        combo.DropDownWidth = 200
        With combo.Items
            .Clear()
            ' The first item is blank. Each following item pairs its numbered label with the digit
            ' that label starts with, and there is no item for 2.
            .Add(New FCLib.cComboData("", ""))
            .Add(New FCLib.cComboData("1.多床室入所", "1"))
            .Add(New FCLib.cComboData("3.感染症等による従来型個室入所", "3"))
            .Add(New FCLib.cComboData("4.居住面積が一定以下", "4"))
            .Add(New FCLib.cComboData("5.精神症状等による従来型個室入所", "5"))
        End With
    End Sub
    ''' <summary>
    ''' Collects the weekdays that have service in row 0 of the month grid, then creates one weekly
    ''' record for each of those weekdays. Each record uses the time of day from サービス開始_日時 and
    ''' サービス終了_日時.
    ''' </summary>
    Public Function スケジュールから週間DBデータリスト作成() As List(Of c週間DB_データ)
        Dim dbList As New List(Of c週間DB_データ)
        ' Declared with upper bound 7, so there are eight slots. The second loop reads only
        ' indices 1 to 7, so a 0 returned by 曜日_Index would be ignored.
        Dim youbiList(7) As Boolean
        ' Column 0 of the grid is not read. Columns 1 to 31 are treated as days of the month of
        ' サービス開始_日時. DateSerial moves a day past the month's end into the next month; for example,
        ' day 31 in a 30-day month becomes the 1st of the next month.
        For i As Integer = 1 To 31
            If Me.日付リスト.サービス日(0, i) > 0 Then
                Dim t日付 As Date = DateSerial(Year(サービス開始_日時), Month(サービス開始_日時), i)
                youbiList(FCLib.fc.d日付関係.曜日_Index(t日付, True)) = True
            End If
        Next
        ' Index i is also turned into the weekday name with Mid("日月火水木金土", i, 1), so 曜日_Index must
        ' use 1 for Sunday through 7 for Saturday for the names to match the dates.
        For i As Integer = 1 To youbiList.Length - 1
            If youbiList(i) = False Then Continue For
            ' The record is made by the Overridable factory, so a subclass can supply a derived
            ' record type, which is then filled in here.
            Dim newSchedule As c週間DB_データ = スケジュールから週間DBデータ設定()
            Dim s開始時刻 As String = FCLib.fc.d日付関係.時間HM(サービス開始_日時, False)
            Dim s終了時刻 As String = FCLib.fc.d日付関係.時間HM(サービス終了_日時, False)
            Dim t日付 As Date
            With newSchedule
                ' Every record uses the fixed date 2099-01-01, so records differ only by time of
                ' day and weekday.
                .サービス開始日時 = FCLib.DateJp.CDate("2099-01-01" & " " & s開始時刻)
                ' A 通院乗降 record has no duration, so its end time is set equal to its start time.
                If .Is通院乗降 Then
                    .サービス終了日時 = .サービス開始日時
                Else
                    .サービス終了日時 = FCLib.DateJp.CDate("2099-01-01" & " " & s終了時刻)
                    ' Compares the "HM" text rather than times, which works only if 時間HM returns
                    ' fixed-width text. If the start is later than the end, for example 22:00 to
                    ' 06:00, the end is moved to 2099-01-02 06:00. Equal times stay on the same
                    ' day.
                    If s開始時刻 > s終了時刻 Then
                        t日付 = DateSerial(Year(FCLib.DateJp.CDate("2099-01-01")), Month(FCLib.DateJp.CDate("2099-01-01")), 2)
                        .サービス終了日時 = FCLib.DateJp.CDate(FCLib.fc.d日付関係.西暦YMD(t日付) & " " & s終了時刻)
                    End If
                End If
                .対象_曜日 = Mid("日月火水木金土", i, 1) & "曜日"
                .対象_サービス種類 = Me.サービス種類
                .対象_FK_サービス事業者 = Me.FK_事業所
                .対象_サービスコード = Me.サービスコード
                ' Every record gets its own new key, even when several come from the same source
                ' entry.
                .更新キー = Guid.NewGuid.ToString
            End With
            dbList.Add(newSchedule)
        Next
        Return dbList
    End Function
    ''' <summary>
    ''' Is the creation hook used by スケジュールから週間DBデータリスト作成. This base version returns a plain
    ''' c週間DB_データ.
    ''' </summary>
    Public Overridable Function スケジュールから週間DBデータ設定() As c週間DB_データ
        Return New c週間DB_データ
    End Function

End Class
