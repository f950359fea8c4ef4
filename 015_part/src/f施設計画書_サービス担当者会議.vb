''' <summary>
''' f施設計画書_サービス担当者会議 の画面。c施設計画書_サービス担当者会議 のコードが使うコントロールだけを持つ（配置は上から順）。
''' </summary>
Public Class f施設計画書_サービス担当者会議
    Inherits Form

    Friend WithEvents My利用者パネル1 As New My利用者パネル
    Friend WithEvents My施設_計画書PageButton1 As New My施設_計画書PageButton
    ''' <summary>
    ''' New's caption function skips every Button, so 印刷 and the 新規, 保存 and 削除 buttons get no
    ''' caption even though they carry tags.
    ''' </summary>
    Friend WithEvents btn印刷 As New Button With {.Text = "印刷", .Tag = "印刷"}
    Friend WithEvents cmb会議作成日 As New ComboBox
    ''' <summary>
    ''' The nine attendee combos are captioned by their place in the 出席者 array built in New, not by
    ''' a tag: cmb出席者4 sits at index 3 and so is captioned 出席者4.
    ''' </summary>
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
    Friend WithEvents txt出席者 As New TextBox With {.Tag = "出席者,varchar", .Multiline = True} ' a line for each of the nine combos
    ' The buttons and the fields of the meeting (cデータ_施設計画書_サービス担当者会議) bound by their tags.
    Friend WithEvents btn新規 As New Button With {.Text = "新規", .Tag = "新規"}
    Friend WithEvents btn保存 As New Button With {.Text = "保存", .Tag = "保存"}
    Friend WithEvents btn削除 As New Button With {.Text = "削除", .Tag = "削除"}
    ''' <summary>
    ''' Each field's tag is column,type. The caption function in New keeps the part before the first
    ''' comma, so "開催日,datetime" is captioned 開催日 and "検討内容,varchar" is captioned 検討内容.
    ''' </summary>
    Friend WithEvents date開催日 As New MyDate With {.Tag = "開催日,datetime"}
    Friend WithEvents time開始時間 As New MyTime With {.Tag = "開始時間,datetime"}
    Friend WithEvents time終了時間 As New MyTime With {.Tag = "終了時間,datetime"}
    Friend WithEvents txt所属 As New TextBox With {.Tag = "所属,varchar"}
    Friend WithEvents txt氏名 As New TextBox With {.Tag = "氏名,varchar"}
    Friend WithEvents txt検討した項目 As New TextBox With {.Tag = "検討した項目,varchar", .Multiline = True}
    Friend WithEvents txt検討内容 As New TextBox With {.Tag = "検討内容,varchar", .Multiline = True}
    Friend WithEvents txt残された課題 As New TextBox With {.Tag = "残された課題,varchar", .Multiline = True}
    Friend WithEvents txt結論 As New TextBox With {.Tag = "結論,varchar", .Multiline = True}

    ''' <summary>
    ''' Captions are tried in this order: the two date controls by identity, then the attendee
    ''' combos by array position, then any tagged control that is not a button, by its column.
    ''' Everything else, including any control whose tag is missing or empty, gets "".
    ''' </summary>
    Public Sub New()
        ' The 場所 and 回数 tags are set here, before the 上から配置 call, so the caption function reads
        ' "場所,varchar" and "回数,int" and captions these two combos 場所 and 回数.
        cmb場所.Tag = "場所,varchar"
        cmb開催回数.Tag = "回数,int"
        ClientSize = New Size(1000, 700)
        ' The 29 stacked controls can run past the 700-pixel client height, and AutoScroll lets
        ' the form scroll to them.
        AutoScroll = True
        ' Each input after its caption: its column where it has one.
        Dim 出席者 As Control() = {cmb出席者1, cmb出席者2, cmb出席者3, cmb出席者4, cmb出席者5, cmb出席者6, cmb出席者7, cmb出席者8, cmb出席者9}
        上から配置(Me, {My利用者パネル1, My施設_計画書PageButton1, btn印刷, cmb会議作成日, cmb出席者1, cmb出席者2, cmb出席者3, cmb出席者4, cmb出席者5, cmb出席者6, cmb出席者7, cmb出席者8, cmb出席者9, cmb場所, cmb開催回数, lbl計画書1作成日, txt出席者,
                     btn新規, btn保存, btn削除, date開催日, time開始時間, time終了時間, txt所属, txt氏名, txt検討した項目, txt検討内容, txt残された課題, txt結論},
              Function(c) If(c Is cmb会議作成日, "会議作成日", If(c Is lbl計画書1作成日, "計画書1作成日", If(Array.IndexOf(出席者, c) >= 0, "出席者" & (Array.IndexOf(出席者, c) + 1),
                                                                                  If(CStr(c.Tag) <> "" AndAlso Not TypeOf c Is Button, CStr(c.Tag).Split(","c)(0), "")))))
    End Sub
End Class
