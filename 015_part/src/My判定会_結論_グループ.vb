''' <summary>
''' Shows one My判定会_結論 record control per loaded item, stacked vertically in Panel1, and keeps
''' labels with the total, 不可 and 保留 counts. Assigning Items disposes the old controls, builds new
''' disabled ones top to bottom, subscribes to their events and refreshes the counts. A value change
''' raises _MyIsUpdated and recounts. A focus event marks only the sender as selected. A text-size
''' event resizes the sender and moves every control below it.
''' </summary>
Public Class My判定会_結論_グループ
#Region "詳細プロパティ"
    ''' <summary>要介護度別判定内容をロードする</summary>
    ''' <param name="i判定会実施日"></param>
    ''' <remarks></remarks>
    Public Sub _MyLoadData(i判定会実施日 As Date)
        ' Goes through the Items property rather than mItems, so the panel's controls are rebuilt
        ' from the new list.
        Me.Items = My判定会_結論._MyLoadData(i判定会実施日)
    End Sub
    '基本的にモジュール側で保存するのでSave()は無し
    Public Sub _MySaveData(adoObj As FCLib.cAdo)
        MsgBox("Save() は無し")
        Exit Sub
    End Sub
#End Region

    Public Event _MyIsUpdated()
    '更新が有るとき呼ぶ

#Region "コントロール外観設定"

    Private mItems As List(Of My判定会_結論.cMy記録用コントロール_Data)
    ''' <summary>取り扱いリスト</summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property Items As List(Of My判定会_結論.cMy記録用コントロール_Data)
        Get
            Return mItems
        End Get
        Set(value As List(Of My判定会_結論.cMy記録用コントロール_Data))
            ' The field is stored before the rebuild because the creation loop reads
            ' mItems.Item(i), which is the same list as value.
            mItems = value

            '生成されている記録用コントロールを全て解除
            For i As Integer = Me.Panel1.Controls.Count - 1 To 0 Step -1
                If TypeOf (Me.Panel1.Controls.Item(i)) Is My判定会_結論 Then
                    Dim old As My判定会_結論 = DirectCast(Me.Panel1.Controls.Item(i), My判定会_結論)
                    Me.Panel1.Controls.RemoveAt(i)
                    RemoveHandler old._MyTextFocused, AddressOf My判定会_結論_TextFocused
                    RemoveHandler old._MyValueChanged, AddressOf My判定会_結論_ValueChanged
                    RemoveHandler old._MyTransTextSizeChanged, AddressOf My判定会_結論_TextSizeChanged
                    old.Dispose()
                End If
            Next

            ' With Nothing the panel is left empty and show件数 is skipped, so the labels keep their
            ' previous text.
            If value Is Nothing Then Exit Property

            Dim buf As My判定会_結論
            Dim i_tmp1, i_tmp2 As Integer
            Dim ctop As Integer = 0

            '記録用コントロールを生成
            For i As Integer = 0 To value.Count - 1
                buf = New My判定会_結論
                With buf
                    '値を入れる
                    .Item = mItems.Item(i)
                    '高さを取得しておく
                    i_tmp1 = .TransTextbox1.Top + .TransTextbox1.Height
                    '高さをリサイズ
                    .Height = i_tmp1
                    '親コントロールから見た時のTOP座標
                    .Top = ctop
                    '次のコントロールがあればそこの開始点となる
                    ctop = ctop + i_tmp1

                    'コントロールにハンドル追加
                    .AddHandler_Sub()
                    'イベントを追加
                    AddHandler ._MyTextFocused, AddressOf My判定会_結論_TextFocused
                    AddHandler ._MyValueChanged, AddressOf My判定会_結論_ValueChanged
                    AddHandler ._MyTransTextSizeChanged, AddressOf My判定会_結論_TextSizeChanged
                    'コントロールを使用不可
                    buf.Enabled = False


                    'パネルに追加
                    Panel1.Controls.Add(buf)

                End With
            Next
            show件数()
        End Set
    End Property
    ''' <summary>
    ''' Counts by substring with InStr. A result such as "判定不可" counts as 不可, and a result
    ''' containing both words adds to both counts.
    ''' </summary>
    Private Sub show件数()
        Dim 不可件数 As Integer = 0
        Dim 保留件数 As Integer = 0
        For i As Integer = 0 To Items.Count - 1
            If InStr(Items(i).判定会実施_判定結果, "不可") > 0 Then
                不可件数 = 不可件数 + 1
            End If
            If InStr(Items(i).判定会実施_判定結果, "保留") > 0 Then
                保留件数 = 保留件数 + 1
            End If
        Next
        Me.lbl全体件数.Text = "全体 " & mItems.Count & "件"
        Me.lbl件数_不可.Text = "不可：" & 不可件数 & "件"
        Me.lbl件数_保留.Text = "保留：" & 保留件数 & "件"
    End Sub


    Private Sub My判定会_結論_TextFocused(sender As Object)
        '一個のみがフォーカスを得るようにする
        For Each ctl As Control In Panel1.Controls
            ' Only the sender becomes selected; every other record control in the panel is
            ' cleared.
            If sender.Equals(ctl) Then
                DirectCast(ctl, My判定会_結論)._Selected = True
            Else
                If TypeOf (ctl) Is My判定会_結論 Then
                    DirectCast(ctl, My判定会_結論)._Selected = False
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Raises _MyIsUpdated first, then recounts, so the labels follow each edit.
    ''' </summary>
    Private Sub My判定会_結論_ValueChanged(sender As Object, ctl As Control)
        RaiseEvent _MyIsUpdated()
        show件数()
    End Sub
    ''' <summary>
    ''' Example: three controls at Top 0, 50 and 90, with heights 50 and 40. If the first grows to
    ''' 70, the second moves to 70 and the third to 110.
    ''' </summary>
    Private Sub My判定会_結論_TextSizeChanged(sender As Object)
        'その後下のコントロールをずらす
        'コントロールをソートする
        Dim objs(-1) As Control
        Dim sorts(-1) As Integer
        For Each ctl As Control In Panel1.Controls
            If TypeOf (ctl) Is My判定会_結論 Then
                ReDim Preserve objs(UBound(objs) + 1)
                objs(UBound(objs)) = ctl
                ReDim Preserve sorts(UBound(objs))
                sorts(UBound(objs)) = DirectCast(ctl, My判定会_結論).Top
            End If
        Next
        ' Array.Sort with a keys array reorders objs by Top, so array order matches screen order
        ' before the shifting below.
        Array.Sort(sorts, objs)
        '次はひとつ前の''位置 + 長さ = 次のコントロール
        Dim i_tmp1, i_tmp2 As Integer
        For i As Integer = 0 To objs.Length - 1
            If objs(i).Equals(sender) Then
                '大きさを取得しておく
                i_tmp1 = DirectCast(objs(i), My判定会_結論).TransTextbox1.Top + DirectCast(objs(i), My判定会_結論).TransTextbox1.Height
                'リサイズ
                objs(i).Height = i_tmp1
                '下のコントロールの開始位置を求める
                i_tmp2 = objs(i).Top + i_tmp1
                '下のコントロールの開始位置を移動
                For j As Integer = i + 1 To objs.Length - 1
                    ' Each later control starts at the previous control's top plus its height.
                    ' This keeps the stack gap-free whether the sender grew or shrank.
                    objs(j).Top = i_tmp2
                    i_tmp2 = i_tmp2 + objs(j).Height
                Next
                Exit For
            End If
        Next
    End Sub
#End Region

End Class
