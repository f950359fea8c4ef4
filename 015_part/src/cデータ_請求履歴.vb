' Holds one billing-history record and copies it into a list-display row, turning the billing
' target and the output flags into short labels. The コメント field is filled from a list of user
' keys, taken either from form data or from per-user billing steps.
Imports FCLib

''' <summary>
''' リストおよび帳票表示用クラス
''' </summary>
Public Class cデータ_請求履歴
    Inherits cデータ_基本
    Public 請求対象年月 As Date
    Public 請求先 As String
    Public 事業所番号 As String
    Public 該当者数 As Integer
    Public 内容 As String
    Public 帳票出力済み As Boolean, FD出力済み As Boolean, CD_R出力済み As Boolean, 伝送データ出力済み As Boolean
    Public メモ As String
    Public コメント As String

    ''' <summary>
    ''' Any 請求先 other than "包括" or "利用者", including empty, is shown as "国保連".
    ''' </summary>
    Public Sub SetTo一覧表示データ(ByRef ld As c一覧表示_データクラス)
        With ld

            .Is請求履歴 = True
            .内部キー_請求履歴TBL_更新キー = Me.更新キー
            .表示用_請求計算完了日時 = Me.最終更新日
            .表示用_請求対象年月 = Me.請求対象年月
            If "包括" = Me.請求先 Then
                .表示用_請求先 = "包括"
            ElseIf "利用者" = Me.請求先 Then
                .表示用_請求先 = "利用者"
            Else
                .表示用_請求先 = "国保連"
            End If
            .表示用_請求事業所番号 = Me.事業所番号
            .表示用_請求該当者数 = Me.該当者数
            .表示用_請求内容 = Me.内容
            ' Output slots are fixed width and joined by ".", and FD wins over CD. Example: 帳票 and
            ' CD set with 伝送 unset gives "帳票.CD.    ".
            .表示用_請求出力先 = CStr(IIf(帳票出力済み, "帳票", "    ")) + "." +
                                    CStr(IIf(FD出力済み, "FD", IIf(CD_R出力済み, "CD", "  "))) +
                                    "." +
                                    CStr(IIf(伝送データ出力済み, "伝送", "    "))
            ' Only the first 20 characters of the memo are shown in the list.
            .表示用_請求メモ = Mid(Me.メモ, 1, 20)
        End With
    End Sub

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function


    ''' <summary>
    ''' Each user's FK_利用者 is added to a cSqlString with a tab as one argument, and the
    ''' TextExceptSQL result becomes the comment. The other overload does the same for per-user
    ''' billing data.
    ''' </summary>
    Public Sub SetToコメント(ByVal i利用者様式共通_リスト As List(Of cV4_データ_様式_共通))
        Dim scommdnt As New cSqlString
        For Each 利用者 As cV4_データ_様式_共通 In i利用者様式共通_リスト
            scommdnt.Add(利用者.FK_利用者, "", vbTab, "")
        Next
        Me.コメント = scommdnt.TextExceptSQL()

    End Sub

    Public Sub SetToコメント(ByVal i利用者請求書List As cデータ_請求手順_利用者別())
        Dim scomment As New cSqlString
        For Each 利用者 As cデータ_請求手順_利用者別 In i利用者請求書List
            scomment.Add(利用者.FK_利用者, "", vbTab, "")
        Next
        Me.コメント = scomment.TextExceptSQL()

    End Sub
End Class
