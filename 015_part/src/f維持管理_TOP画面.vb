''' <summary>
''' The maintenance tab's screen; c維持管理_TOP画面 wires its buttons (backup, restore, licence, login users,
''' support, version-up, trial data clear, version migration) and fills the product labels.
''' </summary>
Public Class f維持管理_TOP画面
    Inherits Form

    ''' <summary>
    ''' Locations are relative to the group box each control is added to in New, so controls in
    ''' different groups can share a point such as (12,24). Button1 to Button4 are 36 high and 42
    ''' apart (24, 66, 108, 150), leaving a 6-pixel gap between them.
    ''' </summary>
    Friend Button1 As New Button With {.Text = "バックアップ", .Location = New Point(12, 24), .Size = New Size(320, 36)}
    Friend Button2 As New Button With {.Text = "データ復旧", .Location = New Point(12, 66), .Size = New Size(320, 36)}
    Friend Button3 As New Button With {.Text = "認証番号の再設定", .Location = New Point(12, 108), .Size = New Size(320, 36)}
    Friend Button4 As New Button With {.Text = "ログインユーザー設定", .Location = New Point(12, 150), .Size = New Size(320, 36)}
    ''' <summary>
    ''' These three sit in GroupBox1 at the same points as Button1 to Button3 in grpデータ, so both
    ''' columns line up row for row.
    ''' </summary>
    Friend btnFAX連絡票印刷 As New Button With {.Text = "FAX連絡票印刷", .Location = New Point(12, 24), .Size = New Size(320, 36)}
    Friend btnホームページ As New Button With {.Text = "ホームページ", .Location = New Point(12, 66), .Size = New Size(320, 36)}
    Friend btnリモートメンテナンス As New Button With {.Text = "リモートメンテナンス", .Location = New Point(12, 108), .Size = New Size(320, 36)}
    Friend Label12 As New Label With {.Text = "起動時に最新バージョンを確認します。", .Location = New Point(12, 66), .Size = New Size(320, 30)} ' below the check box, or the button that 特養・老健・医療院 put in its place (FAX連絡票印刷's top, 36 high)
    Friend Label16 As New Label With {.Text = "（インターネットに接続している必要があります）", .Location = New Point(12, 96), .AutoSize = True}
    Friend chk自動バージョンアップ確認する As New CheckBox With {.Text = "自動バージョンアップを確認する", .Location = New Point(12, 24), .AutoSize = True}
    ''' <summary>
    ''' Shares the point (12,24) in GroupBox4 with the check box. It starts hidden, so the check box
    ''' is what shows there unless this button's visibility is changed.
    ''' </summary>
    Friend btn老健版_特養版の自動バージョンアップ As New Button With {.Text = "最新バージョンの確認", .Location = New Point(12, 24), .Size = New Size(320, 36), .Visible = False}
    Friend btn体験版データクリア As New Button With {.Text = "体験版データのクリア", .Location = New Point(12, 24), .Size = New Size(320, 36)}
    Friend btnVer一括移行 As New Button With {.Text = "Ver一括移行", .Location = New Point(12, 24), .Size = New Size(320, 36)}
    Friend btnVer売掛入金取込 As New Button With {.Text = "Ver売掛入金取込", .Location = New Point(12, 66), .Size = New Size(320, 36)}
    ''' <summary>
    ''' Added straight to the form rather than to a group, near the lower right of the 1014×664
    ''' client area. It spans x 700–860 and y 600–630.
    ''' </summary>
    Friend btnファーストケア解約手続き As New Button With {.Text = "解約手続き", .Location = New Point(700, 600), .Size = New Size(160, 30)}
    Friend lblバージョンや製品タイプ As New Label With {.Location = New Point(120, 24), .AutoSize = True}
    Friend lblヘルプデスク有効期限 As New Label With {.Location = New Point(120, 48), .AutoSize = True}
    Friend lbl初期インストール日時 As New Label With {.Location = New Point(120, 72), .AutoSize = True}
    ''' <summary>
    ''' The right-hand column starts at x 360, just past the left groups (12 + 344 = 356).
    ''' </summary>
    Friend GroupBox1 As New GroupBox With {.Text = "サポート", .Location = New Point(360, 12), .Size = New Size(344, 200)}
    ''' <summary>
    ''' y 220 is GroupBox1's bottom (12 + 200) plus an 8-pixel gap.
    ''' </summary>
    Friend GroupBox4 As New GroupBox With {.Text = "バージョンアップ", .Location = New Point(360, 220), .Size = New Size(344, 120)}
    ''' <summary>
    ''' 428 is 220 + 200 + 8. With GroupBox4's own 120 height, that leaves empty space above this
    ''' group until GroupBox4 is made 200 tall.
    ''' </summary>
    Friend GroupBox5 As New GroupBox With {.Text = "体験版", .Location = New Point(360, 428), .Size = New Size(344, 72)} ' below GroupBox4, which the 特養・老健・医療院 editions make as tall as GroupBox1
    ''' <summary>
    ''' Sits under the product group in the left column (220 + 120 = 340, plus 8).
    ''' </summary>
    Friend grpVer移行 As New GroupBox With {.Text = "Ver移行", .Location = New Point(12, 348), .Size = New Size(344, 114)}
    ''' <summary>
    ''' The two dialogs are not put in Controls; a dialog is shown on demand rather than hosted on
    ''' the form.
    ''' </summary>
    Friend SaveFileDialog1 As New SaveFileDialog
    Friend OpenFileDialog1 As New OpenFileDialog

    Public Sub New()
        ' grpデータ and grp製品 are locals, so other code reaches what they hold only through the
        ' Friend fields.
        Dim grpデータ As New GroupBox With {.Text = "データ管理", .Location = New Point(12, 12), .Size = New Size(344, 200)}
        grpデータ.Controls.AddRange(New Control() {Button1, Button2, Button3, Button4})
        GroupBox1.Controls.AddRange(New Control() {btnFAX連絡票印刷, btnホームページ, btnリモートメンテナンス})
        GroupBox4.Controls.AddRange(New Control() {Label12, chk自動バージョンアップ確認する, btn老健版_特養版の自動バージョンアップ, Label16})
        GroupBox5.Controls.Add(btn体験版データクリア)
        grpVer移行.Controls.AddRange(New Control() {btnVer一括移行, btnVer売掛入金取込})
        Dim grp製品 As New GroupBox With {.Text = "製品情報", .Location = New Point(12, 220), .Size = New Size(344, 120)}
        ' Each caption at x 12 pairs with a value label at x 120 on the same row (y 24, 48, 72).
        grp製品.Controls.AddRange(New Control() {New Label With {.Text = "製品タイプ", .Location = New Point(12, 24), .AutoSize = True}, lblバージョンや製品タイプ,
                                  New Label With {.Text = "サポート期限", .Location = New Point(12, 48), .AutoSize = True}, lblヘルプデスク有効期限,
                                  New Label With {.Text = "インストール日時", .Location = New Point(12, 72), .AutoSize = True}, lbl初期インストール日時})
        Controls.AddRange(New Control() {grpデータ, GroupBox1, GroupBox4, GroupBox5, grpVer移行, grp製品, btnファーストケア解約手続き})
        ClientSize = New Size(1014, 664)
        ' With no border there is no title bar, so Text is not shown as a caption.
        FormBorderStyle = FormBorderStyle.None
        Text = "維持管理"
    End Sub
End Class
