' Decides what the current user may open or save by combining mode flags from fc with per-user
' rights flags on PropRes. Isタブボタン_有効確認 gates top-level buttons, and Isタブシート_画面遷移_可否 gates moving
' to a sheet by applying mode rules first and then delegating to Isタブシート_有効確認. Isタブページ_有効確認 gates
' the numbered pages inside a sheet, and Is権限_保存または新規_可否確認 gates saving on the sheet Run currently
' shows. Admin normally passes, but some mode rules run before the admin check and so also block
' administrators.
Imports System.Security.Cryptography

Imports FCLib


Module PropRes_

	Public Const DOWNLOAD_URL_特養版専用 As String = "http://downloads.example/customer_download/v7_tokuyou/"
	Public Const DOWNLOAD_URL_老健版専用 As String = "http://downloads.example/customer_download/v7_rouken/"

	''' <summary>
	''' ユーザー権限_預り金管理　（施設版）
	''' </summary>
	''' <remarks></remarks>
	Public IsUser権限_預り金管理 As Boolean

	''' <summary>
	''' Reads the active screen from Run rather than taking parameters. Sheets not listed in the
	''' Select fall through and are saveable.
	''' </summary>
	Public Function Is権限_保存または新規_可否確認() As Boolean

        If PropRes.IsUserAdmin Then Return True

        ' On the 請求 button, the sheet number is never consulted.
        If Run.MajorNo = en.タブボタン_番号.請求 Then Return PropRes.IsUserTabSeikyu

        Select Case Run.MinorNo
            Case en.タブシート_番号.各種登録情報_職員
                Return PropRes.IsUserSyokuin
            Case en.タブシート_番号.利用者情報_基本 _
               , en.タブシート_番号.利用者情報_被保 _
               , en.タブシート_番号.利用者情報_公費 _
               , en.タブシート_番号.利用者情報_負担額 _
               , en.タブシート_番号.利用者情報_注意事項
                Return PropRes.IsUserTabRiyosya
            Case en.タブシート_番号.各種登録情報_保険者 _
              , en.タブシート_番号.各種登録情報_サービス事業所 _
              , en.タブシート_番号.各種登録情報_自社 _
              , en.タブシート_番号.各種登録情報_初期値 _
              , en.タブシート_番号.各種登録情報_保険外サービス _
              , en.タブシート_番号.各種登録情報_部屋情報 _
              , en.タブシート_番号.各種登録情報_その他情報
                Return PropRes.IsUserTabToroku
            Case en.タブシート_番号.施設実績管理_加減算設定
                Return PropRes.IsUser権限_加減算設定
            Case en.タブシート_番号.施設実績管理_付帯サービス      '@@@@20171208
                Return PropRes.IsUser権限_付帯サービス更新機能          '@@@@20171208
            Case en.タブシート_番号.施設サービス計画書_施設      '@@@@20210714
                Return PropRes.IsUser権限_施設サービス計画書更新機能

        End Select
		Return True
	End Function

	''' <summary>
	''' The two アセスメント tests are ordered so that 施設系 wins when 提供モード is also set, and both run
	''' before the admin check.
	''' </summary>
	Public Function Isタブボタン_有効確認(ByVal iMajorNo As en.タブボタン_番号) As Boolean

        If iMajorNo = en.タブボタン_番号.アセスメント AndAlso fc.Is施設系 Then Return True
        If iMajorNo = en.タブボタン_番号.アセスメント AndAlso fc.Isサービス提供モード Then Return False

        If PropRes.IsUserAdmin Then Return True
        ' TOP画面 shares the 請求 right, so a user without IsUserTabSeikyu loses both buttons.
        If iMajorNo = en.タブボタン_番号.請求 OrElse iMajorNo = en.タブボタン_番号.TOP画面 Then
            Return PropRes.IsUserTabSeikyu

        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' oIs画面モードによる画面遷移_不可 tells the caller why False came back. True means the current mode forbids
    ''' the sheet, and False with a False result means a rights check refused it. The flag is reset
    ''' first so a caller's old value is never reported.
    ''' </summary>
    Public Function Isタブシート_画面遷移_可否(ByVal iMajorNo As en.タブボタン_番号, _
                                    ByVal iMinorNo As en.タブシート_番号, _
                                    ByRef oIs画面モードによる画面遷移_不可 As Boolean) As Boolean


        oIs画面モードによる画面遷移_不可 = False


        '居宅支援系用
        If fc.Is居宅支援モード Then
            If iMinorNo = en.タブシート_番号.請求_利用者請求 Then
                oIs画面モードによる画面遷移_不可 = True
                Return False
            End If
        ElseIf fc.Is施設系 Then

        Else
            If iMajorNo = en.タブボタン_番号.アセスメント Then
                oIs画面モードによる画面遷移_不可 = True
                Return False

            Else
                If iMinorNo = en.タブシート_番号.居宅サービス計画書_居宅計画書 OrElse _
                   iMinorNo = en.タブシート_番号.居宅サービス計画書_予防計画書 Then
                    oIs画面モードによる画面遷移_不可 = True
                    Return False

                ElseIf iMinorNo = en.タブシート_番号.居宅サービス計画書_基本調査 Then
                    oIs画面モードによる画面遷移_不可 = True
                    Return False

                Else
                    '何もしない
                End If
            End If
        End If
        Return Isタブシート_有効確認(iMajorNo, iMinorNo)
	End Function

	''' <summary>
	''' Mode restrictions come first and return False even for admin. Only after CheckPASS do admin
	''' and per-user rights apply.
	''' </summary>
	Public Function Isタブシート_有効確認(ByVal iMajorNo As en.タブボタン_番号, ByVal iMinorNo As en.タブシート_番号) As Boolean

        If PropIni.IsDebug_提供_加減算設定画面を保留 Then
            If iMinorNo = en.タブシート_番号.施設実績管理_加減算設定 Then Return False
        End If

        If fc.Is居宅支援モード Then
            If iMajorNo = en.タブボタン_番号.請求 Then
                '@@@ミニファイル検証完了@@@
                If iMinorNo = en.タブシート_番号.請求_利用者請求 Then Return False
            End If


            '居宅の時は、スケジュール実績（月間スケジュール）の加算表示は制限をだす
            If iMajorNo = en.タブボタン_番号.スケジュール実績 Then
                '@@@ミニファイル検証完了@@@
                If iMinorNo = en.タブシート_番号.スケジュール実績_加算と表示 Then
                    Return False
                End If
            End If

        Else
            ' In facility mode, the assessment button, 居宅計画書 and 基本調査 jump past the non-facility
            ' refusals. 予防計画書 and 請求_包括支援_データ出力 still fall through to them and return False.
            If fc.Is施設系 AndAlso iMajorNo = en.タブボタン_番号.アセスメント Then _
               GoTo CheckPASS

            If fc.Is施設系 AndAlso iMinorNo = en.タブシート_番号.居宅サービス計画書_居宅計画書 Then _
                                                                            GoTo CheckPASS
            If fc.Is施設系 AndAlso iMinorNo = en.タブシート_番号.居宅サービス計画書_基本調査 Then _
                                                                           GoTo CheckPASS

            If iMajorNo = en.タブボタン_番号.アセスメント Then Return False

            If iMinorNo = en.タブシート_番号.居宅サービス計画書_居宅計画書 OrElse _
               iMinorNo = en.タブシート_番号.居宅サービス計画書_予防計画書 Then
                Return False

            ElseIf iMinorNo = en.タブシート_番号.居宅サービス計画書_基本調査 Then
                Return False

            Else
                '何もしない
            End If

            If iMajorNo = en.タブボタン_番号.請求 Then
                '@@@ミニファイル検証完了@@@
                If iMinorNo = en.タブシート_番号.請求_包括支援_データ出力 Then
                    Return False
                End If
            End If
        End If
CheckPASS:


        '管理者であれば、すべてOK
        If PropRes.IsUserAdmin Then Return True


        If iMajorNo = en.タブボタン_番号.各種登録情報 Then

            If iMinorNo = en.タブシート_番号.各種登録情報_職員 Then
                If PropRes.IsUserSyokuin = False Then Return False

            ElseIf iMinorNo = en.タブシート_番号.各種登録情報_その他情報 Then
                If PropRes.IsUserTabToroku = False Then Return False
            End If

        ElseIf iMajorNo = en.タブボタン_番号.維持管理 Then
            ' Non-admin users are always refused this sheet, whatever their other rights.
            If iMinorNo = en.タブシート_番号.維持管理_ユーザログイン Then
                Return False
            End If

        ElseIf iMajorNo = en.タブボタン_番号.スケジュール実績 Then
            If iMinorNo = en.タブシート_番号.スケジュール実績_推移グラフ Then
                ' The sheet opens if any one of the three graph rights is held. For example, with
                ' only 事業者別 set, the sheet passes here, then Isタブページ_有効確認 refuses page 0 and
                ' allows page 1.
                If (PropRes.IsUser推移グラフ_利用者別 OrElse _
                    PropRes.IsUser推移グラフ_事業者別 OrElse _
                    PropRes.IsUser推移グラフ_自社実績推移) = False Then
                    Return False
                End If
            End If
        End If

        Return True
    End Function

	''' <summary>
	''' Page 0 of a TOP sheet is its statistics page and page 1 its settings/status page, each tied
	''' to its own right. Sheet/page pairs not listed are allowed.
	''' </summary>
	Public Function Isタブページ_有効確認(iMinorNo As en.タブシート_番号, _
                               ByVal iPageNo As Integer) As Boolean


		If PropRes.IsUserAdmin Then Return True

		If iMinorNo = en.タブシート_番号.利用者情報_TOP AndAlso 0 = iPageNo Then _
																   Return PropRes.IsUser統計情報_利用者
		If iMinorNo = en.タブシート_番号.アセスメント_TOP AndAlso 0 = iPageNo Then _
																   Return PropRes.IsUser統計情報_アセスメント
		If iMinorNo = en.タブシート_番号.スケジュール実績_TOP AndAlso 0 = iPageNo Then _
																Return PropRes.IsUser統計情報_スケジュール実績
		If iMinorNo = en.タブシート_番号.各種登録情報_TOP AndAlso 0 = iPageNo Then _
																	Return PropRes.IsUser統計情報_登録情報

		'数値設定・現況 ------------------------
		If iMinorNo = en.タブシート_番号.居宅サービス計画書_TOP AndAlso 1 = iPageNo Then _
																	   Return PropRes.IsUser設定現況_サービス計画
		If iMinorNo = en.タブシート_番号.月間スケジュール_TOP AndAlso 1 = iPageNo Then _
																	  Return PropRes.IsUser設定現況_月間スケジュール
		If iMinorNo = en.タブシート_番号.スケジュール実績_TOP AndAlso 1 = iPageNo Then _
																Return PropRes.IsUser設定現況_スケジュール実績

		'推移グラフ
		If iMinorNo = en.タブシート_番号.スケジュール実績_推移グラフ AndAlso 0 = iPageNo Then _
																  Return PropRes.IsUser推移グラフ_利用者別
		If iMinorNo = en.タブシート_番号.スケジュール実績_推移グラフ AndAlso 1 = iPageNo Then _
																  Return PropRes.IsUser推移グラフ_事業者別
		If iMinorNo = en.タブシート_番号.スケジュール実績_推移グラフ AndAlso 2 = iPageNo Then _
																  Return PropRes.IsUser推移グラフ_自社実績推移

		Return True
	End Function

End Module
