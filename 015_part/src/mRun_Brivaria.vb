' Builds Brivaria-specific tab sheet lists and routes a selected tab, sheet and page to the screen
' object that handles it. Makeタブ_Brivaria extends a caller-supplied list of sheet definitions for
' a major tab. DispatchPage_Brivaria later maps the chosen position onto a new screen instance and
' passes it to Run.Dispatchクライアント. The two share sheet numbers: the R4 and improvement-management
' sheets added here are the ones the dispatcher routes to the R4 pages and to c改善報告_メイン. Dispatch
' reads the current sheet and page from the shared Run state, so that state must be set before the
' call.
Imports FCLib

Module mRun_Brivaria
    ''' <summary>
    ''' Returns a new array holding the original sheets in their order, followed by any extra sheet
    ''' for the given major tab; other major tabs get the original sheets back as they were.
    ''' </summary>
    Public Function Makeタブ_Brivaria(iMajorNo As en.タブボタン_番号, i元のタブシートList As cタブシート_定義()) As cタブシート_定義()
        ' A Nothing list is treated as empty, so the result then holds only the added sheet, or no
        ' sheets at all for other major tabs.
        If i元のタブシートList Is Nothing Then i元のタブシートList = {}
        ' Building a new list leaves the caller's array unchanged while the extra sheet is
        ' appended after every original one.
        Dim r As New List(Of cタブシート_定義)(i元のタブシートList)
        Select Case iMajorNo
            ' Facility use management gains the R4 sheet, which the dispatcher routes to the
            ' twelve R4 page screens.
            Case en.タブボタン_番号.施設利用管理
                '20171005
                r.Add(New cタブシート_定義(en.タブシート_番号.施設管理_R4, "R4システム", , ))
            ' Daily work gains the improvement-management sheet, which the dispatcher routes to
            ' c改善報告_メイン.
            Case en.タブボタン_番号.施設日常業務
                'R3.7.15forR3
                r.Add(New cタブシート_定義(en.タブシート_番号.施設日常業務_改善管理, "リスク改善管理", , ))
        End Select
        Return r.ToArray
    End Function

    ''' <summary>
    ''' Creates one screen object per call and hands it to Run.Dispatchクライアント; the outer choice uses
    ''' iMajorNo, while every inner choice reads Run.MinorNo and Run.PageNo, so those must already
    ''' describe the wanted sheet and page.
    ''' </summary>
    Public Sub DispatchPage_Brivaria(iMajorNo As en.タブボタン_番号, iMinorNo As en.タブシート_番号, iPageNo As Integer)
        Select Case iMajorNo
            Case en.タブボタン_番号.施設利用管理
                ' Within facility use management only the R4 sheet is matched.
                Select Case Run.MinorNo
                    Case en.タブシート_番号.施設管理_R4               'R4管理
                        ' Pages 0 to 11 map in order onto the twelve R4 screens, for example
                        ' PageNo 3 opens the fourth screen, cR4_4_判定会議.
                        Select Case Run.PageNo
                            Case 0 : Run.Dispatchクライアント(New cR4_1_インテーク)
                            Case 1 : Run.Dispatchクライアント(New cR4_2_適正アセスメント)
                            Case 2 : Run.Dispatchクライアント(New cR4_3_専門職コメント)
                            Case 3 : Run.Dispatchクライアント(New cR4_4_判定会議)
                            Case 4 : Run.Dispatchクライアント(New cR4_5_暫定ケアプラン)
                            Case 5 : Run.Dispatchクライアント(New cR4_6_ICFアセスメント)
                            Case 6 : Run.Dispatchクライアント(New cR4_7_総合計画書1)
                            Case 7 : Run.Dispatchクライアント(New cR4_8_総合計画書2)
                            Case 8 : Run.Dispatchクライアント(New cR4_9_週間サービス計画)
                            Case 9 : Run.Dispatchクライアント(New cR4_10_モニタリング)
                            Case 10 : Run.Dispatchクライアント(New cR4_11_評価)
                            Case 11 : Run.Dispatchクライアント(New cR4_12_見直し判定)
                            ' Any page outside 0 to 11, including a negative one, falls back to
                            ' the facility-use list screen.
                            Case Else : Run.Dispatchクライアント(New c施設利用管理_一覧)
                        End Select
                End Select
            Case en.タブボタン_番号.アセスメント
                Select Case Run.MinorNo
                    Case en.タブシート_番号.アセスメント_TOP
                        Run.Dispatchクライアント(New cアセスメント_TOP画面)
                    Case en.タブシート_番号.アセスメント_簡易
                        Run.Dispatchクライアント(New c簡易アセスメント)
                    Case en.タブシート_番号.アセスメント_一覧
                        Run.Dispatchクライアント(New cアセスメント_一覧表示)
                    Case Else
                        ' An unmatched assessment sheet shows the major and minor numbers as
                        ' integers so the combination can be identified, and no screen is
                        ' dispatched.
                        MsgBox("MajorNo(" & CType(Run.MajorNo, Integer) & ") ?MinorNo(" & CType(Run.MinorNo, Integer) & ")")
                        ' Stop runs only when fc._IsDebug is set and breaks into an attached
                        ' debugger; otherwise the message box is the only effect.
                        If fc._IsDebug Then Stop
                End Select
            Case en.タブボタン_番号.施設サービス計画
                Select Case Run.MinorNo
                    Case en.タブシート_番号.施設サービス計画書_TOP
                        Run.Dispatchクライアント(New c施設サービス計画_TOP画面)
                    Case en.タブシート_番号.施設サービス計画書_通所
                        ' The page-by-page program screens are used only when one of these four
                        ' edition flags is set.
                        If fc.Is生活介護版 OrElse fc.Is老健版 OrElse fc.Is特養版 OrElse fc.Is介護医療院版 Then
                            Select Case Run.PageNo
                                Case 0 : Run.Dispatchクライアント(New c包括的自立支援プログラム_在宅の検討)
                                Case 1 : Run.Dispatchクライアント(New c包括的自立支援プログラム_ケアチェック表1)
                                Case 2 : Run.Dispatchクライアント(New c包括的自立支援プログラム_ケアチェック表2)
                                Case 3 : Run.Dispatchクライアント(New c包括的自立支援プログラム_ケアチェック表3)
                                Case 4 : Run.Dispatchクライアント(New c包括的自立支援プログラム_ケアチェック表4)
                                Case 5 : Run.Dispatchクライアント(New c包括的自立支援プログラム_ケアチェック表5)
                                Case 6 : Run.Dispatchクライアント(New c包括的自立支援プログラム_ケアチェック表6)
                                Case 7 : Run.Dispatchクライアント(New c包括的自立支援プログラム_ケアチェック表7)
                            End Select
                        Else
                            ' Every other edition gets the service plan list for this sheet,
                            ' whatever the page number.
                            Run.Dispatchクライアント(New cクライアント_サービス計画_一覧表示)
                        End If
                    Case en.タブシート_番号.施設サービス計画書_アセスメント
                        ' Pages 0 to 7 open the same program screens as the 通所 sheet, and page 8
                        ' adds the simple assessment.
                        Select Case Run.PageNo
                            Case 0 : Run.Dispatchクライアント(New c包括的自立支援プログラム_在宅の検討)
                            Case 1 : Run.Dispatchクライアント(New c包括的自立支援プログラム_ケアチェック表1)
                            Case 2 : Run.Dispatchクライアント(New c包括的自立支援プログラム_ケアチェック表2)
                            Case 3 : Run.Dispatchクライアント(New c包括的自立支援プログラム_ケアチェック表3)
                            Case 4 : Run.Dispatchクライアント(New c包括的自立支援プログラム_ケアチェック表4)
                            Case 5 : Run.Dispatchクライアント(New c包括的自立支援プログラム_ケアチェック表5)
                            Case 6 : Run.Dispatchクライアント(New c包括的自立支援プログラム_ケアチェック表6)
                            Case 7 : Run.Dispatchクライアント(New c包括的自立支援プログラム_ケアチェック表7)
                            Case 8 : Run.Dispatchクライアント(New c簡易アセスメント)
                        End Select
                    Case en.タブシート_番号.施設サービス計画書_施設
                        ' Pages map to fixed positions: 0 to 4 are the plan documents, conference
                        ' and inquiry screens, 7 is the daily schedule, and 8 and 9 are the
                        ' monitoring evaluation and summary.
                        Select Case Run.PageNo
                            Case 0 : Run.Dispatchクライアント(New c施設計画書_計画書1)
                            Case 1 : Run.Dispatchクライアント(New c施設計画書_計画書2)
                            Case 2 : Run.Dispatchクライアント(New c計画書_施設_計画書3)
                            Case 3 : Run.Dispatchクライアント(New c施設計画書_サービス担当者会議)
                            Case 4 : Run.Dispatchクライアント(New c施設計画書_照会内容)
                            Case 7 : Run.Dispatchクライアント(New c計画書_施設_日課計画表)
                            Case 8 : Run.Dispatchクライアント(New c施設計画書_モニタリング_評価)
                            Case 9 : Run.Dispatchクライアント(New c施設計画書_モニタリング_総括)
                        End Select
                    Case en.タブシート_番号.施設サービス計画書_リハビリ計画
                        Run.Dispatchクライアント(New cリハビリテーション実施計画書)
                    Case en.タブシート_番号.施設サービス計画書_栄養計画
                        ' Only pages 0 and 2 are routed for the nutrition plan.
                        Select Case Run.PageNo
                            Case 0 : Run.Dispatchクライアント(New cサービス計画_栄養ケア計画_S_A_M())
                            Case 2 : Run.Dispatchクライアント(New cサービス計画_栄養ケア計画_計画書())
                        End Select
                    Case en.タブシート_番号.施設サービス計画書_作成状況
                        Run.Dispatchクライアント(New cクライアント_施設サービス計画_一覧表示)
                    Case en.タブシート_番号.施設サービス計画書_経過記録
                        Run.Dispatchクライアント(New cサービス計画_経過記録)
                    Case en.タブシート_番号.施設サービス計画書_療養指導
                        ' Page 0 is rewritten to 8 in the shared Run state before matching, so
                        ' opening this sheet at the default page shows c主治医意見書, and later readers
                        ' of Run.PageNo see 8.
                        If Run.PageNo = 0 Then Run.PageNo = 8
                        Select Case Run.PageNo
                            Case 8 : Run.Dispatchクライアント(New c主治医意見書)
                        End Select
                End Select
            Case en.タブボタン_番号.施設日常業務
                Select Case Run.MinorNo
                    Case en.タブシート_番号.施設日常業務_ケア記録
                        Run.Dispatchクライアント(New cケア記録)
                    Case en.タブシート_番号.施設日常業務_レポート一覧
                        Run.Dispatchクライアント(New cレポート一覧)
                    Case en.タブシート_番号.施設日常業務_排泄管理
                        Select Case Run.PageNo
                            Case 0 : Run.Dispatchクライアント(New cV4_日常業務_排泄管理_一覧設定)
                            Case 1 : Run.Dispatchクライアント(New cV4_日常業務_排泄管理_利用者)
                        End Select
                    Case en.タブシート_番号.施設日常業務_リハビリ
                    Case en.タブシート_番号.施設日常業務_報告連絡
                        '20190314
                        If PropIni.IsDebug_新報告連絡画面 Then
                            ' With the PropIni debug flag set, page 0 opens the report screen and
                            ' page 1 the complaint screen.
                            Select Case Run.PageNo
                                Case 0 : Run.Dispatchクライアント(New c日常業務_報告連絡)
                                Case 1 : Run.Dispatchクライアント(New cV4_日常業務_苦情処理)
                            End Select
                        Else
                            ' Without the flag the report screen opens regardless of Run.PageNo.
                            Run.Dispatchクライアント(New c日常業務_報告連絡)
                        End If
                    Case en.タブシート_番号.施設日常業務_業務日誌
                        Run.Dispatchクライアント(New c日常業務_日誌)
                    Case en.タブシート_番号.施設日常業務_連絡票
                        Run.Dispatchクライアント(New c日常業務_FAX連絡票)
                    Case en.タブシート_番号.施設日常業務_改善管理
                        Run.Dispatchクライアント(New c改善報告_メイン)

                    Case en.タブシート_番号.施設日常業務_食事予定
                        Run.Dispatchクライアント(New c日常業務_食事予定_設定)

                    Case en.タブシート_番号.施設日常業務_ケア情報
                        Run.Dispatchクライアント(New c日常業務_ケア情報)
                End Select
        End Select
    End Sub

End Module
