' Drives the end-date (discharge) controls of a room-reservation popup form and looks up default
' incidental services for it. s_show退所日カレンダーなどの設定_非設定 checks the short-stay flag and whether
' mData.終了日 differs from the open-ended sentinel m無期限_退所日. From that it shows or hides the end
' calendar, the end time and the toggle button, and on the first showing it seeds a default end
' date into both the calendar and mData. show開始_終了日_期間 reads the clicked calendar dates back to
' fill the period labels and day count. f_find付帯サービス_初期値情報 matches a service against a
' per-service-type default code list, and s_付帯サービス_AddHandlerSub wires the form's option controls
' to the shared change handler once.
Option Explicit On
Option Strict Off
Imports System.Data.SqlClient
Imports FCLib.cImage_file_tools

Imports FCLib

Partial Public Class cV4_吹き出し_New予約_部屋
    Inherits cV4_吹き出し_予約_共通


    Public mData As cデータ_予約情報

    ''' <summary>
    ''' Sentinel end date meaning "no end date"; it is compared with mData.終了日 and the calendar
    ''' value, and written back when the end date is removed.
    ''' </summary>
    Private m無期限_退所日 As Date
    Private mIs退所日を設定 As Boolean
    Private mIs退所日_デフォルト設定 As Boolean '退所日の一件目の設定時だけ、デフォルト設定
    ''' <summary>
    ''' While True, クライアントForm_Change予約者氏名 returns at once and keeps the linked user key.
    ''' </summary>
    Private mIsScreen2Dataの処理中 As Boolean

    Private ReadOnly m外泊 As cデータ_外出外泊

    Private mOld_PK_Key As String

    ''' <summary>
    ''' Guard that keeps s_付帯サービス_AddHandlerSub from attaching its handlers more than once; a second
    ''' attach would fire each handler twice per change.
    ''' </summary>
    Private mIs付帯サービス_AddHandler済み As Boolean

    Public WithEvents クライアントForm As f吹き出し_New部屋予約


    Private Sub s_show退所日カレンダーなどの設定_非設定()

        With クライアントForm

            ' Short stay always needs an end date, so the flag is forced on and the button is
            ' disabled, leaving the user no way to clear it.
            If mData._pIs利用はショートステイ Then
                mIs退所日を設定 = True
                .btn退所日の設定.Enabled = False
            Else
                .btn退所日の設定.Enabled = True
            End If

            ' A stored end date other than the sentinel also turns the flag on; this method only
            ' ever sets the flag to True.
            If mData.終了日 <> m無期限_退所日 Then
                mIs退所日を設定 = True
            End If

            Const memo_退所 As String = "退所"
            Dim 退所日を設定 As String = "退所日を設定"
            Dim 退所日の設定なし As String = "退所日の設定なし"


            ' In 生活介護版 both button captions swap "退所" for "退居".
            If Is生活介護版 Then
                退所日を設定 = Replace(退所日を設定, memo_退所, "退居")
                退所日の設定なし = Replace(退所日の設定なし, memo_退所, "退居")
            End If

            If mIs退所日を設定 Then
                .dateカレンダー_終了日.Visible = mIs退所日を設定
                .lbl終了時刻.Visible = mIs退所日を設定
                .time終了時刻.Visible = mIs退所日を設定
                ' Inside this branch the flag is True, so the caption always becomes 退所日の設定なし (the
                ' button then offers removal).
                .btn退所日の設定.Text = IIf(mIs退所日を設定, 退所日の設定なし, 退所日を設定)

                If mIs退所日_デフォルト設定 Then
                    mIs退所日_デフォルト設定 = False

                    ' Non-short-stay default is today; short stay derives it from the start date
                    ' below.
                    Dim d当日 As Date = d日付関係.当日(False)
                    If mData._pIs利用はショートステイ Then

                        'ショートの場合は、開始日に終了日をあわせる
                        '開始日動かせないので、開始日を参照
                        d当日 = .dateカレンダー_開始日._Myクリック年月日
                        ' Fallback chain: clicked start date, then mData.開始日, then today if both
                        ' are null.
                        If mAdo.isNullDate(d当日) Then
                            d当日 = mData.開始日
                        End If

                        If mAdo.isNullDate(d当日) Then
                            d当日 = d日付関係.当日(False)
                        Else
                            ' Checked before the 7-day shift, on the start day itself, against the
                            ' outing/overnight period in m外泊.
                            Dim is外泊中 As Boolean = m外泊 IsNot Nothing AndAlso d日付関係.Is期間の中に完全に含まれる(m外泊.開始日時.Date, m外泊.終了日時, d当日, d当日)

                            'プログラムのカレンダーの日付と、データ上の期間の範囲と一致したい。
                            'プログラムのカレンダーの日付から、
                            '１週間後の日付をデータ上の期間の範囲の最後の日付がになっている午前０時と比較してみて、
                            '１週間後＞＝日付の期間の範囲の最後の日付の出ない場合、
                            'プログラムの日付表示は、日付範囲の最後の日付にするべきだ。
                            d当日 = d日付関係.翌日または前日(d当日, 7)

                            ' Clamp to the last day of the outing, e.g. start on the 10th with the
                            ' outing ending on the 14th gives 17th, which becomes the 14th.
                            If is外泊中 AndAlso d当日 > m外泊.終了日時.Date Then
                                d当日 = m外泊.終了日時.Date
                            End If

                        End If
                    Else
                        d当日 = d日付関係.当日(False)
                    End If


                    '2014/5/27 コメント 吹き出し処理のスムーズ化
                    'クリックでカレンダーを表示するので、今表示されるカレンダーのように、内部カレンダーに年月をセットする。
                    .dateカレンダー_終了日._Myデフォルト年月 = d当日
                    ' Setting both month and day makes the calendar open on d当日 when clicked.
                    .dateカレンダー_終了日._Myデフォルト日付 = d日付関係.日付D_Int(d当日)
                    .dateカレンダー_終了日.Refresh()

                    'クリックでカレンダーを表示するので、今表示されるカレンダーの日付を、終了日として内部登録しておく。
                    mData.終了日 = d当日

                End If

            Else
                .btn退所日の設定.Text = 退所日を設定
                .dateカレンダー_終了日.Visible = False
                .dateカレンダー_終了日._Myデフォルト年月 = m無期限_退所日
                .dateカレンダー_終了日._Myデフォルト日付 = d日付関係.日付D_Int(m無期限_退所日)

                .lbl終了時刻.Visible = False

                '2014/9/18 終了時刻 無
                .time終了時刻.ResetText()

                .time終了時刻.Visible = False


                ' The data gets the sentinel and no end time, so it stays consistent with the
                ' hidden controls.
                mData.終了日 = m無期限_退所日

                '2014/9/18 終了時刻 無
                mData.終了時刻 = Nothing

                ' No end date means no duration, shown as "--".
                .lblDuration.Text = "【 -- 日間】"
            End If

        End With
    End Sub

    Private Sub show開始_終了日_期間()

        With クライアントForm

            Dim d開始日 As Date = .dateカレンダー_開始日._Myクリック年月日
            Dim d終了日 As Date = .dateカレンダー_終了日._Myクリック年月日


            ' Each label is refreshed only when its calendar holds a non-null date; otherwise it
            ' keeps its old text.
            If Not mAdo.isNullDate(d開始日) Then
                .lbl期間_開始日._My文字列 = d日付関係.和暦MD(d開始日, False)
                .lbl期間_開始日.Refresh()
            End If


            If Not mAdo.isNullDate(d終了日) Then
                .lbl期間_終了日._My文字列 = d日付関係.和暦MD(d終了日, False)
                .lbl期間_終了日.Refresh()
            End If

            If Not mAdo.isNullDate(d開始日) AndAlso Not mAdo.isNullDate(d終了日) Then


                Dim s期間 As String = "--"
                If m無期限_退所日 <> d終了日 Then
                    ' Inclusive day count: 1st to 3rd gives 2+1 = 3; an end before the start gives
                    ' zero or less, which Math.Max clamps to 0. The number becomes text by
                    ' implicit conversion.
                    s期間 = Math.Max(0L, DateDiff(DateInterval.Day, d開始日, d終了日) + 1)
                Else
                    ' A sentinel end date shows a blank month/day and keeps "--" as the duration.
                    .lbl期間_終了日._My文字列 = "  月  日"
                    .lbl期間_終了日.Refresh()
                End If

                .lblDuration.Text = "【 " & s期間 & " 日間】"
            End If

            ' Hidden whenever the data holds the sentinel, whatever the calendar click value is.
            If mData.終了日 = m無期限_退所日 Then
                .dateカレンダー_終了日.Visible = False
            End If

        End With
    End Sub



    Public Sub クライアントForm_Change予約者氏名(sender As System.Object, e As System.EventArgs)
        If Me.mIsScreen2Dataの処理中 Then Return
        ' A new name unlinks the reservation from the previously chosen user before the shared
        ' change handler runs.
        Me.mData.FK_利用者 = ""
        Me.mOld_PK_Key = ""
        クライアントForm_Value_Changed(sender, e)

    End Sub

    ''' <summary>
    '''  クライアントコントロール内を名前で探している
    ''' </summary>
    ''' <param name="i親コンテナ"></param>
    ''' <param name="iName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function f_findコントロールByName(ByVal i親コンテナ As Windows.Forms.Control, ByVal iName As String) As Windows.Forms.Control
        Dim mc As Windows.Forms.Control
        ' Depth-first search that returns the first control whose Name contains iName as a
        ' substring, so a partial name may match an earlier control; Nothing if none match.
        For Each mc In i親コンテナ.Controls

            If 0 < InStr(mc.Name, iName) Then
                Return mc
            End If


            If 0 < mc.Controls.Count Then
                Dim mc2 = Me.f_findコントロールByName(mc, iName)
                If mc2 IsNot Nothing Then
                    Return mc2
                End If
            End If

        Next


        Return Nothing
    End Function

    Private Function f_find付帯サービス_初期値情報(ByVal iサービス As cデータ_登録_保険外サービス, _
                                     Optional ByVal isショートステイ As Boolean = False, _
                                     Optional ByVal is予防 As Boolean = False) As cデータ_登録_保険外サービス


        Dim s付帯サービス初期値 As String = ""


        ' Each edition branch first returns Nothing when the service lacks the matching type flag,
        ' then loads that type's default code list; is予防 picks the preventive code.
        If Is老健版 Then

            If isショートステイ Then
                If Not iサービス.種類22_短期老健 Then Return Nothing
                '事業所マスタは、初期値情報の付帯サービス初期値に置き換える必要は無い。
                s付帯サービス初期値 = mCashManager.m初期値情報.Get付帯サービス初期値_コードリスト(CInt(IIf(is予防, 25, 22)))
            Else
                If Not iサービス.種類52_保健施設 Then Return Nothing
                '事業所マスタは、初期値情報の付帯サービス初期値に置き換える必要は無い。
                s付帯サービス初期値 = mCashManager.m初期値情報.Get付帯サービス初期値_コードリスト(52)
            End If

        ElseIf Is特養版 Then
            If isショートステイ Then
                If Not iサービス.種類21_短期生活 Then Return Nothing
                '事業所マスタは、初期値情報の付帯サービス初期値に置き換える必要は無い。
                s付帯サービス初期値 = mCashManager.m初期値情報.Get付帯サービス初期値_コードリスト(CInt(IIf(is予防, 24, 21)))
            Else
                If Not iサービス.種類51_福祉施設 AndAlso Not iサービス.種類54_小規模特養 Then Return Nothing
                '事業所マスタは、初期値情報の付帯サービス初期値に置き換える必要は無い。
                s付帯サービス初期値 = mCashManager.m初期値情報.Get付帯サービス初期値_コードリスト(fc.特養版_サービス種類)
            End If

        ElseIf Is介護医療院版 Then

            If isショートステイ Then
                If Not iサービス.種類2A_短期医療院 Then Return Nothing
                '事業所マスタは、初期値情報の付帯サービス初期値に置き換える必要は無い。
                s付帯サービス初期値 = mCashManager.m初期値情報.Get付帯サービス初期値_コードリスト(IIf(is予防, "2B", "2A"))
            Else
                If Not iサービス.種類55_介護医療院 Then Return Nothing
                '事業所マスタは、初期値情報の付帯サービス初期値に置き換える必要は無い。
                s付帯サービス初期値 = mCashManager.m初期値情報.Get付帯サービス初期値_コードリスト("55")
            End If


        ElseIf Is生活介護版 Then

            '事業所マスタは、初期値情報の付帯サービス初期値に置き換える必要は無い。

            Dim ifukushi_sisetsu As Integer = IIf(Not ("" = mCashManager.認証適用後のサービス種類別自社FK_事業所List(32)), CInt(IIf(is予防, 37, 32)), CInt(IIf(is予防, 35, fc_.特定施設版_サービス種類)))

            ' The base type is 32/37 when the office list for type 32 is non-empty, otherwise 35
            ' or fc_.特定施設版_サービス種類; short stay then overrides it to 38/39 or 27/28 from the license
            ' flags.
            If isショートステイ Then
                If m認証.Is認証_生活介護版_GH Then
                    If is予防 Then
                        ifukushi_sisetsu = 39
                    Else
                        ifukushi_sisetsu = 38
                    End If

                ElseIf m認証.Is認証_生活介護版_特定施設 Then
                    If m認証.Is認証_生活介護版_地域密着型特定施設 Then
                        ifukushi_sisetsu = 28
                    Else
                        ifukushi_sisetsu = 27
                    End If
                End If
            End If

            ' Each resolved type requires its own flag on iサービス, or the service gets no defaults.
            If 32 = ifukushi_sisetsu OrElse 37 = ifukushi_sisetsu Then
                If False = iサービス.種類32_痴呆共同 Then
                    Return Nothing

                End If
            ElseIf fc_.特定施設版_サービス種類 = ifukushi_sisetsu OrElse 35 = ifukushi_sisetsu Then
                ' When the facility type is 36, the community-based flag is checked instead of
                ' type 33.
                If 36 = fc_.特定施設版_サービス種類 Then
                    If False = iサービス.種類36_地域密着型特定施設 Then
                        Return Nothing

                    End If
                Else
                    If False = iサービス.種類33_特定施設 Then
                        Return Nothing

                    End If
                End If

            ElseIf 38 = ifukushi_sisetsu OrElse 39 = ifukushi_sisetsu Then
                '.種類39_短期介護予防共同生活
                '.種類38_短期認知症対応型共同生活

                If False = iサービス.種類38_短期痴呆共同 Then
                    Return Nothing

                End If
            ElseIf 27 = ifukushi_sisetsu Then
                If False = iサービス.種類27_短期特定施設 Then
                    Return Nothing

                End If
            ElseIf 28 = ifukushi_sisetsu Then
                If False = iサービス.種類28_短期地域密着型特定施設 Then
                    Return Nothing

                End If
            End If

            ' Only non-short-stay types are mapped by Get予防To居宅_サービス種類 before the lookup.
            If isショートステイ Then
            Else
                '2015/4/9 地域密着型対応
                ifukushi_sisetsu = cV4_請求_基本.Get予防To居宅_サービス種類(ifukushi_sisetsu)
            End If


            s付帯サービス初期値 = mCashManager.m初期値情報.Get付帯サービス初期値_コードリスト(ifukushi_sisetsu)


        End If


        ' The code list is rows split by vbCr with tab-separated columns; the first column is
        ' compared with 課金コード.
        Dim s行リスト() As String = Split(s付帯サービス初期値, vbCr)
        Dim mys() As String
        Dim s行 As String
        For Each s行 In s行リスト
            mys = Split(s行, vbTab)
            ' Resizing to exactly two elements keeps mys(0) addressable for every row.
            ReDim Preserve mys(1)
            If mys(0) = iサービス.課金コード Then

                ' Returns the same object passed in when any row matches; Nothing when none does.
                Return iサービス

            End If

        Next


        Return Nothing
    End Function

    Private Sub s_付帯サービス_AddHandlerSub()

        With クライアントForm

            If mIs付帯サービス_AddHandler済み Then Return
            mIs付帯サービス_AddHandler済み = True

            AddHandler .RadioButton1.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .RadioButton4.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .RadioButton3.CheckedChanged, AddressOf クライアントForm_Value_Changed

            AddHandler .CheckBox3.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .CheckBox2.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .CheckBox4.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .CheckBox1.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .CheckBox16.CheckedChanged, AddressOf クライアントForm_Value_Changed

            ' Row changes in the two lists go to their own handlers, not to
            ' クライアントForm_Value_Changed.
            AddHandler クライアントForm.My付帯サービス一覧リスト1._ev行Changed, AddressOf クライアントForm_My付帯サービス一覧リスト_行Changed

            AddHandler クライアントForm.My部屋吹き出し_居住サービス一覧リスト1._ev行Changed, AddressOf クライアントForm_My居住サービス一覧リスト_行Changed

        End With

    End Sub

End Class
