' Draws the text that appears above, below and beside the user list on a tab screen, and chooses
' what is shown from the current MajorNo and MinorNo tab numbers. The header and footer routines
' draw fixed labels and the total user count. The Extra routine draws small boxed badges for
' independence, insurance, public-expense and burden status, then a status string such as the
' latest card end date or the plan or result state. It reads the cached user record for that
' string. It also uses Set保険証期限切れ情報 to colour an insurance end date and add dots by how soon it
' ends. DrawGraphByDate is a separate helper that draws up to three bars showing how far a date
' lies within a 90-day window.
Imports FCLib
Module m利用者リスト_大信田担当分
    ''' <summary>
    ''' ヘッダ表示処理
    ''' </summary>
    Function 利用者リスト_ヘッダ表示処理(g As Graphics, width As Integer, height As Integer, ByVal i表面色 As Color) As Boolean
        ' The caller's colour is replaced here, so every header label is drawn in black whatever
        ' was passed in.
        i表面色 = Color.Black

        Dim ret As Boolean = False
        ' Returns True only for the user-information and schedule tab groups, which tells the
        ' caller a header was drawn; any other tab gets False and no text.
        Select Case MajorNo
            Case en.タブボタン_番号.利用者情報
                ret = True
                fc.gグラフィック関係.draw文字列(g, 10, 4, "利用者名", Color.Black, "ＭＳ ゴシック", 9, True)
                Select Case MinorNo
                    Case en.タブシート_番号.利用者情報_基本, en.タブシート_番号.利用者情報_TOP
                        fc.gグラフィック関係.draw文字列(g, 150, 4, "担当者名", i表面色, "ＭＳ ゴシック", 9, True)
                    Case en.タブシート_番号.利用者情報_被保
                        fc.gグラフィック関係.draw文字列(g, 130, 4, "最新保険証期間", i表面色, "ＭＳ ゴシック", 9, True)
                    Case en.タブシート_番号.利用者情報_公費
                        fc.gグラフィック関係.draw文字列(g, 140, 4, "最新公費期間", i表面色, "ＭＳ ゴシック", 9, True)
                    Case en.タブシート_番号.利用者情報_負担額
                        fc.gグラフィック関係.draw文字列(g, 130, 4, "最新負担額期間", i表面色, "ＭＳ ゴシック", 9, True)
                    Case en.タブシート_番号.利用者情報_認定調査, en.タブシート_番号.利用者情報_注意事項
                        ' The user-name label has already been drawn, yet these two sheets report
                        ' False, so the caller treats them as having no header.
                        Return False
                End Select
            Case en.タブボタン_番号.月間スケジュール, en.タブボタン_番号.スケジュール実績, en.タブボタン_番号.施設予定管理, en.タブボタン_番号.施設実績管理
                ret = True
                fc.gグラフィック関係.draw文字列(g, 10, 4, "利用者名", Color.Black, "ＭＳ ゴシック", 9, True)
                Select Case MinorNo
                    Case en.タブシート_番号.月間スケジュール_TOP, en.タブシート_番号.月間スケジュール_プラン情報, en.タブシート_番号.スケジュール実績_TOP, en.タブシート_番号.スケジュール実績_実績, en.タブシート_番号.スケジュール実績_推移グラフ, en.タブシート_番号.施設予定管理_月間個人予定, en.タブシート_番号.施設実績管理_月間個人予定
                        If MajorNo = en.タブボタン_番号.スケジュール実績 Then
                        End If
                        fc.gグラフィック関係.draw文字列(g, 150, 4, "確定状態", i表面色, "ＭＳ ゴシック", 9, True)
                End Select
        End Select

        Return ret
    End Function
    ''' <summary>
    ''' フッタ表示処理
    ''' </summary>
    Function 利用者リスト_フッタ表示処理(g As Graphics, width As Integer, height As Integer, ByVal i表面色 As Color) As Boolean
        Dim ret As Boolean = False
        Dim fName As String = ""
        Dim s文字列 As String = ""
        Dim StFont As Font = New Font("ＭＳ ゴシック", 9, FontStyle.Regular)
        Dim sMozi As New SizeF
        Select Case MajorNo
            Case en.タブボタン_番号.利用者情報, en.タブボタン_番号.月間スケジュール, en.タブボタン_番号.スケジュール実績, en.タブボタン_番号.施設日常業務, en.タブボタン_番号.施設サービス計画, en.タブボタン_番号.施設予定管理, en.タブボタン_番号.施設実績管理
                ret = True
                ' The count is formatted with grouping, for example 1234 becomes "全利用者数：1,234名".
                s文字列 = "全利用者数：" & Format(RiyosyaList全利用者数, "##,##0") & "名"
                sMozi = g.MeasureString(s文字列, StFont)
                ' The string is measured first so it can be right-aligned with an 8-pixel margin
                ' from the given width.
                fc.gグラフィック関係.draw文字列(g, width - CInt(sMozi.Width) - 8, 4, s文字列, Color.Black, StFont)
        End Select
        ' The font is created on each call and disposed here because it is only used for measuring
        ' and drawing.
        StFont.Dispose()
        Return ret
    End Function
    Function 利用者リスト_Extra表示処理(ByRef rd As cCashRiyosya, taisyoTuki_hd As cCashHokensyo, g As Graphics,
                                        width As Integer, height As Integer,
                                        ButtonStatus As FCLib.en.ボタン_表示状態,
                                        kohiInf As String, futanInf As String, hiho判定日付 As Date) As Boolean
        ' The first case has an empty body. It exists so that service-plan, assessment and
        ' facility-plan screens skip the second case and are not rejected even when MinorNo
        ' matches one of those sheets.
        Select Case True
            Case Run.Isサービス計画書_全般, MajorNo = en.タブボタン_番号.アセスメント, MajorNo = en.タブボタン_番号.施設サービス計画
            Case MinorNo = en.タブシート_番号.利用者情報_注意事項, MinorNo = en.タブシート_番号.利用者情報_認定調査, MinorNo = en.タブシート_番号.日常業務_報告や連絡管理, MinorNo = en.タブシート_番号.日常業務_業務日誌
                Return False
        End Select
        Select Case MinorNo
            Case en.タブシート_番号.施設日常業務_ケア情報, en.タブシート_番号.施設管理_預り金管理
                Return False
        End Select
        ' Badges are 15-pixel boxes in a row starting at x=100. With top=3 the first box is drawn
        ' with arguments 99, 1, 114 and 15.
        Dim iColor_保険 As Color
        Dim iColor_公費 As Color
        Dim top As Integer
        Dim h_size As Integer
        Dim f_size As Integer
        Dim h_left As Integer
        Dim err_color As Color
        h_left = 100
        top = 3
        iColor_保険 = Color.FromArgb(255, 196, 136)
        iColor_公費 = Color.FromArgb(166, 166, 166)
        h_size = 15
        f_size = h_size
        Dim kohiStr As String
        kohiStr = IIf("" <> kohiInf, "公", "")
        ' At most one badge goes in the first slot: 自 for an independent user, else 保 when the
        ' card has no end date or ends before hiho判定日付, else 申 when the application category
        ' contains 中.
        If rd.Is自立 Then
            err_color = Color.ForestGreen
            fc.gグラフィック関係.draw文字列(g, h_left, top, "自", err_color, "ＭＳ ゴシック", 9)
            fc.gグラフィック関係.draw四角形(g, h_left - 1, top - 2, h_left + h_size - 1, top + f_size - 3, err_color, 1)
        Else
            If (mAdo.isNullDate(taisyoTuki_hd.syuryoBi) = True) OrElse (DateJp.CDate(fc.d日付関係.西暦YMD(taisyoTuki_hd.syuryoBi)) < hiho判定日付) Then
                fc.gグラフィック関係.draw文字列(g, h_left, top, "保", iColor_保険, "ＭＳ ゴシック", 9)
                fc.gグラフィック関係.draw四角形(g, h_left - 1, top - 2, h_left + h_size - 1, top + f_size - 3, iColor_保険, 1)
            Else
                If 0 < InStr(taisyoTuki_hd.SinseiKubun, "中") Then
                    err_color = Color.Blue
                    fc.gグラフィック関係.draw文字列(g, h_left, top, "申", err_color, "ＭＳ ゴシック", 9)
                    fc.gグラフィック関係.draw四角形(g, h_left - 1, top - 2, h_left + h_size - 1, top + f_size - 3, err_color, 1)
                End If
            End If
        End If
        ' The slot is advanced whether or not a badge was drawn, so 公 always sits at x=117.
        h_left = h_left + (h_size + 2)

        If "" <> kohiStr Then
            fc.gグラフィック関係.draw文字列(g, h_left, top, kohiStr, iColor_公費, "ＭＳ ゴシック", 9)
            fc.gグラフィック関係.draw四角形(g, h_left - 1, top - 2, h_left + h_size - 1, top + f_size - 3, iColor_公費, 1)
        End If
        Dim futanStr As String
        futanStr = ""
        If (futanInf <> "") Then
            futanStr = "負"
        End If
        If (futanStr <> "") Then
            ' Only 負 advances the position again, so it always lands at x=134 and leaves a gap
            ' when no 公 badge was drawn.
            h_left = h_left + (h_size + 2)
            fc.gグラフィック関係.draw文字列(g, h_left, top, futanStr, iColor_公費, "ＭＳ ゴシック", 9)
            fc.gグラフィック関係.draw四角形(g, h_left - 1, top - 2, h_left + h_size - 1, top + f_size - 3, iColor_公費, 1)
        End If
        Dim err_色 As Color
        Dim oStr As String
        Dim color_back As Color
        Dim h_left設 As Integer
        Dim h_top As Integer
        err_色 = Nothing
        color_back = Color.Black
        h_left設 = 0
        h_top = 3

        oStr = ""

        color_back = Color.Black
        ' Black is used while the button is in its clicked state. Otherwise the status text takes
        ' the tab's own background/frame colour, and some branches below may change it.
        If ButtonStatus <> en.ボタン_表示状態.クリック表示 Then
            color_back = Get背景色と枠色(Run.MajorNo)
        End If
        h_left設 = 150

        Select Case Run.MajorNo
            Case en.タブボタン_番号.利用者情報
                Select Case Run.MinorNo
                    Case en.タブシート_番号.利用者情報_TOP, en.タブシート_番号.利用者情報_基本
                        oStr = Mid(rd.TantosyaSimei, 1, 7)
                    Case en.タブシート_番号.利用者情報_被保
                        Dim oDot文字列 As String = ""
                        ' Asks for the card in effect on a far-future date, which gives the latest
                        ' card rather than the one for the current month.
                        Dim KaigoHokensha_rd保険証 As cCashHokensyo = rd.GetHokensyoInf(#12/31/2099#)

                        oStr = ""
                        If mAdo.isNullDate(KaigoHokensha_rd保険証.syuryoBi) Then
                        Else
                            ' This may recolour color_back to gray or dark red, or return up to
                            ' three dots that are appended after the era-style date.
                            Set保険証期限切れ情報(color_back, oDot文字列, KaigoHokensha_rd保険証.syuryoBi)
                            oStr = fc.d日付関係.和暦簡略Dot表示YMD(KaigoHokensha_rd保険証.syuryoBi) & oDot文字列
                        End If
                    Case en.タブシート_番号.利用者情報_公費
                        oStr = ""
                        If mAdo.isNullDate(rd.システム当月_KohiSyuryoBi) Then
                        Else
                            oStr = fc.d日付関係.和暦簡略Dot表示YMD(rd.システム当月_KohiSyuryoBi)
                        End If
                    Case en.タブシート_番号.利用者情報_負担額
                        oStr = ""
                        If mAdo.isNullDate(rd.システム当月_FutanSyuryoBi) Then
                        Else
                            oStr = fc.d日付関係.和暦簡略Dot表示YMD(rd.システム当月_FutanSyuryoBi)
                        End If
                End Select
            Case en.タブボタン_番号.月間スケジュール, en.タブボタン_番号.施設予定管理

                h_left設 = 170
                Select Case MinorNo
                    Case en.タブシート_番号.月間スケジュール_TOP, en.タブシート_番号.月間スケジュール_プラン情報
                    Case en.タブシート_番号.施設予定管理_月間個人予定
                        oStr = ""
                        Dim r旧月間スケ As cCashRiyosya = mCashManager.Get利用者情報(rd.PK_Key)
                        ' When the cache has no record for this key the method returns True right
                        ' away, so the badges stay but no status text is drawn.
                        If ("" = r旧月間スケ.PK_Key) Then Return True
                        oStr = r旧月間スケ.planJotai
                        ' A provisional state is shown as " -- " instead of the word.
                        If (oStr = "暫定") Then oStr = " -- "
                End Select
            Case en.タブボタン_番号.スケジュール実績, en.タブボタン_番号.施設実績管理

                h_left設 = 170
                Select Case MinorNo
                    ' These sheets leave oStr empty, so the final draw call below writes an empty
                    ' string at x=170.
                    Case en.タブシート_番号.スケジュール実績_TOP, en.タブシート_番号.スケジュール実績_実績
                    Case en.タブシート_番号.スケジュール実績_推移グラフ, en.タブシート_番号.施設実績管理_月間個人予定, en.タブシート_番号.施設実績管理_加減算設定, en.タブシート_番号.施設実績管理_付帯サービス
                        ' The result-status text uses this fixed colour on these sheets, whatever
                        ' the button state gave above.
                        color_back = Color.FromArgb(222, 211, 133)
                        oStr = ""
                        Dim r実績 As cCashRiyosya = mCashManager.Get利用者情報(rd.PK_Key)
                        If ("" = r実績.PK_Key) Then Return True
                        oStr = r実績.JissekiJotai
                        If (oStr = "暫定") Then oStr = " -- "
                        If (r実績.Is請求対象外 = True) Then
                            ' The 外 mark is placed 30 pixels right of the status text, at x=200,
                            ' when the user is outside billing.
                            fc.gグラフィック関係.draw文字列(g, h_left設 + 30, h_top, "外", Color.FromArgb(192, 0, 0), "ＭＳ ゴシック", 9)
                        End If
                End Select
            Case en.タブボタン_番号.施設日常業務
                h_left設 = 170
                oStr = ""
                Dim rd実績 As cCashRiyosya = mCashManager.Get利用者情報(rd.PK_Key)
                If ("" = rd実績.PK_Key) Then Return True
                oStr = rd実績.JissekiJotai
                If (oStr = "暫定") Then oStr = " -- "
            Case en.タブボタン_番号.日常業務
                Select Case Run.MinorNo
                    Case en.タブシート_番号.日常業務_提供_付帯サービス設定
                        Dim rd月間 As cCashRiyosya = mCashManager.Get利用者情報(rd.PK_Key)
                        If ("" = rd月間.PK_Key) Then Return True
                        oStr = ""
                End Select
        End Select
        ' This is reached for every tab not handled by an early return, often with an empty oStr.
        fc.gグラフィック関係.draw文字列(g, h_left設, h_top, oStr, color_back, "ＭＳ ゴシック", 9)
        Return True
    End Function
    ''' <summary>
    ''' 保険証の期限切れ情報を作成する
    ''' </summary>
    ''' <param name="i保険証_終了日"></param>
    ''' <param name="ioColor"></param>
    ''' <param name="oDot文字列"></param>
    Public Sub Set保険証期限切れ情報(ByRef ioColor As Color, ByRef oDot文字列 As String, ByVal i保険証_終了日 As Date, Optional ByVal i当日または基準日 As Date = #12:00:00 AM#)
        ' A null base date, including the omitted-argument default, means today.
        If (mAdo.isNullDate(i当日または基準日)) Then i当日または基準日 = fc.d日付関係.当日()
        oDot文字列 = ""
        Dim i終了日_差_日数 As Long
        ' Both differences run from the base date to the end date, so positive values mean the
        ' card has not ended yet.
        i終了日_差_日数 = DateDiff(DateInterval.Day, DateJp.CDate(fc.d日付関係.西暦YMD(i当日または基準日)), DateJp.CDate(fc.d日付関係.西暦YMD(i保険証_終了日)))
        Dim i終了日_差_月数 As Long
        i終了日_差_月数 = DateDiff(DateInterval.Month, DateJp.CDate(fc.d日付関係.西暦YMD(i当日または基準日)), DateJp.CDate(fc.d日付関係.西暦YMD(i保険証_終了日)))
        ' More than 30 days past the end date gives gray, and 0 to 30 days past or ending today
        ' gives dark red; in these cases no dots are added.
        If i終了日_差_日数 < -30 Then
            ioColor = Color.Gray
        ElseIf (i終了日_差_日数 <= 0) Then
            ioColor = Color.FromArgb(192, 0, 0)
        Else
            ' Dots count calendar-month boundaries, not 30-day blocks: an end date one day later
            ' but in the next month gives "..". Three or more months ahead gives no dots and
            ' leaves ioColor as the caller set it.
            If (0 = i終了日_差_月数) Then
                oDot文字列 = "."
            ElseIf (1 = i終了日_差_月数) Then
                oDot文字列 = ".."
            ElseIf (2 = i終了日_差_月数) Then
                oDot文字列 = "..."
            End If
        End If
    End Sub

    ''' <summary>
    ''' '白、グレー、黒 "…" の点ひとつを描画する
    ''' </summary>
    Public Sub DrawGraphByDate(ByVal g As Graphics, ByVal left As Integer, ByVal top As Integer, ByVal i表示色 As Color, ByVal i対象年月日 As Date, Optional i基準年月日 As Date = #12:00:00 AM#, Optional is残り日数方式 As Boolean = False)
        ' A null target date draws nothing, and a null base date falls back to today.
        If (mAdo.isNullDate(i対象年月日)) Then Return
        If (mAdo.isNullDate(i基準年月日)) Then i基準年月日 = fc.d日付関係.当日()
        Dim iFillColor As Color
        iFillColor = i表示色
        top = top + 2
        Dim h_size As Integer = 12
        Dim 経過日数 As Long
        経過日数 = DateDiff(DateInterval.Day, i対象年月日, i基準年月日)
        ' Only target dates from 0 to 90 days before the base date are drawn; future dates and
        ' older ones draw nothing.
        If (0 <= 経過日数 And 経過日数 <= 90) = False Then Return
        ' In remaining-days mode the count is flipped, so 10 days elapsed becomes 80 and all three
        ' bars appear.
        If is残り日数方式 Then
            経過日数 = 90 - 経過日数

        End If
        ' Each bar is 2 pixels wide. Each later bar is 4 pixels further right, starts 3 pixels
        ' lower and is 3 pixels shorter, giving heights 12, 9 and 6.
        If 経過日数 > 60 Then
            fc.gグラフィック関係.draw四角形_塗りつぶし(g, left, top, left + 2, top + h_size, iFillColor, iFillColor)
        End If
        left = left + 4
        top = top + 3
        h_size = h_size - 3
        If 経過日数 > 30 Then
            fc.gグラフィック関係.draw四角形_塗りつぶし(g, left, top, left + 2, top + h_size, iFillColor, iFillColor)
        End If
        left = left + 4
        top = top + 3
        h_size = h_size - 3
        ' The last bar is always drawn and turns red below 30. For example, 45 draws only the
        ' middle bar and the last bar in the given colour, while exactly 30 draws only the last
        ' bar in the given colour.
        If 経過日数 < 30 Then
            iFillColor = Color.Red
        End If
        fc.gグラフィック関係.draw四角形_塗りつぶし(g, left, top, left + 2, top + h_size, iFillColor, iFillColor)

    End Sub

End Module
