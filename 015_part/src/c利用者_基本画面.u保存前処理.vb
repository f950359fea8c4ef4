' Before a user record is saved, this links it to a TMS user ID that was fetched earlier into
' mTmsCsuId, by sending the cloud code, that TMS ID and the local PK_利用者 to
' RenkeiRiyosha.CsuBundle. It runs only when the TMS button is visible and an ID is held. The ID
' is consumed at the start, so a later call does nothing until a new ID is fetched. Each failure
' shows a critical message that tells the user to upload through TMS and match the records by
' hand. Success shows nothing.
Imports FCLib
Imports FCLib.fc
Imports FcElneroProvider

Partial Public Class c利用者_基本画面
    Inherits c画面_基本_利用者リストあり

    ''' <summary>
    ''' TMSと利用者情報の連携（利用者の登録）
    ''' </summary>
    ''' <remarks></remarks>
    Private Async Sub u保存前処理()
        ' xMsg1 is the heading and xMsg2 the closing advice; every error message below is built
        ' from both, with the specific reason placed between them.
        Dim xMsg1 As String = "【名寄せエラー】" & Environment.NewLine
        Dim xMsg2 As String = "TMSアップロードで利用者情報をアップロードし、" & Environment.NewLine &
                              "手動で名寄せする必要があります。"

        'TMSボタン表示チェック
        If Me.IsVisibleBtnTmsから取得() = False Then Return

        'TMS利用者ID取得済みかチェック
        If String.IsNullOrEmpty(Me.mTmsCsuId) Then Return
        '紐づくTMS利用者IDをクリア（最後にクリアされるよう、処理の最初に記述すること）
        Dim xTmsRiyoushaId As String = Me.mTmsCsuId
        ' The field is cleared before any check or await, so every exit path, including errors and
        ' an early return, leaves no ID behind for the next save.
        Me.mTmsCsuId = String.Empty

        'クラウドコード取得
        '(クラウドコード2で施設名称を変更した結果、クラウドコードも変更されたケースを考慮)
        Dim xCloudCode As String = PropDB.FC_クラウドコード1 & PropDB.FC_クラウドコード2
        ' The concatenation is empty only when both cloud code parts are empty; one non-empty part
        ' is enough to proceed.
        If String.IsNullOrEmpty(xCloudCode) Then
            Dim xMsg As String() = {xMsg1, Environment.NewLine,
                                    "クラウドコードを取得することができなかったため、", Environment.NewLine,
                                    "名寄せ処理を行うことができませんでした。",
                                    Environment.NewLine, Environment.NewLine, xMsg2}
            MsgBox(String.Concat(xMsg), MsgBoxStyle.Critical)
            Return
        End If

        If String.IsNullOrEmpty(xTmsRiyoushaId) Then
            Dim xMsg As String() = {xMsg1, Environment.NewLine,
                                    "TMSの利用者IDを取得することができなかったため、", Environment.NewLine,
                                    "名寄せ処理を行うことができませんでした。",
                                    Environment.NewLine, Environment.NewLine, xMsg2}
            MsgBox(String.Concat(xMsg), MsgBoxStyle.Critical)
            Return
        End If

        If Me.mData Is Nothing OrElse String.IsNullOrEmpty(Me.mData.PK_利用者) Then
            Dim xMsg As String() = {xMsg1, Environment.NewLine,
                                    "利用者IDを取得することができなかったため、", Environment.NewLine,
                                    "名寄せ処理を行うことができませんでした。",
                                    Environment.NewLine, Environment.NewLine, xMsg2}
            MsgBox(String.Concat(xMsg), MsgBoxStyle.Critical)
            Return
        End If

        '連携処理（利用者名寄せ）
        Dim xElneroRenkei As New FcElneroProvider.RenkeiRiyosha
        ' The method is Async Sub, so the caller gets no task to await and is not held back while
        ' this request is pending.
        Dim xResp = Await xElneroRenkei.CsuBundle(xCloudCode, xTmsRiyoushaId, Me.mData.PK_利用者)
        If xResp Is Nothing Then
            Dim xMsg As String() = {xMsg1, Environment.NewLine,
                                    "レスポンスオブジェクトがNullのため、", Environment.NewLine,
                                    "名寄せ処理を行うことができませんでした。",
                                    Environment.NewLine, Environment.NewLine, xMsg2}
            MsgBox(String.Concat(xMsg), MsgBoxStyle.Critical)
            Return
        End If
        ' Only "NG" counts as failure here, and for it the server's response_message is appended
        ' after the advice; any other code is treated as success.
        If xResp.response_code = "NG" Then
            Dim xMsg As String() = {xMsg1, Environment.NewLine,
                                    "ネットワーク接続等の原因で、", Environment.NewLine,
                                    "名寄せ処理を行うことができませんでした。",
                                    Environment.NewLine, Environment.NewLine, xMsg2,
                                    Environment.NewLine, xResp.response_message}
            MsgBox(String.Concat(xMsg), MsgBoxStyle.Critical)
            Return
        End If
    End Sub

End Class
