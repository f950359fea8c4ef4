' Edits the 所定疾患療養費 settings of one _請求_月単位情報 record in a modal dialog, pairing each control with
' the public field of that record that has the same name, through reflection. Load copies field
' values onto the screen with s_Data2Screen, and OK copies them back with s_Screen2Data. OK must
' follow Load, because only s_Data2Screen fills fiList, the field cache that s_Screen2Data reads.
' isDataOK runs before the copy-back: it either accepts an all-empty group as a clear request or
' checks the period, the daily flags in _日付List and the six name/date pairs.
Imports FCLib

Public Class dlg所定疾患療養費の設定
    ''' <summary>
    ''' Year-month that both period dates must fall in; it is compared against FCLib's 西暦YM_Int of
    ''' each date.
    ''' </summary>
    Public _対象年月 As Integer
    Public _請求_月単位情報 As cV4_請求_月単位情報
    ''' <summary>
    ''' Indexed by day of month (0 to 31, so day 31 fits); isDataOK rejects any day of the period
    ''' whose flag is False.
    ''' </summary>
    Public _日付List(31) As Boolean
    ''' <summary>
    ''' Reset to False on Load and set to True only when isDataOK accepts an empty form as a clear.
    ''' </summary>
    Public _Is設定のクリア As Boolean
    ''' <summary>
    ''' Start date as loaded, before any edit, so isDataOK can tell whether an existing setting is
    ''' being cleared and ask first.
    ''' </summary>
    Private save所定疾患療養費_開始日 As Date

    ''' <summary>
    ''' Validation comes first so that the record is written only with accepted input. On a clear
    ''' request the empty controls are still copied into the record.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If isDataOK() = False Then
            Exit Sub
        End If
        s_Screen2Data(Me)
        'ヒストリー内の空白を削除
        For Each w_MyHistoryCombo As MyHistoryCombo In {所定疾患療養費用_病名1, 所定疾患療養費用_病名2, 所定疾患療養費用_病名3, 所定疾患療養費用_病名4, 所定疾患療養費用_病名5, 所定疾患療養費用_病名6}
            ' Saves each disease-name combo's history once the dialog is accepted; Load reads
            ' these histories with the same empty argument.
            w_MyHistoryCombo._Myデータ保存("")
        Next

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Caches the FieldInfo found for each control name; s_Data2Screen adds to it and s_Screen2Data
    ''' only reads it.
    ''' </summary>
    Private fiList As New List(Of System.Reflection.FieldInfo)

    Private Sub dlg制限給付値の設定_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        If My.Computer.Keyboard.ShiftKeyDown Then  '「m_ShiftKey = True」と同じ
            ' Debug-only sample data, entered only when Shift is held while the dialog opens. The
            ' end date is offset by 6 days from today, and the remarks text has 20 lines to
            ' exercise the line limit.
            If FCLib.fc._IsDebug Then
                _請求_月単位情報.所定疾患療養費用_算定開始年月日 = fc.d日付関係.当日(False)
                _請求_月単位情報.所定疾患療養費用_算定終了年月日 = fc.d日付関係.翌日または前日(fc.d日付関係.当日(False), 6)
                Me.所定疾患療養費用_病名1._Myデータ取得または設定 = "病名1"
                Me.所定疾患療養費用_開始年月日1._My日付 = _請求_月単位情報.所定疾患療養費用_算定開始年月日
                Me.所定疾患療養費用_病名2._Myデータ取得または設定 = "病名2"
                Me.所定疾患療養費用_開始年月日2._My日付 = _請求_月単位情報.所定疾患療養費用_算定開始年月日
                Me.所定疾患療養費用_病名3._Myデータ取得または設定 = "病名3"
                Me.所定疾患療養費用_開始年月日3._My日付 = _請求_月単位情報.所定疾患療養費用_算定開始年月日
                Me.所定疾患療養費用_摘要_入所.Text = "１２３４５６７８９あ１２３４５６７８９い１２３４５６７８９う１" & vbCrLf & "１２３４５６７８９い１２３４５６７８９い１２３４５６７８９う１" & vbCrLf & "１２３４５６７８９う１２３４５６７８９い１２３４５６７８９う１" & vbCrLf & "１２３４５６７８９え１２３４５６７８９い１２３４５６７８９う１" & vbCrLf & "１２３４５６７８９お１２３４５６７８９い１２３４５６７８９う１" & vbCrLf & "１２３４５６７８９か１２３４５６７８９い１２３４５６７８９う１" & vbCrLf & "１２３４５６７８９き１２３４５６７８９い１２３４５６７８９う１" & vbCrLf & "１２３４５６７８９く１２３４５６７８９い１２３４５６７８９う１" & vbCrLf & "１２３４５６７８９け１２３４５６７８９い１２３４５６７８９う１" & vbCrLf & "１２３４５６７８９こ１２３４５６７８９い１２３４５６７８９う１" & vbCrLf & "１２３４５６７８９さ１２３４５６７８９い１２３４５６７８９う１" & vbCrLf & "１２３４５６７８９し１２３４５６７８９い１２３４５６７８９う１" & vbCrLf & "１２３４５６７８９す１２３４５６７８９い１２３４５６７８９う１" & vbCrLf & "１２３４５６７８９せ１２３４５６７８９い１２３４５６７８９う１" & vbCrLf & "１２３４５６７８９そ１２３４５６７８９い１２３４５６７８９う１" & vbCrLf & "１２３４５６７８９た１２３４５６７８９い１２３４５６７８９う１" & vbCrLf & "１２３４５６７８９ち１２３４５６７８９い１２３４５６７８９う１" & vbCrLf & "１２３４５６７８９つ１２３４５６７８９い１２３４５６７８９う１" & vbCrLf & "１２３４５６７８９て１２３４５６７８９い１２３４５６７８９う１" & vbCrLf & "１２３４５６７８９と１２３４５６７８９い１２３４５６７８９う１"

            End If
        End If
        For Each w_MyHistoryCombo As MyHistoryCombo In {所定疾患療養費用_病名1, 所定疾患療養費用_病名2, 所定疾患療養費用_病名3, 所定疾患療養費用_病名4, 所定疾患療養費用_病名5, 所定疾患療養費用_病名6}
            w_MyHistoryCombo._Myデータ読込み("")
        Next
        ' Runs after the sample data, so any control whose name matches a record field is
        ' overwritten by the record value.
        s_Data2Screen(Me) 'Label以外
        _Is設定のクリア = False

        ' Taken after s_Data2Screen, so it holds the stored start date, not user input.
        save所定疾患療養費_開始日 = 所定疾患療養費用_算定開始年月日._My日付


        ' Attached after the initial fill; s_Data2Screen already refreshed the day label once at
        ' its end.
        AddHandler 所定疾患療養費用_算定開始年月日._MyTextChanged, AddressOf ev算定期間Changed
        AddHandler 所定疾患療養費用_算定終了年月日._MyTextChanged, AddressOf ev算定期間Changed


        '複数行テキストボックス
        c画面_基本.s_Init複数行テキストボックス_データ初期設定(所定疾患療養費用_摘要_入所, 20,
            FCLib.fc.s文字関係.DecodeChar(_請求_月単位情報.所定疾患療養費用_摘要_入所, True))
        ' Attached after the 20-line initial text is set, so loading is not treated as an edit.
        AddHandler 所定疾患療養費用_摘要_入所.TextChanged, AddressOf ev摘要TextChanged
    End Sub

    ''' <summary>
    ''' This field and mIs文字削除中 persist between TextChanged events and are handed to the shared
    ''' line-limit helper on each call.
    ''' </summary>
    Private mKeyDownイベント発生時の範囲選択の文字列 As String
    Private mIs文字削除中 As Boolean
    Private Sub ev摘要TextChanged(sender As Object, e As EventArgs)
        c画面_基本.f_TextChanged_テキストボックス_行数制限(sender, e, mIs文字削除中, mKeyDownイベント発生時の範囲選択の文字列, 20)
    End Sub
#Region "設定のクリア"
    Private Sub evBtnClear(sender As Object, e As EventArgs) Handles btn設定のクリア.Click
        If MsgBox("設定をクリアしますか?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        ' Only empties the controls; the record changes on OK, where an all-empty group becomes a
        ' clear request.
        s_ScreenClear(Me)
    End Sub
#End Region
#Region "Enter check"
    Private Function isDataOK() As Boolean

        ' Looks only at the direct children of GroupBox1. If all are empty, the save counts as a
        ' clear, and confirmation is asked only when a start date was loaded.
        If f_is前項目未設定(Me.GroupBox1) = True Then
            If FCLib.mAdo.isNullDate(save所定疾患療養費_開始日) = False Then
                If MsgBox("本体の「1」となっている所定疾患療養費をクリアしますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    Return False
                End If
            End If
            _Is設定のクリア = True
            Return True
        End If


        If FCLib.mAdo.isNullDate(所定疾患療養費用_算定開始年月日._My日付) Then
            MsgBox("「算定開始年月日」を設定してください。")
            Return False
        End If

        ' Both dates must lie in _対象年月, so the period never crosses a month boundary and the day
        ' indexes into _日付List stay within one month.
        If _対象年月 <> FCLib.fc.d日付関係.西暦YM_Int(所定疾患療養費用_算定開始年月日._My日付) Then
            MsgBox("「算定開始年月日」は当月ではありません。")
            Return False
        End If
        If FCLib.mAdo.isNullDate(所定疾患療養費用_算定終了年月日._My日付) Then
            MsgBox("「算定終了年月日」を設定してください。")
            Return False
        End If
        If _対象年月 <> FCLib.fc.d日付関係.西暦YM_Int(所定疾患療養費用_算定終了年月日._My日付) Then
            MsgBox("「算定終了年月日」は当月ではありません。")
            Return False
        End If

        ' Inclusive count: for example, from the 3rd to the 9th gives 1 + 6 = 7 days, which
        ' passes, while the 3rd to the 10th gives 8 and is rejected unless Shift is held.
        Dim w_日数 As Integer = CInt(1 + DateDiff(DateInterval.Day, 所定疾患療養費用_算定開始年月日._My日付, 所定疾患療養費用_算定終了年月日._My日付))
        If 7 < w_日数 Then
            MsgBox("算定期間は最大7日間です。")
            If My.Computer.Keyboard.ShiftKeyDown = False Then
                Return False
            End If
        End If

        Dim w_Controls2(,) As Control = {
            {所定疾患療養費用_病名1, 所定疾患療養費用_開始年月日1},
            {所定疾患療養費用_病名2, 所定疾患療養費用_開始年月日2},
            {所定疾患療養費用_病名3, 所定疾患療養費用_開始年月日3},
            {所定疾患療養費用_病名4, 所定疾患療養費用_開始年月日4},
            {所定疾患療養費用_病名5, 所定疾患療養費用_開始年月日5},
            {所定疾患療養費用_病名6, 所定疾患療養費用_開始年月日6}}

        Dim w_病名リスト As New List(Of String)
        Dim w_日付リスト As New List(Of Date)

        Dim w_i As Integer
        Dim w_L As String
        Dim w_名称 As String

        Dim w_day As Integer

        '開始日のチェック
        For w_day = 0 To w_日数 - 1
            ' The index is the start date's day value plus the offset. With a start on the 3rd and
            ' 3 days, flags 3, 4 and 5 are checked, and the message names the first day that is
            ' missing.
            If _日付List(w_day + fc.d日付関係.日付D_Int(所定疾患療養費用_算定開始年月日._My日付)) = False Then
                MsgBox("算定期間中の" & fc.d日付関係.和暦YMD(fc.d日付関係.翌日または前日(所定疾患療養費用_算定開始年月日._My日付, w_day), False) & "は、入所していません。")
                Return False
            End If
        Next


        '開始日と終了日のチェック
        For w_i = 0 To UBound(w_Controls2, 1)

            ' A pair with both parts empty is skipped, a pair with both parts set must have its
            ' date inside the period, and a half-filled pair is rejected with focus on the empty
            ' part.
            If "" = CType(w_Controls2(w_i, 0), MyHistoryCombo)._Myデータ取得または設定 _
                AndAlso FCLib.mAdo.isNullDate(CType(w_Controls2(w_i, 1), MyDate)._My日付) Then
                Continue For
            End If

            'データ有
            If ("" <> CType(w_Controls2(w_i, 0), MyHistoryCombo)._Myデータ取得または設定 _
                AndAlso FCLib.mAdo.isNullDate(CType(w_Controls2(w_i, 1), MyDate)._My日付) = False) Then
                If 所定疾患療養費用_算定開始年月日._My日付 <= CType(w_Controls2(w_i, 1), MyDate)._My日付 _
                    AndAlso CType(w_Controls2(w_i, 1), MyDate)._My日付 <= 所定疾患療養費用_算定終了年月日._My日付 Then
                    'OK
                Else

                    '処遇名称 1 　開始日  → 処遇
                    w_名称 = Replace(w_Controls2(w_i, 0).Name, "所定疾患療養費用_", "")
                    '処遇名称 1 　開始日  → 処遇 ← の部分
                    w_L = Replace(w_Controls2(w_i, 1).Name, "所定疾患療養費用_", "")
                    '処遇名称 1 　開始日  → 処遇 ← の部分
                    w_L = Mid(w_L, 1, Len(w_L) - 1)
                    MsgBox("「" & w_名称 & "」の「" & w_L & "」が、算定期間の範囲外です。")
                    w_Controls2(w_i, 1).Focus()
                    Return False
                End If
                '処遇名称が入ってる物だけ、リストに追加
                w_病名リスト.Add(CType(w_Controls2(w_i, 0), MyHistoryCombo)._Myデータ取得または設定)
                w_日付リスト.Add(CType(w_Controls2(w_i, 1), MyDate)._My日付)


            Else
                'コントロール名と文字列を生成
                '処遇名称 1 　開始日 , 処遇名称
                w_名称 = Replace(w_Controls2(w_i, 0).Name, "所定疾患療養費用_", "")
                '処遇名称 1 　開始日 , 処遇 ← の部分
                w_L = Replace(w_Controls2(w_i, 1).Name, "所定疾患療養費用_", "")
                '処遇名称 1 　開始日  → 処遇 ← の部分
                w_L = Mid(w_L, 1, Len(w_L) - 1)


                If "" = CType(w_Controls2(w_i, 0), MyHistoryCombo)._Myデータ取得または設定 Then
                    'データ無し
                    MsgBox("「" & w_名称 & "」を設定してください。")
                    w_Controls2(w_i, 0).Focus()
                    Return False
                ElseIf FCLib.mAdo.isNullDate(CType(w_Controls2(w_i, 1), MyDate)._My日付) _
                Then
                    MsgBox("「" & w_名称 & "」の「" & w_L & "」を設定してください。")
                    w_Controls2(w_i, 1).Focus()
                    Return False
                End If
            End If
        Next


        ' No complete pair was entered, so the first name is asked for, even when later rows are
        ' empty too.
        If 0 = w_病名リスト.Count Then
            '処遇名称 1 　開始日  → 処遇
            Dim w_名称9 As String = Replace(w_Controls2(0, 0).Name, "所定疾患療養費用_", "")
            MsgBox("「" & w_名称9 & "」を設定してください。")
            w_Controls2(0, 0).Focus()
            Return False
        End If


        ' Remarks are required; holding Shift skips this check after the message is shown.
        If "" = 所定疾患療養費用_摘要_入所.Text Then
            MsgBox("「摘要」を入力してください。")
            If My.Computer.Keyboard.ShiftKeyDown = False Then
                所定疾患療養費用_摘要_入所.Focus()
                Return False
            End If
        End If

        Dim w_名称2 As String = w_Controls2(0, 0).Name

        w_名称2 = Mid(w_名称2, Len(w_名称2) - 1)

        Dim w_名称1 As String = w_Controls2(0, 1).Name

        w_名称1 = Mid(w_名称1, Len(w_名称1) - 1)

        For w_i = 0 To UBound(w_Controls2, 1)

            If w_i < w_病名リスト.Count Then

            End If
        Next
        Return True

    End Function
#End Region


    Private Sub ev算定期間Changed(sender As Object, e As EventArgs)

        s_show日間()
    End Sub
    ''' <summary>
    ''' Shows the inclusive day count, for example the 1st to the 8th gives "8日間" plus the
    ''' over-limit note in dark red. If either date is empty, a placeholder is shown instead.
    ''' </summary>
    Private Sub s_show日間()
        If FCLib.mAdo.isNullDate(所定疾患療養費用_算定開始年月日._My日付) _
            OrElse FCLib.mAdo.isNullDate(所定疾患療養費用_算定終了年月日._My日付) Then
            lbl日間.Text = "-日間　(最大7日間)"
            Exit Sub
        End If

        Dim w日間 As Long = DateDiff(DateInterval.Day, Me.所定疾患療養費用_算定開始年月日._My日付, 所定疾患療養費用_算定終了年月日._My日付) + 1
        lbl日間.Text = String.Format("{0}日間", CStr(w日間))
        If w日間 > 7 Then
            lbl日間.Text &= " (7日間を超えています)"
            lbl日間.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Else
            lbl日間.ForeColor = System.Drawing.Color.Black
        End If
    End Sub
    ''' <summary>
    ''' Recurses only into containers that have no matching field. Text boxes are decoded here and
    ''' encoded again in s_Screen2Data, so the two stay symmetric.
    ''' </summary>
    Private Sub s_Data2Screen(iContainer As Control)
        For Each W_Controls As Control In iContainer.Controls

            Dim wフィールド As System.Reflection.FieldInfo = Nothing

            ' The cache is searched first; if nothing matches, the record type's public fields are
            ' scanned and the match is cached for s_Screen2Data.
            For Each w As System.Reflection.FieldInfo In fiList
                If w.Name = W_Controls.Name Then
                    fiList.Add(w)
                    wフィールド = w '対応するフィールドを取得
                    Exit For 'Next の中の For じゃないかと思うが
                End If
            Next
            If wフィールド Is Nothing Then
                For Each w As System.Reflection.FieldInfo In _請求_月単位情報.GetType.GetFields
                    If w.Name = W_Controls.Name Then
                        fiList.Add(w)
                        wフィールド = w '対応するフィールドを取得
                        Exit For 'Next の中の For じゃないかと思うが
                    End If
                Next
            End If

            If wフィールド IsNot Nothing Then
                'フィールドと同名のコントロールがあった場合
                If TypeOf (W_Controls) Is MyHistoryCombo Then
                    CType(W_Controls, MyHistoryCombo)._Myデータ取得または設定 = CStr(wフィールド.GetValue(_請求_月単位情報)) 'Label以外
                ElseIf TypeOf (W_Controls) Is MyDate Then
                    CType(W_Controls, MyDate)._My日付 = DateJp.CDate(wフィールド.GetValue(_請求_月単位情報))
                ElseIf TypeOf (W_Controls) Is TextBox Then
                    CType(W_Controls, TextBox).Text = fc.s文字関係.DecodeChar(CStr(wフィールド.GetValue(_請求_月単位情報)), True)
                End If

            ElseIf 0 < W_Controls.Controls.Count Then
                s_Data2Screen(W_Controls) '再起実行
            End If
        Next
        s_show日間()
    End Sub


    ''' <summary>
    ''' Writes back only through fields cached in fiList, so a control that got no field during
    ''' loading is never written.
    ''' </summary>
    Private Sub s_Screen2Data(iContainer As Control)

        For Each W_Controls As Control In iContainer.Controls

            Dim wフィールド As System.Reflection.FieldInfo = Nothing

            For Each w As System.Reflection.FieldInfo In fiList
                If w.Name = W_Controls.Name Then
                    wフィールド = w '対応するフィールドを取得
                    Exit For 'Next の中の For じゃないかと思うが
                End If
            Next
            If wフィールド IsNot Nothing Then
                'フィールドと同名のコントロールがあった場合

                If TypeOf (W_Controls) Is MyHistoryCombo Then
                    wフィールド.SetValue(_請求_月単位情報, CType(W_Controls, MyHistoryCombo)._Myデータ取得または設定) 'Label以外
                ElseIf TypeOf (W_Controls) Is MyDate Then
                    wフィールド.SetValue(_請求_月単位情報, CType(W_Controls, MyDate)._My日付)
                ElseIf TypeOf (W_Controls) Is TextBox Then
                    wフィールド.SetValue(_請求_月単位情報, fc.s文字関係.EncodeChar(DirectCast(W_Controls, TextBox).Text, True))
                End If
            ElseIf 0 < W_Controls.Controls.Count Then
                s_Screen2Data(W_Controls) '再起実行
            End If
        Next
    End Sub
    ''' <summary>
    ''' Date controls are set to Nothing, the default Date, which the empty check in f_is前項目未設定
    ''' compares against.
    ''' </summary>
    Private Sub s_ScreenClear(iContainer As Control)
        For Each W_Controls As Control In iContainer.Controls

            If TypeOf (W_Controls) Is MyHistoryCombo Then
                DirectCast(W_Controls, MyHistoryCombo)._Myデータ取得または設定 = ""
                W_Controls.Refresh()
            ElseIf TypeOf (W_Controls) Is MyDate Then
                DirectCast(W_Controls, MyDate)._My日付 = Nothing
                W_Controls.Refresh()
            ElseIf TypeOf (W_Controls) Is TextBox Then
                DirectCast(W_Controls, TextBox).Text = ""
            ElseIf 0 < W_Controls.Controls.Count Then
                s_ScreenClear(W_Controls) '再起実行
            End If
        Next
        ' Refreshes the label because clearing the dates does not go through the period-change
        ' handler's recalculation.
        s_show日間()
    End Sub

    ''' <summary>
    ''' Returns False on the first control that holds a value. The scan does not recurse, so only
    ''' controls placed directly in the given container count.
    ''' </summary>
    Private Function f_is前項目未設定(iContainer As Control) As Boolean

        For Each W_Controls As Control In iContainer.Controls
            If TypeOf (W_Controls) Is MyHistoryCombo Then
                If "" <> DirectCast(W_Controls, MyHistoryCombo)._Myデータ取得または設定 Then
                    Return False
                End If
            ElseIf TypeOf (W_Controls) Is MyDate Then
                If Nothing <> DirectCast(W_Controls, MyDate)._My日付 Then
                    Return False
                End If
                W_Controls.Refresh()
            ElseIf TypeOf (W_Controls) Is TextBox Then
                If "" <> DirectCast(W_Controls, TextBox).Text Then
                    Return False
                End If
            End If
        Next
        Return True
    End Function

End Class
