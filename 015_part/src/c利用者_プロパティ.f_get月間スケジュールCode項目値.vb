' Looks up the value of a monthly schedule code field for a given item name and service kind, and
' classifies service names as add-ons that are only entered as results. The lookup picks a
' service-kind-specific field list, scans the fields whose names contain "Code" and returns the
' value of the first field whose normalized name contains the normalized item name. The
' classification functions match keywords with InStr. The stricter check calls the broader one
' first.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports FCLib
Imports FCLib.fcConst

Partial Public Class c利用者_プロパティ

    ''' <summary>
    ''' Returns "" for items matched as handled elsewhere: names containing 夜間勤務 but not 夜間勤務等看護, or
    ''' containing ユニットケア体制, 欠員 or 身体拘束廃止未実施減算. It also returns "" for an unknown service kind or
    ''' when no field matches.
    ''' </summary>
    Private Shared Function f_get月間スケジュールCode項目値(ByVal iサービス種類 As Object, ByVal iプロパティ項目名 As String, ByVal i対象年月 As Integer) As String
        Dim ret As String
        Dim tFieldList() As System.Reflection.FieldInfo
        Dim L_Field As System.Reflection.FieldInfo
        Dim Lフィールド値 As String
        Dim L加算名称 As String
        Dim 施設区分文字列 As String
        Dim L項目名 As String

        '欠員対応加算はサービス種類単位ではなく利用者単位で、サービス計画作成時に手入力だったので、f_Get項目値_月間[]ではなく個別処理に
        If InStr(iプロパティ項目名, "夜間勤務") > 0 AndAlso 0 = InStr(iプロパティ項目名, "夜間勤務等看護") Then
            '夜間勤務等看護加算（訪問看護）はサービス種類単位ではなく事業所単位で、設定されるので、個別処理に
            Return ""
        ElseIf InStr(iプロパティ項目名, "ユニットケア体制") > 0 Then
            '認知症専門ケア加算（申し合わせ）等の（ユニットケア体制等）もCSV用の項目で、f_Get項目値_月間[]ではなく個別処理に
            Return ""
        ElseIf InStr(iプロパティ項目名, "欠員") > 0 Then
            Return ""
        ElseIf InStr(iプロパティ項目名, "身体拘束廃止未実施減算") > 0 Then
            '身体拘束廃止未実施減算はサービス種類単位ではなく事業所単位で、設定されるので、個別処理に
            Return ""
        Else
            ' The service kind is compared through ToString, so either a number or a string such
            ' as "2A" works, but Nothing would throw here.
            If "52" = iサービス種類.ToString Then
                tFieldList = cV4_月間スケジュール52_保健施設.MyPublicFieldList
            ElseIf "22" = iサービス種類.ToString OrElse "25" = iサービス種類.ToString Then
                tFieldList = cV4_月間スケジュール22_短期老健.MyPublicFieldList
            ElseIf "51" = iサービス種類.ToString Then
                tFieldList = cV4_月間スケジュール51_福祉施設.MyPublicFieldList
            ElseIf "54" = iサービス種類.ToString Then
                tFieldList = cV4_月間スケジュール54_小規模特養.MyPublicFieldList
            ElseIf "21" = iサービス種類.ToString OrElse "24" = iサービス種類.ToString Then
                tFieldList = cV4_月間スケジュール21_短期生活.MyPublicFieldList
            ElseIf "32" = iサービス種類.ToString OrElse "37" = iサービス種類.ToString Then
                tFieldList = cV4_月間スケジュール32_認知GH.MyPublicFieldList
            ElseIf "36" = iサービス種類.ToString OrElse "33" = iサービス種類.ToString OrElse "35" = iサービス種類.ToString Then
                tFieldList = cV4_月間スケジュール33_特定施設.MyPublicFieldList
            ElseIf "38" = iサービス種類.ToString OrElse "39" = iサービス種類.ToString Then
                tFieldList = cV4_月間スケジュール38_短期認知GH.MyPublicFieldList
            ElseIf "27" = iサービス種類.ToString OrElse "28" = iサービス種類.ToString Then
                tFieldList = cV4_月間スケジュール27_短期特定施設.MyPublicFieldList
            ElseIf "55" = iサービス種類.ToString Then
                tFieldList = cV4_月間スケジュール55_介護医療院.MyPublicFieldList
            ElseIf "2A" = iサービス種類.ToString OrElse "2B" = iサービス種類.ToString Then
                tFieldList = cV4_月間スケジュール2A_短期医療院.MyPublicFieldList
            Else
                ' After the assertion the caller still gets "", the same result as a missing
                ' field.
                fc._Assert(False, "不正なサービス種類 " & iサービス種類.ToString)
                Return ""
            End If
        End If

        'サービス種類別に、認知症緊急対応加算の名称が異なる違う場合の処理
        If "52" = iサービス種類.ToString AndAlso 0 < InStr(iプロパティ項目名, "認知症緊急対応") Then
            施設区分文字列 = cCashJigyosyo.f_Get施設区分_自社サービス種類別(iサービス種類, cCashJigyosyo.en部屋タイプ.従来型とユニット型に限定しない)
            If 0 < InStr(施設区分文字列, "Ⅰ") Then
                iプロパティ項目名 = iプロパティ項目名 & "１"
            ElseIf 0 < InStr(施設区分文字列, "Ⅱ") OrElse 0 < InStr(施設区分文字列, "Ⅲ") Then
                iプロパティ項目名 = iプロパティ項目名 & "２"
            End If
        End If

        ' Keeps the text after the last underscore. With no underscore InStrRev gives 0, so the
        ' whole name is kept, e.g. "X_認知症緊急対応加算１" becomes "認知症緊急対応加算１".
        L項目名 = Mid(iプロパティ項目名, InStrRev(iプロパティ項目名, "_") + 1)
        ret = ""
        For Each L_Field In tFieldList
            '１．Code項目ではない場合は次のデータ項目へ
            If 0 = InStr(L_Field.Name, "Code") Then
                Continue For
            End If

            L加算名称 = ""
            Lフィールド値 = ""
            '２．月間スケジュールと利用者プロジェクトTBLの加算項目名の違いを修正
            L加算名称 = Replace(L_Field.Name, "リハビリ", "リハ")
            L加算名称 = Replace(L加算名称, "ネットワーク", "") '2103996: 地域との連携会議（ネットワーク会議）参加　ネットワーク会議が邪魔しているので
            Lフィールド値 = Replace(L項目名, "リハビリ", "リハ")
            '３．同じ加算項目であれば、それに設定されている、値を返す
            '↓対象年月が201704より小さい場合は介護職員処遇改善加算の古い項目（_H2903なし）は見ない
            If i対象年月 < 201704 AndAlso L加算名称.Contains("介護職員処遇改善加算") AndAlso Not L加算名称.Contains("_H2903") Then
                Continue For
            End If
            ' Matching is containment of the item name inside the field name, so field order
            ' decides which of several candidates wins. GetValue(Nothing) reads the field without
            ' an instance.
            If InStr(L加算名称, Lフィールド値) > 0 Then
                ret = L_Field.GetValue(Nothing).ToString
                Exit For
            End If
            '４．若干名前を変えている加算項目の、値を返す
            Lフィールド値 = Replace(Lフィールド値, "認知症利用者", "認知症")
            Lフィールド値 = Replace(Lフィールド値, "認知症入居者", "認知症")
            Lフィールド値 = Replace(Lフィールド値, "医療連携体制加算", "医療連携加算")
            L加算名称 = Replace(L加算名称, "認知症利用者", "認知症")      'round_202106マスタ対応
            L加算名称 = Replace(L加算名称, "認知症入居者", "認知症")      'round_202106マスタ対応
            If InStr(L加算名称, Lフィールド値) > 0 Then
                ret = L_Field.GetValue(Nothing).ToString
                Exit For
            End If
        Next

        '５．月間スケジュールに項目がない場合の処理
        If ("" = ret) Then
            ' The message box appears only in debug builds. Otherwise a miss returns "" silently.
            If fc._IsDebug() Then
                MsgBox("Not Found - " & iプロパティ項目名 & " 種類=" & iサービス種類.ToString)
            End If
        End If
        Return ret
    End Function
    Public Shared Function f_Is実績のみの加算(ByVal iサービス名称 As String) As Boolean
        '利用者プロパティ内に、モニタリング加算などの、予定登録に表示されず、入力されるのみの加算があり、それかどうか判定
        f_Is実績のみの加算 = False
        ' Checked first because this name also contains 退所 and would otherwise match the keyword
        ' test below.
        If InStr(iサービス名称, "退院退所時連携加算") > 0 Then Return False
        ' True when any listed keyword occurs anywhere in the name. Matching is by substring, so
        ' longer names containing a keyword also qualify.
        If 0 < InStr(iサービス名称, "治療管理") _
               OrElse 0 < InStr(iサービス名称, "退所") OrElse 0 < InStr(iサービス名称, "退居") OrElse 0 < InStr(iサービス名称, "訪問看護") _
               OrElse 0 < InStr(iサービス名称, "情報提供") OrElse 0 < InStr(iサービス名称, "入所前後") OrElse 0 < InStr(iサービス名称, "在宅復帰") _
               OrElse 0 < InStr(iサービス名称, "連携診療") _
               OrElse 0 < InStr(iサービス名称, "ターミナル") OrElse 0 < InStr(iサービス名称, "看取り") OrElse 0 < InStr(iサービス名称, "所定") _
               OrElse 0 < InStr(iサービス名称, "口腔衛生管理") OrElse 0 < InStr(iサービス名称, "生活機能向上連携") OrElse 0 < InStr(iサービス名称, "栄養スクリーニング") _
               OrElse 0 < InStr(iサービス名称, "再入所時栄養連携") _
               OrElse 0 < InStr(iサービス名称, "配置医師緊急時対応") OrElse 0 < InStr(iサービス名称, "褥瘡マネジメント") OrElse 0 < InStr(iサービス名称, "かかりつけ医連携調整") Then
            Return True
        ElseIf 0 < InStr(iサービス名称, "入院時費用") OrElse 0 < InStr(iサービス名称, "外泊時在宅サービス利用費用") _
               OrElse 0 < InStr(iサービス名称, "他科受診時費用") Then
            Return True
        End If
        Return False
    End Function
    Public Shared Function f_Is実績のみの加算かつ本体不要(ByVal iサービス名称 As String) As Boolean
        '訪問看護実績のみ加算は、登録変更で追加する本体である訪問看護予定サービスが無い状態でも登録可能だが、それかどうか
        f_Is実績のみの加算かつ本体不要 = False
        If False = f_Is実績のみの加算(iサービス名称) Then Return False
        ' Applies only to names already classed as results-only, and narrows them to the terminal
        ' care, end-of-life and discharge keywords.
        If 0 < InStr(iサービス名称, "ターミナル") OrElse 0 < InStr(iサービス名称, "看取り") _
        OrElse 0 < InStr(iサービス名称, "退所後") OrElse 0 < InStr(iサービス名称, "退所時") OrElse 0 < InStr(iサービス名称, "退居時") Then
            Return True

        End If
        Return False
    End Function


End Class
