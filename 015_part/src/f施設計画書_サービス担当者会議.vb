''' <summary>
''' f施設計画書_サービス担当者会議 の画面。c施設計画書_サービス担当者会議 のコードが使うコントロールだけを持つ（配置は上から順）。
''' </summary>
Public Class f施設計画書_サービス担当者会議
    Inherits Form

    Friend WithEvents My利用者パネル1 As New My利用者パネル
    Friend WithEvents My施設_計画書PageButton1 As New My施設_計画書PageButton
    Friend WithEvents btn印刷 As New Button With {.Text = "印刷", .Tag = "印刷"}
    Friend WithEvents cmb会議作成日 As New ComboBox
    Friend WithEvents cmb出席者1 As New MyHistoryCombo
    Friend WithEvents cmb出席者2 As New MyHistoryCombo
    Friend WithEvents cmb出席者3 As New MyHistoryCombo
    Friend WithEvents cmb出席者4 As New MyHistoryCombo
    Friend WithEvents cmb出席者5 As New MyHistoryCombo
    Friend WithEvents cmb出席者6 As New MyHistoryCombo
    Friend WithEvents cmb出席者7 As New MyHistoryCombo
    Friend WithEvents cmb出席者8 As New MyHistoryCombo
    Friend WithEvents cmb出席者9 As New MyHistoryCombo
    Friend WithEvents cmb場所 As New MyHistoryCombo
    Friend WithEvents cmb開催回数 As New ComboBox
    Friend WithEvents lbl計画書1作成日 As New Label
    Friend WithEvents txt出席者 As New TextBox With {.Tag = "出席者,varchar"}
    ' The buttons and the fields of the meeting (cデータ_施設計画書_サービス担当者会議) bound by their tags.
    Friend WithEvents btn新規 As New Button With {.Text = "新規", .Tag = "新規"}
    Friend WithEvents btn保存 As New Button With {.Text = "保存", .Tag = "保存"}
    Friend WithEvents btn削除 As New Button With {.Text = "削除", .Tag = "削除"}
    Friend WithEvents date開催日 As New MyDate With {.Tag = "開催日,datetime"}
    Friend WithEvents time開始時間 As New MyTime With {.Tag = "開始時間,datetime"}
    Friend WithEvents time終了時間 As New MyTime With {.Tag = "終了時間,datetime"}
    Friend WithEvents txt所属 As New TextBox With {.Tag = "所属,varchar"}
    Friend WithEvents txt氏名 As New TextBox With {.Tag = "氏名,varchar"}
    Friend WithEvents txt検討した項目 As New TextBox With {.Tag = "検討した項目,varchar", .Multiline = True}
    Friend WithEvents txt検討内容 As New TextBox With {.Tag = "検討内容,varchar", .Multiline = True}
    Friend WithEvents txt残された課題 As New TextBox With {.Tag = "残された課題,varchar", .Multiline = True}
    Friend WithEvents txt結論 As New TextBox With {.Tag = "結論,varchar", .Multiline = True}

    Public Sub New()
        cmb場所.Tag = "場所,varchar"
        cmb開催回数.Tag = "回数,int"
        ClientSize = New Size(1000, 700)
        AutoScroll = True
        Dim y As Integer = 0
        For Each c As Control In New Control() {My利用者パネル1, My施設_計画書PageButton1, btn印刷, cmb会議作成日, cmb出席者1, cmb出席者2, cmb出席者3, cmb出席者4, cmb出席者5, cmb出席者6, cmb出席者7, cmb出席者8, cmb出席者9, cmb場所, cmb開催回数, lbl計画書1作成日, txt出席者,
                                         btn新規, btn保存, btn削除, date開催日, time開始時間, time終了時間, txt所属, txt氏名, txt検討した項目, txt検討内容, txt残された課題, txt結論}
            ' The resident panel and the page buttons as wide as the other plan sheets' designers make them; each input after its
            ' caption (its column where it has one), a multi-line box four lines high.
            Dim n As Integer = Array.IndexOf({cmb出席者1, cmb出席者2, cmb出席者3, cmb出席者4, cmb出席者5, cmb出席者6, cmb出席者7, cmb出席者8, cmb出席者9}, c) + 1
            Dim caption As String = If(c Is cmb会議作成日, "会議作成日", If(c Is lbl計画書1作成日, "計画書1作成日", If(n > 0, "出席者" & n, If(CStr(c.Tag) <> "" AndAlso Not TypeOf c Is Button, CStr(c.Tag).Split(","c)(0), ""))))
            If caption <> "" Then Controls.Add(New Label With {.Text = caption, .Location = New Point(8, y + If(TypeOf c Is Label, 0, 3)), .AutoSize = True})
            c.SetBounds(If(caption = "", 8, 108), y, If(c Is My利用者パネル1, 712, If(c Is My施設_計画書PageButton1, 700, If(TypeOf c Is Button, 76, 400))),
                        If(c Is My利用者パネル1, 56, If(c Is My施設_計画書PageButton1, 42, If(TypeOf c Is TextBox AndAlso CType(c, TextBox).Multiline, 60, If(TypeOf c Is Button, 26, 20)))))
            y += c.Height + 2
            Controls.Add(c)
        Next
    End Sub
End Class
