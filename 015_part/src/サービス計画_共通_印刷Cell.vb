' Shared print-cell helpers for service plans. One adds an optional creation-date cell outside the
' frame, driven by print settings. The other returns the user's name after the privacy masking
' conversion. Neither keeps state.
Option Strict On
Option Explicit On

Imports FCLib

Public Class サービス計画_共通_印刷Cell
    Public Shared Sub Create印刷Cell_枠外作成年月日(ByRef pdList As List(Of c印刷_Cell), ByRef pCell As c印刷_Cell, ByVal argTop As Integer, ByVal argLeft As Integer, ByVal argWidth As Integer, ByVal argHeihgt As Integer)
        ' A cell is added when printing blank dates is allowed or a date is set; with neither,
        ' pdList and pCell are left unchanged.
        If PropRes.印刷設定_居宅サービス計画_枠外作成年月日_未入力でも印刷 OrElse mAdo.isNullDate(PropRes.印刷設定_居宅サービス計画_枠外作成年月日) = False Then

            pCell = New c印刷_Cell
            pdList.Add(pCell)
            With pCell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                ' A blank date prints as the label with empty year, month and day fields to fill
                ' in by hand.
                If mAdo.isNullDate(PropRes.印刷設定_居宅サービス計画_枠外作成年月日) Then
                    .Text1 = "作成年月日　　　年　　月　　日"
                Else
                    .Text1 = "作成年月日　" & fc.d日付関係.和暦YMD(PropRes.印刷設定_居宅サービス計画_枠外作成年月日, False)
                End If
                .TextAlignH = en.印刷セル_テキスト印刷位置.中央
                .top = argTop
                .left = argLeft
                .width = argWidth
                .height = argHeihgt
            End With

        End If
    End Sub

    Public Shared Function Get個人情報保護用_利用者名(ByVal argFK_利用者 As String) As String
        Return m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, mCashManager.Get利用者情報(argFK_利用者).simei, 0)
    End Function
End Class
