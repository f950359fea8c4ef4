' Shows the print options for the meal and fluid-intake entry list and passes data to and from its
' caller through shared fields. The caller must set 建物区分 and 記録年月日 before Load reads them, and OK
' writes the chosen floor combo, the date and three approval texts back into them. Approval texts
' and meal choices start from mCashManager.m初期値情報. On OK the approval texts go back into that
' cache and into the single M_初期値情報 record through a locked update.
Imports FCLib

Public Class Dlg印刷_食事_水分摂取量_記入リスト
    Public Shared 建物区分 As ComboBox
    Public Shared 記録年月日 As Date
    Public Shared mChk食事選択 As CheckBox()

    ''' <summary>
    ''' btnOK_Click fills this, with index 0 to 2 matching MyHistoryCombo1 to 3; Load uses a local
    ''' array of the same name instead.
    ''' </summary>
    Public Shared 承認欄 As String() = {"", "", ""}
    Private Sub Dlg印刷_食事_水分摂取量_記入リスト_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim 承認欄 As String() = New String(2) _
            {mCashManager.m初期値情報.食事記入リスト印刷時_承認欄1,
            mCashManager.m初期値情報.食事記入リスト印刷時_承認欄2,
            mCashManager.m初期値情報.食事記入リスト印刷時_承認欄3}

        'サービス種類の初期設定を行う
        If PropIni_.IsDebug_生活介護版_プロフェッショナル版 = True Then
            Grpサービス.Visible = False
            Grp出力対象フロア.Visible = True
        Else
            Grpサービス.Visible = False
            ' Both branches hide Grpサービス; checking rb入所ショート here also runs
            ' rb入所ショート_CheckedChanged, which enables the floor combo.
            rb入所ショート.Checked = True

            Grp出力対象フロア.Visible = True
            cmb対象フロア.Enabled = True
        End If

        'コンボボックス設定
        Dim arr承認欄 As MyHistoryCombo() = New MyHistoryCombo(2) _
            {MyHistoryCombo1,
            MyHistoryCombo2,
            MyHistoryCombo3}

        ' Each item's text is used as both display and value, so indexes match the caller's combo
        ' and its SelectedIndex can be copied.
        For I = 0 To (建物区分.Items.Count - 1)
            Me.cmb対象フロア.Items.Add(New FCLib.cComboData(建物区分.Items(I).ToString, 建物区分.Items(I).ToString))
        Next

        'デフォルト部門選択
        Me.cmb対象フロア.SelectedIndex = 建物区分.SelectedIndex

        ' Each combo gets its saved text, loads its history, then gets a blank history entry.
        For I = 0 To arr承認欄.Length - 1
            Dim c As MyHistoryCombo = arr承認欄(I)
            c._Myデータ取得または設定 = 承認欄(I)
            c._Myデータ読込み("")
            c._Myヒストリデータの追加(New String() {""}, True)
        Next

        Me.date記録年月日._My日付 = FCLib.DateJp.CDate(fc.d日付関係.西暦YMD(記録年月日))

        ' This order sets the indexes used below and in rb食事ごと_CheckedChanged: 0 breakfast, 1
        ' morning snack, 2 lunch, 3 afternoon snack, 4 dinner.
        mChk食事選択 = New CheckBox() {Me.chk朝食, Me.chkamおやつ, Me.chk昼食, Me.chkpmおやつ, Me.chk夕食}

        ' A meal switched off in the settings is both unchecked and disabled, so it cannot be
        ' chosen here.
        Me.mChk食事選択(0).Checked = mCashManager.m初期値情報.食事記入リスト_朝食
        Me.mChk食事選択(0).Enabled = mCashManager.m初期値情報.食事記入リスト_朝食

        Me.mChk食事選択(1).Checked = mCashManager.m初期値情報.食事記入リスト_amおやつ
        Me.mChk食事選択(1).Enabled = mCashManager.m初期値情報.食事記入リスト_amおやつ

        Me.mChk食事選択(2).Checked = mCashManager.m初期値情報.食事記入リスト_昼食
        Me.mChk食事選択(2).Enabled = mCashManager.m初期値情報.食事記入リスト_昼食

        Me.mChk食事選択(3).Checked = mCashManager.m初期値情報.食事記入リスト_pmおやつ
        Me.mChk食事選択(3).Enabled = mCashManager.m初期値情報.食事記入リスト_pmおやつ

        Me.mChk食事選択(4).Checked = mCashManager.m初期値情報.食事記入リスト_夕食
        Me.mChk食事選択(4).Enabled = mCashManager.m初期値情報.食事記入リスト_夕食

        ' With the flag off, the group is hidden and all five boxes are checked, overriding the
        ' settings above.
        If FCLib.PropIni.IsDebug_食事記入リスト食事選択 = False Then
            Grp食事選択.Visible = False
            For I = 0 To UBound(mChk食事選択)
                mChk食事選択(I).Checked = True
            Next
        End If
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click

        Dim arr承認欄 As MyHistoryCombo() = New MyHistoryCombo(2) _
            {MyHistoryCombo1,
            MyHistoryCombo2,
            MyHistoryCombo3}

        '建物区分
        建物区分 = cmb対象フロア

        記録年月日 = FCLib.DateJp.CDate(fc.d日付関係.西暦YMD(Me.date記録年月日._My日付))

        ' Keeps the last text whose trimmed length is six or more, e.g. "ABCDEF" in combo 2 with
        ' shorter texts elsewhere.
        Dim 承認欄 As String = ""

        For I = 0 To arr承認欄.Length - 1
            Dim c As MyHistoryCombo = arr承認欄(I)
            If 6 <= Len(Trim(c._Myデータ取得または設定)) Then
                承認欄 = c._Myデータ取得または設定
            End If
            ' History and shared fields are updated before the question below, so answering No
            ' still leaves them changed.
            c._Myデータ保存(c._Myデータ取得または設定)
            Dlg印刷_食事_水分摂取量_記入リスト.承認欄(I) = c._Myデータ取得または設定
        Next

        If 承認欄 <> "" Then
            If MsgBox("承認欄に６文字以上が指定されています。 - " & 承認欄 & vbCr & "印刷時には先頭から５文字分だけ印刷されます。続行しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If


        '以降、DB更新処理 

        If fc.AdoObj_Upd.LockありのDB更新(AddressOf dbUpdateProc) = False Then Exit Sub

        ' Reached only when the locked update returns True.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    ''' <summary>
    ''' Callback for LockありのDB更新: it copies the three approval texts into the cache, then saves the
    ''' cache into the first row read from M_初期値情報 with an empty condition.
    ''' </summary>
    Private Function dbUpdateProc(ByVal adoObj As cAdo) As Boolean

        With mCashManager.m初期値情報
            .食事記入リスト印刷時_承認欄1 = MyHistoryCombo1._Myデータ取得または設定
            .食事記入リスト印刷時_承認欄2 = MyHistoryCombo2._Myデータ取得または設定
            .食事記入リスト印刷時_承認欄3 = MyHistoryCombo3._Myデータ取得または設定

            Dim c As cAdo
            For Each c In New FCLib.SelectUpdate("M_初期値情報", "", adoObj)
                .SaveData_Ado(c, False) : Exit For 'レコードは常に一個です
            Next
        End With
        Return True
    End Function



    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shared by both radios; the floor combo is editable only for 入所ショート.
    ''' </summary>
    Private Sub rb入所ショート_CheckedChanged(sender As Object, e As EventArgs) Handles rb通所.CheckedChanged, rb入所ショート.CheckedChanged

        If Me.rb入所ショート.Checked = True Then
            Me.cmb対象フロア.Enabled = True
        ElseIf Me.rb通所.Checked = True Then
            Me.cmb対象フロア.Enabled = False
        End If

    End Sub

    Private Sub rb食事ごと_CheckedChanged(sender As Object, e As EventArgs) Handles rb食事ごと.CheckedChanged, rb一日ごと.CheckedChanged

        If Me.rb食事ごと.Checked = True Then
            Me.Grp食事選択.Enabled = True
            ' With snacks set to afternoon only, the morning-snack box (index 1) is disabled again
            ' each time per-meal mode is chosen.
            If mCashManager.m初期値情報.食事_おやつ = "午後のみ" Then
                Me.mChk食事選択(1).Enabled = False
            End If
        Else
            Me.Grp食事選択.Enabled = False
        End If


    End Sub

End Class
