' Shifts the year-month and date fields of chosen tables by an entered number of months, then
' rebuilds the unit-count tables for each month that ends up in the monthly results table. Setup
' adds one checkbox per entry of mトータルテスト年月更新データ, tagged with its table name. The copy button
' marks the matching entries and runs the shift inside a locked DB update. It then reads back the
' per-entry state the shift left behind. A separate button pushes old insurance-card end dates out
' by six months.
Imports FCLib
Partial Public Class dlg利用者追加
    Inherits System.Windows.Forms.Form

#Region "トータルテスト年月更新関係"
    ''' <summary>
    ''' Describes one table the shift can touch, plus per-run state. Is更新チェックあり and 更新レコード件数 are
    ''' reset by the copy button and the shift routine. 更新年月Int_リスト collects the distinct shifted
    ''' year-month values that the rebuild step later loops over.
    ''' </summary>
    Private Class cトータルテスト年月更新
        Public 画面表示_名称 As String
        Public テーブル名 As String
        Public 年月日_DB名List() As String 'MM/dd hh:mm:ss 
        ''' <summary>
        ''' Integer year-month fields; only positive values are shifted and recorded.
        ''' </summary>
        Public 年月Int_DB名List() As String
        ''' <summary>
        ''' An empty string means no key is rewritten; otherwise characters 10 to 15 of this field
        ''' are read as the year-month.
        ''' </summary>
        Public メインキー_DB名 As String

        Public Is更新チェックあり As Boolean
        Public 更新レコード件数 As Integer
        ''' <summary>
        ''' Stays Nothing until the copy button assigns a new list, so the shift routine must only
        ''' run after that reset.
        ''' </summary>
        Public 更新年月Int_リスト As List(Of Integer)

        ''' <summary>
        ''' The arrays are stored as given; either may be Nothing, which the shift routine checks
        ''' before looping.
        ''' </summary>
        Public Sub New(ByVal i画面表示_名称 As String, ByVal iテーブル名 As String, ByVal i年月日_DB名List() As String, ByVal i年月Int_DB名List() As String, ByVal iメインキー_DB名 As String)
            画面表示_名称 = i画面表示_名称
            テーブル名 = iテーブル名
            年月日_DB名List = i年月日_DB名List
            年月Int_DB名List = i年月Int_DB名List
            メインキー_DB名 = iメインキー_DB名
        End Sub
    End Class
    ''' <summary>
    ''' Lays out the test tool. It shows the first month with results, then adds one checkbox per
    ''' table entry, stacked below the template checkbox chkテーブル名称1.
    ''' </summary>
    Private Sub execトータルテスト更新_前準備()


        Dim top As Integer

        '実績データ等が属するメインオブジェクトを背面から最前面に
        grpトータルテスト年月更新.BringToFront()
        'チェック用オプションボタンは一番上へ
        grpトータルテスト年月更新.Controls.Remove(chkトータルテスト年月更新_表示)
        Me.Controls.Add(chkトータルテスト年月更新_表示)
        chkトータルテスト年月更新_表示.BringToFront()


        ' Placed on the group's top edge, 6 pixels in, where the group caption sits.
        chkトータルテスト年月更新_表示.Location = New Point(grpトータルテスト年月更新.Left + 6, grpトータルテスト年月更新.Top)
        chkトータルテスト年月更新_表示.ForeColor = System.Drawing.Color.Maroon


        grpトータルテスト年月更新.Visible = False
        Me.GroupBox5.Visible = False

        ' Stays (実績なし) when no row has 対象年月 of 201204 or later. Otherwise the earliest such month
        ' is shown, since rows come ordered by 対象年月 and the loop exits after the first.
        lbl実績開始年月.Text = "(実績なし)"
        For Each o As cAdo In New SelectAll("T_実績管理_月間個人実績_月単位", "[対象年月] >= 201204", "[対象年月]", fc.AdoObj_Seq)
            With o

                Dim i実績開始 As Integer = .GetInt("対象年月")
                lbl実績開始年月.Text = fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(i実績開始), False) & "から"
                Exit For
            End With
        Next



        ' Each new checkbox starts at the template's position and moves down by its own height
        ' less 5 pixels.
        top = Me.chkテーブル名称1.Top

        Dim chkTable As CheckBox

        For Each sTbl As cトータルテスト年月更新 In mトータルテスト年月更新データ

            chkTable = New CheckBox

            grpトータルテスト年月更新.Controls.Add(chkTable)
            chkTable.Location = New Point(Me.chkテーブル名称1.Left, top)

            chkTable.Width = grpトータルテスト年月更新.Width - chkTable.Left - 2
            top += (chkTable.Height + 0 - 5)

            ' The tag carries the table name, which the copy button matches against テーブル名 to read
            ' the user's choice.
            chkTable.Tag = sTbl.テーブル名
            chkTable.Text = sTbl.画面表示_名称
            chkTable.ForeColor = Color.Black
            Dim recCount As Integer = fc.AdoObj_Seq.GetRs_SelectCount(sTbl.テーブル名, "", "", False)
            ' Tables with no rows start unchecked.
            chkTable.Checked = 0 < recCount
            chkTable.Text &= " ( " & Format(recCount, "#,##0") & " 件)"

            ' The group only grows, and only once a checkbox's top passes the current height; it
            ' is then sized to that checkbox plus 2 pixels.
            If chkTable.Top > grpトータルテスト年月更新.Height Then grpトータルテスト年月更新.Height = chkTable.Top + chkTable.Height + 2
        Next

        Me.chkテーブル名称1.Visible = False


    End Sub
    Private Sub chkトータルテスト年月更新Checked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkトータルテスト年月更新_表示.CheckedChanged
        grpトータルテスト年月更新.Visible = chkトータルテスト年月更新_表示.Checked
    End Sub

    Private Sub btnトータルテストデータ複写_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnトータルテストデータ複写.Click
        ' A count of zero stops here, before any confirmation or DB work.
        Dim i複写月数 As Integer = fc.ToInt(txt複写月数.Text, True)
        If 0 = i複写月数 Then
            MsgBox("トータルテストのXXヶ月を入力してください。", MsgBoxStyle.Exclamation)
            txt複写月数.Focus()
            Exit Sub
        End If
        If MsgBox("年月を更新しますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.No Then
            Exit Sub
        End If

        Dim numUpdateCount As Integer = 0
        ' Resets each entry's run state and sets Is更新チェックあり from the checkbox whose tag equals its
        ' table name. numUpdateCount becomes the number of ticked tables and sizes the progress
        ' dialog.
        For Each sTableInfo As cトータルテスト年月更新 In mトータルテスト年月更新データ
            sTableInfo.Is更新チェックあり = False
            sTableInfo.更新レコード件数 = 0
            sTableInfo.更新年月Int_リスト = New List(Of Integer)

            For Each obj As Control In grpトータルテスト年月更新.Controls
                If TypeOf (obj) Is CheckBox Then
                    With DirectCast(obj, CheckBox)
                        If sTableInfo.テーブル名 = CStr(.Tag) Then

                            If .Checked Then
                                numUpdateCount += 1
                                sTableInfo.Is更新チェックあり = True
                            End If

                            Exit For
                        End If
                    End With
                End If
            Next

        Next
        Dim Is更新成功 As Boolean = False

        ' dlg進行状況 is a field, so the shift routine, called back through the lock wrapper, can
        ' advance the same bar. The DoEvents/Sleep pair lets the dialog paint first.
        dlg進行状況 = New d請求計算_進行状況
        dlg進行状況.Total利用者数 = numUpdateCount
        dlg進行状況.Show(Me)
        fc._DoEvents() : fc._Sleep(1) : fc._DoEvents()

        ' The shift routine runs as the callback of LockありのDB更新 and receives its cAdo. The result
        ' decides whether the rebuild and the summary happen.
        Is更新成功 = fc.AdoObj_Upd.LockありのDB更新(AddressOf updateトータルテスト用データの年月)
        dlg進行状況.Close()

        If Is更新成功 Then
            ' The cache is reloaded before the keys are collected, so the recalculation reads user
            ' data from after the shift.
            mCashManager.ReloadCashData(True)

            Dim sTargetCashKeyList As New List(Of String)
            For Each oFsCash As cCashRiyosya In mCashManager.mRiyosya
                If oFsCash IsNot Nothing Then
                    sTargetCashKeyList.Add(oFsCash.PK_Key)
                End If
            Next

            Dim adoUpd As cAdo = fc.AdoObj_Upd

            '   匿名データ
            For Each sTableInfo As cトータルテスト年月更新 In mトータルテスト年月更新データ

                ' Only the monthly results table drives the rebuild, over the months collected in
                ' 更新年月Int_リスト. If that table was not ticked, its list is empty and nothing is
                ' rebuilt.
                If sTableInfo.テーブル名 = "T_実績管理_月間個人実績_月単位" Then
                    For Each i対象年月 As Integer In sTableInfo.更新年月Int_リスト

                        '   更新で利用者をセットしたら戻す必要がある。。。

                        Dim フラグ_初回_キャッシュ利用者選択後_匿名データの削除を実行 As Boolean = True
                        ' A fresh progress dialog for each month, sized to the number of cached
                        ' users.
                        Dim dlg As New d請求計算_進行状況
                        dlg.Total利用者数 = sTargetCashKeyList.Count
                        dlg.Show(Me)
                        fc._DoEvents() : fc._Sleep(1) : fc._DoEvents()


                        ' The month's existing rows in both 単位数管理 tables are deleted first, so the
                        ' appends below are not added on top of old rows.
                        For Each sTable As String In {"T_予定管理_単位数管理", "T_実績管理_単位数管理"}
                            For Each o As cAdo In New SelectUpdate(sTable, "[対象年月] = '" & i対象年月 & "'", adoUpd)
                                o.Delete()
                                o.Update()
                            Next
                        Next

                        For Each sKey As String In sTargetCashKeyList
                            With dlg.pbar進行状況
                                .Value = Math.Min(.Maximum, .Value + 1)
                                .Refresh()
                            End With
                            dlg.lblMsg.Text = fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(i対象年月), False) & "分 (" & dlg.pbar進行状況.Value & "/" & dlg.pbar進行状況.Maximum & ") " & mCashManager.Get利用者情報(sKey).simei & " を計算中です..."
                            dlg.lblMsg.Refresh()

                            Dim o請求利用者 As cV4_請求_利用者情報 = Nothing
                            Dim o利用者プロパティ As c利用者_プロパティ = Nothing
                            Dim o月単位情報 As cV4_請求_月単位情報 = Nothing
                            Dim lst単位数 As List(Of cV4_単位数管理DB_データ) = Nothing
                            ' The flag is True only for the first user of each month and is then
                            ' cleared.
                            d実績の一括月展開.s_Calc月展開用の請求計算(adoUpd, sKey, i対象年月, o請求利用者, lst単位数, o利用者プロパティ, o月単位情報, フラグ_初回_キャッシュ利用者選択後_匿名データの削除を実行, 0, True)
                            フラグ_初回_キャッシュ利用者選択後_匿名データの削除を実行 = False

                            Dim lst居住利用 As List(Of cデータ_居住利用) = o利用者プロパティ.f_Make居住サービス_部屋情報から()
                            ' Rows are written only for users with residential-use entries or
                            ' monthly provider records who are not Is自立. The same lst単位数 rows go
                            ' into both tables.
                            If 0 < lst居住利用.Count OrElse 0 < o請求利用者.DB提供票_月間_リスト.Count Then
                                If Not o利用者プロパティ._利用者キャッシュ.Is自立 Then
                                    For Each sTableName As String In {"T_予定管理_単位数管理", "T_実績管理_単位数管理"}
                                        For Each oAppend As cAdo In New SelectAppend(sTableName, adoUpd)
                                            For Each o単位数 As cV4_単位数管理DB_データ In lst単位数
                                                oAppend.Append()
                                                o単位数.SaveData_Ado(oAppend)
                                                oAppend.Update()
                                            Next
                                        Next
                                    Next
                                End If
                            End If

                        Next

                        dlg.Close()
                        dlg = Nothing

                        ' After each month, the first cached user's M_利用者_個人 row is saved with its
                        ' key set to its own value.
                        If 0 < sTargetCashKeyList.Count Then
                            For Each sKey As cAdo In New SelectUpdate("M_利用者_個人", String.Format("[PK_利用者] = '{0}'", Replace(sTargetCashKeyList(0), "'", "''")), adoUpd)
                                sKey.SetString("PK_利用者", sTargetCashKeyList(0))
                                sKey.Update()
                                Exit For
                            Next

                        End If
                    Next
                End If
            Next

            ' Lists every entry, so unticked tables show 0 because the shift routine zeroes all
            ' counts.
            Dim sMsg As String = "以下のテーブルを更新しました。" & vbCr
            For Each sTableInfo As cトータルテスト年月更新 In mトータルテスト年月更新データ
                fc.s文字関係.connect文字列(sMsg, "＜" & sTableInfo.画面表示_名称 & "＞ " & Format(sTableInfo.更新レコード件数, "##,##0") & " 件", vbCr)
            Next
            MsgBox(sMsg, MsgBoxStyle.Information)
        End If
    End Sub
    ''' <summary>
    ''' Shift callback. For each ticked table it visits every row and shifts the key month, the
    ''' year-month integers and the dates by the entered month count. It then saves and counts each
    ''' row, and returns True.
    ''' </summary>
    Private Function updateトータルテスト用データの年月(ByVal adoObj As cAdo) As Boolean
        ' Re-reads the box, since the lock wrapper passes only the cAdo.
        Dim i複写月数 As Integer = fc.ToInt(txt複写月数.Text, True)


        For Each sTableInfo As cトータルテスト年月更新 In mトータルテスト年月更新データ
            ' Zeroed for every entry, ticked or not, before the skip.
            sTableInfo.更新レコード件数 = 0
            If Not sTableInfo.Is更新チェックあり Then Continue For

            If dlg進行状況 IsNot Nothing Then
                With dlg進行状況.pbar進行状況
                    .Value = Math.Min(.Maximum, .Value + 1)
                    .Refresh()
                End With

                dlg進行状況.lblMsg.Text = "(" & dlg進行状況.pbar進行状況.Value & "/" & dlg進行状況.pbar進行状況.Maximum & ") " & sTableInfo.画面表示_名称 & "を更新しています..."
                dlg進行状況.lblMsg.Refresh()
            End If


            For Each o As cAdo In New SelectUpdate(sTableInfo.テーブル名, "", adoObj)
                With o
                    If "" <> sTableInfo.メインキー_DB名 Then
                        Dim sKey As String = .GetString(sTableInfo.メインキー_DB名)
                        ' Rows whose key month is below 200004 are skipped whole, so they are
                        ' neither saved nor counted.
                        Dim i対象年月 As Integer = fc.ToInt(Mid(sKey, 10, 6), False)
                        If i対象年月 < 200004 Then
                            Continue For
                        End If

                        i対象年月 = fc.d日付関係.西暦YM_Int翌月または前月(i対象年月, i複写月数)
                        ' Rebuilt from the first nine characters, the shifted month, an underscore
                        ' and only the old key's final character. Anything from position 16 up to
                        ' that last character is dropped.
                        .SetString(sTableInfo.メインキー_DB名, Mid(sKey, 1, 9) & i対象年月 & "_" & Mid(sKey, Len(sKey)))
                    End If

                    If sTableInfo.年月Int_DB名List IsNot Nothing Then
                        For Each sFldName As String In sTableInfo.年月Int_DB名List
                            Dim i対象年月Int As Integer = .GetInt(sFldName)
                            Dim Is更新後年月は作成済み As Boolean
                            Dim i作成済みの更新年月 As Integer
                            ' Zero or negative values are left as they are and are not recorded.
                            If 0 < i対象年月Int Then
                                i対象年月Int = fc.d日付関係.西暦YM_Int翌月または前月(i対象年月Int, i複写月数)
                                .SetInt(sFldName, i対象年月Int)
                            End If

                            ' Adds the resulting value to 更新年月Int_リスト only once, giving the
                            ' distinct months the rebuild step loops over.
                            Is更新後年月は作成済み = False
                            For Each i作成済みの更新年月 In sTableInfo.更新年月Int_リスト
                                If i対象年月Int = i作成済みの更新年月 Then
                                    Is更新後年月は作成済み = True
                                    Exit For
                                End If
                            Next
                            If Not Is更新後年月は作成済み AndAlso 0 < i対象年月Int Then
                                Call sTableInfo.更新年月Int_リスト.Add(i対象年月Int)
                            End If
                        Next
                    End If


                    If sTableInfo.年月日_DB名List IsNot Nothing Then
                        For Each sFldName As String In sTableInfo.年月日_DB名List
                            Dim sValue As String = .GetString(sFldName)
                            Dim sName As String = ""
                            'xxxx : year/month/day
                            Dim i検索位置 As Integer = InStr(sValue, "：")
                            If 0 < i検索位置 Then
                                sName = Mid(sValue, 1, i検索位置)
                                sValue = Mid(sValue, i検索位置 + 1)
                            End If

                            ' 0001-01-01 and 12/31/2099 are kept as they are, and text that is not
                            ' a date is also left unchanged.
                            If "0001-01-01" = sValue Then
                                'ok
                            ElseIf IsDate(sValue) AndAlso #12/31/2099# = DateJp.CDate(sValue) Then
                                'ok
                            Else
                                If IsDate(sValue) Then
                                    ' The time of day is taken before shifting and appended back,
                                    ' because the shifted date is formatted as a date alone.
                                    Dim sTime As String = fc.d日付関係.時間HMS(DateJp.CDate(sValue), False)
                                    sValue = fc.d日付関係.西暦YMD(fc.d日付関係.翌月または前月(DateJp.CDate(sValue), i複写月数))

                                    sValue = sValue & " " & sTime

                                    ' Unlabelled values are written as a Date; labelled ones go
                                    ' back as text with the label in front.
                                    If "" = sName Then
                                        .SetDate(sFldName, DateJp.CDate(sValue))
                                    Else
                                        .SetString(sFldName, sName & sValue)
                                    End If
                                End If
                            End If
                        Next
                    End If

                    .Update()
                    sTableInfo.更新レコード件数 += 1
                End With
            Next
        Next

        Return True
    End Function
    ''' <summary>
    ''' Shifts each named date field of the current row by i月数; null dates are written back
    ''' unchanged.
    ''' </summary>
    Private Sub update年月日(ByVal adoObj As cAdo, ByVal iDBフィールド名List() As String, ByVal i月数 As Integer)

        For Each sFldName As String In iDBフィールド名List
            Dim dt As Date = adoObj.GetDate(sFldName)
            If mAdo.isNullDate(dt) Then
                'dtはそのまま
            Else
                dt = fc.d日付関係.翌月または前月(dt, i月数)
            End If
            adoObj.SetDate(sFldName, dt)
        Next
    End Sub

    Private Sub btn更新テーブル_全チェック_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn更新テーブル_全チェック.Click

        ' The button text holds the state. While it contains あり, a click ticks every checkbox in
        ' the group and the text becomes 全チェックなし; the next click unticks them all.
        Dim Is全チェック As Boolean = 0 < InStr(Me.btn更新テーブル_全チェック.Text, "あり")
        If Is全チェック Then
            Me.btn更新テーブル_全チェック.Text = "全チェックなし"
        Else
            Me.btn更新テーブル_全チェック.Text = "全チェックあり"
        End If

        For Each obj As Control In Me.grpトータルテスト年月更新.Controls
            If TypeOf (obj) Is CheckBox Then
                DirectCast(obj, CheckBox).Checked = Is全チェック
            End If
        Next
    End Sub
#End Region

    ''' <summary>
    ''' Extends insurance cards whose end month is before 201804. For each valid cached user it
    ''' reads the card info as of 12/31/2099 and gathers the 更新キー values. Both end-date fields are
    ''' then set to the end of the month six months after the current month's first day.
    ''' </summary>
    Private Sub 被保険者証の期限延長_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim sList更新キー As New cSqlString
        Dim i件数 As Integer = 0
        ' Cleared so that it stays empty, and neither the follow-up nor the message runs, when no
        ' card row is updated.
        mFK_利用者_新規追加後 = ""

        For Each o As cCashRiyosya In mCashManager.mRiyosya
            If o Is Nothing Then Continue For
            If Not o.IsYuko Then Continue For

            Dim oHo As cCashHokensyo = o.GetHokensyoInf(#12/31/2099#, False, "")

            ' Cards with an empty HihoNo are skipped. The comparison is between year-month values,
            ' so the day within the month does not matter.
            If "" <> oHo.HihoNo AndAlso fc.d日付関係.西暦YM_Int(oHo.syuryoBi(False)) < fc.d日付関係.西暦YM_Int(#4/1/2018#) Then
                sList更新キー.Add(oHo.更新キー, "'", ",", "")
            End If
        Next

        If Not sList更新キー.IsEmpty Then
            ' From any day of a month, the first of that month is moved six months on, then taken
            ' to that month's last day.
            Dim dt認定期間_終了日 As Date = fc.d日付関係.月末(fc.d日付関係.翌月または前月(fc.d日付関係.月初(fc.d日付関係.当日(False)), 6))
            For Each o As cAdo In New SelectUpdate("M_利用者情報_被保険者証", sList更新キー.Text("更新キー", False, False), fc.AdoObj_Upd)
                ' Only the first updated row's user key is kept; s_doデータ登録後の処理 runs once after the
                ' loop.
                If "" = mFK_利用者_新規追加後 Then mFK_利用者_新規追加後 = o.GetString("FK_利用者")
                o.SetDate("認定の有効期間_終了", dt認定期間_終了日)

                o.SetDate("表示_有効期間_終了", dt認定期間_終了日)


                o.Update()
                i件数 += 1
            Next

        End If

        If "" <> mFK_利用者_新規追加後 Then
            Call s_doデータ登録後の処理(fc.AdoObj_Upd)
            MsgBox("" & i件数 & " 名分を更新しました。")
        End If


    End Sub
End Class
