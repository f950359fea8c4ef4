' Gives a fixed promised meal order (約束食事箋) to meal-order records that have 食事管理ID '1' and no
' 約束食事箋番号 yet. The public entry method stores the filter and the optional progress controls in
' shared fields, then runs the migration as the callback of LockありのDB更新. The migration first reads
' all matching records and groups them by meal type plus a bracketed note. It then adds one master
' row per group, numbered after the current maximum. Last, it writes each group's number and name
' back to its records.
Option Explicit On

Imports FCLib

''' <summary>
''' データ移行_約束食事箋のクラス
''' </summary>
''' <remarks></remarks>
Public Class cデータ移行_約束食事箋
    ''' <summary>
    ''' Holds the values for one group, copied from the first record seen with that key, plus the
    ''' number and name given to the group.
    ''' </summary>
    Private Class cデータ移行
        Public 食種区分 As String
        Public 食種区分_経管用濃厚流動食_備考 As String
        Public 食種区分_糖尿病食_備考 As String
        Public 食種区分_その他_備考 As String
        Public 請求加算対象_種類 As String
        Public 約束食事箋番号 As Integer
        Public 約束食事箋名称 As String
    End Class

    ''' <summary>
    ''' These are shared because the callback receives only adoObj. They are set for the length of
    ''' one migration run.
    ''' </summary>
    Private Shared lbl進行_メッセージ As System.Windows.Forms.Label
    Private Shared pbar進行_ゲージ As System.Windows.Forms.ProgressBar

    ''' <summary>
    ''' The count, the read and the update all use this one filter, so the rows written back are the
    ''' rows that were grouped.
    ''' </summary>
    Private Shared selectSql As String

    ''' <summary>
    ''' 約束食事箋のデータ移行
    ''' </summary>
    ''' <param name="adoObj">adoObj</param>
    ''' <remarks></remarks>
    Public Shared Sub s_Exec約束食事箋_データ移行(ByVal adoObj As cAdo, Optional lblMsg As System.Windows.Forms.Label = Nothing, Optional pbar As System.Windows.Forms.ProgressBar = Nothing)

        'V7から食事箋画面に表示している約束食事箋を固定して新設する
        '食事箋連絡票から拾い出す

        selectSql = "[食事管理ID] = '1' And [約束食事箋番号] Is Null"
        lbl進行_メッセージ = lblMsg
        pbar進行_ゲージ = pbar

        'データ移行対象があるかどうかのチェックは、
        '連絡票がテーブル更新されていて、Excelの約束食事箋ボタンが
        '押されていない場合もあるのでここで行う。
        If 0 < adoObj.GetRs_SelectCount("T_予定管理_食事箋_連絡票", selectSql, "", False) Then
            ' The migration runs only when at least one row matches the filter.
            adoObj.LockありのDB更新(AddressOf f_mig約束食事箋)
        End If

        ' The controls are cleared so a later run without controls does not update stale ones.
        lbl進行_メッセージ = Nothing
        pbar進行_ゲージ = Nothing
    End Sub

    Private Shared Function f_mig約束食事箋(ByVal adoObj As cAdo) As Boolean
        Dim cvt辞書_state新設 As New Dictionary(Of String, cデータ移行)
        Dim cvt辞書_食事管理情報 As New Dictionary(Of String, cデータ_食事管理情報)

        ' The defaults are loaded here because the new master rows read them for their 完食 initial
        ' values.
        cV4_日常業務_食事摂取_一覧設定.Init食事摂取_デフォルト値()

        ' 既存食事箋から拾ってきた食種区分に約束食事箋を新設する
        Dim intNo As Integer = 0
        adoObj.GetRs("Select Max([約束食事箋番号]) As MaxNo From [" & cデータ_約束食事箋._TBL名 & "]")
        ' Numbering continues after the highest existing number. For example, if the maximum is
        ' 12, the first new master gets 13.
        intNo = mAdo.Null2Int(adoObj.GetInt("MaxNo")) + 1
        '食事箋レコードを取得してcvt辞書へ
        If lbl進行_メッセージ IsNot Nothing Then
            pbar進行_ゲージ.Value = 0
            lbl進行_メッセージ.Text = "食事箋からデータを収集しています..."
            lbl進行_メッセージ.Refresh()
            pbar進行_ゲージ.Refresh()
        End If
        For Each select食事箋 In New SelectAll("T_予定管理_食事箋_連絡票", selectSql, "", adoObj)

            Dim rec食事箋 As New cデータ_食事管理情報
            select食事箋.Load_1レコード(rec食事箋, rec食事箋.GetType().GetFields())
            ' Records are keyed by 更新キー so the update pass can match table rows to their changed
            ' copies.
            cvt辞書_食事管理情報.Add(rec食事箋.更新キー, rec食事箋)

            With rec食事箋
                Dim strTarget As String
                strTarget = ""
                ' The checks run in order, so only one note is used. A 濃厚 match wins even if the
                ' text also contains その他.
                If 0 < InStr(.食種区分, "濃厚") Then
                    strTarget = .食種区分_経管用濃厚流動食_備考
                ElseIf 0 < InStr(.食種区分, "糖尿病") Then
                    strTarget = .食種区分_糖尿病食_備考
                ElseIf 0 < InStr(.食種区分, "その他") Then
                    strTarget = .食種区分_その他_備考
                End If
                If "" <> strTarget Then strTarget = "(" + strTarget + ")"
                Dim strKey As String
                ' For example, a meal type 糖尿病食 with the note 1600kcal gives the key
                ' 糖尿病食(1600kcal). With no note, the key is the bare meal type.
                strKey = .食種区分 & strTarget
                ' For stopped orders, the reason moves into the stop-reason field. The change is
                ' held in memory and saved in the update pass.
                If "中止" = .区分 Then
                    .区分_中止_理由 = .区分_理由
                    .区分_理由 = ""
                End If

                Dim rec見本 As cデータ移行 = Nothing
                ' Only the first record with a key sets the group's values, including 請求加算対象_種類.
                ' Later records with the same key reuse them.
                If Not cvt辞書_state新設.TryGetValue(strKey, rec見本) Then
                    rec見本 = New cデータ移行
                    rec見本.食種区分 = .食種区分
                    rec見本.食種区分_経管用濃厚流動食_備考 = .食種区分_経管用濃厚流動食_備考
                    rec見本.食種区分_糖尿病食_備考 = .食種区分_糖尿病食_備考
                    rec見本.食種区分_その他_備考 = .食種区分_その他_備考
                    rec見本.請求加算対象_種類 = .請求加算対象_種類
                    rec見本.約束食事箋番号 = intNo
                    intNo += 1
                    ' The name is cut to 40 half-width character widths. It gets the 療養食有 suffix
                    ' when the billing type contains 療養食.
                    rec見本.約束食事箋名称 = fc.s文字関係.Mid_半角文字数指定(
                        "旧食事箋 " & .食種区分 & strTarget & "" & IIf(0 < InStr(.請求加算対象_種類, "療養食"), " 療養食有", ""), 40, False)
                    cvt辞書_state新設.Add(strKey, rec見本)
                End If
                .約束食事箋番号 = rec見本.約束食事箋番号
                .約束食事箋名称 = rec見本.約束食事箋名称
            End With

        Next

        '約束食事箋の新設
        If 0 < cvt辞書_state新設.Count Then
            If lbl進行_メッセージ IsNot Nothing Then
                pbar進行_ゲージ.Value = 0
                pbar進行_ゲージ.Maximum = cvt辞書_state新設.Count
                lbl進行_メッセージ.Refresh()
                pbar進行_ゲージ.Refresh()
            End If
            Dim item As KeyValuePair(Of String, cデータ移行)
            Dim rec As cデータ移行
            For Each item In cvt辞書_state新設
                rec = item.Value
                For Each appendRs In New SelectAppend(cデータ_約束食事箋._TBL名, adoObj)
                    appendRs.Append()
                    Dim rec約束食事箋 As New cデータ_約束食事箋
                    With rec約束食事箋
                        ' Each master gets a new GUID key. Its display order equals its number, so
                        ' masters appear in creation order.
                        .更新キー = System.Guid.NewGuid.ToString()
                        .約束食事箋番号 = rec.約束食事箋番号
                        .表示SEQ番号 = .約束食事箋番号
                        .約束食事箋名称 = rec.約束食事箋名称
                        .摂食方法 = "1.経口摂取"
                        .有効フラグ = True
                        .療養食算定有無 = "1.算定しない"
                        ' Therapeutic-meal billing is switched on only when the group's billing
                        ' type contains 療養食.
                        If 0 < InStr(rec.請求加算対象_種類, "療養食") Then .療養食算定有無 = "2.算定する"
                        .完食_主食初期値 = fc.ToInt(cV4_日常業務_食事摂取_一覧設定.食事摂取_デフォルト値_食事_主食, False)
                        .完食_副食初期値 = fc.ToInt(cV4_日常業務_食事摂取_一覧設定.食事摂取_デフォルト値_食事_副食, False)
                        .完食_汁物初期値 = fc.ToInt(cV4_日常業務_食事摂取_一覧設定.食事摂取_デフォルト値_食事_汁物, False)
                        .完食_お茶類初期値 = fc.ToInt(cV4_日常業務_食事摂取_一覧設定.食事摂取_デフォルト値_食事_お茶類, False)
                    End With
                    appendRs.Save_1レコード(rec約束食事箋, rec約束食事箋.GetType().GetFields())

                    If lbl進行_メッセージ IsNot Nothing Then
                        ' The guard keeps Value from going past Maximum.
                        If pbar進行_ゲージ.Value < pbar進行_ゲージ.Maximum Then
                            pbar進行_ゲージ.Value += 1
                        End If
                        lbl進行_メッセージ.Text = "約束食事箋マスターを登録しています..." & "(" & _
                            Format(pbar進行_ゲージ.Value, "##0") & "/" & Format(pbar進行_ゲージ.Maximum, "") & ")"
                        lbl進行_メッセージ.Refresh()
                        pbar進行_ゲージ.Refresh()
                    End If
                Next

            Next

            If lbl進行_メッセージ IsNot Nothing Then
                pbar進行_ゲージ.Value = 0
                pbar進行_ゲージ.Maximum = cvt辞書_食事管理情報.Count
                lbl進行_メッセージ.Refresh()
                pbar進行_ゲージ.Refresh()
            End If
            ' The filter is selected again. Rows whose 更新キー was not collected are left unchanged.
            For Each selectUpdate食事箋 In New SelectUpdate("T_予定管理_食事箋_連絡票", selectSql, adoObj)

                Dim rec食事管理情報 As cデータ_食事管理情報 = Nothing

                If cvt辞書_食事管理情報.TryGetValue(selectUpdate食事箋.GetString("更新キー"), rec食事管理情報) Then
                    ' All fields of the copy are saved, which writes the group's number and name
                    ' and any moved stop reason.
                    selectUpdate食事箋.Save_1レコード(rec食事管理情報, rec食事管理情報.GetType().GetFields())

                    If lbl進行_メッセージ IsNot Nothing Then
                        If pbar進行_ゲージ.Value < pbar進行_ゲージ.Maximum Then
                            pbar進行_ゲージ.Value += 1
                        End If
                        lbl進行_メッセージ.Text = "食事箋に約束食事箋マスターを反映しています..." & "(" & _
                            Format(pbar進行_ゲージ.Value, "##0") & "/" & Format(pbar進行_ゲージ.Maximum, "") & ")"
                        lbl進行_メッセージ.Refresh()
                        pbar進行_ゲージ.Refresh()
                    End If
                End If

            Next

        End If

        '処理OK
        Return True
    End Function

End Class
