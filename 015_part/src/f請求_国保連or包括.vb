''' <summary>
''' The 国保連 (or 包括) claim screen: the calculation group, the candidate claim files, the destination choice
''' and the state of the destination. Only the controls c画面_国保連or包括 uses; it wires their clicks.
''' </summary>
Public Class f請求_国保連or包括
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The three groups stack at y 8, 266 (8 + 250 + 8) and 464 (266 + 190 + 8). The last ends at
    ''' 524, within the 532 client height.
    ''' </summary>
    Friend grp請求計算対象の登録と計算 As New GroupBox With {.Text = "請求計算対象の登録と計算", .Location = New Point(8, 8), .Size = New Size(560, 250)}
    ''' <summary>
    ''' These two are MyButton while the print buttons are plain Button, so they take the custom
    ''' button's behaviour.
    ''' </summary>
    Friend btn請求計算対象の登録と計算 As New MyButton With {.Text = "調定を開始する", .Location = New Point(10, 20), .Size = New Size(160, 28)}
    Friend btn請求データ保存先の指定と出力 As New MyButton With {.Text = "請求データ保存先の指定と出力", .Location = New Point(180, 20), .Size = New Size(220, 28)}
    Friend btn請求データ印刷_様式 As New Button With {.Text = "様式印刷", .Location = New Point(410, 20), .Width = 70}
    Friend btn請求データ印刷_一覧 As New Button With {.Text = "一覧印刷", .Location = New Point(484, 20), .Width = 70}
    ''' <summary>
    ''' The three form check boxes share the row at y 56, above the file list.
    ''' </summary>
    Friend chk様式2_3_6_8 As New CheckBox With {.Text = "様式第二・三・六・八", .Location = New Point(10, 56), .AutoSize = True}
    Friend chk様式7 As New CheckBox With {.Text = "様式第七", .Location = New Point(180, 56), .AutoSize = True}
    Friend chk様式11 As New CheckBox With {.Text = "様式第十一", .Location = New Point(280, 56), .AutoSize = True}
    ''' <summary>
    ''' 84 + 156 = 240, which keeps the list inside the group's 250 height.
    ''' </summary>
    Friend lst国保連ファイル As New MyGradSelectList With {.Location = New Point(10, 84), .Size = New Size(540, 156)}

    Friend grpデータ出力先の選択 As New GroupBox With {.Text = "データ出力先の選択", .Location = New Point(8, 266), .Size = New Size(560, 190)}
    ''' <summary>
    ''' All six radio buttons share one group box, so checking one clears the rest. They are stacked
    ''' 24 apart from y 20 to y 140.
    ''' </summary>
    Friend radio国保連伝送ソフトへ引継ぎ As New RadioButton With {.Text = "国保連伝送ソフトへ引継ぎ", .Location = New Point(10, 20), .AutoSize = True}
    Friend radio国保連伝送ソフトへ引継ぎ_インターネット請求 As New RadioButton With {.Text = "インターネット請求", .Location = New Point(10, 44), .AutoSize = True}
    Friend radioMOフロッピィ As New RadioButton With {.Text = "MO・フロッピィ", .Location = New Point(10, 68), .AutoSize = True}
    Friend radioCD_R用データ作成 As New RadioButton With {.Text = "CD-R用データ作成", .Location = New Point(10, 92), .AutoSize = True}
    Friend radioファーストケア伝送へ引き継ぎ As New RadioButton With {.Text = "ファーストケア伝送へ引き継ぎ", .Location = New Point(10, 116), .AutoSize = True}
    Friend radioTMSへ引き継ぎ As New RadioButton With {.Text = "TMSへ引き継ぎ", .Location = New Point(10, 140), .AutoSize = True}
    ''' <summary>
    ''' The drive combo and its refresh button line up with the MO/floppy radio, and the two media
    ''' check boxes with the CD-R radio, by position only.
    ''' </summary>
    Friend cmbドライブ_国保連 As New ComboBox With {.Location = New Point(240, 66), .Width = 160, .DropDownStyle = ComboBoxStyle.DropDownList}
    Friend btnドライブ再表示 As New Button With {.Text = "再表示", .Location = New Point(410, 65), .Width = 70}
    Friend chk複数メディア分割 As New CheckBox With {.Text = "複数メディアに分割", .Location = New Point(240, 92), .AutoSize = True}
    Friend chkMOに出力 As New CheckBox With {.Text = "MOに出力", .Location = New Point(400, 92), .AutoSize = True}
    ''' <summary>
    ''' Starts disabled; nothing in this class enables it.
    ''' </summary>
    Friend btn選択先へ出力 As New Button With {.Text = "選択先へ出力", .Location = New Point(410, 150), .Width = 140, .Enabled = False}

    Friend grp請求データ出力先の状態 As New GroupBox With {.Text = "作成した請求ファイルの状態", .Location = New Point(8, 464), .Size = New Size(560, 60)}
    Friend btn再表示 As New Button With {.Text = "再表示", .Location = New Point(10, 22), .Width = 90}
    ''' <summary>
    ''' Also starts disabled, beside the always-enabled refresh button.
    ''' </summary>
    Friend btnファイル削除 As New Button With {.Text = "ファイル削除", .Location = New Point(110, 22), .Width = 110, .Enabled = False}

    Public Sub New()
        ' The width 576 is the 560-wide groups plus 8 on each side.
        Text = "国保連請求" : ClientSize = New Size(576, 532)
        grp請求計算対象の登録と計算.Controls.AddRange({btn請求計算対象の登録と計算, btn請求データ保存先の指定と出力, btn請求データ印刷_様式, btn請求データ印刷_一覧, chk様式2_3_6_8, chk様式7, chk様式11, lst国保連ファイル})
        grpデータ出力先の選択.Controls.AddRange({radio国保連伝送ソフトへ引継ぎ, radio国保連伝送ソフトへ引継ぎ_インターネット請求, radioMOフロッピィ, radioCD_R用データ作成, radioファーストケア伝送へ引き継ぎ, radioTMSへ引き継ぎ, cmbドライブ_国保連, btnドライブ再表示, chk複数メディア分割, chkMOに出力, btn選択先へ出力})
        grp請求データ出力先の状態.Controls.AddRange({btn再表示, btnファイル削除})
        Controls.AddRange({grp請求計算対象の登録と計算, grpデータ出力先の選択, grp請求データ出力先の状態})
    End Sub
End Class
