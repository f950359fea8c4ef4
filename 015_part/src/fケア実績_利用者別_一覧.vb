''' <summary>
''' fケア実績_利用者別_一覧 の画面（実績の利用者別一覧）：コントローラのコードが使うコントロールだけを持つ（配置は上から順）。
''' </summary>
Public Class fケア実績_利用者別_一覧
    Inherits Form

    Friend WithEvents MyBtn予防 As New MyButton
    Friend WithEvents MyBtn居宅 As New MyButton
    Friend WithEvents MySelectYomi1 As New MySelectYomi
    Friend WithEvents My一覧SelectList1 As New My一覧SelectList
    Friend WithEvents My施設_サービス種類ボタン1 As New My施設_サービス種類ボタン
    ''' <summary>
    ''' A component, not a control, so it appears in no Place call.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As New SaveFileDialog
    Friend WithEvents btnサービス計画証明書印刷 As New Button With {.Text = "サービス提供証明書"}
    Friend WithEvents btn事業所_利用者別一覧 As New MyButton
    Friend WithEvents btn利用票確定印刷 As New Button
    Friend WithEvents btn利用者_事業所別一覧 As New Button
    Friend WithEvents btn利用者別一覧 As New Button
    Friend WithEvents btn在所者集計 As New Button
    Friend WithEvents btn実績データCSV出力 As New Button
    Friend WithEvents btn実績一括月展開 As New Button With {.Text = "実績の一括月展開"}
    Friend WithEvents btn実績一覧CSV出力 As New Button
    Friend WithEvents btn実績集計表印刷 As New Button
    Friend WithEvents btn特定事業所集中一覧表印刷 As New Button
    Friend WithEvents chk無効 As New CheckBox
    Friend WithEvents cmb受付年月 As New ComboBox
    Friend WithEvents cmb担当者 As New ComboBox
    Friend WithEvents grp絞込み条件 As New GroupBox
    Friend WithEvents lbl担当者指定 As New Label
    Friend WithEvents lbl表示件数 As New Label
    Friend WithEvents lbl見出し_担当者 As New Label
    Friend WithEvents lbl見出し_更新日時 As New Label

    Public Sub New()
        ClientSize = New Size(1020, 667)
        ' Places the list, the service-type buttons, the command buttons, the month chooser, the
        ' filter group and the headings on the form. The filter controls themselves are placed in
        ' the group afterwards.
        mフォーム配置.Place(Me, My一覧SelectList1, My施設_サービス種類ボタン1, btnサービス計画証明書印刷, btn事業所_利用者別一覧, btn利用票確定印刷, btn利用者_事業所別一覧, btn利用者別一覧, btn在所者集計, btn実績データCSV出力, btn実績一括月展開, btn実績一覧CSV出力, btn実績集計表印刷, btn特定事業所集中一覧表印刷, cmb受付年月, grp絞込み条件, lbl表示件数, lbl見出し_担当者, lbl見出し_更新日時)
        ' The filter group ends at y 200 and the list starts at 210, leaving a 10 px gap. The
        ' list's 450 height ends at 660, inside the 667-tall client area.
        grp絞込み条件.SetBounds(8, 140, 1000, 60)
        My一覧SelectList1.SetBounds(8, 210, 1000, 450)
        mフォーム配置.Place(grp絞込み条件, lbl担当者指定, cmb担当者, MySelectYomi1, MyBtn居宅, MyBtn予防, chk無効)
    End Sub
End Class
