' Builds the monthly service-ticket rows for one user's bill, for either the plan side or the
' actual side, and fills per-day flags and month-level option rows. Make提供票リスト applies the first
' treatment record to the monthly input and builds the rows with cV4_請求_基本.Make提供票. It then
' inserts month-unit option rows through add月単位のオプション行 and recalculates billing counts for both
' sides. The public fields must be set before the call, and both month-info objects must be
' non-null, because both are always used at the end.
Option Explicit On
Option Strict On
Imports System.Linq
Imports FCLib
Imports FCLib.en
Imports FCLib.fc.UserFunctions
Imports code = FCLib.ServiceCodeManager
Imports GrapeCity.ActiveReports.Document.Section

Partial Public Class cV4_請求_利用者情報
  Implements I利用者請求書_データ

  ''' <summary>
  ''' Its 月途中_変更日 is treated as "no mid-month change" when 0; otherwise it splits the month for the
  ''' medical-cooperation addition.
  ''' </summary>
  Public 保険証情報 As c請求_保険証情報

  Public 月途中の証変情報 As en月途中の証変情報
  ''' <summary>
  ''' These two days bound the medical-cooperation scan; a start of 0 makes the method derive the
  ''' range from 保険証情報 instead.
  ''' </summary>
  Public 新ロジックによる被保険者証切り替わりを考慮した開始日付 As Integer
  Public 新ロジックによる被保険者証切り替わりを考慮した終了日付 As Integer
  ''' <summary>
  ''' Indexed directly by day number 1–31; index 0 is allocated but never set.
  ''' </summary>
  Public 外泊リスト As List(Of Boolean)
  Public 公費リスト As List(Of c請求_公費情報)
  Public DB月単位情報_プラン As cV4_請求_月単位情報
  Public DB月単位情報_実績 As cV4_請求_月単位情報
  Public DB所定疾患と緊急時_施設療養費_リスト As List(Of cデータ_所定疾患と緊急時_施設療養費)

  ''' <summary>
  ''' ①特定施設③予防特定施設で利用する入り口
  ''' 1. 月単位のオプション行を各サービス行に割り振る
  ''' 2. 計算に必要な項目を先に計算しておく
  ''' </summary>
  ''' <param name="iプランまたは実績"></param>
  ''' <param name="iDB提供票_月間_リスト"></param>
  ''' <returns></returns>
  Public Overloads Function Make提供票リスト(ByVal iプランまたは実績 As プランまたは実績, ByVal iDB提供票_月間_リスト As List(Of cV4_提供票_月間DB_データ)) As List(Of cV4_請求_基本)
    ' The plan month info is the default and is replaced only for the actual side, so plan is used
    ' for any non-actual value.
    Dim DB月単位 As cV4_請求_月単位情報 = Me.DB月単位情報_プラン
    If (iプランまたは実績 = プランまたは実績.実績) Then
      DB月単位 = Me.DB月単位情報_実績
    End If

    '緊急時治療管理
    If (Me.DB所定疾患と緊急時_施設療養費_リスト IsNot Nothing AndAlso
        0 < Me.DB所定疾患と緊急時_施設療養費_リスト.Count) Then
      ' Only the first record of the list is applied to the monthly input.
      cデータ_所定疾患と緊急時_施設療養費.f_Set提供票_所定疾患療養費と緊急時治療管理(iDB提供票_月間_リスト, Me.DB所定疾患と緊急時_施設療養費_リスト(0))
    End If

    '通常の手順: 一旦提供票リストを作り、そこに月単位情報から作った提供票を加える
    Dim ret提供票リスト = cV4_請求_基本.Make提供票(en.ソート_請求_基本.画面表示用_時間順_短期系_用具_特地加算, iプランまたは実績, DB月単位, iDB提供票_月間_リスト, Me.公費リスト)

    '外泊時サービス初期化
    Me.外泊リスト = New List(Of Boolean)
    ' 32 entries, so that day numbers can index the list without subtracting one.
    For ix As Integer = 0 To 31
      Me.外泊リスト.Add(False)
    Next
    For Each obj In ret提供票リスト
      If fc.Is生活介護版 Then
        ' In the 生活介護 version only non-option rows that are 生活介護 schedules mark days; option rows
        ' are skipped.
        If obj.Isオプション行 OrElse Not obj.Is生活介護スケジュール Then Continue For
        For i As Integer = 1 To 31
          ' Day values are read from the actual side in both modes; a value above 0 marks that day
          ' as used.
          If 0 < obj.Get日付(プランまたは実績.実績, i, "") Then
            Me.外泊リスト(i) = True
          End If
        Next
      Else
        ' Option rows count only when they are the 外泊時費用 code, an 外泊時在宅サービス利用費用 row or a
        ' 試行的退所サービス費 row; other option rows are skipped.
        If (obj.Isオプション行) Then
          'Code外泊時費用ないものは試行的退所サービス費とか加算、ボランティア等対象外
          If obj.サービスコード <> cV4_月間スケジュール51_福祉施設.Code外泊時費用 AndAlso obj.is外泊時在宅サービス利用費用 = False AndAlso obj.Is試行的退所サービス費 = False Then Continue For
        Else
          'オプション行以外は移して良し
        End If
        For idx = 1 To 31
          If 0 < obj.Get日付(プランまたは実績.実績, idx, "") Then
            Me.外泊リスト(idx) = True
          End If
        Next
      End If
    Next

    '-------------------------------------------
    '緊急時加算FK
    Dim str月単位_種類13_緊急時加算FK_事業所 As String = Me.get_月単位_種類13_緊急時加算FK_事業所(iプランまたは実績)
    '特別管理加算
    Dim str月単位_種類13_特別管理加算FK_事業所 As String = Me.get_月単位_種類13_特別管理加算FK_事業所(iプランまたは実績)
    '訪問指導加算
    Dim str月単位_種類16_訪問指導加算FK_事業所 As String = Me.get_月単位_種類16_訪問指導加算FK_事業所(iプランまたは実績)

    '-------------------------------------------
    '緊急時治療管理
    Dim str月単位_種類63_緊急時治療管理FK_事業所 As String = Me.get_月単位_種類63_緊急時加算FK_事業所(iプランまたは実績)
    '特別管理加算
    Dim str月単位_種類63_特別管理加算FK_事業所 As String = Me.get_月単位_種類63_特別管理加算FK_事業所(iプランまたは実績)

    '医療連携による加算
    Dim int月単位_種類3X_医療連携_算定方法 As en医療連携加算_算定方法 = Me.get_月単位_種類3X_医療機関連携加算(iプランまたは実績)

    '-------------------------------------------
    For i As Integer = 0 To ret提供票リスト.Count - 1
      ' The upper bound is fixed when the loop starts; an option row inserted at i+1 is visited
      ' next and skipped as an option row.
      Dim t As cV4_請求_基本 = ret提供票リスト(i)

      '訪問指導加算
      If 16 = t.intサービス種類 AndAlso Not t.Isオプション行 Then
        ' Only the first type-16 service row of the matching office gets the option row, and Exit
        ' For then ends the whole loop, so later rows get no medical-cooperation handling.
        If str月単位_種類16_訪問指導加算FK_事業所 = t.FK_事業所 Then
          Dim 通所リハ As cV4_月間スケジュール16_通所リハ = cV4_月間スケジュール16_通所リハ.Cloneスケジュール(CType(ret提供票リスト(i), cV4_月間スケジュール16_通所リハ))
          add月単位のオプション行(iプランまたは実績, ret提供票リスト, i, 通所リハ, cV4_月間スケジュール16_通所リハ.Code訪問指導加算)
          Exit For
        End If
      End If

      '医療機関連携加算
      If fc.特定施設版_サービス種類 = t.intサービス種類 OrElse 35 = t.intサービス種類 Then
        If Not t.Isオプション行 Then
          If int月単位_種類3X_医療連携_算定方法 = en医療連携加算_算定方法.算定しない Then
          Else
            Dim is算定 As Boolean = False
            ' The whole-month or both-periods method adds the row unconditionally.
            If Me.get_月単位_種類3X_医療機関連携加算(iプランまたは実績) = en医療連携加算_算定方法.一ヶ月または両方の期間に算定する Then
              is算定 = True
            Else
              Dim 開始日 As Integer = Me.新ロジックによる被保険者証切り替わりを考慮した開始日付
              Dim 終了日 As Integer = Me.新ロジックによる被保険者証切り替わりを考慮した終了日付
              ' A start day of 0 sends the calculation to the insurance-card change date; any
              ' nonzero start uses the stored range as is.
              If 0 = 開始日 Then
                If 0 = Me.保険証情報.月途中_変更日 Then
                  If Me.get_月単位_種類3X_医療機関連携加算(iプランまたは実績) = en医療連携加算_算定方法.算定しない Then
                  Else
                    is算定 = True
                    終了日 = 0
                  End If
                Else
                  ' Example: a change date of 15 gives days 1–14 for the first half and day 15 to
                  ' the 請求年月_月末 day for the second half.
                  If Me.get_月単位_種類3X_医療機関連携加算(iプランまたは実績) = en医療連携加算_算定方法.月の前半のみ算定する Then
                    開始日 = 1
                    終了日 = Me.保険証情報.月途中_変更日 - 1
                  ElseIf Me.get_月単位_種類3X_医療機関連携加算(iプランまたは実績) = en医療連携加算_算定方法.月の後半のみ算定する Then
                    開始日 = Me.保険証情報.月途中_変更日
                    終了日 = fc.d日付関係.日付D_Int(Me.請求年月_月末)
                  End If
                End If
                ' is算定 is reset to False on every pass, so when this loop runs at least once no
                ' new row is cloned at 159; instead an existing addition row is updated.
                For iDay As Integer = 開始日 To 終了日
                  If 0 < ret提供票リスト(i).Get日付(iプランまたは実績, iDay, "") Then
                    ' The search runs forward from the service row, stops at the first 医療機関連携加算
                    ' row, sets its slot 32 and copies the service row's real counts as billing
                    ' counts.
                    For j As Integer = i + 1 To ret提供票リスト.Count - 1
                      If ret提供票リスト(j).サービスコード = cV4_月間スケジュール33_特定施設.Code医療機関連携加算 Then
                        ret提供票リスト(j).Set日付(iプランまたは実績, 32, 1, "")
                        ret提供票リスト(j).予定_請求回数 = t.予定_実回数
                        ret提供票リスト(j).実績_請求回数 = t.実績_実回数
                        Exit For
                      End If
                    Next
                  End If
                  is算定 = False
                Next
              Else
                For iDay As Integer = 開始日 To 終了日
                  If 0 < ret提供票リスト(i).Get日付(iプランまたは実績, iDay, "") Then
                    ' The addition is granted only when a used day exists in the range and the
                    ' card-change half matches the half chosen by the calculation method.
                    If (Me.月途中の証変情報 = en月途中の証変情報.月の前半 AndAlso Me.get_月単位_種類3X_医療機関連携加算(iプランまたは実績) = en医療連携加算_算定方法.月の前半のみ算定する) OrElse
                       (Me.月途中の証変情報 = en月途中の証変情報.月の後半 AndAlso Me.get_月単位_種類3X_医療機関連携加算(iプランまたは実績) = en医療連携加算_算定方法.月の後半のみ算定する) Then
                      is算定 = True
                      Exit For
                    End If
                  End If
                Next
              End If
            End If

            If is算定 Then
              If fc.特定施設版_サービス種類 = t.intサービス種類 Then
                ' Type 36 rows are cast to the community type but cloned as a 33 schedule.
                If 36 = t.intサービス種類 Then
                  Dim 地域密着型 As cV4_月間スケジュール33_特定施設 = cV4_月間スケジュール33_特定施設.Cloneスケジュール(CType(ret提供票リスト(i), cV4_月間スケジュール36_地域密着型特定施設))
                  add月単位のオプション行(iプランまたは実績, ret提供票リスト, i, 地域密着型, cV4_月間スケジュール33_特定施設.Code医療機関連携加算)
                Else
                  Dim 特定施設 As cV4_月間スケジュール33_特定施設 = cV4_月間スケジュール33_特定施設.Cloneスケジュール(CType(ret提供票リスト(i), cV4_月間スケジュール33_特定施設))
                  add月単位のオプション行(iプランまたは実績, ret提供票リスト, i, 特定施設, cV4_月間スケジュール33_特定施設.Code医療機関連携加算)
                End If
              Else
                Dim 予防特定施設 As cV4_月間スケジュール35_予防特定施設 = cV4_月間スケジュール35_予防特定施設.Cloneスケジュール(CType(ret提供票リスト(i), cV4_月間スケジュール35_予防特定施設))
                ' Preventive rows reuse the type-33 addition code.
                add月単位のオプション行(iプランまたは実績, ret提供票リスト, i, 予防特定施設, cV4_月間スケジュール33_特定施設.Code医療機関連携加算)
              End If
            End If
          End If
        End If
      End If
    Next

    ' Each side is recalculated after every row's billing values are cleared, with the requested
    ' side computed last.
    If iプランまたは実績 = プランまたは実績.プラン Then
      For Each t As cV4_請求_基本 In ret提供票リスト
        cV4_請求_基本.Clear数値など_請求情報関連(t)
      Next
      cV4_請求_基本.Calc請求回数_Make提供票の後(プランまたは実績.実績, ret提供票リスト, Me.公費リスト, Me.DB月単位情報_実績)
      For Each t As cV4_請求_基本 In ret提供票リスト
        cV4_請求_基本.Clear数値など_請求情報関連(t)
      Next
      cV4_請求_基本.Calc請求回数_Make提供票の後(プランまたは実績.プラン, ret提供票リスト, Me.公費リスト, Me.DB月単位情報_プラン)
    Else
      For Each t As cV4_請求_基本 In ret提供票リスト
        cV4_請求_基本.Clear数値など_請求情報関連(t)
      Next
      cV4_請求_基本.Calc請求回数_Make提供票の後(プランまたは実績.プラン, ret提供票リスト, Me.公費リスト, Me.DB月単位情報_プラン)
      For Each t As cV4_請求_基本 In ret提供票リスト
        cV4_請求_基本.Clear数値など_請求情報関連(t)
      Next
      cV4_請求_基本.Calc請求回数_Make提供票の後(プランまたは実績.実績, ret提供票リスト, Me.公費リスト, Me.DB月単位情報_実績)
    End If

    ' Both month-info objects are updated whatever side was requested.
    Me.DB月単位情報_プラン.Makeショートステイ_単位数累計List(プランまたは実績.プラン, ret提供票リスト)
    Me.DB月単位情報_実績.Makeショートステイ_単位数累計List(プランまたは実績.実績, ret提供票リスト)
    Return ret提供票リスト
  End Function

  ''' <summary>
  ''' ①特定施設③予防特定施設で利用 サービス行の後に付ける
  ''' </summary>
  ''' <param name="iプランまたは実績"></param>
  ''' <param name="io提供票リスト">指定Idxの後ろに足す</param>
  ''' <param name="i追加Idx"></param>
  ''' <param name="i追加する月単位のスケジュール"></param>
  ''' <param name="i月単位のオプションサービスコード"></param>
  Private Sub add月単位のオプション行(ByVal iプランまたは実績 As プランまたは実績,
                                    ByRef io提供票リスト As List(Of cV4_請求_基本),
                                    ByVal i追加Idx As Integer,
                                    ByVal i追加する月単位のスケジュール As cV4_請求_基本,
                                    ByVal i月単位のオプションサービスコード As String)
    ' Values are cleared on the passed schedule before the branch, so the cleared state is kept
    ' when no matching row is found and the clone is neither inserted nor stored.
    cV4_請求_基本.Clear数値など_請求情報関連(i追加する月単位のスケジュール)

    'クリア扱いの数をDBから戻す
    If 0 < InStr(i追加する月単位のスケジュール.オプション_サービスコード_リスト & vbCr, i月単位のオプションサービスコード & vbCr) Then
      '過去の提供票から行を探す
      For Each c請求Obj In io提供票リスト
        ' The trailing vbCr on both sides of the InStr test keeps code "12" from matching an entry
        ' "123". When the code is present, the first row of the same type and code is reused in
        ' place and nothing is inserted.
        If c請求Obj.strサービス種類 = i追加する月単位のスケジュール.strサービス種類 AndAlso
           c請求Obj.サービスコード = i月単位のオプションサービスコード Then
          i追加する月単位のスケジュール = c請求Obj
          Exit For
        End If
      Next

      ' Days 1–31 are zeroed and only slot 32 is set, so the row carries the month-unit count;
      ' billing counts are then copied from the real counts.
      With i追加する月単位のスケジュール
        For i As Integer = 1 To 31
          .Set日付(iプランまたは実績, i, 0, "")
        Next
        .Set日付(iプランまたは実績, 32, 1, "")
        .予定_請求回数 = .予定_実回数
        .実績_請求回数 = .実績_実回数

      End With
    Else
      '記号行追加モード
      With i追加する月単位のスケジュール
        ' Entries are vbCr-separated, the format the InStr test above expects.
        .オプション_サービスコード_リスト &= vbCr & i月単位のオプションサービスコード
        .サービスコード = i月単位のオプションサービスコード
        .開始時間 = ""
        .終了時間 = ""
        .Is明細行 = True

        Dim サービスコード名称 As String = ""
        Dim 単位数 As Integer = 0
        ' The master lookup is keyed by service type plus code at the first day of 対象年月; name and
        ' units arrive as ByRef outputs that default to "" and 0.
        ServiceCodeManager.GetKaigoMasterNameAndTanniSu_V4(fc.d日付関係.西暦YM_Int2Date月初(.対象年月), .strサービス種類 & .サービスコード, サービスコード名称, 単位数)

        .サービスコード名称 = サービスコード名称
        .サービス単位数 = 単位数
        For i As Integer = 1 To 31
          .Set日付(iプランまたは実績, i, 0, "")
        Next
        .Set日付(iプランまたは実績, 32, 1, "")
        .予定_請求回数 = .予定_実回数
        .実績_請求回数 = .実績_実回数
      End With

      'Idxに足す
      io提供票リスト.Insert(i追加Idx + 1, i追加する月単位のスケジュール)
    End If


  End Sub

End Class
