''' <summary>
''' Builds report-side settings from application data: a base report layout whose header and footer
''' depend on a chosen pattern, and a print-settings object filled from stored initial values. The
''' layout function takes its text from the report name and from the company information returned by
''' mCashManager. The settings function reads mCashManager.m初期値情報 and the stored copy count, passing
''' each value through Null2Int.
''' </summary>
Module fcReport印刷

    ''' <summary>
    ''' ヘッダーとフッターまで作成します
    ''' </summary>
    Public Function fcレポートレイアウト作成(帳票名 As String, レイアウトパターン As fc_レイアウトパターン) As FcReports.レポート_base.レポート_Baseレイアウト
        Dim rc As New FcReports.レポート_base.レポート_Baseレイアウト
        With rc
            ' なし clears both header and footer. The three normal patterns all put the report name
            ' in the centre header and the office name in the left footer and show both rules,
            ' differing only as noted below. An unlisted value leaves the layout's own defaults.
            Select Case レイアウトパターン
                Case fc_レイアウトパターン.なし
                    .ヘッダーレイアウト = FcReports.レポート_base.レポート_Baseレイアウト.em_ヘッダーレイアウト.なし
                    .フッターレイアウト = FcReports.レポート_base.レポート_Baseレイアウト.em_フッターレイアウト.なし
                Case fc_レイアウトパターン.ノーマル_なし
                    .ヘッダーレイアウト = FcReports.レポート_base.レポート_Baseレイアウト.em_ヘッダーレイアウト.ノーマル_なし
                    .フッターレイアウト = FcReports.レポート_base.レポート_Baseレイアウト.em_フッターレイアウト.ノーマル_なし
                    .Txtヘッダ中央.Text = 帳票名
                    .Txtフッタ左.Text = mCashManager.Get自社情報().事業所名称
                    .Lineヘッダ.Visible = True
                    .Lineフッタ.Visible = True
                Case fc_レイアウトパターン.ノーマル_なし_長タイトル用
                    .ヘッダーレイアウト = FcReports.レポート_base.レポート_Baseレイアウト.em_ヘッダーレイアウト.ノーマル_なし
                    .フッターレイアウト = FcReports.レポート_base.レポート_Baseレイアウト.em_フッターレイアウト.ノーマル_なし
                    .Txtヘッダ中央.Text = 帳票名
                    .Txtフッタ左.Text = mCashManager.Get自社情報().事業所名称
                    ' The long-title variant raises the two right-hand header boxes to 0.05 and
                    ' 0.2.
                    .Txtヘッダ右上.Top = 0.05F
                    .Txtヘッダ右下.Top = 0.2F
                    .Lineヘッダ.Visible = True
                    .Lineフッタ.Visible = True
                Case fc_レイアウトパターン.ノーマル_作成者なし
                    .ヘッダーレイアウト = FcReports.レポート_base.レポート_Baseレイアウト.em_ヘッダーレイアウト.ノーマル_なし
                    .フッターレイアウト = FcReports.レポート_base.レポート_Baseレイアウト.em_フッターレイアウト.ノーマル_なし
                    .Txtヘッダ中央.Text = 帳票名
                    .Txtフッタ左.Text = mCashManager.Get自社情報().事業所名称
                    ' The print date is Now in Japanese-era form, followed by the weekday text
                    ' from 曜日_カッコつき1文字.
                    .Txtヘッダ右下.Text = "印刷日：" + FCLib.fc.d日付関係.和暦YMD(Now, False) + " " + FCLib.fc.d日付関係.曜日_カッコつき1文字(Now)
                    .Lineヘッダ.Visible = True
                    .Lineフッタ.Visible = True
            End Select

        End With

        Return rc
    End Function

    Public Enum fc_レイアウトパターン
        なし
        ノーマル_作成者なし
        ノーマル_なし
        ノーマル_なし_長タイトル用
    End Enum

    Public Function Get印刷設定() As FcReports.c印刷関連_定義
        Dim rc As New FcReports.c印刷関連_定義

        With rc
            .印刷_A3たて_左位置 = FCLib.mAdo.Null2Int(mCashManager.m初期値情報.印刷_A3たて_左位置)
            .印刷_A3たて_上位置 = FCLib.mAdo.Null2Int(mCashManager.m初期値情報.印刷_A3たて_上位置)

            .印刷_A3よこ_左位置 = FCLib.mAdo.Null2Int(mCashManager.m初期値情報.印刷_A3よこ_左位置)
            .印刷_A3よこ_上位置 = FCLib.mAdo.Null2Int(mCashManager.m初期値情報.印刷_A3よこ_上位置)
            .印刷_A4たて_左位置 = FCLib.mAdo.Null2Int(mCashManager.m初期値情報.印刷_A4たて_左位置)
            .印刷_A4たて_上位置 = FCLib.mAdo.Null2Int(mCashManager.m初期値情報.印刷_A4たて_上位置)
            .印刷_A4よこ_左位置 = FCLib.mAdo.Null2Int(mCashManager.m初期値情報.印刷_A4よこ_左位置)
            .印刷_A4よこ_上位置 = FCLib.mAdo.Null2Int(mCashManager.m初期値情報.印刷_A4よこ_上位置)
            ' The copy count comes from the stored dialog setting, not from m初期値情報.
            .印刷_部数 = FCLib.mAdo.Null2Int(FCLib.PropRes.DlgPrintBusu)
            .印刷_Is体験版 = fc_.Is体験版モード
        End With

        Return rc
    End Function


End Module
