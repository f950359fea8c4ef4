' Collects options for the aggregated results printout. InitControls must run first: it sets
' today's date, fills the start-month combo and enables and ticks each service box from the flags
' filled by m認証.Get新認証番号. OK copies the choices into c印刷_実績集計印刷 and closes with OK.
Imports FCLib

Public Class dlg実績集計印刷

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' With neither service ticked, a message is shown and the dialog stays open with no
        ' settings changed.
        If chk訪問介護.Checked = False And chk通所介護.Checked = False Then
            MsgBox("サービスを選択してください")
            Exit Sub
        End If

        ''Settingの保存
        c印刷_実績集計印刷.印刷日付 = Me.MyDate1._My日付
        PropRes.DlgPrintDate = Me.MyDate1._My日付

        ' Assumes a start month is selected; its internal key is turned into a date through
        ' DateJp.CDate.
        c印刷_実績集計印刷.集計開始年月 = DateJp.CDate(CType(Me.cmb年月から.SelectedItem, cComboData).内部キー)
        c印刷_実績集計印刷.期間数 = Me.num月間.Value
        c印刷_実績集計印刷.Is保険者毎 = Me.chk保険者分割.Checked
        c印刷_実績集計印刷.Is訪問介護 = Me.chk訪問介護.Checked()
        c印刷_実績集計印刷.Is通所介護 = Me.chk通所介護.Checked()
        c印刷_実績集計印刷.Is無効検索 = Me.chk無効.Checked

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Public Sub InitControls()
        Me.MyDate1._My日付 = Now()

        Call c統計情報.MakeCombo基準年月(Me.cmb年月から, 0)
        Me.num月間.Value = 1

        ''サービス 認証
        Dim c認証() As Boolean
        ' Upper bound is 数, so indexes 0 through 数 exist for Get新認証番号 to fill.
        ReDim c認証(mツイメージ.cイメージ枚.数)
        Call m認証.Get新認証番号(c認証)
        ' A service whose flag is False is disabled and unchecked, so it cannot be chosen.
        Me.chk訪問介護.Enabled = c認証(mツイメージ.cイメージ枚.訪問介護売上管理)
        Me.chk訪問介護.Checked = c認証(mツイメージ.cイメージ枚.訪問介護売上管理)
        Me.chk通所介護.Enabled = c認証(mツイメージ.cイメージ枚.通所介護売上)
        Me.chk通所介護.Checked = c認証(mツイメージ.cイメージ枚.通所介護売上)
    End Sub

End Class
